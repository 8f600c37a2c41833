' Copies a tree of t_0100 rows, with the rows tied to each one in t_0101, t_0102 and t_0103, from
' the slot keyed by tin000 = intTool + 20 into the slot keyed by tin000 = intTool + Work_ID.
' F100MeiCopUpd reads the children of one parent (int002 = lng002) in int003 order. For each child
' it inserts a copy, copies that row's dependent records, and then calls itself with the row's
' int001, so a row's own children are copied before its next sibling. Each copy takes every column
' by name from the source row and rewrites only tin000. Any failure is logged under its own number
' and ends the whole walk with False.
Option Strict Off
Option Explicit On
Partial Module F100B

    ''' <summary>
    ''' lngUID and bytKub stay fixed through the recursion, while lng002 names the parent whose
    ''' children are copied. The result is True when the walk finishes, including when there is
    ''' nothing to copy.
    ''' </summary>
    Public Function F100MeiCopUpd(ByRef frm As F100F, ByRef intTool As Short, ByRef lngUID As Integer, ByRef bytKub As Byte, ByRef lng002 As Integer) As Boolean
        '********************************************************************************************
        'Description: copies a record and its norms, addmats and technics to the work slot;
        '
        'Parameters:  frm - parent form's instance;
        '********************************************************************************************
        Dim ado1 As New ADODB_Processing.Recordset
        ' brs(0) is the insert target for t_0100 and stays open for the whole call, and brs(1)
        ' walks the source children. brs(2) and brs(3) are reused as target and source for each
        ' dependent table in turn, and each pair is closed before the next table reopens them.
        Dim brs(3) As ADODB.Recordset
        Dim fld As ADODB.Field
        Dim intProc As Integer
        Dim strSQL As String
        ' This select has no filter and is opened with a dynamic, optimistic cursor, so AddNew and
        ' Update can write new t_0100 rows through it.
        strSQL = SQL_SELECT_FROM("t_0100")
        ' If the target cannot be opened, nothing has been written yet, so the function only logs
        ' 24 and returns False.
        If ado1.Open(My.Settings.ADODB_ConnectionClass, brs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = False Then
            Log(24, ado1.Exception, EventLogEntryType.Warning)
            F100MeiCopUpd = False
            Exit Function
        End If
        Try
            ' With intTool = 3, lngUID = 7 and lng002 = 0, this selects source rows with tin000 =
            ' 23, int000 = 7 and int002 = 0. They are ordered by int003, so siblings are inserted
            ' in that order.
            strSQL = SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & CStr(intTool + 20) & " AND int000 = " & CStr(lngUID) & " AND int002 = " & CStr(lng002) & " ORDER BY int003"
            ' A forward-only, read-only cursor is enough because the source rows are only read
            ' once, front to back.
            If ado1.Open(My.Settings.ADODB_ConnectionClass, brs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    If ado1.MoveFirst(brs(1)) = True Then
                        Do While brs(1).EOF = False
                            ' int001 of the current row is saved before the copy because it keys
                            ' the dependent rows below and becomes the parent value for the
                            ' recursive call.
                            intProc = CInt(brs(1).Fields("int001").Value)
                            'Insert corruption
                            If ado1.AddNew(brs(0)) = True Then
                                ' Copying by field name needs the source and target to share
                                ' column names, which holds here because both recordsets come from
                                ' t_0100.
                                For Each fld In brs(1).Fields
                                    brs(0).Fields(fld.Name).Value = brs(1).Fields(fld.Name).Value
                                Next fld
                                ' Only the slot key changes: with intTool = 3, tin000 goes from 23
                                ' to 3 + Work_ID. If the sum falls outside the Short range, CShort
                                ' raises an overflow, which the Catch of this loop logs as 21
                                ' before returning False.
                                brs(0).Fields("tin000").Value = CShort(intTool + My.Settings.Work_ID)
                                If ado1.Update(brs(0)) = False Then
                                    Log(1, ado1.Exception, EventLogEntryType.Warning)
                                    ' CancelUpdate drops the pending new row so brs(0) is not left
                                    ' in edit mode when the outer Finally closes it.
                                    ado1.CancelUpdate(brs(0))
                                    F100MeiCopUpd = False
                                    ' Exit Function inside these Try blocks still runs every
                                    ' enclosing Finally, so brs(1) and brs(0) are closed on this
                                    ' path as well.
                                    Exit Function
                                End If
                            Else
                                Log(2, ado1.Exception, EventLogEntryType.Warning)
                                F100MeiCopUpd = False
                                Exit Function
                            End If
                            'Insert Norms
                            strSQL = SQL_SELECT_FROM("t_0101")
                            If ado1.Open(My.Settings.ADODB_ConnectionClass, brs(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    ' Norms use the same source slot and UID, are narrowed by
                                    ' bytKub, and match the current row through int001.
                                    strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & CStr(intTool + 20) & " AND int000 = " & CStr(lngUID) & " AND tin001 = " & CStr(bytKub) & " AND int001 = " & CStr(intProc)
                                    If ado1.Open(My.Settings.ADODB_ConnectionClass, brs(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                        Try
                                            ' Only the first matching norm row is copied, because
                                            ' this step has no loop, unlike the addmat and technic
                                            ' steps. An empty result is skipped without an error.
                                            If brs(3).BOF = False And brs(3).EOF = False Then
                                                If ado1.AddNew(brs(2)) = True Then
                                                    For Each fld In brs(3).Fields
                                                        brs(2).Fields(fld.Name).Value = brs(3).Fields(fld.Name).Value
                                                    Next fld
                                                    brs(2).Fields("tin000").Value = CShort(intTool + My.Settings.Work_ID)
                                                    If ado1.Update(brs(2)) = False Then
                                                        Log(3, ado1.Exception, EventLogEntryType.Warning)
                                                        ado1.CancelUpdate(brs(2))
                                                        F100MeiCopUpd = False
                                                        Exit Function
                                                    End If
                                                Else
                                                    Log(4, ado1.Exception, EventLogEntryType.Warning)
                                                    F100MeiCopUpd = False
                                                    Exit Function
                                                End If
                                            End If
                                        Catch ex As Exception
                                            Log(5, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            ' Closing brs(3) here frees it for the addmat query,
                                            ' which reuses the same slot.
                                            ado1.Close(brs(3))
                                        End Try
                                    Else
                                        Log(6, ado1.Exception, EventLogEntryType.Warning)
                                        F100MeiCopUpd = False
                                        Exit Function
                                    End If
                                Catch ex As Exception
                                    Log(7, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    ' brs(2) is closed in Finally on every path, success or
                                    ' failure, before the next table opens it again.
                                    ado1.Close(brs(2))
                                End Try
                            Else
                                Log(8, ado1.Exception, EventLogEntryType.Warning)
                                F100MeiCopUpd = False
                                Exit Function
                            End If
                            'Insert Addmats
                            strSQL = SQL_SELECT_FROM("t_0102")
                            If ado1.Open(My.Settings.ADODB_ConnectionClass, brs(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    ' Addmats match the current row through int002 rather than
                                    ' int001.
                                    strSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & CStr(intTool + 20) & " AND int000 = " & CStr(lngUID) & " AND tin001 = " & CStr(bytKub) & " AND int002 = " & CStr(intProc)
                                    If ado1.Open(My.Settings.ADODB_ConnectionClass, brs(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                        Try
                                            If ado1.MoveFirst(brs(3)) = True Then
                                                ' Every matching addmat row is copied, and MoveNext
                                                ' runs at the end of each pass. A failure on any row
                                                ' stops the entire copy, not just this table.
                                                Do While brs(3).EOF = False
                                                    If ado1.AddNew(brs(2)) = True Then
                                                        For Each fld In brs(3).Fields
                                                            brs(2).Fields(fld.Name).Value = brs(3).Fields(fld.Name).Value
                                                        Next fld
                                                        brs(2).Fields("tin000").Value = CShort(intTool + My.Settings.Work_ID)
                                                        If ado1.Update(brs(2)) = False Then
                                                            Log(9, ado1.Exception, EventLogEntryType.Warning)
                                                            ado1.CancelUpdate(brs(2))
                                                            F100MeiCopUpd = False
                                                            Exit Function
                                                        End If
                                                    Else
                                                        Log(10, ado1.Exception, EventLogEntryType.Warning)
                                                        F100MeiCopUpd = False
                                                        Exit Function
                                                    End If
                                                    ' Without this MoveNext, the loop would keep
                                                    ' inserting the same source row.
                                                    brs(3).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            Log(11, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            ado1.Close(brs(3))
                                        End Try
                                    Else
                                        Log(12, ado1.Exception, EventLogEntryType.Warning)
                                        F100MeiCopUpd = False
                                        Exit Function
                                    End If
                                Catch ex As Exception
                                    Log(13, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    ado1.Close(brs(2))
                                End Try
                            Else
                                Log(14, ado1.Exception, EventLogEntryType.Warning)
                                F100MeiCopUpd = False
                                Exit Function
                            End If
                            'Insert Technics
                            strSQL = SQL_SELECT_FROM("t_0103")
                            If ado1.Open(My.Settings.ADODB_ConnectionClass, brs(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    ' Technics use the same filter as addmats: slot, UID, bytKub,
                                    ' and int002 equal to the current row's int001.
                                    strSQL = SQL_SELECT_FROM("t_0103") & " WHERE tin000 = " & CStr(intTool + 20) & " AND int000 = " & CStr(lngUID) & " AND tin001 = " & CStr(bytKub) & " AND int002 = " & CStr(intProc)
                                    If ado1.Open(My.Settings.ADODB_ConnectionClass, brs(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                        Try
                                            If ado1.MoveFirst(brs(3)) = True Then
                                                Do While brs(3).EOF = False
                                                    If ado1.AddNew(brs(2)) = True Then
                                                        For Each fld In brs(3).Fields
                                                            brs(2).Fields(fld.Name).Value = brs(3).Fields(fld.Name).Value
                                                        Next fld
                                                        brs(2).Fields("tin000").Value = CShort(intTool + My.Settings.Work_ID)
                                                        If ado1.Update(brs(2)) = False Then
                                                            Log(15, ado1.Exception, EventLogEntryType.Warning)
                                                            ado1.CancelUpdate(brs(2))
                                                            F100MeiCopUpd = False
                                                            Exit Function
                                                        End If
                                                    Else
                                                        Log(16, ado1.Exception, EventLogEntryType.Warning)
                                                        F100MeiCopUpd = False
                                                        Exit Function
                                                    End If
                                                    brs(3).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            Log(17, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            ado1.Close(brs(3))
                                        End Try
                                    Else
                                        Log(18, ado1.Exception, EventLogEntryType.Warning)
                                        F100MeiCopUpd = False
                                        Exit Function
                                    End If
                                Catch ex As Exception
                                    Log(19, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    ado1.Close(brs(2))
                                End Try
                            Else
                                Log(20, ado1.Exception, EventLogEntryType.Warning)
                                F100MeiCopUpd = False
                                Exit Function
                            End If
                            ' This recursive call makes the current row's int001 the parent value,
                            ' so its children and their dependents are copied before the next
                            ' sibling. The recursion ends at rows whose query returns no children.
                            ' Each call opens its own recordsets through its own ado1, so the
                            ' caller's brs(0) and brs(1) keep their positions. A False from the
                            ' child call is passed straight up, so one failure anywhere ends the
                            ' whole copy.
                            If F100MeiCopUpd(frm, intTool, lngUID, bytKub, intProc) = False Then
                                F100MeiCopUpd = False
                                Exit Function
                            End If
                            ' The cursor advances only after the row, its dependents and its whole
                            ' subtree have been copied.
                            brs(1).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    ' This catches unexpected exceptions from field assignments, conversions or
                    ' the recursive walk inside this loop.
                    Log(21, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ado1.Close(brs(1))
                End Try
            Else
                Log(22, ado1.Exception, EventLogEntryType.Warning)
                F100MeiCopUpd = False
                Exit Function
            End If
        Catch ex As Exception
            ' This catches exceptions the inner blocks do not handle, such as one raised while
            ' closing brs(1) in the Finally above.
            Log(23, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' brs(0) is closed last, after every nested recordset, whichever path leaves the Try.
            ado1.Close(brs(0))
        End Try
        ' Execution reaches this line when every child was copied, or when MoveFirst on the source
        ' query reported failure and the loop never ran.
        Return True
    End Function

End Module
