' Plain stand-in for FarPoint Spread's enumerations, event arguments, cell types, editors, borders and drawn shapes
' (FarPoint.Win.Spread, .CellType, .DrawingSpace and FarPoint.Win). Settings are held as set. Called members only.

Namespace FarPoint.Win.Spread

    Public Enum OperationMode : Normal : [ReadOnly] : RowMode : SingleSelect : MultiSelect : ExtendedSelect : End Enum
    Public Enum ComparisonOperator : EqualTo : NotEqualTo : GreaterThan : GreaterThanOrEqualTo : LessThan : LessThanOrEqualTo : Between : NotBetween : CustomFormula : IsTrue : End Enum
    Public Enum CellHorizontalAlignment : General : Left : Center : Right : End Enum
    Public Enum CellVerticalAlignment : General : Top : Center : Bottom : End Enum
    Public Enum InputMapMode : WhenFocused : WhenAncestorOfFocused : WhenShapeHasFocus : End Enum
    Public Enum ButtonDrawModes : Always = 0 : CurrentCell = 1 : CurrentColumn = 2 : CurrentRow = 4 : AlwaysPrimaryButton = 8 : End Enum
    Public Enum HeaderAutoText : Blank : Numbers : Letters : End Enum
    Public Enum SplitBoxPolicy : Always : AsNeeded : Never : End Enum
    Public Enum VerticalPosition : Nearest : Top : Center : Bottom : End Enum
    Public Enum HorizontalPosition : Nearest : Left : Center : Right : End Enum
    Public Enum BorderCollapse : Collapse : Separate : End Enum
    Public Enum ScrollBarTrackPolicy : Off : Vertical : Horizontal : Both : End Enum
    Public Enum ScrollBarPolicy : AsNeeded : Always : Never : End Enum
    Public Enum SelectionBlockOptions : None = 0 : Cells = 1 : Rows = 2 : Columns = 4 : Sheet = 8 : End Enum
    Public Enum SelectionStyles : None : Both : SelectionColors : SelectionRenderer : End Enum
    Public Enum TextTipPolicy : Off : Fixed : Floating : FixedFocusOnly : FloatingFocusOnly : End Enum
    Public Enum GridLineType : None : Flat : Raised : Lowered : End Enum
    Public Enum HitTestType : None : Cell : ColumnHeader : RowHeader : SheetCorner : End Enum

    Public NotInheritable Class DefaultSpreadSkins
        ''' <summary>
        ''' The default skin here is a bare Object with nothing to apply. In Spread, by contrast, it
        ''' is a SpreadSkin that carries a sheet's default look.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As Object = New Object()
    End Class

    Public Interface ISelectionRenderer
        Sub PaintSelection(g As Graphics, x As Integer, y As Integer, width As Integer, height As Integer)
    End Interface

    ''' <summary>Base of the event arguments that name the spread view and a cell.</summary>
    Public Class CellEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer

        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            Me.View = view : Me.Row = row : Me.Column = column
        End Sub
    End Class

    Public Class ChangeEventArgs
        Inherits CellEventArgs
        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            MyBase.New(view, row, column)
        End Sub
    End Class

    Public Class EditorNotifyEventArgs
        Inherits CellEventArgs
        Public ReadOnly Property EditingControl As Control

        Public Sub New(view As SpreadView, editor As Control, row As Integer, column As Integer)
            MyBase.New(view, row, column)
            EditingControl = editor
        End Sub
    End Class

    Public Class CellClickEventArgs
        Inherits CellEventArgs
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property Cancel As Boolean

        Public Sub New(view As SpreadView, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            MyBase.New(view, row, column)
            Me.X = x : Me.Y = y : Me.Button = button : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
    End Class

    Public Class LeaveCellEventArgs
        Inherits CellEventArgs
        Public ReadOnly Property NewRow As Integer
        Public ReadOnly Property NewColumn As Integer
        Public Property Cancel As Boolean

        Public Sub New(view As SpreadView, row As Integer, column As Integer, newRow As Integer, newColumn As Integer)
            MyBase.New(view, row, column)
            Me.NewRow = newRow : Me.NewColumn = newColumn
        End Sub
    End Class

    Public Class EditModeStartingEventArgs
        Inherits EventArgs
        Public Property Cancel As Boolean
    End Class

    Public Class TopChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldTop As Integer
        Public ReadOnly Property NewTop As Integer

        Public Sub New(oldTop As Integer, newTop As Integer)
            Me.OldTop = oldTop : Me.NewTop = newTop
        End Sub
    End Class

    Public Class LeftChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldLeft As Integer
        Public ReadOnly Property NewLeft As Integer

        Public Sub New(oldLeft As Integer, newLeft As Integer)
            Me.OldLeft = oldLeft : Me.NewLeft = newLeft
        End Sub
    End Class

    Public Class TextTipFetchEventArgs
        Inherits CellEventArgs
        Public Property ShowTip As Boolean
        Public Property TipText As String

        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            MyBase.New(view, row, column)
        End Sub
    End Class

    Public Class ColumnWidthChangeExtents
        Public ReadOnly Property FirstColumn As Integer
        Public ReadOnly Property LastColumn As Integer

        Public Sub New(first As Integer, last As Integer)
            FirstColumn = first : LastColumn = last
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return LastColumn - FirstColumn + 1
            End Get
        End Property
    End Class

    Public Class RowHeightChangeExtents
        Public ReadOnly Property FirstRow As Integer
        Public ReadOnly Property LastRow As Integer

        Public Sub New(first As Integer, last As Integer)
            FirstRow = first : LastRow = last
        End Sub
    End Class

    Public Class ColumnWidthChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property ColumnList As ColumnWidthChangeExtents()

        Public Sub New(list As ColumnWidthChangeExtents())
            ColumnList = list
        End Sub
    End Class

    Public Class RowHeightChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowList As RowHeightChangeExtents()

        Public Sub New(list As RowHeightChangeExtents())
            RowList = list
        End Sub
    End Class

End Namespace

Namespace FarPoint.Win.Spread.CellType

    Public Interface ICellType
    End Interface

    ''' <summary>
    ''' This interface declares no members here, so the renderers that implement it in this file
    ''' draw nothing. In Spread, by contrast, IRenderer has the PaintCell method that a sheet calls
    ''' to draw each cell.
    ''' </summary>
    Public Interface IRenderer
    End Interface

    Public Enum LeadingZero : UseRegional : Yes : No : End Enum
    Public Enum EditorValue : [String] : Index : ItemData : Text : End Enum
    Public Enum DateTimeFormat : ShortDate : LongDate : ShortDateWithTime : TimeOnly : UserDefined : End Enum
    Public Enum CharacterSet : AllCharacters : Ascii : Numeric : Alpha : AlphaNumeric : End Enum

    Public Class GeneralCellType
        Implements ICellType, IRenderer
    End Class

    Public Class TextCellType
        Inherits GeneralCellType
        Public Property CharacterSet As CharacterSet
        Public Property MaxLength As Integer
        Public Property Multiline As Boolean
        Public Property [Static] As Boolean
        Public Property WordWrap As Boolean
        Public Property DropDownButton As Boolean
    End Class

    Public Class NumberCellType
        Inherits GeneralCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property DecimalSeparator As String = "."
        Public Property Separator As String = ","
        Public Property LeadingZero As LeadingZero
        Public Property MaximumValue As Double = 99999999999999
        Public Property MinimumValue As Double = -99999999999999
        Public Property ShowSeparator As Boolean
        Public Property NullDisplay As String
        Public Property SpinButton As Boolean
    End Class

    Public Class CurrencyCellType
        Inherits NumberCellType
        Public Property ShowCurrencySymbol As Boolean = True
    End Class

    Public Class PercentCellType
        Inherits NumberCellType
    End Class

    Public Class DateTimeCellType
        Inherits GeneralCellType
        Public Property Calendar As Globalization.Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property DateDefault As Date
        Public Property TimeDefault As Date
        Public Property DateTimeFormat As DateTimeFormat
        Public Property UserDefinedFormat As String
        Public Property MaximumDate As Date = Date.MaxValue
        Public Property MinimumDate As Date = Date.MinValue
        Public Property MaximumTime As TimeSpan
        Public Property MinimumTime As TimeSpan
        Public Property NullDisplay As String
        Public Property SpinButton As Boolean
        Public Property TimeSeparator As String = ":"
    End Class

    Public Class ComboBoxCellType
        Inherits GeneralCellType
        Implements ICloneable
        Public Property Items As String()
        Public Property ItemData As String()
        Public Property EditorValue As EditorValue
        Public Property Editable As Boolean
        Public Property MaxLength As Integer
        Public Property ListWidth As Integer
        Public Property MaxDrop As Integer = 8
        Public Property DoubleClickTextToDropDown As Boolean
        Public Property DropDownOptions As FarPoint.Win.DropDownOptions
        Public Property DropDownWhenStartEditing As Boolean

        Public Sub Clear()
            Items = Nothing : ItemData = Nothing
        End Sub

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim c = DirectCast(MemberwiseClone(), ComboBoxCellType)
            c.Items = If(Items Is Nothing, Nothing, CType(Items.Clone(), String()))
            c.ItemData = If(ItemData Is Nothing, Nothing, CType(ItemData.Clone(), String()))
            Return c
        End Function
    End Class

    Public Class MultiColumnComboBoxCellType
        Inherits ComboBoxCellType
    End Class

    Public Class CheckBoxCellType
        Inherits GeneralCellType
        Public Property ThreeState As Boolean

        Friend Shared Function IsChecked(value As Object) As Boolean
            Return value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso (If(TypeOf value Is Boolean, CBool(value), Convert.ToString(value) <> "" AndAlso Convert.ToString(value) <> "0" AndAlso Convert.ToString(value).ToLowerInvariant() <> "false"))
        End Function
    End Class

    Public Class ButtonCellType
        Inherits GeneralCellType
        Public Property Text As String
    End Class

    Public Class ImageCellType
        Inherits GeneralCellType
        Public Property Style As FarPoint.Win.RenderStyle
    End Class

    Public Class MaskCellType
        Inherits GeneralCellType
        Public Property Mask As String = ""
        Public Property MaskChar As Char = "_"c

        ''' <summary>The value laid into the mask, gaps shown by MaskChar.</summary>
        Public Function Format(value As Object) As String
            Dim p As New System.ComponentModel.MaskedTextProvider(Mask) With {.PromptChar = MaskChar}
            p.Set(Convert.ToString(value))
            Return p.ToDisplayString()
        End Function
    End Class

    ''' <summary>The text editor laid over a cell: an edit box with no list.</summary>
    Public Class GeneralEditor
        Inherits FarPoint.Win.SuperEditBase
        Public Shadows Event DropDown As EventHandler(Of FarPoint.Win.DropDownEventArgs)

        Public Sub New()
            DropDownStyle = ComboBoxStyle.Simple
        End Sub

        Protected Overrides Sub OnDropDown(e As EventArgs)
            MyBase.OnDropDown(e)
            RaiseEvent DropDown(Me, New FarPoint.Win.DropDownEventArgs())
        End Sub
    End Class

    Public Class EnhancedColumnHeaderRenderer
        Implements IRenderer
        Public Property WordWrap As Boolean
    End Class

    Public Class EnhancedRowHeaderRenderer
        Implements IRenderer
        Public Property WordWrap As Boolean
        Public Property SelectedBackgroundColor As Color
        Public Property SelectedGridLineColor As Color
    End Class

End Namespace

Namespace FarPoint.Win.Spread.DrawingSpace

    Public Enum Moving : None : Horizontal : Vertical : HorizontalAndVertical : End Enum
    Public Enum Sizing : None : Width : Height : WidthAndHeight : End Enum

    ''' <summary>A shape drawn over a sheet: its bounds, colours and the moves it allows, as set.</summary>
    Public Class PSObject
        Public Property Name As String
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property BackColor As Color
        Public Property ShapeOutlineColor As Color
        Public Property ShapeOutlineStyle As Drawing2D.DashStyle
        Public Property ShapeOutlineThickness As Integer = 1
        Public Property CanFocus As Boolean = True
        Public Property CanMove As Moving = Moving.HorizontalAndVertical
        Public Property CanSize As Sizing = Sizing.WidthAndHeight
        Public Property CanRotate As Boolean = True
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Width As Integer
        Public Property Height As Integer

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return New Rectangle(Left, Top, Width, Height)
            End Get
        End Property

        Public Sub SetBounds(x As Integer, y As Integer, width As Integer, height As Integer)
            Left = x : Top = y : Me.Width = width : Me.Height = height
        End Sub
    End Class

    Public Class PSShape
        Inherits PSObject
    End Class

    Public Class RectangleShape
        Inherits PSShape
    End Class

    Public Class LineShape
        Inherits PSShape
    End Class

    Public Class DrawingContainer
        Public ReadOnly Property ContainedObjects As New List(Of PSShape)
    End Class

End Namespace

Namespace FarPoint.Win

    Public Enum VisualStyles : Auto : [On] : Off : End Enum
    Public Enum RenderStyle : Normal : Stretch : StretchAndScale : Tile : End Enum
    Public Enum DropDownOptions : Classic : Modern : End Enum

    Public Interface IBorder
    End Interface

    Public Class ComplexBorderSide
        Public ReadOnly Property Color As Color
        Public ReadOnly Property Width As Integer

        Public Sub New(color As Color, Optional width As Integer = 1)
            Me.Color = color : Me.Width = width
        End Sub
    End Class

    Public Class ComplexBorder
        Implements IBorder
        Public ReadOnly Property Left As ComplexBorderSide
        Public ReadOnly Property Top As ComplexBorderSide
        Public ReadOnly Property Right As ComplexBorderSide
        Public ReadOnly Property Bottom As ComplexBorderSide

        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
    End Class

    ''' <summary>Base of the editors laid over a cell: text with a selection, and a list where it has one.</summary>
    Public Class SuperEditBase
        Inherits ComboBox
    End Class

    Public Class FpCombo
        Inherits SuperEditBase
    End Class

    Public Class FpCheckBox
        Inherits CheckBox
        Public Event CheckChanged As EventHandler

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent CheckChanged(Me, e)
        End Sub
    End Class

    Public Class DropDownEventArgs
        Inherits EventArgs
    End Class

End Namespace
