' Copies one data set and its detail tables into a working area keyed by the user, and pushes day
' values through linked rows in that area. F100Upd checks that the source rows under tool code j
' and id lngCID exist and asks before overwriting an existing copy. It then clears t_0100 to
' t_0105 for the working area and copies each source row with tin000 raised by 20 and int000 set
' to the user id, before refreshing the form. F100DayErT and F100DayLaT work on those same tin000
' + 20 and user id rows, walking link rows in t_0104 recursively and updating t_0102 rows.
' Database failures are logged through GlobB.Log with a number local to each function, and the
' function then returns False.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module F100B
    ''' <summary>
    ''' Recursive forward pass: for each t_0104 link whose int003 equals lng001, it loads the t_0102
    ''' row whose int001 is the link's int002. If lng021 is larger than that row's int021, or int021
    ''' holds the -1 unset marker, it stores lng021 in int021 and lng021 + int020 in int022, saves,
    ''' and recurses from that row with the new int022. The walk goes on only from rows whose value
    ''' was raised.
    ''' </summary>
    Public Function F100DayErT(ByRef frm As Object, ByRef intTool As Short, ByRef lngUID As Integer, ByRef intMod As Short, ByRef lng001 As Integer, ByRef lng021 As Integer) As Boolean
        'EBR受入実行数
        Dim cmdDB As New ADODB_Processing.Recordset
        Dim lng002 As Integer
        Dim lng022 As Integer
        Dim rs(2) As ADODB.Recordset
        Dim strSQL As String
        Dim ERR_Renamed As Exception

        ' The +20 on the tool code selects the working rows that F100Upd writes under tin000 = j +
        ' 20.
        strSQL = SQL_SELECT_FROM("t_0104") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intMod & " AND int003 = " & lng001

        ' Each call, recursive ones included, creates its own cmdDB and recordsets, so this
        ' read-only link list stays open while deeper levels run.
        If cmdDB.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
            Try
                If cmdDB.MoveFirst(rs(0)) = True Then
                    'UPGRADE_WARNING: Not() に 既定のプロパティ の Conversion が考慮されます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                    Do While Not rs(0).BOF And Not rs(0).EOF
                        lng002 = CInt(rs(0).Fields("int002").Value)
                        strSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intMod & " AND int001 = " & lng002
                        ' The row is edited and saved in place, so it needs a dynamic cursor with
                        ' optimistic locking instead of the read-only one used for links.
                        If cmdDB.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                            Try
                                'UPGRADE_WARNING: Not() に 既定のプロパティ の Conversion が考慮されます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                                If Not rs(1).BOF And Not rs(1).EOF Then
                                    ' Example: lng021 = 5 and int020 = 3 give lng022 = 8; if
                                    ' int021 is 4 it becomes 5, int022 becomes 8, and the
                                    ' recursion starts from this row with 8.
                                    lng022 = lng021 + rs(1).Fields("int020").Value
                                    ' Only a strictly larger value or the -1 marker replaces
                                    ' int021, so with several incoming links the row keeps the
                                    ' largest, and an equal value does not recurse again.
                                    If rs(1).Fields("int021").Value = -1 Or rs(1).Fields("int021").Value < lng021 Then
                                        rs(1).Fields("int021").Value = lng021
                                        rs(1).Fields("int022").Value = lng022
                                        ' On a failed save the pending edit is cancelled before
                                        ' returning, so Finally closes the recordset without the
                                        ' change.
                                        If cmdDB.Update(rs(1)) = False Then
                                            GlobB.Log(1, cmdDB.Exception, EventLogEntryType.Warning)
                                            cmdDB.CancelUpdate(rs(1))
                                            F100DayErT = False
                                            Exit Function
                                        Else
                                            ' Recursion happens only after a successful save,
                                            ' passing this row's id and its new int022 as the next
                                            ' start; a False from any deeper level is passed
                                            ' straight up.
                                            If F100DayErT(frm, intTool, lngUID, intMod, lng002, lng022) = False Then
                                                F100DayErT = False
                                                Exit Function
                                            End If
                                        End If
                                    End If
                                End If
                            Catch ERR_Renamed
                                GlobB.Log(2, ERR_Renamed.Message, EventLogEntryType.Error)
                                F100DayErT = False
                                Exit Function
                            Finally
                                ' Finally also runs on each Exit Function inside the Try, so rs(1)
                                ' is closed on success and failure alike.
                                cmdDB.Close(rs(1))
                            End Try
                        Else
                            ' Failing to open one t_0102 row stops the whole walk, even when other
                            ' links remain.
                            GlobB.Log(3, cmdDB.Exception, EventLogEntryType.Warning)
                            F100DayErT = False
                            Exit Function
                        End If
                        ' A link with no matching t_0102 row is skipped and the loop moves to the
                        ' next link.
                        rs(0).MoveNext()
                    Loop
                End If
            Catch ERR_Renamed
                GlobB.Log(4, ERR_Renamed.Message, EventLogEntryType.Error)
                F100DayErT = False
                Exit Function
            Finally
                cmdDB.Close(rs(0))
            End Try
        Else
            GlobB.Log(5, cmdDB.Exception, EventLogEntryType.Warning)
            F100DayErT = False
            Exit Function
        End If

        ' Also reached when no link matches lng001, so a row without outgoing links ends the
        ' recursion with True.
        Return True

    End Function
    ''' <summary>
    ''' Recursive backward pass, the mirror of F100DayErT: it follows t_0104 links whose int002
    ''' equals lng001 to their int003 row in t_0102. It stores lng024 - int020 in int023 when that
    ''' is smaller than int023 or int023 is -1, and stores lng024 in int024. It then recurses from
    ''' that row with the new int023.
    ''' </summary>
    Public Function F100DayLaT(ByRef frm As Object, ByRef intTool As Short, ByRef lngUID As Integer, ByRef intMod As Short, ByRef lng001 As Integer, ByRef lng024 As Integer) As Boolean
        'EBRレベル実行数
        Dim cmdDB As New ADODB_Processing.Recordset
        Dim lng003 As Integer
        Dim lng023 As Integer
        Dim rs(2) As ADODB.Recordset
        Dim strSQL As String
        Dim ERR_Renamed As Exception

        ' The link is matched on int002 and followed to int003, the opposite direction from
        ' F100DayErT.
        strSQL = SQL_SELECT_FROM("t_0104") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intMod & " AND int002 = " & lng001

        If cmdDB.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
            Try
                If cmdDB.MoveFirst(rs(0)) = True Then
                    'UPGRADE_WARNING: Not() に 既定のプロパティ の Conversion が考慮されます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                    Do While Not rs(0).BOF And Not rs(0).EOF
                        lng003 = CInt(rs(0).Fields("int003").Value)
                        strSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intMod & " AND int001 = " & lng003
                        If cmdDB.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                            Try
                                'UPGRADE_WARNING: Not() に 既定のプロパティ の Conversion が考慮されます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                                If Not rs(1).BOF And Not rs(1).EOF Then
                                    ' Example: lng024 = 10 and int020 = 3 give lng023 = 7; if
                                    ' int023 is 9 it becomes 7, int024 becomes 10, and the
                                    ' recursion goes on with 7.
                                    lng023 = lng024 - rs(1).Fields("int020").Value
                                    ' Only a strictly smaller value or the -1 marker replaces
                                    ' int023, so with several links the row keeps the smallest.
                                    If rs(1).Fields("int023").Value = -1 Or lng023 < rs(1).Fields("int023").Value Then
                                        rs(1).Fields("int023").Value = lng023
                                        rs(1).Fields("int024").Value = lng024
                                        If cmdDB.Update(rs(1)) = False Then
                                            GlobB.Log(1, cmdDB.Exception, EventLogEntryType.Warning)
                                            cmdDB.CancelUpdate(rs(1))
                                            F100DayLaT = False
                                            Exit Function
                                        Else
                                            ' This row's new int023 becomes the limit passed to
                                            ' the rows linked behind it; a False from below ends
                                            ' every level.
                                            If F100DayLaT(frm, intTool, lngUID, intMod, lng003, lng023) = False Then
                                                F100DayLaT = False
                                                Exit Function
                                            End If
                                        End If
                                    End If
                                End If
                            Catch ERR_Renamed
                                GlobB.Log(2, ERR_Renamed.Message, EventLogEntryType.Error)
                                F100DayLaT = False
                                Exit Function
                            Finally
                                cmdDB.Close(rs(1))
                            End Try
                        Else
                            GlobB.Log(3, cmdDB.Exception, EventLogEntryType.Warning)
                            F100DayLaT = False
                            Exit Function
                        End If
                        rs(0).MoveNext()
                    Loop
                End If
            Catch ERR_Renamed
                GlobB.Log(4, ERR_Renamed.Message, EventLogEntryType.Error)
                F100DayLaT = False
                Exit Function
            Finally
                cmdDB.Close(rs(0))
            End Try
        Else
            GlobB.Log(5, cmdDB.Exception, EventLogEntryType.Warning)
            F100DayLaT = False
            Exit Function
        End If

        Return True

    End Function
    ''' <summary>
    ''' Loads the data set lngCID of the form's tool into the user's working area and rebuilds the
    ''' form, returning True once the load has run.
    ''' </summary>
    Public Function F100Upd(ByRef frm As F100F, ByRef lngCID As Integer) As Boolean
        Dim cmdDB As New ADODB_Processing.Command
        Dim cmdRS As New ADODB_Processing.Recordset
        Dim rs(1) As ADODB.Recordset
        Dim strSQL As String
        Dim i As Short
        Dim j As Short
        Dim lngUID As Integer
        Dim flds As ADODB.Field
        Dim ERR_Renamed As Exception

        ' Source rows use tool code j; the working copy uses j + 20 with int000 set to lngUID.
        j = frm.intTool
        lngUID = frm.lngUID

        'UPGRADE_ISSUE: MySettings プロパティ g2.My.Settings.Q000F_Action は、1 つの開発環境でのみ使用されます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        My.Settings.Q000F_Action = 6

        'KEY CHECK (Data)
            strSQL = SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & j & " AND int000 = " & lngCID
            If cmdRS.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                Try
                    ' The empty Then branch lets a found row pass; with no row the user sees a
                    ' "nothing to read" message and the function returns False.
                    If Not rs(1).BOF And Not rs(1).EOF Then
                    Else
                        Beep()
                        MessageBox.Show("読み込みするデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        F100Upd = False
                        Exit Function
                    End If
                Catch ERR_Renamed
                    GlobB.Log(1, ERR_Renamed.Message, EventLogEntryType.Error)
                    F100Upd = False
                    Exit Function
                Finally
                    ' Closed here so cmdRS can be reused for the next check.
                    cmdRS.Close(rs(1))
                End Try
            Else
                GlobB.Log(2, cmdRS.Exception, EventLogEntryType.Warning)
                F100Upd = False
                Exit Function
            End If

            'KEY CHECK (Detail 01)
            strSQL = "SELECT int000 FROM t_0100 WHERE tin000 = " & j + 20 & " AND int000 = " & lngUID & " AND int002 = 10 ORDER BY int003"
            If cmdRS.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                Try
                    ' When no copy exists, the preset 6 stays and the load goes ahead without a
                    ' prompt.
                    If cmdRS.MoveFirst(rs(0)) = True Then
                        ' The Yes/No answer, defaulting to No, overwrites the preset; DialogResult
                        ' gives 6 for Yes and 7 for No.
                        Beep()
                        'UPGRADE_WARNING: MySettings プロパティ g2.My.Settings.Q000F_Action は、1 つの開発環境でのみ使用されます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                        My.Settings.Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    End If
                Catch ERR_Renamed
                    GlobB.Log(3, ERR_Renamed.Message, EventLogEntryType.Error)
                    F100Upd = False
                    Exit Function
                Finally
                    cmdRS.Close(rs(0))
                End Try
            Else
                GlobB.Log(4, cmdRS.Exception, EventLogEntryType.Warning)
                F100Upd = False
                Exit Function
            End If

        'UPGRADE_ISSUE: MySettings プロパティ g2.My.Settings.Q000F_Action は、1 つの開発環境でのみ使用されます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        Select Case My.Settings.Q000F_Action
            ' Values 2 and 7 return False; any value outside 2, 6 and 7 matches no case and the
            ' function returns True without loading.
            Case 2 '->NO
                F100Upd = False
                Exit Function
            Case 6 '->YES

                'データ削除
                Call PBar(-1, 3, frm.Text & "データ 読込中")
                Call PBar(4, 0, "")
                ' VB6.Format pads i to four digits (100 gives "0100"), so t_0100 through t_0105
                ' are cleared for this working area and user; all six deletes run before any copy.
                For i = 100 To 105
                    cmdDB.CommandType = ADODB.CommandTypeEnum.adCmdText
                    cmdDB.CommandText = "DELETE FROM t_" & VB6.Format(i, "0000") & " WHERE tin000 = " & j + 20 & " AND int000 = " & lngUID
                    ' A failed delete stops at once, and the tables already cleared stay cleared.
                    If cmdDB.Execute(My.Settings.ADODB_ConnectionClass) = False Then
                        GlobB.Log(5, cmdDB.Exception, EventLogEntryType.Warning)
                        F100Upd = False
                        Exit Function
                    End If
                Next i

                'データ取込
                Call PBar(4, 0, "")
                For i = 100 To 105
                    strSQL = "t_" & VB6.Format(i, "0000")
                    strSQL = SQL_SELECT_FROM(strSQL)
                    ' rs(0) opens the whole target table with an updatable cursor only to receive
                    ' new rows; the filtered source rows are read into rs(1).
                    If cmdRS.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                        Try
                            strSQL = "t_" & VB6.Format(i, "0000")
                            strSQL = SQL_SELECT_FROM(strSQL) & " WHERE tin000 = " & j & " AND int000 = " & lngCID
                            If cmdRS.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                                Try
                                    If cmdRS.MoveFirst(rs(1)) = True Then
                                        'UPGRADE_WARNING: Not() に 既定のプロパティ の Conversion が考慮されます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                                        Do While Not rs(1).EOF
                                            If cmdRS.AddNew(rs(0)) Then
                                                ' Fields are copied by name, so the target row needs
                                                ' every column of the source row; the two keys are
                                                ' then overwritten, so with j = 3 a copied row gets
                                                ' tin000 23 and int000 set to the user id.
                                                For Each flds In rs(1).Fields
                                                    rs(0).Fields(flds.Name).Value = rs(1).Fields(flds.Name).Value
                                                Next
                                                rs(0).Fields("tin000").Value = j + 20
                                                rs(0).Fields("int000").Value = lngUID
                                                ' A failed save cancels the added row and ends the
                                                ' load, leaving earlier copied rows in place.
                                                If cmdRS.Update(rs(0)) = False Then
                                                    GlobB.Log(6, cmdRS.Exception, EventLogEntryType.Warning)
                                                    cmdRS.CancelUpdate(rs(0))
                                                    F100Upd = False
                                                    Exit Function
                                                End If
                                            Else
                                                GlobB.Log(7, cmdRS.Exception, EventLogEntryType.Warning)
                                                F100Upd = False
                                                Exit Function
                                            End If
                                            ' Each source row gets its own AddNew and Update, so
                                            ' rows are saved one by one.
                                            rs(1).MoveNext()
                                        Loop
                                    End If
                                Catch ERR_Renamed
                                    GlobB.Log(8, ERR_Renamed.Message, EventLogEntryType.Error)
                                    F100Upd = False
                                    Exit Function
                                Finally
                                    cmdRS.Close(rs(1))
                                End Try
                            Else
                                GlobB.Log(9, cmdRS.Exception, EventLogEntryType.Warning)
                                F100Upd = False
                                Exit Function
                            End If
                        Catch ERR_Renamed
                            GlobB.Log(10, ERR_Renamed.Message, EventLogEntryType.Error)
                            F100Upd = False
                            Exit Function
                        Finally
                            ' The nested Finally blocks close rs(1) first, then rs(0), before the
                            ' next table reuses the same names.
                            cmdRS.Close(rs(0))
                        End Try
                    Else
                        GlobB.Log(11, cmdRS.Exception, EventLogEntryType.Warning)
                        F100Upd = False
                        Exit Function
                    End If
                Next i

                'TREES
                Call F100GetHen(frm)
                ' The tree is cleared first so the three F100Tre calls fill it from scratch.
                frm.TreeView(0).Nodes.Clear()
                Call F100Tre(frm, 0, "T0")
                Call F100Tre(frm, 0, "T1")
                Call F100Tre(frm, 0, "T2")
                Call F100TreSel(frm)

                'BASE VER
                Call F100Ver(frm, 0)

                ' The grid is refreshed only when the second tab is showing, and only for the
                ' active row of the first sheet.
                Select Case frm.TabControl4.SelectedIndex
                    Case 0 'LIST
                        'nop
                    Case 1 'PRO
                        'PRO GRID
                        Call F100ProGet(frm, frm.FpSpread1.Sheets(0).ActiveRowIndex)
                End Select

                Call PBar(4, 0, "") 'ProgressBar
                Call PBar(1, 0, "") 'ProgressBar

            Case 7 '->CANCEL
                F100Upd = False
                Exit Function
        End Select

        ' Reached after a completed load, or when the stored action matched no case.
        F100Upd = True

    End Function
End Module
