Imports DalteMex.UI.Controls

Public Class GridTests
    Private Shared Function NewGrid() As DalteMex.UI.Controls.DataGridView
        ' With AllowUserToAddRows off, all 30 rows are data rows, with no new-row line at the end.
        Return New DalteMex.UI.Controls.DataGridView With {.AllowUserToAddRows = False, .Cols = 3, .RowCount = 30}
    End Function

    <Fact>
    Public Sub FixedRowsAndColsFreezeThatManyLeadingBands()
        Dim flex = NewGrid()
        ' FixedRows and FixedCols freeze that many leading rows and columns. Zero freezes none.
        flex.FixedRows = 1
        flex.FixedCols = 1
        Assert.True(flex.Rows(0).Frozen)
        Assert.False(flex.Rows(1).Frozen)
        Assert.True(flex.Columns(0).Frozen)
        Assert.False(flex.Columns(1).Frozen)
        Dim plain = NewGrid()
        plain.FixedRows = 0
        plain.FixedCols = 0
        Assert.False(plain.Rows(0).Frozen)
        Assert.False(plain.Columns(0).Frozen)
    End Sub

    <Fact>
    Public Sub TopRowScrollsWithoutFreezing()
        Dim flex = NewGrid()
        ' TopRow scrolls the grid so row 20 is shown first, and it freezes nothing.
        flex.TopRow = 20
        Assert.Equal(20, flex.FirstDisplayedScrollingRowIndex)
        Assert.False(flex.Rows(0).Frozen)
    End Sub

    <Fact>
    Public Sub TextMatrixOfUnsetCellIsEmpty()
        Dim flex = NewGrid()
        ' An unset cell reads as "", both through the property and through its get_ accessor.
        Assert.Equal("", flex.TextMatrix(1, 1))
        Assert.Equal("", flex.get_TextMatrix(1, 1))
    End Sub
End Class
