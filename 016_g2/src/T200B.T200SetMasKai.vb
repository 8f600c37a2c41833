' Copies one record's hierarchy of rows in a numbered table t_NNNN from the source connection to
' the target connection, after first clearing or measuring what the target already holds.
' T200SetMasKai handles the top level (int002 = 0). For each row it hands deeper work to
' T200SetMasSetDel and T200SetMasKaiDel when removing, and to T200SetMasSetSub and
' T200SetMasKaiSub when copying. T200SetMasKaiDel follows the parent link int002 → int001
' depth-first, so children are handled before their parents' rows are deleted. Both functions
' share intKai as a recursion depth, raised before and lowered after each nested call, and lngKey
' as per-depth key counters indexed by it. Every failure is logged and becomes a False result that
' is passed straight up.
Imports Microsoft.VisualBasic.Compatibility

Partial Module T200B
    ''' <summary>
    ''' Rows are picked by int000 = lngRec and by tin000 = bytKub plus bytFrom on the source side or
    ''' bytKub plus bytTo on the target side. Returns True only when the pre-step for the current
    ''' action, the copy of each qualifying top-level source row and all nested calls succeed.
    ''' </summary>
    Public Function T200SetMasKai(ByRef Q000F As Q000F, ByRef strDisp As String, _
                        ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef ADODBT_ConnectionClass As ADODB.Connection _
            , ByRef bytFrom As Byte, ByRef bytTo As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer _
            , ByRef lngRec As Integer, ByRef intMax As Short, ByRef intIma As Short, ByRef LinkTable As DataTable _
            ) As Boolean

        ' Recursion depth, starting at 0. It indexes lngKey and is passed ByRef, so callees see it
        ' and may change it; that is why each nested call is wrapped in +1 and -1.
        Dim intKai As Short
        Dim cMas As New ADODB_Processing.Command
        Dim cRec As New ADODB_Processing.Recordset
        Dim tinKbn As Byte
        Dim dtrFind As DataRow
        Dim avntID(0) As Object
        Dim rstFrom As ADODB.Recordset
        Dim rstTo As ADODB.Recordset
        Dim sqlFrom As String
        Dim sqlTo As String
        Dim fld As Object
        ' New int001 given to the current copied row in action 7. In action 6 it is never assigned
        ' and stays 0 when passed to T200SetMasKaiSub.
        Dim lngNewID As Integer
        Dim lng001 As Integer                           'Mas.[1:50]
        Dim lng002 As Integer                           'Kai.[1:15]
        Dim lng004 As Integer
        Dim lngKey() As Integer
        ' One key counter per depth, indices 0 to intMax, all starting at 0. intKai must stay in
        ' that range or indexing throws.
        ReDim lngKey(intMax)

        ' Action 6 clears the target copy before recopying. Action 7 keeps it and finds where
        ' numbering should continue. Any other value goes straight to the copy.
        Select Case My.Settings.Q000F_Action
            ' The table name pads lngTbl to four digits, so 2060 gives t_2060 and 5 gives t_0005.
            ' bytKub + bytTo is a Byte sum, so 10 + 2 gives tin000 = 12; with default overflow
            ' checking, a sum above 255 throws.
            Case 6            'Cancel Detail Delete
                'Modify Start  2015/07/30
                sqlFrom = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                " WHERE tin000 = " & bytKub + bytTo & " AND int000 = " & lngRec & _
                " AND int002 = 0 ORDER BY int001"
                'Modify End

                If cRec.Open(ADODBT_ConnectionClass, rstTo, sqlFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If cRec.MoveFirst(rstTo) Then
                            Do Until rstTo.EOF
                                ' Progress text shows the current int001 with a delete marker.
                                Q000F.VSE(0).Text = strDisp & CStr(rstTo.Fields("int001").Value) & " 削除"
                                lng001 = rstTo.Fields("int001").Value
                                'Add Start  2014/05/08
                                If lngTbl = 2060 Then
                                    ' Only table 2060 carries int004. For other tables lng004
                                    ' keeps its earlier value, which is 0 on the first row.
                                    lng004 = rstTo.Fields("int004").Value
                                End If
                                'Add End  2014/05/08
                                intKai = intKai + 1
                                ' Depth-first: this row's nested data one level down comes first,
                                ' then its child rows (int002 = this int001) through
                                ' T200SetMasKaiDel at the current depth.
                                If T200SetMasSetDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytTo, bytKub _
                                , lngTbl, lngRec, lng001, lng004, intKai, intMax, intIma, lngKey, strDisp) Then
                                Else
                                    ' Exit Function inside Try still runs the Finally, so the
                                    ' recordset is closed on this path too.
                                    T200SetMasKai = False
                                    Exit Function
                                End If
                                intKai = intKai - 1
                                If T200SetMasKaiDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytTo, bytKub _
                                    , lngTbl, lngRec, lng001, intKai, intMax, intIma, lngKey, strDisp) Then
                                Else
                                    T200SetMasKai = False
                                    Exit Function
                                End If
                                rstTo.MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        ' Each failure point in this function logs its own code: errors for
                        ' exceptions, warnings for helper failures.
                        Log(1, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        cRec.Close(rstTo)
                    End Try
                Else
                    Log(2, cRec.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                ' The top-level rows are deleted only after the read cursor is closed and every
                ' child chain has been removed.
                cMas.CommandType = ADODB.CommandTypeEnum.adCmdText
                'Modify Start  2015/07/30
                cMas.CommandText = "DELETE FROM t_" & VB6.Format(lngTbl, "0000") & _
                " WHERE tin000 = " & bytKub + bytTo & " AND int000 = " & lngRec & _
                " AND int002 = 0"
                'Modify End
                If cMas.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                Else
                    Log(3, cMas.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                ' A last T200SetMasSetDel pass runs one level down with key 1 and no int004.
                lng001 = 1      'Mas
                lng004 = 0
                intKai = intKai + 1
                If T200SetMasSetDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytTo, bytKub _
                    , lngTbl, lngRec, lng001, lng004, intKai, intMax, intIma, lngKey, strDisp) Then
                Else
                    T200SetMasKai = False
                    Exit Function
                End If
                intKai = intKai - 1

            Case 7            'Cancel Re-Detail Delete

                'Modify Start  2015/07/30
                sqlFrom = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                " WHERE tin000 = " & bytKub + bytTo & " AND int000 = " & lngRec & _
                " ORDER BY int001"
                'Modify End

                If cRec.Open(ADODBT_ConnectionClass, rstTo, sqlFrom, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' With rows ordered by int001, MoveLast lands on the highest existing
                        ' int001, saved as the counter at this depth. When no row exists the
                        ' counter stays 0, so copied rows are numbered from 1.
                        If cRec.MoveLast(rstTo) Then
                            lngKey(intKai) = rstTo.Fields("int001").Value
                        End If
                        intKai = intKai + 1
                        ' Called with -1 for both key and int004 rather than for a specific row.
                        If T200SetMasSetDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytTo, bytKub _
                        , lngTbl, lngRec, -1, -1, intKai, intMax, intIma, lngKey, strDisp) Then
                        Else
                            T200SetMasKai = False
                            Exit Function
                        End If
                        intKai = intKai - 1
                    Catch ex As Exception
                        Log(4, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        cRec.Close(rstTo)
                    End Try
                Else
                    Log(5, cRec.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                'Modify Start  2015/07/30
                sqlFrom = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                    " WHERE tin000 = " & bytKub + bytTo & " AND int000 = " & lngRec & _
                    " AND int002 = 0 ORDER BY int003"
                'Modify End

                If cRec.Open(ADODBT_ConnectionClass, rstTo, sqlFrom, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' The highest int003 among top-level rows becomes the base for new int003
                        ' values, or 0 when there are none. A max int001 of 12 and a max int003 of
                        ' 4 give the first copied row int001 13 and int003 5.
                        If cRec.MoveLast(rstTo) Then
                            lng002 = rstTo.Fields("int003").Value
                        End If
                    Catch ex As Exception
                        Log(6, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        cRec.Close(rstTo)
                    End Try
                Else
                    Log(7, cRec.Exception, EventLogEntryType.Warning)
                    Return False
                End If

        End Select
        '
        'kanri check
        'Modify Start  2015/07/30
        sqlTo = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
        'Modify End
        If cRec.Open(ADODBT_ConnectionClass, rstTo, sqlTo, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            ' The target table is opened unfiltered with an optimistic lock only to append rows
            ' with AddNew, and it stays open while the source rows are read.
            Try
                'Modify Start  2015/07/30
                sqlFrom = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                    " WHERE tin000 = " & bytKub + bytFrom & " AND int000 = " & lngRec & _
                    " AND int002 = 0 ORDER BY int001"
                'Modify End

                If cRec.Open(ADODBF_ConnectionClass, rstFrom, sqlFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' Source rows are top level only, read in int001 order, so in action 7 the
                        ' copies get ascending new keys in that same order.
                        If cRec.MoveFirst(rstFrom) Then
                            Do Until rstFrom.EOF
                                Q000F.VSE(0).Text = strDisp & CStr(rstFrom.Fields("int001").Value)
                                ' A NULL tin001 counts as 0.
                                If IsDBNull(rstFrom.Fields("tin001").Value) Then
                                    tinKbn = 0
                                Else
                                    tinKbn = rstFrom.Fields("tin001").Value
                                End If
                                ' In action 7, rows with tin001 = 2 are not copied, and none of
                                ' their nested data is visited.
                                If (My.Settings.Q000F_Action = 7) And tinKbn = 2 Then  'add 2/1 -->
                                Else
                                    If cRec.AddNew(rstTo) Then
                                        ' Every source column is copied by name, so each must
                                        ' exist in the target table. Key columns are overwritten
                                        ' below as needed.
                                        For Each fld In rstFrom.Fields
                                            rstTo.Fields(fld.Name).Value = rstFrom.Fields(fld.Name).Value
                                        Next fld
                                        ' In action 6, int001, int002 and int003 keep their source
                                        ' values; only the group changes.
                                        rstTo.Fields("tin000").Value = bytKub + bytTo
                                        Select Case My.Settings.Q000F_Action
                                            Case 6    'Cancel Detail Delete
                                            Case 7    'Re-Detail Delete
                                                ' lngKey is shared with the callees below, so each
                                                ' new int001 continues from whatever value they
                                                ' leave at this depth.
                                                lngKey(intKai) = lngKey(intKai) + 1
                                                rstTo.Fields("int001").Value = lngKey(intKai)
                                                ' Every renumbered row gets int002 = 1 and tin001 =
                                                ' 0.
                                                rstTo.Fields("int002").Value = 1
                                                lngNewID = lngKey(intKai)
                                                lng002 = lng002 + 1
                                                rstTo.Fields("int003").Value = lng002
                                                rstTo.Fields("tin001").Value = 0
                                                'Add Start  2014/05/08
                                                If (lngTbl = 2060) Then
                                                    'Update Start  2014/05/08
                                                    If rstFrom.Fields("int004").Value > 0 Then
                                                        'Update End  2014/05/08
                                                        avntID(0) = rstFrom.Fields("int004").Value
                                                        ' LinkTable remaps int004 across the whole copy. The
                                                        ' first row seen with a given source int004 records
                                                        ' its own new int001 as the target, and later rows
                                                        ' with that int004 reuse it. A row with int004 7
                                                        ' renumbered to 15 adds 7→15 and stores 15, and the
                                                        ' next row with int004 7 also gets 15. Rows.Find
                                                        ' with a one-element array needs a one-column
                                                        ' primary key.
                                                        dtrFind = LinkTable.Rows.Find(avntID)
                                                        If dtrFind Is Nothing Then
                                                            Dim drwNew As DataRow = LinkTable.NewRow
                                                            drwNew.Item("lngFrom") = rstFrom.Fields("int004").Value
                                                            drwNew.Item("lngTo") = lngNewID
                                                            drwNew.Item("blnAdd") = False
                                                            LinkTable.Rows.Add(drwNew)
                                                            rstTo.Fields("int004").Value = lngNewID
                                                        Else
                                                            rstTo.Fields("int004").Value = dtrFind.Item("lngTo")
                                                        End If
                                                    End If
                                                End If
                                        End Select
                                        ' On a failed Update the pending new row is cancelled
                                        ' before returning, so the open recordset is not left
                                        ' mid-edit.
                                        If cRec.Update(rstTo) Then
                                        Else
                                            Log(8, cRec.Exception, EventLogEntryType.Warning)
                                            cRec.CancelUpdate(rstTo)
                                            Return False
                                        End If
                                        ' Source keys, not the new ones, drive the nested copy:
                                        ' T200SetMasSetSub one level down, then T200SetMasKaiSub
                                        ' at this depth, which also receives lngNewID.
                                        lng001 = rstFrom.Fields("int001").Value
                                        If lngTbl = 2060 Then
                                            lng004 = rstFrom.Fields("int004").Value
                                        End If
                                        intKai = intKai + 1
                                        If T200SetMasSetSub(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub _
                                        , lngTbl, lngRec, lng001, lng004, intKai, intMax, intIma, lngKey, strDisp, LinkTable) Then
                                        Else
                                            T200SetMasKai = False
                                            Exit Function
                                        End If
                                        intKai = intKai - 1
                                        If T200SetMasKaiSub(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub _
                                            , lngTbl, lngRec, lng001, lngNewID, intKai, intMax, intIma, lngKey, strDisp, LinkTable) Then
                                        Else
                                            T200SetMasKai = False
                                            Exit Function
                                        End If
                                    Else
                                        Log(9, cRec.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End If
                                rstFrom.MoveNext()
                            Loop
                        End If
                        ' After all top-level rows, the counter at this depth is reset to 1. A
                        ' last T200SetMasSetSub pass then runs one level down with key 1 and
                        ' int004 0, matching the action 6 deletion pass.
                        lng001 = 1
                        lng004 = 0
                        lngKey(intKai) = lng001
                        intKai = intKai + 1
                        If T200SetMasSetSub(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub _
                            , lngTbl, lngRec, lng001, lng004, intKai, intMax, intIma, lngKey, strDisp, LinkTable) Then
                        Else
                            T200SetMasKai = False
                            Exit Function
                        End If
                        intKai = intKai - 1
                    Catch ex As Exception
                        Log(10, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        cRec.Close(rstFrom)
                    End Try
                Else
                    Log(11, cRec.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Log(12, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Closing the target recordset here covers success and every early return inside.
                cRec.Close(rstTo)
            End Try

        Else
            Log(13, cRec.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' Reached only when no step failed.
        Return True
    End Function
    ''' <summary>
    ''' Deletes, in group bytKub + bytWork, every row whose parent int002 equals lng002, together
    ''' with everything below it. Each child first gets T200SetMasSetDel one level down, then a
    ''' recursive call with its int001 as the new parent. Only after the cursor closes are the rows
    ''' with this parent removed in one statement. The int002 → int001 links must not form a cycle,
    ''' or the recursion never ends. With no matching rows it still returns True.
    ''' </summary>
    Public Function T200SetMasKaiDel(ByRef Q000F As Q000F, _
                        ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef ADODBT_ConnectionClass As ADODB.Connection, _
                        ByRef bytWork As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, _
                        ByRef lng002 As Integer, ByRef intKai As Short, ByRef intMax As Short, ByRef intIma As Short, _
                        ByRef lngKey() As Integer, ByRef strDisp As String) As Boolean
        ' Stays 0 except for table 2060, where it carries the current child's int004 to
        ' T200SetMasSetDel.
        Dim lng004 As Integer
        Dim cMas As New ADODB_Processing.Command
        Dim cRec As New ADODB_Processing.Recordset
        Dim lngKey001 As Integer
        Dim rstSet As ADODB.Recordset
        Dim strSql As String

        'Modify Start  2015/07/30
        strSql = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
        " WHERE tin000 = " & bytKub + bytWork & " AND int000 = " & lngRec & _
        " AND int002 = " & lng002
        'Modify End

        If cRec.Open(ADODBT_ConnectionClass, rstSet, strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If cRec.MoveFirst(rstSet) Then
                    Do Until rstSet.EOF
                        Q000F.VSE(0).Text = strDisp & CStr(rstSet.Fields("int001").Value) & " 削除"
                        lngKey001 = rstSet.Fields("int001").Value
                        'Add Start  2014/05/08
                        If lngTbl = 2060 Then
                            lng004 = rstSet.Fields("int004").Value
                        End If
                        'Add End  2014/05/08
                        intKai = intKai + 1
                        If T200SetMasSetDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytWork, bytKub, lngTbl, lngRec, lngKey001, lng004, intKai, intMax, intIma, lngKey, strDisp) Then
                        Else
                            Return False
                        End If
                        intKai = intKai - 1
                        ' The recursion stays at the same intKai, matching how T200SetMasKai calls
                        ' this function.
                        If T200SetMasKaiDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytWork, bytKub, lngTbl, lngRec, lngKey001, intKai, intMax, intIma, lngKey, strDisp) Then
                        Else
                            Return False
                        End If
                        rstSet.MoveNext()
                    Loop
                End If
            Catch ex As Exception
                ' Log codes here reuse 1 to 3 from T200SetMasKai.
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                cRec.Close(rstSet)
            End Try
        Else
            Log(2, cRec.Exception, EventLogEntryType.Warning)
            Return False
        End If
        'delete mas
        cMas.CommandType = ADODB.CommandTypeEnum.adCmdText
        'Modify Start  2015/07/30
        cMas.CommandText = "DELETE FROM t_" & VB6.Format(lngTbl, "0000") & _
        " WHERE tin000 = " & bytKub + bytWork & " AND int000 = " & lngRec & _
        " AND int002 = " & lng002
        'Modify End

        If cMas.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
        Else
            Log(3, cMas.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
End Module
