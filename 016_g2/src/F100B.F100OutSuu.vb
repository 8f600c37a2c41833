Imports Microsoft.VisualBasic.Compatibility

Partial Module F100B

    ''' <summary>
    ''' Month totals are never cleared between items in mode 2. Each item's month cell shows the
    ''' running sum of that item and of every item read before it, including the items passed over
    ''' before position PropertyArray(2), because the skip loop also adds their records. This is
    ''' what collects the earlier months into the current column.
    ''' </summary>
    Public Function F100OutSuu(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef intMod As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef datSta As Date, ByRef datEnd As Date, ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef intPch As Short, ByRef intKch As Short, ByRef lngCou As Integer, ByRef lngMinCou As Integer, ByRef strException As String) As Boolean
        'INT↓-----------------------------------------------------------------------------------
        '機能：Excel帳票データ出力処理（金額）（1.合計（直近期間列に集計）  2.現在から過去nヶ月分＋合計（現在列に集計））
        '
        '返送値：TRUE=正常終了、False=エラー
        '
        '引数　：frm         （INP)帳票フォーム
        '      : datSta      （INP)開始年月日
        '      : datEnd      （INP)終了年月日
        '      : lngCol      （I/O)列位置
        '      : lngRow      （I/O)行位置
        '      : strException（OUT)例外メッセージ
        '
        '備考：
        'INT↑-----------------------------------------------------------------------------------
        Dim c_Rec As New ADODB_Processing.Recordset  'Recodesetクラス
        ' Slot 0 holds the item list, 1 the data records and 2 the single-row lookups. Slot 2
        ' stays open while slot 1 is read, so the two must not share a slot.
        Dim rsRec(2) As ADODB.Recordset              'レコードセット
        Dim wFlgPrn As Boolean                       '帳票出力フラグ
        ' Declared as Object so it can hold DBNull, a whole amount or a rounded percentage.
        Dim wMon As Object                           '出力値
        ' Upper bound of the date window for data records, compared by day and inclusive. When the
        ' scan never sets it, for example when the period ends before the start position is
        ' reached, it keeps the Date default value, and dat_hymEnd does the same.
        Dim dat_hymSta As Date                       '集計終了年月日（月末）
        ' Lower bound of the date window and the base month for intGet, so a record in this month
        ' lands at column offset 0. It is set only once, at the month whose position equals
        ' PropertyArray(9).
        Dim dat_hymEnd As Date                       '集計開始年月日
        ' Month cursor of the period scan. It starts on day 1 of datSta's month and moves forward
        ' one calendar month per pass.
        Dim dtm_mom As Date                          '年月保持用
        ' Has two roles. In the period scan it is the 1-based month position, and its final value
        ' becomes the upper bound of Q000A_QueryDate. In mode 2 it is overwritten for each record
        ' with the 0-based month count from datSta, so month position n uses slot n - 1. For
        ' example, with datSta in April, May is position 2 and slot 1.
        Dim moveCou As Integer                       '期間分ループ数
        ' Level of the current item from F100OutLeb. It is reset to -1 before each check and stays
        ' -1 when no level limit is set. The later comparison with PropertyArray(105) then tests
        ' -1 against 0, which fails, so sin010 alone decides.
        Dim intRtn As Short                          '戻り値
        ' Level of an item passed over in the mode 2 skip loop. Keeping it separate lets the outer
        ' item's level survive the skip.
        Dim intRtn2 As Short                         '戻り値（過去n月分用）
        ' The int001 key of the current item. It filters the item's own t_0101 row, starts the
        ' t_0100 parent chain and is matched against int002 in the data table.
        Dim intTbl As Integer                        '帳票明細テーブル(1～)
        ' Cursor of the parent chain walk. Its final value, either below 10000 or -1, picks the
        ' category stored in wKei.
        Dim intcou As Integer
        ' Item count read from tex010 of the int001 = -1 row. It stays 0 when that row cannot
        ' supply a number. Only the Case 0 stop of PropertyArray(7) uses it.
        Dim recCount As Integer
        ' Per-item value for modes 0 and 1. It is DBNull until the first non-null field, then
        ' holds either the last value (mode 0) or a running sum (mode 1). As an Object it takes
        ' whatever type the field returns, and + and / on it are resolved at run time.
        Dim Kei As Object
        ' Elements left as Nothing mean "no value yet" and produce a blank cell.
        Dim Q000A_QueryDate() As Object              '月別集計値

        ' Added to 20 to form the tin000 filter of every query below. For example, a value of 3
        ' filters tin000 = 23.
        Dim pintTool As Integer '帳票ツール
        ' Fills the int000 filter of every query, so every row read belongs to this ID.
        Dim plngUID As Integer 'UID
        Dim plngMID As Integer '帳票ID
        ' Filled through CShort, which throws an OverflowException for values outside -32768 to
        ' 32767.
        Dim pintMod As Short   '印刷方向
        ' frm is late-bound, so these members are resolved only at run time.
        pintTool = frm.intTool
        ' Read late-bound, like pintTool. A form object without this member raises an error here,
        ' before any query runs.
        plngUID = frm.lngUID
        plngMID = frm.lngMID
        ' Used as the tin001 filter of the item list queries.
        pintMod = CShort(PropertyArray(101).lngDat)

        ' Rebuilt just before each Open. Every filter value is concatenated into the text as a
        ' number.
        Dim strSQL As String
        ' Name of the data-table column read from each record. It is fixed for the whole call.
        Dim wFieNam As String             '帳票フィールド
        ' Date of the current data record. Assigning a null dat010 to this Date throws, and the
        ' surrounding Catch turns that into a False return.
        Dim Setdate As Date    '設問データ年月日
        ' Denominator for percentage output. It is taken from the row of the item being written
        ' and kept for all of that item's records.
        Dim Setmon010 As Decimal '値
        ' Counts the printable items consumed by a skip loop. It runs from 1 up to lngMinCou + 1,
        ' where the loop stops.
        Dim addincou As Integer
        ' Column offset of a record's month from the window start, scaled by PropertyArray(11).
        ' For example, a window starting in May, a record in July and PropertyArray(11) = 2 give
        ' (0 * 12 + 2) * 2 = 4 columns right of lngCol. It keeps its last value between items, and
        ' the cell clears in the Else branches use that value.
        Dim intGet As Integer       '出力列の移動数
        ' Holds 0 or 1. An item writes only when this value equals PropertyArray(102).
        Dim wKei As Short           '集計区分

        '帳票データ取得SQL
        If lngFie = -1 Then
            ' -1 selects the amount column and also switches the output to a percentage of the
            ' item's mon010 in the Select Case lngFie blocks.
            wFieNam = "mon010"
        Else
            ' The thousands digit of lngFie selects the column prefix, and the rest becomes a
            ' three-digit suffix. For example, 1005 gives "mon005" and 2012 gives "dat012". Only
            ' values 0 to 8999 reach one of the nine prefixes.
            wFieNam = Choose((lngFie \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
        End If


        'ループ変数
        lngCou = 1
        ' Position counters start at 1; lngCou counts printed item positions, not records.
        lngMinCou = lngCou

        ' 1-based month counter for the period scan; it is also the upper bound of
        ' Q000A_QueryDate.
        moveCou = 1


        '開始年月日
        dtm_mom = DateSerial(Year(datSta), Month(datSta), 1)
        'do until  1.開始年月日 が 終了年月日の月末を超える または キャンセルボタンが押された場合
        Do Until dtm_mom > DateSerial(Year(datEnd), Month(datEnd) + 1, 0) Or My.Settings.Q000F_CyuShi = True
            ' PropertyArray(9) and PropertyArray(10) are 1-based month positions counted from
            ' datSta's month, and they mark the first and last month to total. Note the inverted
            ' names: dat_hymEnd receives the first day of the start month, and dat_hymSta the last
            ' day of the latest month reached. For example, datSta in April with (9)=2 and (10)=4
            ' gives a window from May 1 to July 31. The fifth month then sets intKch to -1 and
            ' leaves the loop with moveCou = 5.
            If moveCou < PropertyArray(9).lngDat Then
                '集計開始月まで読み飛ばす
            ElseIf moveCou >= PropertyArray(9).lngDat Then
                ' PropertyArray(10) = 0 means there is no end position. For example, with datSta
                ' in January, PropertyArray(9) = 3 and PropertyArray(10) = 0, January and February
                ' are passed over, and at March both window dates are set, giving a window from
                ' March 1 to March 31.
                If moveCou <= PropertyArray(10).lngDat Or PropertyArray(10).lngDat = 0 Then
                    '集計開始月の場合、年月日を保持
                    If moveCou = PropertyArray(9).lngDat Then dat_hymEnd = dtm_mom
                    '処理用年月日に月末日を設定
                    dat_hymSta = DateSerial(Year(dtm_mom), Month(dtm_mom) + 1, 0)
                    ' A zero end position means a one-month window: the loop stops at the first
                    ' month that reaches the start position, and moveCou is not advanced past it.
                    If PropertyArray(10).lngDat = 0 Then
                        ' The loop is left with moveCou equal to PropertyArray(9), so
                        ' Q000A_QueryDate gets slots 0 up to that position.
                        Exit Do
                    End If
                Else
                    '開始月 ＞ 終了月の場合
                    If PropertyArray(9).lngDat > PropertyArray(10).lngDat Then
                        ' A start position after the end position leaves at the first month that
                        ' reaches it, before either window date is set.
                        Exit Do
                        '開始月 ＜ 終了月の場合
                    Else
                        '∞
                        intKch = -1
                    End If
                    ' Reached only when moveCou has passed the end position. When the scan stops
                    ' at datEnd's month instead, intKch stays unchanged.
                    Exit Do
                End If
            End If
            '年月を加算してループ
            moveCou = moveCou + 1
            ' dtm_mom always holds day 1, so adding a month never overflows into the month after.
            dtm_mom = DateSerial(Year(dtm_mom), Month(dtm_mom) + 1, Day(dtm_mom))
        Loop

        '月別集計用の領域を確保
        ReDim Q000A_QueryDate(moveCou)

        '分類１（設問内訳）のレコード総数を取得（ループ用）
        strSQL = SQL_SELECT_FROM("t_0101") _
               & " WHERE tin000 = " & (pintTool + 20) _
               & " AND int000 = " & plngUID _
               & " AND tin001 = " & pintMod _
               & " AND int001 = -1"
        ' The row with int001 = -1 carries the item count in tex010. recCount stays 0 when the row
        ' is missing, null or not numeric.
        If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            ' Only the first row is read. Any further rows with int001 = -1 are ignored.
            Try
                ' Both flags false means the cursor sits on a row. An empty result leaves recCount
                ' at 0, which no int001 in the item list can equal, because that list holds only
                ' values of 10000 or more.
                If (rsRec(0).BOF = False And rsRec(0).EOF = False) Then
                    If IsDBNull(rsRec(0).Fields("tex010").Value) = False Then
                        ' IsNumeric also accepts numeric text, which is then converted to Integer
                        ' on assignment.
                        If IsNumeric(rsRec(0).Fields("tex010").Value) = True Then
                            recCount = rsRec(0).Fields("tex010").Value
                        End If
                    End If
                End If
            Catch ex As Exception
                'ログ書込み
                Log(1, ex.Message, EventLogEntryType.Error)
                ' The message goes back through the ByRef strException, so the caller sees the
                ' same text that was logged.
                strException = ex.Message
                ' Returning inside Try still runs the Finally that closes rsRec(0).
                Return False
            Finally
                ' Runs both on success and on the early return. Slot 0 is therefore free before
                ' the item list is opened into it below.
                c_Rec.Close(rsRec(0))
            End Try
        Else
            'ログ書込み
            Log(2, c_Rec.Exception, EventLogEntryType.Warning)
            ' A failed open takes its message from the connection class's Exception property and
            ' logs it as a warning, not an error.
            strException = c_Rec.Exception
            ' Returned before the item list query, so no cell has been touched yet.
            Return False
        End If
        '分類１（設問内訳）マスタから内訳を取得し出力順でループ
        strSQL = SQL_SELECT_FROM("t_0101") _
               & " WHERE tin000 = " & (pintTool + 20) _
               & " AND int000 = " & plngUID _
               & " AND tin001 = " & pintMod _
               & " AND int001 >= 10000 ORDER BY int001"
        ' Items are processed in ascending int001 order, which fixes their output order.
        If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            ' One Try spans the whole item loop. Any exception not caught by a closer Try, such as
            ' one from F100OutLeb, a chain query or a cell write, ends up here.
            Try
                ' An empty item list only clears the cell at the starting position.
                If c_Rec.MoveFirst(rsRec(0)) Then
                    ' The cancel flag is checked once per item and again inside the record loops.
                    ' A cancel returns True with the sheet partly filled.
                    Do Until rsRec(0).BOF = True Or rsRec(0).EOF = True Or My.Settings.Q000F_CyuShi = True
                        '内訳（1・・・）取得（ループ用）
                        intTbl = rsRec(0).Fields("int001").Value
                        '前年繰越分けない or 前年繰越分ける
                        Select Case PropertyArray(7).lngDat
                            ' With 0, the loop ends at the item whose int001 equals the stored
                            ' count.
                            Case 0
                                '前年繰越を分けない（内訳総数に達したら終了）
                                If intTbl = recCount Then
                                    ' Leaves the item loop without advancing lngCou or touching
                                    ' intPch. The Finally still closes the list.
                                    Exit Do
                                End If
                            ' With 1, the list is read until EOF, a cancel or a position stop. Any
                            ' value other than 0 behaves the same way.
                            Case 1
                                '前年繰越を分ける
                        End Select
                        '戻り値を初期化
                        intRtn = -1
                        ' A zero level limit prints every item. Otherwise an item prints only when
                        ' the level returned by F100OutLeb is at or below the limit.
                        If PropertyArray(105).lngDat = 0 Then
                            '内訳区分（前年繰越を分けない）
                            wFlgPrn = True
                            '内訳区分（前年繰越を分ける）
                        Else
                            ' A failure here returns at once; the Finally block still closes
                            ' rsRec(0).
                            If F100OutLeb(frm, intTbl, intRtn, strException) = True Then
                                ' For example, with a limit of 2, an item whose level comes back
                                ' as 3 is not printed and does not take a position.
                                If intRtn <= PropertyArray(105).lngDat Then
                                    wFlgPrn = True
                                Else
                                    wFlgPrn = False
                                End If
                            Else
                                ' Returns without logging here. strException holds whatever
                                ' F100OutLeb left in it.
                                Return False
                            End If
                        End If
                        '帳票データ出力判定
                        If wFlgPrn = True Then
                            ' 0 writes each month's last non-null value, 1 writes a running total
                            ' inside the window, and 2 writes per-month sums kept in
                            ' Q000A_QueryDate. Other values write nothing but still advance
                            ' lngCou.
                            Select Case PropertyArray(103).lngDat
                                ' Is < 2 also takes negative values. Only exactly 1 builds a
                                ' running sum, so 0 and negative values both write the last value
                                ' of each month.
                                Case Is < 2
                                    '1.合計（直近期間列に集計）
                                    'If 現在が直近期間の列より前の場合
                                    If lngCou < PropertyArray(2).lngDat Then
                                        '最小数−１を求める（列位置）
                                        lngCou = PropertyArray(2).lngDat - 1
                                        '初期化処理（集計用）
                                        lngMinCou = lngCou
                                        ' Passes over the printable items that come before
                                        ' position PropertyArray(2). With PropertyArray(2) = 3,
                                        ' lngMinCou becomes 2. The current item and the next
                                        ' printable item are consumed here, and lngCou + 1 = 3
                                        ' then prints the third printable item. Non-printable
                                        ' items between them are consumed without being counted.
                                        addincou = 1
                                        '現在処理数 <= 最小処理数の場合
                                        Do Until rsRec(0).BOF = True Or rsRec(0).EOF = True Or addincou > lngMinCou
                                            ' The first record handled here is the item the outer
                                            ' loop has just judged printable, so it is consumed as
                                            ' the first passed item.
                                            intTbl = rsRec(0).Fields("int001").Value
                                            ' Reset so that a level from the previous passed item
                                            ' is never compared.
                                            intRtn = -1
                                            ' With no level limit, every item passed over counts
                                            ' as printable.
                                            If PropertyArray(105).lngDat = 0 Then
                                                addincou = addincou + 1
                                            Else
                                                'Q000F_Leb取得・・・(1.内訳クラス)
                                                If F100OutLeb(frm, intTbl, intRtn, strException) = True Then
                                                    ' Items above the limit are stepped over without
                                                    ' raising addincou. For example, with
                                                    ' PropertyArray(2) = 3, a limit of 1 and items A, B,
                                                    ' C and D at levels 1, 2, 1 and 1, the skip consumes
                                                    ' A, B and C, and D prints at position 3.
                                                    If intRtn <= PropertyArray(105).lngDat Then
                                                        addincou = addincou + 1
                                                    End If
                                                Else
                                                    ' A level lookup failure during the skip ends the
                                                    ' call. The list recordset is closed by the outer
                                                    ' Finally.
                                                    Return False
                                                End If
                                            End If
                                            '次のレコードへ移動
                                            rsRec(0).MoveNext()
                                        Loop
                                    Else
                                        'If 現在が直近期間の列の場合
                                        If lngCou >= PropertyArray(2).lngDat Then
                                            'If 現在が比較年月以前、もしくは比較年月指定なしの場合
                                            If lngCou <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                                                ' Follows the parent chain in t_0100 through int002,
                                                ' taking the first row by int003, until the value
                                                ' drops below 10000. A missing row, or a failed
                                                ' open, ends the chain at -1, which later counts as
                                                ' category 0. strException is set by a failed open
                                                ' even though processing goes on.
                                                intcou = intTbl
                                                ' Entered with intTbl, which is at least 10000
                                                ' because the list holds only such items. Each pass
                                                ' replaces intcou with the int002 of the row found
                                                ' for it.
                                                Do While intcou >= 10000
                                                    '現在繰越細分明細
                                                    strSQL = SQL_SELECT_FROM("t_0100") _
                                                           & " WHERE tin000 = " & (pintTool + 20) _
                                                           & " AND int000 = " & plngUID _
                                                           & " AND int001 = " & intcou _
                                                           & " ORDER BY int003"
                                                    ' Each link opens and closes slot 2 before the next
                                                    ' query reuses it.
                                                    If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            If (rsRec(2).BOF = False And rsRec(2).EOF = False) Then
                                                                ' A DBNull int002 cannot be assigned to this Integer
                                                                ' and throws. The Catch below turns that into a
                                                                ' False return.
                                                                intcou = rsRec(2).Fields("int002").Value
                                                            Else
                                                                ' -1 ends the walk through the check below, because
                                                                ' it is under 10000.
                                                                intcou = -1
                                                            End If
                                                        Catch ex As Exception
                                                            'ログ書込み
                                                            Log(3, ex.Message, EventLogEntryType.Error)
                                                            strException = ex.Message
                                                            Return False
                                                        Finally
                                                            ' Closing here frees slot 2 for the next link and
                                                            ' for the item row lookup that follows the walk.
                                                            c_Rec.Close(rsRec(2))
                                                        End Try
                                                    Else
                                                        'ログ書込み
                                                        Log(4, c_Rec.Exception, EventLogEntryType.Warning)
                                                        ' If the call later returns True, strException may
                                                        ' still hold this message.
                                                        strException = c_Rec.Exception
                                                        ' -1 ends the walk at once and leads to category 0.
                                                        intcou = -1
                                                    End If
                                                    If intcou < 10000 Then
                                                        Exit Do
                                                    End If
                                                Loop
                                                '集計区分を判定
                                                Select Case intcou
                                                    ' Only 20 maps to category 1. Every other end value
                                                    ' of the chain, including -1, maps to category 0.
                                                    Case 10, 30
                                                        ' For example, a chain ending at 20 gives category 1
                                                        ' and prints only when PropertyArray(102) is 1. A
                                                        ' chain ending at 10 prints only when it is 0.
                                                        wKei = 0
                                                    Case 20
                                                        wKei = 1
                                                    Case Else
                                                        wKei = 0
                                                End Select
                                                ' Items outside the selected category write nothing,
                                                ' but the row or column below still advances, so
                                                ' their line is left as it was.
                                                If PropertyArray(102).lngDat = wKei Then
                                                    ' Reset before the item's own row is read.
                                                    wMon = DBNull.Value
                                                    ' The item's own row is looked up with intMod, while
                                                    ' the item list above was filtered with pintMod
                                                    ' taken from PropertyArray(101).
                                                    strSQL = SQL_SELECT_FROM("t_0101") _
                                                           & " WHERE tin000 = " & (pintTool + 20) _
                                                           & " AND int000 = " & plngUID _
                                                           & " AND tin001 = " & intMod _
                                                           & " AND int001 = " & intTbl
                                                    ' Slot 2 now holds the item row and stays open for
                                                    ' the whole data read in slot 1. When sin010 is not
                                                    ' True and the level differs from the limit, no
                                                    ' record is read and no cell of this item is
                                                    ' written.
                                                    If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        ' An error from the sin010 test, or from code
                                                        ' between the inner Try blocks, lands in this Catch.
                                                        Try
                                                            ' When cancelled, or when the item row is missing,
                                                            ' the cell at the current offset is cleared instead.
                                                            If (rsRec(2).BOF = False And rsRec(2).EOF = False) And My.Settings.Q000F_CyuShi = False Then
                                                                'If 内訳４（掛算）が１の値、もしくは内訳の戻り値が指定値の場合
                                                                If rsRec(2).Fields("sin010").Value = True Or intRtn = PropertyArray(105).lngDat Then
                                                                    ' The total restarts for each item. Across months it
                                                                    ' is never reset, so mode 1 accumulates over the
                                                                    ' whole window.
                                                                    Kei = DBNull.Value
                                                                    'レコードセットから値を取得
                                                                    If IsDBNull(rsRec(2).Fields("mon010").Value) = False Then
                                                                        ' The item's mon010 is the denominator of the
                                                                        ' percentage. A null counts as 0, which makes every
                                                                        ' percentage cell 0.
                                                                        Setmon010 = CDec(rsRec(2).Fields("mon010").Value)
                                                                    Else
                                                                        ' With a zero denominator, the Case -1 branch writes
                                                                        ' 0 instead of dividing.
                                                                        Setmon010 = 0
                                                                    End If
                                                                    ' The data table name is "t_" plus lngTbl in four
                                                                    ' digits, for example 25 gives "t_0025". Records are
                                                                    ' read in date order, which the running total and
                                                                    ' "last value wins" depend on.
                                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                                                           & " WHERE tin000 = " & (pintTool + 20) _
                                                                           & " AND int000 = " & plngUID _
                                                                           & " AND tin001 = " & intMod _
                                                                           & " AND int002 = " & intTbl _
                                                                           & " ORDER BY dat010"
                                                                    ' Opens all of the item's records regardless of
                                                                    ' date. The window is applied record by record in
                                                                    ' the loop.
                                                                    If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                        ' Its Finally closes slot 1 before slot 2 is closed
                                                                        ' by the enclosing Finally.
                                                                        Try
                                                                            '最初レコードへ移動
                                                                            If c_Rec.MoveFirst(rsRec(1)) Then
                                                                                ' Only EOF is checked, because MoveFirst has already
                                                                                ' confirmed the recordset is not empty.
                                                                                Do Until rsRec(1).EOF = True Or My.Settings.Q000F_CyuShi = True
                                                                                    ' Only the date part is compared below, so a record
                                                                                    ' at any time of day on dat_hymSta still falls
                                                                                    ' inside the window.
                                                                                    Setdate = rsRec(1).Fields("dat010").Value
                                                                                    'if 設定年月 ≦ 集計終了年月 かつ 設定年月 ≧ 集計開始年月 の場合
                                                                                    If Setdate.Date <= dat_hymSta.Date And Setdate.Date >= dat_hymEnd.Date Then
                                                                                        ' The mode is tested again for each record. Mode 0
                                                                                        ' and negative values take the Else branch.
                                                                                        If PropertyArray(103).lngDat = 1 Then
                                                                                            '合計を求める
                                                                                            If IsDBNull(rsRec(1).Fields(wFieNam).Value) = False Then
                                                                                                ' The first non-null value replaces DBNull instead
                                                                                                ' of being added to it.
                                                                                                If IsDBNull(Kei) = False Then
                                                                                                    Kei = Kei + rsRec(1).Fields(wFieNam).Value
                                                                                                Else
                                                                                                    Kei = rsRec(1).Fields(wFieNam).Value
                                                                                                End If
                                                                                            End If
                                                                                        Else
                                                                                            '当月分を求める
                                                                                            If IsDBNull(rsRec(1).Fields(wFieNam).Value) = False Then
                                                                                                ' A null value leaves Kei unchanged, so the cell
                                                                                                ' repeats the last non-null value seen for this
                                                                                                ' item, which may come from an earlier month.
                                                                                                Kei = rsRec(1).Fields(wFieNam).Value
                                                                                            End If
                                                                                        End If

                                                                                        '処理月－集計開始月
                                                                                        intGet = ((Year(Setdate) - Year(dat_hymEnd)) * 12 + (Month(Setdate) - Month(dat_hymEnd))) * PropertyArray(11).lngDat
                                                                                        Select Case lngFie
                                                                                            '帳票出力処理
                                                                                            Case -1
                                                                                                ' A DBNull Kei means that no non-null value has been
                                                                                                ' seen for this item yet, either inside or before
                                                                                                ' the window.
                                                                                                If IsDBNull(Kei) = False Then
                                                                                                    '集計処理
                                                                                                    If Setmon010 = 0 Then
                                                                                                        ' A zero denominator writes 0, not a blank.
                                                                                                        wMon = 0
                                                                                                    Else
                                                                                                        ' A percentage rounded to one decimal, with halves
                                                                                                        ' going up. For example, 37 of 120 gives 0.308333 *
                                                                                                        ' 1000 = 308.33, plus 0.5 truncates to 308, which is
                                                                                                        ' 30.8.
                                                                                                        wMon = Int((Kei / Setmon010) * 100 * 10 + 0.5) / 10
                                                                                                    End If
                                                                                                    ' wMon stays DBNull until a value is computed.
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = wMon
                                                                                                Else
                                                                                                    ' Writing an empty string clears the cell instead of
                                                                                                    ' writing 0.
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = ""
                                                                                                End If
                                                                                            ' Every other field code writes Kei itself, in the
                                                                                            ' type the field returned.
                                                                                            Case Else
                                                                                                If IsDBNull(Kei) = False Then
                                                                                                    wMon = Kei
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = wMon
                                                                                                Else
                                                                                                    'データなし
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = ""
                                                                                                End If
                                                                                        End Select
                                                                                    Else
                                                                                        '期間外の合計を求める
                                                                                        If PropertyArray(103).lngDat = 1 Then
                                                                                            ' Only mode 1 keeps values from outside the window.
                                                                                            ' For example, records on March 10 with 10 and May 3
                                                                                            ' with 5, and a window starting in May, give 15 in
                                                                                            ' the May column in mode 1 but 5 in mode 0. Records
                                                                                            ' after the window still add to Kei, but no cell is
                                                                                            ' written for them.
                                                                                            If IsDBNull(rsRec(1).Fields(wFieNam).Value) = False Then
                                                                                                If IsDBNull(Kei) = False Then
                                                                                                    Kei = Kei + rsRec(1).Fields(wFieNam).Value
                                                                                                Else
                                                                                                    Kei = rsRec(1).Fields(wFieNam).Value
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                    '次レコードへ移動
                                                                                    rsRec(1).MoveNext()
                                                                                Loop
                                                                            End If
                                                                        Catch ex As Exception
                                                                            'ログ書込み
                                                                            Log(5, ex.Message, EventLogEntryType.Error)
                                                                            strException = ex.Message
                                                                            ' Cells already written for earlier months of this
                                                                            ' item stay on the sheet.
                                                                            Return False
                                                                        Finally
                                                                            'レコードセットクローズ
                                                                            c_Rec.Close(rsRec(1))
                                                                        End Try
                                                                    Else
                                                                        'ログ書込み
                                                                        Log(6, c_Rec.Exception, EventLogEntryType.Warning)
                                                                        strException = c_Rec.Exception
                                                                        ' Slot 2 is still open here. It is closed by the
                                                                        ' Finally of the item row Try before the return
                                                                        ' completes.
                                                                        Return False
                                                                    End If
                                                                End If
                                                            Else
                                                                ' intGet still holds the offset of the last record
                                                                ' processed, or 0 before any record, so the cleared
                                                                ' cell lies that far right of lngCol.
                                                                wSheetExcel.Cells(lngRow, lngCol + intGet).Value = ""
                                                            End If
                                                        Catch ex As Exception
                                                            'ログ書込み
                                                            Log(7, ex.Message, EventLogEntryType.Error)
                                                            strException = ex.Message
                                                            Return False
                                                        Finally
                                                            ' Runs after the inner Finally has closed slot 1, so
                                                            ' both slots are free before the position advances.
                                                            c_Rec.Close(rsRec(2))
                                                        End Try
                                                    Else
                                                        'ログ書込み
                                                        Log(8, c_Rec.Exception, EventLogEntryType.Warning)
                                                        strException = c_Rec.Exception
                                                        ' Unlike a failed chain link, a failed item row open
                                                        ' ends the call.
                                                        Return False
                                                    End If
                                                End If

                                                '印刷方向による行・列の移動
                                                Select Case PropertyArray(1).lngDat
                                                    ' Orientation 0 moves the next item down by
                                                    ' PropertyArray(4) rows. For example, a step of 2
                                                    ' moves from row 5 to row 7.
                                                    Case 0
                                                        lngRow = lngRow + PropertyArray(4).lngDat
                                                    ' Orientation 1 moves it right by that many columns.
                                                    ' Any other value moves nothing, so later items
                                                    ' write over the same cells.
                                                    Case 1
                                                        lngCol = lngCol + PropertyArray(4).lngDat
                                                End Select
                                                ' A zero last position writes one item only and then
                                                ' stops the whole item loop.
                                                If PropertyArray(3).lngDat = 0 Then
                                                    ' lngCou is not advanced, and intPch stays
                                                    ' unchanged.
                                                    Exit Do
                                                End If
                                                '次のレコードへ移動
                                                rsRec(0).MoveNext()
                                            Else
                                                '直近期間 ＞ 比較年月の場合
                                                If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                                                    ' A first position after the last one ends the loop
                                                    ' at the first item that reaches the first position.
                                                    ' intPch is left as it was.
                                                    Exit Do
                                                    '直近期間 ＜ 比較年月の場合
                                                Else
                                                    '∞
                                                    intPch = -1
                                                End If
                                                ' Reached when lngCou has passed PropertyArray(3).
                                                ' intPch is set to -1 only when the two positions
                                                ' are in order, which tells the caller through ByRef
                                                ' that an item remained beyond the last position.
                                                Exit Do
                                            End If
                                        End If
                                    End If
                                    ' Only printable items reach here, so skipped items do not
                                    ' take a position.
                                    lngCou = lngCou + 1
                                ' Mode 2 writes month sums from Q000A_QueryDate. That array is
                                ' shared by every item read in this call and is never reset.
                                Case 2
                                    '2.現在から過去nヶ月分
                                    'If 現在が直近期間の列より前の場合
                                    If lngCou < PropertyArray(2).lngDat Then
                                        '最小数−１を求める
                                        lngCou = PropertyArray(2).lngDat - 1
                                        '初期化処理（集計用）
                                        lngMinCou = lngCou
                                        ' Same skip as in mode 1, except that the skipped items'
                                        ' records are also added into the month sums and written
                                        ' at the current position.
                                        addincou = 1
                                        ' Unlike the mode 1 skip, each printable item passed over
                                        ' here has its records read and written. Each such item
                                        ' costs one chain walk, one row lookup and one data read.
                                        Do Until rsRec(0).BOF = True Or rsRec(0).EOF = True Or addincou > lngMinCou
                                            intTbl = rsRec(0).Fields("int001").Value
                                            ' Uses its own level variable so that intRtn from the
                                            ' outer check is not overwritten.
                                            intRtn2 = -1
                                            ' With no level limit, every passed item is printable
                                            ' and its intRtn2 stays -1.
                                            If PropertyArray(105).lngDat = 0 Then
                                                wFlgPrn = True
                                                addincou = addincou + 1
                                            Else
                                                'Q000F_Leb取得・・・(1.内訳クラス)
                                                If F100OutLeb(frm, intTbl, intRtn2, strException) = True Then
                                                    If intRtn2 <= PropertyArray(105).lngDat Then
                                                        wFlgPrn = True    '帳票データ出力フラグをONに設定
                                                        addincou = addincou + 1
                                                    Else
                                                        ' A non-printable item is stepped over without
                                                        ' reading its records, and it adds nothing to the
                                                        ' month sums.
                                                        wFlgPrn = False
                                                    End If
                                                Else
                                                    ' A level lookup failure ends the call, with the
                                                    ' month sums left as they are.
                                                    Return False
                                                End If
                                            End If
                                            If wFlgPrn = True Then
                                                ' The same parent chain walk as for a printed item,
                                                ' done here for the item being passed over.
                                                intcou = intTbl
                                                Do While intcou >= 10000
                                                    '現在繰越細分明細
                                                    strSQL = SQL_SELECT_FROM("t_0100") _
                                                           & " WHERE tin000 = " & (pintTool + 20) _
                                                           & " AND int000 = " & plngUID _
                                                           & " AND int001 = " & intcou _
                                                           & " ORDER BY int003"
                                                    ' Slot 2 is used here while slot 0 still holds the
                                                    ' item list that the skip loop is moving through.
                                                    If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            If (rsRec(2).BOF = False And rsRec(2).EOF = False) Then
                                                                ' The int002 of the first row by int003 becomes the
                                                                ' next link.
                                                                intcou = rsRec(2).Fields("int002").Value
                                                            Else
                                                                intcou = -1
                                                            End If
                                                        Catch ex As Exception
                                                            'ログ書込み
                                                            Log(9, ex.Message, EventLogEntryType.Error)
                                                            strException = ex.Message
                                                            Return False
                                                        Finally
                                                            c_Rec.Close(rsRec(2))
                                                        End Try
                                                    Else
                                                        'ログ書込み
                                                        Log(10, c_Rec.Exception, EventLogEntryType.Warning)
                                                        ' The failure is kept in strException, but the item
                                                        ' is still handled, as category 0.
                                                        strException = c_Rec.Exception
                                                        intcou = -1
                                                    End If
                                                    If intcou < 10000 Then
                                                        Exit Do
                                                    End If
                                                Loop
                                                '集計区分を判定
                                                Select Case intcou
                                                    ' The same mapping as in mode 1: only 20 gives
                                                    ' category 1.
                                                    Case 10, 30
                                                        wKei = 0
                                                    Case 20
                                                        wKei = 1
                                                    Case Else
                                                        wKei = 0
                                                End Select
                                                ' A passed item outside the selected category adds
                                                ' nothing to the month sums.
                                                If PropertyArray(102).lngDat = wKei Then
                                                    ' Looked up with intMod, like the rows of printed
                                                    ' items, not with pintMod.
                                                    strSQL = SQL_SELECT_FROM("t_0101") _
                                                           & " WHERE tin000 = " & (pintTool + 20) _
                                                           & " AND int000 = " & plngUID _
                                                           & " AND tin001 = " & intMod _
                                                           & " AND int001 = " & intTbl
                                                    If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            ' A cancel, or a missing item row, clears one cell
                                                            ' instead of reading the passed item's records.
                                                            If (rsRec(2).BOF = False And rsRec(2).EOF = False) And My.Settings.Q000F_CyuShi = False Then
                                                                ' Uses the level of the item being passed over, not
                                                                ' the outer one.
                                                                If rsRec(2).Fields("sin010").Value = True Or intRtn2 = PropertyArray(105).lngDat Then
                                                                    'レコードセットから値を取得
                                                                    If IsDBNull(rsRec(2).Fields("mon010").Value) = False Then
                                                                        ' The denominator comes from each passed item's own
                                                                        ' row, so percentages written during the skip divide
                                                                        ' sums that include earlier items by this item's
                                                                        ' mon010.
                                                                        Setmon010 = CDec(rsRec(2).Fields("mon010").Value)
                                                                    Else
                                                                        Setmon010 = 0
                                                                    End If
                                                                    ' The same data table and date order as in mode 1.
                                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                                                           & " WHERE tin000 = " & (pintTool + 20) _
                                                                           & " AND int000 = " & plngUID _
                                                                           & " AND tin001 = " & intMod _
                                                                           & " AND int002 = " & intTbl _
                                                                           & " ORDER BY dat010"
                                                                    If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                        Try
                                                                            '最初レコードへ移動
                                                                            If c_Rec.MoveFirst(rsRec(1)) Then
                                                                                ' Only EOF and a cancel stop the record loop, as in
                                                                                ' mode 1.
                                                                                Do Until rsRec(1).EOF = True Or My.Settings.Q000F_CyuShi = True
                                                                                    Setdate = rsRec(1).Fields("dat010").Value
                                                                                    '開始年月からの月数
                                                                                    moveCou = CInt(DateDiff(DateInterval.Month, datSta, Setdate))
                                                                                    ' The same inclusive day window as in mode 1, with
                                                                                    ' both bounds taken from the period scan.
                                                                                    If Setdate.Date <= dat_hymSta.Date And Setdate.Date >= dat_hymEnd.Date Then
                                                                                        ' A null field adds nothing, but the cell below is
                                                                                        ' still written from the slot.
                                                                                        If IsDBNull(rsRec(1).Fields(wFieNam).Value) = False Then
                                                                                            ' IsNothing tells an untouched slot apart from one
                                                                                            ' that already holds a value, including 0.
                                                                                            If IsNothing(Q000A_QueryDate(moveCou)) = False Then
                                                                                                ' Adds into the slot for the record's month, so
                                                                                                ' several records in one month are summed.
                                                                                                Q000A_QueryDate(moveCou) = Q000A_QueryDate(moveCou) + rsRec(1).Fields(wFieNam).Value
                                                                                            Else
                                                                                                Q000A_QueryDate(moveCou) = rsRec(1).Fields(wFieNam).Value
                                                                                            End If
                                                                                        End If
                                                                                        '処理月－集計開始月
                                                                                        intGet = ((Year(Setdate) - Year(dat_hymEnd)) * 12 + (Month(Setdate) - Month(dat_hymEnd))) * PropertyArray(11).lngDat
                                                                                        Select Case lngFie
                                                                                            '帳票出力処理
                                                                                            Case -1
                                                                                                ' A slot that is still Nothing writes a blank, so a
                                                                                                ' month holding only null values stays empty.
                                                                                                If IsNothing(Q000A_QueryDate(moveCou)) = False Then
                                                                                                    '集計処理
                                                                                                    If Setmon010 = 0 Then
                                                                                                        wMon = 0
                                                                                                    Else
                                                                                                        ' Same one-decimal rounding as mode 1, applied to
                                                                                                        ' the running month sum.
                                                                                                        wMon = Int((Q000A_QueryDate(moveCou) / Setmon010) * 100 * 10 + 0.5) / 10
                                                                                                    End If
                                                                                                    ' Written into the row of the current position,
                                                                                                    ' which the skip never advances, so the printed item
                                                                                                    ' after the skip writes over these same cells.
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = wMon
                                                                                                Else
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = ""
                                                                                                End If
                                                                                            ' Other field codes write the month sum itself.
                                                                                            Case Else
                                                                                                If IsNothing(Q000A_QueryDate(moveCou)) = False Then
                                                                                                    wMon = Q000A_QueryDate(moveCou)
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = wMon
                                                                                                Else
                                                                                                    'データなし
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = ""
                                                                                                End If
                                                                                        End Select
                                                                                    Else
                                                                                        ' Records outside the window are added to their
                                                                                        ' month slot when the scanned period has one, but
                                                                                        ' they are not written.
                                                                                        If IsDBNull(rsRec(1).Fields(wFieNam).Value) = False And moveCou >= 0 And moveCou <= UBound(Q000A_QueryDate) Then
                                                                                            ' For example, with datSta in January and a window
                                                                                            ' from March to April, the array has slots 0 to 5. A
                                                                                            ' record in January goes into slot 0 and one in May
                                                                                            ' into slot 4. Both are summed but never written.
                                                                                            If IsNothing(Q000A_QueryDate(moveCou)) = False Then
                                                                                                Q000A_QueryDate(moveCou) = Q000A_QueryDate(moveCou) + rsRec(1).Fields(wFieNam).Value
                                                                                            Else
                                                                                                Q000A_QueryDate(moveCou) = rsRec(1).Fields(wFieNam).Value
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                    '次レコードへ移動
                                                                                    rsRec(1).MoveNext()
                                                                                Loop
                                                                            End If
                                                                        Catch ex As Exception
                                                                            'ログ書込み
                                                                            Log(11, ex.Message, EventLogEntryType.Error)
                                                                            strException = ex.Message
                                                                            Return False
                                                                        Finally
                                                                            'レコードセットクローズ
                                                                            c_Rec.Close(rsRec(1))
                                                                        End Try
                                                                    Else
                                                                        'ログ書込み
                                                                        Log(12, c_Rec.Exception, EventLogEntryType.Warning)
                                                                        strException = c_Rec.Exception
                                                                        Return False
                                                                    End If
                                                                End If
                                                            Else
                                                                ' Clears the cell at lngCol plus the last intGet, in
                                                                ' the row of the current position.
                                                                wSheetExcel.Cells(lngRow, lngCol + intGet).Value = ""
                                                            End If
                                                        Catch ex As Exception
                                                            'ログ書込み
                                                            Log(13, ex.Message, EventLogEntryType.Error)
                                                            strException = ex.Message
                                                            Return False
                                                        Finally
                                                            c_Rec.Close(rsRec(2))
                                                        End Try
                                                    Else
                                                        'ログ書込み
                                                        Log(14, c_Rec.Exception, EventLogEntryType.Warning)
                                                        strException = c_Rec.Exception
                                                        ' Ends the call with the month sums and the sheet
                                                        ' left as they are.
                                                        Return False
                                                    End If
                                                End If
                                            End If
                                            '次のレコードへ移動
                                            rsRec(0).MoveNext()
                                        Loop
                                    Else
                                        'If 現在が直近期間の列の場合
                                        If lngCou >= PropertyArray(2).lngDat Then
                                            'If 現在が比較年月以前、もしくは比較年月指定なしの場合
                                            If lngCou <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                                                ' Same parent chain walk as in mode 1; it ends below
                                                ' 10000 or at -1.
                                                intcou = intTbl
                                                ' The walk for the printed item itself, run after
                                                ' any skip has finished.
                                                Do While intcou >= 10000
                                                    '現在繰越細分明細
                                                    strSQL = SQL_SELECT_FROM("t_0100") _
                                                           & " WHERE tin000 = " & (pintTool + 20) _
                                                           & " AND int000 = " & plngUID _
                                                           & " AND int001 = " & intcou _
                                                           & " ORDER BY int003"
                                                    If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            If (rsRec(2).BOF = False And rsRec(2).EOF = False) Then
                                                                intcou = rsRec(2).Fields("int002").Value
                                                            Else
                                                                intcou = -1
                                                            End If
                                                        Catch ex As Exception
                                                            'ログ書込み
                                                            Log(15, ex.Message, EventLogEntryType.Error)
                                                            strException = ex.Message
                                                            Return False
                                                        Finally
                                                            c_Rec.Close(rsRec(2))
                                                        End Try
                                                    Else
                                                        'ログ書込み
                                                        Log(16, c_Rec.Exception, EventLogEntryType.Warning)
                                                        strException = c_Rec.Exception
                                                        ' A failed open still lets the item print, as
                                                        ' category 0.
                                                        intcou = -1
                                                    End If
                                                    If intcou < 10000 Then
                                                        Exit Do
                                                    End If
                                                Loop
                                                '集計区分を判定
                                                Select Case intcou
                                                    Case 10, 30
                                                        wKei = 0
                                                    Case 20
                                                        wKei = 1
                                                    Case Else
                                                        wKei = 0
                                                End Select
                                                ' Only items in the selected category add to the
                                                ' month sums here. The skip loop applies the same
                                                ' filter to the items it passes over.
                                                If PropertyArray(102).lngDat = wKei Then
                                                    ' Reset before the printed item's row is read.
                                                    wMon = DBNull.Value
                                                    strSQL = SQL_SELECT_FROM("t_0101") _
                                                           & " WHERE tin000 = " & (pintTool + 20) _
                                                           & " AND int000 = " & plngUID _
                                                           & " AND tin001 = " & intMod _
                                                           & " AND int001 = " & intTbl
                                                    If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            ' A cancel raised between items is seen here, and it
                                                            ' clears the cell instead of reading records.
                                                            If (rsRec(2).BOF = False And rsRec(2).EOF = False) And My.Settings.Q000F_CyuShi = False Then
                                                                ' Uses intRtn from the outer printable check, which
                                                                ' was set for this same item.
                                                                If rsRec(2).Fields("sin010").Value = True Or intRtn = PropertyArray(105).lngDat Then
                                                                    'レコードセットから値を取得
                                                                    If IsDBNull(rsRec(2).Fields("mon010").Value) = False Then
                                                                        ' This item's mon010 divides the month sums, which
                                                                        ' may also hold the values of items passed over
                                                                        ' earlier.
                                                                        Setmon010 = CDec(rsRec(2).Fields("mon010").Value)
                                                                    Else
                                                                        Setmon010 = 0
                                                                    End If
                                                                    ' The same per-item record query as in the skip, now
                                                                    ' for the printed item.
                                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                                                           & " WHERE tin000 = " & (pintTool + 20) _
                                                                           & " AND int000 = " & plngUID _
                                                                           & " AND tin001 = " & intMod _
                                                                           & " AND int002 = " & intTbl _
                                                                           & " ORDER BY dat010"
                                                                    If c_Rec.Open(My.Settings.ADODB_ConnectionClass, rsRec(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                        Try
                                                                            '最初レコードへ移動
                                                                            If c_Rec.MoveFirst(rsRec(1)) Then
                                                                                ' Each record rewrites its month cell, so the last
                                                                                ' record of a month leaves the final sum.
                                                                                Do Until rsRec(1).EOF = True Or My.Settings.Q000F_CyuShi = True
                                                                                    Setdate = rsRec(1).Fields("dat010").Value
                                                                                    '開始年月からの月数
                                                                                    moveCou = CInt(DateDiff(DateInterval.Month, datSta, Setdate))
                                                                                    If Setdate.Date <= dat_hymSta.Date And Setdate.Date >= dat_hymEnd.Date Then
                                                                                        If IsDBNull(rsRec(1).Fields(wFieNam).Value) = False Then
                                                                                            ' After a skip, the slot may already hold the passed
                                                                                            ' items' values for this month, and this item's
                                                                                            ' values are added on top.
                                                                                            If IsNothing(Q000A_QueryDate(moveCou)) = False Then
                                                                                                Q000A_QueryDate(moveCou) = Q000A_QueryDate(moveCou) + rsRec(1).Fields(wFieNam).Value
                                                                                            Else
                                                                                                Q000A_QueryDate(moveCou) = rsRec(1).Fields(wFieNam).Value
                                                                                            End If
                                                                                        End If
                                                                                        '処理月－集計開始月
                                                                                        intGet = ((Year(Setdate) - Year(dat_hymEnd)) * 12 + (Month(Setdate) - Month(dat_hymEnd))) * PropertyArray(11).lngDat
                                                                                        Select Case lngFie
                                                                                            '帳票出力処理
                                                                                            Case -1
                                                                                                If IsNothing(Q000A_QueryDate(moveCou)) = False Then
                                                                                                    '集計処理
                                                                                                    If Setmon010 = 0 Then
                                                                                                        wMon = 0
                                                                                                    Else
                                                                                                        ' For example, a month sum of 45 against mon010 =
                                                                                                        ' 200 gives 0.225 * 1000 = 225, plus 0.5 is 225.5,
                                                                                                        ' which truncates to 225 and is written as 22.5.
                                                                                                        wMon = Int((Q000A_QueryDate(moveCou) / Setmon010) * 100 * 10 + 0.5) / 10
                                                                                                    End If
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = wMon
                                                                                                Else
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = ""
                                                                                                End If
                                                                                            Case Else
                                                                                                If IsNothing(Q000A_QueryDate(moveCou)) = False Then
                                                                                                    ' The accumulated slot value is written unchanged.
                                                                                                    wMon = Q000A_QueryDate(moveCou)
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = wMon
                                                                                                Else
                                                                                                    'データなし
                                                                                                    wSheetExcel.Cells(lngRow, lngCol + intGet).Value = ""
                                                                                                End If
                                                                                        End Select
                                                                                    Else
                                                                                        ' The range test drops months outside 0 to UBound
                                                                                        ' instead of indexing past the array.
                                                                                        If IsDBNull(rsRec(1).Fields(wFieNam).Value) = False And moveCou >= 0 And moveCou <= UBound(Q000A_QueryDate) Then
                                                                                            If IsNothing(Q000A_QueryDate(moveCou)) = False Then
                                                                                                Q000A_QueryDate(moveCou) = Q000A_QueryDate(moveCou) + rsRec(1).Fields(wFieNam).Value
                                                                                            Else
                                                                                                Q000A_QueryDate(moveCou) = rsRec(1).Fields(wFieNam).Value
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                    '次レコードへ移動
                                                                                    rsRec(1).MoveNext()
                                                                                Loop
                                                                            End If
                                                                        Catch ex As Exception
                                                                            'ログ書込み
                                                                            Log(17, ex.Message, EventLogEntryType.Error)
                                                                            strException = ex.Message
                                                                            Return False
                                                                        Finally
                                                                            'レコードセットクローズ
                                                                            c_Rec.Close(rsRec(1))
                                                                        End Try
                                                                    Else
                                                                        'ログ書込み
                                                                        Log(18, c_Rec.Exception, EventLogEntryType.Warning)
                                                                        strException = c_Rec.Exception
                                                                        Return False
                                                                    End If
                                                                End If
                                                            Else
                                                                ' Clears at lngCol plus the last intGet, in the row
                                                                ' of this item's position.
                                                                wSheetExcel.Cells(lngRow, lngCol + intGet).Value = ""
                                                            End If
                                                        Catch ex As Exception
                                                            'ログ書込み
                                                            Log(19, ex.Message, EventLogEntryType.Error)
                                                            strException = ex.Message
                                                            Return False
                                                        Finally
                                                            c_Rec.Close(rsRec(2))
                                                        End Try
                                                    Else
                                                        'ログ書込み
                                                        Log(20, c_Rec.Exception, EventLogEntryType.Warning)
                                                        strException = c_Rec.Exception
                                                        ' Ends the call before the position moves, so lngRow
                                                        ' and lngCol still point at this item.
                                                        Return False
                                                    End If
                                                End If

                                                '印刷方向による行・列の移動
                                                Select Case PropertyArray(1).lngDat
                                                    ' Mode 2 moves in the same way as mode 1, by
                                                    ' PropertyArray(4) in the chosen direction.
                                                    Case 0
                                                        lngRow = lngRow + PropertyArray(4).lngDat
                                                    Case 1
                                                        lngCol = lngCol + PropertyArray(4).lngDat
                                                End Select
                                                ' As in mode 1, a zero last position stops after one
                                                ' printed item.
                                                If PropertyArray(3).lngDat = 0 Then
                                                    Exit Do
                                                End If
                                                '次のレコードへ移動
                                                rsRec(0).MoveNext()
                                            Else
                                                '直近期間 ＞ 比較年月の場合
                                                If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                                                    ' As in mode 1, the first position lies after the
                                                    ' last one, and intPch is left unchanged.
                                                    Exit Do
                                                    '直近期間 ＜ 比較年月の場合
                                                Else
                                                    '∞
                                                    intPch = -1
                                                End If
                                                ' The same end as in mode 1. intPch becomes -1 only
                                                ' when the positions are in order.
                                                Exit Do
                                            End If
                                        End If
                                    End If
                                    ' Counts only printed positions, exactly as in mode 1.
                                    lngCou = lngCou + 1
                            End Select
                        Else
                            '次のレコードへ移動
                            rsRec(0).MoveNext()
                        End If
                    Loop
                Else
                    'データなし
                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                End If
            Catch ex As Exception
                'ログ書込み
                Log(21, ex.Message, EventLogEntryType.Error)
                ' Any error inside the item loop ends the whole method with False. Cells already
                ' written stay on the sheet.
                strException = ex.Message
                ' lngRow, lngCol and lngCou keep the values they had when the failure occurred,
                ' and the caller sees them through ByRef.
                Return False
            Finally
                'レコードセットクローズ
                c_Rec.Close(rsRec(0))
            End Try
            'ADODB.Recordset取得失敗
        Else
            'ログ書込み
            Log(22, c_Rec.Exception, EventLogEntryType.Warning)
            ' Returned when the item list cannot be opened; nothing has been written yet.
            strException = c_Rec.Exception
            Return False
        End If

        '正常終了
        Return True

    End Function
End Module
