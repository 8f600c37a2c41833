' Plain stand-in for FarPoint Spread's rows, columns, cells, headers, styles and models (FarPoint.Win.Spread, .Model),
' and the style base class it takes from GrapeCity.Spreadsheet.Win. They hold what their callers set. Called members only.

Namespace GrapeCity.Spreadsheet.Win
    ''' <summary>A set of style settings; a setting not made is taken from the next level (cell, row, column, sheet).</summary>
    Public Class BaseStyleInfo
        Friend ReadOnly Bag As New Dictionary(Of String, Object)

        Friend Overridable Sub Put(key As String, value As Object)
            Bag(key) = value
        End Sub

        Friend Overridable Function Take(key As String) As Object
            Dim v As Object = Nothing
            Return If(Bag.TryGetValue(key, v), v, Nothing)
        End Function

        Friend Sub CopyTo(target As BaseStyleInfo)
            For Each kv In Bag
                target.Bag(kv.Key) = kv.Value
            Next
        End Sub

        Public Property Locked As Boolean
            Get
                Return CBool(If(Take("Locked"), False))
            End Get
            Set(value As Boolean)
                Put("Locked", value)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return CType(If(Take("BackColor"), Color.Empty), Color)
            End Get
            Set(value As Color)
                Put("BackColor", value)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return CType(If(Take("ForeColor"), Color.Empty), Color)
            End Get
            Set(value As Color)
                Put("ForeColor", value)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return CType(Take("Font"), Font)
            End Get
            Set(value As Font)
                Put("Font", value)
            End Set
        End Property

        Public Property CellType As FarPoint.Win.Spread.CellType.ICellType
            Get
                Return CType(Take("CellType"), FarPoint.Win.Spread.CellType.ICellType)
            End Get
            Set(value As FarPoint.Win.Spread.CellType.ICellType)
                Put("CellType", value)
            End Set
        End Property

        Public Property HorizontalAlignment As FarPoint.Win.Spread.CellHorizontalAlignment
            Get
                Return CType(If(Take("HorizontalAlignment"), 0), FarPoint.Win.Spread.CellHorizontalAlignment)
            End Get
            Set(value As FarPoint.Win.Spread.CellHorizontalAlignment)
                Put("HorizontalAlignment", value)
            End Set
        End Property

        Public Property VerticalAlignment As FarPoint.Win.Spread.CellVerticalAlignment
            Get
                Return CType(If(Take("VerticalAlignment"), 0), FarPoint.Win.Spread.CellVerticalAlignment)
            End Get
            Set(value As FarPoint.Win.Spread.CellVerticalAlignment)
                Put("VerticalAlignment", value)
            End Set
        End Property

        Public Property Renderer As FarPoint.Win.Spread.CellType.IRenderer
            Get
                Return CType(Take("Renderer"), FarPoint.Win.Spread.CellType.IRenderer)
            End Get
            Set(value As FarPoint.Win.Spread.CellType.IRenderer)
                Put("Renderer", value)
            End Set
        End Property

        Public Property Border As FarPoint.Win.IBorder
            Get
                Return CType(Take("Border"), FarPoint.Win.IBorder)
            End Get
            Set(value As FarPoint.Win.IBorder)
                Put("Border", value)
            End Set
        End Property
    End Class
End Namespace

Namespace FarPoint.Win.Spread

    Public Class StyleInfo
        Inherits GrapeCity.Spreadsheet.Win.BaseStyleInfo
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Property Name As String

        Public Sub New(Optional name As String = Nothing)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>A row or column of a grid; a setting it doesn't make comes from the grid's default row or column.</summary>
    Public MustInherit Class Band
        Inherits GrapeCity.Spreadsheet.Win.BaseStyleInfo
        Friend ReadOnly Grid As Grid
        Friend Block As IList

        Friend Sub New(grid As Grid)
            Me.Grid = grid
        End Sub

        Friend Overrides Sub Put(key As String, value As Object)
            If Block Is Nothing Then MyBase.Put(key, value) Else For Each b As Band In Block : b.Put(key, value) : Next
            If Grid.Owner IsNot Nothing Then Grid.Owner.Repaint()
        End Sub

        Friend Overrides Function Take(key As String) As Object
            If Block IsNot Nothing Then Return DirectCast(Block(0), Band).Take(key)
            Dim v = MyBase.Take(key), d = DefaultBand()
            Return If(v Is Nothing AndAlso d IsNot Nothing AndAlso d IsNot Me, d.Take(key), v)
        End Function

        Friend MustOverride Function DefaultBand() As Band
        Friend MustOverride Function Siblings() As IList

        Public ReadOnly Property Index As Integer
            Get
                Return Siblings().IndexOf(If(Block Is Nothing, Me, Block(0)))
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return CBool(If(Take("Visible"), True))
            End Get
            Set(value As Boolean)
                Put("Visible", value)
            End Set
        End Property

        Public Property Resizable As Boolean
            Get
                Return CBool(If(Take("Resizable"), True))
            End Get
            Set(value As Boolean)
                Put("Resizable", value)
            End Set
        End Property

        Public Property Tag As Object
            Get
                Return Take("Tag")
            End Get
            Set(value As Object)
                Put("Tag", value)
            End Set
        End Property
    End Class

    Public Class Row
        Inherits Band
        Friend DataItem As Object

        Friend Sub New(grid As Grid)
            MyBase.New(grid)
        End Sub

        Friend Overrides Function DefaultBand() As Band
            Return Grid.DefaultRow
        End Function

        Friend Overrides Function Siblings() As IList
            Return Grid.Rows
        End Function

        Public Property Height As Single
            Get
                Return CSng(If(Take("Height"), 20.0F))
            End Get
            Set(value As Single)
                Put("Height", value)
            End Set
        End Property

        Public Property Label As String
            Get
                Return Grid.Owner.GetRowLabel(Index, Grid.Owner.RowHeader.ColumnCount - 1)
            End Get
            Set(value As String)
                Grid.Owner.SetRowLabel(Index, Grid.Owner.RowHeader.ColumnCount - 1, value)
            End Set
        End Property

        Public Function GetPreferredHeight() As Single
            ' Returns the larger of the stored height and the default system font height plus 4,
            ' without measuring anything in the row. With the 20 default and a 13-pixel font, 13 +
            ' 4 = 17, so the result is 20. Spread instead works out the height from what the row's
            ' cells hold.
            Return Math.Max(Height, SystemFonts.DefaultFont.Height + 4)
        End Function
    End Class

    Public Class Column
        Inherits Band

        Friend Sub New(grid As Grid)
            MyBase.New(grid)
        End Sub

        Friend Overrides Function DefaultBand() As Band
            Return Grid.DefaultColumn
        End Function

        Friend Overrides Function Siblings() As IList
            Return Grid.Cols
        End Function

        Public Property Width As Single
            Get
                Return CSng(If(Take("Width"), 60.0F))
            End Get
            Set(value As Single)
                Put("Width", value)
            End Set
        End Property

        Public Property AllowAutoSort As Boolean
            Get
                Return CBool(If(Take("AllowAutoSort"), False))
            End Get
            Set(value As Boolean)
                Put("AllowAutoSort", value)
            End Set
        End Property

        Public Property DataField As String
            Get
                Return CStr(If(Take("DataField"), ""))
            End Get
            Set(value As String)
                Put("DataField", value)
            End Set
        End Property

        Public Property LockBackColor As Color
            Get
                Return CType(If(Take("LockBackColor"), Color.Empty), Color)
            End Get
            Set(value As Color)
                Put("LockBackColor", value)
            End Set
        End Property

        Public Property Label As String
            Get
                Return Grid.Owner.ColumnHeader.Cells(Grid.Owner.ColumnHeader.RowCount - 1, Index).Text
            End Get
            Set(value As String)
                Grid.Owner.ColumnHeader.Cells(Grid.Owner.ColumnHeader.RowCount - 1, Index).Value = value
            End Set
        End Property
    End Class

    ''' <summary>The rows or columns of a grid, by index.</summary>
    Public MustInherit Class BandCollection(Of T As Band)
        Implements IEnumerable
        Friend ReadOnly Grid As Grid
        Private ReadOnly _list As List(Of T)

        Friend Sub New(grid As Grid, list As List(Of T))
            Me.Grid = grid : _list = list
        End Sub

        ''' <summary>An empty row or column of this grid, to stand for several.</summary>
        Friend MustOverride Function MakeBand() As T

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return _list(index)
            End Get
        End Property

        ''' <summary>Bands index to index2: what is set on it is set on each.</summary>
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As T
            Get
                Dim b = MakeBand()
                b.Block = _list.GetRange(index, index2 - index + 1)
                Return b
            End Get
        End Property

        Public Function [Get](index As Integer) As T
            Return _list(index)
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ''' <summary>The settings of every band that makes none of its own.</summary>
        Public ReadOnly Property [Default] As T
            Get
                Return DirectCast(MakeBand().DefaultBand(), T)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.ToList().GetEnumerator()
        End Function
    End Class

    Public Class Rows
        Inherits BandCollection(Of Row)

        Friend Sub New(grid As Grid)
            MyBase.New(grid, grid.Rows)
        End Sub

        Friend Overrides Function MakeBand() As Row
            Return New Row(Grid)
        End Function
    End Class

    Public Class Columns
        Inherits BandCollection(Of Column)

        Friend Sub New(grid As Grid)
            MyBase.New(grid, grid.Cols)
        End Sub

        Friend Overrides Function MakeBand() As Column
            Return New Column(Grid)
        End Function

        Public Sub Add(index As Integer, count As Integer)
            Grid.Owner.AddColumns(index, count)
        End Sub

        Public Sub Clear()
            Grid.Owner.ColumnCount = 0
        End Sub
    End Class

    Public Class Cells
        Private ReadOnly _grid As Grid

        Friend Sub New(grid As Grid)
            _grid = grid
        End Sub

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return _grid.CellAt(row, column)
            End Get
        End Property

        ''' <summary>A block of cells: what is set on it is set on each of them.</summary>
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Dim block As New List(Of Cell)
                For r = row To row2
                    For c = column To column2
                        block.Add(_grid.CellAt(r, c))
                    Next
                Next
                Return New Cell(block)
            End Get
        End Property

        Public Function [Get](row As Integer, column As Integer) As Cell
            Return _grid.CellAt(row, column)
        End Function
    End Class

    Public Class Cell
        Inherits GrapeCity.Spreadsheet.Win.BaseStyleInfo
        Private ReadOnly _grid As Grid
        Private ReadOnly _block As List(Of Cell)
        Friend Stored As Object
        Private _rowSpan As Integer = 1, _columnSpan As Integer = 1

        Public ReadOnly Property Row As Row
        Public ReadOnly Property Column As Column

        Friend Sub New(grid As Grid, row As Row, column As Column)
            _grid = grid : Me.Row = row : Me.Column = column
        End Sub

        Friend Sub New(block As List(Of Cell))
            _block = block : _grid = block(0)._grid : Row = block(0).Row : Column = block(0).Column
        End Sub

        Private ReadOnly Property Target As Cell
            Get
                Return If(_block Is Nothing, Me, _block(0))
            End Get
        End Property

        Private Function Position() As (Integer, Integer)
            Return (_grid.Rows.IndexOf(Row), _grid.Cols.IndexOf(Column))
        End Function

        Friend Overrides Sub Put(key As String, value As Object)
            If _block Is Nothing Then MyBase.Put(key, value) Else _block.ForEach(Sub(c) c.Put(key, value))
            If _grid.Sheet IsNot Nothing Then _grid.Sheet.Repaint()
        End Sub

        ''' <summary>A body cell's setting not made on it comes from its row, its column and the sheet.</summary>
        Friend Overrides Function Take(key As String) As Object
            If _block IsNot Nothing Then Return _block(0).Take(key)
            Dim v = MyBase.Take(key)
            If v IsNot Nothing OrElse _grid.Sheet Is Nothing Then Return v
            Return If(If(Row.Take(key), Column.Take(key)), _grid.Sheet.DefaultStyle.Take(key))
        End Function

        Public Property Value As Object
            Get
                Dim t = Target, p = t.Position()
                Return If(_grid.Sheet Is Nothing, t.Stored, _grid.Sheet.GetValue(p.Item1, p.Item2))
            End Get
            Set(value As Object)
                For Each c In If(_block, New List(Of Cell) From {Me})
                    Dim p = c.Position()
                    If _grid.Sheet Is Nothing Then c.Stored = value Else _grid.Sheet.SetValue(p.Item1, p.Item2, value)
                Next
            End Set
        End Property

        Public Property Text As String
            Get
                Return SheetView.Format(Target.CellType, Value)
            End Get
            Set(value As String)
                Me.Value = SheetView.Parse(Target.CellType, value)
            End Set
        End Property

        Public Property Note As String
            Get
                Return CStr(Take("Note"))
            End Get
            Set(value As String)
                Put("Note", value)
            End Set
        End Property

        Public Property Tag As Object
            Get
                Return Take("Tag")
            End Get
            Set(value As Object)
                Put("Tag", value)
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Return Target._rowSpan
            End Get
            Set(value As Integer)
                ' The span is only stored on the cell, or on the first cell of a block, and
                ' nothing repaints. In Spread, setting a span merges the covered cells on the
                ' sheet.
                Target._rowSpan = value
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Return Target._columnSpan
            End Get
            Set(value As Integer)
                Target._columnSpan = value
            End Set
        End Property
    End Class

    ''' <summary>A sheet's column header, row header or corner: rows and columns of header cells.</summary>
    Public Class Header
        Friend ReadOnly Grid As Grid

        ''' <param name="columnHeader">True: header rows over the sheet's columns; False: header columns beside its rows; Nothing: the corner.</param>
        Friend Sub New(sheet As SheetView, columnHeader As Boolean?)
            Grid = New Grid(sheet)
            Dim body = sheet.Body
            If columnHeader.HasValue AndAlso columnHeader.Value Then
                Grid.Cols = body.Cols : Grid.DefaultColumn = body.DefaultColumn
            Else
                Grid.Cols = New List(Of Column) From {New Column(Grid)} : Grid.DefaultColumn.Width = 40
            End If
            If columnHeader.HasValue AndAlso Not columnHeader.Value Then
                Grid.Rows = body.Rows : Grid.DefaultRow = body.DefaultRow
            Else
                Grid.Rows = New List(Of Row) From {New Row(Grid)}
            End If
            Cells = New Cells(Grid)
            Rows = New Rows(Grid)
            Columns = New Columns(Grid)
        End Sub

        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property Columns As Columns
        Public Property Visible As Boolean = True
        Public Property DefaultStyle As New StyleInfo()
        Public Property AutoText As HeaderAutoText

        Public Property RowCount As Integer
            Get
                Return Grid.Rows.Count
            End Get
            Set(value As Integer)
                While Grid.Rows.Count < value
                    Grid.Rows.Add(New Row(Grid))
                End While
                If Grid.Rows.Count > value Then Grid.Rows.RemoveRange(value, Grid.Rows.Count - value)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return Grid.Cols.Count
            End Get
            Set(value As Integer)
                While Grid.Cols.Count < value
                    Grid.Cols.Add(New Column(Grid))
                End While
                If Grid.Cols.Count > value Then Grid.Cols.RemoveRange(value, Grid.Cols.Count - value)
            End Set
        End Property
    End Class
    Public Class SheetModels
        Public ReadOnly Property Data As Model.DefaultSheetDataModel
        Public ReadOnly Property Selection As Model.SelectionModel
        Public ReadOnly Property ColumnHeaderStyle As Model.StyleModel
        Public ReadOnly Property RowHeaderStyle As Model.StyleModel

        Friend Sub New(sheet As SheetView)
            Data = New Model.DefaultSheetDataModel(sheet)
            Selection = New Model.SelectionModel(sheet)
            ColumnHeaderStyle = New Model.StyleModel(sheet.ColumnHeader)
            RowHeaderStyle = New Model.StyleModel(sheet.RowHeader)
        End Sub
    End Class

    Public Class PrintInfo
        Public Property AbortMessage As String
        Public Property Footer As String
        Public Property Header As String
        Public Property JobName As String
        Public Property Margin As New PrintMargin()
        Public Property PageStart As Integer
        Public Property PageEnd As Integer
        Public Property PrintType As Integer
        Public Property ShowBorder As Boolean
        Public Property ShowColor As Boolean
        Public Property ShowColumnHeader As Boolean
        Public Property ShowGrid As Boolean
        Public Property ShowShadows As Boolean
        Public Property UseMax As Boolean
    End Class

    Public Class PrintMargin
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Left As Integer
        Public Property Right As Integer
    End Class

    Public Class GridLine
        Public ReadOnly Property Type As GridLineType
        Public ReadOnly Property Color As Color

        Public Sub New(type As GridLineType, Optional color As Color = Nothing)
            Me.Color = color : Me.Type = type
        End Sub
    End Class

    Public Class SortInfo
        Public Property Index As Integer
        Public Property Ascending As Boolean
        Public Property Comparer As IComparer

        Public Sub New(index As Integer, ascending As Boolean, Optional comparer As IComparer = Nothing)
            Me.Index = index : Me.Ascending = ascending : Me.Comparer = If(comparer, System.Collections.Comparer.Default)
        End Sub
    End Class

    Public Class HitTestInformation
        Public Property Type As HitTestType
        Public Property Row As Integer
        Public Property Column As Integer
    End Class

End Namespace

Namespace FarPoint.Win.Spread.Model

    Public Class CellRange
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer

        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub

        ''' <summary>-1 as row or column means all of them.</summary>
        Public Function Contains(r As Integer, c As Integer) As Boolean
            Return (Row < 0 OrElse (r >= Row AndAlso (RowCount < 0 OrElse r < Row + RowCount))) AndAlso
                   (Column < 0 OrElse (c >= Column AndAlso (ColumnCount < 0 OrElse c < Column + ColumnCount)))
        End Function
    End Class

    Public Class DefaultSheetDataModel
        Private ReadOnly _sheet As SheetView
        Public Event Changed As EventHandler(Of SheetDataModelEventArgs)

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
        End Sub

        Public Function GetValue(row As Integer, column As Integer) As Object
            Return _sheet.GetValue(row, column)
        End Function

        Public Sub SetValue(row As Integer, column As Integer, value As Object)
            _sheet.SetValue(row, column, value)
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Return _sheet.RowCount
            End Get
        End Property

        Public ReadOnly Property ColumnCount As Integer
            Get
                Return _sheet.ColumnCount
            End Get
        End Property

        Friend Sub OnChanged(row As Integer, column As Integer)
            RaiseEvent Changed(Me, New SheetDataModelEventArgs(row, column, SheetDataModelEventType.CellsUpdated))
        End Sub
    End Class

    Public Class SheetDataModelEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Type As SheetDataModelEventType

        Public Sub New(row As Integer, column As Integer, type As SheetDataModelEventType)
            Me.Row = row : Me.Column = column : Me.Type = type
        End Sub
    End Class

    Public Enum SheetDataModelEventType
        CellsUpdated
        RowsAdded
        RowsRemoved
    End Enum

    ''' <summary>The sheet's selected ranges, with the anchor a range starts at and the lead cell it extends to.</summary>
    Public Class SelectionModel
        Private ReadOnly _sheet As SheetView
        Public ReadOnly Property AnchorRow As Integer
        Public ReadOnly Property AnchorColumn As Integer
        Public ReadOnly Property LeadRow As Integer
        Public ReadOnly Property LeadColumn As Integer

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _sheet.SelectionCount
            End Get
        End Property

        Public Sub SetAnchor(row As Integer, column As Integer)
            _AnchorRow = row : _AnchorColumn = column : _LeadRow = row : _LeadColumn = column
        End Sub

        ''' <summary>Makes the last range run from the anchor to the cell given.</summary>
        Public Sub ExtendSelection(row As Integer, column As Integer)
            _LeadRow = row : _LeadColumn = column
            Dim sel = _sheet.GetSelections()
            If sel.Length > 0 Then _sheet.RemoveSelection(sel.Last().Row, sel.Last().Column, sel.Last().RowCount, sel.Last().ColumnCount)
            _sheet.AddSelection(Math.Min(row, AnchorRow), Math.Min(column, AnchorColumn), Math.Abs(row - AnchorRow) + 1, Math.Abs(column - AnchorColumn) + 1)
        End Sub

        Public Sub SetSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            _sheet.ClearSelection()
            _sheet.AddSelection(row, column, rowCount, columnCount)
            _AnchorRow = row : _AnchorColumn = column : _LeadRow = row + rowCount - 1 : _LeadColumn = column + columnCount - 1
        End Sub
    End Class

    Public Class StyleModel
        Private ReadOnly _header As Header

        Friend Sub New(header As Header)
            _header = header
        End Sub

        ''' <summary>Copies into style what a header cell shows: its own settings over the header's default style.</summary>
        Public Sub GetCompositeInfo(row As Integer, column As Integer, zIndex As Integer, style As StyleInfo)
            ' The header's row and column settings and the zIndex argument play no part here. Only
            ' the header's default style is copied, then the settings made directly on the cell.
            ' Spread builds the composite from more style levels than these two.
            _header.DefaultStyle.CopyTo(style)
            _header.Cells(row, column).CopyTo(style)
        End Sub
    End Class

    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

End Namespace
