' Draws the bars of a chart onto an Excel worksheet, one horizontal line for each dated detail
' row, with F100OutNet as the single entry point. It first fixes the visible date window (datSt2
' to datEd2) from the period mode and the print-range entries in PropertyArray. It then reads an
' end marker and an ordered item list from t_0101, and for each qualifying item reads its dated
' rows from t_0102. Each dated row becomes left, right and vertical positions measured from
' worksheet cells; it is drawn with Shapes.AddLine when the item count lies in the print range,
' and is handed on to F100OutLine, F100OutNetEve and F100OutNetLin. The ByRef counters and
' positions (lngCou, lngMinCou, lngRow, lngCol, intPch, intKch) carry the progress back to the
' caller.
Partial Module F100B

    ''' <summary>
    ''' Returns True when the item loop finishes, is cancelled through My.Settings.Q000F_CyuShi, or
    ''' stops at the end marker. Returns False as soon as any query, helper call or caught exception
    ''' fails; query and exception failures also log a numbered entry and copy the message into
    ''' strException. lngRow or lngCol is advanced by PropertyArray(4) for each printed item. intPch
    ''' and intKch are only ever set to -1 here, never reset, so the caller must initialise them.
    ''' </summary>
    Public Function F100OutNet(
                        ByRef Q000F As Q000F,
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
                        ByRef lngCol As Integer,
                        ByRef lngRow As Integer,
                        ByRef intPch As Short,
                        ByRef intKch As Short,
                        ByRef intOutMode As Short,
                        ByRef lngCou As Integer,
                        ByRef lngMinCou As Integer,
                        ByRef strException As String
                       ) As Boolean

        ''********************************************************************************
        ''  機能      : 罫線処理関数
        ''
        ''  返り値    : True=正常終了, False=異常終了
        ''
        ''  機能説明  : 工程表の枠内の罫線を描画する。
        ''
        ''  備考      : なし
        ''********************************************************************************
        Dim objRs As New ADODB_Processing.Recordset
        ' True when the current item passes the level filter that PropertyArray(105) controls;
        ' only such items are counted and drawn.
        Dim bolRes As Boolean   ''罫線対象
        ' First day of the month being examined while the print window is located in period modes
        ' 0 and 1.
        Dim datSta_1 As Date
        Dim datDat1 As Date
        Dim datDat2 As Date
        ' Start of the visible window. Every horizontal offset is measured from this date, and
        ' rows starting before it are not passed to F100OutNetLin.
        Dim datSt2 As Date
        ' End of the visible window. Rows are drawn only when they overlap datSt2..datEd2, and
        ' bars running past it are cut at the window's right edge.
        Dim datEd2 As Date
        ' Line style code passed to F100OutLine: 0 by default, 2 when the row's int027 is 1.
        Dim intDot As Short
        Dim intKIKAN_STA As Short
        Dim intKIKAN_END As Short
        Dim intTin As Short
        Dim intPox As Short
        ' -1 when the bar's start lies inside the window and 0 when it is cut at the window's left
        ' edge. The value selects whether the drawn end is inset by half the line weight.
        Dim intStaPox As Short
        ' Same meaning as intStaPox, for the bar's right end.
        Dim intEndPox As Short
        Dim lngTool As Integer
        Dim lngUID As Integer
        Dim lngMID As Integer
        Dim lngTmp As Integer
        ' Detail number (int001) of the current t_0102 row, passed to F100OutNetLin.
        Dim lngNai As Integer
        Dim lngSta As Integer
        Dim lngLen As Integer
        ' Item count at which the count reached PropertyArray(3). It is copied back into lngCou
        ' after the loop, so later items do not inflate the count the caller receives.
        Dim lngEndCou As Integer
        ' In mode 2, the inclusive day count of datSta..datEnd. In modes 0 and 1 it holds the days
        ' of whichever month the last position step used. Either way it goes to F100OutNetLin.
        Dim lngDays As Integer
        ' int001 value at which the item loop stops; it stays 0 when no end-marker row exists.
        Dim lngEndNo As Integer
        Dim lngCnt As Integer
        Dim i As Integer
        ' Twelve slots filled from the current t_0102 row and passed to F100OutNetEve; indexes 7
        ' to 9 are never assigned here.
        Dim lngOut() As Integer
        ' Width in points of the whole period band, set only in mode 2; in modes 0 and 1 it stays
        ' 0 when passed on.
        Dim sngWid As Single
        Dim sngRig As Single
        Dim sngLef As Single
        Dim sngBot As Single
        Dim sngTop As Single
        Dim strDetail As String
        Dim strSQL As String
        ' rsRec(0) walks the item list, rsRec(1) the dated rows of one item, and rsRec(2) the
        ' single item row read with intMod. Each is opened and closed through objRs.
        Dim rsRec(2) As ADODB.Recordset

        ' frm is late-bound, so these members are looked up at run time. A missing member raises
        ' outside any Try block here and reaches the caller.
        lngTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID
        ' Gives lngOut twelve elements, indexes 0 to 11, all starting at 0.
        ReDim lngOut(11)
        ' intTin selects the tin001 value for the end-marker and item-list queries, while intMod
        ' selects it for the item and dated-row queries.
        intTin = CShort(PropertyArray(101).lngDat)
        ''========================
        intKIKAN_STA = 9
        intKIKAN_END = 10
        ''========================

        Dim sngWei As Single = PropertyArray(67).lngDat / 20

        ' Item counting starts at 1; lngMinCou tracks the last count below the print start
        ' PropertyArray(2).
        lngCou = 1
        lngMinCou = lngCou
        ''印刷範囲
        i = 1
        ''期間単位によってループ
        Select Case PropertyArray(6).lngDat
            ' Modes 0 and 1 step one calendar month at a time, with i as the 1-based period
            ' column. If datSta lies in month m, column i covers month m + i - 1. The window
            ' becomes columns PropertyArray(9) to PropertyArray(10), or a single column when
            ' PropertyArray(10) is 0.
            Case 0, 1
                ' Day 1 of datSta's month, so whole months are compared.
                datSta_1 = DateSerial(Year(datSta), Month(datSta), 1)
                ' DateSerial with day 0 of the following month yields the last day of datEnd's
                ' month, so the final partial month is still visited.
                Do While datSta_1 <= DateSerial(Year(datEnd), Month(datEnd) + 1, 0) And Not My.Settings.Q000F_CyuShi
                    ''印刷開始列
                    If i < PropertyArray(intKIKAN_STA).lngDat Then
                        ''印刷範囲外
                    ElseIf i >= PropertyArray(intKIKAN_STA).lngDat Then
                        ''印刷範囲内
                        ''印刷終了列
                        If i <= PropertyArray(intKIKAN_END).lngDat OrElse PropertyArray(intKIKAN_END).lngDat = 0 Then
                            ''印刷範囲内
                            If i = PropertyArray(intKIKAN_STA).lngDat Then
                                ' Only the first in-range column fixes the window start, at the
                                ' first day of its month.
                                datSt2 = datSta_1
                            End If
                            ' Moves the window end to the last day of the current month for each
                            ' in-range column, so it finishes on the last printed month.
                            datEd2 = DateSerial(Year(datSta_1), Month(datSta_1) + 1, 0)
                            ''罫線終了位置
                            If PropertyArray(intKIKAN_END).lngDat = 0 Then
                                ' With no end column configured, the window is exactly the start
                                ' column's month.
                                Exit Do
                            End If
                        ElseIf PropertyArray(intKIKAN_STA).lngDat > PropertyArray(intKIKAN_END).lngDat Then
                            ' A start column after the end column leaves the window at its default
                            ' dates and does not flag intKch.
                            Exit Do
                        Else
                            ' Tells the caller that months remain past the last printed column.
                            intKch = -1
                            Exit Do
                        End If
                    End If
                    i += 1
                    ' datSta_1 is always on day 1, so this moves to the first day of the next
                    ' month without running into shorter months.
                    datSta_1 = DateSerial(Year(datSta_1), Month(datSta_1) + 1, Day(datSta_1))
                Loop
            ' Mode 2 spreads the whole datSta..datEnd range over the band of cells from the start
            ' column to the end column. sngWid ends up as the right edge of the end column's merge
            ' area minus the left edge of the start column's merge area. For example, a left edge
            ' of 100 and an end column at 400 with width 50 give 350.
            Case 2
                ''罫線開始位置
                datSt2 = datSta
                ''罫線終了位置
                datEd2 = datEnd
                ' Inclusive day count. A range of 10 calendar days gives 10, not 9; time parts
                ' make the difference fractional before CInt rounds it.
                lngDays = CInt(datEnd.ToOADate - datSta.ToOADate + 1)

                ''開始位置
                sngWid = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intKIKAN_STA).lngDat - 1).MergeArea.Left

                ''枠の終了位置
                sngWid = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intKIKAN_END).lngDat - 1).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intKIKAN_END).lngDat - 1).MergeArea.width - sngWid
        End Select

        ''塗りつぶし終了チェック
        strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & lngTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intTin & " AND int001 = -1"
        ' Reads the end marker: the int001 = -1 row's tex010 holds the int001 value at which
        ' drawing stops.
        If objRs.Open(My.Settings.ADODB_ConnectionClass, rsRec(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' With no marker row, or a null or non-numeric tex010, lngEndNo stays 0.
                If Not rsRec(0).BOF And Not rsRec(0).EOF Then
                    If Not IsDBNull(rsRec(0).Fields("tex010").Value) Then
                        If IsNumeric(rsRec(0).Fields("tex010").Value) Then
                            lngEndNo = rsRec(0).Fields("tex010").Value
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any read error aborts the whole drawing; the Finally block still closes the
                ' recordset.
                Log(1, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                ' Runs on every path out of the Try, including the Return False in the Catch.
                objRs.Close(rsRec(0))
            End Try
        Else
            ' Open returned False; objRs.Exception holds the reason.
            Log(2, objRs.Exception, EventLogEntryType.Warning)
            strException = objRs.Exception
            Return False
        End If

        ' Item rows are those with int001 of 10000 or more, processed in ascending int001 order so
        ' the counts follow that order.
        strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & lngTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intTin & " AND int001 >= 10000 ORDER BY int001"
        If objRs.Open(My.Settings.ADODB_ConnectionClass, rsRec(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' An empty item list falls through to clearing the first cell.
                If objRs.MoveFirst(rsRec(0)) Then
                    ' Ends at the end of the list or when the cancel flag is raised; a cancelled
                    ' run still returns True.
                    Do While Not rsRec(0).BOF And Not rsRec(0).EOF And Not My.Settings.Q000F_CyuShi
                        lngTmp = rsRec(0).Fields("int001").Value
                        ''塗りつぶし終了位置
                        If lngTmp = lngEndNo Then
                            ' Items from the end marker onward are neither drawn nor counted.
                            Exit Do
                        End If
                        ' Reset before each item so that, with the level filter off, intPox stays
                        ' -1 and cannot equal a limit of 0 in the sin010 test below.
                        intPox = -1
                        ' A limit of 0 turns the level filter off, so every item qualifies.
                        If PropertyArray(105).lngDat = 0 Then
                            bolRes = True
                        ElseIf F100OutLeb(frm, lngTmp, intPox, strException) Then
                            If intPox <= PropertyArray(105).lngDat Then
                                bolRes = True
                            Else
                                bolRes = False
                            End If
                        Else
                            ' F100OutLeb failed; this returns without logging here.
                            Return False
                        End If

                        If bolRes Then
                            ''出力件数
                            If lngCou < PropertyArray(2).lngDat Then
                                lngMinCou = lngCou
                            End If
                            ''件数範囲外
                            If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                                ' Nothing is drawn when the start count PropertyArray(2) is larger
                                ' than the end count PropertyArray(3).
                                Exit Do
                            End If

                            ' Reads the same item under intMod to get its sin010 flag.
                            strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & lngTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intMod & " AND int001 = " & lngTmp
                            If objRs.Open(My.Settings.ADODB_ConnectionClass, rsRec(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                ''塗りつぶし対象かチェック
                                Try
                                    If Not rsRec(2).BOF And Not rsRec(2).EOF And Not My.Settings.Q000F_CyuShi Then
                                        ' An item is drawn when its sin010 is True, or when its
                                        ' level equals the limit exactly. With the filter off,
                                        ' intPox is -1, so only sin010 decides.
                                        If (rsRec(2).Fields("sin010").Value = True) Or (intPox = PropertyArray(105).lngDat) Then
                                            ' Dated rows of the item, oldest start first, so they
                                            ' are drawn left to right.
                                            strSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & lngTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intMod & " AND int002 = " & lngTmp & " ORDER BY dat010"
                                            If objRs.Open(My.Settings.ADODB_ConnectionClass, rsRec(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                Try
                                                    ''開始日付順に処理する
                                                    If objRs.MoveFirst(rsRec(1)) Then
                                                        ' Stops at the last row or on cancellation.
                                                        Do While Not rsRec(1).EOF And Not My.Settings.Q000F_CyuShi
                                                            lngNai = rsRec(1).Fields("int001").Value     ''内容No.
                                                            datDat1 = rsRec(1).Fields("dat010").Value    ''開始日付
                                                            ' The next test requires datDat1 <= datDat2 and
                                                            ' datDat1 within datSta..datEnd by calendar day;
                                                            ' rows failing it only reach the F100OutNetLin call.
                                                            datDat2 = rsRec(1).Fields("dat011").Value    ''終了日付
                                                            ''日付が印字範囲内であること
                                                            If datDat1.Date <= datDat2.Date And datDat1.Date >= datSta.Date And datDat1.Date <= datEnd.Date Then
                                                                ' The row overlaps the window when it starts no
                                                                ' later than datEd2 and ends no earlier than datSt2.
                                                                ' Rows that do not overlap go to the else branch,
                                                                ' which only places a marker position.
                                                                If datDat1.Date <= datEd2.Date And datDat2.Date >= datSt2.Date Then
                                                                    Try
                                                                        ' Converts the row's dates into sngLef, sngRig and
                                                                        ' sngTop/sngBot; the formulas depend on the period
                                                                        ' mode.
                                                                        Select Case PropertyArray(6).lngDat
                                                                            ' Mode 0 gives each month PropertyArray(11) columns.
                                                                            ' A month's offset from datSt2 times that count is
                                                                            ' the column offset from lngCol, and a day's
                                                                            ' position inside the month is a fraction of the
                                                                            ' merge-area width. For example, with 2 columns per
                                                                            ' month, a date in the window's third month maps to
                                                                            ' column lngCol + 4.
                                                                            Case 0
                                                                                ''期間開始位置よりも前(左寄り)の場合
                                                                                If datDat1.Date < datSt2.Date Then
                                                                                    lngSta = 0
                                                                                    intStaPox = 0
                                                                                    ' A bar starting before the window is cut at the
                                                                                    ' left edge of the first period column.
                                                                                    sngLef = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Left

                                                                                    ''終了位置が期間より後ろ(右寄り)にある場合
                                                                                    If datDat2.Date > datEd2.Date Then
                                                                                        ' This branch does not use lngDays for its position;
                                                                                        ' it only carries the value on to F100OutNetLin.
                                                                                        lngDays = Day(DateSerial(Year(datEnd), Month(datEnd) + 1, 0))
                                                                                        ' Offset of the window's last month. For example, a
                                                                                        ' three-month window with 2 columns per month gives
                                                                                        ' 4, the first column of that month.
                                                                                        lngLen = ((Year(datEd2) - Year(datSt2)) * 12 + (Month(datEd2) - Month(datSt2))) * PropertyArray(intKIKAN_STA + 2).lngDat
                                                                                        ' A bar running past the window ends at the full
                                                                                        ' right edge of the last month's merge area.
                                                                                        sngRig = wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.width
                                                                                        intEndPox = 0
                                                                                    Else
                                                                                        lngDays = Day(DateSerial(Year(datDat2), Month(datDat2) + 1, 0))
                                                                                        lngLen = ((Year(datDat2) - Year(datSt2)) * 12 + (Month(datDat2) - Month(datSt2))) * PropertyArray(intKIKAN_STA + 2).lngDat
                                                                                        ' Ends at the end of datDat2's day within its month.
                                                                                        ' For example, day 15 of a 30-day month in a
                                                                                        ' 60-point merge area gives left + 30.
                                                                                        sngRig = wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.width / lngDays * Day(datDat2)
                                                                                        intEndPox = -1
                                                                                    End If
                                                                                ElseIf datDat2.Date > datEd2.Date Then
                                                                                    ''開始が期間内にあり、終了が期間終了位置よりも後ろ(右寄り)の場合
                                                                                    lngDays = Day(DateSerial(Year(datDat1), Month(datDat1) + 1, 0))
                                                                                    ' Column offset of datDat1's month from datSt2's
                                                                                    ' month.
                                                                                    lngSta = ((Year(datDat1) - Year(datSt2)) * 12 + (Month(datDat1) - Month(datSt2))) * PropertyArray(intKIKAN_STA + 2).lngDat
                                                                                    ' Starts at the end of datDat1's day, measured the
                                                                                    ' same way as the right edges.
                                                                                    sngLef = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.width / lngDays * Day(datDat1)
                                                                                    lngDays = Day(DateSerial(Year(datEnd), Month(datEnd) + 1, 0))
                                                                                    ' Length is counted from datDat1's month and added
                                                                                    ' to lngSta, so the end column is reached from the
                                                                                    ' start column.
                                                                                    lngLen = ((Year(datEd2) - Year(datDat1)) * 12 + (Month(datEd2) - Month(datDat1))) * PropertyArray(intKIKAN_STA + 2).lngDat
                                                                                    ' Cut at the right edge of the window's last month.
                                                                                    sngRig = wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.width
                                                                                    intStaPox = -1
                                                                                    intEndPox = 0
                                                                                Else
                                                                                    ''開始も終了も期間内にある場合
                                                                                    lngDays = Day(DateSerial(Year(datDat1), Month(datDat1) + 1, 0))
                                                                                    lngSta = ((Year(datDat1) - Year(datSt2)) * 12 + (Month(datDat1) - Month(datSt2))) * PropertyArray(intKIKAN_STA + 2).lngDat
                                                                                    ' Same fractional start as the branch above.
                                                                                    sngLef = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.width / lngDays * Day(datDat1)
                                                                                    lngDays = Day(DateSerial(Year(datDat2), Month(datDat2) + 1, 0))
                                                                                    ' Month distance between start and end, in columns.
                                                                                    lngLen = ((Year(datDat2) - Year(datDat1)) * 12 + (Month(datDat2) - Month(datDat1))) * PropertyArray(intKIKAN_STA + 2).lngDat
                                                                                    ' Fractional end inside datDat2's month.
                                                                                    sngRig = wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.width / lngDays * Day(datDat2)
                                                                                    intStaPox = -1
                                                                                    intEndPox = -1
                                                                                End If
                                                                                ' The count sets the line's height within the cell:
                                                                                ' before the print start it lies on the top edge,
                                                                                ' inside the range on the middle, and past the end
                                                                                ' count on the bottom edge. For example, with
                                                                                ' PropertyArray(2) = 3 and PropertyArray(3) = 5,
                                                                                ' counts 1-2 are top, 3-5 middle and 6 onward
                                                                                ' bottom.
                                                                                If lngCou < PropertyArray(2).lngDat Then
                                                                                    sngTop = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Top
                                                                                    sngBot = sngTop
                                                                                ElseIf lngCou >= PropertyArray(2).lngDat Then
                                                                                    If lngCou <= PropertyArray(3).lngDat OrElse PropertyArray(3).lngDat = 0 Then
                                                                                        sngTop = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.height / 2
                                                                                        sngBot = sngTop
                                                                                    Else
                                                                                        sngTop = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.height
                                                                                        sngBot = sngTop
                                                                                    End If
                                                                                End If
                                                                            ' Mode 1 gives every month 31 day columns, whatever
                                                                            ' its real length, so a column is month offset * 31
                                                                            ' + day - 1. For example, a row from day 5 to day 10
                                                                            ' of the month after a window starting on day 1
                                                                            ' gives lngSta = 35 and lngLen = 5.
                                                                            Case 1
                                                                                If datDat1.Date < datSt2.Date Then
                                                                                    ''開始が期間開始位置の左寄り
                                                                                    lngSta = 0
                                                                                    intStaPox = 0
                                                                                    ''終了が期間終了位置よりも後ろ(右寄り)の場合
                                                                                    If datDat2.Date > datEd2.Date Then
                                                                                        ' The cut end lands on datEd2's day column, counted
                                                                                        ' from datSt2.
                                                                                        lngLen = ((Year(datEd2) - Year(datSt2)) * 12 + (Month(datEd2) - Month(datSt2))) * 31 + (Day(datEd2) - Day(datSt2))
                                                                                        intEndPox = 0
                                                                                    Else
                                                                                        ' Measured from datSt2 because lngSta is 0 in this
                                                                                        ' branch.
                                                                                        lngLen = ((Year(datDat2) - Year(datSt2)) * 12 + (Month(datDat2) - Month(datSt2))) * 31 + (Day(datDat2) - Day(datSt2))
                                                                                        intEndPox = -1
                                                                                    End If
                                                                                ElseIf datDat2.Date > datEd2.Date Then
                                                                                    ''開始が期間内にあり、終了が期間終了位置よりも後ろ(右寄り)の場合
                                                                                    lngSta = ((Year(datDat1) - Year(datSt2)) * 12 + (Month(datDat1) - Month(datSt2))) * 31 + Day(datDat1) - 1
                                                                                    ' Length from datDat1 to the window end, added to
                                                                                    ' lngSta below.
                                                                                    lngLen = ((Year(datEd2) - Year(datDat1)) * 12 + (Month(datEd2) - Month(datDat1))) * 31 + (Day(datEd2) - Day(datDat1))
                                                                                    intStaPox = -1
                                                                                    intEndPox = 0
                                                                                Else
                                                                                    ''開始も終了も期間内にある場合
                                                                                    lngSta = ((Year(datDat1) - Year(datSt2)) * 12 + (Month(datDat1) - Month(datSt2))) * 31 + Day(datDat1) - 1
                                                                                    ' Length from datDat1 to datDat2; a one-day row
                                                                                    ' gives 0, so it covers a single column.
                                                                                    lngLen = ((Year(datDat2) - Year(datDat1)) * 12 + (Month(datDat2) - Month(datDat1))) * 31 + (Day(datDat2) - Day(datDat1))
                                                                                    intStaPox = -1
                                                                                    intEndPox = -1
                                                                                End If
                                                                                ' Mode 1 snaps to whole columns: the left edge of
                                                                                ' the start column to the right edge of the end
                                                                                ' column.
                                                                                sngLef = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Left
                                                                                sngRig = wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngSta + lngLen).MergeArea.width
                                                                                If lngCou < PropertyArray(2).lngDat Then
                                                                                    sngTop = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Top
                                                                                    sngBot = sngTop
                                                                                ElseIf lngCou >= PropertyArray(2).lngDat Then
                                                                                    If lngCou <= PropertyArray(3).lngDat OrElse PropertyArray(3).lngDat = 0 Then
                                                                                        sngTop = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.height / 2
                                                                                        sngBot = sngTop
                                                                                    Else
                                                                                        sngTop = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.height
                                                                                        sngBot = sngTop
                                                                                    End If
                                                                                End If
                                                                            ' Mode 2 positions by proportion of days across
                                                                            ' sngWid. For example, with lngDays = 10 and sngWid
                                                                            ' = 350, a row starting 2 days in and lasting 3 days
                                                                            ' spans base + 70 to base + 175.
                                                                            Case 2
                                                                                ' Whole days from the window start to the row start.
                                                                                lngSta = CInt(DateDiff(DateInterval.Day, datSt2, datDat1))
                                                                                sngLef = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intKIKAN_STA).lngDat - 1).MergeArea.Left + sngWid * (lngSta / lngDays)
                                                                                ' Inclusive length, so a same-day row still covers
                                                                                ' one day's width.
                                                                                lngLen = CInt(DateDiff(DateInterval.Day, datDat1, datDat2) + 1)
                                                                                sngRig = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intKIKAN_STA).lngDat - 1).MergeArea.Left + sngWid * (lngSta / lngDays) + sngWid * (lngLen / lngDays)
                                                                                intStaPox = -1
                                                                                intEndPox = -1
                                                                                If lngCou < PropertyArray(2).lngDat Then
                                                                                    ' Mode 2 takes the height from the cell at lngCol,
                                                                                    ' because lngSta here counts days, not columns.
                                                                                    sngTop = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Top
                                                                                    sngBot = sngTop
                                                                                ElseIf lngCou >= PropertyArray(2).lngDat Then
                                                                                    If lngCou <= PropertyArray(3).lngDat OrElse PropertyArray(3).lngDat = 0 Then
                                                                                        sngTop = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol).MergeArea.height / 2
                                                                                        sngBot = sngTop
                                                                                    Else
                                                                                        sngTop = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol).MergeArea.height
                                                                                        sngBot = sngTop
                                                                                    End If
                                                                                End If
                                                                        End Select
                                                                    Catch ex As Exception
                                                                        ' A worksheet call failed while positions were being
                                                                        ' worked out; the whole drawing is abandoned.
                                                                        Log(3, ex.Message, EventLogEntryType.Error)
                                                                        strException = ex.Message
                                                                        Return False
                                                                    End Try

                                                                    ''印字件数範囲内か
                                                                    If lngCou < PropertyArray(2).lngDat Then
                                                                    ElseIf lngCou >= PropertyArray(2).lngDat Then
                                                                        ' Only items whose count lies in the print range get
                                                                        ' a line. The line runs horizontally from sngLef to
                                                                        ' sngRig. Each end that lies inside the window (Pox
                                                                        ' = -1) is moved inward by half the line weight,
                                                                        ' while cut ends (Pox = 0) stay on the window edge.
                                                                        If lngCou <= PropertyArray(3).lngDat OrElse PropertyArray(3).lngDat = 0 Then
                                                                            ''終端の罫線を出す
                                                                            wSheetExcel.Shapes.AddLine(sngLef + sngWei * (-intStaPox) / 2, sngTop, sngRig - sngWei * (-intEndPox) / 2, sngBot).Select()
                                                                            ' The new line is left selected, and the shape
                                                                            ' itself is not passed to F100OutLine.
                                                                            intDot = 0
                                                                            ''点線
                                                                            If Not IsDBNull(rsRec(1).Fields("int027").Value) Then
                                                                                If rsRec(1).Fields("int027").Value = 1 Then
                                                                                    ' int027 = 1 asks for the dotted style.
                                                                                    intDot = 2
                                                                                End If
                                                                            End If
                                                                            ' A False result aborts without logging here.
                                                                            If F100OutLine(Q000F, frm, wSheetExcel, wRangeExcel, intDot, strException) Then
                                                                            Else
                                                                                Return False
                                                                            End If

                                                                            ' lngOut(0) to lngOut(6) take int020 to int026 in
                                                                            ' order; nulls become 0.
                                                                            If Not IsDBNull(rsRec(1).Fields("int020").Value) Then
                                                                                lngOut(0) = rsRec(1).Fields("int020").Value
                                                                            Else
                                                                                lngOut(0) = 0
                                                                            End If
                                                                            If Not IsDBNull(rsRec(1).Fields("int021").Value) Then
                                                                                lngOut(1) = rsRec(1).Fields("int021").Value
                                                                            Else
                                                                                lngOut(1) = 0
                                                                            End If
                                                                            If Not IsDBNull(rsRec(1).Fields("int022").Value) Then
                                                                                lngOut(2) = rsRec(1).Fields("int022").Value
                                                                            Else
                                                                                lngOut(2) = 0
                                                                            End If
                                                                            If Not IsDBNull(rsRec(1).Fields("int023").Value) Then
                                                                                lngOut(3) = rsRec(1).Fields("int023").Value
                                                                            Else
                                                                                lngOut(3) = 0
                                                                            End If
                                                                            If Not IsDBNull(rsRec(1).Fields("int024").Value) Then
                                                                                lngOut(4) = rsRec(1).Fields("int024").Value
                                                                            Else
                                                                                lngOut(4) = 0
                                                                            End If
                                                                            If Not IsDBNull(rsRec(1).Fields("int025").Value) Then
                                                                                lngOut(5) = rsRec(1).Fields("int025").Value
                                                                            Else
                                                                                lngOut(5) = 0
                                                                            End If
                                                                            If Not IsDBNull(rsRec(1).Fields("int026").Value) Then
                                                                                lngOut(6) = rsRec(1).Fields("int026").Value
                                                                            Else
                                                                                lngOut(6) = 0
                                                                            End If
                                                                            If Not IsDBNull(rsRec(1).Fields("vch010").Value) Then
                                                                                ' Detail text for F100OutNetEve; a null becomes an
                                                                                ' empty string.
                                                                                strDetail = rsRec(1).Fields("vch010").Value
                                                                            Else
                                                                                strDetail = ""
                                                                            End If

                                                                            ' lngOut(10) and lngOut(11) take int010 and int011.
                                                                            ' The filled array, the text and the computed
                                                                            ' positions then go to F100OutNetEve.
                                                                            If Not IsDBNull(rsRec(1).Fields("int010").Value) Then
                                                                                lngOut(10) = rsRec(1).Fields("int010").Value
                                                                            Else
                                                                                lngOut(10) = 0
                                                                            End If

                                                                            If Not IsDBNull(rsRec(1).Fields("int011").Value) Then
                                                                                lngOut(11) = rsRec(1).Fields("int011").Value
                                                                            Else
                                                                                lngOut(11) = 0
                                                                            End If

                                                                            ''赤線等を出す
                                                                            If F100OutNetEve(Q000F, frm, wSheetExcel, wRangeExcel, sngWei, intStaPox, intEndPox, sngLef, sngTop, sngRig, sngBot, lngOut, strDetail, strException) Then
                                                                            Else
                                                                                ' F100OutNetEve failed; this returns without logging
                                                                                ' here.
                                                                                Return False
                                                                            End If
                                                                        Else
                                                                            ' Count past the print range. With an overflow
                                                                            ' allowance in PropertyArray(5), rows keep being
                                                                            ' processed until the count reaches PropertyArray(2)
                                                                            ' + PropertyArray(5).
                                                                            If PropertyArray(5).lngDat > 0 Then
                                                                                If lngCou < PropertyArray(2).lngDat + PropertyArray(5).lngDat Then
                                                                                Else
                                                                                    intPch = -1
                                                                                    ' Sets the page flag and leaves only the dated-row
                                                                                    ' loop; the item loop goes on.
                                                                                    Exit Do
                                                                                End If
                                                                            Else
                                                                                ' With no allowance, any count past the range flags
                                                                                ' the caller through intPch.
                                                                                intPch = -1
                                                                            End If
                                                                        End If
                                                                    End If
                                                                Else
                                                                    ' Non-overlapping rows: those starting before the
                                                                    ' window get no position, and those starting after
                                                                    ' it get a marker position.
                                                                    If datDat1.Date < datSt2.Date Then
                                                                    ElseIf datDat1.Date > datEd2.Date Then
                                                                        ''開始が期間終了位置よりも後ろ(右寄り)の場合
                                                                        Select Case PropertyArray(6).lngDat
                                                                            Case 0
                                                                                lngSta = ((Year(datEd2) - Year(datSt2)) * 12 + (Month(datEd2) - Month(datSt2))) * PropertyArray(intKIKAN_STA + 2).lngDat
                                                                                ' The left position is the right edge of the
                                                                                ' window's last month.
                                                                                sngLef = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.width
                                                                                lngLen = 0
                                                                                ' sngRig = -1 and lngLen = 0 are passed to
                                                                                ' F100OutNetLin for rows that begin after the
                                                                                ' window.
                                                                                sngRig = -1
                                                                            Case 1
                                                                                lngSta = ((Year(datEd2) - Year(datSt2)) * 12 + (Month(datEd2) - Month(datSt2))) * 31 + (Day(datEd2) - Day(datSt2))
                                                                                ' Mode 1 uses the last day column of the window
                                                                                ' instead.
                                                                                sngLef = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.width
                                                                                lngLen = 0
                                                                                sngRig = -1
                                                                            ' Mode 2 sets no position here, so the values from
                                                                            ' the previous row are kept.
                                                                            Case 2
                                                                        End Select
                                                                        If lngCou < PropertyArray(2).lngDat Then
                                                                            sngTop = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Top
                                                                            sngBot = sngTop
                                                                        ElseIf lngCou >= PropertyArray(2).lngDat Then
                                                                            If lngCou <= PropertyArray(3).lngDat OrElse PropertyArray(3).lngDat = 0 Then
                                                                                sngTop = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.height / 2
                                                                                sngBot = sngTop
                                                                            Else
                                                                                sngTop = wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngSta).MergeArea.height
                                                                                sngBot = sngTop
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If

                                                            ' Every row of rsRec(1) that does not start before
                                                            ' datSt2 goes to F100OutNetLin, with the positions
                                                            ' as they stand after the steps above.
                                                            If datDat1.Date < datSt2.Date Then
                                                            Else
                                                                If F100OutNetLin(Q000F, frm, wSheetExcel, wRangeExcel, intMod, bytKub, lngTbl, lngRec, lngFie, datSta, datEnd, datSt2, datEd2, lngDays, sngWid, sngWei, lngNai, datDat1, datDat2, lngCou, sngLef, sngTop, sngRig, sngBot, strException) Then
                                                                Else
                                                                    Return False
                                                                End If
                                                            End If
                                                            ' Moves to the next dated row; the skipping loop
                                                            ' below uses only rsRec(0).
                                                            rsRec(1).MoveNext()
                                                        Loop
                                                    End If
                                                Catch ex As Exception
                                                    ' Failure while walking dated rows; the Finally
                                                    ' block closes rsRec(1).
                                                    Log(4, ex.Message, EventLogEntryType.Error)
                                                    strException = ex.Message
                                                    Return False
                                                Finally
                                                    ' Closes the dated rows before the next item reuses
                                                    ' rsRec(1).
                                                    objRs.Close(rsRec(1))
                                                End Try
                                            Else
                                                ' The dated-row query could not be opened.
                                                Log(5, objRs.Exception, EventLogEntryType.Warning)
                                                strException = objRs.Exception
                                                Return False
                                            End If
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' Failure inside the item-row block; rsRec(2) is still closed.
                                    Log(6, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    ' Closes rsRec(2) on every path, including the early returns
                                    ' inside the nested blocks.
                                    objRs.Close(rsRec(2))
                                End Try
                            Else
                                ' The item-row query could not be opened.
                                Log(7, objRs.Exception, EventLogEntryType.Warning)
                                strException = objRs.Exception
                                Return False
                            End If

                            ' Before the print start, only the first qualifying item is processed.
                            ' The count then jumps to PropertyArray(2) - 1 and that many
                            ' qualifying items, the current one included, are skipped. For
                            ' example, with PropertyArray(2) = 4, three qualifying items are
                            ' passed over and the next one is counted 4.
                            If lngCou < PropertyArray(2).lngDat Then
                                lngCou = PropertyArray(2).lngDat - 1
                                lngMinCou = lngCou
                                lngCnt = 1
                                ' Skips items that fail the level filter without counting them,
                                ' until lngMinCou qualifying items are passed. The end marker is
                                ' not checked while skipping.
                                Do While Not rsRec(0).BOF And Not rsRec(0).EOF And lngCnt <= lngMinCou
                                    lngTmp = rsRec(0).Fields("int001").Value
                                    intPox = -1
                                    If PropertyArray(105).lngDat = 0 Then
                                        lngCnt += 1
                                    ElseIf F100OutLeb(frm, lngTmp, intPox, strException) Then
                                        If intPox <= PropertyArray(105).lngDat Then
                                            lngCnt += 1
                                        End If
                                    Else
                                        Return False
                                    End If
                                    ' No MoveNext follows this branch, so the item loop continues
                                    ' from where skipping stopped.
                                    rsRec(0).MoveNext()
                                Loop
                            ElseIf lngCou >= PropertyArray(2).lngDat Then
                                ' Inside the range, each printed item moves the next output
                                ' position by PropertyArray(4): down rows when PropertyArray(1) is
                                ' 0, across columns when it is 1.
                                If lngCou < PropertyArray(3).lngDat OrElse PropertyArray(3).lngDat = 0 Then
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            lngRow += PropertyArray(4).lngDat
                                        Case 1
                                            lngCol += PropertyArray(4).lngDat
                                    End Select
                                    If PropertyArray(3).lngDat = 0 Then
                                        ' With no end count, the item loop ends after this one
                                        ' printed item, and lngCou is not incremented.
                                        Exit Do
                                    End If
                                    rsRec(0).MoveNext()
                                ElseIf lngCou = PropertyArray(3).lngDat Then
                                    ' Records the count that reached the end count, so the caller
                                    ' gets it back after the loop.
                                    lngEndCou = lngCou
                                    rsRec(0).MoveNext()
                                ElseIf PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                                    rsRec(0).MoveNext()
                                ElseIf PropertyArray(5).lngDat > 0 Then
                                    If lngCou < PropertyArray(2).lngDat + PropertyArray(5).lngDat Then
                                        rsRec(0).MoveNext()
                                    Else
                                        intPch = -1
                                        rsRec(0).MoveNext()
                                    End If
                                Else
                                    ' Past the end count with no allowance, intPch is set for each
                                    ' further item.
                                    intPch = -1
                                    rsRec(0).MoveNext()
                                End If
                            End If
                            ' One increment per qualifying item; items failing the level filter
                            ' never change the count.
                            lngCou += 1
                        Else
                            ' Items failing the level filter are skipped without being counted.
                            rsRec(0).MoveNext()
                        End If
                    Loop
                Else
                    ' With no items at all, the first output cell is blanked.
                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                End If
                If lngEndCou > 0 Then
                    ' Restores the count at which the end count was reached, discarding the
                    ' increments from the items that followed.
                    lngCou = lngEndCou
                End If
            Catch ex As Exception
                ' Failure while walking the item list; the Finally block closes rsRec(0).
                Log(8, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                ' Closes the item list on every path, including the returns from nested blocks.
                objRs.Close(rsRec(0))
            End Try
        Else
            ' The item-list query could not be opened.
            Log(9, objRs.Exception, EventLogEntryType.Warning)
            strException = objRs.Exception
            Return False
        End If

        ' Also reached after cancellation or the end marker; only the paths above return False.
        F100OutNet = True
    End Function

End Module
