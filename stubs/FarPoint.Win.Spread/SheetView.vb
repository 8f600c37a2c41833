' Plain stand-in for FarPoint Spread's sheet (FarPoint.Win.Spread.SheetView) and its rows, columns, cells and headers.
' A sheet is data: rows and columns are objects in lists, cells are kept by their row and column object (so inserting or
' removing rows and columns moves them), a bound sheet reads and writes the rows of its data source. Called members only.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace FarPoint.Win.Spread

    ''' <summary>Rows, columns and the cells kept by them: the body of a sheet or one of its headers.</summary>
    Friend Class Grid
        Public Rows As List(Of Row)
        Public Cols As List(Of Column)
        Public ReadOnly Store As New Dictionary(Of (Row, Column), Cell)
        Public ReadOnly Owner As SheetView
        Public Sheet As SheetView   ' set for the body only: its values go through the sheet (binding, model)
        Public DefaultRow As Row
        Public DefaultColumn As Column

        Public Sub New(owner As SheetView)
            Me.Owner = owner
            DefaultRow = New Row(Me)
            DefaultColumn = New Column(Me)
        End Sub

        Public Function CellAt(r As Integer, c As Integer) As Cell
            Dim key = (Rows(r), Cols(c))
            Dim cell As Cell = Nothing
            If Not Store.TryGetValue(key, cell) Then cell = New Cell(Me, key.Item1, key.Item2) : Store(key) = cell
            Return cell
        End Function

        Public Function Find(r As Integer, c As Integer) As Cell
            Dim cell As Cell = Nothing
            If r < 0 OrElse c < 0 OrElse r >= Rows.Count OrElse c >= Cols.Count Then Return Nothing
            Store.TryGetValue((Rows(r), Cols(c)), cell)
            Return cell
        End Function

        Public Sub Forget(pred As Func(Of (Row, Column), Boolean))
            For Each k In Store.Keys.Where(pred).ToList()
                Store.Remove(k)
            Next
        End Sub
    End Class

    Public Class SheetView
        Implements ISupportInitialize
        Friend ReadOnly Body As Grid
        Friend Owner As FpSpread
        Private _activeRow, _activeCol As Integer
        Private ReadOnly _selections As New List(Of Model.CellRange)
        Private ReadOnly _conditions As New List(Of ConditionalFormat)
        Private _viewToModel As List(Of Integer)
        Private _list As IList
        Private _dataSource As Object
        Private _dataMember As String = ""

        Public Sub New(Optional name As String = "Sheet1")
            Body = New Grid(Me) With {.Rows = New List(Of Row), .Cols = New List(Of Column), .Sheet = Me}
            Rows = New Rows(Body)
            Columns = New Columns(Body)
            Cells = New Cells(Body)
            Reset()
            SheetName = name
        End Sub

        ''' <summary>Back to an empty sheet of the default size, with its headers and styles.</summary>
        Public Sub Reset()
            Body.Rows.Clear() : Body.Cols.Clear() : Body.Store.Clear()
            Body.DefaultRow = New Row(Body) : Body.DefaultColumn = New Column(Body)
            _selections.Clear() : _conditions.Clear() : _viewToModel = Nothing
            ColumnHeader = New Header(Me, True)
            RowHeader = New Header(Me, False)
            SheetCorner = New Header(Me, Nothing)
            DefaultStyle = New StyleInfo()
            Models = New SheetModels(Me)
            DrawingContainer = New DrawingSpace.DrawingContainer()
            RowCount = 500 : ColumnCount = 20
            _activeRow = 0 : _activeCol = 0
        End Sub

        Public Property SheetName As String = "Sheet1"
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property Protect As Boolean = True
        Public Property Visible As Boolean = True
        Public Property OperationMode As OperationMode
        Public Property SelectionStyle As SelectionStyles
        Public Property GrayAreaBackColor As Color
        Public Property LockBackColor As Color
        Public Property LockForeColor As Color
        Public Property NullBackColor As Color
        Public Property NullForeColor As Color
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine
        Public Property FrozenColumnCount As Integer
        Public Property FrozenRowCount As Integer
        Public Property ColumnHeaderRowCount As Integer
            Get
                Return ColumnHeader.RowCount
            End Get
            Set(value As Integer)
                ColumnHeader.RowCount = value
            End Set
        End Property

        Public Function GetRowLabel(row As Integer, column As Integer) As String
            Return RowHeader.Cells(row, column).Text
        End Function

        Public Sub SetRowLabel(row As Integer, column As Integer, label As String)
            RowHeader.Cells(row, column).Value = label
        End Sub

        Public Function GetColumnWidth(column As Integer) As Single
            Return Columns(column).Width
        End Function

        Public Function GetRowHeight(row As Integer) As Single
            Return Rows(row).Height
        End Function

        Public Property ColumnHeaderAutoText As HeaderAutoText = HeaderAutoText.Letters
        Public Property RowHeaderAutoText As HeaderAutoText = HeaderAutoText.Numbers
        Public Property ColumnHeaderAutoTextIndex As Integer = -1
        Public Property AutoGenerateColumns As Boolean = True
        Public Property DataAutoSizeColumns As Boolean = True
        Public Property DataAutoHeadings As Boolean = True
        Public Property DataAutoCellTypes As Boolean = True
        Public Property PrintInfo As New PrintInfo()
        Public Property DefaultStyle As StyleInfo
        Public Property ColumnHeader As Header
        Public Property RowHeader As Header
        Public Property SheetCorner As Header
        Public Property Models As SheetModels
        Public Property DrawingContainer As DrawingSpace.DrawingContainer

        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property Columns As Columns

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Repaint()
        End Sub

        Friend Sub Repaint()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        ' ---- size ----
        Public Property RowCount As Integer
            Get
                Return Body.Rows.Count
            End Get
            Set(value As Integer)
                If value > Body.Rows.Count Then AddRows(Body.Rows.Count, value - Body.Rows.Count) Else If value < Body.Rows.Count Then RemoveRows(value, Body.Rows.Count - value)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return Body.Cols.Count
            End Get
            Set(value As Integer)
                If value > Body.Cols.Count Then AddColumns(Body.Cols.Count, value - Body.Cols.Count) Else If value < Body.Cols.Count Then RemoveColumns(value, Body.Cols.Count - value)
            End Set
        End Property

        Public Sub AddRows(row As Integer, count As Integer)
            For i = 0 To count - 1
                Body.Rows.Insert(row + i, New Row(Body))
            Next
            Repaint()
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            Dim gone = Body.Rows.GetRange(row, count)
            Body.Forget(Function(k) gone.Contains(k.Item1))
            RowHeader.Grid.Forget(Function(k) gone.Contains(k.Item1))
            Body.Rows.RemoveRange(row, count)
            If _activeRow >= Body.Rows.Count Then _activeRow = Math.Max(0, Body.Rows.Count - 1)
            Repaint()
        End Sub

        Public Sub AddColumns(column As Integer, count As Integer)
            For i = 0 To count - 1
                Body.Cols.Insert(column + i, New Column(Body))
            Next
            _viewToModel = Nothing
            Repaint()
        End Sub

        Public Sub RemoveColumns(column As Integer, count As Integer)
            Dim gone = Body.Cols.GetRange(column, count)
            Body.Forget(Function(k) gone.Contains(k.Item2))
            ColumnHeader.Grid.Forget(Function(k) gone.Contains(k.Item2))
            Body.Cols.RemoveRange(column, count)
            _viewToModel = Nothing
            If _activeCol >= Body.Cols.Count Then _activeCol = Math.Max(0, Body.Cols.Count - 1)
            Repaint()
        End Sub

        ' ---- values ----
        Public Function GetValue(row As Integer, column As Integer) As Object
            Dim item = BoundItem(row, column)
            If item IsNot Nothing Then
                Dim v = item.Item1.GetValue(item.Item2)
                Return If(TypeOf v Is DBNull, Nothing, v)
            End If
            Dim cell = Body.Find(row, column)
            Return If(cell Is Nothing, Nothing, cell.Stored)
        End Function

        Public Sub SetValue(row As Integer, column As Integer, value As Object, Optional ignoreFormula As Boolean = True)
            Dim item = BoundItem(row, column)
            If item IsNot Nothing Then
                item.Item1.SetValue(item.Item2, If(value, DBNull.Value))
            Else
                Body.CellAt(row, column).Stored = value
            End If
            Models.Data.OnChanged(row, column)
            Repaint()
        End Sub

        Public Function GetText(row As Integer, column As Integer) As String
            Return Format(GetCellType(row, column), GetValue(row, column))
        End Function

        Public Sub SetText(row As Integer, column As Integer, value As String)
            SetValue(row, column, Parse(GetCellType(row, column), value))
        End Sub

        ''' <summary>The text a cell type shows for a value.</summary>
        Friend Shared Function Format(ct As CellType.ICellType, value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim num = TryCast(ct, CellType.NumberCellType)
            If num IsNot Nothing AndAlso IsNumeric(value) Then Return CDbl(value).ToString(If(num.ShowSeparator, "N", "F") & num.DecimalPlaces)
            Dim dt = TryCast(ct, CellType.DateTimeCellType)
            If dt IsNot Nothing AndAlso IsDate(value) Then Return CDate(value).ToString(If(dt.DateTimeFormat = CellType.DateTimeFormat.UserDefined, dt.UserDefinedFormat, "d"))
            Return Convert.ToString(value)
        End Function

        ''' <summary>The value a cell type keeps for a typed text.</summary>
        Friend Shared Function Parse(ct As CellType.ICellType, text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            If TypeOf ct Is CellType.NumberCellType OrElse TypeOf ct Is CellType.CurrencyCellType OrElse TypeOf ct Is CellType.PercentCellType Then Return If(IsNumeric(text), CObj(CDbl(text)), text)
            If TypeOf ct Is CellType.DateTimeCellType Then Return If(IsDate(text), CObj(CDate(text)), text)
            Return text
        End Function

        Public Function GetArray(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer) As Object(,)
            Dim a(rowCount - 1, columnCount - 1) As Object
            For r = 0 To rowCount - 1
                For c = 0 To columnCount - 1
                    a(r, c) = GetValue(row + r, column + c)
                Next
            Next
            Return a
        End Function

        Public Sub SetArray(row As Integer, column As Integer, value As Object(,))
            For r = 0 To value.GetLength(0) - 1
                For c = 0 To value.GetLength(1) - 1
                    SetValue(row + r, column + c, value(r, c))
                Next
            Next
        End Sub

        Private Function Span(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer) As (Integer, Integer, Integer, Integer)
            If row < 0 Then row = 0 : rowCount = Me.RowCount
            If column < 0 Then column = 0 : columnCount = Me.ColumnCount
            Return (row, column, Math.Min(rowCount, Me.RowCount - row), Math.Min(columnCount, Me.ColumnCount - column))
        End Function

        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            Dim s = Span(row, column, rowCount, columnCount)
            For r = s.Item1 To s.Item1 + s.Item3 - 1
                For c = s.Item2 To s.Item2 + s.Item4 - 1
                    If dataOnly OrElse BoundItem(r, c) IsNot Nothing Then
                        If GetValue(r, c) IsNot Nothing Then SetValue(r, c, Nothing)
                    Else
                        Body.Store.Remove((Body.Rows(r), Body.Cols(c)))
                    End If
                Next
            Next
            Repaint()
        End Sub

        Public Sub MoveRange(fromRow As Integer, fromColumn As Integer, toRow As Integer, toColumn As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            Dim s = Span(fromRow, fromColumn, rowCount, columnCount)
            Dim values = GetArray(s.Item1, s.Item2, s.Item3, s.Item4)
            ClearRange(s.Item1, s.Item2, s.Item3, s.Item4, True)
            SetArray(If(toRow < 0, 0, toRow), If(toColumn < 0, 0, toColumn), values)
        End Sub

        Public Sub SortRows(row As Integer, count As Integer, sortInfo As SortInfo())
            Dim order = Body.Rows.GetRange(row, count)
            Dim keyed = order.Select(Function(r) (r, sortInfo.Select(Function(si) GetValue(r.Index, si.Index)).ToArray())).ToList()
            keyed.Sort(Function(a, b)
                           For i = 0 To sortInfo.Length - 1
                               Dim d = sortInfo(i).Comparer.Compare(a.Item2(i), b.Item2(i))
                               If d <> 0 Then Return If(sortInfo(i).Ascending, d, -d)
                           Next
                           Return 0
                       End Function)
            For i = 0 To count - 1
                Body.Rows(row + i) = keyed(i).r
            Next
            Repaint()
        End Sub

        ' ---- styles and cell types ----
        Public Function GetCellType(row As Integer, column As Integer) As CellType.ICellType
            Return GetStyleInfo(row, column).CellType
        End Function

        ''' <summary>What a cell shows: its own settings over its row's, its column's and the sheet's, with the conditional formats that hold.</summary>
        Public Function GetStyleInfo(row As Integer, column As Integer) As StyleInfo
            Dim st As New StyleInfo()
            DefaultStyle.CopyTo(st)
            Body.DefaultColumn.CopyTo(st)
            Body.DefaultRow.CopyTo(st)
            If column >= 0 AndAlso column < ColumnCount Then Body.Cols(column).CopyTo(st)
            If row >= 0 AndAlso row < RowCount Then Body.Rows(row).CopyTo(st)
            Dim cell = Body.Find(row, column)
            If cell IsNot Nothing Then cell.CopyTo(st)
            For Each cf In _conditions
                If cf.Range.Contains(row, column) AndAlso cf.Holds(Me, row, column) Then cf.Style.CopyTo(st)
            Next
            Return st
        End Function

        Public Sub SetConditionalFormat(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, style As NamedStyle, op As ComparisonOperator, value1 As Object, Optional value2 As Object = Nothing)
            _conditions.Add(New ConditionalFormat With {.Range = New Model.CellRange(row, column, rowCount, columnCount), .Style = style, .Op = op, .Value1 = value1, .Value2 = value2})
            Repaint()
        End Sub

        ' ---- spans ----
        Public Sub AddSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Dim c = Body.CellAt(row, column)
            c.RowSpan = rowCount : c.ColumnSpan = columnCount
        End Sub

        Public Sub RemoveSpanCell(row As Integer, column As Integer)
            Dim c = Body.Find(row, column)
            If c IsNot Nothing Then c.RowSpan = 1 : c.ColumnSpan = 1
        End Sub

        Public Function GetSpanCell(row As Integer, column As Integer) As Model.CellRange
            For Each c In Body.Store.Values
                If c.RowSpan > 1 OrElse c.ColumnSpan > 1 Then
                    Dim rg As New Model.CellRange(c.Row.Index, c.Column.Index, c.RowSpan, c.ColumnSpan)
                    If rg.Contains(row, column) Then Return rg
                End If
            Next
            Return Nothing
        End Function

        ' ---- active cell and selection ----
        Public Property ActiveRowIndex As Integer
            Get
                Return _activeRow
            End Get
            Set(value As Integer)
                _activeRow = value : Repaint()
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return _activeCol
            End Get
            Set(value As Integer)
                _activeCol = value : Repaint()
            End Set
        End Property

        Public ReadOnly Property ActiveCell As Cell
            Get
                Return If(RowCount = 0 OrElse ColumnCount = 0, Nothing, Cells(_activeRow, _activeCol))
            End Get
        End Property

        Public ReadOnly Property ActiveRow As Row
            Get
                Return If(_activeRow < RowCount, Rows(_activeRow), Nothing)
            End Get
        End Property

        Public ReadOnly Property ActiveColumn As Column
            Get
                Return If(_activeCol < ColumnCount, Columns(_activeCol), Nothing)
            End Get
        End Property

        ''' <summary>Moves the active cell; the spread raises LeaveCell first, and a handler may cancel the move.</summary>
        Public Sub SetActiveCell(row As Integer, column As Integer, Optional clearSelection As Boolean = True)
            If row = _activeRow AndAlso column = _activeCol Then Return
            If Owner IsNot Nothing AndAlso Not Owner.OnLeavingCell(Me, _activeRow, _activeCol, row, column) Then Return
            _activeRow = row : _activeCol = column
            If clearSelection Then Me.ClearSelection()
            Models.Selection.SetAnchor(row, column)
            Repaint()
        End Sub

        Public Sub ShowActiveCell(v As VerticalPosition, h As HorizontalPosition)
            If Owner IsNot Nothing Then Owner.ShowActiveCell(v, h)
        End Sub

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            _selections.Add(New Model.CellRange(row, column, rowCount, columnCount))
            Repaint()
        End Sub

        Public Sub RemoveSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            _selections.RemoveAll(Function(s) s.Row = row AndAlso s.Column = column AndAlso s.RowCount = rowCount AndAlso s.ColumnCount = columnCount)
            Repaint()
        End Sub

        Public Sub ClearSelection()
            _selections.Clear()
            Repaint()
        End Sub

        Public Function GetSelections() As Model.CellRange()
            Return _selections.ToArray()
        End Function

        Public ReadOnly Property SelectionCount As Integer
            Get
                Return _selections.Count
            End Get
        End Property

        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            Return _selections.Any(Function(s) s.Contains(row, column))
        End Function

        Public ReadOnly Property IsBlockSelected As Boolean
            Get
                Return _selections.Any(Function(s) s.RowCount <> 1 OrElse s.ColumnCount <> 1)
            End Get
        End Property

        ' ---- view and model columns ----
        Public Function GetModelColumnFromViewColumn(viewColumn As Integer) As Integer
            Return If(_viewToModel Is Nothing OrElse viewColumn >= _viewToModel.Count, viewColumn, _viewToModel(viewColumn))
        End Function

        Public Function GetViewColumnFromModelColumn(modelColumn As Integer) As Integer
            Return If(_viewToModel Is Nothing, modelColumn, _viewToModel.IndexOf(modelColumn))
        End Function

        ''' <summary>Shows model column modelColumn at view position viewColumn, the others keeping their order.</summary>
        Public Sub SetModelColumnForViewColumn(viewColumn As Integer, modelColumn As Integer)
            If _viewToModel Is Nothing Then _viewToModel = Enumerable.Range(0, ColumnCount).ToList()
            _viewToModel.Remove(modelColumn)
            _viewToModel.Insert(Math.Min(viewColumn, _viewToModel.Count), modelColumn)
            Repaint()
        End Sub

        ' ---- headers as painted ----
        Friend Function ColumnHeaderText(column As Integer) As String
            Dim t = ColumnHeader.Cells(If(ColumnHeaderAutoTextIndex < 0, ColumnHeader.RowCount - 1, ColumnHeaderAutoTextIndex), column).Text
            If t <> "" OrElse ColumnHeaderAutoText = HeaderAutoText.Blank Then Return t
            If ColumnHeaderAutoText = HeaderAutoText.Numbers Then Return (column + 1).ToString()
            Dim s = ""
            column += 1
            While column > 0
                s = ChrW(AscW("A"c) + (column - 1) Mod 26) & s : column = (column - 1) \ 26
            End While
            Return s
        End Function

        Friend Function RowHeaderText(row As Integer) As String
            Dim t = RowHeader.Cells(row, RowHeader.ColumnCount - 1).Text
            Return If(t <> "" OrElse RowHeaderAutoText = HeaderAutoText.Blank, t, (row + 1).ToString())
        End Function

        ' ---- shapes ----
        Public Sub AddShape(shape As DrawingSpace.PSShape, Optional row As Integer = -1, Optional column As Integer = -1)
            ' The row and column arguments are ignored in this stub and the shape is only added to
            ' the container, unlike Spread, which places the shape at that cell.
            DrawingContainer.ContainedObjects.Add(shape)
            Repaint()
        End Sub

        Public Function GetShape(name As String) As DrawingSpace.PSShape
            Return DrawingContainer.ContainedObjects.FirstOrDefault(Function(s) s.Name = name)
        End Function

        Public Sub RemoveShape(name As String)
            DrawingContainer.ContainedObjects.RemoveAll(Function(s) s.Name = name)
            Repaint()
        End Sub

        Public Sub ClearShapes()
            DrawingContainer.ContainedObjects.Clear()
            Repaint()
        End Sub

        ' ---- data binding: rows 0 .. count-1 of the data source, then unbound rows ----
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "") : Bind()
            End Set
        End Property

        Private Sub Bind()
            Dim bl = TryCast(_list, IBindingList)
            If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf OnListChanged
            _list = If(_dataSource Is Nothing, Nothing, ListBindingHelper.GetList(_dataSource, _dataMember))
            bl = TryCast(_list, IBindingList)
            If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf OnListChanged
            If _list IsNot Nothing AndAlso AutoGenerateColumns AndAlso Not Body.Cols.Any(Function(c) c.DataField <> "") Then
                Dim props = ListBindingHelper.GetListItemProperties(_list)
                ColumnCount = props.Count
                For i = 0 To props.Count - 1
                    Body.Cols(i).DataField = props(i).Name
                    If DataAutoHeadings Then Body.Cols(i).Label = props(i).Name
                Next
            End If
            If _list IsNot Nothing Then RowCount = 0
            Rebind()
        End Sub

        ''' <summary>Takes the source's rows again, keeping the unbound rows after them.</summary>
        Private Sub Rebind()
            Dim unbound = Body.Rows.Where(Function(r) r.DataItem Is Nothing).ToList()
            Dim old = Body.Rows.Where(Function(r) r.DataItem IsNot Nothing).ToList()
            Body.Forget(Function(k) old.Contains(k.Item1))
            Body.Rows.Clear()
            If _list IsNot Nothing Then
                For Each item In _list
                    Body.Rows.Add(New Row(Body) With {.DataItem = item})
                Next
            End If
            Body.Rows.AddRange(unbound)
            Repaint()
        End Sub

        Private _syncing As Boolean

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If _syncing Then Return
            If e.ListChangedType = ListChangedType.ItemChanged Then Repaint() Else Rebind()
        End Sub

        Private Function BoundItem(row As Integer, column As Integer) As Tuple(Of PropertyDescriptor, Object)
            If _list Is Nothing OrElse row < 0 OrElse column < 0 OrElse row >= RowCount OrElse column >= ColumnCount Then Return Nothing
            Dim item = Body.Rows(row).DataItem, field = Body.Cols(column).DataField
            If item Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim pd = TypeDescriptor.GetProperties(item).Find(field, True)
            Return If(pd Is Nothing, Nothing, Tuple.Create(pd, item))
        End Function

        Public Sub AddUnboundRows(row As Integer, count As Integer)
            AddRows(row, count)
        End Sub

        ''' <summary>Makes an unbound row a new row of the data source, with the values its bound columns hold.</summary>
        Public Sub AddRowToDataSource(row As Integer, Optional endEdit As Boolean = True)
            Dim bl = TryCast(_list, IBindingList)
            If bl Is Nothing OrElse Body.Rows(row).DataItem IsNot Nothing Then Return
            _syncing = True
            Try
                Dim item = bl.AddNew()
                For c = 0 To ColumnCount - 1
                    Dim f = Body.Cols(c).DataField
                    Dim cell = Body.Find(row, c)
                    If String.IsNullOrEmpty(f) OrElse cell Is Nothing Then Continue For
                    Dim pd = TypeDescriptor.GetProperties(item).Find(f, True)
                    If pd IsNot Nothing Then pd.SetValue(item, If(cell.Stored, DBNull.Value)) : cell.Stored = Nothing
                Next
                If endEdit Then
                    Dim ee = TryCast(item, IEditableObject)
                    If ee IsNot Nothing Then ee.EndEdit()
                End If
                Body.Rows(row).DataItem = item
            Finally
                _syncing = False
            End Try
        End Sub

        ' ---- Spread file: the cell values as XML ----
        Public Function Save(fileName As String, dataOnly As Boolean) As Boolean
            ' This stub writes its own small XML of non-empty cell values with their type names
            ' and ignores dataOnly, unlike Spread, which saves in its own file format and also
            ' saves formatting when dataOnly is false.
            Dim doc As New XDocument(New XElement("Sheet", New XAttribute("Name", SheetName), New XAttribute("Rows", RowCount), New XAttribute("Columns", ColumnCount),
                From r In Enumerable.Range(0, RowCount) From c In Enumerable.Range(0, ColumnCount) Let v = GetValue(r, c) Where v IsNot Nothing
                Select New XElement("Cell", New XAttribute("Row", r), New XAttribute("Column", c), New XAttribute("Type", v.GetType().FullName), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))))
            doc.Save(fileName)
            Return True
        End Function

        Public Function OpenSpreadFile(fileName As String) As Boolean
            ' This stub reads only the XML that Save here writes, not a file saved by Spread, and
            ' it sets only the name, size and cell values.
            Dim root = XDocument.Load(fileName).Root
            Reset()
            SheetName = CStr(root.@Name) : RowCount = CInt(root.@Rows) : ColumnCount = CInt(root.@Columns)
            For Each e In root.<Cell>
                SetValue(CInt(e.@Row), CInt(e.@Column), System.Convert.ChangeType(e.Value, Type.GetType(e.@Type), Globalization.CultureInfo.InvariantCulture))
            Next
            Return True
        End Function

        Private Class ConditionalFormat
            Public Range As Model.CellRange, Style As NamedStyle, Op As ComparisonOperator, Value1, Value2 As Object
            Private Shared ReadOnly Formula As New Regex("^\s*=?\s*([A-Za-z]+)(\d+)\s*(<>|<=|>=|=|<|>)\s*(.+?)\s*$")

            ''' <summary>A value like "C5 &lt; 10" is a formula on a cell; any other is compared with the cell's own value.</summary>
            Public Function Holds(sheet As SheetView, row As Integer, column As Integer) As Boolean
                Dim m = Formula.Match(Convert.ToString(Value1))
                If m.Success Then
                    Dim col = 0
                    For Each ch In m.Groups(1).Value.ToUpperInvariant()
                        col = col * 26 + AscW(ch) - AscW("A"c) + 1
                    Next
                    Return Compare(sheet.GetValue(CInt(m.Groups(2).Value) - 1, col - 1), m.Groups(4).Value.Trim(""""c), m.Groups(3).Value)
                End If
                Dim v = sheet.GetValue(row, column)
                Select Case Op
                    Case ComparisonOperator.EqualTo : Return Compare(v, Value1, "=")
                    Case ComparisonOperator.NotEqualTo : Return Compare(v, Value1, "<>")
                    Case ComparisonOperator.GreaterThan : Return Compare(v, Value1, ">")
                    Case ComparisonOperator.GreaterThanOrEqualTo : Return Compare(v, Value1, ">=")
                    Case ComparisonOperator.LessThan : Return Compare(v, Value1, "<")
                    Case ComparisonOperator.LessThanOrEqualTo : Return Compare(v, Value1, "<=")
                    Case ComparisonOperator.Between : Return Compare(v, Value1, ">=") AndAlso Compare(v, Value2, "<=")
                    Case ComparisonOperator.NotBetween : Return Not (Compare(v, Value1, ">=") AndAlso Compare(v, Value2, "<="))
                End Select
                Return False
            End Function

            Private Shared Function Compare(a As Object, b As Object, op As String) As Boolean
                Dim d As Integer
                If IsNumeric(If(a, 0)) AndAlso IsNumeric(b) Then d = CDbl(If(a, 0)).CompareTo(CDbl(b)) Else d = String.CompareOrdinal(Convert.ToString(a), Convert.ToString(b))
                Select Case op
                    Case "=" : Return d = 0
                    Case "<>" : Return d <> 0
                    Case "<" : Return d < 0
                    Case "<=" : Return d <= 0
                    Case ">" : Return d > 0
                    Case Else : Return d >= 0
                End Select
            End Function
        End Class
    End Class

End Namespace
