' Adjusts an Excel worksheet's layout around one check cell, in the mode given by
' PropertyArray(1).lngDat. In mode 0 a wrapped cell is grown to fit its text. A merged cell is
' first unmerged and widened to its merged width so that row AutoFit can measure it. Any extra
' height is taken from rows at the bottom of the output block. The count of block rows used up is
' added to lngDelNew and taken off PropertyArray(3).lngDat, and the last surviving row is saved in
' TempTable. In mode 1 a column to the right is folded into the check column and hidden.
Imports System.Data.SqlClient
Imports ADOX
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Imports ExcelCOM = Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.FileIO

Partial Module T000B
    ''' <summary>
    ''' Returns True on success; on any exception it logs the message, copies it into strException
    ''' and returns False. The sheet, the counters and TempTable are all changed in place.
    ''' </summary>
    Function T000OutSet(ByRef Q000F As Q000F, ByRef frm As T000F,
                        ByRef wSheetExcel As Object, ByRef wRangeExcel As Object,
                        ByRef AfterTable As DataTable, ByRef AutoTable As DataTable, ByRef TempTable As DataTable,
                        ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer,
                        ByRef lngChkCol As Integer, ByRef lngChkRow As Integer, ByRef lngDelNew As Integer,
                        ByRef vntZen As Object, ByRef strException As String) As Boolean
        Dim a_SHBTWK1(6) As Object
        Dim lngCell As Integer
        Dim lngCnt As Integer
        Dim lngEnd As Integer

        Dim sngHig As Single
        Dim sngWid As Single
        Dim sngHig1 As Single
        Dim sngHig2 As Single
        Dim sngTmp As Single
        Dim sngAdd As Single
        Dim strWrk2 As String
        Dim lngCol As Integer
        Dim lngRow As Integer
        Dim lngWrk As Integer

        Dim wRow_add As DataRow

        Dim wRow_SHBTWK2 As DataRow
        Dim a_SHBTWK2(5) As Object

        Try

            ' Mode 0 fits row height to wrapped text; mode 1 merges column widths; any other value
            ' changes nothing.
            Select Case PropertyArray(1).lngDat
                Case 0
                    With wSheetExcel
                        If (.Cells(lngChkRow, lngChkCol).WrapText = True) Then
                            lngWrk = 0
                            lngCell = 0
                            If (.Cells(lngChkRow, lngChkCol).MergeCells = True) Then
                                strWrk2 = .Cells(lngChkRow, lngChkCol).MergeArea.Address
                                sngHig1 = 0
                                lngRow = lngChkRow
                                ' Walks upward from the check row while each row's cell belongs to
                                ' the same merge area, summing row heights. It stops at row 1 or
                                ' at the first unmerged cell above.
                                Do While (.Cells(lngRow, lngChkCol).MergeArea.Address = strWrk2)
                                    sngHig1 = sngHig1 + .Rows(lngRow).RowHeight
                                    lngRow = lngRow - 1
                                    If lngRow = 0 Then
                                        Exit Do
                                    End If
                                    lngCnt = lngCnt + 1
                                    If (.Cells(lngRow, lngChkCol).MergeCells = False) Then
                                        Exit Do
                                    End If
                                Loop
                                ' sngHig is the height of the merged rows above the check row;
                                ' sngHig1 keeps the check row's own height so it can be restored
                                ' after AutoFit.
                                sngHig = sngHig1 - .Rows(lngChkRow).RowHeight
                                sngHig1 = .Rows(lngChkRow).RowHeight

                                sngHig2 = 0
                                lngCol = lngChkCol
                                ' Sums column widths rightward across the merge area; sngWid
                                ' becomes the width of the merged columns beyond the check column.
                                Do While (.Cells(lngChkRow, lngCol).MergeArea.Address = strWrk2)
                                    sngHig2 = sngHig2 + .Columns(lngCol).ColumnWidth
                                    lngCol = lngCol + 1
                                    If (.Cells(lngChkRow, lngCol).MergeCells = False) Then
                                        Exit Do
                                    End If
                                Loop
                                sngWid = sngHig2 - .Columns(lngChkCol).ColumnWidth
                                sngHig2 = .Columns(lngChkCol).ColumnWidth
                                ' The text lives in the merge area's top-left cell, whose address
                                ' is the part of the range address before the colon.
                                vntZen = .Range(Left(strWrk2, InStr(strWrk2, ":") - 1)).Value
                                ' Unmerges the area and widens the single column to the full
                                ' merged width, because Excel's row AutoFit ignores merged cells.
                                .Cells(lngChkRow, lngChkCol).MergeCells = False
                                .Cells(lngChkRow, lngChkCol).WrapText = True
                                .Cells(lngChkRow, lngChkCol).Value = vntZen
                                .Columns(lngChkCol).ColumnWidth = sngHig2 + sngWid
                            Else
                                strWrk2 = ""
                                sngHig1 = .Rows(lngChkRow).RowHeight
                                sngHig = 0

                                sngHig2 = .Columns(lngChkCol).ColumnWidth
                                sngWid = 0
                            End If
                            ' AutoFit is used only to measure the needed height into sngTmp; the
                            ' row is then set back to its old height, capped at Excel's 409-point
                            ' row maximum.
                            .Rows(lngChkRow).AutoFit()
                            sngTmp = .Rows(lngChkRow).RowHeight
                            If sngHig1 > 409 Then
                                sngHig1 = 409
                            End If
                            .Rows(lngChkRow).RowHeight = sngHig1
                            ' Extra height is needed only when the check row plus the merged rows
                            ' above it are still shorter than the measured height.
                            If (sngHig1 + sngHig < sngTmp) Then
                                sngAdd = .StandardHeight
                                sngHig1 = sngAdd
                                ' Last row of the output block. For example, block start row 5,
                                ' PropertyArray(3)=4, PropertyArray(2)=1, PropertyArray(4)=2 gives
                                ' 5 + 3*2 + 2 - 1 = 12.
                                lngEnd = wRangeExcel.Row + (PropertyArray(3).lngDat - PropertyArray(2).lngDat) * PropertyArray(4).lngDat + PropertyArray(4).lngDat - 1
                                lngCell = lngEnd
                                ' Each pass adds one standard row height to the check row, unless
                                ' that would pass 409. The same height is then taken from the
                                ' block's bottom rows, so the block's total height stays about the
                                ' same. The loop stops when the text fits, no groups remain, or
                                ' the taking reaches the check row.
                                Do While (.Rows(lngChkRow).RowHeight + sngHig < sngTmp And PropertyArray(3).lngDat > 0 And lngChkRow < lngCell)
                                    If (.Rows(lngChkRow).RowHeight + sngHig1 <= 409) Then
                                        .Rows(lngChkRow).RowHeight = .Rows(lngChkRow).RowHeight + sngHig1
                                    Else
                                        Exit Do
                                    End If
                                    ' Rows too short to give the whole amount are zeroed, their
                                    ' heights come off sngHig1, and lngCell moves up. The smaller
                                    ' sngHig1 is also used in later passes.
                                    Do While ((.Rows(lngCell).RowHeight - sngHig1) < 0)
                                        sngHig1 = sngHig1 - .Rows(lngCell).RowHeight
                                        .Rows(lngCell).RowHeight = 0
                                        lngCell = lngCell - 1
                                    Loop
                                    ' The remaining amount comes off lngCell; if that row reaches
                                    ' exactly zero, it counts as used up and lngCell moves up.
                                    If ((.Rows(lngCell).RowHeight - sngHig1) > 0) Then
                                        .Rows(lngCell).RowHeight = .Rows(lngCell).RowHeight - sngHig1
                                    Else
                                        .Rows(lngCell).RowHeight = 0
                                        lngCell = lngCell - 1
                                    End If
                                Loop
                                ' Rows used up, rounded to whole groups of PropertyArray(4) rows.
                                ' For example, lngEnd 20, lngCell 14 and group size 3 give Int(6/3
                                ' + 0.5) = 2.
                                lngDelNew = lngDelNew + Int((lngEnd - lngCell) / PropertyArray(4).lngDat + 0.5)
                                If PropertyArray(3).lngDat > 0 Then
                                    PropertyArray(3).lngDat = PropertyArray(3).lngDat - Int((lngEnd - lngCell) / PropertyArray(4).lngDat + 0.5)
                                End If

                                a_SHBTWK2(0) = 0
                                a_SHBTWK2(1) = bytKub
                                a_SHBTWK2(2) = lngTbl
                                a_SHBTWK2(3) = lngRec
                                a_SHBTWK2(4) = lngFie
                                a_SHBTWK2(5) = "Last"

                                ' Upserts the row keyed by 0, the four ids and "Last", storing the
                                ' lowest row still in use. Find with an array needs TempTable's
                                ' primary key on these six columns in this order.
                                wRow_SHBTWK2 = TempTable.Rows.Find(a_SHBTWK2)
                                If wRow_SHBTWK2 Is Nothing Then
                                    wRow_add = TempTable.NewRow
                                    wRow_add("lngMID") = 0
                                    wRow_add("bytKub") = bytKub
                                    wRow_add("lngTbl") = lngTbl
                                    wRow_add("lngRec") = lngRec
                                    wRow_add("lngFie") = lngFie
                                    wRow_add("strTxt") = "Last"
                                    wRow_add("lngDat") = lngCell
                                    TempTable.Rows.Add(wRow_add)
                                Else
                                    wRow_SHBTWK2.BeginEdit()
                                    wRow_SHBTWK2("lngDat") = lngCell
                                    wRow_SHBTWK2.EndEdit()
                                End If
                            End If
                            ' For a merged cell, restores the column width and re-merges the
                            ' original range. The cell is emptied first so that only the top-left
                            ' cell holds a value at merge time, and the text is then written back.
                            If (Len(strWrk2) <> 0) Then
                                .Columns(lngChkCol).ColumnWidth = sngHig2
                                .Cells(lngChkRow, lngChkCol).Value = ""
                                .Range(strWrk2).Merge(False)
                                .Cells(lngChkRow, lngChkCol).Value = vntZen
                            End If
                        End If
                    End With
                ' Adds the width of the column PropertyArray(4) places to the right to the check
                ' column, then hides that column with width zero.
                Case 1
                    With wSheetExcel
                        sngHig2 = .Columns(lngChkCol + PropertyArray(4).lngDat).ColumnWidth
                        .Columns(lngChkCol).ColumnWidth = .Columns(lngChkCol).ColumnWidth + sngHig2
                        .Columns(lngChkCol + PropertyArray(4).lngDat).ColumnWidth = 0
                    End With
            End Select

        Catch ex As Exception

            ' Errors are logged at level 1 and returned as a failed result rather than rethrown.
            Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True
    End Function

End Module
