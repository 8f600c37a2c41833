' Draws one marker on an Excel report sheet at the horizontal position of a date read from the
' database: either a vertical line through the detail rows or a small text symbol. F100OutBarSen
' first works out the date window from the layout mode in PropertyArray(6) and the start and end
' positions in PropertyArray(11) and PropertyArray(12). It then decodes PropertyArray(10) into a
' table, record and field, reads that single value, and turns its date into sheet coordinates from
' the merged cells' Left, Top, Width and Height. Drawing style comes from PropertyArray entries 14
' to 21, so PropertyArray must be filled before the call. The result is True after drawing and
' also when nothing is drawn; it is False, with strException set, when the recordset cannot be
' opened or an exception is raised while reading or drawing.
Imports Microsoft.Office.Core
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module F100B
    '=========================================================================================
    '　機能：帳票シートの日付位置に棒線（または記号）を出力する
    '　引数：  strException：例外エラーメッセージ
    '　戻値：  True：正常終了　False：異常終了
    '　備考：
    '=========================================================================================
    Public Function F100OutBarSen(ByRef Q000F As Q000F,
                                  ByRef frm As Object,
                                  ByRef wSheetExcel As Object,
                                  ByRef wRangeExcel As Object,
                                  ByRef intMod As Short,
                                  ByRef bytKub As Byte,
                                  ByRef lngTbl As Integer,
                                  ByRef lngRec As Integer,
                                  ByRef lngFie As Integer,
                                  ByRef datSta As Date,
                                  ByRef datEnd As Date,
                                  ByRef lngCol As Integer, ByRef lngRow As Integer,
                                  ByRef intPch As Short, ByRef intKch As Short,
                                  ByRef intBarCou As Short,
                                  ByRef strException As String) As Boolean

        Dim objADO As New ADODB_Processing.Recordset
        Dim objQAD000(1) As ADODB.Recordset

        Dim datMonFst As Date '開始日
        Dim datMonEnd As Date '終了日
        Dim datVal As Date
        Dim intMonEnd As Integer '日数（月末日）

        Dim sngWidTot As Single '全体幅
        Dim sngStaPosX As Single
        Dim sngStaPosY As Single
        Dim sngEndPosX As Single
        Dim sngEndPosY As Single

        Dim bytKubN As Byte
        Dim intIdxSta As Short
        Dim intIdxEnd As Short
        Dim intMax As Short

        Dim lngTool As Integer
        Dim lngUID As Integer
        Dim lngMID As Integer
        Dim lngTim As Integer
        Dim lngWkN As Integer
        Dim lngColSub As Integer
        Dim lngRowDat1 As Integer '明細行（一行目）
        Dim lngRowEnd As Integer '明細終了行
        Dim lngTblN As Integer
        Dim lngRecN As Integer
        Dim lngFieN As Integer
        Dim lngShpIdx As Integer 'シェイプインデックス

        Dim strSQL As String
        Dim strVal As String
        Dim strTmp As String
        Dim strText As String

        ' frm is late-bound, so it must expose intTool, lngUID and lngMID at run time. The tool
        ' number and user ID become filters in the query below.
        lngTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID

        ' 11 and 12 are the PropertyArray positions of the 1-based start and end positions. Index
        ' 13 (start + 2) is read later as the number of columns per month in mode 0.
        intIdxSta = 11
        intIdxEnd = 12

        ' lngWkN counts months from 1 as the loop walks the range, so it can be compared directly
        ' with the 1-based start and end positions.
        lngTim = 1
        lngWkN = 1

        '配置モード
        Select Case PropertyArray(6).lngDat
            ' In modes 0 and 1 the sheet shows whole months. The loop starts on the 1st of
            ' datSta's month and steps one month at a time until it passes the last day of
            ' datEnd's month, or until My.Settings.Q000F_CyuShi turns True.
            Case 0, 1
                datVal = DateSerial(Year(datSta), Month(datSta), 1)

                ' Trace with start 2 and end 4: month 1 is skipped, month 2 sets datMonFst to its
                ' first day, and months 2 to 4 each push datMonEnd to their last day. Month 5 then
                ' sets intKch to -1 and leaves the loop. If the range holds four months or fewer,
                ' the loop simply runs out and intKch is not changed.
                Do While datVal <= DateSerial(Year(datEnd), Month(datEnd) + 1, 0) And My.Settings.Q000F_CyuShi = False
                    '始点
                    If lngWkN < PropertyArray(intIdxSta).lngDat Then
                        'なにもなし
                    ElseIf lngWkN >= PropertyArray(intIdxSta).lngDat Then
                        ' An end position of 0 means there is no end limit. It counts as inside
                        ' the window, so the start month is taken.
                        If lngWkN <= PropertyArray(intIdxEnd).lngDat OrElse PropertyArray(intIdxEnd).lngDat = 0 Then
                            If lngWkN = PropertyArray(intIdxSta).lngDat Then
                                datMonFst = datVal
                            End If
                            ' DateSerial with day 0 of the following month yields the last day of
                            ' the current month, so datMonEnd always lands on a month end,
                            ' including a short February.
                            datMonEnd = DateSerial(Year(datVal), Month(datVal) + 1, 0)
                            '終点無条件
                            If PropertyArray(intIdxEnd).lngDat = 0 Then
                                ' With no end position, only the start month is kept, and
                                ' datMonEnd stays on that month's last day.
                                Exit Do
                            End If
                        Else
                            ' Reached once the counter is past the end position. If start lies
                            ' after end, datMonFst and datMonEnd were never set and keep the
                            ' default Date value, so the later range check draws nothing for any
                            ' real date.
                            If PropertyArray(intIdxSta).lngDat > PropertyArray(intIdxEnd).lngDat Then
                                Exit Do
                            End If
                            ' intKch becomes -1 through its ByRef parameter when the data range
                            ' continues past the end position.
                            intKch = -1
                            Exit Do
                        End If
                    End If
                    lngWkN = lngWkN + 1
                    ' datVal is always on the 1st here, so keeping Day(datVal) moves it forward
                    ' exactly one month. DateSerial rolls month 13 over into January of the next
                    ' year.
                    datVal = DateSerial(Year(datVal), Month(datVal) + 1, Day(datVal))
                Loop
            ' Mode 2 spreads the whole datSta to datEnd range across one band of columns and
            ' places dates by their share of the day count.
            Case 2
                'カレンダ配置
                datMonFst = datSta
                datMonEnd = datEnd

                ' Here intMonEnd holds the inclusive day count of the range, not a month length;
                ' for dates without a time part, a range covering 30 calendar days gives 30.
                ' sngWidTot then becomes the distance from the left edge of the start column's
                ' merged cell to the right edge of the end column's merged cell.
                intMonEnd = CInt(datEnd.ToOADate - datSta.ToOADate + 1)

                '始点座標
                sngWidTot = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intIdxSta).lngDat - 1).MergeArea.Left

                '終点までの全体幅
                sngWidTot = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intIdxEnd).lngDat - 1).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intIdxEnd).lngDat - 1).MergeArea.width - sngWidTot
        End Select

        '明細（一行目）
        lngRowDat1 = lngRow
        ' The detail block spans (PropertyArray(3) - PropertyArray(2) + 1) groups of
        ' PropertyArray(4) rows each. With 2 to 5 and 2 rows per group that is 8 rows, so
        ' lngRowEnd = lngRow + 7, and every marker runs from the top of lngRow to the bottom of
        ' lngRowEnd.
        lngRowEnd = lngRowDat1 - 1 + (PropertyArray(3).lngDat - PropertyArray(2).lngDat + 1) * PropertyArray(4).lngDat

        intMax = 100

        ' PropertyArray(10) packs the data source into digits: the billions digit is the category
        ' (tin001), the hundred-millions digit plus 30 is the table number, the next four digits
        ' are the record (int001), and the last four are the field code. For 1205000123 this gives
        ' category 1, table t_0032, record 500 and field code 123. Zero or a negative value means
        ' no source, so nothing is drawn and True is returned.
        If PropertyArray(10).lngDat > 0 Then
            'キーの分解
            bytKubN = PropertyArray(10).lngDat \ 1000000000
            lngTblN = (PropertyArray(10).lngDat Mod 1000000000) \ 100000000 + 30
            lngRecN = (PropertyArray(10).lngDat Mod 100000000) \ 10000
            lngFieN = PropertyArray(10).lngDat Mod 10000

            'SQL文の編集
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTblN, "0000")) & " WHERE tin000 = " & (lngTool + 20) & " AND int000 = " & lngUID & " AND tin001 = " & bytKubN & " AND int001 = " & lngRecN

            'レコードセットオープン
            If objADO.Open(My.Settings.ADODB_ConnectionClass, objQAD000(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                ' Finally closes the recordset on every exit from this Try, including the Return
                ' False in the Catch.
                Try
                    '読込成功
                    If objQAD000(0).BOF = False And objQAD000(0).EOF = False Then
                        '項目を判断する
                        strVal = Choose(lngFieN \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFieN Mod 1000, "000")

                        ' The field code picks a column prefix by its thousands digit (0 gives
                        ' tin, 4 gives int, 8 gives rea) and a three-digit number from the
                        ' remainder, so 123 becomes tin123 and 4005 becomes int005. Only the first
                        ' row of the query is read. An empty result or a null value draws nothing.
                        If IsDBNull(objQAD000(0).Fields(strVal).Value) = False Then
                            strTmp = objQAD000(0).Fields(strVal).Value

                            ' The layout mode decides again. Modes 0 and 1 draw only when the
                            ' value's date part lies from datMonFst to datMonEnd; mode 2 draws
                            ' with no range check.
                            Select Case PropertyArray(6).lngDat
                                Case 0, 1
                                    datVal = CDate(objQAD000(0).Fields(strVal).Value)

                                    '期間内のみ出力
                                    If datMonFst.Date <= datVal.Date And datMonEnd.Date >= datVal.Date Then
                                        '座標の取得
                                        Select Case PropertyArray(6).lngDat
                                            Case 0
                                                ' Mode 0 gives each month a merged cell of
                                                ' PropertyArray(13) columns, and the marker sits at
                                                ' width / days-in-month × day. In a 31-day month
                                                ' whose cell is 62 points wide, day 10 is drawn 20
                                                ' points from the cell's left edge and day 31 at its
                                                ' right edge.
                                                intMonEnd = Day(DateSerial(Year(CDate(strTmp)), Month(CDate(strTmp)) + 1, 0))
                                                ' lngColSub is the month offset from datMonFst
                                                ' multiplied by the columns per month. With 3
                                                ' columns per month, a date two months after the
                                                ' window start lands 6 columns to the right of
                                                ' lngCol.
                                                lngColSub = ((Year(CDate(strTmp)) - Year(datMonFst)) * 12 + (Month(CDate(strTmp)) - Month(datMonFst))) * PropertyArray(intIdxSta + 2).lngDat

                                                sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.Left + wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.width / intMonEnd * Day(CDate(strTmp))
                                                sngStaPosY = wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.Top
                                                sngEndPosX = sngStaPosX
                                                ' The line is vertical: X stays the same, and Y runs
                                                ' from the top of the first detail row to the bottom
                                                ' of lngRowEnd in the same column.
                                                sngEndPosY = wSheetExcel.Cells(lngRowEnd, lngCol + lngColSub).MergeArea.Top + wSheetExcel.Cells(lngRowEnd, lngCol + lngColSub).MergeArea.height
                                            Case 1
                                                ' Mode 1 gives every month 31 columns, one per day
                                                ' whatever the month's length, and puts the marker
                                                ' on the left edge of the day's cell. Day 5 of the
                                                ' month after the window start gives 1 × 31 + 5 - 1
                                                ' = 35 columns right of lngCol.
                                                lngColSub = ((Year(CDate(strTmp)) - Year(datMonFst)) * 12 + (Month(CDate(strTmp)) - Month(datMonFst))) * 31 + Day(CDate(strTmp)) - 1

                                                sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.Left
                                                sngStaPosY = wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.Top
                                                sngEndPosX = sngStaPosX
                                                sngEndPosY = wSheetExcel.Cells(lngRowEnd, lngCol + lngColSub).MergeArea.Top + wSheetExcel.Cells(lngRowEnd, lngCol + lngColSub).MergeArea.height
                                            Case 2
                                                ' In mode 2 the range's first day snaps to the left
                                                ' edge of the start column, and datEnd snaps to the
                                                ' right edge of the end column. All other days are
                                                ' placed in proportion to their offset.
                                                If datVal.Date = datMonFst.Date Then
                                                    '開始位置
                                                    sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + PropertyArray(intIdxSta).lngDat - 1).MergeArea.Left
                                                ElseIf datVal.Date = datEnd.Date Then
                                                    '終了位置
                                                    sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + PropertyArray(intIdxEnd).lngDat - 1).MergeArea.Left + wSheetExcel.Cells(lngRowDat1, lngCol + PropertyArray(intIdxEnd).lngDat - 1).MergeArea.width
                                                Else
                                                    '日数で按分
                                                    lngColSub = CInt(datVal.ToOADate - datMonFst.ToOADate)
                                                    ' With intMonEnd = 30, sngWidTot = 300 points and a
                                                    ' date 15 days after datMonFst, the marker sits 300
                                                    ' × 15 / 30 = 150 points right of the start column's
                                                    ' left edge.
                                                    sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + PropertyArray(intIdxSta).lngDat - 1).MergeArea.Left + sngWidTot * (lngColSub / intMonEnd)
                                                End If

                                                sngStaPosY = wSheetExcel.Cells(lngRowDat1, lngCol).MergeArea.Top
                                                sngEndPosX = sngStaPosX
                                                sngEndPosY = wSheetExcel.Cells(lngRowEnd, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRowEnd, lngCol).MergeArea.height
                                        End Select

                                        '出力形式
                                        Select Case PropertyArray(18).lngDat
                                            ' PropertyArray(18) chooses the marker: 0 draws a line
                                            ' and -1 draws a text symbol. Any other value draws
                                            ' nothing but still returns True.
                                            Case 0
                                                '棒線
                                                wSheetExcel.Shapes.AddLine(sngStaPosX, sngStaPosY, sngEndPosX, sngEndPosY).Select()
                                                ' The new line is then addressed through the index
                                                ' GetShapesIndex returns for the sheet, and every
                                                ' style setting below applies to that shape.
                                                lngShpIdx = GetShapesIndex(9, wSheetExcel)

                                                ' PropertyArray(14) is used directly as the Office
                                                ' RGB colour value.
                                                wSheetExcel.Shapes(lngShpIdx).Line.ForeColor.RGB = PropertyArray(14).lngDat

                                                '線の種類
                                                Select Case PropertyArray(15).lngDat
                                                    ' A PropertyArray(15) value outside 0 to 4 leaves
                                                    ' the line style as Excel created it.
                                                    Case 0
                                                        wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineSingle
                                                    Case 1
                                                        wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineThinThin
                                                    Case 2
                                                        wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineThinThick
                                                    Case 3
                                                        wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineThickThin
                                                    Case 4
                                                        wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineThickBetweenThin
                                                End Select

                                                '破線の種類
                                                Select Case PropertyArray(16).lngDat
                                                    ' A PropertyArray(16) value outside 0 to 7 leaves
                                                    ' the dash style unchanged.
                                                    Case 0
                                                        wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineSolid
                                                    Case 1
                                                        wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineRoundDot
                                                    Case 2
                                                        wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineSquareDot
                                                    Case 3
                                                        wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineDash
                                                    Case 4
                                                        wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineDashDot
                                                    Case 5
                                                        wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineLongDash
                                                    Case 6
                                                        wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineLongDashDot
                                                    Case 7
                                                        wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineDashDotDot
                                                End Select

                                                ' PropertyArray(17) becomes the line weight in
                                                ' points.
                                                wSheetExcel.Shapes(lngShpIdx).Line.Weight = PropertyArray(17).lngDat
                                                wSheetExcel.Shapes(lngShpIdx).Line.Visible = MsoTriState.msoTrue
                                            ' Choose uses PropertyArray(19) + 1 as its index, so 0
                                            ' selects the only listed symbol.
                                            Case -1
                                                '記号
                                                strText = Choose(CInt(PropertyArray(19).lngDat) + 1, "▽")

                                                ' The text box is created at a 1 × 1 size at (1, 1).
                                                ' It is sized and positioned only afterwards, once
                                                ' it has been found by index.
                                                wSheetExcel.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = strText
                                                lngShpIdx = GetShapesIndex(17, wSheetExcel)

                                                wSheetExcel.Shapes(lngShpIdx).TextFrame.Characters.Font.Name = "ＭＳ 明朝"
                                                wSheetExcel.Shapes(lngShpIdx).Fill.Visible = MsoTriState.msoFalse
                                                wSheetExcel.Shapes(lngShpIdx).Line.Visible = MsoTriState.msoFalse
                                                wSheetExcel.Shapes(lngShpIdx).height = 13
                                                wSheetExcel.Shapes(lngShpIdx).width = 500
                                                wSheetExcel.Shapes(lngShpIdx).TextFrame.Characters.Font.Color = PropertyArray(20).lngDat
                                                wSheetExcel.Shapes(lngShpIdx).TextFrame.Characters.Font.Size = PropertyArray(21).lngDat
                                                ' The box is 500 points wide, so moving Left back by
                                                ' half its width puts the box's middle on the date's
                                                ' X. Top aligns it with the first detail row. Font
                                                ' colour and size come from PropertyArray(20) and
                                                ' PropertyArray(21).
                                                wSheetExcel.Shapes(lngShpIdx).Left = sngStaPosX - wSheetExcel.Shapes(lngShpIdx).width / 2
                                                wSheetExcel.Shapes(lngShpIdx).Top = sngStaPosY
                                        End Select
                                    End If
                                ' Mode 2 repeats the coordinate and drawing steps without the
                                ' window check. A date before datSta or after datEnd therefore
                                ' gives an offset below 0 or above intMonEnd, and the proportional
                                ' formula places it outside the start-to-end band.
                                Case 2
                                    datVal = CDate(objQAD000(0).Fields(strVal).Value)

                                    '座標の取得
                                    Select Case PropertyArray(6).lngDat
                                        Case 0
                                            intMonEnd = Day(DateSerial(Year(CDate(strTmp)), Month(CDate(strTmp)) + 1, 0))
                                            lngColSub = ((Year(CDate(strTmp)) - Year(datMonFst)) * 12 + (Month(CDate(strTmp)) - Month(datMonFst))) * PropertyArray(intIdxSta + 2).lngDat

                                            sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.Left + wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.width / intMonEnd * Day(CDate(strTmp))
                                            sngStaPosY = wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.Top
                                            sngEndPosX = sngStaPosX
                                            sngEndPosY = wSheetExcel.Cells(lngRowEnd, lngCol + lngColSub).MergeArea.Top + wSheetExcel.Cells(lngRowEnd, lngCol + lngColSub).MergeArea.height
                                        Case 1
                                            lngColSub = ((Year(CDate(strTmp)) - Year(datMonFst)) * 12 + (Month(CDate(strTmp)) - Month(datMonFst))) * 31 + Day(CDate(strTmp)) - 1

                                            sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.Left
                                            sngStaPosY = wSheetExcel.Cells(lngRowDat1, lngCol + lngColSub).MergeArea.Top
                                            sngEndPosX = sngStaPosX
                                            sngEndPosY = wSheetExcel.Cells(lngRowEnd, lngCol + lngColSub).MergeArea.Top + wSheetExcel.Cells(lngRowEnd, lngCol + lngColSub).MergeArea.height
                                        Case 2
                                            If datVal.Date = datMonFst.Date Then
                                                '開始位置
                                                sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + PropertyArray(intIdxSta).lngDat - 1).MergeArea.Left
                                            ElseIf datVal.Date = datEnd.Date Then
                                                '終了位置
                                                sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + PropertyArray(intIdxEnd).lngDat - 1).MergeArea.Left + wSheetExcel.Cells(lngRowDat1, lngCol + PropertyArray(intIdxEnd).lngDat - 1).MergeArea.width
                                            Else
                                                '日数で按分
                                                lngColSub = CInt(datVal.ToOADate - datMonFst.ToOADate)
                                                sngStaPosX = wSheetExcel.Cells(lngRowDat1, lngCol + PropertyArray(intIdxSta).lngDat - 1).MergeArea.Left + sngWidTot * (lngColSub / intMonEnd)
                                            End If

                                            sngStaPosY = wSheetExcel.Cells(lngRowDat1, lngCol).MergeArea.Top
                                            sngEndPosX = sngStaPosX
                                            sngEndPosY = wSheetExcel.Cells(lngRowEnd, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRowEnd, lngCol).MergeArea.height
                                    End Select

                                    '出力形式
                                    Select Case PropertyArray(18).lngDat
                                        Case 0
                                            '棒線
                                            wSheetExcel.Shapes.AddLine(sngStaPosX, sngStaPosY, sngEndPosX, sngEndPosY).Select()
                                            ' As in the mode 0/1 branch, every style setting below
                                            ' targets the shape at the index GetShapesIndex
                                            ' returns.
                                            lngShpIdx = GetShapesIndex(9, wSheetExcel)

                                            wSheetExcel.Shapes(lngShpIdx).Line.ForeColor.RGB = PropertyArray(14).lngDat

                                            '線の種類
                                            Select Case PropertyArray(15).lngDat
                                                Case 0
                                                    wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineSingle
                                                Case 1
                                                    wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineThinThin
                                                Case 2
                                                    wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineThinThick
                                                Case 3
                                                    wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineThickThin
                                                Case 4
                                                    wSheetExcel.Shapes(lngShpIdx).Line.Style = MsoLineStyle.msoLineThickBetweenThin
                                            End Select

                                            '破線の種類
                                            Select Case PropertyArray(16).lngDat
                                                Case 0
                                                    wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineSolid
                                                Case 1
                                                    wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineRoundDot
                                                Case 2
                                                    wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineSquareDot
                                                Case 3
                                                    wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineDash
                                                Case 4
                                                    wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineDashDot
                                                Case 5
                                                    wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineLongDash
                                                Case 6
                                                    wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineLongDashDot
                                                Case 7
                                                    wSheetExcel.Shapes(lngShpIdx).Line.DashStyle = MsoLineDashStyle.msoLineDashDotDot
                                            End Select

                                            wSheetExcel.Shapes(lngShpIdx).Line.Weight = PropertyArray(17).lngDat
                                            wSheetExcel.Shapes(lngShpIdx).Line.Visible = MsoTriState.msoTrue
                                        Case -1
                                            '記号
                                            strText = Choose(CInt(PropertyArray(19).lngDat) + 1, "▽")

                                            ' The symbol box follows the same steps as above: it
                                            ' is created small, then found by index, given fixed
                                            ' height and width, and its middle is placed on the
                                            ' date's X.
                                            wSheetExcel.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = strText
                                            lngShpIdx = GetShapesIndex(17, wSheetExcel)

                                            wSheetExcel.Shapes(lngShpIdx).TextFrame.Characters.Font.Name = "ＭＳ 明朝"
                                            wSheetExcel.Shapes(lngShpIdx).Fill.Visible = MsoTriState.msoFalse
                                            wSheetExcel.Shapes(lngShpIdx).Line.Visible = MsoTriState.msoFalse
                                            wSheetExcel.Shapes(lngShpIdx).height = 13
                                            wSheetExcel.Shapes(lngShpIdx).width = 500
                                            wSheetExcel.Shapes(lngShpIdx).TextFrame.Characters.Font.Color = PropertyArray(20).lngDat
                                            wSheetExcel.Shapes(lngShpIdx).TextFrame.Characters.Font.Size = PropertyArray(21).lngDat
                                            wSheetExcel.Shapes(lngShpIdx).Left = sngStaPosX - wSheetExcel.Shapes(lngShpIdx).width / 2
                                            wSheetExcel.Shapes(lngShpIdx).Top = sngStaPosY
                                    End Select
                            End Select
                        End If
                    End If
                Catch ex As Exception
                    '例外発生時共通処理
                    GlobB.Log(1, ex.Message, EventLogEntryType.Error)

                    ' An exception while reading or drawing is logged, copied to strException for
                    ' the caller and reported as False. Shapes already added stay on the sheet.
                    strException = ex.Message

                    Return False
                Finally
                    'ADODB_Recordset処理終了
                    objADO.Close(objQAD000(0))
                End Try
            Else
                '読込失敗
                GlobB.Log(2, objADO.Exception, EventLogEntryType.Warning)

                '処理を中止する
                strException = objADO.Exception

                ' When Open fails, objADO.Exception holds the message, which is logged as a
                ' warning and returned through strException.
                Return False
            End If
        End If

        ' Reached when no source key is set, the query returned no row, the field was null, the
        ' date fell outside the window, the marker type matched no case, or a marker was drawn.
        Return True
    End Function
End Module
