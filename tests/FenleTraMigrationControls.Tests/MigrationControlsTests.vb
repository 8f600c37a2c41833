Imports FenleTra.Migration.Controls
Imports FenleTra.Migration.Functions

Public Class MigrationControlsTests

    <Fact>
    Public Sub SpreadTakesVB6CellAddressesAndActions()
        ' Cells are addressed column first, then row, both counted from 1, as SetText(2, 1) shows.
        Using spread As New FPSpreadADO.fpSpread
            spread.MaxCols = 3
            spread.MaxRows = 4
            spread.SetText(2, 1, "a")
            spread.SetText(2, 2, "b")
            ' Col and Row choose the active cell that Text writes to.
            spread.Col = 2
            spread.Row = 3
            spread.Text = "c"

            Dim text As String = ""
            Assert.True(spread.GetText(2, 3, text))
            Assert.Equal("c", text)

            ' The action applies to the current Row: deleting row 1 moves b up into row 1, while
            ' MaxRows stays at 4.
            spread.Row = 1
            spread.Action = FPSpreadADO.ActionConstants.ActionDeleteRow
            spread.GetText(2, 1, text)
            Assert.Equal("b", text)
            Assert.Equal(4, spread.MaxRows)
        End Using
    End Sub

    <Fact>
    Public Sub XArrayDBSortsAndFindsRowsOfItsTable()
        Dim xa As New XArrayDBObject.XArrayDB With {.AllowSort = True}
        ' The bounds are inclusive, rows first and then columns: rows 1 to 3 and columns 1 to 2.
        xa.ReDim(1, 3, 1, 2)
        xa.Value(1, 1) = "pear" : xa.Value(1, 2) = 3
        xa.Value(2, 1) = "apple" : xa.Value(2, 2) = 1
        xa.Value(3, 1) = "fig" : xa.Value(3, 2) = 2
        ' Rows 1 to 3 are sorted as integers by column 2, whose values 1, 2, 3 put the names in
        ' the order apple, fig, pear.
        xa.QuickSort(1, 3, 2, XArrayDBObject.XORDER.XORDER_ASCEND, XArrayDBObject.XTYPE.XTYPE_INTEGER)

        ' BindingDataView shows the sorted order, and r(0) is the first data column, logical
        ' column 1.
        Assert.Equal({"apple", "fig", "pear"}, xa.BindingDataView.Cast(Of Data.DataRowView)().Select(Function(r) CStr(r(0))).ToArray())
        ' After the sort fig is in row 3; it is found whether the search starts at row 1 or at row
        ' 3 itself, and a miss returns 0.
        Assert.Equal(3, xa.Find(1, 1, "fig"))
        Assert.Equal(3, xa.Find(3, 1, "fig"))
        Assert.Equal(0, xa.Find(1, 1, "plum"))

        xa.Value(1, 1) = "30" : xa.Value(2, 1) = "5" : xa.Value(3, 1) = "100"
        ' Compared as strings, 5 would sort first; XTYPE_LONG compares the values as numbers, so
        ' descending order gives 100, 30, 5.
        xa.QuickSort(1, 3, 1, XArrayDBObject.XORDER.XORDER_DESCEND, XArrayDBObject.XTYPE.XTYPE_LONG)
        Assert.Equal({"100", "30", "5"}, xa.BindingDataView.Cast(Of Data.DataRowView)().Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub XArrayDBStoresNumbersInANumericColumnAndNullForText()
        Dim xa As New XArrayDBObject.XArrayDB
        xa.ReDim(0, 2, 0, 1)
        ' Once the column is typed as double, numeric text is converted on assignment and text
        ' that is no number is stored as Nothing.
        xa.DefaultColumnType(1) = XArrayDBObject.XTYPE.XTYPE_DOUBLE
        xa.Value(0, 1) = 12.5
        xa.Value(1, 1) = "7"
        xa.Value(2, 1) = "abc"
        Assert.Equal(12.5, xa.Value(0, 1))
        Assert.Equal(7.0, xa.Value(1, 1))
        Assert.Null(xa.Value(2, 1))

        Dim x As New XArrayObject.XArray
        x.ReDim(0, 0)
        x(0, 0) = "12"
        ' The stored string 12 compares equal to Integer, Long and Decimal 12 alike.
        Assert.True(x.CompareValue(0, 0, 12))
        Assert.True(x.CompareValue(0, 0, 12L))
        Assert.True(x.CompareValue(0, 0, 12D))
    End Sub

    <Fact>
    Public Sub VB6FunctionsCountShiftJisBytes()
        ' Byte counts follow Shift_JIS: each kanji counts 2 and each ASCII letter 1, so 漢字ab is 6.
        Assert.Equal(6, VB6Function.LenB("漢字ab"))
        Assert.Equal("漢", VB6Function.LeftB("漢字ab", 2))
        ' Cutting at 3 bytes would split 字, so the partial character is dropped and only 漢
        ' remains.
        Assert.Equal("漢", VB6Function.LeftB("漢字ab", 3))
        ' Starting at byte 3 and taking 3 bytes gives 字 (2 bytes) and a (1 byte).
        Assert.Equal("字a", VB6Function.MidB("漢字ab", 3, 3))
        ' A trailing delimiter yields a final empty element instead of being ignored.
        Assert.Equal({"a", "b", ""}, VB6Function.VB6Split("a,b,", ","))
    End Sub

    <Fact>
    Public Sub CommonDialogDropsTrailingFilterSeparators()
        Dim dialog As New skCommonDialog
        ' Only the trailing || is removed; the description and pattern pairs before it are kept.
        dialog.Filter = "Text (*.txt)|*.txt|All|*.*||"
        Assert.Equal("Text (*.txt)|*.txt|All|*.*", dialog.Filter)
    End Sub

    <Fact>
    Public Sub SpreadBlockClearEmptiesOnlyTheBlock()
        Using spread As New FPSpreadADO.fpSpread
            spread.MaxCols = 3
            spread.MaxRows = 4
            For r As Integer = 1 To 4
                For c As Integer = 1 To 3
                    spread.SetText(c, r, c & "," & r)
                Next
            Next
            ' Col/Row and Col2/Row2 are opposite corners, so with BlockMode on, Clear empties
            ' columns 1 to 2 of rows 1 to 2.
            spread.Col = 1 : spread.Row = 1 : spread.Col2 = 2 : spread.Row2 = 2
            spread.BlockMode = True
            spread.Action = FPSpreadADO.ActionConstants.ActionClear

            Dim text As String = ""
            spread.GetText(1, 1, text) : Assert.Equal("", text)
            spread.GetText(2, 2, text) : Assert.Equal("", text)
            ' Cells in column 3, or in row 3, are outside the block and keep their text.
            spread.GetText(3, 1, text) : Assert.Equal("3,1", text)
            spread.GetText(1, 3, text) : Assert.Equal("1,3", text)
        End Using
    End Sub

    <Fact>
    Public Sub SpreadClearTextOutsideBlockModeEmptiesOneCell()
        Using spread As New FPSpreadADO.fpSpread
            spread.MaxCols = 2
            spread.MaxRows = 4
            For r As Integer = 1 To 4
                spread.SetText(1, r, "v" & r)
            Next
            ' The corners span rows 1 to 4, but with BlockMode off only the current cell at column
            ' 1, row 1 is cleared.
            spread.Col = 1 : spread.Row = 1 : spread.Col2 = 1 : spread.Row2 = 4
            spread.BlockMode = False
            spread.Row = 1
            spread.Action = FPSpreadADO.ActionConstants.ActionClearText

            Dim text As String = ""
            spread.GetText(1, 1, text) : Assert.Equal("", text)
            spread.GetText(1, 2, text) : Assert.Equal("v2", text)
            spread.GetText(1, 4, text) : Assert.Equal("v4", text)
        End Using
    End Sub

    <Fact>
    Public Sub SpreadTextOverMaxLengthKeepsACleanlyCutLastChar()
        Using spread As New FPSpreadADO.fpSpread
            spread.MaxCols = 1
            spread.MaxRows = 1
            ' Sheet column 0 is column 1 in the 1-based API; with MaxLength 5, abc123 is cut to
            ' its first five characters.
            spread.Sheets(0).Columns(0).CellType = New FarPoint.Win.Spread.CellType.TextCellType With {.MaxLength = 5}
            spread.SetText(1, 1, "abc123")

            Dim text As String = ""
            spread.GetText(1, 1, text) : Assert.Equal("abc12", text)
        End Using
    End Sub

    <Fact>
    Public Sub TrueDBGridBindsAnArrayToColumnsThatShareADataField()
        Using grid As New TrueDBGrid.SkC1TrueDBGrid
            ' Columns 0 and 2 both name Code; the assert compares each DataField with the table
            ' column at the same index, so the duplicate must end up with its own column name.
            grid.ColumnsAdd(0).DataField = "Code"
            grid.ColumnsAdd(1).DataField = "Name"
            grid.ColumnsAdd(2).DataField = "Code"
            Dim xa As New XArrayDBObject.XArrayDB
            xa.ReDim(0, 1, 0, 2)
            xa.Value(0, 0) = "1" : xa.Value(0, 1) = "pear" : xa.Value(0, 2) = "1"
            xa.Value(1, 0) = "2" : xa.Value(1, 1) = "fig" : xa.Value(1, 2) = "2"

            ' Assigning Array binds the grid to the table behind xa, which holds 2 rows.
            grid.Array = xa

            For i As Integer = 0 To 2
                Assert.Equal(xa.DataSource.Columns(i).ColumnName, grid.Columns(i).DataField)
            Next
            Assert.Equal(2, xa.DataSource.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TrueDBGridWithoutACurrentRowGivesNoArrayIndex()
        Using grid As New TrueDBGrid.SkC1TrueDBGrid
            Dim xa As New XArrayDBObject.XArrayDB
            xa.ReDim(1, 2, 1, 1)
            xa.Value(1, 1) = "b" : xa.Value(2, 1) = "a"
            ' With AllowSort off, sorting the array after binding leaves the grid without a
            ' current row, so converting the bookmark gives -1.
            grid.AllowSort = False
            grid.Array = xa
            xa.QuickSort(1, 2, 1, XArrayDBObject.XORDER.XORDER_ASCEND, XArrayDBObject.XTYPE.XTYPE_STRING)

            Assert.Equal(-1, grid.BookmarkToArryIndex())
        End Using
    End Sub

    <Fact>
    Public Sub LoadCtlNamesTheCloneAfterTheTemplateBaseName()
        Dim sl As New SortedList(Of Integer, VB6ExLabel)
        ' Index 0 is loaded first as the template; the control loaded for index 1 is named from
        ' its base name as _Label_1.
        VB6Function.LoadCtl_Label(sl, 0)
        Assert.Equal("_Label_1", VB6Function.LoadCtl_Label(sl, 1).Name)
    End Sub

    <Fact>
    Public Sub SortedListBoxKeepsItemDataWithItsItem()
        Using list As New VB6ExListBox With {.Sorted = True}
            list.AddItem("pear")
            ' NewIndex is where the last AddItem landed in sorted order; item data set there stays
            ' with pear when apple is later sorted in front of it.
            list(list.NewIndex) = 30
            list.AddItem("apple")
            list(list.NewIndex) = 10
            Assert.Equal("apple", list.List(0))
            Assert.Equal(10, list(0))
            Assert.Equal(30, list(1))
        End Using
    End Sub

    <Fact>
    Public Sub RadioButtonValueCanBeCleared()
        Using radio As New VB6ExRadioButton
            radio.Value = True
            ' Setting False after True must really clear the button.
            radio.Value = False
            Assert.False(radio.Value)
        End Using
    End Sub

    <Fact>
    Public Sub TextBoxRaisesChangeOnceForTextSetWhileFocused()
        Using form As New Windows.Forms.Form, box As New imText6.ImText
            form.Controls.Add(box)
            ' The form must be shown for Focus to work, and the Focused assert checks that
            ' precondition.
            form.Show()
            box.Focus()
            Assert.True(box.Focused)
            Dim count As Integer = 0
            AddHandler box.Change, Sub(sender, e) count += 1
            box.Text = "abc"
            ' A single Text assignment made while focused must raise Change exactly once.
            Assert.Equal(1, count)
        End Using
    End Sub

    <Fact>
    Public Sub XArrayDBTakesASecondReDimWithMoreRows()
        Dim xa As New XArrayDBObject.XArrayDB
        xa.ReDim(0, 1, 0, 0)
        xa.Value(1, 0) = "b"
        ' A second ReDim with more rows keeps the existing values; the bounds become rows 0 to 3
        ' and column 0 only.
        xa.ReDim(0, 3, 0, 0)
        Assert.Equal("b", xa.Value(1, 0))
        Assert.Equal(0, xa.LowerBound(1))
        Assert.Equal(3, xa.UpperBound(1))
        Assert.Equal(0, xa.UpperBound(2))
    End Sub

    <Fact>
    Public Sub XArrayDBInsertsRowsAtTheLogicalIndex()
        Dim xa As New XArrayDBObject.XArrayDB
        xa.ReDim(1, 3, 1, 1)
        xa.Value(1, 1) = "a" : xa.Value(2, 1) = "b" : xa.Value(3, 1) = "c"
        ' The call returns 1; an empty row appears at logical index 3 and c moves down to 4.
        Assert.Equal(1, xa.InsertRows(3))
        Assert.Null(xa.Value(3, 1))
        Assert.Equal("c", xa.Value(4, 1))
    End Sub

    <Fact>
    Public Sub XArrayDBDeletesItsLastRow()
        Dim xa As New XArrayDBObject.XArrayDB
        xa.ReDim(1, 3, 1, 1)
        xa.Value(1, 1) = "a" : xa.Value(2, 1) = "b" : xa.Value(3, 1) = "c"
        ' The call returns 1; removing the last row brings the upper row bound down to 2, and the
        ' rows above keep their values.
        Assert.Equal(1, xa.DeleteRows(3))
        Assert.Equal(2, xa.UpperBound(1))
        Assert.Equal("b", xa.Value(2, 1))
    End Sub

    <Fact>
    Public Sub XArrayDBSortViewShowsTheRowsAfterAColumnIsTyped()
        Dim xa As New XArrayDBObject.XArrayDB With {.AllowSort = True}
        xa.ReDim(0, 2, 0, 0)
        xa.Value(0, 0) = "30" : xa.Value(1, 0) = "5" : xa.Value(2, 0) = "100"
        xa.QuickSort(0, 2, 0, XArrayDBObject.XORDER.XORDER_ASCEND, XArrayDBObject.XTYPE.XTYPE_STRING)
        ' Retyping the column after a sort must still leave all 3 rows in the view.
        xa.DefaultColumnType(0) = XArrayDBObject.XTYPE.XTYPE_LONG
        Assert.Equal(3, xa.BindingDataView.Count)
    End Sub

    <Fact>
    Public Sub DateBoxBoundFallsBackForTextThatIsNoDate()
        Using box As New imDate6.ImDate
            box.MinDate = "no date"
            ' Text that is not a date leaves the bound at 19000101.
            Assert.Equal(19000101, CInt(box.MinDate))
        End Using
    End Sub

End Class
