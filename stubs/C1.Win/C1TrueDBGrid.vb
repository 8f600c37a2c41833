' Stand-in for ComponentOne's grid (C1.Win.C1TrueDBGrid) as 030's TrueDBGrid wrappers and 027's TrueOleDBGrid80
' call it: a WinForms DataGridView with the grid's data columns, splits, display columns and styles held as
' data. SetDataBinding binds a table; each data column shows under its caption, and its display column of the
' first split gives the grid column's visibility, width, lock and colours.

Namespace C1TrueDBGrid
    Public Enum AlignHorzEnum
        General = 0
        Near = 1
        Center = 2
        Far = 3
        Justify = 4
    End Enum

    Public Enum SizeModeEnum
        Scalable = 0
        Exact = 1
    End Enum

    Public Class Style
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property ForegroundImage As Image
        Public Property BackgroundImage As Image
        Public Property HorizontalAlignment As AlignHorzEnum
    End Class

    ''' <summary>An entry of a column's value list (027 only names the type).</summary>
    Public Class ValueItem
    End Class

    Public Class C1DataColumn
        Friend Grid As C1TrueDBGrid
        Private _caption As String = ""
        Public Property DataField As String = ""
        Public Property DataWidth As Integer

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(v As String)
                _caption = v
                Grid?.ShowColumns()
            End Set
        End Property
        ''' <summary>The control that edits the column's cells in place of the grid's text box.</summary>
        Public Property Editor As Control

        ''' <summary>The column's value in the current row.</summary>
        Public Property Value As Object
            Get
                Dim c = Grid?.GridColumn(Me)
                If c Is Nothing OrElse Grid.CurrentRow Is Nothing Then Return Nothing
                Return Grid.CurrentRow.Cells(c.Index).Value
            End Get
            Set(v As Object)
                Dim c = Grid?.GridColumn(Me)
                If c IsNot Nothing AndAlso Grid.CurrentRow IsNot Nothing Then Grid.CurrentRow.Cells(c.Index).Value = v
            End Set
        End Property
    End Class

    ''' <summary>The grid's data columns; each one added gets a display column in every split.</summary>
    Public Class C1DataColumnCollection
        Inherits Collection(Of C1DataColumn)
        Private ReadOnly _grid As C1TrueDBGrid

        Friend Sub New(grid As C1TrueDBGrid)
            _grid = grid
        End Sub

        Public Overloads Function Add(column As C1DataColumn) As Integer
            MyBase.Add(column)
            Return Count - 1
        End Function

        ''' <summary>The position of the column with this caption, or -1.</summary>
        Public Overloads Function IndexOf(caption As String) As Integer
            Return Me.ToList().FindIndex(Function(c) c.Caption = caption)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As C1DataColumn)
            item.Grid = _grid
            MyBase.InsertItem(index, item)
            For Each s In _grid.Splits
                s.DisplayColumns.Insert(Math.Min(index, s.DisplayColumns.Count), New C1DisplayColumn(item))
            Next
            _grid.ShowColumns()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            For Each s In _grid.Splits
                Dim d = s.DisplayColumns.FirstOrDefault(Function(x) x.DataColumn Is item)
                If d IsNot Nothing Then s.DisplayColumns.Remove(d)
            Next
            _grid.ShowColumns()
        End Sub
    End Class

    Public Class C1DisplayColumn
        Public ReadOnly Property DataColumn As C1DataColumn
        Public Property AllowSizing As Boolean = True
        Public Property Button As Boolean
        Public Property ButtonAlways As Boolean
        Public Property ButtonHeader As Boolean
        Public Property ButtonText As Boolean
        Public Property FetchStyle As Boolean
        Public Property HeadingStyle As New Style
        Public Property Style As New Style
        Private _locked As Boolean
        Private _visible As Boolean = True
        Private _width As Integer = 100

        Friend Sub New(dc As C1DataColumn)
            DataColumn = dc
        End Sub

        Public Property Locked As Boolean
            Get
                Return _locked
            End Get
            Set(v As Boolean)
                _locked = v
                DataColumn.Grid?.ShowColumns()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v
                DataColumn.Grid?.ShowColumns()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(v As Integer)
                _width = v
                DataColumn.Grid?.ShowColumns()
            End Set
        End Property
    End Class

    ''' <summary>Display columns of a split, also found by caption or by data column.</summary>
    Public Class C1DisplayColumnCollection
        Inherits Collection(Of C1DisplayColumn)

        Default Public Overloads ReadOnly Property Item(caption As String) As C1DisplayColumn
            Get
                Return Me.First(Function(d) d.DataColumn.Caption = caption)
            End Get
        End Property

        Default Public Overloads ReadOnly Property Item(column As C1DataColumn) As C1DisplayColumn
            Get
                Return Me.First(Function(d) d.DataColumn Is column)
            End Get
        End Property
    End Class

    Public Class Split
        Public Property AllowHorizontalSizing As Boolean = True
        Public Property AllowVerticalSizing As Boolean = True
        Public Property ColumnCaptionHeight As Integer = 17
        Public Property LeftCol As Integer
        Public Property SplitSize As Integer
        Public Property SplitSizeMode As SizeModeEnum
        Public Property HeadingStyle As New Style
        Public ReadOnly Property DisplayColumns As New C1DisplayColumnCollection
    End Class

    Public Class SplitCollection
        Inherits Collection(Of Split)
    End Class

    Public Class SelectedColumnCollection
        Inherits Collection(Of C1DataColumn)
    End Class

    ''' <summary>Indexes of the selected rows.</summary>
    Public Class SelectedRowCollection
        Inherits Collection(Of Integer)
    End Class

    Public Class C1TrueDBGrid
        Inherits DataGridView
        Public ReadOnly Property Splits As New SplitCollection From {New Split}
        Public Shadows ReadOnly Property Columns As C1DataColumnCollection
        Public Property SplitIndex As Integer
        Public Property HeadingStyle As New Style
        Public Property AllowSort As Boolean = True
        Public ReadOnly Property SelectedCols As New SelectedColumnCollection
        Public Shadows ReadOnly Property SelectedRows As New SelectedRowCollection

        Public Sub New()
            Columns = New C1DataColumnCollection(Me)
        End Sub

        ''' <summary>Binds a table; unless holdFields, the data columns are made anew from its columns.</summary>
        Public Sub SetDataBinding(dataSource As Object, dataMember As String, holdFields As Boolean)
            If Not holdFields Then
                Columns.Clear()
                Dim table = TryCast(If(TypeOf dataSource Is Data.DataView, DirectCast(dataSource, Data.DataView).Table, dataSource), Data.DataTable)
                If table IsNot Nothing Then
                    For Each c As Data.DataColumn In table.Columns
                        Columns.Add(New C1DataColumn With {.Caption = c.ColumnName, .DataField = c.ColumnName})
                    Next
                End If
            End If
            Me.DataMember = dataMember
            Me.DataSource = dataSource
            ShowColumns()
        End Sub

        Friend Function GridColumn(dc As C1DataColumn) As DataGridViewColumn
            Return MyBase.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) dc.DataField <> "" AndAlso String.Equals(c.DataPropertyName, dc.DataField, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Gives the bound grid columns the captions and the first split's display settings.</summary>
        Friend Sub ShowColumns()
            If Splits.Count = 0 Then Exit Sub
            ' Only the first split's display columns are applied, so the whole grid shows as one
            ' pane; the ComponentOne grid lays out each split as its own pane with its own display
            ' settings.
            For Each d In Splits(0).DisplayColumns
                Dim c = GridColumn(d.DataColumn)
                If c Is Nothing Then Continue For
                c.HeaderText = d.DataColumn.Caption
                c.Visible = d.Visible
                c.Width = Math.Max(d.Width, c.MinimumWidth)
                c.ReadOnly = d.Locked
                ' Only the display column's Style.BackColor reaches the grid column here; its
                ' ForeColor, HorizontalAlignment, images and HeadingStyle are kept but never
                ' drawn, and FetchStyle and the Button settings have no effect, whereas the
                ' ComponentOne grid renders those styles and buttons.
                c.DefaultCellStyle.BackColor = d.Style.BackColor
                c.SortMode = If(AllowSort, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            Next
        End Sub

        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            ShowColumns()
        End Sub

        ''' <summary>The current row's index.</summary>
        Public Property Bookmark As Integer
            Get
                Return If(CurrentCell Is Nothing, -1, CurrentCell.RowIndex)
            End Get
            Set(v As Integer)
                Dim col = MyBase.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                If col IsNot Nothing AndAlso v >= 0 AndAlso v < RowCount Then CurrentCell = Rows(v).Cells(col.Index)
            End Set
        End Property

        Public Property RowHeight As Integer
            Get
                Return RowTemplate.Height
            End Get
            Set(v As Integer)
                RowTemplate.Height = v
                For Each r As DataGridViewRow In Rows
                    r.Height = v
                Next
            End Set
        End Property

        Private ReadOnly Property Editor As TextBox
            Get
                Return TryCast(EditingControl, TextBox)
            End Get
        End Property

        ''' <summary>The selected text of the cell being edited.</summary>
        Public Property SelectedText As String
            Get
                Return If(Editor?.SelectedText, "")
            End Get
            Set(v As String)
                If Editor IsNot Nothing Then Editor.SelectedText = v
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return If(Editor Is Nothing, 0, Editor.SelectionStart)
            End Get
            Set(v As Integer)
                If Editor IsNot Nothing Then Editor.SelectionStart = v
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return If(Editor Is Nothing, 0, Editor.SelectionLength)
            End Get
            Set(v As Integer)
                If Editor IsNot Nothing Then Editor.SelectionLength = v
            End Set
        End Property

        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            SelectedRows.Clear()
            For Each r As DataGridViewRow In MyBase.SelectedRows
                SelectedRows.Add(r.Index)
            Next
            MyBase.OnSelectionChanged(e)
        End Sub
    End Class
End Namespace
