' Makes a wrapped worksheet cell tall enough for its text by letting Excel measure the height it
' needs, then moves that height from the rows at the bottom of the current block into the cell's
' row, so the block's total height stays the same. A merged cell is first unmerged and its column
' widened to the full merged width so AutoFit measures at the real width, then it is merged again
' with its text and original font size. The height moved per step comes from AutoTable, and whole
' records used up are added to lngDelNew and taken off PropertyArray(3). The new last usable row
' is stored in TempTable under "Last", and PropertyArray(1) = 1 instead folds a neighbouring
' column's width into the check column.
Partial Module E400B
    ''' <summary>
    ''' Returns True on success. If any worksheet or table call throws, it logs the message, copies
    ''' it into strException and returns False. It also changes PropertyArray(3), lngDelNew and
    ''' vntZen, which the caller sees afterwards.
    ''' </summary>
    Public Function E400OutSet(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef AfterTable As DataTable, ByRef AutoTable As DataTable, ByRef TempTable As DataTable, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef lngChkCol As Integer, ByRef lngChkRow As Integer, ByRef intPou As Short, ByRef intKou As Short, ByRef lngDelNew As Integer, ByRef vntZen As Object, ByRef strException As String) As Boolean
        Dim lngRow1 As Integer      'è¶³ã—: Rowä½ç½®
        Dim lngCol1 As Integer      'è¶³ã—: Colä½ç½®
        Dim strRng As String        'ã‚¨ãƒªã‚¢Text
        Dim RowHin As Single
        Dim RowHout As Single
        Dim RowHadd As Single
        Dim auR1 As Single

        Dim MaxHin As Single        'ã‚»ãƒ«é«˜ã•
        Dim MaxWin As Single        'ã‚»ãƒ«å¹…
        Dim MaxWout As Single       'ã‚»ãƒ«å¹…

        Dim strTxt(6) As Object

        Dim lngFrnRow As Integer
        Dim lngDst As Integer

        Dim lngCmtRow As Integer
        Dim auR2 As DataRow
        Dim vntCmt As Object
        Dim bytSiz As Single
        Dim intCol As Integer
        Dim intRow As Integer
        Dim intCnt As Integer

        Dim sT(5) As Object
        Dim sRow1 As DataRow
        Dim sRow2 As DataRow

        Try
            Select Case PropertyArray(1).lngDat
                Case 0
                    ' Only wrapped cells are measured. A cell that does not wrap is left untouched
                    ' and the function still returns True.
                    If wSheetExcel.Cells(lngChkRow, lngChkCol).WrapText = True Then
                        lngCmtRow = 0
                        lngDst = 0

                        bytSiz = wSheetExcel.Cells(lngChkRow, lngChkCol).Font.Size
                        ' The font is enlarged by a margin setting only while the height is
                        ' measured. Every path below sets it back to bytSiz.
                        wSheetExcel.Cells(lngChkRow, lngChkCol).Font.Size = bytSiz + My.Settings.S100F_Print_Margin_line

                        If wSheetExcel.Cells(lngChkRow, lngChkCol).MergeCells = True Then
                            strRng = wSheetExcel.Cells(lngChkRow, lngChkCol).MergeArea.Address
                            RowHin = 0
                            intRow = lngChkRow
                            ' Walks upward from the check row while the cell still belongs to the
                            ' same merge area, adding up row heights. It stops at the sheet's
                            ' first row or at an unmerged cell.
                            Do While wSheetExcel.Cells(intRow, lngChkCol).MergeArea.Address = strRng           'åŒä¸€åˆ—ã®ç›´ä¸Šã‚»ãƒ«ï¾ï½§ï½¯ï½¸
                                RowHin = RowHin + wSheetExcel.Rows(intRow).RowHeight
                                intRow = intRow - 1
                                If intRow = 0 Then Exit Do
                                If wSheetExcel.Cells(intRow, lngChkCol).MergeCells = False Then Exit Do
                            Loop
                            ' RowHadd is the height the merge area has above the check row. For
                            ' example, merged rows 3 to 5 at 15 points each, checked from row 5,
                            ' give a sum of 45, so RowHadd = 30 and RowHin = 15.
                            RowHadd = RowHin - wSheetExcel.Rows(lngChkRow).RowHeight
                            RowHin = wSheetExcel.Rows(lngChkRow).RowHeight

                            MaxWin = 0
                            intCol = lngChkCol
                            ' Same idea to the right: MaxWout becomes the width of the merged
                            ' columns beyond the check column.
                            Do While wSheetExcel.Cells(lngChkRow, intCol).MergeArea.Address = strRng
                                MaxWin = MaxWin + wSheetExcel.Columns(intCol).ColumnWidth
                                intCol = intCol + 1
                                If wSheetExcel.Cells(lngChkRow, intCol).MergeCells = False Then Exit Do
                            Loop
                            MaxWout = MaxWin - wSheetExcel.Columns(lngChkCol).ColumnWidth
                            MaxWin = wSheetExcel.Columns(lngChkCol).ColumnWidth

                            ' The text is read from the merge area's top-left cell, the part of
                            ' the address before the colon, such as "$B$3" from "$B$3:$D$5".
                            vntZen = wSheetExcel.Range(Left(strRng, InStr(strRng, ":") - 1)).Value
                            wSheetExcel.Cells(lngChkRow, lngChkCol).MergeCells = False
                            wSheetExcel.Cells(lngChkRow, lngChkCol).WrapText = True
                            wSheetExcel.Cells(lngChkRow, lngChkCol).Value = vntZen
                            ' Widening the single column to the full merged width lets AutoFit
                            ' wrap the text as it would wrap inside the merged area.
                            wSheetExcel.Columns(lngChkCol).ColumnWidth = MaxWin + MaxWout
                        Else
                            strRng = ""
                            RowHin = wSheetExcel.Rows(lngChkRow).RowHeight                        ' 1è¡Œã®é«˜ã• -> RowHin
                            RowHadd = 0
                            MaxWin = wSheetExcel.Columns(lngChkCol).ColumnWidth                        ' ï¾†ï¾ï½³æžš -> MaxWin
                            MaxWout = 0
                        End If

                        ' After AutoFit, RowHout is the height the check row needs to show all the
                        ' text at the enlarged font.
                        wSheetExcel.Rows(lngChkRow).AutoFit()                           ' è¡Œå¹…è‡ªå‹•èª¿æ•´
                        RowHout = wSheetExcel.Rows(lngChkRow).RowHeight                      ' 1è¡Œã®é«˜ã• -> RowHout

                        strTxt(0) = frm.lngMID
                        strTxt(1) = bytKub
                        ' Tables 50 and 51 share one AutoTable entry. The key's seven values must
                        ' match the table's primary key columns in order.
                        Select Case lngTbl
                            Case 50, 51
                                strTxt(2) = 50
                            Case Else
                                strTxt(2) = lngTbl
                        End Select
                        strTxt(3) = lngRec
                        strTxt(4) = lngFie
                        strTxt(5) = "cell"
                        strTxt(6) = intPou.ToString()
                        auR2 = AutoTable.Rows.Find(strTxt)

                        ' With no matching entry, the step size is 0, so the growth loop below
                        ' never runs.
                        If auR2 Is Nothing Then
                            auR1 = 0
                        Else
                            auR1 = auR2.Item("lngDat")
                        End If

                        lngCol1 = lngChkCol
                        lngRow1 = lngChkRow
                        If RowHout >= 409 Then
                            If intCnt > 0 Then
                                If Len(vntZen) > 0 Then
                                    vntCmt = Left(vntZen, Int(Len(vntZen) * (RowHadd / (RowHadd + RowHin))) + 1)
                                    wSheetExcel.Cells(lngChkRow, lngChkCol).Value = vntCmt
                                    wSheetExcel.Rows(lngChkRow).AutoFit()                           ' è¡Œå¹…è‡ªå‹•èª¿æ•´
                                    RowHout = wSheetExcel.Rows(lngChkRow).RowHeight
                                    If RowHout >= RowHadd Then
                                        MaxHin = RowHadd
                                        If Not E400OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, RowHout, auR1, MaxHin, bytSiz, lngCol1, lngRow1, strException) Then
                                            Return False
                                        End If
                                    End If
                                    vntCmt = Mid(vntZen, Int(Len(vntZen) * (RowHadd / (RowHadd + RowHin))) + 2)
                                    wSheetExcel.Cells(lngChkRow, lngChkCol).Value = vntCmt

                                    wSheetExcel.Rows(lngChkRow).AutoFit()                           ' è¡Œå¹…è‡ªå‹•èª¿æ•´
                                    RowHout = wSheetExcel.Rows(lngChkRow).RowHeight                      ' 1è¡Œã®é«˜ã• -> RowHout
                                    If RowHout >= 409 Then
                                        MaxHin = 409
                                        If Not E400OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, RowHout, auR1, MaxHin, bytSiz, lngCol1, lngRow1, strException) Then
                                            Return False
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ' 409 points is the largest row height Excel allows. The fitted height
                            ' is passed on with that cap.
                            MaxHin = 409
                            If Not E400OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, RowHout, auR1, MaxHin, bytSiz, lngCol1, lngRow1, strException) Then
                                Return False
                            End If
                        End If

                        ' The row first gets back its original height, clamped to 409, before any
                        ' growth is applied.
                        If RowHin > 409 Then RowHin = 409
                        wSheetExcel.Rows(lngChkRow).RowHeight = RowHin
                        If RowHin + RowHadd < RowHout Then
                            RowHin = auR1
                            ' lngFrnRow is the block's last row: start row + (PropertyArray(3) −
                            ' PropertyArray(2)) × PropertyArray(4) + PropertyArray(4) − 1. Rows
                            ' are taken from there upward.
                            lngFrnRow = wRangeExcel.Row + (PropertyArray(3).lngDat - PropertyArray(2).lngDat) * PropertyArray(4).lngDat + PropertyArray(4).lngDat - 1
                            lngDst = lngFrnRow
                            ' Each pass adds one auR1 step to the check row and removes the same
                            ' amount from the bottom rows. It stops once the text fits, no records
                            ' remain, the taken rows reach the check row, or another step would
                            ' pass 409.
                            Do While wSheetExcel.Rows(lngChkRow).RowHeight + RowHadd < RowHout And PropertyArray(3).lngDat > 0 And lngChkRow < lngDst And RowHin > 0
                                RowHin = auR1
                                If wSheetExcel.Rows(lngChkRow).RowHeight + RowHin <= 409 Then
                                    wSheetExcel.Rows(lngChkRow).RowHeight = wSheetExcel.Rows(lngChkRow).RowHeight + RowHin    '   å¢—åˆ†è¡Œã®é«˜ã•æ›´æ–°
                                Else
                                    Exit Do
                                End If

                                ' A bottom row shorter than the step is zeroed and the rest of the
                                ' step moves up a row. For example, with a step of 15, a bottom
                                ' row of 10 and the row above it at 13.5, the bottom row becomes 0
                                ' and the row above becomes 8.5.
                                Do While wSheetExcel.Rows(lngDst).RowHeight - RowHin < 0
                                    RowHin = RowHin - wSheetExcel.Rows(lngDst).RowHeight
                                    wSheetExcel.Rows(lngDst).RowHeight = 0
                                    lngDst = lngDst - 1                           ' å­è¡Œã®é«˜ã•ã‚’è¦ªè¡Œã«åŠ ç®—
                                Loop

                                ' A row that ends up exactly at 0 also counts as used up, so
                                ' lngDst moves past it.
                                If wSheetExcel.Rows(lngDst).RowHeight - RowHin > 0 Then
                                    wSheetExcel.Rows(lngDst).RowHeight = wSheetExcel.Rows(lngDst).RowHeight - RowHin
                                Else
                                    wSheetExcel.Rows(lngDst).RowHeight = 0
                                    lngDst = lngDst - 1
                                End If
                            Loop

                            If Not My.Settings.Q000F_CyuShi Then
                                ' The number of rows taken is turned into records by rounding half
                                ' up. With PropertyArray(4) = 3 and 4 rows taken, 4/3 + 0.5 =
                                ' 1.83, which gives 1 record.
                                lngDelNew += Int((lngFrnRow - lngDst) / PropertyArray(4).lngDat + 0.5)
                                If PropertyArray(3).lngDat > 0 Then
                                    PropertyArray(3).lngDat -= CInt(Int((lngFrnRow - lngDst) / PropertyArray(4).lngDat + 0.5))
                                End If
                                sT(0) = frm.lngMID
                                sT(1) = bytKub
                                sT(2) = lngTbl
                                sT(3) = lngRec
                                sT(4) = lngFie
                                sT(5) = "Last"
                                ' Adds or updates the "Last" row for this field so it holds
                                ' lngDst, the new last row in use. Unlike the AutoTable key, this
                                ' key uses lngTbl unchanged.
                                sRow1 = TempTable.Rows.Find(sT)
                                If sRow1 Is Nothing Then
                                    sRow2 = TempTable.NewRow
                                    sRow2.Item("lngMID") = frm.lngMID
                                    sRow2.Item("bytKub") = bytKub
                                    sRow2.Item("lngTbl") = lngTbl
                                    sRow2.Item("lngRec") = lngRec
                                    sRow2.Item("lngFie") = lngFie
                                    sRow2.Item("strTxt") = "Last"
                                    sRow2.Item("lngDat") = lngDst
                                    TempTable.Rows.Add(sRow2)
                                Else
                                    sRow1.BeginEdit()
                                    sRow1.Item("lngDat") = lngDst
                                    sRow1.EndEdit()
                                End If
                            End If

                                ' Puts the merged area back: original first-column width, cell
                                ' cleared before merging, then the text and original font size
                                ' restored across the merge area.
                                If Len(strRng) Then
                                    wSheetExcel.Columns(lngChkCol).ColumnWidth = MaxWin
                                    wSheetExcel.Cells(lngChkRow, lngChkCol).Value = ""
                                    wSheetExcel.Range(strRng).Merge(False)
                                    wSheetExcel.Cells(lngChkRow, lngChkCol).Value = vntZen
                                    wSheetExcel.Cells(lngChkRow, lngChkCol).MergeArea.Font.Size = bytSiz
                                Else
                                    wSheetExcel.Cells(lngChkRow, lngChkCol).Font.Size = bytSiz
                                End If
                        ElseIf Len(strRng) Then
                            wSheetExcel.Columns(lngChkCol).ColumnWidth = MaxWin
                            wSheetExcel.Cells(lngChkRow, lngChkCol).Value = ""
                            wSheetExcel.Range(strRng).Merge(False)
                            wSheetExcel.Cells(lngChkRow, lngChkCol).Value = vntZen
                            wSheetExcel.Cells(lngChkRow, lngChkCol).MergeArea.Font.Size = bytSiz
                        Else
                            wSheetExcel.Cells(lngChkRow, lngChkCol).Font.Size = bytSiz
                        End If
                    End If
                ' PropertyArray(1) = 1 adds the width of the column PropertyArray(4) places to the
                ' right onto the check column, then hides that column by setting its width to 0.
                Case 1
                    MaxWin = wSheetExcel.Columns(lngChkCol + PropertyArray(4).lngDat).ColumnWidth
                    wSheetExcel.Columns(lngChkCol).ColumnWidth = wSheetExcel.Columns(lngChkCol).ColumnWidth + MaxWin
                    wSheetExcel.Columns(lngChkCol + PropertyArray(4).lngDat).ColumnWidth = 0
            End Select

        Catch ex As Exception
            Call Log(1, ex.Message, EventLogEntryType.Error)    'ï¾—ï½´ï½¸ï¾è¾¼ã¿
            strException = ex.Message
            Return False
        End Try

        Return True
    End Function
End Module
