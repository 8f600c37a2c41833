' Copies a record and its related rows from one tool's data to another's, and deletes a tree of
' records together with their details. T200SetMei and T200SetMeiSub read from the F connection and
' write to the T connection. T200KaiDel's counterpart here, T200SetKaiDel, runs its own queries
' only on the T connection. T200SetMei checks that the source record is not open in an edit form,
' locks it, and inserts one copy into t_0020 or t_1010 under a new id and parent. It then calls
' T200SetMeiSub once per related table to copy the rows keyed by the old id under the new id.
' intData selects the table family (0 or 1), and each function signals the first failure by
' returning False.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports ADODB
Partial Module T200B

    ''' <summary>
    ''' Deletes, on the T connection, the t_0000/t_1000 rows of tool intTTool whose int001 is
    ''' lngKF00. Before that, it removes each row's children by recursion and hands every
    ''' t_0020/t_1010 id linked to that row to T200SetMeiDel. Example: with A (int000 5, int001 1)
    ''' and B (int000 9, int001 5), a call with 1 recurses with 5, which recurses with 9 (finding
    ''' nothing), deletes B, and then the outer call deletes A.
    ''' </summary>
    Public Function T200SetKaiDel(ByRef frm As T200F, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef ADODBT_ConnectionClass As ADODB.Connection, ByRef intFTool As Short, ByRef intTTool As Short, ByRef intData As Short, ByRef intMode As Short, ByRef lngKF00 As Integer) As Boolean
        Dim objCmd As New ADODB_Processing.Command
        Dim objRs As New ADODB_Processing.Recordset

        Dim strSQL As String
        Dim ADODBF_Recordset(1) As ADODB.Recordset
        Dim strTbl As String

        Dim lngMF00 As Integer

        Dim i As Integer

        strTbl = ""
        Select Case intData
            Case 0
                strTbl = "t_0000"
            Case 1
                strTbl = "t_1000"
        End Select

        ' Rows are visited in int002 order. Each row's int000 becomes the parent key for the next
        ' level down and the detail key below.
        strSQL = ModuB.SQL_SELECT_FROM(strTbl) & " WHERE tin000 = " & CStr(intTTool) & " AND int001 = " & CStr(lngKF00) & " ORDER BY int002"
        If objRs.Open(ADODBT_ConnectionClass, ADODBF_Recordset(0), strSQL, 0, 1) = True Then
            Try
                If objRs.MoveFirst(ADODBF_Recordset(0)) = True Then
                    Do While ADODBF_Recordset(0).EOF = False
                        lngMF00 = CInt(ADODBF_Recordset(0).Fields("int000").Value)

                        ' Recursion runs before this row's details are handled, so the deepest
                        ' level is cleared first. A False from any level unwinds the whole call,
                        ' and the Finally still closes this level's recordset.
                        If T200SetKaiDel(frm, ADODBF_ConnectionClass, _
                                         ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMF00) = True Then
                        Else
                            Return False
                        End If

                        ' strTbl is reused for the detail table here, which is why it has to be
                        ' set again before the final DELETE.
                        Select Case intData
                            Case 0
                                strTbl = "t_0020"
                            Case 1
                                strTbl = "t_1010"
                        End Select

                        ' Only int000 is read; each value is one id handed to T200SetMeiDel.
                        strSQL = "SELECT int000 FROM " & strTbl & " WHERE tin000 = " & CStr(intTTool) & " AND int001 = " & CStr(lngMF00) & " ORDER BY int000"
                        If objRs.Open(ADODBT_ConnectionClass, ADODBF_Recordset(1), strSQL, 0, 1) = True Then
                            Try
                                If objRs.MoveFirst(ADODBF_Recordset(1)) = True Then
                                    Do While ADODBF_Recordset(1).EOF = False
                                        i = CInt(ADODBF_Recordset(1).Fields("int000").Value)

                                        If T200SetMeiDel(frm, ADODBF_ConnectionClass, _
                                                         ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, i) = True Then
                                        Else
                                            Return False
                                        End If

                                        ADODBF_Recordset(1).MoveNext()
                                    Loop
                                End If
                            Catch ex As System.Exception
                                GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                objRs.Close(ADODBF_Recordset(1))
                            End Try
                        Else
                            GlobB.Log(2, objRs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                        ADODBF_Recordset(0).MoveNext()
                    Loop
                End If
            Catch ex As System.Exception
                GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                objRs.Close(ADODBF_Recordset(0))
            End Try
        Else
            GlobB.Log(4, objRs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' Restores the parent table name, since it was overwritten inside the loop whenever a row
        ' was found.
        Select Case intData
            Case 0
                strTbl = "t_0000"
            Case 1
                strTbl = "t_1000"
        End Select

        objCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        ' Removes the whole level in one statement, after all its rows' descendants and details
        ' have been handled.
        objCmd.CommandText = "DELETE FROM " & strTbl & " WHERE tin000 = " & CStr(intTTool) & " AND int001 = " & CStr(lngKF00)
        If objCmd.Execute(ADODBT_ConnectionClass) = True Then
        Else
            GlobB.Log(5, objCmd.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Copies record lngMF00 of tool intFTool into tool intTTool as id lngMT00 + 1 under parent
    ''' lngKT01, then copies its related rows. lngMT00 is ByRef and comes back incremented, so a
    ''' caller looping over records gets consecutive ids. For example, 40 writes id 41 and returns
    ''' 41. Modes 0 and 1 check for open edit forms and lock the source; modes 10 and 11 skip both.
    ''' </summary>
    Public Function T200SetMei(ByRef frm As T200F, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef _
    ADODBT_ConnectionClass As ADODB.Connection, ByRef intFTool As Short, ByRef intTTool As Short, ByRef intData As Short, ByRef intMode As Short, ByRef lngMF00 As Integer, ByRef lngMT00 As Integer, ByRef lngKT01 As Integer) As Boolean

        Dim blnLock As Boolean
        Dim objForm As Object

        Dim Data As New Common.Data
        Dim objCmd As New ADODB_Processing.Command
        Dim objRs As New ADODB_Processing.Recordset

        Dim strSQL As String
        Dim ADODBF_Recordset(1) As ADODB.Recordset
        Dim Item As ADODB.Field

        Dim strForm As String
        Dim strLockTbl As String
        Dim strTbl As String

        Dim intMonth As Short
        Dim i As Short

        strForm = ""
        strLockTbl = ""
        strTbl = ""
        Select Case intData
            Case 0
                strForm = "E000F"
            Case 1
                strForm = "O000F"
        End Select

        'ロック中でないか確認
        '-----------------------------------------------------------------------
        Select Case intMode
            ' Refuses to copy a record open in the matching edit form (E000F for intData 0, O000F
            ' for 1) for the same tool and id. intTool and lngUID are read by late binding, which
            ' Option Strict Off permits.
            Case 0, 1
                For Each objForm In My.Application.OpenForms
                    If objForm.Name = strForm AndAlso (objForm.intTool = intFTool And objForm.lngUID = lngMF00) Then
                        Beep()
                        MessageBox.Show(objForm.Text & "は編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)  'フォームのキャプションを使用
                        Return False
                    End If
                Next objForm
            Case 2          '更新する時は必要なし
            Case 3          ''上と同じ
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
            Case 10
            Case 11
        End Select

        Select Case intData
            Case 0
                strLockTbl = "t_0020"
            Case 1
                strLockTbl = "t_1010"
        End Select

        ' Only modes 0 and 1 take a lock, and they take it on the source connection. Modes 10 and
        ' 11 proceed without one. Any other mode leaves blnLock False and ends in the "opened
        ' elsewhere" branch at the bottom, as does a failed Lock.
        Select Case intMode
            Case 0, 1
                If Data.Lock(ADODBF_ConnectionClass, strLockTbl, intFTool, lngMF00) = True Then
                    blnLock = True
                End If
            Case 10, 11
                blnLock = True
        End Select

        If blnLock = True Then
            Try
                '追加なのか？
                '-----------------------------------------------------------------------
                Select Case intData
                    Case 0
                        strTbl = "t_0020"
                    Case 1
                        strTbl = "t_1010"
                End Select

                objCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                ' Clears any target row already holding the id about to be assigned, so the insert
                ' cannot meet an existing row. This runs before the source row is checked, so it
                ' happens even when the copy then returns False.
                objCmd.CommandText = "DELETE FROM " & strTbl & " WHERE tin000 = " & CStr(intTTool) & " AND int000 = " & CStr(lngMT00 + 1)
                If objCmd.Execute(ADODBT_ConnectionClass) = True Then
                Else
                    GlobB.Log(1, objCmd.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                strSQL = ModuB.SQL_SELECT_FROM(strTbl)
                ' The unfiltered target table is opened only to receive AddNew; the dynamic cursor
                ' with optimistic locking makes it updatable.
                If objRs.Open(ADODBT_ConnectionClass, ADODBF_Recordset(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                    Try
                        strSQL = ModuB.SQL_SELECT_FROM(strTbl) & " WHERE tin000 = " & CStr(intFTool) & " AND int000 = " & CStr(lngMF00)
                        ' The source row is read through the F connection. The 0, 1 pair sits
                        ' where the call above passes cursor and lock type, matching ADO's
                        ' forward-only and read-only values.
                        If objRs.Open(ADODBF_ConnectionClass, ADODBF_Recordset(1), strSQL, 0, 1) = True Then
                            Try
                                ' A missing source row ends the copy with False and no log entry.
                                If ADODBF_Recordset(1).BOF = False And ADODBF_Recordset(1).EOF = False Then
                                    '追加の場合
                                    If objRs.AddNew(ADODBF_Recordset(0)) = True Then
                                        ' Every source column is copied by name, so each one must
                                        ' also exist in the target table. tin000, int000 and
                                        ' int001 are then overwritten.
                                        For Each Item In ADODBF_Recordset(1).Fields
                                            ADODBF_Recordset(0).Fields(Item.Name).Value = ADODBF_Recordset(1).Fields(Item.Name).Value
                                        Next
                                        ADODBF_Recordset(0).Fields("tin000").Value = intTTool
                                        ' Incremented before use, so the new id is the one the
                                        ' DELETE above cleared, and the caller's variable receives
                                        ' it.
                                        lngMT00 = lngMT00 + 1
                                        ADODBF_Recordset(0).Fields("int000").Value = lngMT00
                                        ADODBF_Recordset(0).Fields("int001").Value = lngKT01
                                        If objRs.Update(ADODBF_Recordset(0)) = True Then
                                        Else
                                            GlobB.Log(2, objRs.Exception, EventLogEntryType.Warning)

                                            ' Discards the pending AddNew so the recordset is not
                                            ' left mid-edit when the Finally closes it.
                                            objRs.CancelUpdate(ADODBF_Recordset(0))

                                            Return False
                                        End If
                                    Else
                                        GlobB.Log(3, objRs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                Else
                                    Return False
                                End If
                            Catch ex As System.Exception
                                GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                objRs.Close(ADODBF_Recordset(1))
                            End Try
                        Else
                            GlobB.Log(5, objRs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                        'ロック削除
                        '---------------------------------------------------------------------
                        If Data.UnLock(ADODBT_ConnectionClass, strLockTbl, intTTool, lngMT00) Then
                        Else
                            ' UnLock is applied to the new id on the target side with intTTool. If
                            ' it fails, the failure is only logged and the copy goes on.
                            GlobB.Log(6, Data.Exception, EventLogEntryType.Warning)
                        End If

                        ' Related tables are copied under the new lngMT00, with names built by
                        ' zero-padding the number to four digits: 38 gives t_0038 and 1011 gives
                        ' t_1011. intData 0 covers t_0010–t_0013, t_0030–t_0038, six listed
                        ' tables, t_0100–t_0105, t_0200–t_0202 and t_0205. intData 1 covers
                        ' t_1011–t_1013. The first False skips all remaining tables.
                        Select Case intData
                            Case 0
                                For intMonth = 10 To 13
                                    strTbl = "t_" & VB6.Format(intMonth, "0000")
                                    If T200SetMeiSub(ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMF00, lngMT00, lngKT01, strTbl) = True Then
                                    Else
                                        Return False
                                    End If
                                Next intMonth

                                '30 - 38
                                For intMonth = 30 To 38
                                    strTbl = "t_" & VB6.Format(intMonth, "0000")
                                    If T200SetMeiSub(ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMF00, lngMT00, lngKT01, strTbl) = True Then
                                    Else
                                        Return False
                                    End If
                                Next intMonth

                                For i = 1 To 6
                                    ' Choose returns the i-th value of its list, so i = 4 gives 51
                                    ' and table t_0051.
                                    intMonth = Choose(i, 40, 45, 50, 51, 55, 60)
                                    strTbl = "t_" & VB6.Format(intMonth, "0000")
                                    If T200SetMeiSub(ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMF00, lngMT00, lngKT01, strTbl) = True Then
                                    Else
                                        Return False
                                    End If
                                Next

                                For intMonth = 100 To 105
                                    strTbl = "t_" & VB6.Format(intMonth, "0000")
                                    If T200SetMeiSub(ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMF00, lngMT00, lngKT01, strTbl) = True Then
                                    Else
                                        Return False
                                    End If
                                Next intMonth
                                For intMonth = 200 To 202
                                    strTbl = "t_" & VB6.Format(intMonth, "0000")
                                    If T200SetMeiSub(ADODBF_ConnectionClass, _
                                    ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMF00, lngMT00, lngKT01, strTbl) = True Then
                                    Else
                                        Return False
                                    End If
                                Next intMonth
                                intMonth = 205
                                strTbl = "t_" & VB6.Format(intMonth, "0000")
                                If T200SetMeiSub(ADODBF_ConnectionClass, _
                                ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMF00, lngMT00, lngKT01, strTbl) = True Then
                                Else
                                    Return False
                                End If

                            Case 1
                                For intMonth = 1011 To 1013
                                    strTbl = "t_" & VB6.Format(intMonth, "0000")
                                    If T200SetMeiSub(ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMF00, lngMT00, lngKT01, strTbl) = True Then
                                    Else
                                        Return False
                                    End If
                                Next intMonth
                        End Select

                        ' The form's counter rises only after the main row and every related table
                        ' were copied.
                        frm.lngCou += 1

                    Catch ex As System.Exception
                        GlobB.Log(7, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        objRs.Close(ADODBF_Recordset(0))
                    End Try
                Else
                    GlobB.Log(8, objRs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            Catch ex As System.Exception
                GlobB.Log(9, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' For modes 0 and 1, the source lock is released on every exit from the Try,
                ' including each early Return False. The other modes took no lock here.
                Select Case intMode
                    Case 0, 1
                        If Data.UnLock(ADODBF_ConnectionClass, strLockTbl, intFTool, lngMF00) = True Then
                        Else
                            GlobB.Log(10, Data.Exception, EventLogEntryType.Warning)
                        End If
                    Case 2
                    Case 3
                    Case 4
                    Case 5
                    Case 6
                    Case 7
                    Case 8
                    Case 9
                    Case 10
                    Case 11
                End Select
            End Try
        Else
            ' Reached when Lock failed or the mode takes no lock; Data.Exception is logged in
            ' either case before the message is shown.
            GlobB.Log(11, Data.Exception, EventLogEntryType.Warning)
            Beep()
            MessageBox.Show("他で開かれています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Copies every row of strTbl with tool intFTool and id lngMF00 from the F connection to the T
    ''' connection as tool intTTool and id lngMT00. Target rows for that tool and id are deleted
    ''' first, so repeated calls replace rather than duplicate. When MoveFirst finds no source row,
    ''' the target rows are still removed and True is returned, whereas T200SetMei returns False for
    ''' a missing record.
    ''' </summary>
    Public Function T200SetMeiSub(ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef _
    ADODBT_ConnectionClass As ADODB.Connection, ByRef intFTool As Short, ByRef intTTool As Short, ByRef intData As Short, ByRef intMode As Short, ByRef lngMF00 As Integer, ByRef lngMT00 As Integer, ByRef lngKT01 As Integer, ByRef strTbl As String) As Boolean
        Dim objCmd As New ADODB_Processing.Command
        Dim objRs As New ADODB_Processing.Recordset

        Dim strSQL As String

        Dim ADODBF_Recordset(1) As ADODB.Recordset
        Dim Item As Object

        objCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        ' lngMT00 is used as given, because T200SetMei has already incremented it to the new id.
        objCmd.CommandText = "DELETE FROM " & strTbl & " WHERE tin000 = " & CStr(intTTool) & " AND int000 = " & CStr(lngMT00)
        If objCmd.Execute(ADODBT_ConnectionClass) = True Then
        Else
            GlobB.Log(1, objCmd.Exception, EventLogEntryType.Warning)
            Return False
        End If

        strSQL = ModuB.SQL_SELECT_FROM(strTbl)
        ' The unfiltered open serves only as the AddNew target; each source row becomes one new
        ' target row.
        If objRs.Open(ADODBT_ConnectionClass, ADODBF_Recordset(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
            Try
                strSQL = ModuB.SQL_SELECT_FROM(strTbl) & " WHERE tin000 = " & CStr(intFTool) & " AND int000 = " & CStr(lngMF00)
                ' The same read-only, forward-only pair as in T200SetMei; the rows come from the
                ' source tool on the F connection.
                If objRs.Open(ADODBF_ConnectionClass, ADODBF_Recordset(1), strSQL, 0, 1) = True Then
                    Try
                        If objRs.MoveFirst(ADODBF_Recordset(1)) = True Then
                            Do While ADODBF_Recordset(1).EOF = False
                                If objRs.AddNew(ADODBF_Recordset(0)) = True Then
                                    For Each Item In ADODBF_Recordset(1).Fields
                                        ADODBF_Recordset(0).Fields(Item.Name).Value = ADODBF_Recordset(1).Fields(Item.Name).Value
                                    Next
                                    ADODBF_Recordset(0).Fields("tin000").Value = intTTool
                                    ' Only tin000 and int000 are rewritten; int001 and all other
                                    ' columns keep their source values, unlike the main row in
                                    ' T200SetMei.
                                    ADODBF_Recordset(0).Fields("int000").Value = lngMT00
                                    If objRs.Update(ADODBF_Recordset(0)) = True Then
                                    Else
                                        GlobB.Log(2, objRs.Exception, EventLogEntryType.Warning)
                                        ' Cancelling leaves the recordset out of edit mode before
                                        ' the Finally closes it; rows already added by earlier
                                        ' iterations stay.
                                        objRs.CancelUpdate(ADODBF_Recordset(0))
                                        Return False
                                    End If
                                Else
                                    GlobB.Log(3, objRs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                                ' Advancing inside the loop is what ends it once EOF is reached on
                                ' the source recordset.
                                ADODBF_Recordset(1).MoveNext()
                            Loop
                        End If
                    Catch ex As System.Exception
                        GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        objRs.Close(ADODBF_Recordset(1))
                    End Try
                Else
                    GlobB.Log(5, objRs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            Catch ex As System.Exception
                GlobB.Log(6, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                objRs.Close(ADODBF_Recordset(0))
            End Try
        Else
            GlobB.Log(7, objRs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' Assigning the function name sets the result. It is reached only when every source row
        ' was copied or there were none.
        T200SetMeiSub = True
    End Function
End Module
