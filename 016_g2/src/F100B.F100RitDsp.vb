' Sets up the display of one F100F form from the database and from its date range. F100RitDsp
' reads a digit setting from t_0101 for the form's tool and user. It applies that setting as
' decimal places to columns bound to rea010, rea110 and rea112 in three spreads and stores it in
' frm.intKet, which F100ToolTip later uses to format a row's rate in the hover text. F100KouKubGet
' walks t_0012 rows for the tool, user and lngMID, calls Pro_Get for each one, and folds values
' from the shared PropertyArray into a Short selection. F100Col lays out FpSpread4's two header
' rows as a calendar with one day per column. Both database routines close their recordset in
' Finally and log failures, returning False or 0.
Imports Microsoft.VisualBasic.Compatibility

Partial Module F100B
    ''' <summary>
    ''' Returns False only when the query cannot be opened or an exception is raised while applying
    ''' the setting. An empty result returns True and leaves frm.intKet and every column format
    ''' unchanged.
    ''' </summary>
    Public Function F100RitDsp(ByRef frm As F100F) As Boolean
        Dim ADODB_Prc As New ADODB_Processing.Recordset
        Dim Cell As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim sKet As Short
        Dim Rs(0) As ADODB.Recordset
        Dim COL As FarPoint.Win.Spread.Column
        Dim strItem As String
        Dim strSQL As String

        ' tin000 is keyed by the tool number offset by 20, so intTool 1 matches tin000 = 21. Only
        ' the first row matching the fixed tin001 = 0 and int001 = -1 is read below.
        strSQL = ModuB.SQL_SELECT_FROM("t_0101") & _
                   " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                   " AND int000 = " & CStr(frm.lngUID) & _
                   " AND tin001 = 0 AND int001 = -1"

        If ADODB_Prc.Open(My.Settings.ADODB_ConnectionClass, Rs(0), _
                          strSQL) Then
            Try
                With Rs(0)
                    If Not .BOF And Not .EOF Then
                        ' sin020 drives every DecimalPlaces rule below and is kept on the form for
                        ' F100ToolTip, whose format table maps the same value the same way.
                        sKet = .Fields("sin020").Value
                        frm.intKet = sKet

                        '面積
                        strItem = "rea010"
                        ' Cell is reassigned to the column's own cell type, so the DecimalPlaces
                        ' change lands on the type the column already uses. A column whose type is
                        ' not a NumberCellType makes this assignment raise, and the Catch returns
                        ' False.
                        For Each COL In frm.FpSpread1.Sheets(0).Columns
                            If (COL.DataField = strItem) Then
                                Cell = COL.CellType

                                ' 0 means the default of two decimals. Any other value n gives n -
                                ' 1 places, so sin020 = 1 shows whole numbers and sin020 = 4 shows
                                ' three decimals.
                                If sKet = 0 Then
                                    Cell.DecimalPlaces = 2
                                Else
                                    Cell.DecimalPlaces = sKet - 1
                                End If

                                ' Exit For stops at the first column bound to the field, so a
                                ' later column with the same DataField keeps its old format.
                                Exit For
                            End If
                        Next COL

                        ' The same rule is repeated for rea010 on FpSpread3 and FpSpread5 and for
                        ' rea110 and rea112 on FpSpread3, so all five columns share one decimal
                        ' setting.
                        strItem = "rea010"
                        For Each COL In frm.FpSpread3.Sheets(0).Columns
                            If (COL.DataField = strItem) Then
                                Cell = COL.CellType

                                If sKet = 0 Then
                                    Cell.DecimalPlaces = 2
                                Else
                                    Cell.DecimalPlaces = sKet - 1
                                End If
                                Exit For
                            End If
                        Next COL

                        '単位数量 数量
                        strItem = "rea110"
                        For Each COL In frm.FpSpread3.Sheets(0).Columns
                            If (COL.DataField = strItem) Then
                                Cell = COL.CellType
                                If (sKet = 0) Then
                                    Cell.DecimalPlaces = 2
                                Else
                                    Cell.DecimalPlaces = sKet - 1
                                End If
                                Exit For
                            End If
                        Next COL

                        '内訳数量_数量
                        strItem = "rea112"
                        For Each COL In frm.FpSpread3.Sheets(0).Columns
                            If (COL.DataField = strItem) Then
                                Cell = COL.CellType
                                If (sKet = 0) Then
                                    Cell.DecimalPlaces = 2
                                Else
                                    Cell.DecimalPlaces = sKet - 1
                                End If
                                Exit For
                            End If
                        Next COL

                        'FpSpread5
                        strItem = "rea010"
                        For Each COL In frm.FpSpread5.Sheets(0).Columns
                            If (COL.DataField = strItem) Then
                                Cell = COL.CellType
                                If (sKet = 0) Then
                                    Cell.DecimalPlaces = 2
                                Else
                                    Cell.DecimalPlaces = sKet - 1
                                End If
                                Exit For
                            End If
                        Next COL

                    End If
                End With
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Runs on every path out of the Try, including the Return False in the Catch, so
                ' an opened recordset is always closed.
                ADODB_Prc.Close(Rs(0))
            End Try
        Else
            ' A failed open is logged as a code 2 warning with the processing object's Exception
            ' text, separate from the code 1 errors raised after opening.
            Log(2, ADODB_Prc.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 工種別フラグ単価を取得
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function F100KouKubGet(ByRef frm As F100F) As Short
        Dim ADODB_Prc As New ADODB_Processing.Recordset
        Dim Rs(0) As ADODB.Recordset

        Dim strSQL As String
        Dim tintKb As Byte
        Dim lngUID As Integer
        Dim lngMID As Integer
        Dim intTool As Short
        Dim intFlg As Integer
        Dim intKouSelect As Short
        Dim intI As Short
        Dim lngBukkaTnk As Integer
        Dim intKataD1 As Integer
        Dim intKataD2 As Integer

        ' PropertyArray is module-level state read after each Pro_Get call. It is reset here to a
        ' single element, so reading index 8 or higher while it is still that size raises
        ' IndexOutOfRangeException, which the Catch turns into a result of 0.
        PropertyArray = New Property_Parameter(0) {}

        intTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID
        intKouSelect = 0

        ' Rows are visited in int013 order. This matters because the flag 102 and 105 branches
        ' overwrite the selection rather than taking a maximum, so a later row can lower a value
        ' raised by an earlier one.
        strSQL = ModuB.SQL_SELECT_FROM("t_0012") & _
               " WHERE tin000 = " & CStr(intTool + 20) & _
               " AND int000 = " & CStr(lngUID) & _
               " AND int001 = " & CStr(lngMID) & _
               " ORDER BY int013"

        If ADODB_Prc.Open(My.Settings.ADODB_ConnectionClass, Rs(0), strSQL) Then
            Try
                ' If MoveFirst reports no row, the loop never runs and the starting value 0 is
                ' returned.
                If (ADODB_Prc.MoveFirst(Rs(0))) Then
                    With Rs(0)
                        Do Until .EOF
                            lngBukkaTnk = .Fields("int002").Value
                            tintKb = .Fields("tin010").Value
                            intFlg = .Fields("int010").Value
                            intKataD1 = .Fields("int011").Value
                            intKataD2 = .Fields("int012").Value

                            ' Flag 10 and any flag outside 100 to 105 are skipped without calling
                            ' Pro_Get. Flag 100 calls Pro_Get but then leaves the selection alone.
                            Select Case intFlg
                                Case 10
                                Case 100 To 105
                                    Pro_Get(frm.lngMID, CStr(lngBukkaTnk), tintKb, intFlg, intKataD1, intKataD2)
                                    Select Case intFlg
                                        Case 100        '出来高処理（暫定）
                                        Case 101        '歩掛
                                            ' For flag 101, intKataD2 values -6, -5, -4 and -1
                                            ' leave the selection alone. Every other value,
                                            ' including -3 and -2, raises it to
                                            ' PropertyArray(8).lngDat when that is larger.
                                            Select Case intKataD2
                                                Case -6, -5, -4, -1
                                                Case -3, -2
                                                    If intKouSelect < PropertyArray(8).lngDat Then
                                                        intKouSelect = PropertyArray(8).lngDat
                                                    End If
                                                Case Else
                                                    If intKouSelect < PropertyArray(8).lngDat Then
                                                        intKouSelect = PropertyArray(8).lngDat
                                                    End If
                                            End Select
                                        Case 102        '機材賃料
                                            ' Flag 102 acts only when intKataD2 is -1. The value
                                            ' -2 and every other value leave the selection
                                            ' unchanged.
                                            Select Case intKataD2
                                                Case -2
                                                Case -1
                                                    ' Entries 8, 27 and 46 are read as three blocks 19
                                                    ' apart, and the last block whose value is -1 wins.
                                                    ' Values -1, 0, -1 select 2. With no -1 the
                                                    ' selection keeps its previous value.
                                                    For intI = 0 To 2
                                                        Select Case PropertyArray(intI * 19 + 8).lngDat
                                                            Case 0
                                                            Case -1
                                                                intKouSelect = intI
                                                        End Select
                                                    Next
                                            End Select
                                        Case 103        '機械経費
                                            ' Flags 103 and 104 always apply the maximum rule,
                                            ' whatever intKataD2 holds.
                                            If intKouSelect < PropertyArray(8).lngDat Then
                                                intKouSelect = PropertyArray(8).lngDat
                                            End If
                                        Case 104        '労務比準経費
                                            If intKouSelect < PropertyArray(8).lngDat Then
                                                intKouSelect = PropertyArray(8).lngDat
                                            End If
                                        Case 105        '専門技術者経費
                                            Select Case intKataD2
                                                ' Flag 105 uses the block scan for any negative
                                                ' intKataD2 and the maximum rule for zero or
                                                ' positive values.
                                                Case Is < 0
                                                    For intI = 0 To 2
                                                        Select Case PropertyArray(intI * 19 + 8).lngDat
                                                            Case 0
                                                            Case -1
                                                                intKouSelect = intI
                                                        End Select
                                                    Next
                                                Case Else
                                                    If intKouSelect < PropertyArray(8).lngDat Then
                                                        intKouSelect = PropertyArray(8).lngDat
                                                    End If
                                            End Select
                                    End Select

                            End Select
                            .MoveNext()
                        Loop
                    End With
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                ' 0 is also returned on errors, so callers cannot tell a failure from a computed
                ' selection of 0.
                Return 0
            Finally
                ADODB_Prc.Close(Rs(0))
            End Try
        Else
            Log(2, ADODB_Prc.Exception, EventLogEntryType.Warning)
            Return 0
        End If
        ' Example: a 103 row with PropertyArray(8).lngDat = 2 raises the result from 0 to 2. A
        ' later 102 row with intKataD2 = -1 whose blocks read 0, -1, 0 then sets it to 1.
        Return intKouSelect
    End Function

    ''' <summary>
    ''' 列数設定・日付設定
    ''' </summary>
    ''' <param name="frm"></param>
    ''' <param name="lngWidth"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function F100Col(ByRef frm As F100F, ByRef lngWidth As Integer) As Boolean
        Dim COL As FarPoint.Win.Spread.Column
        Dim lngI As Integer
        Dim lngJ As Integer
        Dim blnJapaneseEra As Boolean
        Dim JpCalendar As System.Globalization.JapaneseCalendar
        Dim ja_JP As System.Globalization.CultureInfo

        lngI = 0
        lngJ = 0

        ' The era culture is only configured when the date format setting contains the era
        ' specifier gg. Otherwise blnJapaneseEra stays False and month headers use yyyy/MM in the
        ' current culture.
        JpCalendar = New System.Globalization.JapaneseCalendar
        ja_JP = New System.Globalization.CultureInfo("ja-JP")

        '和暦表示
        If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
            ja_JP.DateTimeFormat.Calendar = JpCalendar
            ja_JP.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'"
            blnJapaneseEra = True
        End If

        With frm.FpSpread4.Sheets(0)
            For Each COL In .Columns
                ' Row 0 groups columns by month, where column i shows datSta plus i days. On each
                ' 1st, the previous group's start cell gets the count of days gathered so far.
                ' With datSta on the 30th of a 31-day month and five columns, column 0 spans 2 and
                ' column 2 spans 3.
                If frm.datSta.AddDays(COL.Index).Day = 1 Then
                    '月初
                    .ColumnHeader.Cells(0, lngJ).ColumnSpan = lngI
                    lngJ = COL.Index
                    lngI = 1
                Else
                    '翌日にセット
                    .ColumnHeader.Cells(0, COL.Index).ColumnSpan = 1
                    lngI = lngI + 1
                End If
            Next COL
            ' Closes the last, possibly partial, month group, since no later 1st exists to close
            ' it.
            .ColumnHeader.Cells(0, lngJ).ColumnSpan = lngI

            ' The width decides the second header row. Below 25, each Sunday starts a 7-column
            ' week label and other cells are blanked. From 25 up, each column gets its own day
            ' number through its Label.
            Select Case lngWidth
                Case Is < 10
                    For Each COL In .Columns
                        COL.Width = lngWidth
                        ' Only columns falling on a 1st get row 0 text, so a partial first month
                        ' shown from a mid-month datSta gets no text here.
                        If frm.datSta.AddDays(COL.Index).Day = 1 Then
                            If blnJapaneseEra Then
                                .ColumnHeader.Cells(0, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("gg yy年MM月", ja_JP)
                            Else
                                .ColumnHeader.Cells(0, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("yyyy/MM")
                            End If
                        End If
                        If frm.datSta.AddDays(COL.Index).DayOfWeek = DayOfWeek.Sunday Then
                            ' Columns before the first Sunday keep span 1 and empty text, so the
                            ' week row starts at the first Sunday in view.
                            .ColumnHeader.Cells(1, COL.Index).ColumnSpan = 7
                            If blnJapaneseEra Then
                                .ColumnHeader.Cells(1, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("dd日")
                            Else
                                .ColumnHeader.Cells(1, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("dd")
                            End If
                        Else
                            .ColumnHeader.Cells(1, COL.Index).ColumnSpan = 1
                            .ColumnHeader.Cells(1, COL.Index).Text = ""
                        End If
                    Next COL
                Case Is < 25
                    For Each COL In .Columns
                        COL.Width = lngWidth

                        If frm.datSta.AddDays(COL.Index).Day = 1 Then

                            '2012.01.12　和暦設定追加
                            If blnJapaneseEra Then
                                .ColumnHeader.Cells(0, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("gg yy年MM月", ja_JP)
                            Else
                                .ColumnHeader.Cells(0, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("yyyy/MM")
                            End If
                        End If
                        If frm.datSta.AddDays(COL.Index).DayOfWeek = DayOfWeek.Sunday Then
                            .ColumnHeader.Cells(1, COL.Index).ColumnSpan = 7

                            '2012.01.12　和暦設定追加
                            If blnJapaneseEra Then
                                .ColumnHeader.Cells(1, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("dd日")
                            Else
                                .ColumnHeader.Cells(1, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("dd")
                            End If
                        Else
                            .ColumnHeader.Cells(1, COL.Index).ColumnSpan = 1
                            .ColumnHeader.Cells(1, COL.Index).Text = ""
                        End If
                    Next COL
                Case Is < 45
                    For Each COL In .Columns
                        COL.Width = lngWidth

                        If frm.datSta.AddDays(COL.Index).Day = 1 Then

                            '2012.01.12　和暦設定追加
                            If blnJapaneseEra Then
                                .ColumnHeader.Cells(0, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("gg yy年MM月", ja_JP)
                            Else
                                .ColumnHeader.Cells(0, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("yyyy/MM")
                            End If
                        End If
                        .ColumnHeader.Cells(1, COL.Index).ColumnSpan = 1
                        ' In this tier the day label has no 日 suffix even in era mode; only widths
                        ' of 45 and up add it.
                        COL.Label = frm.datSta.AddDays(COL.Index).ToString("dd")

                    Next COL
                Case Else
                    For Each COL In .Columns
                        COL.Width = lngWidth

                        If frm.datSta.AddDays(COL.Index).Day = 1 Then

                            '2012.01.12　和暦設定追加
                            If blnJapaneseEra Then
                                .ColumnHeader.Cells(0, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("gg yy年MM月", ja_JP)
                            Else
                                .ColumnHeader.Cells(0, COL.Index).Text = frm.datSta.AddDays(COL.Index).ToString("yyyy/MM")
                            End If
                        End If
                        .ColumnHeader.Cells(1, COL.Index).ColumnSpan = 1

                        '2012.01.12　和暦設定追加
                        If blnJapaneseEra Then
                            COL.Label = frm.datSta.AddDays(COL.Index).ToString("dd日")
                        Else
                            COL.Label = frm.datSta.AddDays(COL.Index).ToString("dd")
                        End If
                    Next COL
            End Select
        End With
        ' Always returns True. lngWidth is passed ByRef but never changed here.
        Return True
    End Function

    ''' <summary>
    ''' Builds the hover text for row lngRow of SpreadDT1 and attaches it to FpSpread1. A row index
    ''' at or past the row count clears the tooltip instead.
    ''' </summary>
    Public Function F100ToolTip(ByRef frm As F100F, ByRef lngRow As Integer) As Boolean
        Dim strToolTip As String = ""
        Dim strKetA As String = ""

        If lngRow >= frm.SpreadDT1.Rows.Count Then
            frm.ToolTip.SetToolTip(frm.FpSpread1, strToolTip)
            Return True
        End If

        ' intKet comes from F100RitDsp and follows its decimal rule: 0 and 3 give two decimals, 1
        ' gives none, 2 gives one, 4 gives three and 5 gives four, matching the column formats set
        ' there.
        Select Case frm.intKet
            Case 0 : strKetA = "##0.00"
            Case 1 : strKetA = "##0"
            Case 2 : strKetA = "##0.0"
            Case 3 : strKetA = "##0.00"
            Case 4 : strKetA = "##0.000"
            Case 5 : strKetA = "##0.0000"
        End Select

        strToolTip = "明細 "

        ' Columns 5, 6 and 7 are shown as bracketed raw text. A DBNull column still yields empty
        ' brackets, so the field positions stay fixed.
        If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(5)) Then
            strToolTip = strToolTip & "[" & frm.SpreadDT1.Rows(lngRow).Item(5) & "] "
        Else
            strToolTip = strToolTip & "[] "
        End If
        If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(6)) Then
            strToolTip = strToolTip & "[" & frm.SpreadDT1.Rows(lngRow).Item(6) & "] "
        Else
            strToolTip = strToolTip & "[] "
        End If
        If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(7)) Then
            strToolTip = strToolTip & "[" & frm.SpreadDT1.Rows(lngRow).Item(7) & "] "
        Else
            strToolTip = strToolTip & "[] "
        End If
        strToolTip = strToolTip & "数量 "
        If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(8)) Then
            ' The quantity bracket is left open so the unit text from column 9 follows the number
            ' directly. For example, 1234.5 with unit u gives [1,234.50u].
            strToolTip = strToolTip & "[" & VB6.Format(frm.SpreadDT1.Rows(lngRow).Item(8), "#,#0.00")
        Else
            strToolTip = strToolTip & "[0.00"
        End If
        If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(9)) Then
            strToolTip = strToolTip & frm.SpreadDT1.Rows(lngRow).Item(9) & "] "      '単位
        Else
            strToolTip = strToolTip & "] "
        End If

        strToolTip = strToolTip & "金額 "
        If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(11)) Then
            ' The amount is rounded to whole units with thousands separators, so 1234567.4 becomes
            ' [1,234,567].
            strToolTip = strToolTip & "[" & VB6.Format(frm.SpreadDT1.Rows(lngRow).Item(11), "#,#0") & "] "
        Else
            strToolTip = strToolTip & "[0] "
        End If

        strToolTip = strToolTip & "換算率 "
        If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(12)) Then
            strToolTip = strToolTip & "[" & VB6.Format(frm.SpreadDT1.Rows(lngRow).Item(12), strKetA) & "] "
        Else
            ' For a missing rate, the placeholder drops the leading ## of strKetA, so intKet 4
            ' shows [0.000].
            strToolTip = strToolTip & "[" & strKetA.Substring(2) & "] "
        End If

        strToolTip = strToolTip & "施工日数 "
        If Not IsDBNull(frm.SpreadDT1.Rows(lngRow).Item(13)) Then
            strToolTip = strToolTip & "[" & VB6.Format(frm.SpreadDT1.Rows(lngRow).Item(13), "#,#0.00") & "]"
        Else
            strToolTip = strToolTip & "[0.00]"
        End If

        ' The text is set even when every field is DBNull, giving a tooltip of labels with zero or
        ' empty values.
        frm.ToolTip.SetToolTip(frm.FpSpread1, strToolTip)
        Return True
    End Function
End Module
