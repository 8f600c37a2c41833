' Draws date bars on an Excel worksheet as horizontal line shapes, one per dated record, for a
' counted window of entries listed in table t_0101. F100OutBar first works out the displayed span
' (datTopMon to datBotMon) from the PropertyArray layout settings. It then reads a stop identifier
' and the ordered entry list, and filters each entry through F100OutLeb. For each entry inside the
' start/end window it reads the dated records and converts their dates into X positions on merged
' cells. Each line is handed to F100OutLine, optional day-number and text labels are placed as
' borderless text boxes, and lngRow or lngCol advances per entry. Every loop also ends once
' My.Settings.Q000F_CyuShi becomes True.
Imports g2.GlobB
Imports g2.ModuB
Imports Microsoft.VisualBasic.Compatibility

Partial Module F100B

    ''' <summary>
    ''' Returns True unless a recordset fails to open, an exception is caught, or F100OutLeb or
    ''' F100OutLine reports failure. lngRow and lngCol come back advanced past the last entry
    ''' handled. lngCou is the running count of included entries, and lngMinCou is the start minus
    ''' one once the skip-ahead runs (1 otherwise). intKch and intPch are set to -1 to flag months
    ''' or entries beyond the displayed window. intBarCou splits each cell's height into bar slots.
    ''' frm is late bound and must expose intTool, lngUID and lngMID.
    ''' </summary>
    Public Function F100OutBar(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef intMod As Int16, ByRef bytKub As Byte, ByRef lngTbl As Int32, ByRef lngRec As Int32, ByRef lngFie As Int32, ByRef datSta As Date, ByRef datEnd As Date, ByRef lngCol As Int32, ByRef lngRow As Int32, ByRef intPch As Int16, ByRef intKch As Int16, ByRef lngCou As Int32, ByRef lngMinCou As Int32, ByRef intBarCou As Int16, ByRef strException As String) As Boolean
        '
        Dim rsPro As New ADODB_Processing.Recordset
        ' Three recordset slots. Index 0 holds the t_0101 reads (first the single stop row, later
        ' the entry list), index 1 holds one entry's dated records, and index 2 holds the
        ' per-entry row whose sin010 gates drawing. Slots 1 and 2 are opened and closed inside the
        ' loop over slot 0, so slot 0 stays open while they are in use.
        Dim rosA() As ADODB.Recordset = New ADODB.Recordset(2) {}
        '
        Dim strSQL As String
        Dim intTool As Int32
        Dim lngUID As Int32
        Dim lngMID As Int32
        Dim intMasTbl As Int16
        Dim lngLebTbl As Int32
        Dim intPcn As Int16
        Dim intBarCol As Int16
        Dim intMonCol As Int16
        '
        Dim lngMonCou As Int32
        ' Month cursor for the span scan; it starts on day 1 and moves a month at a time, so it is
        ' always the first of a month.
        Dim varDatSta As Date
        ' First day of the first displayed month (datSta itself in period mode); every bar offset
        ' is measured from it.
        Dim datTopMon As Date
        ' Last day of the last displayed month (datEnd in period mode); a bar ending after it runs
        ' to the right edge of that month's cell and gets no end label.
        Dim datBotMon As Date
        Dim datBeg As Date
        Dim datFin As Date
        Dim datBarTet As Date
        '
        Dim blnCyu As Boolean
        ' Value filled by F100OutLeb for the current entry; it is reset to -1 before each call so
        ' an entry is judged only on that call's result.
        Dim intCyuCar As Int16
        Dim lngLeb As Int32
        ' Count of included entries already passed over by the skip-ahead loop.
        Dim intNow As Int32
        ' Entry identifier at which listing stops when PropertyArray(7 - 1) is 0; it stays 0 when
        ' the stop row is missing or its tex010 is not numeric.
        Dim lngBarStaNum As Int32
        '
        Dim lngBarStaGap As Int32
        Dim lngBarEndGap As Int32
        ' Divisor for fractional positions: the day count of one month in day-proportional layout,
        ' or the inclusive day count of the whole period in period mode.
        Dim lngMonPadNum As Int32
        ' Y of the bar, recomputed with the same formula when placing labels.
        Dim lngSplGap As Int32
        Dim intShelNum As Int32
        ' intStaFil and intBarFil are -1 when the bar's start or end, respectively, lies inside
        ' the displayed span, which enables the day label at that end. They are 0 when the bar is
        ' cut off at the span edge.
        Dim intStaFil As Int16
        Dim intBarFil As Int16
        '
        Dim wMaxColPage As Single
        ' Line end points in sheet points; every layout sets Y2 equal to Y1, so each bar is
        ' horizontal.
        Dim lngBarX1 As Single
        Dim lngBarX2 As Single
        Dim lngBarY1 As Single
        Dim lngBarY2 As Single
        '
        intTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID
        intMasTbl = PropertyArray(102 - 1).lngDat             '親テーブル番号
        lngLebTbl = lngRow
        ' Each intMod owns a block of 19 settings in PropertyArray. intPcn, read from that block,
        ' chooses which of the intBarCou + 1 height divisions the bar sits on.
        intPcn = PropertyArray(intMod * 19 + 8).lngDat        '同種工事数
        ' intBarCol and intMonCol hold PropertyArray indices, not values. They point to the first
        ' and last displayed month numbers (column offsets in period mode), and intBarCol + 2
        ' points to the number of columns each month occupies. Example: intMod 1 gives indices 28,
        ' 29 and 30.
        intBarCol = intMod * 19 + 9
        intMonCol = intMod * 19 + 10

        ' The count outputs are reset here, so any values the caller passed in are discarded;
        ' lngCou is 1-based.
        lngCou = 1
        lngMinCou = lngCou
        lngMonCou = 1

        ' PropertyArray(7 - 1) selects the layout. 0 is a block of columns per month, 1 is one
        ' column per day with 31 columns per month, and 2 is one proportional area for an
        ' arbitrary period. Layouts 0 and 1 share the month scan below.
        Select Case PropertyArray(7 - 1).lngDat

            '連続表示
            Case 0, 1

                ' Scans each month from datSta's month through datEnd's month; DateSerial with day
                ' 0 of the following month yields a month's last day. lngMonCou numbers these
                ' months from 1.
                varDatSta = DateSerial(Year(datSta), Month(datSta), 1)
                Do While varDatSta <= DateSerial(Year(datEnd), Month(datEnd) + 1, 0) And Not My.Settings.Q000F_CyuShi
                    '中止ボタンが押されていないのなら

                    If lngMonCou < PropertyArray(intBarCol).lngDat Then
                        '表示部より前の月
                    ElseIf lngMonCou >= PropertyArray(intBarCol).lngDat Then

                        '表示部内である
                        If lngMonCou <= PropertyArray(intMonCol).lngDat OrElse _
                           PropertyArray(intMonCol).lngDat = 0 Then
                            ' Example: the range covers 8 months, with first displayed month 3 and
                            ' last 5. datTopMon becomes the first day of month 3 and datBotMon the
                            ' last day of month 5. Reaching month 6 sets intKch to -1, because
                            ' later months exist.
                            If lngMonCou = PropertyArray(intBarCol).lngDat Then
                                datTopMon = varDatSta
                            End If
                            datBotMon = DateSerial(Year(varDatSta), Month(varDatSta) + 1, 0)

                            ' A last month of 0 ends the scan at the first displayed month, so the
                            ' span is that single month.
                            If PropertyArray(intMonCol).lngDat = 0 Then
                                Exit Do
                            End If
                        Else
                            ' Reached only once lngMonCou has passed a non-zero last month; a
                            ' first month greater than the last exits without setting intKch.
                            If PropertyArray(intBarCol).lngDat > PropertyArray(intMonCol).lngDat Then
                                Exit Do
                            End If
                            ' intKch = -1 tells the caller that the range continues beyond the
                            ' last displayed month.
                            intKch = -1
                            Exit Do
                        End If
                    End If
                    lngMonCou = lngMonCou + 1
                    ' Keeps the day of varDatSta, which is 1 throughout, so each step lands on the
                    ' first of the next month.
                    varDatSta = DateSerial(Year(varDatSta), Month(varDatSta) + 1, Day(varDatSta))
                Loop

            Case 2
                '期間指定モード
                datTopMon = datSta
                datBotMon = datEnd
                ' Inclusive day count of the period: an end 29 days after the start gives 30.
                lngMonPadNum = CInt(datEnd.ToOADate - datSta.ToOADate + 1)
                ' wMaxColPage first holds the left edge of the first display column. The next line
                ' replaces it with the right edge of the last display column minus that left edge.
                ' Here PropertyArray(intBarCol) and PropertyArray(intMonCol) act as 1-based column
                ' offsets from lngCol.
                wMaxColPage = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intBarCol).lngDat - 1).MergeArea.Left
                wMaxColPage = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intMonCol).lngDat - 1).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intMonCol).lngDat - 1).MergeArea.width - wMaxColPage
        End Select

        ' Reads the t_0101 row with int001 = -1 for this tool, user and parent table; its tex010
        ' supplies lngBarStaNum. Every query here uses intTool + 20 as tin000.
        strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 _
                                           & " AND int000 = " & lngUID _
                                           & " AND tin001 = " & intMasTbl _
                                           & " AND int001 = -1"
        ' On a failed open, the message from rsPro.Exception is logged and returned. The Finally
        ' closes the recordset even when the Catch returns.
        If rsPro.Open(My.Settings.ADODB_ConnectionClass, rosA(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                '
                If Not rosA(0).BOF And Not rosA(0).EOF AndAlso _
                   Not IsDBNull(rosA(0).Fields("tex010").Value) AndAlso _
                   IsNumeric(rosA(0).Fields("tex010").Value) Then
                    ' A row with an empty or non-numeric tex010 never reaches this assignment and
                    ' leaves lngBarStaNum at 0.
                    lngBarStaNum = rosA(0).Fields("tex010").Value
                End If
            Catch ex As Exception
                ' Any error while reading the stop row aborts before anything is drawn.
                Log(1, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                rsPro.Close(rosA(0))
            End Try
        Else
            Log(2, rsPro.Exception, EventLogEntryType.Warning)
            strException = rsPro.Exception
            Return False
        End If

        ' Lists the parent table's entries in ascending int001 order; only identifiers of 10000
        ' and above count as entries, which also excludes the -1 row read above.
        strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 _
                                           & " AND int000 = " & lngUID _
                                           & " AND tin001 = " & intMasTbl _
                                           & " AND int001 >= 10000 ORDER BY int001"
        If rsPro.Open(My.Settings.ADODB_ConnectionClass, rosA(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                '
                If rsPro.MoveFirst(rosA(0)) Then
                    ' Each pass handles the current entry and moves the cursor itself: by MoveNext
                    ' on skip paths, through the inner skip loop, or after drawing. The stop flag
                    ' ends the loop between entries.
                    Do While Not rosA(0).BOF And Not rosA(0).EOF And Not My.Settings.Q000F_CyuShi
                        lngLeb = rosA(0).Fields("int001").Value
                        '
                        Select Case PropertyArray(8 - 1).lngDat

                            Case 0
                                If lngLeb = lngBarStaNum Then
                                    Exit Do
                                End If
                            Case 1

                        End Select

                        ' An entry is included when PropertyArray(106 - 1) is 0, or when
                        ' F100OutLeb's value for it is not above that threshold. A failed
                        ' F100OutLeb ends the whole function with False.
                        intCyuCar = -1
                        If PropertyArray(106 - 1).lngDat = 0 Then
                            blnCyu = True
                        ElseIf F100OutLeb(frm, lngLeb, intCyuCar, strException) Then
                            If intCyuCar <= PropertyArray(106 - 1).lngDat Then
                                blnCyu = True
                            Else
                                blnCyu = False
                            End If
                        Else
                            Return False
                        End If

                        ' Excluded entries only advance the cursor and are not counted in lngCou.
                        If blnCyu Then
                            ' PropertyArray(3 - 1) is the 1-based number of the first included
                            ' entry to draw, and PropertyArray(4 - 1) the last (0 means no limit).
                            ' While lngCou is below the start, all earlier entries are skipped in
                            ' one pass.
                            If lngCou < PropertyArray(3 - 1).lngDat Then

                                ' Example: start 3 sets lngCou and lngMinCou to 2. The inner loop
                                ' steps past two included entries, re-judging the current one, and
                                ' the increment below makes lngCou 3, so the next outer pass draws
                                ' the third included entry.
                                lngCou = PropertyArray(3 - 1).lngDat - 1
                                lngMinCou = lngCou
                                intNow = 1
                                ' Excluded entries are passed over without raising intNow. This
                                ' loop does not compare against lngBarStaNum, so the stop
                                ' identifier is not detected among skipped entries.
                                Do While Not rosA(0).BOF And Not rosA(0).EOF And intNow <= lngMinCou
                                    lngLeb = rosA(0).Fields("int001").Value
                                    '
                                    intCyuCar = -1
                                    If PropertyArray(106 - 1).lngDat = 0 Then
                                        intNow = intNow + 1
                                    ElseIf F100OutLeb(frm, lngLeb, intCyuCar, strException) Then
                                        If intCyuCar <= PropertyArray(106 - 1).lngDat Then
                                            intNow = intNow + 1
                                        End If
                                    Else
                                        Return False
                                    End If

                                    rosA(0).MoveNext()
                                Loop
                            ElseIf lngCou >= PropertyArray(3 - 1).lngDat Then
                                ' Inside the window: this entry's bars are drawn, then the output
                                ' position advances.
                                If lngCou <= PropertyArray(4 - 1).lngDat OrElse _
                                   PropertyArray(4 - 1).lngDat = 0 Then

                                    ' Reads this entry's own t_0101 row for intMod; its sin010
                                    ' decides whether any bar is drawn.
                                    strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 _
                                                                       & " AND int000 = " & lngUID _
                                                                       & " AND tin001 = " & intMod _
                                                                       & " AND int001 = " & lngLeb
                                    ' A failed open here ends the function; shapes already added
                                    ' to the sheet stay in place.
                                    If rsPro.Open(My.Settings.ADODB_ConnectionClass, rosA(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                        Try
                                            '
                                            If Not rosA(2).BOF And Not rosA(2).EOF And Not My.Settings.Q000F_CyuShi Then
                                                ' Bars are drawn when sin010 is True or intCyuCar
                                                ' equals the threshold exactly. With a threshold of
                                                ' 0, F100OutLeb is not called and intCyuCar stays
                                                ' -1, so only sin010 decides.
                                                If rosA(2).Fields("sin010").Value = True Or _
                                                   intCyuCar = PropertyArray(106 - 1).lngDat Then
                                                    ' The dated records come from table t_ followed by
                                                    ' lngTbl in four digits (lngTbl 5 reads t_0005).
                                                    ' They are filtered to this entry through int002 and
                                                    ' ordered by the start date dat010.
                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & intTool + 20 _
                                                                                               & " AND int000 = " & lngUID _
                                                                                               & " AND tin001 = " & intMod _
                                                                                               & " AND int002 = " & lngLeb _
                                                                                               & " ORDER BY dat010"
                                                    '
                                                    If rsPro.Open(My.Settings.ADODB_ConnectionClass, rosA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try

                                                            ' When MoveFirst finds no records nothing is drawn,
                                                            ' but the output position still advances below.
                                                            If rsPro.MoveFirst(rosA(1)) Then
                                                                '
                                                                Do While Not rosA(1).EOF And Not My.Settings.Q000F_CyuShi
                                                                    ' Start comes from dat010 and end from dat011; only
                                                                    ' the date parts are compared.
                                                                    datBeg = rosA(1).Fields("dat010").Value
                                                                    datFin = rosA(1).Fields("dat011").Value
                                                                    '
                                                                    If (datBeg.Date <= datFin.Date And _
                                                                        datBeg.Date >= DateSerial(Year(datSta), Month(datSta), 1) And _
                                                                        datBeg.Date <= DateSerial(Year(datEnd), Month(datEnd) + 1, 0)) AndAlso _
                                                                       (datBeg.Date <= DateSerial(Year(datEnd), Month(datEnd) + 1, 0) And _
                                                                        datFin.Date >= DateSerial(Year(datSta), Month(datSta), 1)) Then

                                                                        ' The enclosing test keeps a record only when its
                                                                        ' start is not after its end and falls between the
                                                                        ' first day of datSta's month and the last day of
                                                                        ' datEnd's month. A record starting before datSta's
                                                                        ' month is therefore not drawn even if it runs into
                                                                        ' the range. A kept record can still start before
                                                                        ' datTopMon when the first displayed month is later
                                                                        ' than datSta's month.
                                                                        Select Case PropertyArray(7 - 1).lngDat
                                                                            ' Monthly layout: each month is a block of
                                                                            ' PropertyArray(intBarCol + 2) columns from lngCol,
                                                                            ' and a column offset is the number of whole months
                                                                            ' from datTopMon times that width.
                                                                            Case 0
                                                                                ' PropertyArray(14 - 1) chooses end placement: 0 is
                                                                                ' proportional to the day of month, 1 uses fixed
                                                                                ' fractions of the month cell.
                                                                                Select Case PropertyArray(14 - 1).lngDat
                                                                                    Case 0
                                                                                        If datBeg.Date < datTopMon.Date Then
                                                                                            '開始が印刷最低限より小さい
                                                                                            lngBarStaGap = 0
                                                                                            intStaFil = 0
                                                                                            ' A bar cut off on the left starts at the left edge
                                                                                            ' of the first displayed month and gets no start
                                                                                            ' label.
                                                                                            lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left
                                                                                            If datFin.Date > datBotMon.Date Then
                                                                                                '終了が印刷上限より大きい
                                                                                                lngMonPadNum = Day(DateSerial(Year(datEnd), Month(datEnd) + 1, 0))
                                                                                                ' Example: datBotMon two months after datTopMon with
                                                                                                ' 2 columns per month gives an end gap of 4, so the
                                                                                                ' bar runs to the right edge of the cell at lngCol +
                                                                                                ' 4.
                                                                                                lngBarEndGap = ((Year(datBotMon) - Year(datTopMon)) * 12 + (Month(datBotMon) - Month(datTopMon))) * PropertyArray(intBarCol + 2).lngDat
                                                                                                lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width
                                                                                                intBarFil = 0
                                                                                            Else
                                                                                                lngMonPadNum = Day(DateSerial(Year(datFin), Month(datFin) + 1, 0))
                                                                                                lngBarEndGap = ((Year(datFin) - Year(datTopMon)) * 12 + (Month(datFin) - Month(datTopMon))) * PropertyArray(intBarCol + 2).lngDat
                                                                                                ' The end falls inside its month cell in proportion
                                                                                                ' to the day. A finish on day 15 of a 30-day month
                                                                                                ' in a 60-point cell ends 30 points from the cell's
                                                                                                ' left edge. The width comes only from the merge
                                                                                                ' area of the month's first column.
                                                                                                lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width / lngMonPadNum * Day(datFin)
                                                                                                intBarFil = -1
                                                                                            End If
                                                                                        ElseIf datFin.Date > datBotMon.Date Then
                                                                                            '終了が印刷上限より大きい
                                                                                            lngMonPadNum = Day(DateSerial(Year(datBeg), Month(datBeg) + 1, 0))
                                                                                            ' The start sits at the day's fraction of its month
                                                                                            ' cell; because Day - 1 is used, day 1 starts
                                                                                            ' exactly at the left edge.
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.width / lngMonPadNum * (Day(datBeg) - 1)
                                                                                            lngMonPadNum = Day(DateSerial(Year(datEnd), Month(datEnd) + 1, 0))
                                                                                            ' The end offset is counted from datBeg's month and
                                                                                            ' added to the start offset, so together they reach
                                                                                            ' the column of datBotMon's month.
                                                                                            lngBarEndGap = ((Year(datBotMon) - Year(datBeg)) * 12 + (Month(datBotMon) - Month(datBeg))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width
                                                                                            intStaFil = -1
                                                                                            intBarFil = 0
                                                                                        Else
                                                                                            lngMonPadNum = Day(DateSerial(Year(datBeg), Month(datBeg) + 1, 0))
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.width / lngMonPadNum * (Day(datBeg) - 1)
                                                                                            lngMonPadNum = Day(DateSerial(Year(datFin), Month(datFin) + 1, 0))
                                                                                            lngBarEndGap = ((Year(datFin) - Year(datBeg)) * 12 + (Month(datFin) - Month(datBeg))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            ' With both ends inside the span, the start is at
                                                                                            ' (day - 1)/days-in-month and the end at
                                                                                            ' day/days-in-month of their cells, so a one-day
                                                                                            ' record covers one day's width.
                                                                                            lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width / lngMonPadNum * Day(datFin)
                                                                                            intStaFil = -1
                                                                                            intBarFil = -1
                                                                                        End If
                                                                                    ' Fixed placement: bars start and end at the middle
                                                                                    ' of their month cells, while a record within a
                                                                                    ' single month runs from one third to two thirds of
                                                                                    ' that cell.
                                                                                    Case 1
                                                                                        If datBeg.Date < datTopMon.Date Then
                                                                                            '開始が印刷最低限より小さい
                                                                                            lngBarStaGap = 0
                                                                                            intStaFil = 0
                                                                                            lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left
                                                                                            If datFin.Date > datBotMon.Date Then
                                                                                                '終了が印刷上限より大きい
                                                                                                lngBarEndGap = ((Year(datBotMon) - Year(datTopMon)) * 12 + (Month(datBotMon) - Month(datTopMon))) * PropertyArray(intBarCol + 2).lngDat
                                                                                                lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width
                                                                                                intBarFil = 0
                                                                                            Else
                                                                                                lngBarEndGap = ((Year(datFin) - Year(datTopMon)) * 12 + (Month(datFin) - Month(datTopMon))) * PropertyArray(intBarCol + 2).lngDat
                                                                                                lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width / 2
                                                                                                intBarFil = -1
                                                                                            End If
                                                                                        ElseIf datFin.Date > datBotMon.Date Then
                                                                                            '終了が印刷上限より大きい
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.width / 2
                                                                                            lngBarEndGap = ((Year(datBotMon) - Year(datBeg)) * 12 + (Month(datBotMon) - Month(datBeg))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width
                                                                                            intStaFil = -1
                                                                                            intBarFil = 0
                                                                                        ElseIf Year(datBeg) = Year(datFin) And Month(datBeg) = Month(datFin) Then
                                                                                            ' Same start and end month: without this branch both
                                                                                            ' ends would fall at the cell's middle and the line
                                                                                            ' would have no length.
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.width / 3
                                                                                            lngBarEndGap = ((Year(datFin) - Year(datBeg)) * 12 + (Month(datFin) - Month(datBeg))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width / 3 * 2
                                                                                            intStaFil = -1
                                                                                            intBarFil = -1
                                                                                        Else
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.width / 2
                                                                                            lngBarEndGap = ((Year(datFin) - Year(datBeg)) * 12 + (Month(datFin) - Month(datBeg))) * PropertyArray(intBarCol + 2).lngDat
                                                                                            lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width / 2
                                                                                            intStaFil = -1
                                                                                            intBarFil = -1
                                                                                        End If
                                                                                End Select
                                                                                ' The start cell's height is split into intBarCou +
                                                                                ' 1 parts and the bar sits on the intPcn-th
                                                                                ' division. Example: height 30, intBarCou 2 and
                                                                                ' intPcn 1 put the bar 10 points below the top.
                                                                                ' Different intPcn values therefore stack their
                                                                                ' bars.
                                                                                lngBarY1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.height / (intBarCou + 1) * intPcn
                                                                                lngBarY2 = lngBarY1
                                                                            ' Daily layout: each month takes 31 columns whatever
                                                                            ' its length, so a column is whole months times 31
                                                                            ' plus the day offset; datTopMon is the first of a
                                                                            ' month here.
                                                                            Case 1
                                                                                Select Case PropertyArray(14 - 1).lngDat
                                                                                    Case 0
                                                                                        If datBeg.Date < datTopMon.Date Then
                                                                                            '開始が印刷最低限より小さい
                                                                                            lngBarStaGap = 0
                                                                                            intStaFil = 0
                                                                                            lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left
                                                                                            If datFin.Date > datBotMon.Date Then
                                                                                                '終了が印刷上限より大きい
                                                                                                lngBarEndGap = ((Year(datBotMon) - Year(datTopMon)) * 12 + (Month(datBotMon) - Month(datTopMon))) * 31 + (Day(datBotMon) - Day(datTopMon))
                                                                                                intBarFil = 0
                                                                                            Else
                                                                                                lngBarEndGap = ((Year(datFin) - Year(datTopMon)) * 12 + (Month(datFin) - Month(datTopMon))) * 31 + (Day(datFin) - Day(datTopMon))
                                                                                                intBarFil = -1
                                                                                            End If
                                                                                        ElseIf datFin.Date > datBotMon.Date Then
                                                                                            '終了が印刷上限より大きい
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * 31 + Day(datBeg) - 1
                                                                                            lngBarEndGap = ((Year(datBotMon) - Year(datBeg)) * 12 + (Month(datBotMon) - Month(datBeg))) * 31 + (Day(datBotMon) - Day(datBeg))
                                                                                            intStaFil = -1
                                                                                            intBarFil = 0
                                                                                        Else
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * 31 + Day(datBeg) - 1
                                                                                            lngBarEndGap = ((Year(datFin) - Year(datBeg)) * 12 + (Month(datFin) - Month(datBeg))) * 31 + (Day(datFin) - Day(datBeg))
                                                                                            intStaFil = -1
                                                                                            intBarFil = -1
                                                                                        End If
                                                                                    ' Fixed placement in daily layout: starts sit on
                                                                                    ' offset 15 of their month block, and a same-month
                                                                                    ' record runs from offset 10 to offset 20. An end
                                                                                    ' inside the span lands on offset 15 of its month; a
                                                                                    ' bar starting mid-month and cut off on the right
                                                                                    ' ends on offset 30, the block's last column.
                                                                                    Case 1
                                                                                        If datBeg.Date < datTopMon.Date Then
                                                                                            '開始が印刷最低限より小さい
                                                                                            lngBarStaGap = 0
                                                                                            intStaFil = 0
                                                                                            lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left
                                                                                            If datFin.Date > datBotMon.Date Then
                                                                                                '終了が印刷上限より大きい
                                                                                                lngBarEndGap = ((Year(datBotMon) - Year(datTopMon)) * 12 + (Month(datBotMon) - Month(datTopMon))) * 31 + (Day(datBotMon) - Day(datTopMon))
                                                                                                intBarFil = 0
                                                                                            Else
                                                                                                lngBarEndGap = ((Year(datFin) - Year(datTopMon)) * 12 + (Month(datFin) - Month(datTopMon))) * 31 + 15
                                                                                                intBarFil = -1
                                                                                            End If
                                                                                        ElseIf datFin.Date > datBotMon.Date Then
                                                                                            '終了が印刷上限より大きい
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * 31 + 15
                                                                                            lngBarEndGap = ((Year(datBotMon) - Year(datBeg)) * 12 + (Month(datBotMon) - Month(datBeg))) * 31 + 15
                                                                                            intStaFil = -1
                                                                                            intBarFil = 0
                                                                                        ElseIf Year(datBeg) = Year(datFin) And Month(datBeg) = Month(datFin) Then
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * 31 + 10
                                                                                            lngBarEndGap = ((Year(datFin) - Year(datBeg)) * 12 + (Month(datFin) - Month(datBeg))) * 31 + 10
                                                                                            intStaFil = -1
                                                                                            intBarFil = -1
                                                                                        Else
                                                                                            lngBarStaGap = ((Year(datBeg) - Year(datTopMon)) * 12 + (Month(datBeg) - Month(datTopMon))) * 31 + 15
                                                                                            lngBarEndGap = ((Year(datFin) - Year(datBeg)) * 12 + (Month(datFin) - Month(datBeg))) * 31
                                                                                            intStaFil = -1
                                                                                            intBarFil = -1
                                                                                        End If
                                                                                End Select
                                                                                ' The X values set in the branches above are
                                                                                ' replaced here: the bar runs from the left edge of
                                                                                ' the start column to the right edge of the end
                                                                                ' column.
                                                                                lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Left
                                                                                lngBarY1 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.height / (intBarCou + 1) * intPcn
                                                                                lngBarX2 = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.width
                                                                                lngBarY2 = lngBarY1
                                                                            Case 2
                                                                                '期間指定モード
                                                                                lngBarStaGap = CInt(datBeg.ToOADate - datTopMon.ToOADate)
                                                                                lngBarX1 = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(intBarCol).lngDat - 1).MergeArea.Left + wMaxColPage * (lngBarStaGap / lngMonPadNum)
                                                                                lngBarEndGap = CInt(datFin.ToOADate - datBeg.ToOADate + 1)
                                                                                lngBarX2 = lngBarX1 + wMaxColPage * (lngBarEndGap / lngMonPadNum)
                                                                                intStaFil = -1
                                                                                intBarFil = -1
                                                                                ' The vertical position uses the cell at lngCol
                                                                                ' itself, because lngBarStaGap is a day count in
                                                                                ' this mode.
                                                                                lngBarY1 = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol).MergeArea.height / (intBarCou + 1) * intPcn
                                                                                lngBarY2 = lngBarY1
                                                                        End Select

                                                                        ' The new line is selected right after creation,
                                                                        ' then F100OutLine is called; a False from it ends
                                                                        ' this function with False.
                                                                        wSheetExcel.Shapes.AddLine(lngBarX1, lngBarY1, lngBarX2, lngBarY2).Select()
                                                                        If F100OutLine(Q000F, frm, wSheetExcel, wRangeExcel, intMod, strException) Then
                                                                        Else
                                                                            Return False
                                                                        End If

                                                                        ' PropertyArray(13 - 1) = 1 adds day-of-month
                                                                        ' labels, but only at ends that lie inside the span
                                                                        ' (intStaFil or intBarFil = -1).
                                                                        Select Case PropertyArray(13 - 1).lngDat
                                                                            Case 0

                                                                            Case 1
                                                                                If intStaFil = -1 Then
                                                                                    ' lngSplGap repeats the bar's Y formula so the label
                                                                                    ' can be centred vertically on the line.
                                                                                    lngSplGap = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.height / (intBarCou + 1) * intPcn
                                                                                    datBarTet = datBeg
                                                                                    ' The text box is created at size 1 with the day as
                                                                                    ' text; the index from GetShapesIndex(17,
                                                                                    ' wSheetExcel) is then used to hide its border and
                                                                                    ' fill, auto-size it and position it.
                                                                                    wSheetExcel.Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = datBarTet.Day.ToString
                                                                                    intShelNum = GetShapesIndex(17, wSheetExcel)
                                                                                    wSheetExcel.Shapes(intShelNum).Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                                                                    wSheetExcel.Shapes(intShelNum).Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                                                                    wSheetExcel.Shapes(intShelNum).TextFrame.AutoSize = True
                                                                                    ' Shifting left by three fifths of the label's width
                                                                                    ' puts most of it before the bar's start point.
                                                                                    wSheetExcel.Shapes(intShelNum).Left = lngBarX1 - wSheetExcel.Shapes(intShelNum).Width * 3 / 5
                                                                                    wSheetExcel.Shapes(intShelNum).Top = lngSplGap - wSheetExcel.Shapes(intShelNum).Height / 2
                                                                                End If
                                                                                If intBarFil = -1 Then
                                                                                    lngSplGap = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap + lngBarEndGap).MergeArea.height / (intBarCou + 1) * intPcn
                                                                                    datBarTet = datFin
                                                                                    wSheetExcel.Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = datBarTet.Day.ToString
                                                                                    intShelNum = GetShapesIndex(17, wSheetExcel)
                                                                                    wSheetExcel.Shapes(intShelNum).Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                                                                    wSheetExcel.Shapes(intShelNum).Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                                                                    wSheetExcel.Shapes(intShelNum).TextFrame.AutoSize = True
                                                                                    ' The end label begins at the bar's end point and
                                                                                    ' extends to its right.
                                                                                    wSheetExcel.Shapes(intShelNum).Left = lngBarX2
                                                                                    wSheetExcel.Shapes(intShelNum).Top = lngSplGap - wSheetExcel.Shapes(intShelNum).Height / 2
                                                                                End If
                                                                        End Select

                                                                        ' Per-intMod text label, with settings at 110 +
                                                                        ' intMod * 10. A value of -1 writes the record's
                                                                        ' vch010 over the bar, using colour from 111 and
                                                                        ' size from 112 in the same block; 0 adds nothing.
                                                                        Select Case PropertyArray(110 + intMod * 10).lngDat

                                                                            Case 0

                                                                            Case -1

                                                                                lngSplGap = wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol + lngBarStaGap).MergeArea.height / (intBarCou + 1) * intPcn
                                                                                wSheetExcel.Shapes.AddTextbox(Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = rosA(1).Fields("vch010").Value
                                                                                intShelNum = GetShapesIndex(17, wSheetExcel)
                                                                                wSheetExcel.Shapes(intShelNum).Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                                                                wSheetExcel.Shapes(intShelNum).Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                                                                wSheetExcel.Shapes(intShelNum).TextFrame.AutoSize = True
                                                                                wSheetExcel.Shapes(intShelNum).TextFrame.Characters.Font.Color = PropertyArray(111 + intMod * 10).lngDat
                                                                                wSheetExcel.Shapes(intShelNum).TextFrame.Characters.Font.Size = PropertyArray(112 + intMod * 10).lngDat
                                                                                ' Centred on the bar's midpoint, using the label
                                                                                ' width after AutoSize.
                                                                                wSheetExcel.Shapes(intShelNum).Left = lngBarX1 + (lngBarX2 - lngBarX1) / 2 - wSheetExcel.Shapes(intShelNum).Width / 2

                                                                                ' Setting 113 in the block places the label: 0 puts
                                                                                ' its bottom on the bar, 1 puts its top on the bar.
                                                                                Select Case PropertyArray(113 + intMod * 10).lngDat

                                                                                    Case 0
                                                                                        wSheetExcel.Shapes(intShelNum).Top = lngSplGap - wSheetExcel.Shapes(intShelNum).Height
                                                                                    Case 1
                                                                                        wSheetExcel.Shapes(intShelNum).Top = lngSplGap

                                                                                End Select
                                                                        End Select
                                                                    End If

                                                                    ' Every record advances, whether drawn or filtered
                                                                    ' out by the date test.
                                                                    rosA(1).MoveNext()

                                                                Loop
                                                            End If
                                                        Catch ex As Exception
                                                            ' Errors while drawing, including Excel shape
                                                            ' errors, are logged and returned; the Finally
                                                            ' closes the dated records.
                                                            Log(3, ex.Message, EventLogEntryType.Error)
                                                            strException = ex.Message
                                                            Return False
                                                        Finally
                                                            rsPro.Close(rosA(1))
                                                        End Try
                                                    Else
                                                        Log(4, rsPro.Exception, EventLogEntryType.Warning)
                                                        strException = rsPro.Exception
                                                        Return False
                                                    End If

                                                End If

                                            End If
                                        Catch ex As Exception
                                            Log(5, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            Return False
                                        Finally
                                            rsPro.Close(rosA(2))
                                        End Try
                                    Else
                                        Log(6, rsPro.Exception, EventLogEntryType.Warning)
                                        strException = rsPro.Exception
                                        Return False
                                    End If

                                    ' After each entry in the window, drawn or not, the output
                                    ' position moves by PropertyArray(5 - 1). It moves down in
                                    ' rows when PropertyArray(2 - 1) is 0 and right in columns
                                    ' when it is 1; the caller receives the final lngRow and
                                    ' lngCol.
                                    Select Case PropertyArray(2 - 1).lngDat

                                        Case 0
                                            lngRow = lngRow + PropertyArray(5 - 1).lngDat
                                        Case 1
                                            lngCol = lngCol + PropertyArray(5 - 1).lngDat
                                    End Select
                                    ' With an end of 0 only one entry is drawn, because the loop
                                    ' exits right after it.
                                    If PropertyArray(4 - 1).lngDat = 0 Then
                                        Exit Do
                                    End If
                                    rosA(0).MoveNext()
                                Else
                                    ' Past the end of the window, a start greater than the end
                                    ' exits directly. Otherwise, with PropertyArray(6 - 1) above
                                    ' 0, later included entries are stepped over and counted until
                                    ' lngCou reaches start plus that value; intPch is then set to
                                    ' -1.
                                    If PropertyArray(3 - 1).lngDat > PropertyArray(4 - 1).lngDat Then
                                        Exit Do
                                    End If
                                    If PropertyArray(6 - 1).lngDat > 0 Then
                                        ' Example: start 5, end 6 and a value of 5 step over
                                        ' entries 7, 8 and 9 and set intPch at entry 10.
                                        If lngCou < PropertyArray(3 - 1).lngDat + PropertyArray(6 - 1).lngDat Then
                                            rosA(0).MoveNext()
                                        Else
                                            intPch = -1
                                            Exit Do
                                        End If
                                    Else
                                        ' With no positive extra count, the first included entry
                                        ' past the window sets intPch to -1 at once, telling the
                                        ' caller that more entries remain.
                                        intPch = -1
                                        Exit Do
                                    End If
                                End If
                            End If

                            ' Counts each included entry handled by this pass, including the one
                            ' that completes the skip-ahead.
                            lngCou = lngCou + 1
                        Else
                            rosA(0).MoveNext()
                        End If
                    Loop
                Else
                    ' An empty entry list clears the value of the starting cell instead of drawing
                    ' anything.
                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                End If
            Catch ex As Exception
                ' Errors in the entry loop not caught by the inner handlers are logged and
                ' returned here; the Finally closes the entry list after the loop or any Return
                ' inside it.
                Log(7, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                rsPro.Close(rosA(0))
            End Try
        Else
            Log(8, rsPro.Exception, EventLogEntryType.Warning)
            strException = rsPro.Exception
            Return False
        End If

        ' Reached after the last entry, an early exit from the window logic, or a stop request;
        ' only failures return False.
        Return True
    End Function


End Module
