' Stand-in for GrapeCity SPREAD for WPF (GcSpreadGrid), which no registry serves. A plain control
' that holds the columns, rows, cells, selection and sort order its callers set and read, and
' reads bound rows through each column's data field; it draws nothing.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Public Class GcSpreadGrid
    Inherits Control

    Public Shared ReadOnly FrozenColumnCountProperty As DependencyProperty =
        DependencyProperty.Register("FrozenColumnCount", GetType(Integer), GetType(GcSpreadGrid), New PropertyMetadata(0))

    Private _itemsSource As IEnumerable

    Public Sub New()
        Columns = New ColumnCollection(Me)
        Rows = New RowCollection(Me)
        EditCommands = New EditCommands(Me)
    End Sub

    Public Property FrozenColumnCount As Integer
        Get
            Return CInt(GetValue(FrozenColumnCountProperty))
        End Get
        Set(value As Integer)
            SetValue(FrozenColumnCountProperty, value)
        End Set
    End Property

    Public ReadOnly Property Columns As ColumnCollection
    Public ReadOnly Property Rows As RowCollection
    Public ReadOnly Property SortDescriptions As New SpreadSortDescriptionCollection
    Public ReadOnly Property ConditionalFormat As New ConditionalFormats.ConditionalFormatCollection
    Public ReadOnly Property SelectedRanges As New ObservableCollection(Of CellRange)
    Public ReadOnly Property RowHeader As New Header
    Public ReadOnly Property ColumnHeader As New Header
    Public ReadOnly Property EditCommands As EditCommands
    Public Property CanUserResizeColumns As Boolean = True
    Public Property CanUserResizeRows As Boolean = True
    Public Property CanUserAddRows As Boolean
    Public Property CanUserDragFill As Boolean
    Public Property AutoGenerateColumns As Boolean = True
    Public Property ColumnDragMode As DragMode
    Public Property RowDragMode As DragMode
    Public Property Locked As Boolean
    Public Property DefaultRowHeight As Double = 20
    Public Property SelectionUnit As SelectionUnit
    Public Property SelectionPolicy As SelectionPolicy
    Public Property SelectionBorder As BorderLine
    Public Property HorizontalGridLine As BorderLine
    Public Property VerticalGridLine As BorderLine
    Public Property HorizontalScrollBarVisibility As ScrollBarVisibility
    Public Property VerticalScrollBarVisibility As ScrollBarVisibility
    ''' <summary>When True, every cell made active is put into edit at once.</summary>
    Public Property EditModePermanent As Boolean
    Private _activeCellPosition As CellPosition
    Private _editing As Boolean

    Public Event AutoGeneratingColumn As EventHandler(Of SpreadAutoGeneratingColumnEventArgs)
    Public Event SelectionChanged As EventHandler
    Public Event CellEnter As EventHandler(Of SpreadCellEnterEventArgs)
    Public Event CellLeave As EventHandler(Of SpreadCellLeaveEventArgs)
    Public Event RowCollectionChanged As EventHandler(Of SpreadCollectionChangedEventArgs)
    Public Event CellBeginEdit As EventHandler(Of SpreadCellBeginEditEventArgs)
    Public Event CellEditEnded As EventHandler(Of SpreadCellEditEndedEventArgs)
    Public Event SelectionChanging As EventHandler(Of SelectionChangingEventArgs)

    ''' <summary>
    ''' Moving the active cell ends a cell edit (CellEditEnded), raises CellLeave for the old cell and
    ''' CellEnter for the new one.
    ''' </summary>
    Public Property ActiveCellPosition As CellPosition
        Get
            Return _activeCellPosition
        End Get
        Set(value As CellPosition)
            If _activeCellPosition IsNot Nothing Then
                EndEdit()
                RaiseEvent CellLeave(Me, New SpreadCellLeaveEventArgs)
            End If
            _activeCellPosition = value
            If value IsNot Nothing Then
                RaiseEvent CellEnter(Me, New SpreadCellEnterEventArgs)
                If EditModePermanent Then BeginEdit()
            End If
        End Set
    End Property

    Public ReadOnly Property ActiveCell As Cell
        Get
            Return If(ActiveRow Is Nothing OrElse ActiveColumn Is Nothing, Nothing, Item(ActiveRowIndex, ActiveColumnIndex))
        End Get
    End Property

    ''' <summary>Puts the active cell into edit unless a CellBeginEdit handler cancels it.</summary>
    Public Sub BeginEdit()
        If _editing OrElse ActiveCell Is Nothing Then Return
        Dim e As New SpreadCellBeginEditEventArgs With {.BeginEditAction = SpreadBeginEditAction.Programmatic}
        RaiseEvent CellBeginEdit(Me, e)
        _editing = Not e.Cancel
    End Sub

    Private Sub EndEdit()
        If Not _editing Then Return
        _editing = False
        RaiseEvent CellEditEnded(Me, New SpreadCellEditEndedEventArgs)
    End Sub

    ''' <summary>Cells read their values through from the bound items, so nothing cached needs refreshing.</summary>
    Public Sub RefreshCellValue()
    End Sub

    ''' <summary>Each item of the source becomes a row; columns are generated from its properties when AutoGenerateColumns is on.</summary>
    Public Property ItemsSource As IEnumerable
        Get
            Return _itemsSource
        End Get
        Set(value As IEnumerable)
            ' Rows are built once from the source as it stands when it is set, so items later
            ' added to or removed from an observable source give no new or lost rows in this stub,
            ' whereas the SPREAD grid follows such collection changes.
            _itemsSource = value
            Rows.Clear()
            If value Is Nothing Then Return
            Dim first As Object = Nothing
            For Each dataItem As Object In value
                If first Is Nothing Then first = dataItem
                Rows.Add(New Row With {.DataItem = dataItem})
            Next
            If AutoGenerateColumns AndAlso first IsNot Nothing AndAlso Columns.Count = 0 Then
                For Each p In TypeDescriptor.GetProperties(first).Cast(Of PropertyDescriptor)()
                    Dim c As New Column With {.Name = p.Name, .Header = p.Name, .DataField = New PropertyDataField With {.Property = p.Name}}
                    Dim e As New SpreadAutoGeneratingColumnEventArgs With {.Column = c, .PropertyName = p.Name}
                    RaiseEvent AutoGeneratingColumn(Me, e)
                    If Not e.Cancel Then Columns.Add(e.Column)
                Next
            End If
        End Set
    End Property

    Public Property RowCount As Integer
        Get
            Return Rows.Count
        End Get
        Set(value As Integer)
            While Rows.Count < value
                Rows.Add(New Row)
            End While
            While Rows.Count > value
                Rows.RemoveAt(Rows.Count - 1)
            End While
        End Set
    End Property

    Public Property ColumnCount As Integer
        Get
            Return Columns.Count
        End Get
        Set(value As Integer)
            While Columns.Count < value
                Columns.Add(New Column)
            End While
            While Columns.Count > value
                Columns.RemoveAt(Columns.Count - 1)
            End While
        End Set
    End Property

    Public ReadOnly Property NewRowIndex As Integer
        Get
            Return If(CanUserAddRows, Rows.Count, -1)
        End Get
    End Property

    Public ReadOnly Property ActiveRowIndex As Integer
        Get
            Return If(ActiveCellPosition Is Nothing, -1, ActiveCellPosition.Row)
        End Get
    End Property

    Public ReadOnly Property ActiveColumnIndex As Integer
        Get
            Return If(ActiveCellPosition Is Nothing, -1, ActiveCellPosition.Column)
        End Get
    End Property

    Public ReadOnly Property ActiveRow As Row
        Get
            Return If(ActiveRowIndex >= 0 AndAlso ActiveRowIndex < Rows.Count, Rows(ActiveRowIndex), Nothing)
        End Get
    End Property

    Public ReadOnly Property ActiveColumn As Column
        Get
            Return If(ActiveColumnIndex >= 0 AndAlso ActiveColumnIndex < Columns.Count, Columns(ActiveColumnIndex), Nothing)
        End Get
    End Property

    ''' <summary>The bound item of the active row; setting it makes that item's row active.</summary>
    Public Property SelectedItem As Object
        Get
            Return ActiveRow?.DataItem
        End Get
        Set(value As Object)
            Dim row = Rows.FirstOrDefault(Function(r) Equals(r.DataItem, value))
            If row IsNot Nothing Then [Select](New CellRange(row.Index, -1, 1, 1), SelectionType.SingleCell)
        End Set
    End Property

    Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
        Get
            Return Rows(row).Cell(column)
        End Get
    End Property

    Default Public ReadOnly Property Item(row As Integer, columnName As String) As Cell
        Get
            Return Rows(row).Cell(Columns.IndexOf(Columns(columnName)))
        End Get
    End Property

    Public ReadOnly Property Cells(row As Integer, column As Integer) As Cell
        Get
            Return Item(row, column)
        End Get
    End Property

    Public Function GetCellValue(row As Integer, column As Integer) As Object
        Return Item(row, column).Value
    End Function

    ''' <summary>Makes the given range the only selection and its first cell the active cell.</summary>
    Public Sub [Select](range As CellRange, type As SelectionType)
        RaiseEvent SelectionChanging(Me, New SelectionChangingEventArgs)
        If type <> SelectionType.Add Then SelectedRanges.Clear()
        SelectedRanges.Add(range)
        ActiveCellPosition = New CellPosition(Math.Max(range.Row, 0), Math.Max(range.Column, 0))
        RaiseEvent SelectionChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Runs each column's validator over the row; True when all pass.</summary>
    Public Function ValidateRow(row As Integer) As Boolean
        Dim ok = True
        For c As Integer = 0 To Columns.Count - 1
            Dim v = Columns(c).CellValidator
            If v Is Nothing Then Continue For
            Dim value = GetCellValue(row, c)
            If v.IgnoreBlank AndAlso (value Is Nothing OrElse "".Equals(value)) Then Continue For
            If Not v.IsValid(Nothing, row, c, New ActualValue(value)) Then ok = False
        Next
        Return ok
    End Function

    Public Function CommitRowEdit(exitEditMode As Boolean) As Boolean
        If exitEditMode Then EndEdit()
        Return True
    End Function

    ''' <summary>No layout is drawn, so every point misses the cells.</summary>
    Public Function HitTest(point As Point) As HitTestInfo
        Return New HitTestInfo
    End Function

    Public Sub Reset()
        Columns.Clear()
        Rows.Clear()
        _itemsSource = Nothing
        SortDescriptions.Clear()
        ConditionalFormat.Clear()
    End Sub

    ''' <summary>
    ''' In this stub this does nothing and every column keeps the width it was given, unlike SPREAD,
    ''' where it resizes the listed columns to fit their contents.
    ''' </summary>
    Public Sub AutoFitColumns(columns As IEnumerable(Of Integer))
    End Sub

    ''' <summary>
    ''' Row heights likewise stay as set here, whereas SPREAD fits the listed rows to their
    ''' contents.
    ''' </summary>
    Public Sub AutoFitRows(rows As IEnumerable(Of Integer))
    End Sub

    ''' <summary>
    ''' No scrolling happens in this stub, unlike SPREAD, which brings the column into view at the
    ''' requested position. ShowRow below is the same for rows.
    ''' </summary>
    Public Sub ShowColumn(column As Integer, position As HorizontalPosition)
    End Sub

    Public Sub ShowRow(row As Integer, position As VerticalPosition)
    End Sub

    Protected Friend Sub OnRowCollectionChanged(action As CollectionChangedAction)
        RaiseEvent RowCollectionChanged(Me, New SpreadCollectionChangedEventArgs With {.Action = action})
    End Sub
End Class

Public Class Header
    Public Property IsVisible As Boolean = True
    Public ReadOnly Property Columns As New List(Of Column) From {New Column With {.Width = 40}}
End Class

''' <summary>Copy puts the selected cells on the clipboard as tab-separated lines; Paste writes them back from the active cell.</summary>
Public Class EditCommands
    Public ReadOnly Property Copy As SpreadCommand
    Public ReadOnly Property Paste As SpreadCommand

    Friend Sub New(grid As GcSpreadGrid)
        Copy = New SpreadCommand(Sub() Clipboard.SetText(String.Join(vbCrLf,
            grid.SelectedRanges.SelectMany(Function(r) Enumerable.Range(Math.Max(r.Row, 0), r.RowCount)).Select(Function(i) String.Join(vbTab,
                Enumerable.Range(0, grid.ColumnCount).Select(Function(c) grid(i, c).Text))))))
        Paste = New SpreadCommand(Sub()
                                      Dim lines = Clipboard.GetText().Replace(vbCrLf, vbLf).TrimEnd(vbLf(0)).Split(vbLf(0))
                                      For i As Integer = 0 To lines.Length - 1
                                          Dim values = lines(i).Split(vbTab(0))
                                          For j As Integer = 0 To Math.Min(values.Length, grid.ColumnCount) - 1
                                              If grid.ActiveRowIndex + i < grid.RowCount Then grid(grid.ActiveRowIndex + i, j).Value = values(j)
                                          Next
                                      Next
                                  End Sub)
    End Sub
End Class

Public Class SpreadCommand
    Private ReadOnly _action As Action

    Friend Sub New(action As Action)
        _action = action
    End Sub

    Public Sub Execute(parameter As Object)
        _action()
    End Sub
End Class

''' <summary>A column or row: knows its grid and its place in the grid's collection.</summary>
Public MustInherit Class SpreadItem
    Friend Owner As IList
    Friend Grid As GcSpreadGrid

    Public ReadOnly Property Index As Integer
        Get
            Return If(Owner Is Nothing, -1, Owner.IndexOf(Me))
        End Get
    End Property
End Class

''' <summary>The grid's columns or rows, with the block insert, remove and move the callers use.</summary>
Public MustInherit Class SpreadCollection(Of T As {SpreadItem, New})
    Inherits ObservableCollection(Of T)

    Friend ReadOnly Grid As GcSpreadGrid

    Friend Sub New(grid As GcSpreadGrid)
        Me.Grid = grid
    End Sub

    Public Overloads Sub Insert(index As Integer, count As Integer)
        For i As Integer = 0 To count - 1
            Insert(index, New T)
        Next
    End Sub

    Public Overloads Sub Remove(index As Integer, count As Integer)
        For i As Integer = 0 To count - 1
            RemoveAt(index)
        Next
    End Sub

    Public Overloads Sub Move(fromIndex As Integer, toIndex As Integer, count As Integer)
        Dim moving = Me.Skip(fromIndex).Take(count).ToList
        For Each moved As T In moving
            MyBase.Remove(moved)
        Next
        For i As Integer = 0 To moving.Count - 1
            Insert(Math.Min(toIndex + i, MyBase.Count), moving(i))
        Next
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As T)
        item.Owner = Me
        item.Grid = Grid
        MyBase.InsertItem(index, item)
    End Sub
End Class

Public Class Column
    Inherits SpreadItem
    Public Property Name As String
    Public Property Header As String
    Public Property Width As Double = 64
    Public Property IsVisible As Boolean = True
    Public Property CanUserResize As Boolean?
    Public Property CanUserSort As Boolean = True
    Public Property CanUserAutoFit As Boolean = True
    Public Property CanUserFilter As Boolean = True
    Public Property ShowSortIndicator As Boolean = True
    Public Property Focusable As Boolean = True
    Public Property Locked As Boolean
    Public Property Background As Brush
    Public Property FontSize As Double
    Public Property SortDirection As ListSortDirection?
    Public Property CellType As ICellType
    Public Property CellValidator As CellValidator
    Public Property DataField As DataField
    Public Property MergePolicy As MergePolicy
    Public Property IsReadOnly As Boolean
    ''' <summary>Binds the column's cells to a property of each row's item, like DataField.</summary>
    Public Property Binding As BindingBase
    Public Property CellBinding As BindingBase

    Public Property Visibility As Visibility
        Get
            Return If(IsVisible, Visibility.Visible, Visibility.Collapsed)
        End Get
        Set(value As Visibility)
            IsVisible = (value = Visibility.Visible)
        End Set
    End Property
End Class

Public Enum MergePolicy
    None
    Always
    Restricted
End Enum

Public Class ColumnCollection
    Inherits SpreadCollection(Of Column)

    Friend Sub New(grid As GcSpreadGrid)
        MyBase.New(grid)
    End Sub

    Default Public Overloads ReadOnly Property Item(name As String) As Column
        Get
            Return Me.FirstOrDefault(Function(c) c.Name = name)
        End Get
    End Property

    Public Shadows ReadOnly Property Count(Optional predicate As Func(Of Column, Boolean) = Nothing) As Integer
        Get
            Return If(predicate Is Nothing, MyBase.Count, Enumerable.Count(Me, predicate))
        End Get
    End Property
End Class

Public Class Row
    Inherits SpreadItem
    Private ReadOnly _cells As New Dictionary(Of Integer, Cell)
    Public Property DataItem As Object
    Public Property Height As Double = 20
    Public Property IsVisible As Boolean = True
    Public Property Background As Brush

    Friend Function Cell(column As Integer) As Cell
        If Not _cells.ContainsKey(column) Then _cells(column) = New Cell(Me, column)
        Return _cells(column)
    End Function

    Public ReadOnly Property Cells(column As Integer) As Cell
        Get
            Return Cell(column)
        End Get
    End Property
End Class

Public Class RowCollection
    Inherits SpreadCollection(Of Row)

    Friend Sub New(grid As GcSpreadGrid)
        MyBase.New(grid)
    End Sub

    Public Sub AddNew()
        Add(New Row)
    End Sub

    Public Sub AddUnboundRow(count As Integer)
        Insert(Me.Count, count)
    End Sub

    Public Sub InsertUnboundRow(index As Integer, count As Integer)
        Insert(index, count)
    End Sub

    Protected Overrides Sub OnCollectionChanged(e As Specialized.NotifyCollectionChangedEventArgs)
        MyBase.OnCollectionChanged(e)
        Grid.OnRowCollectionChanged(CType(e.Action, CollectionChangedAction))
    End Sub
End Class

''' <summary>A cell: a bound row's value comes from the column's data field, an unbound one is kept here.</summary>
Public Class Cell
    Private ReadOnly _row As Row
    Private ReadOnly _column As Integer
    Private _value As Object

    Friend Sub New(row As Row, column As Integer)
        _row = row
        _column = column
    End Sub

    Public ReadOnly Property InheritedStyle As New StyleInfo

    Public Property Text As String
        Get
            Return If(Value Is Nothing, "", Value.ToString)
        End Get
        Set(value As String)
            Me.Value = value
        End Set
    End Property

    Public ReadOnly Property InheritedCellType As ICellType
        Get
            If _row.Grid Is Nothing OrElse _column >= _row.Grid.Columns.Count Then Return Nothing
            Return _row.Grid.Columns(_column).CellType
        End Get
    End Property

    Private ReadOnly Property FieldPath As String
        Get
            If _row.DataItem Is Nothing OrElse _row.Grid Is Nothing OrElse _column >= _row.Grid.Columns.Count Then Return Nothing
            Dim col = _row.Grid.Columns(_column)
            Dim b = If(col.CellBinding, col.Binding)
            If TypeOf b Is Binding Then Return DirectCast(b, Binding).Path?.Path
            Dim f = col.DataField
            If TypeOf f Is PropertyDataField Then Return DirectCast(f, PropertyDataField).Property
            If TypeOf f Is BindingDataField AndAlso DirectCast(f, BindingDataField).Binding IsNot Nothing Then Return DirectCast(f, BindingDataField).Binding.Path?.Path
            Return Nothing
        End Get
    End Property

    Public Property Value As Object
        Get
            Dim path = FieldPath
            If path Is Nothing Then Return _value
            Dim p = TypeDescriptor.GetProperties(_row.DataItem)(path)
            Return If(p Is Nothing, Nothing, p.GetValue(_row.DataItem))
        End Get
        Set(value As Object)
            Dim path = FieldPath
            Dim p = If(path Is Nothing, Nothing, TypeDescriptor.GetProperties(_row.DataItem)(path))
            If p Is Nothing Then _value = value Else p.SetValue(_row.DataItem, value)
        End Set
    End Property
End Class

Public MustInherit Class DataField
End Class

Public Class PropertyDataField
    Inherits DataField
    Public Property [Property] As String
End Class

Public Class BindingDataField
    Inherits DataField
    Public Property Binding As Binding
End Class

Public Interface ICellType
End Interface

Public Class GeneralCellType
    Implements ICellType
    Public Property TextWrapping As TextWrapping
    Public Property ImeState As InputMethodState
End Class

Public Class TextCellType
    Implements ICellType
    Public Property TextWrapping As TextWrapping
    Public Property Multiline As Boolean
    Public Property UpdateSourceTrigger As SpreadUpdateSourceTrigger
    Public Property SelectionBrush As Brush
    Public Property SelectionOpacity As Double
End Class

Public Class NumberCellType
    Implements ICellType
    Public Property SpinButtonVisibility As CellButtonVisibility
End Class

Public Enum CellButtonVisibility
    NotShown
    Never
    ShowForCurrentCell
    ShowAlways
End Enum

Public Enum SpreadUpdateSourceTrigger
    EditEnded
    LostFocus
    CellValueChanging
End Enum

Public Class ComboBoxCellType
    Implements ICellType
    Public Property ItemsSource As IEnumerable
    Public Property DropDownButtonVisibility As CellButtonVisibility
    Public Property IsEditable As Boolean
    Public Property UpdateSourceTrigger As SpreadUpdateSourceTrigger
End Class

Public Class ImageCellType
    Implements ICellType
End Class

Public Class CheckBoxCellType
    Implements ICellType
End Class

Public Class ButtonCellType
    Implements ICellType
    Public Property Content As Object
End Class

Public Interface ICalcEvaluator
End Interface

Public Interface IActualValue
    Function GetValue() As Object
End Interface

Friend Class ActualValue
    Implements IActualValue
    Private ReadOnly _value As Object
    Friend Sub New(value As Object)
        _value = value
    End Sub
    Public Function GetValue() As Object Implements IActualValue.GetValue
        Return _value
    End Function
End Class

Public MustInherit Class CellValidator
    Public Property ErrorMessage As String
    Public Property IgnoreBlank As Boolean = True
    Public MustOverride Function IsValid(evaluator As ICalcEvaluator, rowIndex As Integer, columnIndex As Integer, actualValue As IActualValue) As Boolean
End Class

Public Class StyleInfo
    Public Property Foreground As Brush
    Public Property Background As Brush
    Public Property FontFamily As FontFamily
    Public Property FontSize As Double?
    Public Property FontStretch As FontStretch?
    Public Property FontStyle As FontStyle?
    Public Property FontWeight As FontWeight?
End Class

Public Class CellRange
    Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
        Me.Row = row
        Me.Column = column
        Me.RowCount = rowCount
        Me.ColumnCount = columnCount
    End Sub
    Public ReadOnly Property Row As Integer
    Public ReadOnly Property Column As Integer
    Public ReadOnly Property RowCount As Integer
    Public ReadOnly Property ColumnCount As Integer

    Public ReadOnly Property RangeType As CellRangeType
        Get
            Return If(Column = -1, CellRangeType.RowRange, If(Row = -1, CellRangeType.ColumnRange, CellRangeType.CellRange))
        End Get
    End Property
End Class

Public Enum CellRangeType
    CellRange
    RowRange
    ColumnRange
End Enum

Public Class CellPosition
    Public Sub New(row As Integer, column As Integer)
        Me.Row = row
        Me.Column = column
    End Sub
    Public ReadOnly Property Row As Integer
    Public ReadOnly Property Column As Integer
End Class

Public Class BorderLine
    Public Sub New(color As Color, style As BorderLineStyle)
        Me.Color = color
        Me.Style = style
    End Sub
    Public ReadOnly Property Color As Color
    Public ReadOnly Property Style As BorderLineStyle
End Class

Public Enum BorderLineStyle
    None
    Thin
End Enum

Public Class HitTestInfo
    Public Property Area As SpreadArea
End Class

Public Class CellHitTestInfo
    Inherits HitTestInfo
    Public Property RowIndex As Integer
    Public Property ColumnIndex As Integer
    Public Property ColumnName As String
End Class

Public Enum SpreadArea
    Cells
    ColumnsHeader
    RowsHeader
    Corner
End Enum

Public Enum DragMode
    None
    Move
    Direct
End Enum

Public Enum SelectionUnit
    Cell
    Row
    Column
End Enum

Public Enum SelectionPolicy
    [Single]
    Range
    MultiRange
End Enum

Public Enum SelectionType
    SingleCell
    Range
    Add
End Enum

Public Enum HorizontalPosition
    Nearest
    Left
    Center
    Right
End Enum

Public Enum VerticalPosition
    Nearest
    Top
    Center
    Bottom
End Enum

Public Class SpreadAutoGeneratingColumnEventArgs
    Inherits CancelEventArgs
    Public Property Column As Column
    Public Property PropertyName As String
End Class

Public Class SpreadCellEnterEventArgs
    Inherits EventArgs
End Class

Public Class SpreadCellLeaveEventArgs
    Inherits EventArgs
End Class

Public Class SpreadCollectionChangedEventArgs
    Inherits EventArgs
    Public Property Action As CollectionChangedAction
End Class

''' <summary>The same members, in the same order, as NotifyCollectionChangedAction.</summary>
Public Enum CollectionChangedAction
    Add
    Remove
    Replace
    Move
    Reset
End Enum

Public Class SpreadCellBeginEditEventArgs
    Inherits CancelEventArgs
    Public Property BeginEditAction As SpreadBeginEditAction
    Public Property EditCaretPosition As EditCaretPosition
    Public Property ProcessNavigationKeys As ProcessNavigationKeys
End Class

Public Enum SpreadBeginEditAction
    Programmatic
    Click
End Enum

Public Enum EditCaretPosition
    [Default]
    All
End Enum

Public Enum ProcessNavigationKeys
    [Default]
    Enabled
End Enum

Public Class SpreadCellEditEndedEventArgs
    Inherits EventArgs
End Class

Public Class SpreadRowEditEndedEventArgs
    Inherits EventArgs
End Class

Public Class SelectionChangingEventArgs
    Inherits EventArgs
End Class

Public Class SpreadRowEditEndingEventArgs
    Inherits CancelEventArgs
    Public Property RowIndex As Integer
End Class

Public Class SpreadSortDescription
    Public Property ColumnName As String
    Public Property ColumnIndex As Integer
    Public Property Direction As ListSortDirection
End Class

Public Class SpreadSortDescriptionCollection
    Inherits Collection(Of SpreadSortDescription)
End Class

Namespace ConditionalFormats
    Public Class FormulaRule
        Public Property Formula As String
        Public Property Style As StyleInfo
        Public Property Ranges As CellRange()
    End Class

    ''' <summary>Keeps the rules; none is evaluated, since nothing is drawn.</summary>
    Public Class ConditionalFormatCollection
        Inherits Collection(Of FormulaRule)
        Public Function AddFormulaRule(formula As String, style As StyleInfo, ranges As CellRange()) As FormulaRule
            Dim rule As New FormulaRule With {.Formula = formula, .Style = style, .Ranges = ranges}
            Add(rule)
            Return rule
        End Function
    End Class
End Namespace
