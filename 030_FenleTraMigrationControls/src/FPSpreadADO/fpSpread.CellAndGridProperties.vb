' Exposes a VB6-style property and method surface over the FarPoint spread control. Sheet access
' goes through Sheets(0), except GridShowHoriz and GridShowVert, which use ActiveSheet. Callers
' address cells through Col, Col2, DestCol and DestRow in 1-based VB6 numbering, and the setters
' store 0-based fields in which -1 marks a header and -2 a whole-sheet or default target.
' CellType, ColHidden and the cell-type lookups all branch on those values, so the position must
' be set before a per-cell property is read or written. CellType converts between
' CellTypeConstants and FarPoint ICellType classes and caches its result in _CellType, while
' GetCellTypeConstants reads the sheet afresh through two GetCurrentCellType overloads.
Option Explicit On
Option Strict On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.ComponentModel

Namespace FPSpreadADO
Partial Public Class fpSpread
    Inherits FarPoint.Win.Spread.FpSpread

#Region "public getter or setter without private members.(プライベートメンバなしのパブリック・ゲッターまたはセッター)"

#Region "Public Property CellType() As CellTypeConstants"

    ''' <summary>
    ''' The getter works in layers. Negative or out-of-range positions return a fixed constant
    ''' without touching the cache. Otherwise, once the setter has run at least once
    ''' (_blnCellType設定済み), it reads the FarPoint cell type from the sheet, maps the class back to a
    ''' constant and stores that constant in _CellType. The setter does the reverse: it builds a new
    ''' FarPoint cell type for a whole column (_Row &lt;= -1), for a rectangle, or for one cell.
    ''' </summary>
    Public Property CellType As CellTypeConstants
        Get
            ' Any exception is shown in a message box with the control name, position and sheet
            ' size. The getter then falls through and returns whatever _CellType already held.
            Try
                '固定、定数が負
                If (_Col <= -2) Then
                    ' A _Col of -2 (any VB6 column below 0) always reads as Edit, and -1 (the
                    ' row-header column) as StaticText. Neither case consults the sheet or changes
                    ' the cache.
                    Return CellTypeConstants.CellTypeEdit
                ElseIf (_Col = -1) Then
                    Return CellTypeConstants.CellTypeStaticText
                ElseIf (MyBase.Sheets(0).ColumnCount <= _Col) Or (MyBase.Sheets(0).RowCount <= _Row) Then
                    'InsertRowsした場合、values(row, )がないので、エラーにならないよう対応。(0と同じ扱い)
                    Return CellTypeConstants.CellTypeEdit
                End If

                ' Until the setter has succeeded once, the sheet is not inspected and the cached
                ' _CellType is returned as it stands.
                If Me._blnCellType設定済み AndAlso MyBase.Sheets.Count > 0 Then
                    Dim valueCellType As ICellType

                    '行指定が負の場合
                    If (_Row <= -1) Then
                        ' _Row is -1 both for the column header and for column-wide settings, and
                        ' _VB6_Row tells them apart. A value of 0 reads the column's header cell;
                        ' anything else reads the column's own cell type.
                        If _VB6_Row = 0 Then
                            'column header
                            valueCellType = MyBase.Sheets(0).ColumnHeader.Cells(0, _Col).CellType
                        Else
                            valueCellType = MyBase.Sheets(0).Columns(_Col).CellType
                        End If
                    Else
                        ' For a data cell the lookup falls back from the cell to its column. Only
                        ' when both are Nothing is Edit cached and returned early, skipping the
                        ' mapping below.
                        valueCellType = MyBase.Sheets(0).Cells(_Row, _Col).CellType
                        If valueCellType Is Nothing Then
                            'CellType=nothingは列でCellTypeが設定されている場合は列のCellTypeを返します。
                            'これは高速化のためです。
                            valueCellType = MyBase.Sheets(0).Columns(_Col).CellType
                            If valueCellType Is Nothing Then
                                'CellType=nothingは既定値が設定されているのですが既定値をremote spread側が返してくれないので
                                'Editに設定します
                                _CellType = CellTypeConstants.CellTypeEdit
                                Return _CellType
                            End If
                        End If
                    End If

                    ' Select Case True runs the first Case whose test is True, so the order
                    ' decides the result for an object that matches more than one TypeOf test. A
                    ' Nothing header or column type matches no test and lands in Case Else as
                    ' Edit.
                    Select Case True
                        Case TypeOf valueCellType Is DateTimeCellType
                            ' Date and Time share DateTimeCellType. A blank or whitespace
                            ' TimeSeparator is reported as Date; any other separator as Time.
                            If String.IsNullOrWhiteSpace(CType(valueCellType, DateTimeCellType).TimeSeparator) Then
                                _CellType = CellTypeConstants.CellTypeDate
                            Else
                                _CellType = CellTypeConstants.CellTypeTime
                            End If

                        Case TypeOf valueCellType Is TextCellType
                            ' TextCellType backs both Edit and StaticText, and its Static flag
                            ' decides which constant is reported.
                            If CType(valueCellType, TextCellType).Static Then
                                _CellType = CellTypeConstants.CellTypeStaticText
                            Else
                                _CellType = CellTypeConstants.CellTypeEdit
                            End If

                        Case TypeOf valueCellType Is MaskCellType
                            _CellType = CellTypeConstants.CellTypePic

                        Case TypeOf valueCellType Is NumberCellType
                            _CellType = CellTypeConstants.CellTypeNumber

                        Case TypeOf valueCellType Is ButtonCellType
                            _CellType = CellTypeConstants.CellTypeButton

                        Case TypeOf valueCellType Is ComboBoxCellType
                            _CellType = CellTypeConstants.CellTypeComboBox

                        Case TypeOf valueCellType Is ImageCellType
                            _CellType = CellTypeConstants.CellTypePicture

                        Case TypeOf valueCellType Is CheckBoxCellType
                            _CellType = CellTypeConstants.CellTypeCheckBox

                        ' Both currency classes report Currency, so a cell written by the setter's
                        ' CustomCurrencyCellType reads back as Currency.
                        Case TypeOf valueCellType Is CurrencyCellType,
                             TypeOf valueCellType Is CustomCurrencyCellType
                            _CellType = CellTypeConstants.CellTypeCurrency

                        Case TypeOf valueCellType Is PercentCellType
                            _CellType = CellTypeConstants.CellTypePercent

                        Case Else
                            _CellType = CellTypeConstants.CellTypeEdit
                    End Select
                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("FPSpreadADO CellType Get Error " & vbCrLf &
                                                     Me.Name & vbCrLf &
                                                     _Row & vbCrLf &
                                                     _Col & vbCrLf &
                                                     MyBase.Sheets(0).Rows.Count & vbCrLf &
                                                     MyBase.Sheets(0).Columns.Count & vbCrLf &
                                                     ex.ToString)
            End Try

            ' Every path that has not returned earlier ends here, including the error path. On
            ' success the Select above has just refreshed the cached value.
            Return Me._CellType
        End Get

        Set(Value As CellTypeConstants)
            ' Writes to header or out-of-range positions exit before _CellType and
            ' _blnCellType設定済み are touched, so the getter's cache keeps its previous state.
            Try
                '固定、定数が負
                If (_Col <= -2) Then
                    Exit Property
                ElseIf (_Col = -1) Then
                    '行ヘッダは変更しない
                    Exit Property
                ElseIf (MyBase.Sheets(0).ColumnCount <= _Col) Or (MyBase.Sheets(0).RowCount <= _Row) Then
                    'InsertRowsした場合、values(row, )がないので、エラーにならないよう対応。(0と同じ扱い)
                    Exit Property
                End If

                ' When True, blnBlockMode selects the rectangle branches below. Those apply the
                ' type to rows _Row through _Row2 and columns _Col through _Col2, inclusive.
                Dim blnBlockMode As Boolean
                blnBlockMode = False

                '行をブロックにしていてもコントロールの行と列が-1なので反映されない
                'フラグで対応
                If Me.BlockMode Then
                End If

                ' In design mode no cell type is created. Value is still cached and the set flag
                ' raised at the end of the Try.
                If Not MyBase.DesignMode Then
                    Select Case Value
                        ' Date and Time build the same DateTimeCellType. The getter tells them
                        ' apart only by TimeSeparator, which is not assigned here.
                        Case CellTypeConstants.CellTypeDate, CellTypeConstants.CellTypeTime
                            Dim objDateTimeCellType As New DateTimeCellType
                            objDateTimeCellType.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
                            objDateTimeCellType.DateTimeFormat = DateTimeFormat.ShortDate
                            ' MaximumTime is the last tick before midnight, so any time of day up
                            ' to 23:59:59.9999999 is accepted.
                            objDateTimeCellType.MaximumTime = TimeSpan.Parse("23:59:59.9999999")
                            ' _Row <= -1 targets the whole column, the block flag targets a
                            ' rectangle, and otherwise the single cell (_Row, _Col) is used. Most
                            ' cases below repeat this three-way choice.
                            If (_Row <= -1) Then
                                MyBase.Sheets(0).Columns(_Col).CellType = objDateTimeCellType
                            ElseIf blnBlockMode Then
                                MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = objDateTimeCellType
                            Else

                                MyBase.Sheets(0).Cells(_Row, _Col).CellType = objDateTimeCellType
                            End If
                        Case CellTypeConstants.CellTypePic
                            If (_Row <= -1) Then
                                MyBase.Sheets(0).Columns(_Col).CellType = New MaskCellType()
                            ElseIf blnBlockMode Then
                                MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = New MaskCellType()
                            Else
                                MyBase.Sheets(0).Cells(_Row, _Col).CellType = New MaskCellType()
                            End If

                        ' Float, Integer and Number all become a plain NumberCellType, so the
                        ' getter reports all three as Number.
                        Case CellTypeConstants.CellTypeFloat,
                            CellTypeConstants.CellTypeInteger,
                            CellTypeConstants.CellTypeNumber
                            If (_Row <= -1) Then
                                MyBase.Sheets(0).Columns(_Col).CellType = New NumberCellType()
                            ElseIf blnBlockMode Then
                                MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = New NumberCellType()
                            Else
                                MyBase.Sheets(0).Cells(_Row, _Col).CellType = New NumberCellType()
                                edit_before = ""
                            End If

                        ' Currency installs CustomCurrencyCellType, which the getter maps back to
                        ' Currency.
                        Case CellTypeConstants.CellTypeCurrency
                            If (_Row <= -1) Then
                                MyBase.Sheets(0).Columns(_Col).CellType = New CustomCurrencyCellType
                            ElseIf blnBlockMode Then
                                MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = New CustomCurrencyCellType
                            Else
                                MyBase.Sheets(0).Cells(_Row, _Col).CellType = New CustomCurrencyCellType
                                edit_before = ""
                            End If

                        ' Buttons are also centred and unlocked on the same target, so the range
                        ' is addressed three times in each branch.
                        Case CellTypeConstants.CellTypeButton

                            If _Row <= -1 Then
                                MyBase.Sheets(0).Columns(_Col).CellType = New ButtonCellType()
                                MyBase.Sheets(0).Columns(_Col).HorizontalAlignment = CellHorizontalAlignment.Center
                                MyBase.Sheets(0).Columns(_Col).Locked = False
                            ElseIf blnBlockMode Then
                                MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = New ButtonCellType()
                                MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).HorizontalAlignment = CellHorizontalAlignment.Center
                                MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).Locked = False
                            Else
                                MyBase.Sheets(0).Cells(_Row, _Col).CellType = New ButtonCellType()
                                MyBase.Sheets(0).Cells(_Row, _Col).HorizontalAlignment = CellHorizontalAlignment.Center
                                MyBase.Sheets(0).Cells(_Row, _Col).Locked = False
                            End If

                        Case CellTypeConstants.CellTypeComboBox
                            ' A fresh combo has read-only text, uses the classic drop-down, and
                            ' opens both when editing starts and on a double-click of its text.
                            Dim objCellType As New ComboBoxCellType()
                            objCellType.Editable = False
                            objCellType.DropDownOptions = FarPoint.Win.DropDownOptions.Classic
                            objCellType.DropDownWhenStartEditing = True
                            objCellType.DoubleClickTextToDropDown = True
                            If (_Row <= -1) Then
                                ' An existing ComboBoxCellType on the column or cell is left in
                                ' place, so its list and settings survive a repeated assignment.
                                ' Only the rectangle branch always replaces it.
                                If TypeOf MyBase.Sheets(0).Columns(_Col).CellType Is ComboBoxCellType Then
                                Else
                                    MyBase.Sheets(0).Columns(_Col).CellType = objCellType
                                End If
                            ElseIf blnBlockMode Then
                                MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = objCellType
                            Else
                                If TypeOf MyBase.Sheets(0).Cells(_Row, _Col).CellType Is ComboBoxCellType Then
                                Else
                                    MyBase.Sheets(0).Cells(_Row, _Col).CellType = objCellType
                                End If
                            End If

                        Case CellTypeConstants.CellTypePicture
                            If (_Row <= -1) Then
                                MyBase.Sheets(0).Columns(_Col).CellType = New ImageCellType()
                            Else
                                If blnBlockMode Then
                                    MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = New ImageCellType()
                                Else
                                    MyBase.Sheets(0).Cells(_Row, _Col).CellType = New ImageCellType()
                                End If
                            End If

                        Case CellTypeConstants.CellTypeCheckBox
                            If (_Row <= -1) Then
                                ' As with combos, an existing CheckBoxCellType is kept and only a
                                ' different type is replaced.
                                If TypeOf MyBase.Sheets(0).Columns(_Col).CellType Is CheckBoxCellType Then

                                Else
                                    MyBase.Sheets(0).Columns(_Col).CellType = New CheckBoxCellType
                                End If
                            Else
                                If blnBlockMode Then
                                    MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = New CheckBoxCellType
                                Else
                                    '通常側ではセルタイプをnothingを返す条件があるのでnothing以外の場合の判断を追加
                                    If MyBase.Sheets(0).Cells(_Row, _Col).CellType IsNot Nothing AndAlso
                                            TypeOf MyBase.Sheets(0).Cells(_Row, _Col).CellType Is CheckBoxCellType Then

                                    Else
                                        MyBase.Sheets(0).Cells(_Row, _Col).CellType = New CheckBoxCellType
                                    End If
                                End If
                            End If

                        Case CellTypeConstants.CellTypePercent
                            If (_Row <= -1) Then
                                MyBase.Sheets(0).Columns(_Col).CellType = New CurrencyCellType()
                            ElseIf blnBlockMode Then
                                MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = New CurrencyCellType()
                            Else
                                MyBase.Sheets(0).Cells(_Row, _Col).CellType = New CurrencyCellType
                            End If
                        ' Edit and StaticText both install a TextCellType, and an existing
                        ' TextCellType is kept unchanged. Its Static flag, and so what the getter
                        ' reports, is therefore not altered by this setter.
                        Case CellTypeConstants.CellTypeEdit, CellTypeConstants.CellTypeStaticText
                            If (_Row <= -1) Then
                                If TypeOf MyBase.Sheets(0).Columns(_Col).CellType Is TextCellType Then
                                Else
                                    MyBase.Sheets(0).Columns(_Col).CellType = New TextCellType
                                End If
                            ElseIf TypeOf MyBase.Sheets(0).Cells(_Row, _Col).CellType Is TextCellType Then
                            Else
                                If blnBlockMode Then
                                    ' The rectangle's values are copied out before the type change
                                    ' and written back after it, so the same values remain. The
                                    ' array is (_Row2 - _Row + 1) by (_Col2 - _Col + 1); for
                                    ' example, rows 2 to 4 and columns 1 to 2 give a 3 by 2 array.
                                    Dim varArray(,) As Object
                                    varArray = MyBase.Sheets(0).GetArray(_Row, _Col, _Row2 - _Row + 1, _Col2 - _Col + 1)
                                    MyBase.Sheets(0).Cells(_Row, _Col, _Row2, _Col2).CellType = New TextCellType
                                    MyBase.Sheets(0).SetArray(_Row, _Col, varArray)
                                Else
                                    ' The single-cell path works the same way: the displayed Text
                                    ' is captured before the new TextCellType is set and assigned
                                    ' again after it.
                                    Dim varText As String
                                    varText = MyBase.Sheets(0).Cells(_Row, _Col).Text
                                    MyBase.Sheets(0).Cells(_Row, _Col).CellType = New TextCellType
                                    MyBase.Sheets(0).Cells(_Row, _Col).Text = varText
                                End If
                            End If
                        ' Any other constant changes no cells but still falls through and is
                        ' cached below.
                        Case Else
                    End Select
                End If
                ' Value is cached and the flag raised only after the sheet update succeeds. An
                ' exception skips both and shows a message box instead.
                Me._CellType = Value

                Me._blnCellType設定済み = True

            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("FPSpreadADO CellType Set Error " & vbCrLf &
                                                     Me.Name & vbCrLf &
                                                     ex.ToString)

            End Try
        End Set

    End Property
#End Region

#Region "Public Property CharacterSet_Numeric() As Boolean"
    ''' <summary>
    ''' The current cell (_Row, _Col) must carry a TextCellType. DirectCast throws for any other
    ''' type, and a Nothing cell type fails at the assignment. True restricts input to Numeric
    ''' characters; False allows Ascii.
    ''' </summary>
    Public WriteOnly Property CharacterSet_Numeric() As Boolean
        Set(value As Boolean)
            Dim ctTextCellType As CellType.TextCellType
            ctTextCellType = DirectCast(MyBase.Sheets(0).Cells(_Row, _Col).CellType, CellType.TextCellType)
            If value Then
                ctTextCellType.CharacterSet = CharacterSet.Numeric
            Else
                ctTextCellType.CharacterSet = CharacterSet.Ascii
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' 現在のセルの種類を取得します
    ''' </summary>
    ''' <returns>CellTypeConstants[]</returns>
    ''' <remarks></remarks>
    Public Function GetCellTypeConstants() As CellTypeConstants
        ' Unlike the CellType getter, this reads the sheet on every call and ignores both the
        ' _CellType cache and the set flag.
        Dim currentCellType As CellType.ICellType
        currentCellType = GetCurrentCellType()

        Select Case True
            ' Nothing remains only after the cell-to-column fallback has also found no type. It
            ' gives Edit only when both internal indices are above zero, and StaticText for any
            ' header, default or zero index.
            Case currentCellType Is Nothing
                If (_Col > 0) AndAlso (_Row > 0) Then
                    Return CellTypeConstants.CellTypeEdit
                Else
                    Return CellTypeConstants.CellTypeStaticText
                End If

            ' Cases are tried in order and the first match wins. Here currency and percent are
            ' tested before NumberCellType, an order that differs from the CellType getter.
            Case TypeOf currentCellType Is CellType.DateTimeCellType
                If String.IsNullOrWhiteSpace(CType(currentCellType, DateTimeCellType).TimeSeparator) Then
                    Return CellTypeConstants.CellTypeDate
                Else
                    Return CellTypeConstants.CellTypeTime
                End If

            Case TypeOf currentCellType Is CellType.ButtonCellType
                Return CellTypeConstants.CellTypeButton

            Case TypeOf currentCellType Is CellType.ComboBoxCellType
                Return CellTypeConstants.CellTypeComboBox

            Case TypeOf currentCellType Is CellType.MaskCellType
                Return CellTypeConstants.CellTypePic

            Case TypeOf currentCellType Is CellType.ImageCellType
                Return CellTypeConstants.CellTypePicture

            Case TypeOf currentCellType Is CellType.CheckBoxCellType
                Return CellTypeConstants.CellTypeCheckBox

            Case TypeOf currentCellType Is CellType.CurrencyCellType,
                 TypeOf currentCellType Is CustomCurrencyCellType
                Return CellTypeConstants.CellTypeCurrency

            Case TypeOf currentCellType Is CellType.PercentCellType
                Return CellTypeConstants.CellTypePercent

            Case TypeOf currentCellType Is CellType.NumberCellType
                Return CellTypeConstants.CellTypeNumber

            Case TypeOf currentCellType Is CellType.TextCellType
                If CType(currentCellType, TextCellType).Static Then
                    Return CellTypeConstants.CellTypeStaticText
                Else
                    Return CellTypeConstants.CellTypeEdit
                End If

            Case Else
                Return CellTypeConstants.CellTypeEdit

        End Select
    End Function

    ''' <summary>
    ''' 現在選択されているセルのCellTypeが適用されているセルを取得します
    ''' </summary>
    ''' <returns>ICellType</returns>
    ''' <remarks></remarks>
    Private Function GetCurrentCellType() As ICellType
        ' With no sheet there is nothing to inspect, so Nothing is returned and the caller maps it
        ' to Edit or StaticText.
        If MyBase.Sheets.Count = 0 Then Return Nothing

        Dim spreadsheet As FarPoint.Win.Spread.SheetView
        spreadsheet = MyBase.Sheets(0)

        ' Each branch translates the internal position, where -1 means header and -2 means
        ' default, into a (row, column) pair for the overload below. A data cell with no type of
        ' its own falls back to its column's type through (-2, _Col).
        If (_Col >= 0) AndAlso (_Row >= 0) Then
            'セル
            Dim currentCellType As ICellType
            currentCellType = GetCurrentCellType(spreadsheet, _Row, _Col)

            If currentCellType Is Nothing Then
                Return GetCurrentCellType(spreadsheet, -2, _Col)
            Else
                Return currentCellType
            End If

        ElseIf (_Col = -1) Then
            ' For _Row = -1, _VB6_Row picks the target: 0 reads the sheet corner and -1 reads the
            ' column header's default style. Any other _Row reads that row's header cell.
            If (_Row = -1) AndAlso (_VB6_Row = 0) Then
                'ヘッダーの左上角
                Return GetCurrentCellType(spreadsheet, -1, -1)
            ElseIf (_Row = -1) AndAlso (_VB6_Row = -1) Then
                '行のヘッダー
                Return GetCurrentCellType(spreadsheet, -2, -1)
            Else
                '列のヘッダー
                Return GetCurrentCellType(spreadsheet, _Row, -1)
            End If

        ElseIf (_Col = -2) Then
            ' With _Col = -2, a _VB6_Row of -1 reads the sheet default style (-2, -2), and 0 reads
            ' the row header's default style (-1, -2). Any other _Row reads that sheet row's type.
            If (_Row = -1) AndAlso (_VB6_Row = -1) Then
                '行の既定値の設定をしている
                Return GetCurrentCellType(spreadsheet, -2, -2)
            ElseIf (_Row = -1) AndAlso (_VB6_Row = 0) Then
                'ヘッダーの左上角
                Return GetCurrentCellType(spreadsheet, -1, -2)
            Else
                '列のヘッダー
                Return GetCurrentCellType(spreadsheet, _Row, -2)
            End If

        Else
            ' The remaining case is a data column with a negative _Row. A _VB6_Row of -1 reads the
            ' column's own type (-2, _Col); otherwise the column-header type (-1, _Col) is read.
            If _VB6_Row = -1 Then
                '行の既定値の設定をしている
                Return GetCurrentCellType(spreadsheet, -2, _Col)
            Else
                '通常の列
                Return GetCurrentCellType(spreadsheet, -1, _Col)
            End If
        End If
    End Function

    ''' <summary>
    ''' 現在選択されているセルのCellTypeが適用されているセルを取得します
    ''' </summary>
    ''' <returns>ICellType</returns>
    ''' <remarks></remarks>
    Private Function GetCurrentCellType(spreadsheet As FarPoint.Win.Spread.SheetView, RowIndex As Integer, ColIndex As Integer) As ICellType
        'Variant型に比べコレクションアクセスが２回なので処理速度は落ちるが.Textとの矛盾が削減出来るように対処
        If spreadsheet Is Nothing OrElse
                spreadsheet.ColumnCount <= ColIndex OrElse
                spreadsheet.RowCount <= RowIndex Then
            ' Indices at or beyond ColumnCount or RowCount give Nothing rather than an exception,
            ' the same as a missing sheet. Negative sentinels pass this check and are routed
            ' below.
            Return Nothing
        End If

        ' ColIndex -1 addresses the header side and -2 the row-level settings, and RowIndex -1 or
        ' -2 in turn means header or default. For example, (-1, -1) is the sheet corner, (-2, -1)
        ' the column header's default style, (-1, -2) the row header's default style and (-2, -2)
        ' the sheet default style.
        If ColIndex = -1 Then
            If RowIndex = -1 Then
                Return spreadsheet.SheetCorner.Cells(0, 0).CellType
            ElseIf RowIndex = -2 Then
                '列の既定値をセットしようとしている
                If (spreadsheet.ColumnHeader.DefaultStyle IsNot Nothing) AndAlso
                        (spreadsheet.ColumnHeader.DefaultStyle.CellType IsNot Nothing) Then
                    ' Default styles may be Nothing, so each is checked before its CellType is
                    ' read. A missing style reads as no type.
                    Return spreadsheet.ColumnHeader.DefaultStyle.CellType
                Else
                    Return Nothing
                End If
            Else
                '行のヘッダーのセル---(_Row, -1)
                Return spreadsheet.RowHeader.Rows(RowIndex).CellType
            End If

        ElseIf ColIndex = -2 Then
            If RowIndex = -1 Then
                '行の既定値をセットしようとしている
                If (spreadsheet.RowHeader.DefaultStyle IsNot Nothing) Then
                    Return spreadsheet.RowHeader.DefaultStyle.CellType
                Else
                    Return Nothing
                End If

            ElseIf RowIndex = -2 Then
                '既定値をセットしようとしている
                If spreadsheet.DefaultStyle Is Nothing Then
                    Return Nothing
                Else
                    Return spreadsheet.DefaultStyle.CellType
                End If

            Else
                '列の既定値をセットしようとしている
                Return spreadsheet.Rows(RowIndex).CellType
            End If

        ElseIf RowIndex = -1 Then
            Return spreadsheet.ColumnHeader.Columns(ColIndex).CellType

        ElseIf RowIndex = -2 Then
            Return spreadsheet.Columns(ColIndex).CellType

        Else
            Return spreadsheet.GetCellType(RowIndex, ColIndex)
        End If
    End Function

    '旧プロパティ(今後削除予定です)------------------
#Region "Public Property ChangeMade() As Boolean"
    ''' <summary>
    ''' Stored flag only; the sheet is not consulted.
    ''' </summary>
    Public Property ChangeMade() As Boolean
        Get
            Return Me._ChangeMade
        End Get
        Set(Value As Boolean)
            Me._ChangeMade = Value
        End Set
    End Property
#End Region

#Region "Public Property ActiveCol() As Integer"
    Public ReadOnly Property ActiveCol() As Integer
        Get
            ' Converts the sheet's 0-based active column to VB6 1-based numbering, so index 0 is
            ' reported as column 1.
            Return MyBase.Sheets(0).ActiveColumnIndex + 1
        End Get
    End Property
#End Region

#Region "Public Property Col() As Integer"
    ''' <summary>
    ''' The setter maps VB6 numbering to the internal index: 0 becomes -1 (the row-header column),
    ''' any negative becomes -2 (the whole-sheet sentinel), and n becomes n - 1. For example, Col =
    ''' 3 stores _Col = 2, while the getter returns the VB6 value as given.
    ''' </summary>
    Public Property Col() As Integer
        Get
            Return _VB6_Col
        End Get

        Set(ByVal Value As Integer)
            _VB6_Col = Value
            If Value = 0 Then
                _Col = -1
            ElseIf Value < 0 Then
                _Col = -2
            Else
                _Col = Value - 1
            End If

        End Set
    End Property
#End Region

#Region "Public Property Col2() As Integer"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Col2() As Integer
        Get
            Return _VB6_Col2
        End Get

        Set(ByVal Value As Integer)
            ' Unlike Col, any value of 0 or below collapses to -1. Col2 = 5 gives _Col2 = 4, the
            ' inclusive right edge used by the rectangle branches of CellType.
            _VB6_Col2 = Value
            If Value <= 0 Then
                _Col2 = -1
            Else
                _Col2 = Value - 1
            End If
        End Set
    End Property
#End Region

#Region "Public Property ColHeaderDisplay() As HeaderDisplayConstants"
    Public Property ColHeaderDisplay() As HeaderDisplayConstants
        Get
            Return Me._ColHeaderDisplay
        End Get
        Set(Value As HeaderDisplayConstants)
            Me._ColHeaderDisplay = Value
        End Set
    End Property
#End Region

#Region "Public Property ColHidden() As Boolean"
    ''' <summary>
    ''' The getter branches on the internal column. -2 returns the cached flag, -1 reports whether
    ''' the row header is hidden, an index past MaxCols - 1 throws, and a data column reports its
    ''' own visibility.
    ''' </summary>
    Public Property ColHidden() As Boolean
        Get
            Select Case _Col
                Case -2
                    Return Me._ColHidden

                Case -1
                    Return Not MyBase.Sheets(0).RowHeader.Visible

                Case Is > MaxCols - 1
                    Throw New ArgumentException("列の範囲外です。")

                Case Is >= -2
                    ' A column that is both invisible and zero-width reads as not hidden. Only an
                    ' invisible column with a nonzero width reads as hidden.
                    If MyBase.Sheets(0).Columns(_Col).Visible = False AndAlso
                            MyBase.Sheets(0).Columns(_Col).Width = 0 Then
                        'note:thiは通常側で表示しない表示しない場合の特殊な処理に対する対応です
                        'これが通常側で全ての非表示で有り得るのでこの判断を入れ込みました(通常側は非表示Shortか表示=falseどちらでも取り出せる)
                        Return False
                    Else
                        Return Not MyBase.Sheets(0).Columns(_Col).Visible
                    End If
            End Select
            Return Me._ColHidden
        End Get

        Set(ByVal Value As Boolean)
            ' The setter touches the sheet only outside design mode. For a data column it flips
            ' Visible only while Visible still equals Value, that is, when the state really
            ' changes. Any negative _Col hides or shows the row header instead.
            AddFirstSheet()

            If Not MyBase.DesignMode Then
                If _Col >= 0 Then
                    If MyBase.Sheets(0).Columns(_Col).Visible = Value Then
                        MyBase.Sheets(0).Columns(_Col).Visible = Not Value
                    End If
                ElseIf _Col <= -1 Then
                    MyBase.Sheets(0).RowHeader.Visible = Not Value
                Else
                    Dim varVCol As Integer
                    varVCol = Col
                    '非表示設定は不要かも知れない。通常側で全部非表示に設定で全レコードInsertでる。
                End If

                ' The cached _ColHidden, which the getter returns for _Col = -2, is updated only
                ' outside design mode.
                Me._ColHidden = Value
            End If
        End Set
    End Property
#End Region

#Region "Public Property ColsFrozen() As Integer"
    <DefaultValue(GetType(Integer), "0")>
    Public Property ColsFrozen() As Integer
        Get
            Return Me._ColsFrozen
        End Get
        Set(Value As Integer)
            ' The frozen count is pushed to the sheet only when a sheet exists, but it is always
            ' cached, so the getter returns Value even with no sheet.
            If MyBase.Sheets.Count > 0 Then
                MyBase.Sheets(0).FrozenColumnCount = Value
            End If
            Me._ColsFrozen = Value
        End Set
    End Property
#End Region

#Region "Public Property DataColCnt() As Integer"
    Public Property DataColCnt() As Integer
        Get
            ' Scans every cell and returns the highest column index holding non-empty Text, plus
            ' one. Text only in column indices 0 and 4 gives 5, and an all-empty sheet still gives
            ' 1. The cost grows with rows times columns.
            Dim intCurrentMaxColNo As Integer = 0
            For i = 0 To MyBase.Sheets(0).ColumnCount - 1
                For j = 0 To MyBase.Sheets(0).RowCount - 1
                    If String.IsNullOrEmpty(MyBase.Sheets(0).Cells(j, i).Text) = False Then
                        If intCurrentMaxColNo < i Then
                            intCurrentMaxColNo = i
                        End If
                    End If
                Next
            Next
            Return intCurrentMaxColNo + 1
        End Get
        Set(Value As Integer)
            _DataColCnt = Value
        End Set
    End Property

    Public ReadOnly Property DataRowCnt() As Integer
        Get
            ' The same scan by rows: the highest 0-based row with any non-empty Text, plus one.
            ' Text in rows 0 and 9 gives 10, and an empty sheet gives 1.
            Dim intCurrentMaxRowNo As Integer = 0
            For i = 0 To MyBase.Sheets(0).RowCount - 1
                For j = 0 To MyBase.Sheets(0).ColumnCount - 1
                    If String.IsNullOrEmpty(MyBase.Sheets(0).Cells(i, j).Text) = False Then
                        If intCurrentMaxRowNo < i Then
                            intCurrentMaxRowNo = i
                        End If
                    End If
                Next
            Next
            Return intCurrentMaxRowNo + 1
        End Get
    End Property
#End Region

#Region "Public Property DestCol() As Integer"
    Public Property DestCol() As Integer
        Get
            Return _VB6_DestCol
        End Get

        Set(ByVal Value As Integer)
            ' Stores the VB6 value together with its 0-based counterpart, so DestCol 1 becomes
            ' _DestCol 0. Unlike Col there is no sentinel mapping, so 0 becomes -1.
            _VB6_DestCol = Value
            _DestCol = Value - 1
        End Set
    End Property
#End Region

#Region "Public Property DestRow() As Integer"
    Public Property DestRow() As Integer
        Get
            Return _VB6_DestRow
        End Get
        Set(ByVal Value As Integer)
            ' Uses the same plain minus-one conversion as DestCol.
            _VB6_DestRow = Value
            _DestRow = Value - 1
        End Set
    End Property
#End Region

#Region "Public Property DisplayRowHeaders() As Boolean"
    Public Property DisplayRowHeaders() As Boolean
        Get
            Return MyBase.Sheets(0).RowHeader.Visible
        End Get
        Set(Value As Boolean)
            ' The getter reads the sheet itself, so _DisplayRowHeaders only records the last value
            ' assigned.
            MyBase.Sheets(0).RowHeader.Visible = Value
            Me._DisplayRowHeaders = Value
        End Set
    End Property
#End Region
    '-------------------------------------------

    '.NETで対応の無いVB6のE関数
#Region "Public Property SelBackColor() As Long"
    Public Property SelBackColor() As Drawing.Color
        Get
            Dim cellColor As Drawing.Color
            Return cellColor
        End Get
        Set(Value As Drawing.Color)
        End Set
    End Property
#End Region

#Region "Public Property GrayAreaBackColor() As Long"
    Public Property GrayAreaBackColor() As Drawing.Color
        Get
            ' AddFirstSheet runs before Sheets(0) is indexed, following the same order as MaxCols,
            ' MaxRows and OperationMode.
            AddFirstSheet()
            Return MyBase.Sheets(0).GrayAreaBackColor
        End Get
        Set(Value As Drawing.Color)
            AddFirstSheet()
            MyBase.Sheets(0).GrayAreaBackColor = Value
            Me._GrayAreaBackColor = Value
        End Set
    End Property
#End Region

#Region "Public Property GridColor() As Long"
    Public Property GridColor() As Drawing.Color
        Get
            ' Reads the colour of the horizontal line only; the setter keeps the horizontal and
            ' vertical lines in step.
            Return MyBase.Sheets(0).HorizontalGridLine.Color
        End Get
        Set(Value As Drawing.Color)
            ' Two separate flat GridLine objects with the same colour are assigned. This also
            ' turns on any grid line previously set to None.
            Dim gridLine_horizontal As New GridLine(GridLineType.Flat, Value)
            Dim gridLine_Vertical As New GridLine(GridLineType.Flat, Value)
            MyBase.Sheets(0).HorizontalGridLine = gridLine_horizontal
            MyBase.Sheets(0).VerticalGridLine = gridLine_Vertical
            Me._GridColor = Value
        End Set
    End Property
#End Region

#Region "Public Property GridShowHoriz() As Boolean"
    Public Property GridShowHoriz() As Boolean
        Get
            ' With no sheet the grid counts as shown. Otherwise only a Flat line counts as shown,
            ' and any other type, including None, counts as hidden.
            If MyBase.Sheets.Count < 1 Then
                Return True
            Else
                If MyBase.ActiveSheet.HorizontalGridLine.Type = GridLineType.Flat Then
                    Return True
                Else
                    Return False
                End If
            End If
        End Get
        Set(Value As Boolean)
            If MyBase.Sheets.Count < 1 Then
            Else
                If Value = True Then
                    ' Showing the line rebuilds it as a flat line coloured by GridColor, which is
                    ' read from the first sheet's horizontal line. Hiding installs a None line,
                    ' and with no sheet the call does nothing.
                    MyBase.ActiveSheet.HorizontalGridLine = New GridLine(GridLineType.Flat, GridColor)
                Else
                    MyBase.ActiveSheet.HorizontalGridLine = New GridLine(GridLineType.None)
                End If
            End If
        End Set
    End Property
#End Region

#Region "Public Property GridShowVert() As Boolean"
    Public Property GridShowVert() As Boolean
        Get
            If MyBase.Sheets.Count < 1 Then
                Return True
            Else
                If MyBase.ActiveSheet.VerticalGridLine.Type = GridLineType.Flat Then
                    Return True
                Else
                    Return False
                End If
            End If
        End Get
        Set(Value As Boolean)
            If MyBase.Sheets.Count < 1 Then
            Else
                If Value = True Then
                    ' The same rule for vertical lines, again taking the colour from GridColor.
                    MyBase.ActiveSheet.VerticalGridLine = New GridLine(GridLineType.Flat, GridColor)
                Else
                    MyBase.ActiveSheet.VerticalGridLine = New GridLine(GridLineType.None)
                End If
            End If
        End Set
    End Property
#End Region

#Region "Public Property GridSolid() As Boolean"
    ''' <summary>
    ''' Stored only; this does not change the GridLine types set by the other grid properties.
    ''' </summary>
    Public Property GridSolid() As Boolean
        Get
            Return Me._GridSolid
        End Get
        Set(Value As Boolean)
            Me._GridSolid = Value
        End Set
    End Property
#End Region

#Region "Public Property hDCPrinter() As Long"
    Public Property hDCPrinter() As IntPtr
        Get
            Return IntPtr.Zero
        End Get
        Set(Value As IntPtr)
            Me._hDCPrinter = Value
        End Set
    End Property
#End Region

#Region "Public ReadOnly Property IsBlockSelected() As Boolean"
    Public ReadOnly Property IsBlockSelected() As Boolean
        Get
            Return MyBase.Sheets(0).IsBlockSelected
        End Get
    End Property
#End Region

#Region "Public Property LeftCol() As Integer"
    ''' <summary>
    ''' Stored only; the sheet's scroll position is neither read nor changed.
    ''' </summary>
    Public Property LeftCol() As Integer
        Get
            Return Me._LeftCol
        End Get
        Set(Value As Integer)
            Me._LeftCol = Value
        End Set
    End Property
#End Region

#Region "Public Property LockBackColor() As Long"
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property LockBackColor() As Drawing.Color
        Get
            Return MyBase.Sheets(0).LockBackColor
        End Get
        Set(Value As Drawing.Color)
            If Not MyBase.DesignMode Then
                ' Transparent is stored as Color.Empty, and in design mode the value is dropped
                ' entirely.
                If Value = Drawing.Color.Transparent Then Value = Drawing.Color.Empty
                MyBase.Sheets(0).LockBackColor = Value
            End If
        End Set
    End Property
#End Region

#Region "Public Property MaxCols() As Integer"
    Public Property MaxCols() As Integer
        Get
            AddFirstSheet()
            Return MyBase.Sheets(0).ColumnCount
        End Get
        Set(Value As Integer)
            AddFirstSheet()
            ' The column count is applied to both this control and SS_Value, so the two first
            ' sheets keep the same width.
            MyBase.Sheets(0).ColumnCount = Value
            Me.SS_Value.Sheets(0).ColumnCount = Value
        End Set
    End Property
#End Region

#Region "Public Property MaxRows() As Integer"
    Public Property MaxRows() As Integer
        Get
            AddFirstSheet()
            Return MyBase.Sheets(0).RowCount
        End Get
        Set(Value As Integer)
            ' Any exception during the resize is swallowed silently. _MaxRows is updated only if
            ' both sheets were resized.
            Try
                AddFirstSheet()
                MyBase.Sheets(0).RowCount = Value
                Me.SS_Value.Sheets(0).RowCount = Value
                Me._MaxRows = Value
            Catch ex As Exception

            End Try
        End Set
    End Property
#End Region

#Region "Public Sub InsertRows(ByVal Row As Integer, ByVal NumRows As Integer)"
    Public Sub InsertRows(lRow As Integer, lNumRows As Integer)
        ' Row is 1-based. InsertRows(3, 2) adds two rows at index 2, so the old third row moves
        ' down to the fifth position.
        MyBase.Sheets(0).AddRows(lRow - 1, lNumRows)
    End Sub
#End Region

#Region "Public Sub MoveRowRange(ByVal Row As Integer, ByVal Row2 As Integer, ByVal RowDest As Integer)"
    Public Sub MoveRowRange(lRow As Integer, lRow2 As Integer, lRowDest As Integer)
        ' Converts 1-based inclusive row bounds into a start index and a count, with -1 columns
        ' meaning entire rows. For example, MoveRowRange(2, 4, 10) moves 3 rows from index 1 to
        ' index 9.
        MyBase.Sheets(0).MoveRange(lRow - 1, -1, lRowDest - 1, -1, lRow2 - lRow + 1, -1, True)
    End Sub
#End Region

#Region "Public Sub DeleteRows(ByVal Row As Integer, ByVal NumRows As Integer)"
    Public Sub DeleteRows(lRow As Integer, lNumRows As Integer)
        ' The start row is 1-based, so DeleteRows(1, 3) removes indices 0 to 2.
        MyBase.Sheets(0).RemoveRows(lRow - 1, lNumRows)
    End Sub
#End Region

#Region "Public ReadOnly Property SelectionCount() As Integer"
    Public ReadOnly Property SelectionCount() As Integer
        Get
            Return MyBase.Sheets(0).SelectionCount
        End Get
    End Property
#End Region

#Region "Public ReadOnly Property MultiSelCount() As Integer"
    Public ReadOnly Property MultiSelCount() As Integer
        Get
            ' Returns the same sheet SelectionCount as the SelectionCount property.
            Return MyBase.Sheets(0).SelectionCount
        End Get
    End Property
#End Region

#Region "Public Property MultiSelIndex() As Integer"
    Public Property MultiSelIndex() As Integer
        Get
            Return Me._MultiSelIndex
        End Get
        Set(Value As Integer)
            Me._MultiSelIndex = Value
        End Set
    End Property
#End Region

#Region "Public WriteOnly Property OperationMode() As OperationModeType"
    Public Property OperationMode() As OperationModeConstants
        Set(Value As OperationModeConstants)
            Try
                AddFirstSheet()
                ' Value is cast by its numeric value to the FarPoint enum, so the two enumerations
                ' must agree number for number. A failure shows a message box and leaves
                ' _OperationMode unchanged.
                MyBase.Sheets(0).OperationMode = CType(Value, FarPoint.Win.Spread.OperationMode)
                Me._OperationMode = Value
            Catch ex As Exception
                MessageBox.Show("OperationMode error")
            End Try
        End Set
        Get
            AddFirstSheet()
            '.NETはマルチセレクト不可なので招喚側が瞬時にISブロックモードを切り替えて複数選択して削除してた
            If MyBase.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.MultiSelect Then
                Return OperationModeConstants.OperationModeMulti
            Else
                Return CType(MyBase.Sheets(0).OperationMode, OperationModeConstants)
            End If
        End Get
    End Property
#End Region

#End Region
End Class
End Namespace
