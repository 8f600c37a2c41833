' Copies a tree of rows for one lngUID from the rows tagged intTool + Work_ID into new rows tagged
' intTool + 20, and deletes the rows carrying the Work_ID-based tag. F100MeiPstSub reads the
' t_0100 rows under one parent number and appends a renumbered copy of each. It copies the
' matching t_0101, t_0102 and t_0103 rows onto that new number, then calls itself with the source
' row number as the next parent, so the whole subtree is copied depth first. New numbers come from
' counters on the F100F form that every recursion level shares and increments; they are never
' reset here, so their values at the first call decide the first numbers. F100MeiCopDel issues one
' DELETE per table for the intTool + Work_ID rows of a lngUID.
Imports Microsoft.VisualBasic.Compatibility

Partial Module F100B

    '新明細を読込
    Public Function F100MeiPstSub(ByRef frm As F100F, ByRef intTool As Short, ByRef lngUID As Integer,
                                   ByRef bytKub As Byte, ByRef lng002 As Integer, ByRef lngPar As Integer) As Boolean

        ' Returns True only when every read, append and nested call succeeds. Any failure returns
        ' False at once, and the Finally blocks close whatever recordsets are open. Rows already
        ' updated by this call or by deeper calls are not removed here.
        Dim RecSet As New ADODB_Processing.Recordset
        Dim Fld As ADODB.Field
        Dim strSQL As String
        ' Slot 0 reads source t_0100 rows and slot 1 receives their copies. Slot 2 reads source
        ' detail rows and slot 3 receives their copies. Slots 2 and 3 are reused for t_0101,
        ' t_0102 and t_0103 in turn and are closed before each reuse.
        Dim MeiRs(3) As ADODB.Recordset
        Dim k As Integer
        ' Starts at 0 on every call, so the copies made by one call get int003 values 1, 2, 3 in
        ' the source int003 order.
        Dim lngChild As Integer
        Dim i As Integer

        With RecSet
            strSQL = SQL_SELECT_FROM("t_0100")
            ' Opened on the whole table only as the AddNew target. It stays open across the
            ' recursive calls below, which is possible because each call has its own MeiRs array.
            If RecSet.Open(My.Settings.ADODB_ConnectionClass, MeiRs(1), strSQL) = True Then
                Try
                    ' Because + binds tighter than &, intTool + Work_ID is summed before it is
                    ' appended. Filtering on int002 = lng002 picks the rows whose parent is
                    ' lng002, and ORDER BY int003 keeps their sibling order.
                    strSQL = SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & intTool + My.Settings.Work_ID & " AND int000 = " & lngUID & " AND int002 = " & lng002 & " ORDER BY int003"
                    If RecSet.Open(My.Settings.ADODB_ConnectionClass, MeiRs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                        Try
                            ' When MoveFirst reports False the loop is skipped, nothing is copied
                            ' and the function falls through to return True.
                            If .MoveFirst(MeiRs(0)) = True Then
                                Do Until MeiRs(0).EOF = True
                                    ' The source row number k keys the detail lookups below and
                                    ' becomes the parent number for the recursive call.
                                    k = MeiRs(0).Fields("int001").Value 'メイン行番号
                                    If .AddNew(MeiRs(1)) = True Then
                                        ' Copies every column by name, keys included. The lines
                                        ' after it overwrite tin000, int000, int001, int002 and
                                        ' int003.
                                        For Each Fld In MeiRs(0).Fields
                                            MeiRs(1).Fields(Fld.Name).Value = MeiRs(0).Fields(Fld.Name).Value
                                        Next
                                        ' The copy is tagged intTool + 20, not the intTool +
                                        ' Work_ID tag the query filtered on.
                                        MeiRs(1).Fields("tin000").Value = intTool + 20
                                        MeiRs(1).Fields("int000").Value = lngUID
                                        ' frm.lng1001 is shared by every recursion level, so new
                                        ' row numbers are handed out in pre-order. For example, a
                                        ' parent copied as 5 whose two children have no children
                                        ' of their own gives those children 6 and 7.
                                        frm.lng1001 = frm.lng1001 + 1
                                        MeiRs(1).Fields("int001").Value = frm.lng1001
                                        ' lngPar is the new number of the copied parent, so the
                                        ' copy links into the new tree rather than to the source
                                        ' parent lng002.
                                        MeiRs(1).Fields("int002").Value = lngPar
                                        lngChild = lngChild + 1
                                        MeiRs(1).Fields("int003").Value = lngChild
                                        If .Update(MeiRs(1)) = False Then
                                            ' Each Log call carries its own number, from 1 to 24,
                                            ' which identifies the failing step. A False returned
                                            ' by the wrapper logs its Exception as a Warning, and
                                            ' a thrown exception is logged as an Error.
                                            Log(1, .Exception, EventLogEntryType.Warning)
                                            ' CancelUpdate discards the pending AddNew before the
                                            ' Finally closes slot 1.
                                            .CancelUpdate(MeiRs(1))
                                            Return False
                                        End If
                                    Else
                                        Log(2, .Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    ' MeiRs(3) is opened on the whole t_0101 table to receive the
                                    ' copy.
                                    strSQL = SQL_SELECT_FROM("t_0101")
                                    If RecSet.Open(My.Settings.ADODB_ConnectionClass, MeiRs(3), strSQL) = True Then
                                        Try
                                            ' t_0101 is matched on int001 = k, the same number as
                                            ' the t_0100 row, while t_0102 and t_0103 are matched
                                            ' on int002.
                                            strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + My.Settings.Work_ID & " AND int000 = " & lngUID & " AND int001 = " & k
                                            If RecSet.Open(My.Settings.ADODB_ConnectionClass, MeiRs(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                Try
                                                    ' Only the first matching t_0101 row is copied. With
                                                    ' no match nothing is written and the method carries
                                                    ' on.
                                                    If MeiRs(2).BOF = False And MeiRs(2).EOF = False Then
                                                        If .AddNew(MeiRs(3)) = True Then
                                                            For Each Fld In MeiRs(2).Fields
                                                                MeiRs(3).Fields(Fld.Name).Value = MeiRs(2).Fields(Fld.Name).Value
                                                            Next
                                                            MeiRs(3).Fields("tin000").Value = intTool + 20
                                                            MeiRs(3).Fields("int000").Value = lngUID
                                                            MeiRs(3).Fields("tin001").Value = bytKub
                                                            ' Points the copy at the t_0100 row number just
                                                            ' assigned.
                                                            MeiRs(3).Fields("int001").Value = frm.lng1001
                                                            ' With bytKub 0 the copied sin020 is kept, and with
                                                            ' 1 or 2 it is set to True. Any other value also
                                                            ' leaves it as copied.
                                                            Select Case bytKub
                                                                Case 0 's:素材、出荷
                                                                Case 1, 2 's:加工品、完了品
                                                                    MeiRs(3).Fields("sin020").Value = True
                                                            End Select
                                                            If .Update(MeiRs(3)) = False Then
                                                                Log(3, .Exception, EventLogEntryType.Warning)
                                                                .CancelUpdate(MeiRs(3))
                                                                Return False
                                                            End If
                                                        Else
                                                            Log(4, .Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                    End If
                                                Catch ex As Exception
                                                    Log(5, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    ' Closing slot 2 here, and slot 3 in the outer
                                                    ' Finally, frees both slots for the t_0102 pass that
                                                    ' reopens them.
                                                    .Close(MeiRs(2))
                                                End Try
                                            Else
                                                Log(6, .Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        Catch ex As Exception
                                            Log(7, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            .Close(MeiRs(3))
                                        End Try
                                    Else
                                        Log(8, .Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    strSQL = SQL_SELECT_FROM("t_0102")
                                    If RecSet.Open(My.Settings.ADODB_ConnectionClass, MeiRs(3), strSQL) = True Then
                                        Try
                                            ' Unlike t_0101, t_0102 rows are matched by int002 =
                                            ' k, and every matching row is copied, not just the
                                            ' first.
                                            strSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & intTool + My.Settings.Work_ID & " AND int000 = " & lngUID & " AND int002 = " & k
                                            If RecSet.Open(My.Settings.ADODB_ConnectionClass, MeiRs(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                Try
                                                    If .MoveFirst(MeiRs(2)) = True Then
                                                        Do Until MeiRs(2).EOF = True
                                                            If .AddNew(MeiRs(3)) = True Then
                                                                For Each Fld In MeiRs(2).Fields
                                                                    MeiRs(3).Fields(Fld.Name).Value = MeiRs(2).Fields(Fld.Name).Value
                                                                Next
                                                                MeiRs(3).Fields("tin000").Value = intTool + 20
                                                                MeiRs(3).Fields("int000").Value = lngUID
                                                                ' Each bytKub value has its own counter on frm, so
                                                                ' int001 numbers the t_0102 copies separately per
                                                                ' kind across all recursion levels. For a bytKub
                                                                ' outside 0 to 2 no counter moves and int001 keeps
                                                                ' its copied value.
                                                                Select Case bytKub
                                                                    Case 0 's:素材、出荷
                                                                        frm.lng1020 = frm.lng1020 + 1
                                                                        MeiRs(3).Fields("int001").Value = frm.lng1020
                                                                    Case 1 's:加工品、完了品
                                                                        frm.lng1021 = frm.lng1021 + 1
                                                                        MeiRs(3).Fields("int001").Value = frm.lng1021
                                                                    Case 2 's:加工品、完了品
                                                                        frm.lng1022 = frm.lng1022 + 1
                                                                        MeiRs(3).Fields("int001").Value = frm.lng1022
                                                                End Select
                                                                MeiRs(3).Fields("tin001").Value = bytKub
                                                                ' int002 ties each copied row to the new t_0100 row
                                                                ' number.
                                                                MeiRs(3).Fields("int002").Value = frm.lng1001
                                                                ' int010 and int011 form a consecutive pair derived
                                                                ' from int001. For example, with bytKub 1 and
                                                                ' lng1021 at 4, int001 becomes 5, int010 becomes 9
                                                                ' and int011 becomes 10.
                                                                MeiRs(3).Fields("int010").Value = MeiRs(3).Fields("int001").Value * 2 - 1
                                                                MeiRs(3).Fields("int011").Value = MeiRs(3).Fields("int001").Value * 2
                                                                If .Update(MeiRs(3)) = False Then
                                                                    Log(9, .Exception, EventLogEntryType.Warning)
                                                                    .CancelUpdate(MeiRs(3))
                                                                    Return False
                                                                End If
                                                            Else
                                                                Log(10, .Exception, EventLogEntryType.Warning)
                                                                Return False
                                                            End If
                                                            ' Advancing is what lets the loop reach EOF. Without
                                                            ' it the same source row would be appended again and
                                                            ' again.
                                                            MeiRs(2).MoveNext()
                                                        Loop
                                                    End If
                                                Catch ex As Exception
                                                    Log(11, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    .Close(MeiRs(2))
                                                End Try
                                            Else
                                                Log(12, .Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        Catch ex As Exception
                                            Log(13, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            .Close(MeiRs(3))
                                        End Try
                                    Else
                                        Log(14, .Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    strSQL = SQL_SELECT_FROM("t_0103")
                                    If RecSet.Open(My.Settings.ADODB_ConnectionClass, MeiRs(3), strSQL) = True Then
                                        Try
                                            ' t_0103 is handled like t_0102 and is matched on
                                            ' int002 = k. It uses its own counters, lng1030 to
                                            ' lng1032, and has no int010/int011 pair.
                                            strSQL = SQL_SELECT_FROM("t_0103") & " WHERE tin000 = " & intTool + My.Settings.Work_ID & " AND int000 = " & lngUID & " AND int002 = " & k
                                            If RecSet.Open(My.Settings.ADODB_ConnectionClass, MeiRs(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                Try
                                                    If .MoveFirst(MeiRs(2)) = True Then
                                                        Do Until MeiRs(2).EOF = True
                                                            If .AddNew(MeiRs(3)) = True Then
                                                                For Each Fld In MeiRs(2).Fields
                                                                    MeiRs(3).Fields(Fld.Name).Value = MeiRs(2).Fields(Fld.Name).Value
                                                                Next
                                                                MeiRs(3).Fields("tin000").Value = intTool + 20
                                                                MeiRs(3).Fields("int000").Value = lngUID
                                                                Select Case bytKub
                                                                    Case 0 's:素材、出荷
                                                                        frm.lng1030 = frm.lng1030 + 1
                                                                        MeiRs(3).Fields("int001").Value = frm.lng1030
                                                                    Case 1 's:加工品、完了品
                                                                        frm.lng1031 = frm.lng1031 + 1
                                                                        MeiRs(3).Fields("int001").Value = frm.lng1031
                                                                    Case 2 's:加工品、完了品
                                                                        frm.lng1032 = frm.lng1032 + 1
                                                                        MeiRs(3).Fields("int001").Value = frm.lng1032
                                                                End Select
                                                                MeiRs(3).Fields("tin001").Value = bytKub
                                                                MeiRs(3).Fields("int002").Value = frm.lng1001
                                                                If .Update(MeiRs(3)) = False Then
                                                                    Log(15, .Exception, EventLogEntryType.Warning)
                                                                    .CancelUpdate(MeiRs(3))
                                                                    Return False
                                                                End If
                                                            Else
                                                                Log(16, .Exception, EventLogEntryType.Warning)
                                                                Return False
                                                            End If
                                                            MeiRs(2).MoveNext()
                                                        Loop
                                                    End If
                                                Catch ex As Exception
                                                    Log(17, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    .Close(MeiRs(2))
                                                End Try
                                            Else
                                                Log(18, .Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        Catch ex As Exception
                                            Log(19, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            .Close(MeiRs(3))
                                        End Try
                                    Else
                                        Log(20, .Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    ' The local i holds the number of the row just copied. Passing
                                    ' frm.lng1001 ByRef directly could let the parent number
                                    ' follow the counter as the recursion advances it.
                                    i = frm.lng1001
                                    ' Recursing with k as lng002 copies the source rows whose
                                    ' parent is k under the new row i. A False from any deeper
                                    ' level is passed straight up.
                                    If F100MeiPstSub(frm, intTool, lngUID, bytKub, k, i) = False Then Return False
                                    MeiRs(0).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Log(21, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' The Finally closes slot 0 on every exit, including an early Return
                            ' False inside the loop or a failed nested call.
                            .Close(MeiRs(0))
                        End Try
                    Else
                        Log(22, .Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Log(23, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    .Close(MeiRs(1))
                End Try
            Else
                Log(24, .Exception, EventLogEntryType.Warning)
                Return False
            End If
        End With
        ' Reached when every source row under lng002, with its details and subtree, has been
        ' copied, including the case where there were no rows.
        Return True

    End Function

    '明細を消去
    Public Function F100MeiCopDel(ByVal intTool As Short, ByVal lngUID As Integer) As Boolean

        ' Deletes, for one lngUID, every row tagged intTool + Work_ID in t_0100 to t_0103. That is
        ' the tag F100MeiPstSub reads from, not the intTool + 20 tag it writes.
        Dim Cmd As New ADODB_Processing.Command
        Dim TblNo As Integer
        Dim i As Integer

        For i = 1 To 4
            ' Choose maps i = 1 to 4 onto 100 to 103, and Format with 0000 pads to four digits. So
            ' i = 3 produces the table name t_0102.
            TblNo = Choose(i, 100, 101, 102, 103)
            With Cmd
                .CommandType = ADODB.CommandTypeEnum.adCmdText
                .CommandText = "DELETE FROM t_" & VB6.Format(TblNo, "0000") & " WHERE tin000 = " & intTool + My.Settings.Work_ID & " AND int000 = " & lngUID
                ' Stops at the first failing DELETE and returns False. Tables are cleared in order
                ' from t_0100, and this method does not restore any table already cleared.
                If .Execute(My.Settings.ADODB_ConnectionClass) = False Then
                    Log(1, .Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End With
        Next
        ' Returned only after all four DELETE statements have run without Execute reporting False.
        Return True

    End Function

End Module
