' Loads a key's schedule into the form's two grids. FpSpread1 gets one data row per master record
' that has a matching detail. FpSpread4 becomes a day-by-day chart with one rectangle per bar,
' connector lines between linked bars, and weekday-coloured shading for flagged days. intMode
' picks the work: 0 does both grids, 1 reloads FpSpread1 and only resyncs FpSpread4's rows, and 2
' redraws FpSpread4 from whatever FpSpread1 already holds. The chart pass reads FpSpread1 column 3
' as the item code and column 4 as the summary flag. It stores each bar's row and dates in
' BarArray and each connector's rows and dates in LinkArray. A failed open or a caught exception
' logs a numbered entry and returns False, leaving the grids as far as they had got.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.DrawingSpace

Partial Module F100B
    ''' <summary>
    ''' Returns True once the chosen mode's passes finish. Returns False after logging when the key
    ''' is not numeric, a recordset fails to open, or a step inside a Try throws. frm is changed in
    ''' place (SpreadDT1, both grids, lng1003, BarArray, LinkArray). An intMode other than 0, 1 or 2
    ''' changes only lng1003 and still returns True.
    ''' </summary>
    Public Function F100Mei(ByRef frm As F100F, ByRef intMode As Short, ByRef strKey As String) As Boolean

        Dim strSQL() As String
        Dim strTmp As String
        ' One wrapper object opens and closes every recordset here. Each Open's Boolean result is
        ' checked, and on False its Exception text is what gets logged.
        Dim adoDB As New ADODB_Processing.Recordset
        ' Slots are used by nesting depth: 0 for the outer query of each pass, 1 for the next
        ' level and 2 for the innermost predecessor lookup. Each slot is closed in a Finally
        ' before it is opened again.
        Dim adoRs(5) As ADODB.Recordset

        Dim intCol As Integer
        Dim intRow As Integer
        Dim intAdd As Integer
        ' Status index added as tin001 to every detail query (t_0101, t_0102, t_0104); being a
        ' Byte it only holds 0 to 255.
        Dim intRes As Byte

        Dim shpRangeX As RectangleShape
        Dim shpRangeY As RectangleShape
        Dim shpLinkBX1 As LineShape
        Dim shpLinkY1 As LineShape

        Dim datTmp As DateTime
        Dim boolKyuzitu As Boolean

        Dim sngACtColWidth As Single
        Dim sngACtRowHeight As Single
        Dim lngRowHeight As Integer

        Dim lngItem As Integer
        Dim lngPhase As Integer
        Dim shtBar As Short
        Dim shtBXX As Integer
        Dim blnActive As Boolean

        Dim lngDatePsn As Integer

        Dim lngWidth As Integer
        Dim lngHight As Integer

        Dim shtLnk As Short

        Dim lngSummaryItem As Integer

        Dim intRop As Integer

        Dim lngAddXS As Integer
        Dim lngAddXE As Integer
        Dim lngAddYS As Integer
        Dim lngAddYE As Integer
        Dim lngRes As Integer
        Dim lngKey As Long

        Dim objBarParameter As ModuB.Bar_Parameter
        Dim objLinkParameter As ModuB.Link_Parameter

        ' Read once; every query except the s_date calendar lookup filters on tin000 = intTool +
        ' 20 and int000 = lngUID.
        Dim intTool As Short = frm.intTool
        Dim lngUID As Integer = frm.lngUID

        ' Silver style applied by conditional format to FpSpread1 rows whose column E is zero,
        ' matching the Silver row colour FpSpread4 gets for the same rows.
        Dim Stylejbr As New NamedStyle   ' スタイル
        Dim intRi As Integer

        Stylejbr.BackColor = Color.Silver

        ' PBar is called with -1 first, with 4 between stages, and with 1 just before the function
        ' returns True.
        Call PBar(-1, 6, "工程表 表示中")

        Call PBar(4, 0, "")

        If frm.frmE900 IsNot Nothing AndAlso frm.frmE900.ComboBox1.SelectedIndex >= 0 Then
            ' With no selection (-1) the form's intSta is taken below, as CByte of -1 throws.
            ' intRes then filters tin001 in every detail query.
            intRes = CByte(frm.frmE900.ComboBox1.SelectedIndex)
        Else
            intRes = CByte(frm.intSta)
        End If

        ' Modes 0 and 1 reload the table grid, so its active cell is remembered before SpreadDT1
        ' is emptied and restored after the reload. Mode 2 leaves FpSpread1 and its data
        ' untouched.
        Select Case intMode
            Case 0, 1
                intCol = frm.FpSpread1.Sheets(0).ActiveColumnIndex
                intRow = frm.FpSpread1.Sheets(0).ActiveRowIndex

                frm.SpreadDT1.Clear()
            Case 2
        End Select

        Call PBar(4, 0, "")

        sngACtColWidth = frm.sngCol
        sngACtRowHeight = frm.sngRow

        Call PBar(4, 0, "")

        ' Reset first, so mode 2 and calls that fail before the master query leave 0; it is set
        ' below to int003 of the last master row.
        frm.lng1003 = 0

        Select Case intMode
            Case 0, 1
                ' Mid is 1-based, so the first character of strKey is dropped and the rest must
                ' parse as Long. For example, "K125" gives 125, while a one-character or
                ' non-numeric key is logged and the call returns False.
                If Long.TryParse(Mid(strKey, 2), lngKey) = False Then
                    Call Log(4, strKey, EventLogEntryType.Warning)
                    F100Mei = False

                    Exit Function
                End If
                ' Master rows for the key, ordered by int003; each row's int001 names one item to
                ' look up in t_0101.
                strSQL = New String() {SQL_SELECT_FROM("t_0100"), " WHERE tin000 = ", CStr(intTool + 20), " AND int000 = ", CStr(lngUID), " AND int002 = ", CStr(lngKey), " ORDER BY int003"}
                strTmp = String.Concat(strSQL)
                ' A dynamic cursor is used here, unlike the forward-only opens elsewhere, because
                ' the code moves to the last record and then back to the first.
                If adoDB.Open(My.Settings.ADODB_ConnectionClass, adoRs(0), strTmp, Global.ADODB.CursorTypeEnum.adOpenDynamic, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                    Try
                        'マスターの件数分
                        If adoDB.MoveLast(adoRs(0)) = True Then
                            ' With ORDER BY int003 the last row holds the largest int003, which
                            ' becomes frm.lng1003; if MoveLast returns False it stays 0.
                            frm.lng1003 = CInt(CStr(adoRs(0).Fields("int003").Value))
                        End If
                        If adoDB.MoveFirst(adoRs(0)) = True Then
                            With adoRs(0)
                                Do While .BOF = False And .EOF = False
                                    ' Rows reach SpreadDT1 in master int003 order. A master row
                                    ' with no t_0101 match adds nothing, so the grid can show
                                    ' fewer rows than the master has.
                                    lngItem = CInt(.Fields("int001").Value)

                                    'レコードセットの取得
                                    strSQL = New String() {SQL_SELECT_FROM("t_0101"), " WHERE tin000 = ", CStr(intTool + 20), " AND int000 = ", CStr(lngUID), " AND tin001 = ", CStr(intRes), " AND int001 = ", CStr(lngItem)}
                                    strTmp = String.Concat(strSQL)
                                    ' Only the first t_0101 row for the item is read, even if
                                    ' several match.
                                    If adoDB.Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strTmp, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                        Try
                                            With adoRs(1)
                                                If .BOF = False And .EOF = False Then
                                                    With frm.SpreadDT1
                                                        Dim objRW As DataRow = .NewRow
                                                        For Each objColumn As Column In frm.FpSpread1.Sheets(0).Columns
                                                            ' Copies by name. Each FpSpread1 column's DataField
                                                            ' must exist both as a t_0101 field and as a
                                                            ' SpreadDT1 column; otherwise the lookup throws and
                                                            ' the catch below logs code 1 and returns False.
                                                            objRW(objColumn.DataField) = adoRs(1).Fields(objColumn.DataField).Value
                                                        Next
                                                        .Rows.Add(objRW)
                                                    End With
                                                End If
                                            End With
                                        Catch exErr As Exception
                                            ' Exit Function inside Try still runs the Finally, so
                                            ' the detail recordset is closed; rows already added
                                            ' to SpreadDT1 stay.
                                            Call Log(1, exErr.Message, EventLogEntryType.Error)
                                            F100Mei = False
                                            Exit Function
                                        Finally
                                            Call adoDB.Close(adoRs(1))
                                        End Try
                                    Else
                                        ' Log codes number the failure points from 1 to 12; code 4
                                        ' is used both for a non-numeric key and for a failed
                                        ' master open.
                                        Call Log(2, adoDB.Exception, EventLogEntryType.Warning)
                                        F100Mei = False
                                        Exit Function
                                    End If

                                    'マスターのカレント移動
                                    .MoveNext()

                                Loop
                            End With
                        End If
                    Catch exErr As Exception
                        Call Log(3, exErr.Message, EventLogEntryType.Error)
                        F100Mei = False

                        Exit Function
                    Finally
                        ' Closes the master recordset on every way out of the loop, including the
                        ' Exit Function paths in the inner blocks.
                        Call adoDB.Close(adoRs(0))
                    End Try
                Else
                    Call Log(4, adoDB.Exception, EventLogEntryType.Warning)
                    F100Mei = False

                    Exit Function
                End If


                Call PBar(4, 0, "")


                ' Appends one unbound row labelled "*" after the data rows. The formatting loop
                ' below (RowCount - 2) and FpSpread4's row count (RowCount - 1) both leave it out.
                frm.FpSpread1.Sheets(0).AddUnboundRows(frm.FpSpread1.Sheets(0).RowCount, 1)
                frm.FpSpread1.Sheets(0).SetRowLabel(frm.FpSpread1.Sheets(0).RowCount - 1, 0, "*")

                With frm.FpSpread1.Sheets(0)
                    For intRi = 0 To .RowCount - 2
                        ' The formula refers to column E (index 4) of the same row in 1-based A1
                        ' form, so row index 0 tests E1. The style covers one row, starting at
                        ' column 2 for ColumnCount columns. Cell (intRi, 4) is the same value that
                        ' later selects summary bars in FpSpread4.
                        .SetConditionalFormat(intRi, 2, 1, frm.FpSpread1.Sheets(0).ColumnCount, Stylejbr, CType(0, FarPoint.Win.Spread.ComparisonOperator), "E" + (intRi + 1).ToString + " = 0")
                    Next intRi

                End With

                ' The saved row may no longer exist after the reload; in that case the cursor
                ' falls back to row 0, column 5.
                If intRow < frm.FpSpread1.Sheets(0).RowCount Then
                    frm.FpSpread1.Sheets(0).SetActiveCell(intRow, intCol)
                Else
                    frm.FpSpread1.Sheets(0).SetActiveCell(0, 5)
                End If

                ' sngRow is a Single and intAdd an Integer, so the applied height is sngRow
                ' rounded to a whole number. Zero or a negative value leaves the heights as they
                ' were.
                If frm.sngRow > 0 Then
                    intAdd = frm.sngRow
                    For Each objRW As Row In frm.FpSpread1.Sheets(0).Rows
                        objRW.Height = intAdd
                    Next
                End If

            Case 2
        End Select


        Select Case intMode
            Case 0, 2

                ' Both arrays are resized to 0 and every shape on the chart sheet is removed
                ' before the redraw, so no bar or line from an earlier call remains.
                Call frm.BarArray_ReDim(0)
                Call frm.LinkArray_ReDim(0)
                frm.FpSpread4.Sheets(0).ClearShapes()

                ' One chart row per FpSpread1 data row, leaving out its "*" row; in mode 2 this
                ' counts whatever FpSpread1 currently shows.
                frm.FpSpread4.Sheets(0).RowCount = frm.FpSpread1.Sheets(0).RowCount - 1

                If frm.sngRow > 0 Then
                    intAdd = frm.sngRow
                    For Each objRW As Row In frm.FpSpread4.Sheets(0).Rows
                        objRW.Height = intAdd
                    Next
                End If

                ' The day width comes from chart column 1 and the row height from FpSpread1 row 1
                ' (the second row). Every shape position assumes all day columns and rows share
                ' these sizes.
                lngWidth = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
                lngRowHeight = frm.FpSpread1.Sheets(0).GetRowHeight(1)
                ' Bars are three fifths of a row tall: a row height of 20 gives 20 - 4 * 2 = 12.
                ' The / division is floating point, so a height of 22 gives 22 - 8.8 = 13.2,
                ' stored as 13.
                lngHight = lngRowHeight - (lngRowHeight / 5) * 2

                ' Chart row intRow draws FpSpread1 row intRow; column 3 gives the item code whose
                ' t_0102 bars go on it.
                For intRow = 0 To frm.FpSpread4.Sheets(0).RowCount - 1

                    frm.FpSpread4.Sheets(0).Rows(intRow).Label = (intRow + 1).ToString

                    '工事コード
                    lngItem = CInt(frm.FpSpread1.Sheets(0).Cells(intRow, 3).Value)

                    ' Column 4 equal to 0 marks a summary row, with a grey background and black
                    ' fixed bars. Otherwise blnActive starts True but is cleared as soon as an
                    ' activity bar is drawn. So the row header ends LightGreen only for a
                    ' non-summary row with no t_0102 bars.
                    If frm.FpSpread1.Sheets(0).Cells(intRow, 4).Value = 0 Then
                        frm.FpSpread4.Sheets(0).Rows(intRow).BackColor = Color.Silver
                        blnActive = False
                    Else
                        frm.FpSpread4.Sheets(0).Rows(intRow).BackColor = Color.Empty
                        blnActive = True
                    End If

                    'レコードセットの取得
                    strSQL = New String() {SQL_SELECT_FROM("t_0102"), " WHERE tin000 = ", CStr(intTool + 20), " AND int000 = ", CStr(lngUID), " AND tin001 = ", CStr(intRes), " AND int002 = ", CStr(lngItem), " ORDER BY int001"}
                    strTmp = String.Concat(strSQL)
                    ' Each t_0102 row is one bar on this chart row; its int001 serves as the
                    ' shape's number, the Tag, and the BarArray index.
                    If adoDB.Open(My.Settings.ADODB_ConnectionClass, adoRs(0), strTmp, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If adoDB.MoveFirst(adoRs(0)) = True Then
                                With adoRs(0)
                                    Do While .BOF = False And .EOF = False
                                        'BARのアイテムコード
                                        lngPhase = CInt(.Fields("int001").Value)

                                        'BarArrayの設定
                                        shtBar = CShort(lngPhase)
                                        ' The same column-4 test, made per bar. It chooses either
                                        ' a black summary rectangle that cannot be sized or moved,
                                        ' or a RoyalBlue activity rectangle with the CanSize and
                                        ' CanMove values set below.
                                        If frm.FpSpread1.Sheets(0).Cells(intRow, 4).Value = 0 Then

                                            'コントロール配列の配置
                                            shpRangeY = New RectangleShape
                                            With shpRangeY
                                                '名前の設定
                                                .Name = "Summary" & shtBar.ToString
                                                .Tag = lngPhase.ToString
                                                .CanFocus = False
                                                'ラインコロール
                                                CType(shpRangeY, PSShape).BackColor = Color.Black
                                                'Sizing
                                                CType(shpRangeY, PSObject).CanSize = 0
                                                'Moving
                                                CType(shpRangeY, PSObject).CanMove = 0
                                                'Rotating
                                                CType(shpRangeY, PSObject).CanRotate = False
                                                ' The x start is the day offset of dat010 from
                                                ' frm.datSta times the day width. Example: datSta is
                                                ' day 0, dat010 is day 3, dat011 is day 5 and the
                                                ' width is 30. That gives offset 3, x = 90, a length
                                                ' of 5 - 3 + 1 = 3 days and a width of 90.
                                                lngDatePsn = CInt(DateDiff(DateInterval.Day, frm.datSta, CDate(adoRs(0).Fields("dat010").Value))) '日付の差
                                                lngAddXS = lngDatePsn * lngWidth
                                                ' A bar starting before datSta is clipped to x = 0
                                                ' and shortened to its visible days. Example: dat010
                                                ' at offset -2 and dat011 four days later gives 4 +
                                                ' (-2) + 1 = 3 days (days 0 to 2).
                                                If lngDatePsn < 0 Then
                                                    lngAddXS = 0
                                                    lngDatePsn = CInt(DateDiff(DateInterval.Day, CDate(adoRs(0).Fields("dat010").Value), CDate(adoRs(0).Fields("dat011").Value)) + lngDatePsn + 1)
                                                Else
                                                    lngDatePsn = CInt(DateDiff(DateInterval.Day, CDate(adoRs(0).Fields("dat010").Value), CDate(adoRs(0).Fields("dat011").Value)) + 1)
                                                End If

                                                lngAddXE = lngDatePsn * lngWidth
                                                ' A computed width of 0 is passed to SetBounds as
                                                ' -1.
                                                If lngAddXE = 0 Then lngAddXE = -1
                                                ' The bar top sits one fifth into its row, and with
                                                ' lngHight one fifth is left below. Example: row 2
                                                ' at height 20 gives y = 44 and a bottom at 56,
                                                ' inside the row's 40 to 60.
                                                lngAddYS = (intRow * lngRowHeight) + (lngRowHeight / 5)
                                                .SetBounds(lngAddXS, lngAddYS, lngAddXE, lngHight)

                                                'コントロール配列の追加
                                                frm.FpSpread4.ActiveSheet.AddShape(CType(shpRangeY, PSShape))

                                                '表示
                                                CType(shpRangeY, PSObject).Visible = True

                                            End With
                                        Else
                                            ' Any activity bar on the row clears blnActive, which
                                            ' sets the row header colour after the loop.
                                            blnActive = False
                                            'コントロール配列の配置
                                            shpRangeX = New RectangleShape
                                            With shpRangeX
                                                '名前の設定
                                                .Name = "Activity" & shtBar.ToString
                                                .Tag = lngPhase.ToString
                                                'ラインコロール
                                                CType(shpRangeX, PSShape).BackColor = Color.RoyalBlue
                                                'Sizing
                                                CType(shpRangeX, PSObject).CanSize = 2
                                                'Moving
                                                CType(shpRangeX, PSObject).CanMove = 1
                                                'Rotating
                                                CType(shpRangeX, PSObject).CanRotate = False
                                                ' Same position and clipping arithmetic as the
                                                ' summary bar above.
                                                lngDatePsn = CInt(DateDiff(DateInterval.Day, frm.datSta, CDate(adoRs(0).Fields("dat010").Value)))              '日付の差
                                                lngAddXS = lngDatePsn * lngWidth
                                                If lngDatePsn < 0 Then
                                                    lngAddXS = 0
                                                    lngDatePsn = CInt(DateDiff(DateInterval.Day, CDate(adoRs(0).Fields("dat010").Value), CDate(adoRs(0).Fields("dat011").Value)) + lngDatePsn + 1)
                                                Else
                                                    lngDatePsn = CInt(DateDiff(DateInterval.Day, CDate(adoRs(0).Fields("dat010").Value), CDate(adoRs(0).Fields("dat011").Value)) + 1)
                                                End If

                                                lngAddXE = lngDatePsn * lngWidth
                                                If lngAddXE = 0 Then lngAddXE = -1
                                                lngAddYS = (intRow * lngRowHeight) + (lngRowHeight / 5)
                                                .SetBounds(lngAddXS, lngAddYS, lngAddXE, lngHight)
                                                'コントロール配列の追加
                                                frm.FpSpread4.ActiveSheet.AddShape(CType(shpRangeX, PSShape))
                                                '表示
                                                CType(shpRangeX, PSObject).Visible = True
                                            End With
                                        End If

                                        ' BarArray is indexed by the bar's int001 rather than by
                                        ' draw order, so it is grown to that number when the
                                        ' number is not below the current count.
                                        If shtBar > frm.BarArray_Count - 1 Then
                                            Call frm.BarArray_ReDim(shtBar)
                                        End If

                                        'START REFERENCE
                                        objBarParameter.sin010 = CSng(frm.FpSpread1.Sheets(0).Cells(intRow, 4).Value)
                                        ' Stores the row's column 4 value, the chart row, and the
                                        ' bar's raw dates, which are not clipped to datSta.
                                        objBarParameter.lngRow = intRow
                                        objBarParameter.dat010 = CDate(.Fields("dat010").Value)
                                        objBarParameter.dat011 = CDate(.Fields("dat011").Value)
                                        'END REFERENCE
                                        Call frm.BarArray_Set(shtBar, objBarParameter)

                                        'レコードセットの取得
                                        strSQL = New String() {SQL_SELECT_FROM("t_0104"), " WHERE tin000 = ", CStr(intTool + 20), " AND int000 = ", CStr(lngUID), " AND tin001 = ", CStr(intRes), " AND int002 = ", CStr(lngPhase), " ORDER BY int001"}
                                        ' t_0104 rows whose int002 is this bar link another bar
                                        ' (int003) to it, and int001 is the link's number. Lines
                                        ' run from the other bar's end to this bar's start.
                                        strTmp = String.Concat(strSQL)
                                        If adoDB.Open(My.Settings.ADODB_ConnectionClass, adoRs(1), strTmp, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                            Try
                                                If adoDB.MoveFirst(adoRs(1)) = True Then
                                                    With adoRs(1)
                                                        ' This loop stops on EOF alone, unlike the other
                                                        ' loops, which also test BOF.
                                                        Do Until .EOF = True
                                                            'イベントポイントのアイテムコード
                                                            lngSummaryItem = CInt(.Fields("int003").Value)

                                                            'レコードセットの取得
                                                            strSQL = New String() {SQL_SELECT_FROM("t_0102"), " WHERE tin000 = ", CStr(intTool + 20), " AND int000 = ", CStr(lngUID), " AND tin001 = ", CStr(intRes), " AND int001 = ", CStr(lngSummaryItem)}
                                                            strTmp = String.Concat(strSQL)
                                                            ' Looks up the linked bar in t_0102 by its number to
                                                            ' get its owning item (int002) and its end date
                                                            ' (dat011). If that bar is missing, nothing is drawn
                                                            ' for this link.
                                                            If adoDB.Open(My.Settings.ADODB_ConnectionClass, adoRs(2), strTmp, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                                                Try
                                                                    With adoRs(2)
                                                                        If .BOF = False And .EOF = False Then
                                                                            'マスターからフェーズを移し替える
                                                                            shtBXX = CInt(.Fields("int002").Value)

                                                                            'Rowに該当するEventを引っ張ってくる

                                                                            'マスターのオーナー件数分
                                                                            'Rowごとに移し替える

                                                                            For intRop = 0 To frm.FpSpread1.Sheets(0).RowCount - 1
                                                                                ' Finds the first grid row whose column 3 equals the
                                                                                ' linked bar's item. The loop runs to the last
                                                                                ' FpSpread1 row, "*" included. Exit For stops at the
                                                                                ' first match, so a duplicated item code links only
                                                                                ' to its upper row.
                                                                                If frm.FpSpread1.Sheets(0).Cells(intRop, 3).Value = shtBXX Then

                                                                                    '   マスターのカレント値
                                                                                    '   の順序IDの比較
                                                                                    '   マスターのSeqNo
                                                                                    shtLnk = CShort(adoRs(1).Fields("int001").Value)
                                                                                    'コントロール配列の配置
                                                                                    shpLinkBX1 = New LineShape
                                                                                    With shpLinkBX1
                                                                                        '名前の設定
                                                                                        .Name = "EventX" & shtLnk.ToString
                                                                                        .Tag = shtLnk.ToString
                                                                                        .CanFocus = False
                                                                                        'ラインコロール
                                                                                        .ShapeOutlineColor = Color.RoyalBlue
                                                                                        'Sizing
                                                                                        .CanSize = 0
                                                                                        'Moving
                                                                                        .CanMove = 0
                                                                                        'Rotating
                                                                                        .CanRotate = False
                                                                                        'Calc
                                                                                        lngDatePsn = CInt(DateDiff(DateInterval.Day, frm.datSta, CDate(adoRs(2).Fields("dat011").Value)) + 1)              '日付の差
                                                                                        ' The horizontal segment starts at the right edge of
                                                                                        ' the linked bar's last day (the dat011 offset plus
                                                                                        ' 1) and spans the gap days before this bar's
                                                                                        ' dat010. Example: dat011 on day 5, dat010 on day 9,
                                                                                        ' width 30 gives x = 180 and a gap of 9 - 5 - 1 = 3
                                                                                        ' days. The width is then 90, ending at 270, the
                                                                                        ' left edge of day 9.
                                                                                        lngAddXS = lngDatePsn * lngWidth

                                                                                        If lngDatePsn < 0 Then
                                                                                            lngAddXS = 0
                                                                                            ' If the linked bar ends before datSta, the line
                                                                                            ' starts at 0 and the negative offset shortens it to
                                                                                            ' the visible part of the gap.
                                                                                            lngDatePsn = CInt(DateDiff(DateInterval.Day, CDate(adoRs(2).Fields("dat011").Value), CDate(adoRs(0).Fields("dat010").Value)) - 1 + lngDatePsn)
                                                                                        Else
                                                                                            lngDatePsn = CInt(DateDiff(DateInterval.Day, CDate(adoRs(2).Fields("dat011").Value), CDate(adoRs(0).Fields("dat010").Value)) - 1)
                                                                                        End If

                                                                                        If intRow = intRop Then
                                                                                            lngAddXE = lngDatePsn * lngWidth
                                                                                        Else
                                                                                            ' Between different rows the segment reaches half a
                                                                                            ' day further, to the middle of this bar's first day
                                                                                            ' where the vertical segment stands: 270 + 15 = 285
                                                                                            ' in the example above.
                                                                                            lngAddXE = CInt(lngDatePsn * lngWidth + lngWidth / 2)
                                                                                        End If

                                                                                        '線の結合
                                                                                        If lngAddXE = 0 Then lngAddXE = -1
                                                                                        ' Drawn along the middle of the linked bar's row,
                                                                                        ' with a height of -1 passed to SetBounds.
                                                                                        lngAddYS = (intRop * lngRowHeight) + (lngRowHeight / 2)

                                                                                        .SetBounds(lngAddXS, lngAddYS, lngAddXE, -1)
                                                                                        'コントロール配列の追加
                                                                                        frm.FpSpread4.ActiveSheet.AddShape(CType(shpLinkBX1, PSShape))

                                                                                        '表示
                                                                                        CType(shpLinkBX1, PSObject).Visible = True
                                                                                    End With

                                                                                    'コントロール配列の配置
                                                                                    shpLinkY1 = New LineShape
                                                                                    With shpLinkY1
                                                                                        '名前の設定
                                                                                        .Name = "EventY" & shtLnk.ToString
                                                                                        .Tag = shtLnk.ToString
                                                                                        .CanFocus = False
                                                                                        'ラインコロール
                                                                                        .ShapeOutlineColor = Color.RoyalBlue
                                                                                        'Sizing
                                                                                        .CanSize = 0
                                                                                        'Moving
                                                                                        .CanMove = 0
                                                                                        'Rotating
                                                                                        .CanRotate = False
                                                                                        ' The vertical segment's x is based on this bar's
                                                                                        ' start day, dat010.
                                                                                        lngDatePsn = CInt(DateDiff(DateInterval.Day, frm.datSta, CDate(adoRs(0).Fields("dat010").Value)))                '日付の差

                                                                                        'Rowが同じだったら
                                                                                        If intRow = intRop Then
                                                                                            ' Same row: x is this bar's left edge, and both
                                                                                            ' width and height are passed as -1.
                                                                                            lngAddXS = lngDatePsn * lngWidth
                                                                                            lngAddYE = (intRow * lngRowHeight) + (lngRowHeight / 2)
                                                                                            'Rowが下から上
                                                                                        ElseIf intRow < intRop Then
                                                                                            ' This bar lies above the linked row, so the segment
                                                                                            ' starts at the bar's bottom edge (four fifths into
                                                                                            ' intRow) and runs down.
                                                                                            lngAddXS = lngDatePsn * lngWidth + lngWidth / 2
                                                                                            lngAddYE = (intRow * lngRowHeight) + ((lngRowHeight / 5) * 4)
                                                                                        Else
                                                                                            lngAddXS = lngDatePsn * lngWidth + lngWidth / 2
                                                                                            ' This bar lies below the linked row, so the segment
                                                                                            ' starts at the middle of that row and runs down to
                                                                                            ' this bar's top edge.
                                                                                            lngAddYE = (intRop * lngRowHeight) + (lngRowHeight / 2)
                                                                                        End If

                                                                                        If intRow = intRop Then
                                                                                            lngRes = -1
                                                                                        Else
                                                                                            ' The length is the row gap minus three tenths of a
                                                                                            ' row, in either direction. Example: rows 1 and 3 at
                                                                                            ' height 20 give 2 * 20 - 10 + 4 = 34, running from
                                                                                            ' y = 36 (bottom of the bar in row 1) to 70 (middle
                                                                                            ' of row 3).
                                                                                            lngRes = (Math.Abs(intRow - intRop) * lngRowHeight) - (lngRowHeight / 2) + (((lngRowHeight / 5) * 1))
                                                                                        End If
                                                                                        .SetBounds(lngAddXS, lngAddYE, -1, lngRes)

                                                                                        'コントロール配列の追加
                                                                                        frm.FpSpread4.ActiveSheet.AddShape(CType(shpLinkY1, PSShape))

                                                                                        '表示
                                                                                        CType(shpLinkY1, PSObject).Visible = True

                                                                                        ' The line style follows the t_0104 flags. sin020
                                                                                        ' thickens both segments; otherwise sin021 dashes
                                                                                        ' them; sin020 wins when both are True.
                                                                                        If adoRs(1).Fields("sin020").Value = True Then
                                                                                            'マイルストーン
                                                                                            shpLinkBX1.ShapeOutlineThickness = 2
                                                                                            shpLinkY1.ShapeOutlineThickness = 2
                                                                                        ElseIf adoRs(1).Fields("sin021").Value = True Then
                                                                                            'VPエンティティ (仮想項目)
                                                                                            shpLinkBX1.ShapeOutlineStyle = Drawing2D.DashStyle.DashDot
                                                                                            shpLinkY1.ShapeOutlineStyle = Drawing2D.DashStyle.DashDot
                                                                                        End If
                                                                                    End With

                                                                                    '登録最大値を調べる
                                                                                    If shtLnk > frm.LinkArray_Count - 1 Then
                                                                                        ' LinkArray is indexed by the link's int001 and
                                                                                        ' grown the same way as BarArray.
                                                                                        Call frm.LinkArray_ReDim(shtLnk)
                                                                                    End If

                                                                                    '参照値のセット
                                                                                    objLinkParameter.lngRop = intRop
                                                                                    objLinkParameter.lngRow = intRow
                                                                                    ' Outside the line With blocks, .Fields refers to
                                                                                    ' adoRs(2). So dat010 here is the linked bar's end
                                                                                    ' and dat011 is this bar's start, while lngRop is
                                                                                    ' the linked bar's row and lngRow this bar's row.
                                                                                    objLinkParameter.dat010 = CDate(.Fields("dat011").Value)
                                                                                    objLinkParameter.dat011 = CDate(adoRs(0).Fields("dat010").Value)

                                                                                    'TAG配列に参照値のセット
                                                                                    Call frm.LinkArray_Set(shtLnk, objLinkParameter)

                                                                                    ' One connector is drawn per t_0104 row, for the
                                                                                    ' first matching grid row only.
                                                                                    Exit For

                                                                                End If

                                                                            Next

                                                                        End If
                                                                    End With
                                                                Catch exErr As Exception
                                                                    Call Log(5, exErr.Message, EventLogEntryType.Error)
                                                                    F100Mei = False
                                                                    Exit Function
                                                                Finally
                                                                    Call adoDB.Close(adoRs(2))
                                                                End Try
                                                            Else
                                                                Call Log(6, adoDB.Exception, EventLogEntryType.Warning)
                                                                F100Mei = False
                                                                Exit Function
                                                            End If

                                                            'マスターのカレント移動
                                                            .MoveNext()

                                                        Loop
                                                    End With
                                                End If
                                            Catch exErr As Exception
                                                Call Log(7, exErr.Message, EventLogEntryType.Error)
                                                F100Mei = False
                                                Exit Function
                                            Finally
                                                Call adoDB.Close(adoRs(1))
                                            End Try
                                        Else
                                            Call Log(8, adoDB.Exception, EventLogEntryType.Warning)
                                            F100Mei = False
                                            Exit Function
                                        End If

                                        'マスターのカレント移動
                                        .MoveNext()

                                    Loop
                                End With
                            End If
                        Catch exErr As Exception
                            Call Log(9, exErr.Message, EventLogEntryType.Error)
                            F100Mei = False
                            Exit Function
                        Finally
                            Call adoDB.Close(adoRs(0))
                        End Try
                    Else
                        Call Log(10, adoDB.Exception, EventLogEntryType.Warning)
                        F100Mei = False
                        Exit Function
                    End If

                    If blnActive = True Then
                        frm.FpSpread4.Sheets(0).RowHeader.Cells(intRow, 0).BackColor = Color.LightGreen
                    Else
                        frm.FpSpread4.Sheets(0).RowHeader.Cells(intRow, 0).BackColor = Color.Empty
                    End If
                Next

                ' Adds the chart's own "*" row so its row count matches FpSpread1's, extra row
                ' included, and gives it the same height.
                frm.FpSpread4.Sheets(0).AddUnboundRows(frm.FpSpread4.Sheets(0).RowCount, 1)

                frm.FpSpread4.Sheets(0).SetRowLabel(frm.FpSpread4.Sheets(0).RowCount - 1, 0, "*")
                If frm.sngRow > 0 Then
                    frm.FpSpread4.Sheets(0).Rows(frm.FpSpread4.Sheets(0).RowCount - 1).Height = frm.sngRow
                End If

                ' Column n stands for frm.datSta plus n days, and one s_date query per column
                ' reads that day's Data1 flag.
                For lngDatePsn = 0 To frm.FpSpread4.Sheets(0).Columns.Count - 1
                    datTmp = frm.datSta.AddDays(lngDatePsn)

                    boolKyuzitu = False

                    strSQL = New String() {SQL_SELECT_FROM("s_date"), " WHERE UserID = '' AND Nen = ", datTmp.Year.ToString, " AND Tuki = ", datTmp.Month.ToString, " AND Niti = ", datTmp.Day.ToString}
                    strTmp = String.Concat(strSQL)
                    If adoDB.Open(My.Settings.ADODB_ConnectionClass, adoRs(0), strTmp, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            With adoRs(0)
                                If .BOF = False And .EOF = False Then
                                    ' A missing s_date row, or a Data1 that is not True, leaves
                                    ' the day unshaded.
                                    If .Fields("Data1").Value = True Then
                                        boolKyuzitu = True
                                    End If
                                End If
                            End With
                        Catch exErr As Exception
                            Call Log(11, exErr.Message, EventLogEntryType.Error)
                            F100Mei = False
                            Exit Function
                        Finally
                            Call adoDB.Close(adoRs(0))
                        End Try
                    Else
                        Call Log(12, adoDB.Exception, EventLogEntryType.Warning)
                        F100Mei = False
                        Exit Function
                    End If

                    '休日の判定
                    If boolKyuzitu = True Then

                        ' Only days flagged in s_date are shaded, coloured by weekday: Sunday (0)
                        ' pink, Saturday (6) light blue, any other weekday light yellow. DayOfWeek
                        ' already runs 0 to 6, so Mod 7 changes nothing.
                        Select Case CInt(datTmp.DayOfWeek Mod 7)
                            Case 0 '日曜日
                                frm.FpSpread4.Sheets(0).Columns(lngDatePsn).BackColor = Color.LightPink
                            Case 6 '土曜日
                                frm.FpSpread4.Sheets(0).Columns(lngDatePsn).BackColor = Color.LightBlue
                            Case Else
                                frm.FpSpread4.Sheets(0).Columns(lngDatePsn).BackColor = Color.LightYellow
                        End Select
                    Else
                        ' Unflagged days, weekends included, are reset to no colour, which clears
                        ' shading left by an earlier call.
                        frm.FpSpread4.Sheets(0).Columns(lngDatePsn).BackColor = Color.Empty
                    End If
                Next
            Case 1

                ' Mode 1 only resyncs the chart's rows to the reloaded FpSpread1: count, heights,
                ' labels and the "*" row. Shapes, BarArray and LinkArray stay as the last redraw
                ' left them.
                frm.FpSpread4.Sheets(0).RowCount = frm.FpSpread1.Sheets(0).RowCount - 1

                If frm.sngRow > 0 Then
                    intAdd = frm.sngRow
                    For Each objRW As Row In frm.FpSpread4.Sheets(0).Rows
                        objRW.Height = intAdd
                    Next
                End If

                lngWidth = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
                lngRowHeight = frm.FpSpread1.Sheets(0).GetRowHeight(1)

                For intRow = 0 To frm.FpSpread4.Sheets(0).RowCount - 1
                    frm.FpSpread4.Sheets(0).Rows(intRow).Label = (intRow + 1).ToString
                Next

                ' RowCount was just set from FpSpread1, so this adds exactly one "*" row.
                frm.FpSpread4.Sheets(0).AddUnboundRows(frm.FpSpread4.Sheets(0).RowCount, 1)
                frm.FpSpread4.Sheets(0).SetRowLabel(frm.FpSpread4.Sheets(0).RowCount - 1, 0, "*")

                If frm.sngRow > 0 Then
                    frm.FpSpread4.Sheets(0).Rows(frm.FpSpread4.Sheets(0).RowCount - 1).Height = frm.sngRow
                End If

        End Select

        Call PBar(4, 0, "")

        Call PBar(4, 0, "")

        Call PBar(1, 0, "")

        ' Reached by modes 0, 1 and 2 after their passes, and by any other intMode value with no
        ' work done.
        F100Mei = True

    End Function
End Module
