' Deletes the rows a user has picked in one of a form's four spread grids, cascading first into
' the next grid down where the form has one, then removing or flagging the matching database
' records. M000Del picks the grid by index and takes either every row in its selections
' (extended-select mode) or only the active row. For forms M010F, M020F and M040F it loads the
' child grid for that row through M010Mei, M020Mei or M040Mei, selects the child rows and calls
' itself for the next index, so children are handled before their parent. For each row it reads
' the column 2 value and, by comparing it with the form's lngUser, either sets tin001 to 2 in the
' matching record or issues a DELETE, first in a derived companion table when OLE_Set allows and
' then in the grid's own table. Every failure is logged with its own code and makes the whole call
' return False at once.
Imports ADODB
Imports FarPoint.Win.Spread
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module M000B
    ''' <summary>
    ''' frm is late-bound, so _TDBGrid_n, GridArray_Get, GridArray_Count, lngUser and Name are
    ''' resolved at run time. Returns True only if every row, including every recursive child pass,
    ''' succeeded. A False return stops at the first failing row; rows already processed keep their
    ''' database changes.
    ''' </summary>
    Public Function M000Del(ByRef frm As Object, ByRef intInd As Short) As Boolean
        ' One command object is reused for every DELETE; its CommandType and CommandText are set
        ' again before each Execute.
        Dim T00CMD As New ADODB_Processing.Command
        Dim R00TMP As New ADODB_Processing.Recordset
        Dim strSQL As String
        Dim xrs(1) As Recordset
        ' Filled by GridArray_Get and reused. A child lookup overwrites it, so it is fetched again
        ' for this grid before any SQL is built.
        Dim GridArray_Column As New GridColumn_Parameter
        Dim tdbg_temp As FpSpread = Nothing
        Dim intSave As Integer
        Dim lngDebCode As Integer
        Dim intR As Integer
        Dim intC As Integer

        ' intInd must be 0 to 3. Any other value leaves tdbg_temp Nothing, and the OperationMode
        ' access below then throws.
        Select Case intInd
            Case 0
                tdbg_temp = frm._TDBGrid_0
            Case 1
                tdbg_temp = frm._TDBGrid_1
            Case 2
                tdbg_temp = frm._TDBGrid_2
            Case 3
                tdbg_temp = frm._TDBGrid_3
        End Select

        ' Extended-select mode can hold several ranges, so every selected row is processed; any
        ' other mode falls through to the single active row in the Else branch.
        If tdbg_temp.Sheets(0).OperationMode = OperationMode.ExtendedSelect Then
            ' Each CellRange is one selection block; rows inside it are visited as cr.Row plus an
            ' offset from 0 to RowCount - 1.
            For Each cr As FarPoint.Win.Spread.Model.CellRange In tdbg_temp.Sheets(0).GetSelections()
                For intR = 0 To cr.RowCount - 1
                    ' Skips offsets past the last sheet row, so a selection reaching beyond the
                    ' data never produces a read of a nonexistent row.
                    If (cr.Row + intR) < tdbg_temp.Sheets(0).RowCount Then
                        ' Moves the active cell to the row being processed before any child grid
                        ' is loaded for it.
                        tdbg_temp.Sheets(0).SetActiveCell((cr.Row + intR), cr.Column)

                        ' Only M010F, M020F and M040F have child handling. M000F, M050F and any
                        ' other form name go straight to the record changes for this grid.
                        Select Case frm.Name
                            Case "M000F"
                            Case "M010F"
                                ' The case value is the child grid index. For M010F, children
                                ' exist below grids 0, 1 and 2; the recursion therefore never goes
                                ' past grid 3.
                                Select Case intInd + 1
                                    Case 0
                                    Case 1
                                        ' GridArray_Count - 1 >= 1 requires at least two grid
                                        ' entries, meaning the child grid has parameters to fetch.
                                        ' Otherwise the cascade is skipped and only this row is
                                        ' handled.
                                        If frm.GridArray_Count - 1 >= 1 Then
                                            ' Reads the child grid's bytKub, lngTbl and lngRec,
                                            ' which M010Mei needs to fill the child grid for the
                                            ' current parent row.
                                            frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                            M010Mei(CType(frm, M010F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, cr.Row + intR)
                                            ' Recurses only when the child sheet has more than one
                                            ' row. A sheet with one row or none has nothing
                                            ' selected for deletion.
                                            If frm._TDBGrid_1.Sheets(0).RowCount > 1 Then
                                                ' Starts at row 0 and spans RowCount - 1 rows, so
                                                ' every child row except the sheet's last one is
                                                ' added to the selection that the recursive call
                                                ' will process.
                                                frm._TDBGrid_1.Sheets(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets(0).RowCount - 1, -1)
                                                ' intInd + 1 is an expression, so the ByRef
                                                ' parameter receives a temporary and this call's own
                                                ' intInd is unchanged. A failing child aborts the
                                                ' parent before its own records are touched.
                                                If M000Del(frm, intInd + 1) = False Then
                                                    Return False
                                                End If
                                            End If
                                        End If
                                    ' Same cascade for grid 1's child, grid 2. For example, with
                                    ' intInd = 1 this requires GridArray_Count to be at least 3.
                                    Case 2
                                        If frm.GridArray_Count - 1 >= 2 Then
                                            frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                            M010Mei(CType(frm, M010F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, cr.Row + intR)
                                            If frm._TDBGrid_2.Sheets(0).RowCount > 1 Then
                                                frm._TDBGrid_2.Sheets(0).AddSelection(0, -1, frm._TDBGrid_2.Sheets(0).RowCount - 1, -1)
                                                If M000Del(frm, intInd + 1) = False Then
                                                    Return False
                                                End If
                                            End If
                                        End If
                                    ' Same cascade for grid 2's child, grid 3, requiring
                                    ' GridArray_Count of at least 4.
                                    Case 3
                                        If frm.GridArray_Count - 1 >= 3 Then
                                            frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                            M010Mei(CType(frm, M010F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, cr.Row + intR)
                                            If frm._TDBGrid_3.Sheets(0).RowCount > 1 Then
                                                frm._TDBGrid_3.Sheets(0).AddSelection(0, -1, frm._TDBGrid_3.Sheets(0).RowCount - 1, -1)
                                                If M000Del(frm, intInd + 1) = False Then
                                                    Return False
                                                End If
                                            End If
                                        End If
                                End Select
                            ' M020F cascades only from grid 0 into grid 1; deletions in grid 1
                            ' have no further child.
                            Case "M020F"
                                Select Case intInd + 1
                                    Case 0
                                    Case 1
                                        If frm.GridArray_Count - 1 >= 1 Then
                                            frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                            M020Mei(CType(frm, M020F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, cr.Row + intR)
                                            If frm._TDBGrid_1.Sheets(0).RowCount > 1 Then
                                                frm._TDBGrid_1.Sheets(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets(0).RowCount - 1, -1)
                                                If M000Del(frm, intInd + 1) = False Then
                                                    Return False
                                                End If
                                            End If
                                        End If
                                End Select
                            ' M040F cascades only from grid 1 into grid 2; cases 0 and 1 are
                            ' empty, so grids 0 and 2 delete without cascading.
                            Case "M040F"
                                Select Case intInd + 1
                                    Case 0
                                    Case 1
                                    Case 2
                                        If frm.GridArray_Count - 1 >= 2 Then
                                            frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                            M040Mei(CType(frm, M040F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, cr.Row + intR)

                                            If frm._TDBGrid_2.Sheets(0).RowCount > 1 Then
                                                frm._TDBGrid_2.Sheets(0).AddSelection(0, -1, frm._TDBGrid_2.Sheets(0).RowCount - 1, -1)
                                                If M000Del(frm, intInd + 1) = False Then
                                                    Return False
                                                End If
                                            End If
                                        End If
                                End Select
                            Case "M050F"
                        End Select

                        ' Column 2 holds the code that picks between flagging and deleting. An
                        ' empty cell becomes 0 through CInt, while non-numeric text throws outside
                        ' any Try here.
                        lngDebCode = CInt(tdbg_temp.Sheets(0).GetValue((cr.Row + intR), 2))
                        ' Restores this grid's own parameters after a child cascade may have
                        ' replaced them in GridArray_Column.
                        frm.GridArray_Get(intInd, 0, GridArray_Column)
                        ' The companion-table pass runs only when OLE_Set approves this grid; the
                        ' main-table pass below runs either way.
                        If OLE_Set(frm, intInd) Then
                            ' Codes below the form's lngUser are kept and flagged with tin001 = 2;
                            ' codes at or above it are physically deleted.
                            If lngDebCode < frm.lngUser Then
                                ' The companion table number rounds lngTbl down to a multiple of
                                ' 10 and adds 5. For example, lngTbl 87 gives 85, formatted
                                ' "t_0085", and lngTbl 1234 gives "t_1235". tin000 is matched
                                ' against bytKub + 20, so bytKub 3 selects rows with tin000 = 23.
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(((GridArray_Column.lngTbl \ 10) * 10) + 5, "0000")) & _
                                    " WHERE tin000 = " & (GridArray_Column.bytKub + 20) & _
                                    " AND int000 = " & GridArray_Column.lngRec & _
                                    " AND int001 = " & lngDebCode.ToString
                                ' Opened dynamic and optimistic so the fetched record can be
                                ' edited and written back through R00TMP.Update.
                                If R00TMP.Open(My.Settings.ADODB_ConnectionClass, xrs(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) Then
                                    Try
                                        ' An empty result, with no matching record, is not an
                                        ' error. Nothing is changed and processing continues.
                                        If Not (xrs(0).BOF) And Not (xrs(0).EOF) Then
                                            ' Only the first matching record is flagged; further
                                            ' rows with the same keys are left as they are.
                                            xrs(0).Fields("tin001").Value = 2
                                            ' Update reports failure through its return value
                                            ' rather than by throwing, so the empty Then branch is
                                            ' the success path.
                                            If R00TMP.Update(xrs(0)) = True Then
                                            Else
                                                Log(1, R00TMP.Exception, EventLogEntryType.Warning)
                                                ' Cancelling discards the pending field change
                                                ' before returning, so the recordset is closed
                                                ' without the half-applied edit.
                                                R00TMP.CancelUpdate(xrs(0))
                                                Return False
                                            End If
                                        End If
                                    Catch erZ1 As Exception
                                        ' Exceptions raised while editing are logged with their
                                        ' message and turned into a False result.
                                        Log(2, erZ1.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        ' Finally closes the recordset on every path out of the
                                        ' Try, including the Return False exits above.
                                        R00TMP.Close(xrs(0))
                                    End Try
                                Else : Log(3, R00TMP.Exception, EventLogEntryType.Warning)
                                    ' Failing to open the recordset is logged with R00TMP's stored
                                    ' exception and ends the whole call.
                                    Return False
                                End If
                            Else
                                ' Same table and key columns as the flagging query, but removes
                                ' every matching row rather than only the first.
                                strSQL = _
                                    "DELETE FROM t_" & VB6.Format(((GridArray_Column.lngTbl \ 10) * 10) + 5, "0000") & _
                                    " WHERE tin000 = " & (GridArray_Column.bytKub + 20) & _
                                    " AND int000 = " & GridArray_Column.lngRec & _
                                    " AND int001 = " & lngDebCode.ToString
                                T00CMD.CommandType = CommandTypeEnum.adCmdText
                                T00CMD.CommandText = strSQL
                                ' Execute returns False instead of throwing. The stored exception
                                ' is logged, and no later row or table is processed.
                                If Not T00CMD.Execute(My.Settings.ADODB_ConnectionClass) Then
                                    Log(4, T00CMD.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        End If

                        ' Second pass on the grid's own table, run whether or not the companion
                        ' pass ran, with the same lngUser rule.
                        If lngDebCode < frm.lngUser Then
                            ' The own table uses lngTbl unchanged, padded to four digits, so
                            ' lngTbl 87 gives "t_0087".
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((GridArray_Column.lngTbl), "0000")) & _
                                " WHERE tin000 = " & (GridArray_Column.bytKub + 20) & _
                                " AND int000 = " & GridArray_Column.lngRec & _
                                " AND int001 = " & lngDebCode.ToString
                            ' Same open, flag and close sequence as the companion pass, logged
                            ' under codes 5 to 7.
                            If R00TMP.Open(My.Settings.ADODB_ConnectionClass, xrs(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) Then
                                Try
                                    If Not (xrs(0).BOF) And Not (xrs(0).EOF) Then
                                        xrs(0).Fields("tin001").Value = 2
                                        If R00TMP.Update(xrs(0)) = True Then
                                        Else
                                            Log(5, R00TMP.Exception, EventLogEntryType.Warning)
                                            R00TMP.CancelUpdate(xrs(0))
                                            Return False
                                        End If
                                    End If
                                Catch erZ1 As Exception
                                    Log(6, erZ1.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    R00TMP.Close(xrs(0))
                                End Try
                            Else : Log(7, R00TMP.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        Else
                            ' Removes this row's records from the grid's own table; a failure here
                            ' is logged as code 8.
                            strSQL = _
                                "DELETE FROM t_" & VB6.Format((GridArray_Column.lngTbl), "0000") & _
                                " WHERE tin000 = " & (GridArray_Column.bytKub + 20) & _
                                " AND int000 = " & GridArray_Column.lngRec & _
                                " AND int001 = " & lngDebCode.ToString
                            T00CMD.CommandType = CommandTypeEnum.adCmdText
                            T00CMD.CommandText = strSQL
                            If Not T00CMD.Execute(My.Settings.ADODB_ConnectionClass) Then
                                Log(8, T00CMD.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                    End If
                Next
            Next
        Else
            ' Without extended selection only the active row is handled. The active column index
            ' is read into intC but plays no part in the deletion.
            intSave = tdbg_temp.Sheets(0).ActiveRowIndex
            intC = tdbg_temp.Sheets(0).ActiveColumnIndex

            ' Guards against an active row index at or past RowCount, for example on an empty
            ' sheet, in which case nothing is done and True is returned.
            If intSave < tdbg_temp.Sheets(0).RowCount Then
                ' Mirrors the extended-select branch, passing intSave as the parent row to the
                ' child loaders.
                Select Case frm.Name
                    Case "M000F"
                    ' M010F cascades from grids 0, 1 and 2 into the next grid, each gated by
                    ' GridArray_Count as in the selection branch.
                    Case "M010F"
                        Select Case intInd + 1
                            Case 0
                            Case 1
                                If frm.GridArray_Count - 1 >= 1 Then
                                    frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                    M010Mei(CType(frm, M010F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, intSave)
                                    If frm._TDBGrid_1.Sheets(0).RowCount > 1 Then
                                        frm._TDBGrid_1.Sheets(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets(0).RowCount - 1, -1)
                                        If M000Del(frm, intInd + 1) = False Then
                                            Return False
                                        End If
                                    End If
                                End If
                            Case 2
                                If frm.GridArray_Count - 1 >= 2 Then
                                    frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                    M010Mei(CType(frm, M010F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, intSave)
                                    If frm._TDBGrid_2.Sheets(0).RowCount > 1 Then
                                        frm._TDBGrid_2.Sheets(0).AddSelection(0, -1, frm._TDBGrid_2.Sheets(0).RowCount - 1, -1)
                                        If M000Del(frm, intInd + 1) = False Then
                                            Return False
                                        End If
                                    End If
                                End If
                            Case 3
                                If frm.GridArray_Count - 1 >= 3 Then
                                    frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                    M010Mei(CType(frm, M010F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, intSave)
                                    If frm._TDBGrid_3.Sheets(0).RowCount > 1 Then
                                        frm._TDBGrid_3.Sheets(0).AddSelection(0, -1, frm._TDBGrid_3.Sheets(0).RowCount - 1, -1)
                                        If M000Del(frm, intInd + 1) = False Then
                                            Return False
                                        End If
                                    End If
                                End If
                        End Select
                    ' M020F cascades only from grid 0; the Case 2 entry does nothing.
                    Case "M020F"
                        Select Case intInd + 1
                            Case 0
                            Case 1
                                If frm.GridArray_Count - 1 >= 1 Then
                                    frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                    M020Mei(CType(frm, M020F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, intSave)
                                    If frm._TDBGrid_1.Sheets(0).RowCount > 1 Then
                                        frm._TDBGrid_1.Sheets(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets(0).RowCount - 1, -1)
                                        If M000Del(frm, intInd + 1) = False Then
                                            Return False
                                        End If
                                    End If
                                End If
                            Case 2
                        End Select
                    ' M040F cascades only from grid 1 into grid 2.
                    Case "M040F"
                        Select Case intInd + 1
                            Case 0
                            Case 1
                            Case 2
                                If frm.GridArray_Count - 1 >= 2 Then
                                    frm.GridArray_Get(intInd + 1, 0, GridArray_Column)
                                    M040Mei(CType(frm, M040F), (intInd + 1), 20, GridArray_Column.bytKub, GridArray_Column.lngTbl, GridArray_Column.lngRec, intSave)
                                    If frm._TDBGrid_2.Sheets(0).RowCount > 1 Then
                                        frm._TDBGrid_2.Sheets(0).AddSelection(0, -1, frm._TDBGrid_2.Sheets(0).RowCount - 1, -1)
                                        If M000Del(frm, intInd + 1) = False Then
                                            Return False
                                        End If
                                    End If
                                End If
                        End Select
                    Case "M050F"
                End Select

                ' Same code lookup as for selected rows, taken from the active row's column 2.
                lngDebCode = CInt(tdbg_temp.Sheets(0).GetValue(intSave, 2))
                ' Fetched again because a child lookup above may have overwritten GridArray_Column
                ' with the child grid's values.
                frm.GridArray_Get(intInd, 0, GridArray_Column)
                If OLE_Set(frm, intInd) Then
                    ' Codes below lngUser are flagged with tin001 = 2 in the companion table;
                    ' others are deleted from it.
                    If lngDebCode < frm.lngUser Then
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(((GridArray_Column.lngTbl \ 10) * 10) + 5, "0000")) & _
                            " WHERE tin000 = " & (GridArray_Column.bytKub + 20) & _
                            " AND int000 = " & GridArray_Column.lngRec & _
                            " AND int001 = " & lngDebCode.ToString
                        ' Log codes 9 to 12 distinguish failures in this single-row companion pass
                        ' from the same steps in the selection branch.
                        If R00TMP.Open(My.Settings.ADODB_ConnectionClass, xrs(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) Then
                            Try
                                If Not (xrs(0).BOF) And Not (xrs(0).EOF) Then
                                    xrs(0).Fields("tin001").Value = 2
                                    If R00TMP.Update(xrs(0)) = True Then
                                    Else
                                        Log(9, R00TMP.Exception, EventLogEntryType.Warning)
                                        R00TMP.CancelUpdate(xrs(0))
                                        Return False
                                    End If
                                End If
                            Catch erZ1 As Exception
                                Log(10, erZ1.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                R00TMP.Close(xrs(0))
                            End Try
                        Else : Log(11, R00TMP.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Else
                        ' Companion-table delete for the active row; for example, lngTbl 40
                        ' targets "t_0045".
                        strSQL = _
                            "DELETE FROM t_" & VB6.Format(((GridArray_Column.lngTbl \ 10) * 10) + 5, "0000") & _
                            " WHERE tin000 = " & (GridArray_Column.bytKub + 20) & _
                            " AND int000 = " & GridArray_Column.lngRec & _
                            " AND int001 = " & lngDebCode.ToString
                        T00CMD.CommandType = CommandTypeEnum.adCmdText
                        T00CMD.CommandText = strSQL
                        If Not T00CMD.Execute(My.Settings.ADODB_ConnectionClass) Then
                            Log(12, T00CMD.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    End If
                End If

                ' Own-table pass for the active row, logged under codes 13 to 16.
                If lngDebCode < frm.lngUser Then
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format((GridArray_Column.lngTbl), "0000")) & _
                        " WHERE tin000 = " & (GridArray_Column.bytKub + 20) & _
                        " AND int000 = " & GridArray_Column.lngRec & _
                        " AND int001 = " & lngDebCode.ToString
                    ' Opened editable so the first matching record can have tin001 set to 2 and be
                    ' written back.
                    If R00TMP.Open(My.Settings.ADODB_ConnectionClass, xrs(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) Then
                        Try
                            If Not (xrs(0).BOF) And Not (xrs(0).EOF) Then
                                xrs(0).Fields("tin001").Value = 2
                                If R00TMP.Update(xrs(0)) = True Then
                                Else
                                    Log(13, R00TMP.Exception, EventLogEntryType.Warning)
                                    R00TMP.CancelUpdate(xrs(0))
                                    Return False
                                End If
                            End If
                        Catch erZ1 As Exception
                            Log(14, erZ1.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            R00TMP.Close(xrs(0))
                        End Try
                    Else : Log(15, R00TMP.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Else
                    ' Removes the active row's records from the grid's own table.
                    strSQL = _
                        "DELETE FROM t_" & VB6.Format((GridArray_Column.lngTbl), "0000") & _
                        " WHERE tin000 = " & (GridArray_Column.bytKub + 20) & _
                        " AND int000 = " & GridArray_Column.lngRec & _
                        " AND int001 = " & lngDebCode.ToString
                    T00CMD.CommandType = CommandTypeEnum.adCmdText
                    T00CMD.CommandText = strSQL
                    ' Failure here aborts after the companion pass has already completed, so the
                    ' companion change stays in place.
                    If Not T00CMD.Execute(My.Settings.ADODB_ConnectionClass) Then
                        Log(16, T00CMD.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                End If
            End If
        End If

        ' Reached when every processed row, and every child pass, finished without a logged
        ' failure.
        Return True
    End Function

End Module
