' Duplicates the database records behind the rows a user picked in a form's spreadsheet grid,
' writing each copy back into the same table with a new tin000 value. E300Cop reads the calling
' form late-bound, chooses the grid from the form name and the parity of intInd, and asks the form
' for a column template that gives the table number and the key values. For each picked row,
' E300CopOle first copies the linked items, and then the row itself is copied. On E410F's first
' grid, each row's children in the next-numbered table are copied before the row. Every failure is
' logged with its own code and returns False.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E300B
    ''' <summary>
    ''' Returns True when every step it ran succeeded, and also when nothing applied. That covers a
    ''' form name other than E310F or E410F, an odd intInd on E310F, a negative odd intInd (Mod 2
    ''' gives -1 in VB, which matches no Case), and an empty grid. frm is late-bound, so Name,
    ''' FpSpread1, FpSpread2, Frm, intTool and lngUID are only looked up at run time. The function
    ''' never assigns to either ByRef argument.
    ''' </summary>
    Public Function E300Cop(ByRef frm As Object, ByRef intInd As Short) As Boolean

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'trae la grilla de la Dn (padre [00]) para que puedan ser copiados en la Or (hijo [-]) E310F, o en el de la CD (padre [00]) para que puedan ser copiados en la DI E410F
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------------

        Dim cnn As New ADODB_Processing.Recordset
        ' Slot use: 0 receives copies in table lngTbl and 1 reads the source row for each one.
        ' Slot 2 receives copies in table lngTbl + 1, slot 3 reads each source child row, and slot
        ' 4 lists the children of one parent row. Each slot is opened and closed within its own
        ' Try/Finally, so a slot is reused only after it has been closed.
        Dim rst(5) As ADODB.Recordset
        ' Filled by the form's GridArray_Get. lngTbl picks the table, while bytKub and lngRec go
        ' into every WHERE as tin001 and int001, next to the form's intTool and lngUID.
        Dim tpl As New ModuB.GridColumn_Parameter

        With frm
            ' E310F copies only from FpSpread1, using an even intInd. E410F copies from FpSpread1
            ' with an even intInd or from FpSpread2 with an odd one.
            Select Case .Name
                Case "E310F"
                    ' Only an even index does any work on E310F. Case 1 below is empty, so an odd
                    ' index copies nothing and the function ends at Return True.
                    Select Case intInd Mod 2
                        Case 0
                            ' The late-bound FpSpread1 is cast to the FarPoint control. This cast,
                            ' and the GridArray_Get call below, sit outside every Try, so a form
                            ' without these members raises to the caller instead of returning
                            ' False.
                            With CType(.FpSpread1, FarPoint.Win.Spread.FpSpread)
                                ' The active column always picks the template. The active row is
                                ' used only when the sheet is not in ExtendedSelect mode.
                                Dim intRow As Integer = .Sheets(0).ActiveRowIndex
                                Dim intCol As Integer = .Sheets(0).ActiveColumnIndex
                                Dim intTbl As Integer 'valor en la grilla
                                Dim intLoopRow As Integer 'recorrido por las filas seleccionadas

                                ' The form fills tpl for this grid index and the active column.
                                ' Every query below takes its table number and key values from
                                ' tpl, so the column the user stands on decides which table is
                                ' copied.
                                frm.Frm.GridArray_Get(intInd, intCol, tpl)
                                ' Table names are t_ followed by lngTbl padded to four digits.
                                ' lngTbl 42 gives t_0042, while 12345 keeps all five digits as
                                ' t_12345. This first query selects the whole table, so rst(0) can
                                ' take new rows.
                                Dim strQ As String = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl, "0000"))
                                ' Opened dynamic and optimistic so that AddNew and Update work on
                                ' it. It stays open across all picked rows and receives every
                                ' copy, and the Finally of this Try closes it on every way out.
                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(0), strQ, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                    Try
                                        'procesando las filas seleccionadas
                                        If .Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
                                            ' Each selected block is a CellRange. Its Row and
                                            ' RowCount give the rows it covers, whatever columns
                                            ' it spans. A row inside two overlapping blocks is
                                            ' visited, and so copied, twice.
                                            For Each CR As FarPoint.Win.Spread.Model.CellRange In .Sheets(0).GetSelections
                                                ' A block with Row 5 and RowCount 3 visits rows 5, 6
                                                ' and 7.
                                                For intLoopRow = 0 To CR.RowCount - 1
                                                    ' Skips row indexes at or beyond the sheet's
                                                    ' RowCount, so a block reaching past the last row
                                                    ' never sends such an index to GetValue.
                                                    If CR.Row + intLoopRow < .Sheets(0).RowCount Then
                                                        ' Column 4 holds the record number that is matched
                                                        ' against int002 below. The cell value is converted
                                                        ' to Integer at run time, so an empty cell becomes
                                                        ' 0, and text that is not a number throws into the
                                                        ' outer Catch, which logs code 9.
                                                        intTbl = .Sheets(0).GetValue(CR.Row + intLoopRow, 4)
                                                        'copiando padre
                                                        If E300CopOle(frm, intInd, intTbl) Then
                                                        Else
                                                            ' Code 45 marks a failed copy of the linked items.
                                                            ' The row itself is not copied, and rst(0) is closed
                                                            ' by the outer Finally as the function leaves.
                                                            Log(45, "E300CopOle", EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                        'copiando hijo
                                                        strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                            & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int002 = " & intTbl.ToString
                                                        ' The linked items were copied by E300CopOle just
                                                        ' above, and a False result from it ends the copy
                                                        ' before this row is read. In the
                                                        ' WHERE, + binds tighter than &, so intTool is added
                                                        ' to 20 before the text is joined. For example,
                                                        ' intTool 3 gives tin000 = 23. Source rows are read
                                                        ' with intTool + 20 and copies are written with
                                                        ' intTool + Work_ID. Because every other key column
                                                        ' is copied as is, a Work_ID of 20 would make the
                                                        ' copies match this same filter.
                                                        If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(1), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                            ' This Try covers one source row. Its Finally closes
                                                            ' rst(1) whether the copy succeeds, fails or throws,
                                                            ' so the next picked row can reopen the same slot.
                                                            Try
                                                                ' BOF and EOF both False means at least one row
                                                                ' matched. With no match nothing is added and no
                                                                ' error is raised, so the loop goes on to the next
                                                                ' row. Only the current, first row is copied, even
                                                                ' when several rows match the filter.
                                                                If rst(1).BOF = False And rst(1).EOF = False Then
                                                                    ' AddNew starts a pending new row on the target. It
                                                                    ' becomes a record only through the Update below.
                                                                    If cnn.AddNew(rst(0)) Then
                                                                        ' Values are copied by field name, so the target
                                                                        ' must have a field for each source column name; a
                                                                        ' missing name throws into the Catch below. Source
                                                                        ' and target are both t_ plus lngTbl here, so every
                                                                        ' column, the key columns included, is carried over.
                                                                        For Each fld As ADODB.Field In rst(1).Fields
                                                                            rst(0).Fields(fld.Name).Value = rst(1).Fields(fld.Name).Value
                                                                        Next
                                                                        ' tin000 is the only column changed after the field
                                                                        ' copy. With intTool 3 and a Work_ID of 1, the copy
                                                                        ' stores 4.
                                                                        rst(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                                        ' Update writes the pending row. On failure the
                                                                        ' pending row is dropped with CancelUpdate before
                                                                        ' returning, and then the Finally blocks close
                                                                        ' rst(1) and rst(0) in that order.
                                                                        If cnn.Update(rst(0)) Then
                                                                        Else
                                                                            ' The error is read from the helper before
                                                                            ' CancelUpdate is called on it.
                                                                            Log(1, cnn.Exception, EventLogEntryType.Warning)
                                                                            cnn.CancelUpdate(rst(0))
                                                                            Return False
                                                                        End If
                                                                    Else
                                                                        ' AddNew failed, so no pending row exists and
                                                                        ' nothing needs cancelling before the return.
                                                                        Log(2, cnn.Exception, EventLogEntryType.Warning)
                                                                        Return False
                                                                    End If
                                                                End If
                                                            Catch ex As Exception
                                                                ' Any exception while reading or writing this row,
                                                                ' such as a missing field name or a value the target
                                                                ' rejects, is logged as an error rather than a
                                                                ' warning and ends the copy with False.
                                                                Log(3, ex.Message, EventLogEntryType.Error)
                                                                Return False
                                                            Finally
                                                                cnn.Close(rst(1))
                                                            End Try
                                                        Else
                                                            ' The source query did not open. No inner Try has
                                                            ' started on this path, so only rst(0)'s Finally
                                                            ' runs on the way out.
                                                            Log(4, cnn.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                    End If
                                                Next intLoopRow
                                            Next
                                            'copiando de la fila activa
                                        Else
                                            ' Without ExtendedSelect, only the active row is
                                            ' copied. This check skips an empty sheet or an active
                                            ' index past the last row; in that case nothing is
                                            ' copied and True is returned.
                                            If intRow < .Sheets(0).RowCount Then
                                                ' Same column-4 record number as in the selection
                                                ' branch, with the same conversion rules for empty
                                                ' or non-numeric cells.
                                                intTbl = .Sheets(0).GetValue(intRow, 4)
                                                'copiando padre
                                                If E300CopOle(frm, intInd, intTbl) Then
                                                End If
                                                'copiando hijo
                                                strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                    & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int002 = " & intTbl.ToString
                                                ' Same single-row copy as in the selection branch,
                                                ' logged with codes 5 to 8 so failures on this path
                                                ' can be told apart.
                                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(1), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                    Try
                                                        ' Only the first matching row is copied. An empty
                                                        ' result adds nothing and still reaches Return True.
                                                        If rst(1).BOF = False And rst(1).EOF = False Then
                                                            If cnn.AddNew(rst(0)) Then
                                                                For Each fld As ADODB.Field In rst(1).Fields
                                                                    rst(0).Fields(fld.Name).Value = rst(1).Fields(fld.Name).Value
                                                                Next
                                                                ' Same tin000 rule as above: intTool plus Work_ID,
                                                                ' with every other column unchanged.
                                                                rst(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                                If cnn.Update(rst(0)) Then
                                                                Else
                                                                    Log(5, cnn.Exception, EventLogEntryType.Warning)
                                                                    cnn.CancelUpdate(rst(0))
                                                                    Return False
                                                                End If
                                                            Else
                                                                Log(6, cnn.Exception, EventLogEntryType.Warning)
                                                                Return False
                                                            End If
                                                        End If
                                                    Catch ex As Exception
                                                        Log(7, ex.Message, EventLogEntryType.Error)
                                                        Return False
                                                    Finally
                                                        ' Closes the source row's recordset before the outer
                                                        ' Finally closes rst(0).
                                                        cnn.Close(rst(1))
                                                    End Try
                                                Else
                                                    Log(8, cnn.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' Catches what no inner Try caught, such as a bad column-4
                                        ' value or an E300CopOle call that throws, and ends with
                                        ' False.
                                        Log(9, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        ' Runs on every exit from the Try, including each Return
                                        ' False inside it, after any inner Finally has already
                                        ' run.
                                        cnn.Close(rst(0))
                                    End Try
                                Else
                                    ' The target table did not open, so no row is read or copied.
                                    Log(10, cnn.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End With
                        Case 1
                    End Select
                ' E410F copies from either grid. Rows of the first grid also have children in the
                ' next-numbered table, and those children are copied along with them.
                Case "E410F"
                    Select Case intInd Mod 2
                        ' Even index: the first grid, where each picked row is a parent whose
                        ' children in table lngTbl + 1 are copied before the parent.
                        Case 0
                            With CType(.FpSpread1, FarPoint.Win.Spread.FpSpread)
                                ' As on E310F, the active column picks the template and the active
                                ' row is used only outside ExtendedSelect.
                                Dim intRow As Integer = .Sheets(0).ActiveRowIndex
                                Dim intCol As Integer = .Sheets(0).ActiveColumnIndex
                                Dim intTbl As Integer 'valor en la grilla
                                Dim intLoopRow As Integer 'recorrido por las filas seleccionadas

                                ' The template comes from the first grid's active column. The
                                ' child table is always taken as lngTbl + 1.
                                frm.Frm.GridArray_Get(intInd, intCol, tpl)
                                Dim strQ As String = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl, "0000"))
                                ' Receives the parent copies and stays open over the whole loop.
                                ' It is closed last, by the outermost Finally.
                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(0), strQ, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                    Try
                                        ' The child table number is lngTbl + 1, so lngTbl 42 gives
                                        ' t_0043. This query also selects the whole table, so
                                        ' rst(2) can take new child rows.
                                        strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl + 1, "0000"))
                                        ' rst(2) receives the child copies. Its Finally is nested
                                        ' inside rst(0)'s Try, so rst(2) closes before rst(0) on
                                        ' every way out.
                                        If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(2), strQ, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                            Try
                                                'procesando las diferentes filas seleccionadas
                                                If .Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
                                                    ' Holds the int002 of the child being copied and is
                                                    ' reassigned for each child row.
                                                    Dim intTblHijo As Integer 'valor seleccionado en el hijo del padre CD para ser copiado en la detalle de la DI (E410F)
                                                    For Each CR As FarPoint.Win.Spread.Model.CellRange In .Sheets(0).GetSelections
                                                        For intLoopRow = 0 To CR.RowCount - 1
                                                            If CR.Row + intLoopRow < .Sheets(0).RowCount Then
                                                                ' The parent's record number from column 4. Its
                                                                ' children are found by matching this number to
                                                                ' int003 in the child table.
                                                                intTbl = .Sheets(0).GetValue(CR.Row + intLoopRow, 4)
                                                                'Copiando los hijos del detalle de la CD en el detalle DI pero primero llevandome el hijo del detalle de la CD hacia la DI
                                                                'Padre
                                                                strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl + 1, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                                    & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int003 = " & intTbl.ToString _
                                                                    + " ORDER BY int002"
                                                                ' rst(4) lists this parent's children, the child
                                                                ' rows whose int003 equals the parent's number,
                                                                ' sorted by int002 so the children are copied in
                                                                ' that order. It is opened forward-only and
                                                                ' read-only and is walked once.
                                                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(4), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                    ' Covers the whole child loop. Its Finally closes
                                                                    ' rst(4) before the parent copy opens rst(1).
                                                                    Try
                                                                        ' If MoveFirst returns False, the child loop is
                                                                        ' skipped with no log entry and the parent is still
                                                                        ' copied below.
                                                                        If cnn.MoveFirst(rst(4)) Then
                                                                            ' Each pass copies one child's linked items, then
                                                                            ' the child row itself, and then advances with
                                                                            ' MoveNext at the end of the pass.
                                                                            Do While rst(4).EOF = False
                                                                                ' Children with int002 values 7, 9 and 12 are
                                                                                ' handled in that order, because the list query
                                                                                ' sorts by int002.
                                                                                intTblHijo = rst(4).Fields("int002").Value
                                                                                ' intInd is even in this branch, so intInd + 1 is
                                                                                ' the odd index that this function pairs with
                                                                                ' FpSpread2. A False result logs and ends the copy.
                                                                                If E300CopOle(frm, intInd + 1, intTblHijo) Then
                                                                                Else
                                                                                    ' Code 46 marks a failed copy of a child's linked
                                                                                    ' items. On the way out, the Finally blocks close
                                                                                    ' rst(4), rst(2) and rst(0) in that order.
                                                                                    Log(46, "E300CopOle", EventLogEntryType.Warning)
                                                                                    Return False
                                                                                End If
                                                                                'Hijo
                                                                                strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl + 1, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                                                    & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int002 = " & intTblHijo.ToString
                                                                                ' Re-reads the child row by its int002 within the
                                                                                ' same key filters. rst(3) is reopened for each
                                                                                ' child and closed in its own Finally before the
                                                                                ' next child.
                                                                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(3), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                                    Try
                                                                                        ' Only the first matching child row is copied, into
                                                                                        ' the child table through rst(2). No match adds
                                                                                        ' nothing, and the loop goes on.
                                                                                        If rst(3).BOF = False And rst(3).EOF = False Then
                                                                                            ' The pending child row goes into rst(2), not
                                                                                            ' rst(0), because the child table is a separate
                                                                                            ' recordset.
                                                                                            If cnn.AddNew(rst(2)) Then
                                                                                                For Each fld As ADODB.Field In rst(3).Fields
                                                                                                    rst(2).Fields(fld.Name).Value = rst(3).Fields(fld.Name).Value
                                                                                                Next
                                                                                                ' The child copy gets the same new tin000 as its
                                                                                                ' parent copy. The child's int003 and the parent
                                                                                                ' copy's int002 are both copied unchanged, so the
                                                                                                ' child copy still matches its parent copy by
                                                                                                ' number.
                                                                                                rst(2).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                                                                If cnn.Update(rst(2)) Then
                                                                                                Else
                                                                                                    Log(11, cnn.Exception, EventLogEntryType.Warning)
                                                                                                    ' Drops the pending child row before returning.
                                                                                                    ' Child rows already written for earlier children
                                                                                                    ' stay as they are.
                                                                                                    cnn.CancelUpdate(rst(2))
                                                                                                    Return False
                                                                                                End If
                                                                                            Else
                                                                                                Log(12, cnn.Exception, EventLogEntryType.Warning)
                                                                                                Return False
                                                                                            End If
                                                                                        End If
                                                                                    Catch ex As Exception
                                                                                        ' An exception while copying one child ends the
                                                                                        ' whole copy. The parent of this child is not
                                                                                        ' copied.
                                                                                        Log(13, ex.Message, EventLogEntryType.Error)
                                                                                        Return False
                                                                                    Finally
                                                                                        ' Frees slot 3 before MoveNext so the next child can
                                                                                        ' reopen it.
                                                                                        cnn.Close(rst(3))
                                                                                    End Try
                                                                                Else
                                                                                    Log(14, cnn.Exception, EventLogEntryType.Warning)
                                                                                    Return False
                                                                                End If
                                                                                ' Advances after the child is copied, so each listed
                                                                                ' child is handled once and the loop ends at EOF.
                                                                                rst(4).MoveNext()
                                                                            Loop
                                                                        End If
                                                                    Catch ex As Exception
                                                                        Log(15, ex.Message, EventLogEntryType.Error)
                                                                        Return False
                                                                    Finally
                                                                        ' Closes the child list whether the loop finished or
                                                                        ' a Return False left it, before the parent copy
                                                                        ' below opens rst(1).
                                                                        cnn.Close(rst(4))
                                                                    End Try
                                                                Else
                                                                    Log(16, cnn.Exception, EventLogEntryType.Warning)
                                                                    ' The child list did not open, so neither the
                                                                    ' children nor the parent of this row are copied.
                                                                    Return False
                                                                End If
                                                                'copiando padre
                                                                If E300CopOle(frm, intInd, intTbl) Then
                                                                End If
                                                                'copiando hijo
                                                                strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                                    & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int002 = " & intTbl.ToString
                                                                ' The parent row is copied only after all its
                                                                ' children. This function calls nothing to undo the
                                                                ' child copies written above if this parent copy
                                                                ' fails.
                                                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(1), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                    Try
                                                                        If rst(1).BOF = False And rst(1).EOF = False Then
                                                                            ' The pending parent row goes into rst(0), which has
                                                                            ' stayed open since the start of this branch.
                                                                            If cnn.AddNew(rst(0)) Then
                                                                                For Each fld As ADODB.Field In rst(1).Fields
                                                                                    rst(0).Fields(fld.Name).Value = rst(1).Fields(fld.Name).Value
                                                                                Next
                                                                                ' Same tin000 value as the child copies, so parent
                                                                                ' and children share the new tin000.
                                                                                rst(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                                                If cnn.Update(rst(0)) Then
                                                                                Else
                                                                                    Log(17, cnn.Exception, EventLogEntryType.Warning)
                                                                                    cnn.CancelUpdate(rst(0))
                                                                                    Return False
                                                                                End If
                                                                            Else
                                                                                Log(18, cnn.Exception, EventLogEntryType.Warning)
                                                                                Return False
                                                                            End If
                                                                        End If
                                                                    Catch ex As Exception
                                                                        ' Logged as error 19. The child copies of this
                                                                        ' parent already written above stay in place.
                                                                        Log(19, ex.Message, EventLogEntryType.Error)
                                                                        Return False
                                                                    Finally
                                                                        cnn.Close(rst(1))
                                                                    End Try
                                                                Else
                                                                    ' The parent source query did not open. Its children
                                                                    ' were already copied on this path.
                                                                    Log(20, cnn.Exception, EventLogEntryType.Warning)
                                                                    Return False
                                                                End If
                                                            End If
                                                        Next intLoopRow
                                                    Next
                                                    'Copiando de la fila activa y con los hijos
                                                Else
                                                    ' Active-row path: the same child-then-parent copy
                                                    ' for the single active row, with log codes 21 to
                                                    ' 30. An empty sheet or an out-of-range active row
                                                    ' copies nothing and returns True.
                                                    If intRow < .Sheets(0).RowCount Then
                                                        Dim intTblHijo As Integer 'valor seleccionado en el hijo del padre CD para ser copiado en la detalle de la DI (E410F)
                                                        ' Parent record number from column 4 of the active
                                                        ' row. It selects the children through int003 below.
                                                        intTbl = .Sheets(0).GetValue(intRow, 4)
                                                        'Copiando los hijos del detalle de la CD en el detalle DI pero primero llevandome el hijo del detalle de la CD hacia la DI
                                                        'Padre
                                                        strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl + 1, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                            & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int003 = " & intTbl.ToString _
                                                            + " ORDER BY int002"
                                                        ' Lists the active row's children by int003, sorted
                                                        ' by int002, as in the selection path.
                                                        If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(4), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                            Try
                                                                ' As in the selection path, when MoveFirst returns
                                                                ' False the children are skipped silently and only
                                                                ' the parent is copied.
                                                                If cnn.MoveFirst(rst(4)) Then
                                                                    Do While rst(4).EOF = False
                                                                        ' Each listed child's int002 selects both the linked
                                                                        ' items to copy and the child row that is re-read
                                                                        ' below.
                                                                        intTblHijo = rst(4).Fields("int002").Value
                                                                        If E300CopOle(frm, intInd + 1, intTblHijo) Then
                                                                        End If
                                                                        'Hijo
                                                                        strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl + 1, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                                            & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int002 = " & intTblHijo.ToString
                                                                        ' Reopens rst(3) for each child. Its Finally closes
                                                                        ' it before the next MoveNext.
                                                                        If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(3), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                            Try
                                                                                If rst(3).BOF = False And rst(3).EOF = False Then
                                                                                    If cnn.AddNew(rst(2)) Then
                                                                                        For Each fld As ADODB.Field In rst(3).Fields
                                                                                            rst(2).Fields(fld.Name).Value = rst(3).Fields(fld.Name).Value
                                                                                        Next
                                                                                        ' Child copies get intTool plus Work_ID in tin000,
                                                                                        ' like every other copy in this function.
                                                                                        rst(2).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                                                        If cnn.Update(rst(2)) Then
                                                                                        Else
                                                                                            Log(21, cnn.Exception, EventLogEntryType.Warning)
                                                                                            cnn.CancelUpdate(rst(2))
                                                                                            Return False
                                                                                        End If
                                                                                    Else
                                                                                        Log(22, cnn.Exception, EventLogEntryType.Warning)
                                                                                        Return False
                                                                                    End If
                                                                                End If
                                                                            Catch ex As Exception
                                                                                Log(23, ex.Message, EventLogEntryType.Error)
                                                                                Return False
                                                                            Finally
                                                                                cnn.Close(rst(3))
                                                                            End Try
                                                                        Else
                                                                            Log(24, cnn.Exception, EventLogEntryType.Warning)
                                                                            Return False
                                                                        End If
                                                                        ' Moves to the next child in int002 order. The loop
                                                                        ' ends at EOF.
                                                                        rst(4).MoveNext()
                                                                    Loop
                                                                End If
                                                            Catch ex As Exception
                                                                Log(25, ex.Message, EventLogEntryType.Error)
                                                                Return False
                                                            Finally
                                                                ' Closes the child list before the parent copy below
                                                                ' opens rst(1).
                                                                cnn.Close(rst(4))
                                                            End Try
                                                        Else
                                                            Log(26, cnn.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                        'copiando padre
                                                        If E300CopOle(frm, intInd, intTbl) Then
                                                        End If
                                                        'copiando hijo
                                                        strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                            & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int002 = " & intTbl.ToString
                                                        ' Parent copy for the active row, done after all its
                                                        ' children. A failure here returns False with the
                                                        ' children already written.
                                                        If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(1), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                            Try
                                                                If rst(1).BOF = False And rst(1).EOF = False Then
                                                                    If cnn.AddNew(rst(0)) Then
                                                                        For Each fld As ADODB.Field In rst(1).Fields
                                                                            rst(0).Fields(fld.Name).Value = rst(1).Fields(fld.Name).Value
                                                                        Next
                                                                        ' The parent copy keeps its int002, which its child
                                                                        ' copies still refer to through int003.
                                                                        rst(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                                        If cnn.Update(rst(0)) Then
                                                                        Else
                                                                            Log(27, cnn.Exception, EventLogEntryType.Warning)
                                                                            cnn.CancelUpdate(rst(0))
                                                                            Return False
                                                                        End If
                                                                    Else
                                                                        Log(28, cnn.Exception, EventLogEntryType.Warning)
                                                                        Return False
                                                                    End If
                                                                End If
                                                            Catch ex As Exception
                                                                Log(29, ex.Message, EventLogEntryType.Error)
                                                                Return False
                                                            Finally
                                                                cnn.Close(rst(1))
                                                            End Try
                                                        Else
                                                            Log(30, cnn.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                    End If
                                                End If
                                            Catch ex As Exception
                                                Log(31, ex.Message, EventLogEntryType.Error)
                                                Return False
                                            Finally
                                                ' Closes the child target after every exit from its
                                                ' Try. rst(0) is closed afterwards by the outer
                                                ' Finally.
                                                cnn.Close(rst(2))
                                            End Try
                                        Else
                                            Log(32, cnn.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    Catch ex As Exception
                                        ' Catches anything thrown outside the rst(2) block, such
                                        ' as a failure before the child table was opened.
                                        Log(33, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        cnn.Close(rst(0))
                                    End Try
                                Else
                                    ' The parent table did not open, so the child table is never
                                    ' opened either.
                                    Log(34, cnn.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End With
                        ' Odd index on E410F selects the second grid. Its rows are copied alone,
                        ' with no child step, the same way as E310F's first grid but with log
                        ' codes 35 to 44.
                        Case 1
                            ' FpSpread2 is cast late-bound, like the first grid. Its active row
                            ' and column come from its own first sheet.
                            With CType(.FpSpread2, FarPoint.Win.Spread.FpSpread)
                                Dim intRow As Integer = .Sheets(0).ActiveRowIndex
                                Dim intCol As Integer = .Sheets(0).ActiveColumnIndex
                                Dim intTbl As Integer 'valor en la grilla
                                Dim intLoopRow As Integer 'recorrido por las filas seleccionadas

                                ' GridArray_Get gets the odd index and the second grid's active
                                ' column here, so lngTbl is whatever table the form maps to that
                                ' grid.
                                frm.Frm.GridArray_Get(intInd, intCol, tpl)
                                Dim strQ As String = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl, "0000"))
                                ' Target for the second grid's copies. It stays open over all
                                ' picked rows.
                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(0), strQ, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                    Try
                                        'procesando las filas seleccionadas
                                        If .Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
                                            ' Selections are taken from FpSpread2's sheet, not
                                            ' from the first grid's, and overlapping blocks again
                                            ' copy a row twice.
                                            For Each CR As FarPoint.Win.Spread.Model.CellRange In .Sheets(0).GetSelections
                                                For intLoopRow = 0 To CR.RowCount - 1
                                                    If CR.Row + intLoopRow < .Sheets(0).RowCount Then
                                                        ' Column 4 of the second grid holds the record
                                                        ' number matched against int002.
                                                        intTbl = .Sheets(0).GetValue(CR.Row + intLoopRow, 4)
                                                        'copiando padre
                                                        If E300CopOle(frm, intInd, intTbl) Then
                                                        End If
                                                        'copiando hijo
                                                        strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                            & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int002 = " & intTbl.ToString
                                                        ' Reads the one source row for this record number
                                                        ' from the second grid's table.
                                                        If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(1), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                            Try
                                                                ' Only the first matching row is copied. No match
                                                                ' moves on without error.
                                                                If rst(1).BOF = False And rst(1).EOF = False Then
                                                                    If cnn.AddNew(rst(0)) Then
                                                                        For Each fld As ADODB.Field In rst(1).Fields
                                                                            rst(0).Fields(fld.Name).Value = rst(1).Fields(fld.Name).Value
                                                                        Next
                                                                        ' Same tin000 rule: intTool plus Work_ID replaces
                                                                        ' the value that was read.
                                                                        rst(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                                        If cnn.Update(rst(0)) Then
                                                                        Else
                                                                            Log(35, cnn.Exception, EventLogEntryType.Warning)
                                                                            cnn.CancelUpdate(rst(0))
                                                                            Return False
                                                                        End If
                                                                    Else
                                                                        Log(36, cnn.Exception, EventLogEntryType.Warning)
                                                                        Return False
                                                                    End If
                                                                End If
                                                            Catch ex As Exception
                                                                Log(37, ex.Message, EventLogEntryType.Error)
                                                                Return False
                                                            Finally
                                                                ' Frees rst(1) for the next picked row of the second
                                                                ' grid.
                                                                cnn.Close(rst(1))
                                                            End Try
                                                        Else
                                                            Log(38, cnn.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                    End If
                                                Next intLoopRow
                                            Next
                                            'copiando de la fila activa
                                        Else
                                            ' Active-row path for the second grid. It is skipped
                                            ' when the sheet is empty or the active row is past
                                            ' the last row.
                                            If intRow < .Sheets(0).RowCount Then
                                                ' Record number from column 4 of the second grid's
                                                ' active row.
                                                intTbl = .Sheets(0).GetValue(intRow, 4)
                                                'copiando padre
                                                If E300CopOle(frm, intInd, intTbl) Then
                                                End If
                                                'copiando hijo
                                                strQ = SQL_SELECT_FROM("t_" & VB6.Format(tpl.lngTbl, "0000")) + " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID _
                                                    & " AND tin001 = " & tpl.bytKub & " AND int001 = " & tpl.lngRec & " AND int002 = " & intTbl.ToString
                                                ' Single-row copy of the active row of the second
                                                ' grid, logged with codes 39 to 42.
                                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rst(1), strQ, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                    Try
                                                        If rst(1).BOF = False And rst(1).EOF = False Then
                                                            If cnn.AddNew(rst(0)) Then
                                                                For Each fld As ADODB.Field In rst(1).Fields
                                                                    rst(0).Fields(fld.Name).Value = rst(1).Fields(fld.Name).Value
                                                                Next
                                                                ' The copy's tin000 becomes intTool plus Work_ID.
                                                                ' All other columns keep their source values.
                                                                rst(0).Fields("tin000").Value = frm.intTool + My.Settings.Work_ID
                                                                If cnn.Update(rst(0)) Then
                                                                Else
                                                                    Log(39, cnn.Exception, EventLogEntryType.Warning)
                                                                    cnn.CancelUpdate(rst(0))
                                                                    Return False
                                                                End If
                                                            Else
                                                                Log(40, cnn.Exception, EventLogEntryType.Warning)
                                                                Return False
                                                            End If
                                                        End If
                                                    Catch ex As Exception
                                                        Log(41, ex.Message, EventLogEntryType.Error)
                                                        Return False
                                                    Finally
                                                        cnn.Close(rst(1))
                                                    End Try
                                                Else
                                                    Log(42, cnn.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' Catches anything the inner Try blocks did not, such as a
                                        ' non-numeric column-4 value, and ends with False.
                                        Log(43, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        ' Closes the second grid's target table on every exit,
                                        ' after any inner Finally.
                                        cnn.Close(rst(0))
                                    End Try
                                Else
                                    Log(44, cnn.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End With
                    End Select
            End Select
        End With

        ' Reached when no step returned False, including the cases where no branch ran or no row
        ' was picked.
        Return True

    End Function

End Module
