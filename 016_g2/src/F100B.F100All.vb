' Builds the construction schedule screen: for modes 0 and 1 it reloads the list grid FpSpread1 in
' three F100AllSub passes, and for modes 0 and 2 it redraws the chart grid FpSpread4 from
' FpSpread1's rows. For each list row it queries t_0102 for that row's bars and draws a rectangle
' per bar, and for each bar it queries t_0104 for events and a second t_0102 lookup to draw a
' horizontal and a vertical connector line. Bar and link data are also stored on the form through
' BarArray_Set and LinkArray_Set, indexed by record numbers. Every x position is a day count from
' frm.datSta times the width of chart column 1, and every y position is a row index times the
' height of FpSpread1 row 1. Mode 2 reuses whatever FpSpread1 already holds, and any failed query
' logs and returns False before the closing progress call.
Partial Module F100B
    ''' <summary>
    ''' 工事工程表出力(All)処理
    ''' </summary>
    ''' <returns>True:正常 False:異常</returns>
    ''' <remarks></remarks>
    Public Function F100All(ByRef frm As F100F, ByRef intMode As Short) As Boolean
        'Parameter
        Dim cnSd As New ADODB_Processing.Recordset 'DB
        ' Passed to every F100AllSub pass and used as the tin001 filter in every t_0102 and t_0104
        ' query.
        Dim bytSubi As Byte                                  '適用DB
        Dim intTool1 As Short                                'ツール１
        Dim lngUid As Integer                                '登録者
        Dim sngCols As Single                                '列番号
        Dim sngRows As Single                                '行番号
        ' Event number from t_0104 int001; it suffixes the connector shape names and indexes
        ' LinkArray.
        Dim intTuti As Short                                 '基準工程No

        ' Bar number, the t_0102 int001 narrowed to Short; CShort throws above 32767, which the
        ' surrounding Try logs as error 5.
        Dim intAct018 As Short                               '実績工程
        ' Used as a shape width, the third SetBounds argument, not as a left edge.
        Dim lngLeft As Integer
        ' Pixels per day, taken from chart column 1 and applied to every date column.
        Dim lngWidth As Integer
        ' Used as the y coordinate passed to SetBounds.
        Dim lngHeight As Integer
        ' Height of the vertical connector; -1 when both ends sit on the same row.
        Dim lngLineH As Integer
        ' Holds the row's column 3 value for the bar query, then is reused for each event's int003
        ' once that query has been built.
        Dim lngTin001 As Integer                             '工程表工種№
        ' Holds the current bar's int001, then is overwritten with the linked bar's int002 inside
        ' the event loop.
        Dim lngTin002 As Integer

        Dim lngDateDiff As Integer                           '日付差分

        Dim bolHoliday As Boolean                            '祝日区分
        ' Holds a row height of FpSpread1, not a column width; it is the vertical pitch for every
        ' shape.
        Dim intColumnW As Integer                            '工程表列幅
        Dim intRowH As Integer
        ' Used as the x start of each shape, despite its name.
        Dim lngFromTop As Integer
        ' Decides the row header colour after a row's bars are drawn.
        Dim bolJitu As Boolean

        Dim BarInfo As ModuB.Bar_Parameter                   '帯の情報
        Dim LinkInfo As ModuB.Link_Parameter

        ' One recordset per nesting level: 0 for bars, 1 for events, 2 for the linked bar. Slot 0
        ' is reused for the holiday lookup once the row loop has finished.
        Dim rsArray(2) As ADODB.Recordset
        Dim strSql As String

        ' Applied through conditional formatting to list rows whose column E is 0.
        Dim StyleNormal As FarPoint.Win.Spread.NamedStyle    'Normalセル・スタイル設定

        Dim I As Integer
        Dim j As Integer
        Dim k As Integer

        Dim r As FarPoint.Win.Spread.Row

        Dim Rectangle As FarPoint.Win.Spread.DrawingSpace.RectangleShape    'Rectangle
        Dim RectangleSum As FarPoint.Win.Spread.DrawingSpace.RectangleShape 'Rectangle
        Dim LineX As FarPoint.Win.Spread.DrawingSpace.LineShape 'Line Xは横線
        Dim LineY As FarPoint.Win.Spread.DrawingSpace.LineShape 'Line Yは縦線

        'Parameter設定
        intTool1 = frm.intTool
        ' Used as the int000 filter in every t_0102 and t_0104 query.
        lngUid = frm.lngUID
        StyleNormal = New FarPoint.Win.Spread.NamedStyle()
        StyleNormal.BackColor = Color.Silver

        'ステータス表示
        Call ModuB.PBar(-1, 7, "工程表 表示中")

        ' In mode 0, the calls with first argument 4 come to seven, which matches the 7 passed to
        ' the first call.
        Call ModuB.PBar(4, 0, "")

        'コントロールの値取得
        sngCols = frm.sngCol
        sngRows = frm.sngRow

        '適用DB取得
        If frm.frmE900 IsNot Nothing AndAlso frm.frmE900.ComboBox1.SelectedIndex >= 0 Then
            ' With no item selected (-1) the form's intSta is taken below, as CByte of -1 throws
            ' outside any Try.
            bytSubi = CByte(frm.frmE900.ComboBox1.SelectedIndex)
        Else
            ' CByte throws here as well if intSta lies outside 0 to 255.
            bytSubi = CByte(frm.intSta)
        End If

        ' Modes 0 and 1 reload the list. Mode 2 leaves FpSpread1 as it is and only redraws the
        ' chart.
        Select Case intMode
            Case 0, 1
                '一覧情報取得
                I = frm.FpSpread1.Sheets(0).ActiveColumnIndex
                k = frm.FpSpread1.Sheets(0).ActiveRowIndex

                frm.SpreadDT1.Clear()

                ' The three F100AllSub passes differ only in their last argument (0, 1 and 2). A
                ' False from any pass returns False at once, skipping the later passes and the
                ' closing PBar calls.
                Call ModuB.PBar(4, 0, "")

                '計画工程表情報DetailをSpread1へ
                If F100AllSub(frm, intTool1, lngUid, bytSubi, 0) = False Then Return False

                Call ModuB.PBar(4, 0, "")

                '計画工程表情報DetailをSpread1へ
                If F100AllSub(frm, intTool1, lngUid, bytSubi, 1) = False Then Return False

                Call ModuB.PBar(4, 0, "")

                '計画工程表情報DetailをSpread1へ
                If F100AllSub(frm, intTool1, lngUid, bytSubi, 2) = False Then Return False

                Call ModuB.PBar(4, 0, "")

                ' Each row gets a rule from column 2 across ColumnCount columns, which shades it
                ' silver when its own column E (index 4) holds 0. For example, j = 0 tests "E1 =
                ' 0", because A1 rows are 1-based.
                For j = 0 To frm.FpSpread1.Sheets(0).RowCount - 1
                    frm.FpSpread1.Sheets(0).SetConditionalFormat(j, 2, 1, frm.FpSpread1.Sheets(0).ColumnCount, StyleNormal, CType(0, FarPoint.Win.Spread.ComparisonOperator), "E" & (j + 1).ToString & " = 0")
                Next

                ' The saved row is restored only if it still exists, since the reload can leave
                ' fewer rows.
                If k < frm.FpSpread1.Sheets(0).RowCount Then
                    frm.FpSpread1.Sheets(0).SetActiveCell(k, I)
                End If

                ' A positive sngRow sets one uniform height, rounded by CInt. Zero or a negative
                ' value keeps the current heights.
                If frm.sngRow > 0 Then
                    intRowH = CInt(frm.sngRow)
                    For Each r In frm.FpSpread1.Sheets(0).Rows
                        r.Height = intRowH
                    Next
                End If

            ' Mode 2 draws from whatever rows FpSpread1 already contains.
            Case 2

        End Select

        Select Case intMode
            ' Modes 0 and 2 rebuild the chart. The form's bar and link arrays are reset before any
            ' shapes are recreated.
            Case 0, 2
                'Bar情報取得
                frm.BarArray_ReDim(0)
                'Link情報取得
                frm.LinkArray_ReDim(0)

                'Spread4の初期化
                frm.FpSpread4.Sheets(0).ClearShapes()

                frm.FpSpread4.Sheets(0).RowCount = frm.FpSpread1.Sheets(0).RowCount

                If frm.sngRow > 0 Then
                    intRowH = CInt(frm.sngRow)
                    For Each r In frm.FpSpread4.Sheets(0).Rows
                        r.Height = intRowH
                    Next
                End If
                ' The width of column 1 is used for every date, so columns of differing width
                ' would misplace shapes.
                lngWidth = frm.FpSpread4.Sheets(0).GetColumnWidth(1)

                ' The row pitch is read from FpSpread1 row 1 and used for all y positions on
                ' FpSpread4.
                intColumnW = frm.FpSpread1.Sheets(0).GetRowHeight(1)
                ' Bars are three fifths of a row tall. For example, a height of 20 gives 20 - 8 =
                ' 12, and 21 gives 21 - 8.4 = 12.6, which CInt rounds to 13.
                intRowH = CInt(intColumnW - ((intColumnW / 5) * 2))   '行高-((行高/5)*2)

                '工程表-工事情報ShapeをSpread4へ
                For I = 0 To frm.FpSpread4.Sheets(0).RowCount - 1
                    ' Row labels are 1-based.
                    frm.FpSpread4.Sheets(0).Rows(I).Label = (I + 1).ToString

                    '工種№数値化
                    lngTin001 = CInt(frm.FpSpread1.Sheets(0).Cells(I, 3).Value)

                    ' A column 4 value of 0 shades the chart row silver. The same test at the bar
                    ' loop decides which kind of rectangle is drawn.
                    If frm.FpSpread1.Sheets(0).Cells(I, 4).Value = 0 Then
                        frm.FpSpread4.Sheets(0).Rows(I).BackColor = Color.Silver
                        bolJitu = False
                    Else
                        frm.FpSpread4.Sheets(0).Rows(I).BackColor = Color.Empty
                        bolJitu = True
                    End If

                    '帯ShapeをSpread4へ
                    'Rectangle Select t_0102
                    strSql = ModuB.SQL_SELECT_FROM("t_0102") & _
                             " WHERE tin000 = " & intTool1 + 20 & _
                             " AND int000 = " & lngUid & _
                             " AND tin001 = " & bytSubi & _
                             " AND int002 = " & lngTin001 & _
                             " ORDER BY int001"

                    ' The bar query selects this row's bars by matching t_0102 int002 to list
                    ' column 3. If Open fails, cnSd.Exception is logged and False is returned;
                    ' codes 1 to 8 identify the failing site.
                    If cnSd.Open(My.Settings.ADODB_ConnectionClass, rsArray(0), strSql) Then
                        Try
                            ' A row with no bars skips drawing and keeps the bolJitu value set
                            ' above.
                            If cnSd.MoveFirst(rsArray(0)) Then
                                Do Until rsArray(0).EOF
                                    ' The bar number names the shape, sets its Tag and indexes
                                    ' BarArray.
                                    lngTin002 = CInt(rsArray(0).Fields("int001").Value)
                                    intAct018 = CShort(lngTin002)

                                    ' Zero rows get a fixed black "Summary" rectangle. Other rows
                                    ' get a RoyalBlue "Activity" rectangle that can be resized in
                                    ' width and moved horizontally.
                                    If frm.FpSpread1.Sheets(0).Cells(I, 4).Value = 0 Then
                                        '点線枠Shape(白)登録処理

                                        'Shape Create
                                        RectangleSum = New FarPoint.Win.Spread.DrawingSpace.RectangleShape()
                                        'Shape プロパティの設定 
                                        RectangleSum.Name = "Summary" & intAct018.ToString
                                        RectangleSum.Tag = lngTin002.ToString
                                        RectangleSum.CanFocus = False

                                        RectangleSum.BackColor = Color.Black
                                        RectangleSum.CanSize = FarPoint.Win.Spread.DrawingSpace.Sizing.None
                                        RectangleSum.CanMove = FarPoint.Win.Spread.DrawingSpace.Moving.None
                                        RectangleSum.CanRotate = False

                                        ' The x start is the number of days from datSta to the bar
                                        ' start dat010, times the day width.
                                        lngDateDiff = CInt(DateDiff(DateInterval.Day, frm.datSta, rsArray(0).Fields("dat010").Value))

                                        lngFromTop = lngDateDiff * lngWidth

                                        ' A bar that starts before datSta is clamped to x 0, and
                                        ' the hidden days are taken off its length. For example,
                                        ' with datSta on the 10th and a bar from the 8th to the
                                        ' 12th, the span is 5 inclusive days plus -2, giving a
                                        ' 3-day width.
                                        If lngDateDiff < 0 Then
                                            lngFromTop = 0
                                            lngDateDiff = CInt(DateDiff(DateInterval.Day, rsArray(0).Fields("dat010").Value, rsArray(0).Fields("dat011").Value) + 1 + lngDateDiff)
                                        Else
                                            lngDateDiff = CInt(DateDiff(DateInterval.Day, rsArray(0).Fields("dat010").Value, rsArray(0).Fields("dat011").Value) + 1)
                                        End If
                                        lngLeft = lngDateDiff * lngWidth

                                        ' A computed width of 0 is passed to SetBounds as -1.
                                        If lngLeft = 0 Then
                                            lngLeft = -1
                                        End If

                                        ' The y value is the row top plus one fifth of the row,
                                        ' which leaves a one-fifth gap above and below the
                                        ' three-fifths bar. For example, row 2 with height 20
                                        ' gives 44.
                                        lngHeight = CInt(I * intColumnW + intColumnW / 5)

                                        ' SetBounds takes x, y, width and height in that order.
                                        RectangleSum.SetBounds(lngFromTop, lngHeight, lngLeft, intRowH)

                                        'Row にShapeを追加 
                                        frm.FpSpread4.ActiveSheet.AddShape(RectangleSum)
                                        '帯Shapeのプロパティの設定 
                                        RectangleSum.Visible = True
                                    Else
                                        ' Clearing the flag here means a non-zero row gets the
                                        ' LightGreen header only when it has no t_0102 bars.
                                        bolJitu = False

                                        '実線枠Shape(青)登録処理

                                        'Shape Create
                                        Rectangle = New FarPoint.Win.Spread.DrawingSpace.RectangleShape()

                                        'Shape プロパティの設定 
                                        Rectangle.Name = String.Concat("Activity", intAct018.ToString)

                                        Rectangle.Tag = lngTin002.ToString

                                        Rectangle.BackColor = Color.RoyalBlue
                                        Rectangle.CanSize = FarPoint.Win.Spread.DrawingSpace.Sizing.Width
                                        Rectangle.CanMove = FarPoint.Win.Spread.DrawingSpace.Moving.Horizontal
                                        Rectangle.CanRotate = False

                                        ' The date and position arithmetic here is the same as in
                                        ' the Summary branch.
                                        lngDateDiff = CInt(DateDiff(DateInterval.Day, frm.datSta, rsArray(0).Fields("dat010").Value))

                                        lngFromTop = lngDateDiff * lngWidth

                                        If lngDateDiff < 0 Then
                                            lngFromTop = 0
                                            lngDateDiff = CInt(DateDiff(DateInterval.Day, rsArray(0).Fields("dat010").Value, rsArray(0).Fields("dat011").Value) + 1 + lngDateDiff)
                                        Else
                                            lngDateDiff = CInt(DateDiff(DateInterval.Day, rsArray(0).Fields("dat010").Value, rsArray(0).Fields("dat011").Value) + 1)
                                        End If

                                        ' The width is inclusive of both end dates, hence the +1
                                        ' in the span above.
                                        lngLeft = lngDateDiff * lngWidth

                                        If lngLeft = 0 Then
                                            lngLeft = -1
                                        End If

                                        lngHeight = CInt(I * intColumnW + intColumnW / 5)

                                        Rectangle.SetBounds(lngFromTop, lngHeight, lngLeft, intRowH)

                                        'Row にShapeを追加 
                                        frm.FpSpread4.ActiveSheet.AddShape(Rectangle)
                                        '帯Shapeのプロパティの設定 
                                        Rectangle.Visible = True
                                    End If

                                    ' BarArray is grown only when the bar number is beyond Count -
                                    ' 1, so bar numbers are used directly as array indexes.
                                    If intAct018 > frm.BarArray_Count - 1 Then
                                        frm.BarArray_ReDim(intAct018)
                                    End If
                                    ' Each bar records its row's column 4 value, its chart row and
                                    ' its start and end dates.
                                    BarInfo.sin010 = CSng(frm.FpSpread1.Sheets(0).Cells(I, 4).Value)
                                    BarInfo.lngRow = I
                                    BarInfo.dat010 = rsArray(0).Fields("dat010").Value
                                    BarInfo.dat011 = rsArray(0).Fields("dat011").Value
                                    frm.BarArray_Set(intAct018, BarInfo)

                                    ' The events are the t_0104 records whose int002 equals this
                                    ' bar's int001, read in int001 order.
                                    strSql = ModuB.SQL_SELECT_FROM("t_0104") & _
                                                " WHERE tin000 = " & intTool1 + 20 & _
                                                " AND int000 = " & lngUid & _
                                                " AND tin001 = " & bytSubi & _
                                                " AND int002 = " & lngTin002 & _
                                                " ORDER BY int001"

                                    'Event Select t_0104
                                    If cnSd.Open(My.Settings.ADODB_ConnectionClass, rsArray(1), strSql) Then
                                        Try
                                            If cnSd.MoveFirst(rsArray(1)) Then
                                                Do Until rsArray(1).EOF
                                                    ' An event's int003 names the other t_0102 bar,
                                                    ' looked up by its int001.
                                                    lngTin001 = CInt(rsArray(1).Fields("int003").Value)

                                                    'Event Select t_0102
                                                    strSql = ModuB.SQL_SELECT_FROM("t_0102") & _
                                                                " WHERE tin000 = " & intTool1 + 20 & _
                                                                " AND int000 = " & lngUid & _
                                                                " AND tin001 = " & bytSubi & _
                                                                " AND int001 = " & lngTin001

                                                    ' Only the first matching record is used; no row
                                                    ' means no connector is drawn for this event.
                                                    If cnSd.Open(My.Settings.ADODB_ConnectionClass, rsArray(2), strSql) Then
                                                        Try
                                                            If rsArray(2).BOF = False And rsArray(2).EOF = False Then
                                                                'Link to Rectangle-Rectangle Line

                                                                lngTin002 = CInt(rsArray(2).Fields("int002").Value)

                                                                ' The list rows are scanned for the linked bar's
                                                                ' row, and only the first match is used. If no row
                                                                ' matches, neither lines nor a LinkArray entry are
                                                                ' made. k is free to reuse because the saved active
                                                                ' row was already applied.
                                                                For k = 0 To frm.FpSpread1.Sheets(0).RowCount - 1
                                                                    If frm.FpSpread1.Sheets(0).Cells(k, 3).Value = lngTin002 Then
                                                                        ' The event number names both connector lines and
                                                                        ' indexes LinkArray.
                                                                        intTuti = CShort(rsArray(1).Fields("int001").Value)

                                                                        '線LineX Shape(青)登録処理

                                                                        'Shape Create
                                                                        LineX = New FarPoint.Win.Spread.DrawingSpace.LineShape()

                                                                        'Shape プロパティの設定 
                                                                        LineX.Name = String.Concat("EventX", intTuti.ToString)

                                                                        LineX.Tag = intTuti.ToString

                                                                        LineX.CanFocus = False

                                                                        LineX.ShapeOutlineColor = Color.RoyalBlue
                                                                        LineX.CanSize = FarPoint.Win.Spread.DrawingSpace.Sizing.None
                                                                        LineX.CanMove = FarPoint.Win.Spread.DrawingSpace.Moving.None
                                                                        LineX.CanRotate = False

                                                                        ' The horizontal line starts the day after the
                                                                        ' linked bar ends. For example, with datSta on the
                                                                        ' 1st and an end on the 3rd, x is 3 day widths, the
                                                                        ' left edge of the 4th.
                                                                        lngDateDiff = CInt(DateDiff(DateInterval.Day, frm.datSta, rsArray(2).Fields("dat011").Value) + 1)
                                                                        lngFromTop = lngDateDiff * lngWidth

                                                                        ' A start before datSta is clamped to 0, and the
                                                                        ' line is shortened by the overhang.
                                                                        If lngDateDiff < 0 Then
                                                                            lngFromTop = 0
                                                                            lngDateDiff = CInt(DateDiff(DateInterval.Day, rsArray(2).Fields("dat011").Value, rsArray(0).Fields("dat010").Value) - 1 + lngDateDiff)
                                                                        Else
                                                                            ' The line length runs up to the day before the
                                                                            ' current bar starts. With an end on the 3rd and a
                                                                            ' start on the 6th, the length is 3 - 1 = 2 days, so
                                                                            ' the line ends at 5 widths, which is the bar's x.
                                                                            lngDateDiff = CInt(DateDiff(DateInterval.Day, rsArray(2).Fields("dat011").Value, rsArray(0).Fields("dat010").Value) - 1)
                                                                        End If

                                                                        ' When the rows differ, half a day is added so the
                                                                        ' line meets the vertical connector drawn mid-column
                                                                        ' at the bar start.
                                                                        If I = k Then
                                                                            lngLeft = lngDateDiff * lngWidth
                                                                        Else
                                                                            lngLeft = CInt(lngDateDiff * lngWidth + lngWidth / 2)
                                                                        End If

                                                                        If lngLeft = 0 Then
                                                                            lngLeft = -1
                                                                        End If

                                                                        ' The horizontal line runs through the middle of the
                                                                        ' linked bar's row.
                                                                        lngHeight = CInt(k * intColumnW + intColumnW / 2)

                                                                        LineX.SetBounds(lngFromTop, lngHeight, lngLeft, -1)

                                                                        'Row にShapeを追加 
                                                                        frm.FpSpread4.ActiveSheet.AddShape(LineX)
                                                                        '線LineXShapeのプロパティの設定 
                                                                        LineX.Visible = True

                                                                        '線LineY Shape(青)登録処理

                                                                        'Shape Create
                                                                        LineY = New FarPoint.Win.Spread.DrawingSpace.LineShape()

                                                                        'Shape プロパティの設定 
                                                                        LineY.Name = String.Concat("EventY", intTuti.ToString)

                                                                        LineY.Tag = intTuti.ToString

                                                                        LineY.CanFocus = False

                                                                        LineY.ShapeOutlineColor = Color.RoyalBlue
                                                                        LineY.CanSize = FarPoint.Win.Spread.DrawingSpace.Sizing.None
                                                                        LineY.CanMove = FarPoint.Win.Spread.DrawingSpace.Moving.None
                                                                        LineY.CanRotate = False

                                                                        ' The vertical connector is positioned from the
                                                                        ' current bar's start date.
                                                                        lngDateDiff = CInt(DateDiff(DateInterval.Day, frm.datSta, rsArray(0).Fields("dat010").Value))

                                                                        ' On the same row, the vertical connector is a
                                                                        ' zero-size point at the bar edge. When the current
                                                                        ' row is above the linked row, it drops from the bar
                                                                        ' bottom (four fifths) to mid-row k. When it is
                                                                        ' below, it drops from mid-row k to the bar top.
                                                                        If I = k Then
                                                                            lngFromTop = lngDateDiff * lngWidth
                                                                            lngHeight = CInt(I * intColumnW + intColumnW / 2)
                                                                        ElseIf I < k Then
                                                                            lngFromTop = CInt(lngDateDiff * lngWidth + lngWidth / 2)
                                                                            lngHeight = CInt(I * intColumnW + intColumnW / 5 * 4)
                                                                        Else
                                                                            lngFromTop = CInt(lngDateDiff * lngWidth + lngWidth / 2)
                                                                            lngHeight = CInt(k * intColumnW + intColumnW / 2)
                                                                        End If

                                                                        If I = k Then
                                                                            lngLineH = -1
                                                                        Else
                                                                            ' For example, with height 20, I = 2 and k = 4, the
                                                                            ' length is 40 - 10 + 4 = 34: from y 56 to 90, the
                                                                            ' middle of row 4. Reversed (I = 4, k = 2), it runs
                                                                            ' from 50 to 84, the top of row 4's bar.
                                                                            lngLineH = CInt(Math.Abs(I - k) * intColumnW - intColumnW / 2 + intColumnW / 5 * 1)
                                                                        End If

                                                                        LineY.SetBounds(lngFromTop, lngHeight, -1, lngLineH)

                                                                        'Row にShapeを追加 
                                                                        frm.FpSpread4.ActiveSheet.AddShape(LineY)
                                                                        '線LineYShapeのプロパティの設定 
                                                                        LineY.Visible = True

                                                                        ' sin020 takes precedence, giving a thickness of 2.
                                                                        ' Otherwise sin021 gives dash-dot. If neither is
                                                                        ' set, the default outline is used.
                                                                        If rsArray(1).Fields("sin020").Value = True Then
                                                                            LineX.ShapeOutlineThickness = 2.0F
                                                                            LineY.ShapeOutlineThickness = 2.0F
                                                                        ElseIf rsArray(1).Fields("sin021").Value = True Then
                                                                            LineX.ShapeOutlineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
                                                                            LineY.ShapeOutlineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
                                                                        End If

                                                                        ' LinkArray grows the same way as BarArray, indexed
                                                                        ' directly by event number.
                                                                        If intTuti > frm.LinkArray_Count - 1 Then
                                                                            frm.LinkArray_ReDim(intTuti)
                                                                        End If
                                                                        ' A link stores the linked bar's row and end date
                                                                        ' and the current bar's row and start date.
                                                                        LinkInfo.lngRop = k
                                                                        LinkInfo.lngRow = I
                                                                        LinkInfo.dat010 = rsArray(2).Fields("dat011").Value
                                                                        LinkInfo.dat011 = rsArray(0).Fields("dat010").Value
                                                                        frm.LinkArray_Set(intTuti, LinkInfo)

                                                                        ' Only one connector pair is drawn per event, even
                                                                        ' if more rows share the same column 3 value.
                                                                        Exit For
                                                                    End If
                                                                Next
                                                            End If
                                                        Catch ex As Exception
                                                            ' Each Finally closes its recordset even when Return
                                                            ' False leaves the nested loops, so all open levels
                                                            ' are closed on the way out.
                                                            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                                                            Return False
                                                        Finally
                                                            cnSd.Close(rsArray(2))
                                                        End Try
                                                    Else
                                                        Call GlobB.Log(2, cnSd.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                    ' The event loop advances here; the bar loop
                                                    ' advances at its own MoveNext below.
                                                    rsArray(1).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            cnSd.Close(rsArray(1))
                                        End Try
                                    Else
                                        Call GlobB.Log(4, cnSd.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    ' The bar recordset is advanced only after all of this bar's
                                    ' events are processed.
                                    rsArray(0).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Call GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            cnSd.Close(rsArray(0))
                        End Try
                    Else
                        Call GlobB.Log(6, cnSd.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                    '実行日が１つでも有りRowHeaderの背景をLightGreenに変更
                    If bolJitu = True Then
                        frm.FpSpread4.Sheets(0).RowHeader.Cells(I, 0).BackColor = Color.LightGreen
                    Else
                        frm.FpSpread4.Sheets(0).RowHeader.Cells(I, 0).BackColor = Color.Empty
                    End If
                Next

                '工程表-日付Header
                For j = 0 To frm.FpSpread4.Sheets(0).Columns.Count - 1
                    ' Column j is the date datSta + j, the same mapping used for the shape x
                    ' positions.
                    Dim sadate2 As Date = frm.datSta.AddDays(j)

                    bolHoliday = False

                    '祝日 Select s_date
                    strSql = ModuB.SQL_SELECT_FROM("s_date") & _
                             " WHERE UserID = ''" & _
                             " AND Nen = " & sadate2.Year.ToString & _
                             " AND Tuki = " & sadate2.Month.ToString & _
                             " AND Niti = " & sadate2.Day.ToString

                    ' One s_date query runs per chart column, matching year, month and day
                    ' separately.
                    If cnSd.Open(My.Settings.ADODB_ConnectionClass, rsArray(0), strSql) Then
                        Try
                            If rsArray(0).BOF = False And rsArray(0).EOF = False Then
                                ' A record whose Data1 is False, or no record at all, leaves the
                                ' day unmarked.
                                If rsArray(0).Fields("Data1").Value = True Then
                                    bolHoliday = True
                                End If
                            End If
                        Catch ex As Exception
                            Call GlobB.Log(7, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            cnSd.Close(rsArray(0))
                        End Try
                    Else
                        Call GlobB.Log(8, cnSd.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                    ' Only flagged days are coloured, by weekday: Sunday pink, Saturday blue,
                    ' other days yellow. A weekend day with no flag stays uncoloured.
                    If bolHoliday = True Then
                        Select Case CInt(sadate2.DayOfWeek)
                            Case DayOfWeek.Sunday
                                frm.FpSpread4.Sheets(0).Columns(j).BackColor = Color.LightPink
                            Case DayOfWeek.Saturday
                                frm.FpSpread4.Sheets(0).Columns(j).BackColor = Color.LightBlue
                            Case Else
                                frm.FpSpread4.Sheets(0).Columns(j).BackColor = Color.LightYellow
                        End Select
                    Else
                        frm.FpSpread4.Sheets(0).Columns(j).BackColor = Color.Empty
                    End If
                Next

                Call ModuB.PBar(4, 0, "")
        End Select

        ' The final PBar(1) call is reached only when every query has succeeded.
        Call ModuB.PBar(4, 0, "")
        Call ModuB.PBar(1, 0, "")
        Return True
    End Function
End Module
