Imports DaoTable = DalteMex.DataLib.DAO.DataTable
Imports SqlDaoTable = DalteMex.DataLib.SQLClinet.DAO.DataTable

Public Class DaoTests

    ''' <summary>Fills a DAO-style table with three rows of items, keyed by id.</summary>
    Private Shared Function WithItems(Of T As DataTable)(table As T) As T
        table.Columns.Add("id", GetType(Integer))
        table.Columns.Add("name", GetType(String))
        table.Rows.Add(1, "bolt")
        table.Rows.Add(2, "nut")
        table.Rows.Add(3, "washer")
        table.AcceptChanges()
        Return table
    End Function

    Private Shared Function Ids(table As DataTable) As Integer()
        ' Reading a row marked deleted would throw, so a result without id 2 shows that Delete
        ' took the row out of Rows.
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("id"))).ToArray()
    End Function

    <Fact>
    Public Sub MovingNextUntilEOFReadsEveryRow()
        Dim table = WithItems(New DaoTable())
        Dim names As New List(Of String)

        ' rowID is the cursor's index into Rows, and EOF turns true after MoveNext leaves the last
        ' row.
        table.MoveFirst()
        Do Until table.EOF
            names.Add(CStr(table.Rows(table.rowID)("name")))
            table.MoveNext()
        Loop

        Assert.Equal({"bolt", "nut", "washer"}, names)
    End Sub

    <Fact>
    Public Sub SeekAndAddNewLeaveTheCursorOnTheirRow()
        Dim table = WithItems(New DaoTable())
        ' Index names the column that seek searches.
        table.Index = "id"

        ' The key is given as text while the column holds integers. On a match, the cursor moves
        ' to the row with id 2, and Delete removes the row under the cursor.
        table.seek("=", "2")
        Assert.False(table.NoMatch)
        table.Delete()
        Assert.Equal({1, 3}, Ids(table))

        ' No row has id 9, so seek sets NoMatch.
        table.seek("=", "9")
        Assert.True(table.NoMatch)

        ' AddNew appends a row and moves the cursor to it, so Rows(rowID) is the new row.
        table.AddNew()
        table.Rows(table.rowID)("id") = 4
        Assert.Equal({1, 3, 4}, Ids(table))
    End Sub

    <Fact>
    Public Sub SqlClientSeekAndAddNewLeaveTheCursorOnTheirRow()
        Dim table = WithItems(New SqlDaoTable())
        table.Index = "id"

        table.seek("=", "2")
        Assert.False(table.NoMatch)
        table.Delete()
        Assert.Equal({1, 3}, Ids(table))

        table.seek("=", "9")
        Assert.True(table.NoMatch)

        table.AddNew()
        table.Rows(table.rowID)("id") = 4
        Assert.Equal({1, 3, 4}, Ids(table))
    End Sub

    <Fact>
    Public Sub AFieldThatIsNotRequiredTakesNulls()
        Dim table As New DataTable
        ' The DAO Field is a DataColumn, so it can be added to a plain table.
        Dim note As New DalteMex.DataLib.SQLClinet.DAO.Field With {.ColumnName = "note"}
        table.Columns.Add(note)

        ' With Required set to False, the column accepts DBNull, and the row is added.
        note.Required = False
        table.Rows.Add(DBNull.Value)

        Assert.Single(table.Rows)
    End Sub

End Class
