' Copies the rows that a grid's parameters select into new rows of the same table under another
' tin000 group, giving each copy a fresh int001 taken from a counter kept on the form. When
' OLE_Set allows, it also copies the matching row of a paired table. M000Pst reads the source rows
' through one recordset and appends the copies through a second, updatable one. For some forms it
' then calls itself for the next grid, passing the parent's old int001 as the filter and its new
' int001 as the link, so copied children point at copied parents. Each failure logs its own
' numeric code and returns False.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility

Partial Module M000B


#Region "Public Declarations"
    ''' <summary>
    ''' Returns True when every selected row, and every row copied by the recursive calls it makes,
    ''' was added. lngF02 = -1 means no int002 filter; any other value restricts the source rows to
    ''' int002 = lngF02. lngT02 is written into int002 of each copy, except for forms M000F and
    ''' M050F.
    ''' </summary>
    Public Function M000Pst(ByRef frm As Object, ByRef intInd As Short, ByRef lngT02 As Integer, ByRef lngF02 As Integer) As Boolean

        ' Each call gets its own wrapper and its own ado array. A recursive call therefore opens
        ' and closes its own recordsets without moving or closing the caller's.
        Dim rst As New ADODB_Processing.Recordset
        Dim udtP As ModuB.GridColumn_Parameter
        Dim intP01 As Integer
        ' ado(0) receives the copies and ado(1) holds the source rows; ado(2) and ado(3) play the
        ' same two roles for the paired table.
        Dim ado(3) As ADODB.Recordset
        ' New int001 for the current copy. On a form and index pair not matched below, it keeps
        ' its value from the previous row, or 0 on the first row.
        Dim lngC As Integer

        ' Reads grid intInd's parameters from the late-bound form into udtP: the table number,
        ' bytKub and the source record lngRec.
        frm.GridArray_Get(intInd, 0, udtP)

        ' The table name is "t_" plus the table number padded to four digits, e.g. lngTbl 2010
        ' gives t_2010 and 15 gives t_0015.
        Dim strSQL As String = "t_" & VB6.Format(udtP.lngTbl, "0000")
        strSQL = SQL_SELECT_FROM(strSQL)

        ' This recordset spans the whole table and is used only for AddNew. It stays open across
        ' the loop and is closed by the Finally at the end.
        If rst.Open(My.Settings.ADODB_ConnectionClass, ado(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) Then
            Try

                ' The top-level grid takes every row of the record. A child grid only takes rows
                ' whose int002 equals the parent row's old int001.
                If lngF02 = -1 Then
                    strSQL = "t_" & VB6.Format(udtP.lngTbl, "0000")
                    ' The group is bytKub plus the Work_ID setting, e.g. bytKub 3 and Work_ID 10
                    ' select tin000 = 13. ORDER BY int001 makes the copies receive new numbers in
                    ' the source order.
                    strSQL = SQL_SELECT_FROM(strSQL) & " WHERE tin000 = " & CStr(udtP.bytKub + My.Settings.Work_ID) & " AND int000 = " & udtP.lngRec & " ORDER BY int001"
                Else
                    strSQL = "t_" & VB6.Format(udtP.lngTbl, "0000")
                    strSQL = SQL_SELECT_FROM(strSQL) & " WHERE tin000 = " & CStr(udtP.bytKub + My.Settings.Work_ID) & " AND int000 = " & udtP.lngRec & " AND int002 = " & lngF02.ToString & " ORDER BY int001"
                End If

                If rst.Open(My.Settings.ADODB_ConnectionClass, ado(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly) Then
                    Try
                        If rst.MoveFirst(ado(1)) Then
                            While ado(1).EOF = False

                                ' The old number is kept to find the paired row and to serve as
                                ' the child grids' int002 filter.
                                intP01 = ado(1).Fields("int001").Value

                                ' The counters live on the form, so they persist across rows,
                                ' recursive calls and repeated runs. For example, a count of 6
                                ' gives this copy int001 7.
                                Select Case frm.Name
                                    Case "M000F"
                                        frm.t_2000_int001_Count += 1
                                        lngC = frm.t_2000_int001_Count
                                    Case "M010F"
                                        Select Case intInd
                                            Case 0
                                                frm.t_2010_int001_Count += 1
                                                lngC = frm.t_2010_int001_Count
                                            Case 1
                                                frm.t_2011_int001_Count += 1
                                                lngC = frm.t_2011_int001_Count
                                            Case 2
                                                frm.t_2012_int001_Count += 1
                                                lngC = frm.t_2012_int001_Count
                                            Case 3
                                                frm.t_2013_int001_Count += 1
                                                lngC = frm.t_2013_int001_Count
                                        End Select
                                    Case "M020F"
                                        Select Case intInd
                                            Case 0
                                                frm.t_2020_int001_Count += 1
                                                lngC = frm.t_2020_int001_Count
                                            Case 1
                                                frm.t_2021_int001_Count += 1
                                                lngC = frm.t_2021_int001_Count
                                        End Select
                                    Case "M040F"
                                        Select Case intInd
                                            Case 1
                                                frm.t_2041_int001_Count += 1
                                                lngC = frm.t_2041_int001_Count
                                            Case 2
                                                frm.t_2042_int001_Count += 1
                                                lngC = frm.t_2042_int001_Count
                                        End Select
                                    Case "M050F"
                                        frm.t_2050_int001_Count += 1
                                        lngC = frm.t_2050_int001_Count
                                End Select

                                ' Only when OLE_Set returns True is the paired row copied;
                                ' otherwise the main copy below still happens.
                                If OLE_Set(frm, intInd, Nothing) Then

                                    ' The extra table number is the grid table number rounded down
                                    ' to tens, plus 5: (2013 \ 10) * 10 + 5 = 2015.
                                    strSQL = "t_" & VB6.Format((udtP.lngTbl \ 10) * 10 + 5, "0000")

                                    strSQL = SQL_SELECT_FROM(strSQL)

                                    ' The paired table is opened anew for each source row and
                                    ' closed by its Finally before the main copy is added.
                                    If rst.Open(My.Settings.ADODB_ConnectionClass, ado(2), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) Then
                                        Try
                                            strSQL = "t_" & VB6.Format((udtP.lngTbl \ 10) * 10 + 5, "0000")
                                            ' The paired row is found by the source row's old
                                            ' int001 within the same group and record.
                                            strSQL = SQL_SELECT_FROM(strSQL) & " WHERE tin000 = " & CStr(udtP.bytKub + My.Settings.Work_ID) & " AND int000 = " & udtP.lngRec & " AND int001 = " & intP01.ToString
                                            If rst.Open(My.Settings.ADODB_ConnectionClass, ado(3), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly) Then
                                                Try
                                                    ' A missing paired row is not an error; nothing is
                                                    ' copied and the loop goes on.
                                                    If ado(3).BOF = False And ado(3).EOF = False Then
                                                        If rst.AddNew(ado(2)) Then
                                                            ' Every field is copied by name; both recordsets are
                                                            ' on the same table, so the names match. tin000 and
                                                            ' int001 must be overwritten after this loop, or the
                                                            ' loop would restore the source values.
                                                            For Each fld As ADODB.Field In ado(3).Fields
                                                                ado(2).Fields(fld.Name).Value = ado(3).Fields(fld.Name).Value
                                                            Next
                                                            ' The copy's group is bytKub + 20 regardless of
                                                            ' Work_ID, e.g. source group 13 with bytKub 3 gives
                                                            ' 23.
                                                            ado(2).Fields("tin000").Value = udtP.bytKub + 20
                                                            ado(2).Fields("int001").Value = lngC
                                                            If rst.Update(ado(2)) Then
                                                            Else
                                                                ' CancelUpdate drops the pending new row before
                                                                ' returning. The Finally blocks still close every
                                                                ' open recordset of this call.
                                                                Call Log(1, rst.Exception, EventLogEntryType.Warning)
                                                                rst.CancelUpdate(ado(2))
                                                                Return False
                                                            End If
                                                        Else
                                                            Call Log(2, rst.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                    End If
                                                Catch ex As Exception
                                                    Call Log(3, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    rst.Close(ado(3))
                                                End Try
                                            Else
                                                Call Log(4, rst.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If


                                        Catch ex As Exception
                                            Call Log(5, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rst.Close(ado(2))
                                        End Try
                                    Else
                                        Call Log(6, rst.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                End If

                                ' Main copy of the source row, with the same field overwrite order
                                ' as the paired copy.
                                If rst.AddNew(ado(0)) Then
                                    For Each fld As ADODB.Field In ado(1).Fields
                                        ado(0).Fields(fld.Name).Value = ado(1).Fields(fld.Name).Value
                                    Next
                                    ado(0).Fields("tin000").Value = udtP.bytKub + 20
                                    ado(0).Fields("int001").Value = lngC

                                    ' For M000F and M050F, int002 keeps the value copied from the
                                    ' source row; every other form links it to the parent copy
                                    ' through lngT02.
                                    Select Case frm.Name
                                        Case "M000F"

                                        Case "M050F"
                                        Case Else
                                            ado(0).Fields("int002").Value = lngT02
                                    End Select


                                    If rst.Update(ado(0)) Then
                                    Else
                                        Call Log(7, rst.Exception, EventLogEntryType.Warning)
                                        rst.CancelUpdate(ado(0))
                                        Return False
                                    End If
                                Else
                                    Call Log(8, rst.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                                Select Case frm.Name

                                    Case "M000F"


                                    Case "M010F"
                                        Select Case intInd
                                            Case 0
                                                ' The call recurses only if the next grid exists;
                                                ' GridArray_Count 2 covers indices 0 and 1, so grid
                                                ' 0 may recurse into grid 1.
                                                If frm.GridArray_Count - 1 >= 1 Then
                                                    ' Example: a parent row whose int001 goes from 4 to
                                                    ' 7 calls the child grid with lngT02 7 and lngF02 4.
                                                    ' The child copies its rows with int002 = 4 and
                                                    ' writes int002 = 7 on them.
                                                    If M000Pst(frm, (intInd + 1), lngC, intP01) = False Then Return False
                                                End If
                                            Case 1
                                                If frm.GridArray_Count - 1 >= 2 Then
                                                    If M000Pst(frm, (intInd + 1), lngC, intP01) = False Then Return False
                                                End If
                                            Case 2
                                                If frm.GridArray_Count - 1 >= 3 Then
                                                    If M000Pst(frm, (intInd + 1), lngC, intP01) = False Then Return False
                                                End If
                                        End Select
                                    Case "M020F"
                                        Select Case intInd
                                            Case 0
                                                ' intInd + 1 is 1 here, so this only checks that
                                                ' grid 1 exists.
                                                Select Case intInd + 1
                                                    Case 1
                                                        If frm.GridArray_Count - 1 >= 1 Then
                                                            If M000Pst(frm, (intInd + 1), lngC, intP01) = False Then Return False
                                                        End If
                                                End Select
                                        End Select

                                    Case "M040F"
                                        Select Case intInd
                                            Case 1
                                                Select Case intInd + 1
                                                    Case 2
                                                        If frm.GridArray_Count - 1 >= 2 Then
                                                            ' For M040F the chain starts at grid 1, and only
                                                            ' grid 1 passes copies on, to grid 2.
                                                            If M000Pst(frm, (intInd + 1), lngC, intP01) = False Then Return False
                                                        End If
                                                End Select
                                        End Select

                                    Case "M050F"

                                End Select

                                ' The call advances only after the child grids of this row are
                                ' fully copied, so children follow their parent.
                                ado(1).MoveNext()

                            End While
                        End If
                    Catch ex As Exception
                        ' This catches errors from the loop, including late-bound form members and
                        ' failures that the nested handlers did not already catch.
                        Call Log(9, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rst.Close(ado(1))
                    End Try

                Else
                    Call Log(10, rst.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            Catch ex As Exception

                Call Log(11, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rst.Close(ado(0))
            End Try

        Else
            Call Log(12, rst.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' True is also returned when the source query yields no rows or MoveFirst reports failure,
        ' since the loop is then skipped.
        Return True

    End Function

#End Region

End Module
