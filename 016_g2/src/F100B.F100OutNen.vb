' Writes a date scale into an Excel worksheet through late-bound calls on Object-typed arguments,
' which Option Strict Off permits. F100OutNen walks a date cursor from the start date to the end
' of the end date's month. PropertyArray(6) picks one of three layouts: one date or weekday per
' month cell, a full month of days in a 31-slot block, or floating text boxes placed
' proportionally along a span of rows or columns. PropertyArray(1) chooses rows or columns as the
' direction of travel, and PropertyArray(2) and (3) bound which steps are drawn. lngRow, lngCol
' and intKch are ByRef, so the caller sees where output ended and whether the range end was
' reached.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module F100B
    '********************************************************************************
    '　機能：年についてEXCEL出力する データ未設定の場合は月の増加分だけセル幅を設定する
    '　引数：Q000F Q000Fインスタンス
    '　　　　wSheetExcel　ワークシート返す
    '　戻値：True:作成成功、False:作成失敗
    '　備考：
    '********************************************************************************
    Public Function F100OutNen(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object,
                              ByRef intMod As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer,
                              ByRef datSta As Date, ByRef datEnd As Date, ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef intPch As Short, ByRef intKch As Short, ByRef strException As String) As Boolean
        ' datDay1 is the loop cursor. In modes 0 and 1 it is the first of each month; in mode 2 it
        ' is the current text-box date and starts at datSta itself.
        Dim datDay1 As Date 'その月の1日
        Dim intKur As Short  'Dayカウンタ
        Dim lngAdd As Integer '加算数
        Dim strYmd As String
        Dim intShapesIndex As Integer 'インデックス

        Dim dlndatS As Date '帳票用開始日
        Dim dlndatE As Date '帳票用終了日
        Dim dbl As Single '横幅（行方向は高さ）
        Dim lngMaru As Integer '開始～終了までの日数
        Dim intLin As Int32
        ' These late-bound reads from frm run before the Try block, so any exception they raise
        ' reaches the caller instead of being logged and turned into a False result.
        Dim intTool As Integer = frm.intTool
        Dim lngUID As Integer = frm.lngUID
        Dim lngMID As Integer = frm.lngMID
        Dim lngLft As Integer '左位置
        Dim lngTop As Integer '上位置
        Try

            ' intLin counts steps against the 1-based range PropertyArray(2) to PropertyArray(3).
            ' Modes 0 and 1 start it at 1 and snap the cursor to the first of datSta's month. Mode
            ' 2 starts it at PropertyArray(2) so the range test passes at once, and it is never
            ' incremented there.
            Select Case PropertyArray(6).lngDat
                Case 0, 1
                    intLin = 1
                    datDay1 = DateSerial(VB.DateAndTime.Year(datSta), VB.DateAndTime.Month(datSta), 1)
                Case 2
                    intLin = CInt(PropertyArray(2).lngDat)

                    dlndatS = datSta
                    dlndatE = datEnd

                    ' This is an inclusive day count used as the divisor for proportional
                    ' placement. For example, 1 April to 30 April gives 29 + 1 = 30.
                    lngMaru = CInt(datEnd.ToOADate() - datSta.ToOADate() + 1) '開始～終了までの日数

                    With wSheetExcel
                        ' dbl runs from the top of the first period row to the bottom of the last
                        ' (direction 0), or from the left edge of the first period column to the
                        ' right edge of the last, measured on merged areas. It is computed once
                        ' and reused for every box.
                        If PropertyArray(1).lngDat = 0 Then
                            dbl = .Cells(lngRow + PropertyArray(2).lngDat - 1, lngCol).MergeArea.Top
                            dbl = .Cells(lngRow + PropertyArray(3).lngDat - 1, lngCol).MergeArea.Top _
                                + .Cells(lngRow + PropertyArray(3).lngDat - 1, lngCol).MergeArea.height - dbl
                        Else
                            dbl = .Cells(lngRow, lngCol + PropertyArray(2).lngDat - 1).MergeArea.Left
                            dbl = .Cells(lngRow, lngCol + PropertyArray(3).lngDat - 1).MergeArea.Left _
                                + .Cells(lngRow, lngCol + PropertyArray(3).lngDat - 1).MergeArea.width - dbl 'セルの横幅を算出
                        End If
                    End With
                    datDay1 = datSta
            End Select

            ' DateSerial with day 0 yields the last day of the previous month, so this bound is
            ' the last day of datEnd's month; for datEnd in February 2023 it is 28 February. The
            ' loop also stops as soon as My.Settings.Q000F_CyuShi is True, and the function then
            ' still returns True.
            Do While datDay1 <= DateSerial(VB.DateAndTime.Year(datEnd), VB.DateAndTime.Month(datEnd) + 1, 0) And My.Settings.Q000F_CyuShi = False
                ' Steps before PropertyArray(2) draw nothing and leave lngRow and lngCol
                ' unchanged. For example, with PropertyArray(2) = 3 the first two months are
                ' skipped and the third month lands at the original position.
                If intLin < PropertyArray(2).lngDat Then
                ElseIf intLin >= PropertyArray(2).lngDat Then
                    ' PropertyArray(3) = 0 lifts the upper bound of this test, but the Exit Do
                    ' after drawing then stops the loop after a single entry.
                    If intLin <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                        With wSheetExcel
                            Select Case PropertyArray(6).lngDat
                                Case 0
                                    Select Case PropertyArray(13).lngDat
                                        Case 0, 1
                                            ' PropertyArray(13) values 0 and 1 both write the date
                                            ' itself, so its display depends on the cell's number
                                            ' format.
                                            .Cells(lngRow, lngCol).Value = datDay1
                                        Case 2 '曜日
                                            ' Weekday with Sunday as first day returns 1 for
                                            ' Sunday through 7 for Saturday, which Choose maps
                                            ' onto the seven weekday kanji in that order.
                                            .Cells(lngRow, lngCol).Value = Choose(Weekday(datDay1, FirstDayOfWeek.Sunday), "日", "月", "火", "水", "木", "金", "土")
                                    End Select
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            ' Each month advances by PropertyArray(4) rows or
                                            ' columns, so in mode 0 that value is the spacing
                                            ' between month cells.
                                            lngRow = lngRow + PropertyArray(4).lngDat
                                        Case 1
                                            lngCol = lngCol + PropertyArray(4).lngDat
                                    End Select
                                Case 1
                                    Select Case PropertyArray(13).lngDat
                                        Case 0
                                            .Cells(lngRow, lngCol).Value = datDay1
                                        Case 1
                                            ' The day count comes from the last day of datDay1's
                                            ' month, e.g. 29 for February 2024. Day n goes n-1
                                            ' slots from the block start, independent of
                                            ' PropertyArray(4).
                                            For intKur = 1 To VB.DateAndTime.Day(DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1) + 1, 0))
                                                Select Case PropertyArray(1).lngDat
                                                    Case 0
                                                        .Cells(lngRow + intKur - 1, lngCol).Value = DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1), intKur)
                                                    Case 1
                                                        .Cells(lngRow, lngCol + intKur - 1).Value = DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1), intKur)
                                                End Select
                                            Next
                                        Case 2 '曜日
                                            For intKur = 1 To VB.DateAndTime.Day(DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1) + 1, 0))
                                                Select Case PropertyArray(1).lngDat
                                                    Case 0
                                                        .Cells(lngRow + intKur - 1, lngCol).Value = Choose(Weekday(DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1), intKur), FirstDayOfWeek.Sunday), "日", "月", "火", "水", "木", "金", "土")
                                                    Case 1
                                                        .Cells(lngRow, lngCol + intKur - 1).Value = Choose(Weekday(DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1), intKur), FirstDayOfWeek.Sunday), "日", "月", "火", "水", "木", "金", "土")
                                                End Select
                                            Next
                                    End Select
                                    '月末以降の行高・列幅を0にする
                                    For intKur = VB.DateAndTime.Day(DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1) + 1, 0)) + 1 To 31
                                        ' Hides the day slots past month end. For example, in a
                                        ' 30-day month only the 31st slot is set to size 0: its
                                        ' row (direction 0) or its column.
                                        If PropertyArray(1).lngDat = 0 Then
                                            .Rows(lngRow + intKur - 1).RowHeight = 0
                                        Else
                                            .Columns(lngCol + intKur - 1).ColumnWidth = 0
                                        End If
                                    Next
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            ' Every month reserves 31 slots whatever its length,
                                            ' so month blocks stay aligned. For example, with
                                            ' PropertyArray(4) = 1 the next month starts 31 rows
                                            ' further on, and the unused tail slots were collapsed
                                            ' just above.
                                            lngRow = lngRow + PropertyArray(4).lngDat * 31
                                        Case 1
                                            lngCol = lngCol + PropertyArray(4).lngDat * 31
                                    End Select
                                Case 2
                                    ' The date is turned into text and then reformatted according
                                    ' to PropertyArray(12). A value outside 0 to 14 leaves the
                                    ' plain CStr text in the box.
                                    strYmd = CStr(datDay1)
                                    Select Case PropertyArray(12).lngDat
                                        Case 0
                                            strYmd = VB6.Format(strYmd, "yyyy/mm/dd")
                                        Case 1
                                            strYmd = VB6.Format(strYmd, "yy/mm/dd")
                                        Case 2
                                            strYmd = VB6.Format(strYmd, "yyyy年mm月dd日")
                                        Case 3
                                            strYmd = VB6.Format(strYmd, "yy年mm月dd日")
                                        Case 4
                                            strYmd = VB6.Format(strYmd, "mm/dd/yy")
                                        Case 5
                                            strYmd = VB6.Format(strYmd, "mm/dd/yyyy")
                                        Case 6
                                            strYmd = VB6.Format(strYmd, "dd/mm/yy")
                                        Case 7
                                            strYmd = VB6.Format(strYmd, "dd/mm/yyyy")
                                        Case 8
                                            ' The g and ee format codes render the Japanese era
                                            ' and era year; cases 8 to 10 differ only in how much
                                            ' of the era name is shown.
                                            strYmd = VB6.Format(strYmd, "ggg ee年mm月dd日")
                                        Case 9
                                            strYmd = VB6.Format(strYmd, "gg ee年mm月dd日")
                                        Case 10
                                            strYmd = VB6.Format(strYmd, "g ee年mm月dd日")
                                        Case 11
                                            strYmd = VB6.Format(strYmd, "mm/dd")
                                        Case 12
                                            strYmd = VB6.Format(strYmd, "mm月dd日")
                                        Case 13
                                            strYmd = VB6.Format(strYmd, "mm/dd")
                                        Case 14
                                            strYmd = VB6.Format(strYmd, "dd/mm")
                                    End Select

                                    ' The text box is created at a 1 by 1 size at position 1,1 and
                                    ' is resized and moved after styling.
                                    .Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = strYmd
                                    ' The styling and positioning below address the shape through
                                    ' this index, not through the object AddTextbox returns.
                                    intShapesIndex = GetShapesIndex(17, wSheetExcel)
                                    .Shapes(intShapesIndex).TextFrame.Characters.Font.Name = "ＭＳ 明朝"
                                    .Shapes(intShapesIndex).Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                    .Shapes(intShapesIndex).Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                    ' A fixed 13 by 100 box with no border or fill leaves only the
                                    ' text visible; the clamping below relies on this height and
                                    ' width.
                                    .Shapes(intShapesIndex).Height = 13
                                    .Shapes(intShapesIndex).Width = 100
                                    ' Font color and size come from PropertyArray(11) and
                                    ' PropertyArray(8).
                                    .Shapes(intShapesIndex).TextFrame.Characters.Font.Color = PropertyArray(11).lngDat
                                    .Shapes(intShapesIndex).TextFrame.Characters.Font.Size = PropertyArray(8).lngDat

                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            ' The start date is pinned to the first row's edge
                                            ' and the end date to the last row's far edge.
                                            ' Other dates are placed proportionally between them.
                                            If datDay1.Date = dlndatS.Date Then
                                                lngTop = .Cells(lngRow + PropertyArray(2).lngDat - 1, lngCol).MergeArea.Top
                                            ElseIf datDay1.Date = datEnd.Date Then
                                                lngTop = .Cells(lngRow + PropertyArray(3).lngDat - 1, lngCol).MergeArea.Top _
                                                       + .Cells(lngRow + PropertyArray(3).lngDat - 1, lngCol).MergeArea.height
                                            Else
                                                ' Offset is proportional to days elapsed. For
                                                ' example, with lngMaru = 31 and 15 days after the
                                                ' start, the box sits dbl * 15 / 31 below the first
                                                ' row.
                                                lngAdd = CInt(datDay1.ToOADate() - dlndatS.ToOADate())
                                                lngTop = .Cells(lngRow + PropertyArray(2).lngDat - 1, lngCol).MergeArea.Top _
                                                       + dbl * (lngAdd / lngMaru)
                                            End If
                                            ' The box is right-aligned inside the merge area of
                                            ' the anchor cell at lngRow, lngCol. Its top is
                                            ' assigned from lngTop, an Integer, so the
                                            ' proportional offset has already been rounded to a
                                            ' whole point.
                                            .Shapes(intShapesIndex).Left = .Cells(lngRow, lngCol).MergeArea.Left + .Cells(lngRow, lngCol).MergeArea.width - .Shapes(intShapesIndex).Width
                                            .Shapes(intShapesIndex).Top = lngTop
                                            ' For the end date, lngTop is the far edge of the last
                                            ' row, so the 13-point box would hang below it. This
                                            ' check pulls the box up until its bottom meets the
                                            ' bottom of the anchor cell's merge area.
                                            If .Shapes(intShapesIndex).Top + .Shapes(intShapesIndex).Height > .Cells(lngRow, lngCol).MergeArea.Top + .Cells(lngRow, lngCol).MergeArea.height Then
                                                .Shapes(intShapesIndex).Top = .Cells(lngRow, lngCol).MergeArea.Top + .Cells(lngRow, lngCol).MergeArea.height - .Shapes(intShapesIndex).Height
                                            End If
                                        Case 1
                                            ' The column direction uses the same three cases as
                                            ' the row branch: start pinned to the left edge, end
                                            ' to the right edge, and other dates at dbl * lngAdd /
                                            ' lngMaru.
                                            If datDay1.Date = dlndatS.Date Then
                                                lngLft = .Cells(lngRow, lngCol + PropertyArray(2).lngDat - 1).MergeArea.Left
                                            ElseIf datDay1.Date = datEnd.Date Then
                                                lngLft = .Cells(lngRow, lngCol + PropertyArray(3).lngDat - 1).MergeArea.Left _
                                                       + .Cells(lngRow, lngCol + PropertyArray(3).lngDat - 1).MergeArea.width
                                            Else
                                                lngAdd = CInt(datDay1.ToOADate() - dlndatS.ToOADate())
                                                lngLft = .Cells(lngRow, lngCol + PropertyArray(2).lngDat - 1).MergeArea.Left _
                                                       + dbl * (lngAdd / lngMaru)
                                            End If
                                            .Shapes(intShapesIndex).Left = lngLft
                                            ' In the column direction, the box sits on the bottom
                                            ' edge of the anchor cell's merge area.
                                            .Shapes(intShapesIndex).Top = .Cells(lngRow, lngCol).MergeArea.Top + .Cells(lngRow, lngCol).MergeArea.height - .Shapes(intShapesIndex).Height
                                            ' This mirrors the vertical clamp: a box at the end
                                            ' date, or too close to it, is slid left so its right
                                            ' edge stays inside the anchor merge area.
                                            If .Shapes(intShapesIndex).Left + .Shapes(intShapesIndex).Width > .Cells(lngRow, lngCol).MergeArea.Left + .Cells(lngRow, lngCol).MergeArea.width Then
                                                .Shapes(intShapesIndex).Left = .Cells(lngRow, lngCol).MergeArea.Left + .Cells(lngRow, lngCol).MergeArea.width - .Shapes(intShapesIndex).Width
                                            End If
                                    End Select
                            End Select
                        End With
                        ' With no upper bound set, only the first drawn step is output and the
                        ' loop ends here.
                        If PropertyArray(3).lngDat = 0 Then
                            Exit Do
                        End If
                    Else
                        ' Past the range end, intKch is set to -1 only when the range is well
                        ' formed. With PropertyArray(2) greater than PropertyArray(3) nothing was
                        ' drawn and intKch is left unchanged.
                        If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                        Else
                            intKch = -1
                        End If
                        Exit Do
                    End If
                End If

                ' This step is also reached by skipped iterations, so skipped months still advance
                ' the cursor.
                Select Case PropertyArray(6).lngDat
                    Case 0, 1 '月ずつカウントする
                        intLin = intLin + 1
                        ' The day is carried over, and because modes 0 and 1 start on the 1st, the
                        ' cursor stays on the first of each month.
                        datDay1 = DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1) + 1, VB.DateAndTime.Day(datDay1))
                    Case 2
                        ' Once the end date has been drawn, the cursor jumps to the first of the
                        ' month after datEnd's month. That date exceeds the loop bound, so the
                        ' loop ends.
                        If datDay1 >= dlndatE Then
                            datDay1 = DateSerial(VB.DateAndTime.Year(datEnd), VB.DateAndTime.Month(datEnd) + 1, 1)
                        Else
                            Select Case PropertyArray(13).lngDat
                                Case 0
                                    ' Weekly steps add 7 to the OLE Automation date value. Adding
                                    ' whole days leaves any time of day unchanged.
                                    datDay1 = System.DateTime.FromOADate(datDay1.ToOADate() + 7)
                                Case 1 '日を10日ずつカウントする
                                    datDay1 = System.DateTime.FromOADate(datDay1.ToOADate() + 10)
                                Case 2 '月を一月ずつカウントする
                                    datDay1 = DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1) + 1, 1)

                                Case 3 '月を半期ずつカウントする
                                    datDay1 = DateSerial(VB.DateAndTime.Year(datDay1), VB.DateAndTime.Month(datDay1) + 6, 1)

                                Case 4 '月を一年ずつカウントする
                                    datDay1 = DateSerial(VB.DateAndTime.Year(datDay1) + 1, VB.DateAndTime.Month(datDay1), 1)

                            End Select
                            ' Overshooting steps are clamped to the end date, so the end always
                            ' gets its own box. For example, from 1 to 30 April in weekly steps,
                            ' boxes fall on the 1st, 8th, 15th, 22nd and 29th. The 6 May step is
                            ' then clamped to the 30th, and the loop ends after that box.
                            If datDay1 > dlndatE Then datDay1 = dlndatE
                        End If
                End Select

            Loop

        Catch ex As Exception
            ' On any exception the message is logged and also handed back through strException.
            ' Cells and shapes written before the failure stay on the sheet.
            Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return (False)
        End Try
        ' True is returned both when the loop runs to completion and when it stops early on the
        ' range end or the settings flag.
        Return (True)

    End Function
End Module
