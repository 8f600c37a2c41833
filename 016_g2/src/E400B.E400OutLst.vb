' For each field listed in TempTable, this code finds the worksheet row named by that field's
' "Last" entry and works on each wrapped cell of the field in that row. It measures the height the
' text needs by unmerging the cell, enlarging the font and autofitting the row. It rounds that
' height up to a multiple of a unit height from AutoTable and keeps it below Excel's 409-point row
' limit. It then restores the row height, the merge and the font. When the text needs more height
' than the row and its merged rows above give, it folds rows above into the field and counts each
' fold in AutoTable. TempTable is used up as the loop runs: each pass deletes the rows of the
' field it handled.
Partial Module E400B
    ''' <summary>
    ''' Returns True once every field is handled. If an exception occurs, it logs the message,
    ''' copies it into strException and returns False. It also returns False as soon as any call to
    ''' E400OutAutoFont fails. intPch is set to -1 when at least one row is folded and is never
    ''' cleared here, so the caller must reset it. intPou picks which "cell" unit-height entry in
    ''' AutoTable applies.
    ''' </summary>
    Public Function E400OutLst(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object,
                               ByRef wRangeExcel As Object,
                               ByRef AutoTable As DataTable, ByRef TempTable As DataTable,
                               ByRef intPou As Short, ByRef intPch As Short, ByRef intPpr As Short,
                               ByRef lngEndCou As Integer, ByRef strException As String) As Boolean

        Try
            Dim bytKub As Byte
            Dim intTxtAut As Short
            Dim lngFie As Integer
            Dim lngMID As Integer
            Dim lngRec As Integer
            Dim lngLinCou As Integer
            Dim lngTbl As Integer
            Dim rowAutoFil As DataRow
            ' Rows.Find with an array of key values works only if AutoTable has a seven-column
            ' primary key, so these seven values must follow that key's column order.
            Dim strKey(6) As Object
            Dim intSizFon As Single
            Dim bytRowFlg As Short
            Dim lngAutoCou As Integer
            Dim lngColWidth2 As Integer
            Dim lngRowHeight2 As Integer
            Dim lngCol As Integer
            Dim lngRow As Integer
            Dim lngSize As Integer
            Dim lngCol2 As Integer
            Dim lngRow2 As Integer
            Dim curSetMer As Single
            Dim curRowHeight As Single
            Dim sngAutRowHei As Single
            Dim sngAutColWid As Single
            Dim fltRow As Single
            Dim sngCelHei As Single
            Dim curColWidth As Single
            Dim strDiv As String
            Dim varOutDat As Object
            ' Starts as an empty string and is reassigned only from a merged range. The text-split
            ' branch checks Len(varOrgDat), and that branch can only be reached on the merged
            ' path.
            Dim varOrgDat As Object = ""
            Dim rowFirst As DataRowView
            Dim rowTemp As DataRowView
            Dim rowWrkAut As DataRow
            Dim rowStart As DataRowView
            Dim rowDel As DataRowView

            lngRow = 0
            fltRow = 0

            ' The loop ends when TempTable runs out of rows, or when a pass finds no "Last" row
            ' with a positive row number; that case falls to the Clear at the Else.
            Do While TempTable.Rows.Count > 0

                ' Each pass takes one "Last" row and deletes every row of that field.
                For Each rowFirst In TempTable.DefaultView
                    ' The first "Last" row in view order fixes the field key and the target sheet
                    ' row, taken from lngDat. The row is deleted and the For exits at once, so the
                    ' view is not enumerated further after it changes.
                    If rowFirst.Row("strTxt") = "Last" Then
                        lngMID = rowFirst.Row("lngMID")
                        bytKub = rowFirst.Row("bytKub")
                        lngTbl = rowFirst.Row("lngTbl")
                        lngRec = rowFirst.Row("lngRec")
                        lngFie = rowFirst.Row("lngFie")

                        ' Tables 50 and 51 are treated as one field. The matching below accepts
                        ' rows under either number, while lngTbl itself now holds 50.
                        Select Case lngTbl
                            Case 50, 51
                                lngTbl = 50
                        End Select

                        lngRow = rowFirst.Row("lngDat")
                        rowFirst.Row.Delete()
                        Exit For
                    End If
                Next
                ' The "Rows" row is kept per block with field id 0 (E400OutSub), so it is matched on
                ' the block's table and stays for the block's other fields.
                lngLinCou = 0
                For Each rowFirst In TempTable.DefaultView
                    ' If several "Rows" entries match, the last one wins. lngLinCou stays 0 when
                    ' none matches, and a value of 1 or less turns off the row folding further
                    ' down.
                    If rowFirst.Row("strTxt") = "Rows" AndAlso lngMID = rowFirst.Row("lngMID") And bytKub = rowFirst.Row("bytKub") And lngTbl = rowFirst.Row("lngTbl") Then
                        lngLinCou = rowFirst.Row("lngDat")
                    End If
                Next

                ' A value of 0 means no "Last" row was found in this pass, or its lngDat was 0.
                ' The remaining rows are then discarded and the loop ends.
                If lngRow > 0 Then

                    For Each rowTemp In TempTable.DefaultView

                        bytRowFlg = 0
                        Select Case lngTbl
                            Case 50, 51
                                ' A matching row belongs to the current field, and its lngDat
                                ' gives one sheet column for that field in row lngRow.
                                If lngMID = rowTemp.Row("lngMID") And
                                   bytKub = rowTemp.Row("bytKub") And
                                   50 = rowTemp.Row("lngTbl") And
                                   lngRec = rowTemp.Row("lngRec") And
                                   lngFie = rowTemp.Row("lngFie") Then
                                    bytRowFlg = -1
                                ElseIf lngMID = rowTemp.Row("lngMID") And
                                       bytKub = rowTemp.Row("bytKub") And
                                       51 = rowTemp.Row("lngTbl") And
                                       lngRec = rowTemp.Row("lngRec") And
                                       lngFie = rowTemp.Row("lngFie") Then
                                    bytRowFlg = -1
                                End If
                            Case Else
                                If lngMID = rowTemp.Row("lngMID") And
                                    bytKub = rowTemp.Row("bytKub") And
                                    lngTbl = rowTemp.Row("lngTbl") And
                                    lngRec = rowTemp.Row("lngRec") And
                                    lngFie = rowTemp.Row("lngFie") Then
                                    bytRowFlg = -1
                                End If
                        End Select

                        ' Only cells with WrapText set are measured; other cells of the field are
                        ' left as they are.
                        If bytRowFlg = -1 AndAlso fltRow > -1 Then
                            lngCol = rowTemp.Row("lngDat")

                            If wSheetExcel.Cells(lngRow, lngCol).WrapText = True Then

                                ' The original font size is kept in intSizFon. The enlarged size
                                ' makes the autofit height include spare room, and the original
                                ' size is put back after measuring.
                                intSizFon = wSheetExcel.Cells(lngRow, lngCol).Font.Size
                                wSheetExcel.Cells(lngRow, lngCol).Font.Size = intSizFon + My.Settings.S100F_Print_Margin_line

                                lngSize = 0
                                ' The merge is walked upward from lngRow, so lngRow is taken to be
                                ' the bottom row of the merge. For a merge over rows 8 to 10 with
                                ' lngRow 10, heights of rows 10, 9 and 8 are added and lngSize
                                ' ends at 3. sngAutRowHei then holds only the height of rows 8 and
                                ' 9.
                                If wSheetExcel.Cells(lngRow, lngCol).MergeCells = True Then
                                    strDiv = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Address

                                    curRowHeight = 0
                                    lngRow2 = lngRow
                                    Do While wSheetExcel.Cells(lngRow2, lngCol).MergeArea.Address = strDiv
                                        curRowHeight = curRowHeight + wSheetExcel.Rows(lngRow2).RowHeight
                                        lngRow2 = lngRow2 - 1
                                        If lngRow2 = 0 Then Exit Do
                                        lngSize = lngSize + 1
                                        If wSheetExcel.Cells(lngRow2, lngCol).MergeCells = False Then Exit Do
                                    Loop
                                    sngAutRowHei = curRowHeight - wSheetExcel.Rows(lngRow).RowHeight
                                    curRowHeight = wSheetExcel.Rows(lngRow).RowHeight

                                    curColWidth = 0
                                    lngCol2 = lngCol
                                    ' Widths are summed rightward from lngCol while the same merge
                                    ' area continues. sngAutColWid ends up as the width of the
                                    ' merged columns to the right of lngCol.
                                    Do While wSheetExcel.Cells(lngRow, lngCol2).MergeArea.Address = strDiv
                                        curColWidth = curColWidth + wSheetExcel.Columns(lngCol2).ColumnWidth
                                        lngCol2 = lngCol2 + 1
                                        If wSheetExcel.Cells(lngRow, lngCol2).MergeCells = False Then Exit Do
                                    Loop
                                    sngAutColWid = curColWidth - wSheetExcel.Columns(lngCol).ColumnWidth
                                    curColWidth = wSheetExcel.Columns(lngCol).ColumnWidth

                                    ' The merge area's value sits in its top-left cell. For an
                                    ' address like "$B$8:$D$10", the part before the colon is
                                    ' "$B$8". After unmerging, the value is written into the
                                    ' measured cell and that column is widened to the full merge
                                    ' width, so autofit wraps at the same width the merged cell
                                    ' had.
                                    varOrgDat = wSheetExcel.Range(Left(strDiv, InStr(strDiv, ":") - 1)).Value
                                    wSheetExcel.Cells(lngRow, lngCol).MergeCells = False
                                    wSheetExcel.Cells(lngRow, lngCol).WrapText = True
                                    wSheetExcel.Cells(lngRow, lngCol).Value = varOrgDat
                                    wSheetExcel.Columns(lngCol).ColumnWidth = curColWidth + sngAutColWid
                                Else
                                    strDiv = ""
                                    curRowHeight = wSheetExcel.Rows(lngRow).RowHeight
                                    sngAutRowHei = 0
                                    curColWidth = wSheetExcel.Columns(lngCol).ColumnWidth
                                    sngAutColWid = 0
                                End If

                                ' AutoFit measures the height the wrapped text needs. An empty
                                ' cell simply keeps the height of the row plus the merged rows
                                ' above it.
                                If Len(wSheetExcel.Cells(lngRow, lngCol).Value) > 0 Then
                                    wSheetExcel.Rows(lngRow).AutoFit()
                                    fltRow = wSheetExcel.Rows(lngRow).RowHeight
                                Else
                                    fltRow = curRowHeight + sngAutRowHei
                                End If

                                strKey(0) = lngMID
                                strKey(1) = bytKub
                                strKey(2) = lngTbl
                                strKey(3) = lngRec
                                strKey(4) = lngFie
                                strKey(5) = "cell"
                                strKey(6) = intPou.ToString

                                ' sngCelHei is the unit height for intPou and is 0 when there is
                                ' no "cell" entry. It is also passed to E400OutAutoFont.
                                rowAutoFil = AutoTable.Rows.Find(strKey)
                                If rowAutoFil Is Nothing Then
                                    sngCelHei = 0
                                Else
                                    sngCelHei = rowAutoFil("lngDat")
                                End If

                                lngColWidth2 = lngCol
                                lngRowHeight2 = lngRow

                                ' 409 points is Excel's largest row height, so a measured height
                                ' at or above it means the text did not fit in a single row.
                                If fltRow >= 409 Then
                                    ' With more than one merged row, the text is split in two. The
                                    ' first part is checked against the height of the rows above.
                                    ' The rest is written into the same cell and checked against
                                    ' 409. Each overflow goes to E400OutAutoFont with its limit in
                                    ' curSetMer.
                                    If lngSize > 1 Then
                                        If Len(varOrgDat) > 0 Then
                                            ' The text is split in proportion to the merged height
                                            ' above this row. With 100 characters, 60 pt above and
                                            ' 40 pt in this row, the ratio is 0.6. The first part
                                            ' is Left 61 and the rest is Mid from character 62.
                                            varOutDat = Left(CStr(varOrgDat), CInt(Int(Len(varOrgDat) * (sngAutRowHei / (sngAutRowHei + curRowHeight))) + 1))
                                            wSheetExcel.Cells(lngRow, lngCol).Value = varOutDat
                                            wSheetExcel.Rows(lngRow).AutoFit()
                                            fltRow = wSheetExcel.Rows(lngRow).RowHeight
                                            If fltRow >= sngAutRowHei Then
                                                curSetMer = sngAutRowHei
                                                If E400OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, fltRow, sngCelHei, curSetMer, intSizFon,
                                                        lngColWidth2, lngRowHeight2, strException) = False Then
                                                    Return False
                                                End If
                                            End If

                                            varOutDat = Mid(CStr(varOrgDat), CInt(Int(Len(varOrgDat) * (sngAutRowHei / (sngAutRowHei + curRowHeight)))) + 2)
                                            wSheetExcel.Cells(lngRow, lngCol).Value = varOutDat
                                            wSheetExcel.Rows(lngRow).AutoFit()
                                            fltRow = wSheetExcel.Rows(lngRow).RowHeight

                                            If fltRow >= 409 Then
                                                curSetMer = 409
                                                If E400OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, fltRow, sngCelHei, curSetMer, intSizFon,
                                                        lngColWidth2, lngRowHeight2, strException) = False Then
                                                    Return False
                                                End If
                                            End If
                                        End If
                                    Else
                                        curSetMer = 409
                                        If E400OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, fltRow, sngCelHei, curSetMer, intSizFon,
                                                lngColWidth2, lngRowHeight2, strException) = False Then
                                            Return False
                                        End If
                                    End If
                                End If

                                ' Rounds the height up to whole units. With sngCelHei 15 and
                                ' fltRow 100, 100 Mod 15 is 10, so the height becomes (6 + 1) * 15
                                ' = 105. An exact multiple such as 90 stays 90.
                                If fltRow Mod sngCelHei > 0 Then
                                    fltRow = (fltRow \ sngCelHei + 1) * sngCelHei
                                Else
                                    fltRow = (fltRow \ sngCelHei) * sngCelHei
                                End If
                                ' Steps down one unit at a time until the height is below 409. For
                                ' example, 420 with a unit of 15 becomes 405.
                                Do While fltRow >= 409
                                    fltRow = fltRow - sngCelHei
                                Loop

                                ' The measured need is kept in fltRow, while the sheet gets its
                                ' original row height back.
                                wSheetExcel.Rows(lngRow).RowHeight = curRowHeight
                                ' The column width is reset before re-merging. The cell is cleared
                                ' so the merge does not have to combine two values. Then the
                                ' original text is written back and the whole merge area gets the
                                ' original font size.
                                If Len(strDiv) <> 0 Then
                                    wSheetExcel.Columns(lngCol).ColumnWidth = curColWidth
                                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                    wSheetExcel.Range(strDiv).Merge(False)
                                    wSheetExcel.Cells(lngRow, lngCol).Value = varOrgDat
                                    wSheetExcel.Cells(lngRow, lngCol).MergeArea.Font.Size = intSizFon
                                Else
                                    wSheetExcel.Cells(lngRow, lngCol).Font.Size = intSizFon
                                End If

                                ' Folding starts only when the rounded need is more than the
                                ' height the field already has, meaning its own row plus the
                                ' merged rows above it.
                                If curRowHeight + sngAutRowHei < fltRow Then
                                    Dim fltRowNed As Single = fltRow
                                    ' From here fltRow holds the height the field currently has,
                                    ' and fltRowNed holds the height it needs.
                                    fltRow = wSheetExcel.Rows(lngRow).RowHeight

                                    ' Each pass folds one more row above into the cell, until
                                    ' fltRow reaches the needed height. The loop also stops when
                                    ' only one line is left or when intTxtAut is already set.
                                    Do While fltRow < fltRowNed
                                        ' A block with one line left has no row above it to fold,
                                        ' so the loop stops.
                                        If lngLinCou > 1 Then
                                            ' After intTxtAut is set by a merge fold, later passes
                                            ' stop at once. This also holds for later fields,
                                            ' because intTxtAut is never reset in this function.
                                            If intTxtAut = 0 Then
                                                strKey(0) = lngMID
                                                strKey(1) = bytKub
                                                strKey(2) = lngTbl
                                                strKey(3) = lngRec
                                                strKey(4) = lngFie
                                                ' The "Size"/"New" entry counts how many rows have
                                                ' been folded for this field. It is created with 1
                                                ' on the first fold and incremented in place after
                                                ' that.
                                                strKey(5) = "Size"
                                                strKey(6) = "New"
                                                rowAutoFil = AutoTable.Rows.Find(strKey)
                                                If rowAutoFil Is Nothing Then
                                                    lngAutoCou = 0
                                                Else
                                                    lngAutoCou = rowAutoFil("lngDat")
                                                End If
                                                lngAutoCou = lngAutoCou + 1

                                                If rowAutoFil Is Nothing Then
                                                    rowWrkAut = AutoTable.NewRow()
                                                    rowWrkAut("lngMID") = lngMID
                                                    rowWrkAut("bytKub") = bytKub
                                                    rowWrkAut("lngTbl") = lngTbl
                                                    rowWrkAut("lngRec") = lngRec
                                                    rowWrkAut("lngFie") = lngFie
                                                    rowWrkAut("strTx0") = "Size"
                                                    rowWrkAut("strTx1") = "New"
                                                    rowWrkAut("lngDat") = lngAutoCou
                                                    AutoTable.Rows.Add(rowWrkAut)
                                                Else
                                                    rowAutoFil.BeginEdit()
                                                    rowAutoFil("lngDat") = lngAutoCou
                                                    rowAutoFil.EndEdit()
                                                End If

                                                ' If the two row heights together would exceed 409,
                                                ' the height cannot be moved into one row. The
                                                ' field's cells are merged with the row above
                                                ' instead. Otherwise, the row above takes this row's
                                                ' height.
                                                If wSheetExcel.Rows(lngRow - 1).RowHeight +
                                                    wSheetExcel.Rows(lngRow).RowHeight > 409.0F Then

                                                    intTxtAut = -1

                                                    For Each rowStart In TempTable.DefaultView
                                                        bytRowFlg = 0
                                                        Select Case lngTbl
                                                            Case 50, 51
                                                                If lngMID = rowStart.Row("lngMID") And
                                                                    bytKub = rowStart.Row("bytKub") And
                                                                    50 = rowStart.Row("lngTbl") And
                                                                    lngRec = rowStart.Row("lngRec") And
                                                                    lngFie = rowStart.Row("lngFie") Then
                                                                    bytRowFlg = -1
                                                                ElseIf lngMID = rowStart.Row("lngMID") And
                                                                       bytKub = rowStart.Row("bytKub") And
                                                                       51 = rowStart.Row("lngTbl") And
                                                                       lngRec = rowStart.Row("lngRec") And
                                                                       lngFie = rowStart.Row("lngFie") Then
                                                                    bytRowFlg = -1
                                                                End If
                                                            Case Else
                                                                If lngMID = rowStart.Row("lngMID") And
                                                                   bytKub = rowStart.Row("bytKub") And
                                                                   lngTbl = rowStart.Row("lngTbl") And
                                                                   lngRec = rowStart.Row("lngRec") And
                                                                   lngFie = rowStart.Row("lngFie") Then
                                                                    bytRowFlg = -1
                                                                End If
                                                        End Select

                                                        If bytRowFlg = -1 Then
                                                            ' For the measured column, the cell is cleared
                                                            ' before merging so the text in the row above is the
                                                            ' value that survives. The height of that row is
                                                            ' then added to the available height.
                                                            If lngCol = rowStart.Row("lngDat") Then
                                                                wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                wSheetExcel.Range(wSheetExcel.Cells(lngRow - 1, lngCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                fltRow = fltRow + wSheetExcel.Rows(lngRow - 1).RowHeight
                                                            Else
                                                                ' For the field's other columns, the merge is
                                                                ' skipped when the cell already shares a merge area
                                                                ' with the cell above it, so a column is merged
                                                                ' upward only once.
                                                                If wSheetExcel.Cells(lngRow, rowStart.Row("lngDat")).MergeCells = True Then
                                                                    If wSheetExcel.Cells(lngRow, rowStart.Row("lngDat")).MergeArea.Address =
                                                                        wSheetExcel.Cells(lngRow - 1, rowStart.Row("lngDat")).MergeArea.Address Then
                                                                    Else
                                                                        wSheetExcel.Cells(lngRow, rowStart.Row("lngDat")).Value = ""
                                                                        wSheetExcel.Range(wSheetExcel.Cells(lngRow - 1, rowStart.Row("lngDat")),
                                                                                wSheetExcel.Cells(lngRow, rowStart.Row("lngDat"))).Merge()
                                                                    End If
                                                                Else
                                                                    wSheetExcel.Cells(lngRow, rowStart.Row("lngDat")).Value = ""
                                                                    wSheetExcel.Range(wSheetExcel.Cells(lngRow - 1, rowStart.Row("lngDat")),
                                                                            wSheetExcel.Cells(lngRow, rowStart.Row("lngDat"))).Merge()
                                                                End If
                                                            End If
                                                        End If
                                                    Next

                                                Else
                                                    ' With rows of 20 and 15 points, the row above
                                                    ' becomes 35 points, this row is hidden at 0, and 35
                                                    ' points becomes the available height.
                                                    wSheetExcel.Rows(lngRow - 1).RowHeight = wSheetExcel.Rows(lngRow - 1).RowHeight + wSheetExcel.Rows(lngRow).RowHeight
                                                    wSheetExcel.Rows(lngRow).RowHeight = 0
                                                    fltRow = wSheetExcel.Rows(lngRow - 1).RowHeight
                                                End If

                                                ' Moving to the row above lets the next pass fold
                                                ' the row above that one. lngLinCou drops by one, so
                                                ' folding stays inside the block.
                                                lngRow = lngRow - 1
                                                lngLinCou = lngLinCou - 1
                                                intPch = -1
                                            Else
                                                Exit Do
                                            End If
                                        Else
                                            Exit Do
                                        End If
                                    Loop
                                    ' Cleared so the height of the merged rows above is not
                                    ' counted again in later cells of this row.
                                    sngAutRowHei = 0
                                End If
                            End If
                        End If
                    Next

                    ' Removes all of the field's rows so the next pass picks up another "Last"
                    ' entry. The match uses lngTbl after it was mapped, so for tables 50 and 51
                    ' only rows stored under 50 are matched here.
                    For Each rowDel In TempTable.DefaultView
                        If lngMID = rowDel.Row("lngMID") And
                           bytKub = rowDel.Row("bytKub") And
                           lngTbl = rowDel.Row("lngTbl") And
                           lngRec = rowDel.Row("lngRec") And
                           lngFie = rowDel.Row("lngFie") Then
                            rowDel.Row.Delete()
                        End If
                    Next
                Else
                    TempTable.Rows.Clear()
                    Exit Do
                End If
                ' Reset so that a pass which finds no "Last" row ends the loop through the Else
                ' branch.
                lngRow = 0
                fltRow = 0
            Loop

        Catch exLog As Exception

            ' Log level 1 with the Error entry type. The message is also returned through
            ' strException.
            Log(1, exLog.Message, EventLogEntryType.Error)
            strException = exLog.Message

            Return False

        End Try

        Return True

    End Function

End Module
