' Exposes designer properties on the fpSpread control that read and write number formats, colours,
' text, tags and column widths on the first sheet, Sheets(0), at a current position. Each property
' finds its target through shared position state. Some call セル位置指定 to get a row and column. Others
' use the fields _Row/_Col or the 1-based _VB6_Row/_VB6_Col, where zero selects a header and a
' negative value selects a whole column or row. Callers must set the position before reading or
' writing. When the target has another cell type or the sheet has no columns, getters return fixed
' defaults and setters do nothing. In block mode, the colour setters apply to the range that ends
' at _Row2/_Col2.
Imports clsComboChoice = FarPoint.Win.Spread.CellType.ComboBoxCellType
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports System.ComponentModel

Namespace FPSpreadADO
Partial Public Class fpSpread
    Inherits FarPoint.Win.Spread.FpSpread

#Region "Designer Properties"

#Region "Protected member variables"

#End Region

    ''' <summary>
    ''' Minimum allowed value of the currency cell type at the position from セル位置指定. A row of -1 or
    ''' less reads the column's cell type and any other row reads the single cell's type. It returns
    ''' -99999999.99 when the position is not resolved or the type is not CustomCurrencyCellType.
    ''' The cell type stores a Decimal, so the getter converts with CDbl and the setter with CDec.
    ''' </summary>
    Public Property TypeCurrencyMin() As Double
        Get
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                If r <= -1 Then
                    If TypeOf Sheets(0).Columns(c).CellType Is CustomCurrencyCellType Then
                        Return CDbl(CType(Sheets(0).Columns(c).CellType, CustomCurrencyCellType).MinimumValue)
                    End If
                ElseIf TypeOf Sheets(0).Cells(r, c).CellType Is CustomCurrencyCellType Then
                    Return CDbl(CType(Sheets(0).Cells(r, c).CellType, CustomCurrencyCellType).MinimumValue)
                End If
            End If
            Return -99999999.99
        End Get
        Set(ByVal Value As Double)
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                Dim ct As ICellType
                ' For example, r = -1 and c = 2 changes the type held by Columns(2). r = 4 and c =
                ' 2 changes only the type held by Cells(4, 2).
                If r <= -1 Then
                    ct = Sheets(0).Columns(c).CellType
                Else
                    ct = Sheets(0).Cells(r, c).CellType
                End If
                If TypeOf ct Is CustomCurrencyCellType Then
                    CType(ct, CustomCurrencyCellType).MinimumValue = CDec(Value)
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maximum allowed value of the currency cell type, resolved the same way as TypeCurrencyMin.
    ''' It falls back to 99999999.99 when nothing matches, and the setter ignores targets that are
    ''' not CustomCurrencyCellType.
    ''' </summary>
    Public Property TypeCurrencyMax() As Double
        Get
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                If r <= -1 Then
                    If TypeOf Sheets(0).Columns(c).CellType Is CustomCurrencyCellType Then
                        Return CDbl(CType(Sheets(0).Columns(c).CellType, CustomCurrencyCellType).MaximumValue)
                    End If
                ElseIf TypeOf Sheets(0).Cells(r, c).CellType Is CustomCurrencyCellType Then
                    Return CDbl(CType(Sheets(0).Cells(r, c).CellType, CustomCurrencyCellType).MaximumValue)
                End If
            End If
            Return 99999999.99
        End Get
        Set(ByVal Value As Double)
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                Dim ct As ICellType
                If r <= -1 Then
                    ct = Sheets(0).Columns(c).CellType
                Else
                    ct = Sheets(0).Cells(r, c).CellType
                End If
                If TypeOf ct Is CustomCurrencyCellType Then
                    CType(ct, CustomCurrencyCellType).MaximumValue = CDec(Value)
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Separator string of the currency cell type at the resolved position. The getter returns
    ''' Nothing when the position is not resolved or the type does not match.
    ''' </summary>
    Public Property TypeCurrencySeparator() As String
        Get
            Dim separator As String = Nothing
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                If r <= -1 Then
                    If TypeOf Sheets(0).Columns(c).CellType Is CustomCurrencyCellType Then
                        separator = CType(Sheets(0).Columns(c).CellType, CustomCurrencyCellType).Separator
                    End If
                ElseIf TypeOf Sheets(0).Cells(r, c).CellType Is CustomCurrencyCellType Then
                    separator = CType(Sheets(0).Cells(r, c).CellType, CustomCurrencyCellType).Separator
                End If
            End If
            Return separator
        End Get
        Set(ByVal Value As String)
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                Dim ct As ICellType
                If r <= -1 Then
                    ct = Sheets(0).Columns(c).CellType
                Else
                    ct = Sheets(0).Cells(r, c).CellType
                End If
                If TypeOf ct Is CustomCurrencyCellType Then
                    CType(ct, CustomCurrencyCellType).Separator = Value
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal places of the currency cell type. The getter narrows the value to Short and defaults
    ''' to 0 when nothing matches.
    ''' </summary>
    Public Property TypeCurrencyDecPlaces() As Short
        Get
            Dim decPlaces As Short = 0
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                If r <= -1 Then
                    If TypeOf Sheets(0).Columns(c).CellType Is CustomCurrencyCellType Then
                        decPlaces = CShort(CType(Sheets(0).Columns(c).CellType, CustomCurrencyCellType).DecimalPlaces)
                    End If
                ElseIf TypeOf Sheets(0).Cells(r, c).CellType Is CustomCurrencyCellType Then
                    decPlaces = CShort(CType(Sheets(0).Cells(r, c).CellType, CustomCurrencyCellType).DecimalPlaces)
                End If
            End If
            Return decPlaces
        End Get
        Set(ByVal Value As Short)
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                Dim ct As ICellType
                If r <= -1 Then
                    ct = Sheets(0).Columns(c).CellType
                Else
                    ct = Sheets(0).Cells(r, c).CellType
                End If
                If TypeOf ct Is CustomCurrencyCellType Then
                    ' After changing DecimalPlaces, the setter assigns the same instance back to
                    ' the column or cell. The other currency setters only change the instance in
                    ' place.
                    Dim currencyType As CustomCurrencyCellType = CType(ct, CustomCurrencyCellType)
                    currencyType.DecimalPlaces = Value
                    If r <= -1 Then
                        Sheets(0).Columns(c).CellType = currencyType
                    Else
                        Sheets(0).Cells(r, c).CellType = currencyType
                    End If
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Whether the currency cell type shows its separator. It reads False when the position is not
    ''' resolved or the type is not CustomCurrencyCellType.
    ''' </summary>
    Public Property TypeCurrencyShowSep() As Boolean
        Get
            Dim showSep As Boolean = False
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                If r <= -1 Then
                    If TypeOf Sheets(0).Columns(c).CellType Is CustomCurrencyCellType Then
                        showSep = CType(Sheets(0).Columns(c).CellType, CustomCurrencyCellType).ShowSeparator
                    End If
                ElseIf TypeOf Sheets(0).Cells(r, c).CellType Is CustomCurrencyCellType Then
                    showSep = CType(Sheets(0).Cells(r, c).CellType, CustomCurrencyCellType).ShowSeparator
                End If
            End If
            Return showSep
        End Get
        Set(ByVal Value As Boolean)
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                Dim ct As ICellType
                If r <= -1 Then
                    ct = Sheets(0).Columns(c).CellType
                Else
                    ct = Sheets(0).Cells(r, c).CellType
                End If
                If TypeOf ct Is CustomCurrencyCellType Then
                    CType(ct, CustomCurrencyCellType).ShowSeparator = Value
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Looks up the cell type with getCelltype_Col instead of セル位置指定, and reads and writes
    ''' ShowSeparator of a NumberCellType. Any other type reads as False and ignores writes.
    ''' </summary>
    Public Property TypeCurrencyShowSymbol() As Boolean
        Get
            Dim ct As ICellType = getCelltype_Col()
            If TypeOf ct Is NumberCellType Then
                Return CType(ct, NumberCellType).ShowSeparator
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Dim ct As ICellType = getCelltype_Col()
            If TypeOf ct Is NumberCellType Then
                CType(ct, NumberCellType).ShowSeparator = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Minimum of the NumberCellType returned by getCelltype_Col. It reads 0 when that type is not
    ''' a NumberCellType, and writes to any other type are dropped.
    ''' </summary>
    Public Property TypeNumberMin() As Double
        Get
            Dim ct As ICellType = getCelltype_Col()
            If TypeOf ct Is NumberCellType Then
                Return CType(ct, NumberCellType).MinimumValue
            Else
                Return 0
            End If
        End Get
        Set(ByVal Value As Double)
            Dim ct As ICellType = getCelltype_Col()
            If TypeOf ct Is NumberCellType Then
                CType(ct, NumberCellType).MinimumValue = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maximum of the NumberCellType returned by getCelltype_Col. As with the minimum, it reads 0
    ''' and drops writes for any other cell type.
    ''' </summary>
    Public Property TypeNumberMax() As Double
        Get
            Dim ct As ICellType = getCelltype_Col()
            If TypeOf ct Is NumberCellType Then
                Return CType(ct, NumberCellType).MaximumValue
            Else
                Return 0
            End If
        End Get
        Set(ByVal Value As Double)
            Dim ct As ICellType = getCelltype_Col()
            If TypeOf ct Is NumberCellType Then
                CType(ct, NumberCellType).MaximumValue = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maps to DecimalSeparator of the NumberCellType. The getter returns an empty string when the
    ''' current type is not numeric.
    ''' </summary>
    Public Property TypeNumberSeparator() As String
        Get
            Dim ct As ICellType = getCelltype_Col()
            If TypeOf ct Is NumberCellType Then
                Return CType(ct, NumberCellType).DecimalSeparator
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            Dim ct As ICellType = getCelltype_Col()
            If TypeOf ct Is NumberCellType Then
                CType(ct, NumberCellType).DecimalSeparator = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other number properties, this one resolves its target through セル位置指定, so a row of
    ''' -1 or less means the whole column. The setter assigns the changed type back to the column or
    ''' cell, just as the currency version does.
    ''' </summary>
    Public Property TypeNumberDecPlaces() As Short
        Get
            Dim decPlaces As Short = 0
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                If r <= -1 Then
                    If TypeOf Sheets(0).Columns(c).CellType Is NumberCellType Then
                        decPlaces = CShort(CType(Sheets(0).Columns(c).CellType, NumberCellType).DecimalPlaces)
                    End If
                ElseIf TypeOf Sheets(0).Cells(r, c).CellType Is NumberCellType Then
                    decPlaces = CShort(CType(Sheets(0).Cells(r, c).CellType, NumberCellType).DecimalPlaces)
                End If
            End If
            Return decPlaces
        End Get
        Set(ByVal Value As Short)
            Dim r, c As Integer
            If セル位置指定(r, c) Then
                Dim ct As ICellType
                If r <= -1 Then
                    ct = Sheets(0).Columns(c).CellType
                Else
                    ct = Sheets(0).Cells(r, c).CellType
                End If
                If TypeOf ct Is NumberCellType Then
                    Dim numberType As NumberCellType = CType(ct, NumberCellType)
                    numberType.DecimalPlaces = Value
                    If r <= -1 Then
                        Sheets(0).Columns(c).CellType = numberType
                    Else
                        Sheets(0).Cells(r, c).CellType = numberType
                    End If
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Tag of the single cell at the 0-based _Row/_Col. It needs both indexes to be zero or more:
    ''' otherwise the getter returns Nothing and the setter does nothing.
    ''' </summary>
    Public Property CellTag() As String
        Get
            If _Row >= 0 And _Col >= 0 Then
                Return CStr(Sheets(0).Cells(_Row, _Col).Tag)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String)
            If _Row >= 0 And _Col >= 0 Then
                Sheets(0).Cells(_Row, _Col).Tag = Value
            End If
        End Set
    End Property

    Public Property ScrollBarWidth() As Int16
        Get
            Return _ScrollBarWidth
        End Get
        Set(ByVal Value As Int16)
            _ScrollBarWidth = Value
        End Set
    End Property

    Public Property ScrollBarHeight() As Int16
        Get
            Return _ScrollBarHeight
        End Get
        Set(ByVal Value As Int16)
            _ScrollBarHeight = Value
        End Set

    End Property

    ' Toggles the appearance of the highlight that designates the active cell.
    Public Property ActiveCellHighlightStyle() As ActiveCellHighlightStyleConstants
        Get
            Return _ActiveCellHighlightStyle
        End Get
        Set(ByVal Value As ActiveCellHighlightStyleConstants)
            _ActiveCellHighlightStyle = Value
        End Set

    End Property
    ' Returns/sets the background color of a column, row, or cell.
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property VB6_BackColor() As Integer
        Get
            ' Inside the getter, assigning to VB6_BackColor sets the return value. If any step
            ' throws, the empty Catch swallows the error and the property returns 0.
            Try
                Dim retColorTemp As Color

                If Sheets(0).Columns.Count > 0 Then
                    ' The branches are tested in order. Both _VB6_Row and _VB6_Col at zero or less
                    ' means the whole sheet. A row of 0 means the column header and a column of 0
                    ' means the row header. A negative row or column means a whole column or row,
                    ' and anything else is one cell.
                    If _VB6_Row <= 0 And _VB6_Col <= 0 Then
                        retColorTemp = Sheets(0).NullBackColor
                    ElseIf _VB6_Row = 0 Then
                        retColorTemp = Sheets(0).ColumnHeader.Cells.Get(0, _Col).BackColor
                    ElseIf _VB6_Col = 0 Then
                        retColorTemp = Sheets(0).RowHeader.Cells.Get(_Row, 0).BackColor
                    ElseIf _VB6_Row <= -1 Then
                        retColorTemp = Sheets(0).Columns(_Col).BackColor
                    ElseIf _VB6_Col <= -1 Then
                        retColorTemp = Sheets(0).Rows(_Row).BackColor
                    Else
                        retColorTemp = Sheets(0).Cells(_Row, _Col).BackColor

                        ' A zero alpha means the cell has no colour of its own, so the column
                        ' colour is reported instead.
                        If retColorTemp.A = 0 Then
                            retColorTemp = Sheets(0).Columns(_Col).BackColor
                        End If

                    End If
                Else
                    retColorTemp = Color.White
                End If

                ' Any colour still transparent after the lookups is reported as white. The OLE
                ' value returned is therefore never that of an empty colour.
                If retColorTemp.A = 0 Then retColorTemp = Color.White

                VB6_BackColor = ColorTranslator.ToOle(retColorTemp)
            Catch ex As Exception
            End Try
        End Get

        Set(ByVal Value As Integer)
            Dim Col As Drawing.Color
            Try

                ' A Value of zero or less leaves Col as the default, empty Color. That empty
                ' colour is then written to the target.
                If Value > 0 Then
                    Col = ColorTranslator.FromOle(Value)
                End If
                If Sheets(0).Columns.Count > 0 Then
                    If _VB6_Row <= 0 And _VB6_Col <= 0 Then
                        Sheets(0).NullBackColor = Col
                    ElseIf _VB6_Row = 0 Then
                        Sheets(0).ColumnHeader.Cells.Get(0, _Col).BackColor = Col
                    ElseIf _VB6_Col = 0 Then
                        Sheets(0).RowHeader.Cells.Get(_Row, 0).BackColor = Col
                    ElseIf _VB6_Row <= -1 Then
                        ' Clears every cell's own back colour in the column before setting the
                        ' column colour. Otherwise, cell-level colours would hide it, which
                        ' matches the getter's fallback to the column when a cell colour has zero
                        ' alpha.
                        For I As Integer = 0 To Sheets(0).RowCount - 1

                            Sheets(0).Cells(I, _Col).BackColor = New Color
                        Next

                        Sheets(0).Columns(_Col).BackColor = Col
                    ElseIf _VB6_Col <= -1 Then
                        Sheets(0).Rows(_Row).BackColor = Col
                    Else

                        Dim r, c As Integer

                        ' For a single cell, the position comes from セル位置指定. In block mode the
                        ' colour covers the rectangle from (r, c) to (_Row2, _Col2); otherwise it
                        ' colours one cell, and only while the sheet is visible.
                        If セル位置指定(r, c) = True Then
                            If BlockMode = True AndAlso Sheets(0).Cells(r, c) IsNot Nothing Then
                                Sheets(0).Cells(r, c, _Row2, _Col2).BackColor = Col
                            Else
                                If Sheets(0).Visible Then
                                    If Sheets(0).Cells(r, c) IsNot Nothing Then
                                        Sheets(0).Cells(r, c).BackColor = Col
                                    End If

                                End If
                            End If
                        End If
                    End If
                End If

                ' The OLE value is stored only when every step above succeeded. The catch leaves
                ' _VB6_BackColor unchanged after a failure.
                _VB6_BackColor = Value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Sets the base control's border style and keeps its own copy. The getter returns that copy,
    ''' and DefaultValue lets the designer skip serializing the value 1.
    ''' </summary>
    <DefaultValue(GetType(Integer), "1")> _
    Public Property BorderStyle() As BorderStyleConstants
        Get
            Return _BorderStyle
        End Get
        Set(ByVal Value As BorderStyleConstants)
            MyBase.BorderStyle = Value
            _BorderStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' Routes the control's ForeColor through VB6_ForeColor, converting between Color and OLE
    ''' integers. Reading or writing ForeColor therefore works on the colour at the current
    ''' position, not on one colour for the whole control.
    ''' </summary>
    Public Overrides Property ForeColor() As Drawing.Color
        Get
            Return ColorTranslator.FromOle(VB6_ForeColor)
        End Get
        Set(ByVal value As System.Drawing.Color)
            VB6_ForeColor = ColorTranslator.ToOle(value)
        End Set
    End Property
    '
    ' Returns/sets the foreground color of a column, row, or cell.
    Public Property VB6_ForeColor() As Integer
        Get

            ' With no sheets the getter returns 0. It also returns 0 when a row, column or cell
            ' branch below fails its bounds check, because the Get then ends without a Return.
            If Me.Sheets.Count <= 0 Then
                Return 0
            End If

            ' A sheet with no columns reports white. An exception while reading reports black.
            If Sheets(0).Columns.Count > 0 Then
                Try
                    ' Header positions (row or column 0) share the branches for whole rows and
                    ' columns. A _VB6_Row of 0 or less reads Rows(_Row), and a _VB6_Col of 0 or
                    ' less reads Columns(_Col), once the 0-based index passes its range check.
                    If _VB6_Row <= 0 And _VB6_Col <= 0 Then
                        Return ColorTranslator.ToOle(Sheets(0).NullForeColor)
                    ElseIf _VB6_Row <= 0 Then  '
                        '_VB6_Row = 0 is the column title row, _Row = -1 is column title row when using
                        ' VB6_Col to refer to a column.
                        If _Row >= 0 And Sheets(0).RowCount > _Row Then
                            Return ColorTranslator.ToOle(Sheets(0).Rows(_Row).ForeColor)
                        End If
                    ElseIf _VB6_Col <= 0 Then
                        '_Col = 0 is the row header
                        If _Col >= 0 And Sheets(0).ColumnCount > _Col Then
                            Return ColorTranslator.ToOle(Sheets(0).Columns(_Col).ForeColor)
                        End If
                    Else
                        If _Row >= 0 And Sheets(0).ColumnCount > _Col And Sheets(0).RowCount > _Row Then
                            Return ColorTranslator.ToOle(Sheets(0).Cells(_Row, _Col).ForeColor)
                        End If
                    End If
                Catch ex As Exception
                    Return ColorTranslator.ToOle(System.Drawing.Color.Black) ' To match VB6 default color for sprText
                End Try
            Else
                Return ColorTranslator.ToOle(System.Drawing.Color.White) ' Background, not only header panel, is obviously white in a grid with no columns
            End If

        End Get

        Set(ByVal Value As Integer)

            Try
                If Me.Sheets.Count <= 0 Then
                    Exit Property
                End If
                Dim newForeColor As Drawing.Color

                ' The OLE value is converted once and then applied to whichever target the
                ' position selects.
                newForeColor = ColorTranslator.FromOle(Value)
                If Sheets(0).Columns.Count > 0 Then
                    ' Unlike the getter, the setter has no separate header branches. A _VB6_Row or
                    ' _VB6_Col of exactly 0 that is not paired with zero on the other axis falls
                    ' through to the cell branch.
                    If _VB6_Row <= 0 And _VB6_Col <= 0 Then
                        Sheets(0).NullForeColor = newForeColor

                    ElseIf _VB6_Row <= -1 Then
                        Sheets(0).Columns(_Col).ForeColor = newForeColor
                    ElseIf _VB6_Col <= -1 Then
                        Sheets(0).Rows(_Row).ForeColor = newForeColor
                    Else
                        ' In block mode the colour covers _Row/_Col through _Row2/_Col2; otherwise
                        ' it covers one cell. Both paths need at least one row and a cell at
                        ' (_Row, _Col).
                        If BlockMode AndAlso Sheets(0).Rows.Count > 0 AndAlso Sheets(0).Cells(_Row, _Col) IsNot Nothing Then
                            Sheets(0).Cells(_Row, _Col, _Row2, _Col2).ForeColor = newForeColor
                        Else
                            If Sheets(0).Rows.Count > 0 AndAlso Sheets(0).Cells(_Row, _Col) IsNot Nothing Then
                                Sheets(0).Cells(_Row, _Col).ForeColor = newForeColor
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Setter failures are shown to the user in a message box instead of being thrown.
                MessageBox.Show("VB6_ForeColor" & vbCrLf & ex.ToString())
            End Try
        End Set
    End Property
    Public Property hWnd() As IntPtr

        Get
            Return IntPtr.Zero  ' Not touched in migration. Setting back to IntPtr.Zero
        End Get
        Set(ByVal Value As IntPtr)
            _hWnd = Value
        End Set
    End Property
    ''' <summary>
    ''' Text of the header or cell at the 1-based _VB6_Row/_VB6_Col, translating combo-box cell
    ''' values into their displayed item text. It is hidden from designer serialization, and in
    ''' design mode it returns Nothing without touching the sheet.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overrides Property [Text]() As String
        Get

            If DesignMode Then
                Return Nothing
            End If

            Try

                If Sheets.Count > 0 Then

                    ' Column header case. For example, _VB6_Row = 0 and _VB6_Col = 3 reads
                    ' ColumnHeader.Cells(0, 2).
                    If _VB6_Row = 0 And _VB6_Col > 0 AndAlso _VB6_Col <= Sheets(0).ColumnCount Then
                        Return Sheets(0).ColumnHeader.Cells(0, _VB6_Col - 1).Value
                    End If

                    ' Row header case. For example, _VB6_Col = 0 and _VB6_Row = 5 reads
                    ' RowHeader.Cells(4, 0).
                    If _VB6_Col = 0 And _VB6_Row > 0 AndAlso _VB6_Row <= Sheets(0).RowCount Then
                        Return Sheets(0).RowHeader.Cells(_VB6_Row - 1, 0).Value
                    End If

                    ' Data cell case, used only when both 1-based indexes are positive and within
                    ' the sheet's row and column counts.
                    If _VB6_Row > 0 And _VB6_Col > 0 And _VB6_Row <= Sheets(0).RowCount And _VB6_Col <= Sheets(0).ColumnCount Then


                        'Supported cell types 
                        Dim ComboCellType As clsComboChoice = getComboCellTypeCurrent(True, _Row, _Col)

                        If ComboCellType IsNot Nothing Then
                            ' Combo cells hold different things in Value depending on EditorValue.
                            ' With String it is an index into Items; with ItemData it is an entry
                            ' of ItemData.
                            Select Case ComboCellType.EditorValue
                                Case EditorValue.String
                                    If Sheets(0).Cells(_Row, _Col).Value IsNot Nothing Then
                                        ' FarPoint.Win.Spread.ComboBoxCellType stores the value in the Value property as an index for the value in the items array.
                                        Dim Index As Integer
                                        ' For example, a Value of "2" with three Items returns
                                        ' Items(2). Index 0 with empty cell Text that differs from
                                        ' Items(0) returns the Text instead, which covers an
                                        ' editable combo left blank. An index outside Items also
                                        ' returns the cell Text.
                                        If Integer.TryParse(Sheets(0).Cells(_Row, _Col).Value, Index) Then
                                            If Index > -1 And ComboCellType.Items.Count > Index Then
                                                ' In case of Editable = True.
                                                If Index = 0 AndAlso String.IsNullOrEmpty(Sheets(0).Cells(_Row, _Col).Text) AndAlso _
                                                        Sheets(0).Cells(_Row, _Col).Text <> ComboCellType.Items(Index) Then
                                                    Return Sheets(0).Cells(_Row, _Col).Text
                                                Else
                                                    Return ComboCellType.Items(Index)

                                                End If
                                            Else
                                                ' Editable and user didn't choose an item
                                                Return Sheets(0).Cells(_Row, _Col).Text
                                            End If
                                        End If

                                    End If

                                ' The ItemData value is searched for in ItemData, and the matching
                                ' position gives the item. For example, if ItemData holds "A", "B"
                                ' and "C" and Value is "B", the index is 1 and the result is
                                ' Items(1).
                                Case EditorValue.ItemData
                                    If Sheets(0).Cells(_Row, _Col).Value IsNot Nothing AndAlso ComboCellType.ItemData IsNot Nothing Then
                                        Dim index As Integer = Array.IndexOf(ComboCellType.ItemData, CStr(Sheets(0).Cells(_Row, _Col).Value))
                                        If index > -1 And ComboCellType.Items.Length > index Then
                                            Return ComboCellType.Items(index)
                                        End If
                                    End If
                            End Select
                            ' Reached when no combo branch returned, such as an unparsable index
                            ' or an ItemData value that was not found. The cell's own Text is then
                            ' returned.
                            Return Sheets(0).Cells(_Row, _Col).Text

                        Else
                            ' A cell that is not a combo returns its Value only when that Value is
                            ' a String. Numbers and other types fall through to the empty string.
                            Dim v As Object = Sheets(0).Cells(_VB6_Row - 1, _VB6_Col - 1).Value

                            If TypeOf v Is String Then
                                Return v.ToString()
                            End If

                        End If


                    End If

                End If

            Catch ex As Exception

                ' Errors are shown in a message box, and the getter then returns an empty string.
                MessageBox.Show(ex.ToString())
            End Try

            Return ""
        End Get

        Set(ByVal Value As String)
            If DesignMode Then Return

            ' Header text is written by 0-based index and only within range: column headers check
            ' Columns.Count against _Col, and row headers check Rows.Count against _Row.
            If _VB6_Row = 0 And _VB6_Col > 0 Then

                If Sheets(0).Columns.Count > _Col Then
                    Sheets(0).ColumnHeader.Cells(0, _Col).Value = Value
                End If

            ElseIf _VB6_Col = 0 And _VB6_Row > 0 Then

                ' This means that a row in the row header has been set

                If Sheets(0).Rows.Count > _Row Then
                    Sheets(0).RowHeader.Cells(_Row, 0).Value = Value
                End If
            ElseIf _VB6_Row > 0 And _VB6_Col > 0 Then
                ' Handles text property for economical cellTypes where the text property is not the same as the
                'FormatterString used for text input. 

                Dim CT As ICellType = Sheets(0).Cells(_Row, _Col).CellType

                ' Returns the style of the column corresponding to the cell 
                ' if no style has been assigned. Setting the CellType of other
                ' cells is different and done by using the Cells(__, __) index.
                ' This means that this workaround per column is only possibly for
                ' new documents or cleared documents.

                If CT Is Nothing Then
                    ' Non-combo and non-checkbox cells write their Value by 1-based
                    ' _VB6_Row/_VB6_Col minus one. Combo and checkbox cells use Row - 1 and Col -
                    ' 1.
                    CT = Sheets(0).Columns(_Col).CellType
                End If

                ' Select Case True picks the first case whose TypeOf test holds. The order matters
                ' only for checkbox and combo types, which get special handling.
                Select Case True
                    Case TypeOf CT Is CheckBoxCellType
                        ' This double setting of text value not the same as for VB6 spread which only checks value.
                        Sheets(0).Cells(Row - 1, Col - 1).Text = Value

                    Case TypeOf CT Is ComboBoxCellType
                        'FarPoint.Win.Spread.ComboBoxCellType stores the value in the Value property as an index for the value in the items array.

                        ' The double setting of text value not the same as for VB6 spread which only checks value.
                        Dim clsCombo As clsComboChoice = CType(CT, ComboBoxCellType)

                        If clsCombo IsNot Nothing Then
                            Dim intCombo As Integer = -1

                            ' For String editors, Value stores the index of the text in Items. For
                            ' example, "Two" in Items {"One", "Two"} stores 1.
                            Select Case clsCombo.EditorValue
                                Case EditorValue.String
                                    If clsCombo.Items IsNot Nothing AndAlso clsCombo.Items.Length > 0 Then
                                        intCombo = Array.IndexOf(clsCombo.Items, Value)
                                        If intCombo > -1 Then
                                            Sheets(0).Cells(Row - 1, Col - 1).Value = intCombo
                                        Else
                                            ' Text not found in Items is kept as Text. An editable
                                            ' combo also stores -1 as Value, so the getter's index
                                            ' check falls back to Text.
                                            If clsCombo.Editable Then
                                                ' In case of Editable = True.
                                                Sheets(0).Cells(Row - 1, Col - 1).Value = -1
                                                Sheets(0).Cells(Row - 1, Col - 1).Text = Value
                                            Else
                                                Sheets(0).Cells(Row - 1, Col - 1).Text = Value
                                            End If
                                        End If
                                    Else
                                        Sheets(0).Cells(Row - 1, Col - 1).Text = Value
                                    End If
                                ' For ItemData editors, the text's position in Items selects the
                                ' parallel ItemData entry as the Value. For example, "Two" at
                                ' index 1 stores ItemData(1). A missing item, or an ItemData
                                ' shorter than that index, stores Nothing.
                                Case EditorValue.ItemData
                                    Dim strCombo As String = Nothing
                                    If clsCombo.Items IsNot Nothing AndAlso clsCombo.Items.Length > 0 Then
                                        intCombo = Array.IndexOf(clsCombo.Items, Value)
                                        If intCombo > -1 Then
                                            If clsCombo.ItemData.Length > intCombo Then
                                                strCombo = clsCombo.ItemData(intCombo)
                                            Else
                                                strCombo = Nothing
                                            End If
                                        Else
                                            strCombo = Nothing
                                        End If
                                    End If
                                    ' Value and Text are both set, so the getter can map the
                                    ' ItemData back while the display keeps the given text.
                                    Sheets(0).Cells(Row - 1, Col - 1).Value = strCombo
                                    Sheets(0).Cells(Row - 1, Col - 1).Text = Value
                                Case Else
                                    'In other cases, just put the text in Text Property
                                    Sheets(0).Cells(Row - 1, Col - 1).Text = Value
                            End Select
                        End If
                    Case Else
                        ' Other cell types take the string as Value. For indexes below 1024 the
                        ' same value is also written to the matching cell of SS_Value's first
                        ' sheet.
                        Sheets(0).Cells(_VB6_Row - 1, _VB6_Col - 1).Value = Value

                        ' At row or column 1024 or above, an empty Value returns at once; a
                        ' non-empty one gets no SS_Value write.
                        If _VB6_Row >= 1024 OrElse _VB6_Col >= 1024 Then
                            If String.IsNullOrEmpty(Value) = True Then 'this ignores out of bounds cells
                                Return
                            End If
                        Else
                            SS_Value.Sheets(0).Cells(_VB6_Row - 1, _VB6_Col - 1).Value = Value
                        End If
                End Select

            End If
        End Set

    End Property

    ''' <summary>
    ''' Default property, so an indexer on the control reads ColWidth. Index 0 is the row header
    ''' column, -2 is the current 1-based Col, and a positive n is sheet column n - 1. Hidden
    ''' columns read as width 0. An index of -1 leaves the width at 0 on read.
    ''' </summary>
    Default Public Property ColWidth(ByVal lCol As Integer) As Double
        Get
            Dim colWidthValue As Double
            Dim ColWidthPixcel As Double
            If lCol = 0 Then
                colWidthValue = Sheets(0).RowHeader.Columns(0).Width
            ElseIf lCol = -1 Then

            ElseIf lCol = -2 Then
                If Col > 0 AndAlso Col <= Sheets(0).ColumnCount Then
                    If Sheets(0).Columns(Col - 1).Visible Then
                        colWidthValue = Sheets(0).Columns(Col - 1).Width
                    Else
                        colWidthValue = 0
                    End If

                Else
                    colWidthValue = 0
                End If
            Else
                ' A positive index past the last column returns 0 straight away, before any unit
                ' conversion.
                If Sheets(0).Columns.Count > lCol - 1 Then
                    If Sheets(0).Columns(lCol - 1).Visible Then
                        colWidthValue = Sheets(0).Columns(lCol - 1).Width
                    Else
                        colWidthValue = 0
                    End If
                Else
                    Return 0
                End If

            End If
            ' Normal and Twips units multiply the stored width by Twip_To_Pixcel and round to an
            ' integer with CInt. VGABase and other units return the stored width unchanged.
            Select Case UnitType
                Case UnitTypeConstants.UnitTypeNormal
                    ColWidthPixcel = colWidthValue * Twip_To_Pixcel
                    Return CInt(ColWidthPixcel)
                Case UnitTypeConstants.UnitTypeTwips
                    ColWidthPixcel = colWidthValue * Twip_To_Pixcel
                    Return CInt(ColWidthPixcel)
                Case UnitTypeConstants.UnitTypeVGABase
                    Return colWidthValue
                Case Else
                    Return colWidthValue
            End Select
        End Get
        Set(ByVal Value As Double)
            Dim colWidthValue As Double

            ' The setter divides by Twip_To_Pixcel for the same units the getter multiplies. The
            ' getter's CInt rounding means a written value may read back slightly different.
            Select Case UnitType
                Case UnitTypeConstants.UnitTypeNormal
                    colWidthValue = Value / Twip_To_Pixcel
                Case UnitTypeConstants.UnitTypeTwips
                    colWidthValue = Value / Twip_To_Pixcel
                Case UnitTypeConstants.UnitTypeVGABase
                    colWidthValue = Value
                Case Else
                    colWidthValue = Value
            End Select

            ' Index 0 sets the row header width, and -1 sets every column at once.
            If lCol = 0 Then
                Sheets(0).RowHeader.Columns(0).Width = colWidthValue
            ElseIf lCol = -1 Then
                ' All Columns
                For I As Integer = 0 To Sheets(0).Columns.Count - 1
                    ' Columns listed in lstDesignerVisible_False_ColumnIndex are forced hidden
                    ' instead of being given a width. A width write therefore never shows a column
                    ' the designer hid.
                    If lstDesignerVisible_False_ColumnIndex.Contains(I) Then
                        Sheets(0).Columns(I).Visible = False
                    Else
                        Sheets(0).Columns(I).Width = colWidthValue
                    End If
                Next
            ElseIf lCol = -2 Then

                ' With index -2, the target is sheet column Col - 1, used only when Col is between
                ' 1 and ColumnCount.
                If Col > 0 AndAlso Col <= Sheets(0).ColumnCount Then
                    If lstDesignerVisible_False_ColumnIndex.Contains(Col - 1) Then
                        Sheets(0).Columns(Col - 1).Visible = False
                    Else
                        Sheets(0).Columns(Col - 1).Width = colWidthValue
                    End If

                End If
            Else
                If Sheets(0).Columns.Count > lCol - 1 Then

                    If lstDesignerVisible_False_ColumnIndex.Contains(lCol - 1) Then
                        Sheets(0).Columns(lCol - 1).Visible = False
                    Else
                        Sheets(0).Columns(lCol - 1).Width = colWidthValue
                    End If
                End If

            End If
            ' Stores the value as passed, in caller units, even when no column matched.
            _ColWidth = Value
        End Set

    End Property

#End Region

End Class
End Namespace
