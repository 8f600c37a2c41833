Option Strict Off
Option Explicit On

Imports ADODB
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports System.Math
Partial Module E300B

    ''' <summary>
    ''' Returns True on success and False on any failure, with the message in strException;
    ''' lngDelNew, vntZen and PropertyArray(3).lngDat are changed for the caller.
    ''' </summary>
    Public Function E300OutSet(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef AfterTable As DataTable, ByRef AutoTable As DataTable, ByRef TempTable As DataTable, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef lngChkCol As Integer, ByRef lngChkRow As Integer, ByRef intPou As Short, ByRef lngDelNew As Integer, ByRef vntZen As Object, ByRef strException As String) As Boolean

        Dim W As Object
        Dim W_size As Single
        Dim K1 As Integer
        Dim K2 As Integer
        Dim M As Integer
        Dim M1 As Integer
        Dim M2 As Integer
        Dim W_Height As Single
        Dim W_RowHeight As Single
        Dim W_ColWidth As Single
        Dim W_RangeAddress As String
        Dim Dr As DataRow
        Dim W_NewRow As DataRow
        Dim W_RowPos As Single
        Dim W_DatFindKey(6) As Object
        Dim W_LastFindKey(5) As Object
        Dim W_AutoExcelRow As DataRow
        Dim W_AutoExcelVal As Single
        Dim W_RowPos_W As Integer
        Dim W_CurCol As Integer
        Dim W_CurRowHeight As Single
        Dim W_ColumnWidth As Single
        Dim W_MargeRows As Integer

        Try

            ' Values other than 0 and 1 match no case, so nothing is changed and the function
            ' returns True.
            Select Case PropertyArray(1).lngDat

                Case 0

                    ' Only wrapped cells are measured; an unwrapped cell in case 0 leaves the
                    ' sheet untouched.
                    If wSheetExcel.Cells(lngChkRow, lngChkCol).WrapText = True Then
                        W_size = wSheetExcel.Cells(lngChkRow, lngChkCol).Font.Size
                        ' The font is enlarged before AutoFit so the fitted height keeps room for
                        ' the margin; W_size holds the original size, which is put back at the
                        ' end.
                        wSheetExcel.Cells(lngChkRow, lngChkCol).Font.Size = W_size + My.Settings.S100F_Print_Margin_line
                        W_MargeRows = 0

                        K2 = 0
                        M2 = 0

                        ' ↓ハマル = True 原因があるのか？はじめてハマッタ？
                        If wSheetExcel.Cells(lngChkRow, lngChkCol).MergeCells = True Then

                            ' Walks upward from the check row while the cell stays in the same
                            ' merge area, summing row heights. W_MargeRows counts each step above
                            ' the check row, so it is nonzero for any merged cell not on row 1.
                            W_RangeAddress = wSheetExcel.Cells(lngChkRow, lngChkCol).MergeArea.Address
                            W_Height = 0
                            W_RowPos_W = lngChkRow

                            Do While wSheetExcel.Cells(W_RowPos_W, lngChkCol).MergeArea.Address = W_RangeAddress
                                W_Height = W_Height + wSheetExcel.Rows(W_RowPos_W).RowHeight
                                W_RowPos_W = W_RowPos_W - 1 'add
                                If W_RowPos_W = 0 Then Exit Do 'add
                                W_MargeRows = W_MargeRows + 1 'add

                                If wSheetExcel.Cells(W_RowPos_W, lngChkCol).MergeCells = False Then Exit Do
                            Loop

                            ' Splits the total into the height of the rows above (W_RowHeight) and
                            ' that of the check row alone (W_Height). For example, a check row of
                            ' 20 below rows of 15 and 15 gives 30 and 20.
                            W_RowHeight = W_Height - wSheetExcel.Rows(lngChkRow).RowHeight
                            W_Height = wSheetExcel.Rows(lngChkRow).RowHeight

                            W_ColumnWidth = 0
                            W_CurCol = lngChkCol
                            ' Same walk rightward across the merge area, summing column widths.
                            Do While wSheetExcel.Cells(lngChkRow, W_CurCol).MergeArea.Address = W_RangeAddress
                                W_ColumnWidth = W_ColumnWidth + wSheetExcel.Columns(W_CurCol).ColumnWidth

                                W_CurCol = W_CurCol + 1
                                If wSheetExcel.Cells(lngChkRow, W_CurCol).MergeCells = False Then Exit Do
                            Loop

                            W_ColWidth = W_ColumnWidth - wSheetExcel.Columns(lngChkCol).ColumnWidth
                            W_ColumnWidth = wSheetExcel.Columns(lngChkCol).ColumnWidth

                            ' The merged value lives in the area's top-left cell, found from the
                            ' part of the address before the colon. After unmerging, it is copied
                            ' into the check cell and the column is widened to the whole merge
                            ' width, so AutoFit measures the text at its printed width.
                            vntZen = wSheetExcel.Range(Left$(W_RangeAddress, InStr(W_RangeAddress, ":") - 1)).Value
                            wSheetExcel.Cells(lngChkRow, lngChkCol).MergeCells = False
                            wSheetExcel.Cells(lngChkRow, lngChkCol).WrapText = True
                            wSheetExcel.Cells(lngChkRow, lngChkCol).Value = vntZen
                            wSheetExcel.Columns(lngChkCol).ColumnWidth = W_ColumnWidth + W_ColWidth

                        Else
                            ' For an unmerged cell there are no rows above to share height with
                            ' and the width is used as it is; the empty address later selects the
                            ' simple restore.
                            W_RangeAddress = ""
                            W_Height = wSheetExcel.Rows(lngChkRow).RowHeight
                            W_RowHeight = 0
                            W_ColumnWidth = wSheetExcel.Columns(lngChkCol).ColumnWidth
                            W_ColWidth = 0
                        End If

                        wSheetExcel.Rows(lngChkRow).AutoFit
                        ' W_CurRowHeight is the height the text needs at the enlarged font.
                        W_CurRowHeight = wSheetExcel.Rows(lngChkRow).RowHeight

                        W_DatFindKey(0) = frm.lngMID
                        W_DatFindKey(1) = bytKub
                        W_DatFindKey(2) = lngTbl
                        W_DatFindKey(3) = lngRec
                        W_DatFindKey(4) = lngFie
                        W_DatFindKey(5) = "cell"
                        W_DatFindKey(6) = intPou.ToString

                        ' AutoTable must have a seven-column primary key in this order. With no
                        ' matching row, W_AutoExcelVal is 0, which keeps the height-moving loop
                        ' below from running.
                        Dr = AutoTable.Rows.Find(W_DatFindKey)
                        If Dr Is Nothing Then
                            W_AutoExcelVal = 0
                        Else
                            W_AutoExcelVal = Dr!lngDat
                        End If

                        K1 = lngChkCol
                        M1 = lngChkRow

                        ' 409 points is Excel's maximum row height, so the text cannot fit in one
                        ' row. For a merge reaching above the check row, the text is split in
                        ' proportion to the rows above versus the check row.
                        If W_CurRowHeight >= 409 Then
                            If W_MargeRows > 0 Then
                                If Len(vntZen) > 0 Then
                                    ' For example, 100 characters with W_RowHeight 60 and W_Height
                                    ' 40 give Int(100 * 0.6) + 1 = 61 characters for the upper
                                    ' part.
                                    W = Left$(vntZen, Int(Len(vntZen) * (W_RowHeight / (W_RowHeight + W_Height))) + 1)
                                    wSheetExcel.Cells(lngChkRow, lngChkCol).Value = W
                                    wSheetExcel.Rows(lngChkRow).AutoFit
                                    W_CurRowHeight = wSheetExcel.Rows(lngChkRow).RowHeight

                                    If W_CurRowHeight >= W_RowHeight Then
                                        W_RowPos = W_RowHeight

                                        ' A False from E300OutAutoFont is passed straight back as
                                        ' this function's result.
                                        If E300OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, W_CurRowHeight, W_AutoExcelVal, W_RowPos, W_size, K1, M1, strException) = False Then
                                            Return False
                                        End If

                                    End If

                                    ' Uses the same ratio as the start position, so with the
                                    ' numbers above the text from character 62 onward is placed
                                    ' and fitted against the 409 point limit.
                                    W = Mid$(vntZen, Int(Len(vntZen) * (W_RowHeight / (W_RowHeight + W_Height))) + 2)
                                    wSheetExcel.Cells(lngChkRow, lngChkCol).Value = W
                                    wSheetExcel.Rows(lngChkRow).AutoFit
                                    W_CurRowHeight = wSheetExcel.Rows(lngChkRow).RowHeight

                                    If W_CurRowHeight >= 409 Then
                                        W_RowPos = 409
                                        If E300OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, W_CurRowHeight, W_AutoExcelVal, W_RowPos, W_size, K1, M1, strException) = False Then
                                            Return False
                                        End If

                                    End If

                                End If

                            Else
                                ' With no rows above to share, the whole text is fitted against
                                ' the 409-point limit.
                                W_RowPos = 409

                                If E300OutAutoFont(Q000F, frm, wSheetExcel, wRangeExcel, W_CurRowHeight, W_AutoExcelVal, W_RowPos, W_size, K1, M1, strException) = False Then
                                    Return False
                                End If

                            End If

                        End If

                        ' The check row goes back to its original height, capped at Excel's limit,
                        ' before deciding whether it must grow.
                        If W_Height > 409 Then W_Height = 409
                        wSheetExcel.Rows(lngChkRow).RowHeight = W_Height

                        ' Height is moved into the check row only when the text needs more than
                        ' the check row plus the rows above it.
                        If W_Height + W_RowHeight < W_CurRowHeight Then 'change ↑==?
                            W_Height = W_AutoExcelVal
                            ' M is the last row of the output block: the start row plus
                            ' (PropertyArray(3) - PropertyArray(2)) groups of PropertyArray(4)
                            ' rows, minus one. For example, start row 5 with 10 - 2 = 8 groups of
                            ' 3 rows gives 5 + 24 + 3 - 1 = 31.
                            M = wRangeExcel.Row + (PropertyArray(3).lngDat - PropertyArray(2).lngDat) * PropertyArray(4).lngDat + PropertyArray(4).lngDat - 1
                            M2 = M

                            ' Each pass adds W_AutoExcelVal points to the check row and removes
                            ' the same amount from the bottom of the block, so the block's total
                            ' height is kept. It stops when the text fits, when the check row
                            ' would pass 409, or when the bottom reaches the check row.
                            Do While wSheetExcel.Rows(lngChkRow).RowHeight + W_RowHeight < W_CurRowHeight And PropertyArray(3).lngDat > 0 And lngChkRow < M2 And W_AutoExcelVal > 0

                                W_Height = W_AutoExcelVal
                                If wSheetExcel.Rows(lngChkRow).RowHeight + W_Height <= 409 Then
                                    wSheetExcel.Rows(lngChkRow).RowHeight = wSheetExcel.Rows(lngChkRow).RowHeight + W_Height
                                Else
                                    Exit Do
                                End If

                                ' ちゃんと毎回戻っている？ 灰色セルは戻さない仕様だよ
                                Do While wSheetExcel.Rows(M2).RowHeight - W_Height < 0
                                    W_Height = W_Height - wSheetExcel.Rows(M2).RowHeight
                                    wSheetExcel.Rows(M2).RowHeight = 0
                                    M2 = M2 - 1
                                Loop

                                ' A row left at exactly zero is also counted as used up, by moving
                                ' M2 up.
                                If wSheetExcel.Rows(M2).RowHeight - W_Height > 0 Then
                                    wSheetExcel.Rows(M2).RowHeight = wSheetExcel.Rows(M2).RowHeight - W_Height
                                Else
                                    wSheetExcel.Rows(M2).RowHeight = 0
                                    M2 = M2 - 1
                                End If

                            Loop

                            ' Rows freed below M2 are converted to groups of PropertyArray(4)
                            ' rows, rounding half up; for example, 3 freed rows in groups of 2
                            ' count as 2.
                            lngDelNew = lngDelNew + Int((M - M2) / PropertyArray(4).lngDat + 0.5)
                            If PropertyArray(3).lngDat > 0 Then PropertyArray(3).lngDat = PropertyArray(3).lngDat - CInt(Int((M - M2) / PropertyArray(4).lngDat + 0.5))

                            W_LastFindKey(0) = frm.lngMID
                            W_LastFindKey(1) = bytKub
                            W_LastFindKey(2) = lngTbl
                            W_LastFindKey(3) = lngRec
                            W_LastFindKey(4) = lngFie
                            W_LastFindKey(5) = "Last"
                            ' TempTable keeps one "Last" row per key holding the new bottom row
                            ' M2, updated in place when it already exists.
                            W_NewRow = TempTable.Rows.Find(W_LastFindKey)
                            If W_NewRow Is Nothing Then
                                W_AutoExcelRow = TempTable.NewRow
                                W_AutoExcelRow!lngMID = frm.lngMID
                                W_AutoExcelRow!bytKub = bytKub
                                W_AutoExcelRow!lngTbl = lngTbl
                                W_AutoExcelRow!lngRec = lngRec
                                W_AutoExcelRow!lngFie = lngFie
                                W_AutoExcelRow!strTxt = "Last"
                                W_AutoExcelRow!lngDat = M2
                                TempTable.Rows.Add(W_AutoExcelRow)
                            Else
                                W_NewRow.BeginEdit()
                                W_NewRow!lngDat = M2
                                W_NewRow.EndEdit()
                            End If

                        End If

                        ' To restore a merge, the check column gets back its own width and the
                        ' cell is emptied before re-merging. The value is then written back and
                        ' the original font size is applied to the whole area.
                        If Len(W_RangeAddress) <> 0 Then

                            wSheetExcel.Columns(lngChkCol).ColumnWidth = W_ColumnWidth
                            wSheetExcel.Cells(lngChkRow, lngChkCol).Value = ""
                            wSheetExcel.Range(W_RangeAddress).Merge(False)
                            wSheetExcel.Cells(lngChkRow, lngChkCol).Value = vntZen
                            wSheetExcel.Cells(lngChkRow, lngChkCol).MergeArea.Font.Size = W_size

                        Else
                            wSheetExcel.Cells(lngChkRow, lngChkCol).Font.Size = W_size

                        End If

                    End If

                Case 1 '共通

                    ' Case 1 adds the width of the column PropertyArray(4) places to the right
                    ' onto the check column, then hides that column by setting its width to 0.
                    W_ColumnWidth = wSheetExcel.Columns(lngChkCol + PropertyArray(4).lngDat).ColumnWidth

                    wSheetExcel.Columns(lngChkCol).ColumnWidth = wSheetExcel.Columns(lngChkCol).ColumnWidth + W_ColumnWidth

                    wSheetExcel.Columns(lngChkCol + PropertyArray(4).lngDat).ColumnWidth = 0

            End Select

        Catch ex As Exception

            ' Errors from Excel calls or the tables are logged, and their message is returned
            ' through strException.
            GlobB.Log(1, ex.Message, EventLogEntryType.Error)

            strException = ex.Message

            Return False

        End Try

        Return True

    End Function

End Module
