' Copies grid rows into new records stamped with the current work ID, and walks down as many as
' four nested grids on a form so that child rows are copied along with their parent row. M000Cop
' opens the grid's main table once. For each selected row, or only the active row when
' multi-select is off, it first reloads the next grid down through M010Mei, M020Mei or M040Mei,
' selects it and recurses into it, and only then copies its own row. Each row copy reads the
' matching source record and appends a duplicate with tin000 replaced. A companion table, numbered
' from the main one, is copied the same way when OLE_Set allows it. Any failed open, add or update
' is logged with its own code and makes this call, and every caller up the recursion, return
' False.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility

Partial Module M000B

    ''' <summary>
    ''' frm is late-bound and must expose _TDBGrid_0 to _TDBGrid_3, GridArray_Get, GridArray_Count
    ''' and Name. intInd picks the grid (0 to 3). intKai is read only when the grid is not in
    ''' ExtendedSelect mode: while intInd is below it, the call descends to the next grid without
    ''' reloading that grid.
    ''' </summary>
    Public Function M000Cop(ByRef frm As Object, ByRef intInd As Short, Optional ByRef intKai As Short = 0) As Boolean
        'データコピー(OLE)
        Dim rsT As New ADODB_Processing.Recordset, fld As ADODB.Field
        ' Shared by every lookup below. GridArray_Get overwrites it with the child grid's settings
        ' before each recursive call, which is why it is fetched again for intInd before the row
        ' copy.
        Dim typGRID_Parameter As GridColumn_Parameter = Nothing
        ' rs(0) is the main table opened for appending and held for the whole call. rs(1) is the
        ' source row from that table, rs(2) the companion table opened for appending, and rs(3)
        ' the source row from it. Slots 1 to 3 are opened and closed once per copied row.
        Dim rs(3) As ADODB.Recordset
        Dim strSQL As String
        Dim grid As FarPoint.Win.Spread.FpSpread
        Dim objRange As FarPoint.Win.Spread.Model.CellRange

        grid = Nothing
        ' An intInd outside 0 to 3 leaves grid as Nothing, so its first use inside the Try throws,
        ' is logged with code 21 and returns False.
        Select Case intInd
            Case 0 : grid = frm._TDBGrid_0
            Case 1 : grid = frm._TDBGrid_1
            Case 2 : grid = frm._TDBGrid_2
            Case 3 : grid = frm._TDBGrid_3
        End Select

        ' Column 0 settings supply the lngTbl, bytKub and lngRec used in the table names and
        ' filters below.
        frm.GridArray_Get(intInd, 0, typGRID_Parameter)
        ' The table name is "t_" plus lngTbl padded to four digits, e.g. lngTbl 12 gives t_0012.
        ' It is unfiltered because this recordset only receives appended rows.
        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typGRID_Parameter.lngTbl, "0000"))   'Recordsetを取得する

        ' A dynamic, optimistic recordset lets AddNew and Update write to it. It stays open across
        ' every row and recursion step handled by this call and is closed in the outer Finally.
        If rsT.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
            Try

                ' In ExtendedSelect mode every selected row is copied; otherwise only the active
                ' row is.
                If grid.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then

                    ' Ranges are walked in selection order, and rows top to bottom within each
                    ' range.
                    For Each objRange In grid.Sheets(0).GetSelections
                        For intC As Integer = 0 To objRange.RowCount - 1
                            ' Skips rows of a range that reach past the sheet's end, e.g. a range
                            ' starting at row 8 with 5 rows on a 10-row sheet copies only rows 8
                            ' and 9.
                            If objRange.Row + intC < grid.Sheets(0).RowCount Then
                                ' Moves the active cell to the row being copied, so the form's
                                ' active row follows the loop.
                                grid.Sheets(0).SetActiveCell(objRange.Row + intC, objRange.Column)

                                ' The form name decides whether a child grid exists and which
                                ' loader fills it. M000F and M050F have no branch, so for them
                                ' only this grid's rows are copied.
                                Select Case frm.Name
                                    Case "M000F"
                                    Case "M010F"
                                        ' For M010F, grids 0 to 2 each have a child at intInd + 1,
                                        ' and grid 3 is the last level. Each case also checks
                                        ' GridArray_Count, so a form with fewer grids stops early.
                                        If intInd < 3 Then
                                            Select Case intInd + 1
                                                Case 1
                                                    If frm.GridArray_Count - 1 >= 1 Then
                                                        ' The child grid's column 0 settings feed the
                                                        ' loader. They replace typGRID_Parameter until it is
                                                        ' fetched again below.
                                                        frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                        ' Reloads the child grid for the parent row at
                                                        ' objRange.Row + intC. The literal 20 passed here
                                                        ' matches the +20 offset used in the source filters
                                                        ' below.
                                                        M010Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, objRange.Row + intC)
                                                        If frm._TDBGrid_1.Sheets(0).RowCount > 1 Then
                                                            ' Selects rows 0 through RowCount - 2 over all
                                                            ' columns (column -1, count -1), which leaves out
                                                            ' the last row; with RowCount 5, rows 0 to 3 are
                                                            ' selected. The RowCount > 1 guard keeps the row
                                                            ' count at least 1.
                                                            frm._TDBGrid_1.Sheets(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets(0).RowCount - 1, -1)
                                                            ' Child rows are copied before the parent row. A
                                                            ' False from the child leaves through Exit Function,
                                                            ' whose implicit result is False, and the outer
                                                            ' Finally still closes rs(0).
                                                            If M000Cop(frm, intInd + 1, 0) = False Then Exit Function
                                                        End If
                                                    End If
                                                Case 2
                                                    If frm.GridArray_Count - 1 >= 2 Then
                                                        frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                        M010Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, objRange.Row + intC)
                                                        If frm._TDBGrid_2.Sheets(0).RowCount > 1 Then
                                                            frm._TDBGrid_2.Sheets(0).AddSelection(0, -1, frm._TDBGrid_2.Sheets(0).RowCount - 1, -1)
                                                            If M000Cop(frm, intInd + 1, 0) = False Then Exit Function
                                                        End If
                                                    End If
                                                Case 3
                                                    If frm.GridArray_Count - 1 >= 3 Then
                                                        frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                        M010Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, objRange.Row + intC)
                                                        If frm._TDBGrid_3.Sheets(0).RowCount > 1 Then
                                                            frm._TDBGrid_3.Sheets(0).AddSelection(0, -1, frm._TDBGrid_3.Sheets(0).RowCount - 1, -1)
                                                            ' Same as the other levels, except that intKai is
                                                            ' left at its default of 0.
                                                            If M000Cop(frm, intInd + 1) = False Then Exit Function
                                                        End If
                                                    End If
                                            End Select
                                        End If
                                    Case "M020F"
                                        ' M020F has only one child level: grid 1 under grid 0.
                                        If intInd < 1 Then
                                            Select Case intInd + 1
                                                Case 1
                                                    If frm.GridArray_Count - 1 >= 1 Then
                                                        frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                        M020Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, objRange.Row + intC)
                                                        If frm._TDBGrid_1.Sheets(0).RowCount > 1 Then
                                                            frm._TDBGrid_1.Sheets(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets(0).RowCount - 1, -1)
                                                            If M000Cop(frm, intInd + 1, 0) = False Then Exit Function
                                                        End If
                                                    End If
                                            End Select
                                        End If
                                    Case "M040F"
                                        ' M040F descends only from grid 1 to grid 2. For grid 0,
                                        ' intInd + 1 is 1, which has no case here.
                                        If intInd < 2 Then
                                            Select Case intInd + 1
                                                Case 2
                                                    If frm.GridArray_Count - 1 >= 2 Then
                                                        frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                        M040Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, objRange.Row + intC)
                                                        If frm._TDBGrid_2.Sheets(0).RowCount > 1 Then
                                                            frm._TDBGrid_2.Sheets(0).AddSelection(0, -1, frm._TDBGrid_2.Sheets(0).RowCount - 1, -1)
                                                            If M000Cop(frm, intInd + 1, 0) = False Then Exit Function
                                                        End If
                                                    End If
                                            End Select
                                        End If
                                    Case "M050F"
                                End Select

                                ' The row's record ID is read from column 2 and used as int001 in
                                ' both source filters.
                                Dim lngRecID As Integer = grid.Sheets(0).GetValue(objRange.Row + intC, 2)   'データコピー

                                ' Fetches this grid's settings again because the child branch may
                                ' have overwritten typGRID_Parameter.
                                frm.GridArray_Get(intInd, 0, typGRID_Parameter)
                                ' The companion table is copied only when OLE_Set returns True.
                                ' The main-table copy below runs either way.
                                If OLE_Set(frm, intInd, Nothing) Then
                                    ' The companion table number keeps the tens and above of
                                    ' lngTbl and sets the units digit to 5, e.g. lngTbl 123 gives
                                    ' 12 * 10 + 5 = 125, table t_0125. lngTbl 125 maps to itself.
                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format((typGRID_Parameter.lngTbl \ 10) * 10 + 5, "0000"))   'Recordsetを取得する

                                    ' Opened for appending like rs(0), but reopened and closed for
                                    ' each row.
                                    If rsT.Open(My.Settings.ADODB_ConnectionClass, rs(2), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
                                        'Recordsetを取得する成功
                                        Try
                                            ' The source filter matches tin000 equal to bytKub +
                                            ' 20, int000 equal to lngRec and int001 equal to the
                                            ' row's record ID. The numbers are concatenated
                                            ' directly into the SQL.
                                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((typGRID_Parameter.lngTbl \ 10) * 10 + 5, "0000")) & _
                                            " WHERE tin000 = " & CStr(typGRID_Parameter.bytKub + 20) & _
                                            " AND int000 = " & CStr(typGRID_Parameter.lngRec) & _
                                            " AND int001 = " & lngRecID.ToString     'データコピー
                                            ' Forward-only and read-only, because the source row
                                            ' is only read.
                                            If rsT.Open(My.Settings.ADODB_ConnectionClass, rs(3), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then   'Recordsetを取得する
                                                Try
                                                    ' No matching row is not an error. Nothing is
                                                    ' appended, and the copy continues with the main
                                                    ' table.
                                                    If rs(3).BOF = False And rs(3).EOF = False Then
                                                        ' Only the current, first source row is copied.
                                                        ' There is no MoveNext, so any further matches are
                                                        ' ignored.
                                                        If rsT.AddNew(rs(2)) Then                                        'データコピー
                                                            ' Fields are matched by name, so a source column
                                                            ' missing from the target throws and is logged with
                                                            ' code 3. Here rs(2) and rs(3) read the same table.
                                                            For Each fld In rs(3).Fields
                                                                rs(2).Fields(fld.Name).Value = rs(3).Fields(fld.Name).Value         'データコピー
                                                            Next fld
                                                            ' The copy keeps int000, int001 and every other
                                                            ' column from the source and differs only in tin000,
                                                            ' set to bytKub + Work_ID. CByte throws if the sum
                                                            ' exceeds 255, which lands in the Catch and returns
                                                            ' False.
                                                            rs(2).Fields("tin000").Value = CByte(typGRID_Parameter.bytKub + My.Settings.Work_ID)
                                                            ' A failed update is cancelled, so the pending new
                                                            ' row is discarded before Finally closes the
                                                            ' recordset.
                                                            If rsT.Update(rs(2)) = False Then                            'データコピー
                                                                Log(1, rsT.Exception, EventLogEntryType.Warning)
                                                                rsT.CancelUpdate(rs(2))
                                                                Return False
                                                            End If
                                                        Else                                                               'データコピー
                                                            Log(2, rsT.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                    End If
                                                Catch ex As Exception
                                                    Log(3, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    ' Finally runs on every exit, including Return
                                                    ' False, so rs(3) is always closed before the
                                                    ' enclosing Finally closes rs(2).
                                                    rsT.Close(rs(3))
                                                End Try
                                            Else                                                               'Recordsetを取得する失敗
                                                ' The source query could not be opened. The
                                                ' companion target rs(2) is still closed by the
                                                ' enclosing Finally.
                                                Log(4, rsT.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        Catch ex As Exception
                                            Log(5, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rsT.Close(rs(2))
                                        End Try
                                    Else                                                               'Recordsetを取得する失敗
                                        ' The companion table could not be opened, so the
                                        ' main-table copy for this row is not attempted.
                                        Log(6, rsT.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End If

                                ' The same filter is applied to the main table. typGRID_Parameter
                                ' still holds this grid's settings from the fetch above.
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typGRID_Parameter.lngTbl, "0000")) & _
                                " WHERE tin000 = " & CStr(typGRID_Parameter.bytKub + 20) & _
                                " AND int000 = " & CStr(typGRID_Parameter.lngRec) & _
                                " AND int001 = " & lngRecID.ToString     'データコピー
                                ' The source is read-only and forward-only, as for the companion
                                ' table.
                                If rsT.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then   'Recordsetを取得する
                                    Try
                                        ' With no matching source row, nothing is appended to the
                                        ' main table and the loop moves to the next row.
                                        If rs(1).BOF = False And rs(1).EOF = False Then
                                            ' Appends to rs(0), opened at the start, so all rows
                                            ' copied by this call go through that one recordset.
                                            If rsT.AddNew(rs(0)) Then                                        'データコピー
                                                For Each fld In rs(1).Fields
                                                    rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value         'データコピー
                                                Next fld
                                                ' The same tin000 rewrite and overflow behaviour as
                                                ' for the companion table.
                                                rs(0).Fields("tin000").Value = CByte(typGRID_Parameter.bytKub + My.Settings.Work_ID)
                                                If rsT.Update(rs(0)) = False Then                            'データコピー
                                                    Log(7, rsT.Exception, EventLogEntryType.Warning)
                                                    rsT.CancelUpdate(rs(0))
                                                    Return False
                                                End If
                                            Else                                                               'データコピー
                                                Log(8, rsT.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        End If
                                    Catch ex As Exception
                                        Log(9, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        ' The source is closed per row, while rs(0) stays open for
                                        ' the next row.
                                        rsT.Close(rs(1))
                                    End Try
                                Else                                                               'Recordsetを取得する失敗
                                    ' A failed open ends the whole call, so later rows in the
                                    ' selection are not processed.
                                    Log(10, rsT.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Next
                    Next
                Else
                    ' Without ExtendedSelect only the active cell's row is copied. Its column is
                    ' used below to pick the grid settings.
                    Dim intActiveRow As Integer = grid.Sheets(0).ActiveRowIndex
                    Dim intActiveColumn As Integer = grid.Sheets(0).ActiveColumnIndex
                    ' If the active row is past the last sheet row, nothing is copied and the call
                    ' returns True.
                    If intActiveRow < grid.Sheets(0).RowCount Then    'データコピー
                        Select Case frm.Name
                            Case "M000F"
                            Case "M010F"
                                ' The same per-form child levels as in the selection branch, with
                                ' the intKai check added.
                                If intInd < 3 Then
                                    Select Case intInd + 1
                                        Case 1
                                            If frm.GridArray_Count - 1 >= 1 Then
                                                ' While intInd is below intKai, the child grid is
                                                ' recursed into as it stands, with intKai passed on.
                                                ' E.g. with no grid in ExtendedSelect mode, a call
                                                ' on grid 0 with intKai 2 recurses into grids 1 and
                                                ' 2 unchanged. Grid 2 then reloads grid 3 for its
                                                ' active row, and copying runs from grid 3 back up
                                                ' to grid 0.
                                                If intInd < intKai Then
                                                    If M000Cop(frm, intInd + 1, intKai) = False Then Exit Function
                                                Else
                                                    ' Once intInd reaches intKai, the child is reloaded
                                                    ' for the active row, selected and recursed into
                                                    ' with intKai 0, so every level below reloads.
                                                    frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                    M010Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, intActiveRow)
                                                    If frm._TDBGrid_1.Sheets(0).RowCount > 1 Then
                                                        frm._TDBGrid_1.Sheets(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets(0).RowCount - 1, -1)
                                                        If M000Cop(frm, intInd + 1) = False Then Exit Function
                                                    End If
                                                End If
                                            End If
                                        Case 2
                                            If frm.GridArray_Count - 1 >= 2 Then
                                                If intInd < intKai Then
                                                    If M000Cop(frm, intInd + 1, intKai) = False Then Exit Function
                                                Else
                                                    frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                    M010Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, intActiveRow)
                                                    If frm._TDBGrid_2.Sheets(0).RowCount > 1 Then
                                                        frm._TDBGrid_2.Sheets(0).AddSelection(0, -1, frm._TDBGrid_2.Sheets(0).RowCount - 1, -1)
                                                        If M000Cop(frm, intInd + 1, 0) = False Then Exit Function

                                                    End If
                                                End If
                                            End If
                                        Case 3
                                            If frm.GridArray_Count - 1 >= 3 Then
                                                If intInd < intKai Then
                                                    If M000Cop(frm, intInd + 1, intKai) = False Then Exit Function
                                                Else
                                                    frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                    M010Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, intActiveRow)
                                                    If frm._TDBGrid_3.Sheets(0).RowCount > 1 Then
                                                        frm._TDBGrid_3.Sheets(0).AddSelection(0, -1, frm._TDBGrid_3.Sheets(0).RowCount - 1, -1)
                                                        If M000Cop(frm, intInd + 1) = False Then Exit Function
                                                    End If
                                                End If
                                            End If
                                    End Select
                                End If
                            Case "M020F"
                                ' The condition admits intInd 1, but only Case 1 (intInd 0) has a
                                ' branch, so grid 1 on M020F gets no child here.
                                If intInd < 2 Then
                                    Select Case intInd + 1
                                        Case 1
                                            If frm.GridArray_Count - 1 >= 1 Then
                                                If intInd < intKai Then
                                                    If M000Cop(frm, intInd + 1, intKai) = False Then Exit Function
                                                Else
                                                    frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                    M020Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, intActiveRow)
                                                    If frm._TDBGrid_1.Sheets(0).RowCount > 1 Then
                                                        frm._TDBGrid_1.Sheets(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets(0).RowCount - 1, -1)
                                                        If M000Cop(frm, intInd + 1, 0) = False Then Exit Function
                                                    End If
                                                End If
                                            End If
                                    End Select
                                End If
                            Case "M040F"
                                ' For M040F only grid 1 descends to grid 2, as in the selection
                                ' branch.
                                If intInd < 2 Then
                                    Select Case intInd + 1
                                        Case 2
                                            If frm.GridArray_Count - 1 >= 2 Then
                                                If intInd < intKai Then
                                                    If M000Cop(frm, intInd + 1, intKai) = False Then Exit Function
                                                Else
                                                    frm.GridArray_Get(intInd + 1, 0, typGRID_Parameter)
                                                    M040Mei(frm, intInd + 1, 20, typGRID_Parameter.bytKub, typGRID_Parameter.lngTbl, typGRID_Parameter.lngRec, intActiveRow)
                                                    If frm._TDBGrid_2.Sheets(0).RowCount > 1 Then
                                                        frm._TDBGrid_2.Sheets(0).AddSelection(0, -1, frm._TDBGrid_2.Sheets(0).RowCount - 1, -1)
                                                        If M000Cop(frm, intInd + 1, 0) = False Then Exit Function
                                                    End If
                                                End If
                                            End If
                                    End Select
                                End If
                            Case "M050F"
                        End Select

                        ' The record ID is taken from column 2 of the active row.
                        Dim lngRecID As Integer = grid.Sheets(0).GetValue(intActiveRow, 2)   'データコピー

                        ' Unlike the selection branch, settings are read for the active column
                        ' rather than column 0, so lngTbl, bytKub and lngRec come from that
                        ' column's entry.
                        frm.GridArray_Get(intInd, intActiveColumn, typGRID_Parameter)
                        ' The same companion-table copy as in the selection branch, logged with
                        ' codes 11 to 16.
                        If OLE_Set(frm, intInd, Nothing) Then
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((typGRID_Parameter.lngTbl \ 10) * 10 + 5, "0000"))   'Recordsetを取得する

                            If rsT.Open(My.Settings.ADODB_ConnectionClass, rs(2), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
                                'Recordsetを取得する成功
                                Try
                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format((typGRID_Parameter.lngTbl \ 10) * 10 + 5, "0000")) & _
                                    " WHERE tin000 = " & CStr(typGRID_Parameter.bytKub + 20) & _
                                    " AND int000 = " & CStr(typGRID_Parameter.lngRec) & _
                                    " AND int001 = " & lngRecID.ToString             'データコピー
                                    If rsT.Open(My.Settings.ADODB_ConnectionClass, rs(3), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then   'Recordsetを取得する
                                        Try
                                            If rs(3).BOF = False And rs(3).EOF = False Then
                                                If rsT.AddNew(rs(2)) Then                                        'データコピー
                                                    For Each fld In rs(3).Fields
                                                        rs(2).Fields(fld.Name).Value = rs(3).Fields(fld.Name).Value         'データコピー
                                                    Next fld
                                                    ' tin000 is set to bytKub + Work_ID. A sum above 255
                                                    ' makes CByte throw, which is logged with code 13.
                                                    rs(2).Fields("tin000").Value = CByte(typGRID_Parameter.bytKub + My.Settings.Work_ID)
                                                    If rsT.Update(rs(2)) = False Then                            'データコピー
                                                        Log(11, rsT.Exception, EventLogEntryType.Warning)
                                                        rsT.CancelUpdate(rs(2))
                                                        Return False
                                                    End If
                                                Else                                                               'データコピー
                                                    Log(12, rsT.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                            End If
                                        Catch ex As Exception
                                            Log(13, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rsT.Close(rs(3))
                                        End Try
                                    Else                                                               'Recordsetを取得する失敗
                                        Log(14, rsT.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                Catch ex As Exception
                                    Log(15, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rsT.Close(rs(2))
                                End Try
                            Else                                                               'Recordsetを取得する失敗
                                Log(16, rsT.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If

                        ' The main-table copy for the active row, logged with codes 17 to 20.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(typGRID_Parameter.lngTbl, "0000")) & _
                        " WHERE tin000 = " & CStr(typGRID_Parameter.bytKub + 20) & _
                        " AND int000 = " & CStr(typGRID_Parameter.lngRec) & _
                        " AND int001 = " & lngRecID.ToString 'データコピー
                        If rsT.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then   'Recordsetを取得する
                            Try
                                If rs(1).BOF = False And rs(1).EOF = False Then
                                    If rsT.AddNew(rs(0)) Then                                        'データコピー
                                        For Each fld In rs(1).Fields
                                            rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value         'データコピー
                                        Next fld
                                        ' The same tin000 rewrite as above. All other columns keep
                                        ' their source values.
                                        rs(0).Fields("tin000").Value = CByte(typGRID_Parameter.bytKub + My.Settings.Work_ID)
                                        If rsT.Update(rs(0)) = False Then                            'データコピー
                                            Log(17, rsT.Exception, EventLogEntryType.Warning)
                                            rsT.CancelUpdate(rs(0))
                                            Return False
                                        End If
                                    Else                                                               'データコピー
                                        Log(18, rsT.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End If
                            Catch ex As Exception
                                Log(19, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rsT.Close(rs(1))
                            End Try
                        Else                                                               'Recordsetを取得する失敗
                            Log(20, rsT.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    End If

                End If
            Catch ex As Exception
                ' Catches anything not handled inside, including a Nothing grid or a failure in
                ' GridArray_Get or the Mei loaders.
                Log(21, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' rs(0) is closed on every path out of the Try, including an early Exit Function
                ' after a failed recursive call.
                rsT.Close(rs(0))
            End Try
        Else                                                               'Recordsetを取得する失敗
            ' If the main table cannot be opened, the call ends before any grid is touched.
            Log(22, rsT.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' True means every row handled at this level and below was either copied or had no
        ' matching source row.
        Return True 'データコピー
    End Function
End Module
