' Copies rows of a table back into the same table, renumbered and keyed to the form's current
' record, for the forms E310F and E410F. E300Pst gets the table number and the source keys from
' the grid column parameter the form returns for intInd. It opens the table once as the write
' target and once filtered to the source rows. For each source row it calls E300PstOle first and
' then adds a copy whose tin000, int000 and int002 are replaced. For E410F with an even index, the
' matching child rows of the next table number are copied before each head row and linked to it
' through int003. The running numbers t_0040_, t_0050_ and t_0051_int002_Count live on the form
' and are only ever incremented here, so their values carry over between calls.
Imports Microsoft.VisualBasic.Compatibility

Partial Module E300B

    ''' <summary>
    ''' The result is True when every copy was written or when there was nothing to do, for instance
    ''' a form name not handled here. The first failure is logged and ends the call with False.
    ''' intInd picks the grid entry and, by its parity, the branch. lng003 is written as int003 of
    ''' each copied head row in the E410F branches.
    ''' </summary>
    Public Function E300Pst(ByRef frm As Object, _
                            ByRef intInd As Short, _
                            ByRef lng003 As Integer _
                            ) As Boolean
        ' One wrapper object performs every open, move, add, update and close. The ADODB
        ' recordsets it works on are held in arr_varTbl and passed to it on each call.
        Dim rs As New g2.ADODB_Processing.Recordset
        ' Slot 0 is the head write target and slot 1 the head source rows. Slot 2 is the child
        ' write target and slot 3 the child rows of one source head row.
        Dim arr_varTbl(5) As ADODB.Recordset
        Dim objField As ADODB.Field
        Dim strSQL As String
        Dim typCol As ModuB.GridColumn_Parameter
        Dim int000 As Integer
        Dim int002 As Integer
        Dim int002Sub As Integer

        ' GridArray_Get fills typCol in each branch. lngTbl gives the table number, while bytKub
        ' and lngRec give the tin001 and int001 values that select the source rows.
        typCol = New ModuB.GridColumn_Parameter
        '---------------------------------------------------------------------------------------
        Select Case frm.Name
            Case "E310F"
                Select Case intInd Mod 2
                    Case 0
                        'Quell-Satz
                        Call frm.Frm.GridArray_Get(intInd, 0, typCol)
                        ' VB6.Format pads the table number to four digits, so lngTbl 40 opens
                        ' t_0040. This unfiltered open is used only as the target for AddNew.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typCol.lngTbl, "0000"))
                        ' Open assigns the recordset into the slot passed to it; the slot is
                        ' Nothing until then. When Open reports False, the text logged comes from
                        ' rs.Exception rather than from a thrown exception.
                        If rs.Open(My.Settings.ADODB_ConnectionClass, arr_varTbl(0), strSQL) Then
                            ' The source filter is built with + inside a chain of &, and + binds
                            ' tighter, so the sum is formed first: intTool 3 with Work_ID 10 gives
                            ' tin000 = 13. ORDER BY int002 makes the new numbers follow the old
                            ' order.
                            Try
                                '|Ziel-Satz schreiben
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typCol.lngTbl, "0000")) & _
                                " WHERE tin000 = " & frm.intTool + My.Settings.Work_ID & _
                                " AND tin001 = " & typCol.bytKub & _
                                " AND int001 = " & typCol.lngRec & _
                                " ORDER BY int002"
                                If rs.Open(My.Settings.ADODB_ConnectionClass, arr_varTbl(1), strSQL, 0, 1) Then
                                    Try
                                        ' If MoveFirst reports False, nothing is copied and the
                                        ' function still returns True.
                                        If rs.MoveFirst(arr_varTbl(1)) Then
                                            While Not arr_varTbl(1).EOF
                                                int000 = arr_varTbl(1).Fields("int000").Value
                                                ' The form counter is advanced before the write and
                                                ' becomes the copy's int002. Starting from 0, the
                                                ' copies get 1, 2, 3 and so on. The counter is not
                                                ' stepped back when a later step fails.
                                                frm.t_0040_int002_Count = frm.t_0040_int002_Count + 1
                                                int002 = arr_varTbl(1).Fields("int002").Value
                                                ' Attached files are copied before the row itself,
                                                ' with the source int000 and int002. If this call
                                                ' fails, the row is not inserted.
                                                If Not E300PstOle(frm, intInd, int000, int002) Then
                                                    Return False

                                                End If
                                                ' The field loop copies every column by name from
                                                ' the source row. This works because source and
                                                ' target are opened on the same table and so share
                                                ' column names.
                                                If rs.AddNew(arr_varTbl(0)) Then
                                                    For Each objField In arr_varTbl(1).Fields
                                                        arr_varTbl(0).Fields(objField.Name).Value = arr_varTbl(1).Fields(objField.Name).Value
                                                    Next
                                                    ' These overrides must follow the copy loop, which
                                                    ' would otherwise overwrite them. tin000 becomes
                                                    ' intTool + 20 (intTool 3 gives 23), int000 becomes
                                                    ' the form's lngUID and int002 becomes the counter.
                                                    arr_varTbl(0).Fields("tin000").Value = frm.intTool + 20
                                                    arr_varTbl(0).Fields("int000").Value = frm.lngUID
                                                    arr_varTbl(0).Fields("int002").Value = frm.t_0040_int002_Count
                                                    ' Update commits the new row. On failure the pending
                                                    ' row is cancelled so the target is not left in add
                                                    ' mode when its Finally closes it.
                                                    If rs.Update(arr_varTbl(0)) Then

                                                    Else
                                                        ' Each Log call carries its own number from 1 to 24
                                                        ' that identifies the failing step. Warnings report
                                                        ' a False result from the wrapper, and errors report
                                                        ' a caught exception.
                                                        Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                                        Call rs.CancelUpdate(arr_varTbl(0))
                                                        Return False
                                                    End If
                                                Else
                                                    Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                                ' MoveNext stays last in the loop body, so a row is
                                                ' only left behind once its attachments and its copy
                                                ' have been written.
                                                arr_varTbl(1).MoveNext()
                                            End While
                                        End If
                                    Catch ex As Exception
                                        Call Log(3, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        ' Finally also runs on every Return inside the Try, so the
                                        ' source recordset is closed before the outer Finally
                                        ' closes the target.
                                        Call rs.Close(arr_varTbl(1))
                                    End Try
                                Else
                                    Call Log(4, rs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            Catch ex As Exception
                                Call Log(5, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                Call rs.Close(arr_varTbl(0))
                            End Try

                        Else
                            Call Log(6, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Case 1
                End Select
            ' For E410F an even intInd copies head rows from table lngTbl together with their
            ' child rows from lngTbl + 1. An odd intInd copies rows of a single table.
            Case "E410F"
                Select Case intInd Mod 2
                    Case 0
                        'Kopfsatz
                        Call frm.Frm.GridArray_Get(intInd, 0, typCol)
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typCol.lngTbl, "0000"))
                        If rs.Open(My.Settings.ADODB_ConnectionClass, arr_varTbl(0), strSQL) Then
                            Try
                                'Ziel-Satz schreiben
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typCol.lngTbl + 1, "0000"))
                                If rs.Open(My.Settings.ADODB_ConnectionClass, arr_varTbl(2), strSQL) Then
                                    Try
                                        ' Head source rows use the same filter and order as the
                                        ' E310F branch.
                                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typCol.lngTbl, "0000")) & _
                                        " WHERE tin000 = " & frm.intTool + My.Settings.Work_ID & _
                                        " AND tin001 = " & typCol.bytKub & _
                                        " AND int001 = " & typCol.lngRec & _
                                        " ORDER BY int002"
                                        If rs.Open(My.Settings.ADODB_ConnectionClass, arr_varTbl(1), strSQL, 0, 1) Then
                                            Try
                                                If rs.MoveFirst(arr_varTbl(1)) Then
                                                    While Not arr_varTbl(1).EOF
                                                        int000 = arr_varTbl(1).Fields("int000").Value
                                                        ' The head counter is advanced before the children
                                                        ' are copied. This lets each child store the new
                                                        ' head's int002 in its int003 before the head row
                                                        ' itself is added.
                                                        frm.t_0050_int002_Count = frm.t_0050_int002_Count + 1
                                                        int002 = arr_varTbl(1).Fields("int002").Value
                                                        ' Children of the current source head match its
                                                        ' tin000, tin001, int001 and int000, and have int003
                                                        ' equal to the head's old int002. For example, a
                                                        ' source head with int002 4 brings the child rows
                                                        ' whose int003 is 4.
                                                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typCol.lngTbl + 1, "0000")) & _
                                                        " WHERE tin000 = " & frm.intTool + My.Settings.Work_ID & _
                                                        " AND int000 = " & int000 & _
                                                        " AND tin001 = " & typCol.bytKub & _
                                                        " AND int001 = " & typCol.lngRec & _
                                                        " AND int003 = " & int002.ToString & _
                                                        " ORDER BY int002"
                                                        ' Slot 3 is opened and closed again for every head
                                                        ' row.
                                                        If rs.Open(My.Settings.ADODB_ConnectionClass, arr_varTbl(3), strSQL, 0, 1) Then
                                                            Try
                                                                If rs.MoveFirst(arr_varTbl(3)) Then
                                                                    While Not arr_varTbl(3).EOF
                                                                        ' The child counter runs across all heads of this
                                                                        ' call, not per head. From a zero start, two heads
                                                                        ' with two children each give child int002 values 1
                                                                        ' to 4 and int003 values 1, 1, 2, 2.
                                                                        frm.t_0051_int002_Count = frm.t_0051_int002_Count + 1
                                                                        int002Sub = arr_varTbl(3).Fields("int002").Value
                                                                        ' Attachments of a child are handled with intInd +
                                                                        ' 1, the grid entry that follows the head entry,
                                                                        ' along with the head's int000 and the child's own
                                                                        ' int002.
                                                                        If Not E300PstOle(frm, intInd + 1, int000, int002Sub) Then
                                                                            Return False
                                                                        End If
                                                                        If rs.AddNew(arr_varTbl(2)) Then
                                                                            For Each objField In arr_varTbl(3).Fields
                                                                                arr_varTbl(2).Fields(objField.Name).Value = arr_varTbl(3).Fields(objField.Name).Value
                                                                            Next
                                                                            arr_varTbl(2).Fields("tin000").Value = frm.intTool + 20
                                                                            arr_varTbl(2).Fields("int000").Value = frm.lngUID
                                                                            ' int002 gets the running child number and int003
                                                                            ' the new number of the head being copied. Both
                                                                            ' overrides come after the copy loop for the same
                                                                            ' reason as in the head rows.
                                                                            arr_varTbl(2).Fields("int002").Value = frm.t_0051_int002_Count
                                                                            arr_varTbl(2).Fields("int003").Value = frm.t_0050_int002_Count
                                                                            If rs.Update(arr_varTbl(2)) Then

                                                                            Else
                                                                                Call Log(7, rs.Exception, EventLogEntryType.Warning)
                                                                                Call rs.CancelUpdate(arr_varTbl(2))
                                                                                Return False
                                                                            End If
                                                                        Else
                                                                            Call Log(8, rs.Exception, EventLogEntryType.Warning)
                                                                            Return False
                                                                        End If
                                                                        arr_varTbl(3).MoveNext()
                                                                    End While
                                                                End If
                                                            Catch ex As Exception
                                                                Call Log(9, ex.Message, EventLogEntryType.Error)
                                                                Return False
                                                            Finally
                                                                ' Slot 3 is closed per head row, including when a
                                                                ' child fails and the function returns.
                                                                Call rs.Close(arr_varTbl(3))
                                                            End Try
                                                        Else
                                                            Call Log(10, rs.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                        ' The head row's attachments and the head row itself
                                                        ' are written only after all of its children. A
                                                        ' child failure returns before the head is added,
                                                        ' leaving the children already written in place.
                                                        If Not E300PstOle(frm, intInd, int000, int002) Then
                                                            Return False
                                                        End If
                                                        If rs.AddNew(arr_varTbl(0)) Then
                                                            For Each objField In arr_varTbl(1).Fields
                                                                arr_varTbl(0).Fields(objField.Name).Value = arr_varTbl(1).Fields(objField.Name).Value
                                                            Next
                                                            arr_varTbl(0).Fields("tin000").Value = frm.intTool + 20
                                                            arr_varTbl(0).Fields("int000").Value = frm.lngUID
                                                            arr_varTbl(0).Fields("int002").Value = frm.t_0050_int002_Count
                                                            ' The caller's lng003 becomes int003 of every copied
                                                            ' head row, while the children point to the head
                                                            ' through their own int003.
                                                            arr_varTbl(0).Fields("int003").Value = lng003
                                                            If rs.Update(arr_varTbl(0)) Then

                                                            Else
                                                                Call Log(11, rs.Exception, EventLogEntryType.Warning)
                                                                Call rs.CancelUpdate(arr_varTbl(0))
                                                                Return False
                                                            End If
                                                        Else
                                                            Call Log(12, rs.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                        ' The next head row is read only after the current
                                                        ' head and all of its children are written.
                                                        arr_varTbl(1).MoveNext()
                                                    End While
                                                End If
                                            Catch ex As Exception
                                                Call Log(13, ex.Message, EventLogEntryType.Error)
                                                Return False
                                            Finally
                                                Call rs.Close(arr_varTbl(1))
                                            End Try
                                        Else
                                            Call Log(14, rs.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    Catch ex As Exception
                                        Call Log(15, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        Call rs.Close(arr_varTbl(2))
                                    End Try
                                Else
                                    Call Log(16, rs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            Catch ex As Exception
                                Call Log(17, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                Call rs.Close(arr_varTbl(0))
                            End Try

                        Else
                            Call Log(18, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    ' An odd intInd copies rows of one table as the E310F branch does. It numbers
                    ' them with t_0051_int002_Count, the same counter the child rows of the even
                    ' branch use, and sets int003 to lng003.
                    Case 1
                        'Quell-Satz
                        Call frm.Frm.GridArray_Get(intInd, 0, typCol)
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typCol.lngTbl, "0000"))
                        If rs.Open(My.Settings.ADODB_ConnectionClass, arr_varTbl(0), strSQL) Then
                            Try
                                '|Ziel-Satz schreiben
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typCol.lngTbl, "0000")) & _
                                " WHERE tin000 = " & frm.intTool + My.Settings.Work_ID & _
                                " AND tin001 = " & typCol.bytKub & _
                                " AND int001 = " & typCol.lngRec & _
                                " ORDER BY int002"
                                If rs.Open(My.Settings.ADODB_ConnectionClass, arr_varTbl(1), strSQL, 0, 1) Then
                                    Try
                                        If rs.MoveFirst(arr_varTbl(1)) Then
                                            While Not arr_varTbl(1).EOF
                                                int000 = arr_varTbl(1).Fields("int000").Value
                                                frm.t_0051_int002_Count = frm.t_0051_int002_Count + 1
                                                int002 = arr_varTbl(1).Fields("int002").Value
                                                ' Attachments are handled with the same index and
                                                ' the source row's int000 and int002 before the row
                                                ' is added.
                                                If Not E300PstOle(frm, intInd, int000, int002) Then
                                                    Return False
                                                End If
                                                If rs.AddNew(arr_varTbl(0)) Then
                                                    For Each objField In arr_varTbl(1).Fields
                                                        arr_varTbl(0).Fields(objField.Name).Value = arr_varTbl(1).Fields(objField.Name).Value
                                                    Next
                                                    arr_varTbl(0).Fields("tin000").Value = frm.intTool + 20
                                                    arr_varTbl(0).Fields("int000").Value = frm.lngUID
                                                    arr_varTbl(0).Fields("int002").Value = frm.t_0051_int002_Count
                                                    ' int003 takes lng003 here, as it does for head rows
                                                    ' in the even branch, rather than a number counted
                                                    ' in this call.
                                                    arr_varTbl(0).Fields("int003").Value = lng003
                                                    If rs.Update(arr_varTbl(0)) Then

                                                    Else
                                                        Call Log(19, rs.Exception, EventLogEntryType.Warning)
                                                        Call rs.CancelUpdate(arr_varTbl(0))
                                                        Return False
                                                    End If
                                                Else
                                                    Call Log(20, rs.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                                arr_varTbl(1).MoveNext()
                                            End While
                                        End If
                                    Catch ex As Exception
                                        Call Log(21, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        Call rs.Close(arr_varTbl(1))
                                    End Try
                                Else
                                    Call Log(22, rs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            Catch ex As Exception
                                Call Log(23, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                Call rs.Close(arr_varTbl(0))
                            End Try

                        Else
                            Call Log(24, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                End Select
        End Select
        ' Reached only when no step failed. That includes cases where the source query found no
        ' rows or the form and index matched no branch.
        Return True
    End Function

End Module
