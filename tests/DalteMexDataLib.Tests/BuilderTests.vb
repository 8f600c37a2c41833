Imports DalteMex.DataLib

Public Class BuilderTests

    ''' <summary>A recordset holding two rows of table Items (id is the key), as read from a server.</summary>
    Private Shared Function ItemsRecordset() As SqlClient.Recordset
        ' The data table takes the name held by Recordset's DataTableName, and rs.Table later
        ' gives this table's rows.
        Dim data As New DataTable(Recordset(Of SqlClient.Recordset, SqlClient.Connection, SqlClient.Fields, SqlClient.Field).DataTableName)
        data.Columns.Add("id", GetType(Integer))
        data.Columns.Add("name", GetType(String))
        ' The key column id is what the UPDATE's WHERE clause finds the row by.
        data.PrimaryKey = {data.Columns("id")}
        data.Rows.Add(1, "bolt")
        data.Rows.Add(2, "nut")
        ' After AcceptChanges both rows are Unchanged and their current values are the originals.
        ' Only later edits count as changes, and "nut" stays available as the original value.
        data.AcceptChanges()
        Dim schema As DataTable
        Using reader As New DataTableReader(data)
            ' The schema is taken from a DataTableReader, so it has one schema row for each
            ' column, as a server reader would give.
            schema = reader.GetSchemaTable()
        End Using
        schema.TableName = "SchemaTable"
        For Each row As DataRow In schema.Rows
            ' The statement names its table from BaseTableName, giving [Items].
            row("BaseTableName") = "Items"
        Next
        Dim ds As New DataSet
        ds.Tables.Add(data)
        ds.Tables.Add(schema)
        Dim rs As New SqlClient.Recordset
        rs.ActiveConnection = New SqlClient.Connection("Data Source=localhost;Initial Catalog=stock")
        rs.RecordsetData = ds
        Return rs
    End Function

    <Fact>
    Public Sub AnEditedRowBecomesAnUpdateOfTheChangedColumnByKey()
        Dim rs As SqlClient.Recordset = ItemsRecordset()
        Dim row As DataRow = rs.Table.Rows(1)
        row("name") = "washer"

        ' Rows(1) is id 2, "nut", now "washer".
        Dim commands = New UpdateCommandBuilder().CreateRecordsetCommands(rs, row).ToList()

        Assert.Single(commands)
        ' SET lists only the changed column. WHERE matches the key and the changed column's
        ' original value. The parameters run @P0 = key 2, @P1 = "washer" and @P2 = "nut".
        Assert.Equal("UPDATE [Items] SET [name]=@P1 WHERE [id]=@P0 AND [name]=@P2;", commands(0).Command.CommandText)
        Assert.Equal({2, "washer", "nut"}, commands(0).Command.Parameters.Cast(Of Common.DbParameter)().Select(Function(p) p.Value).ToArray())
    End Sub

    <Fact>
    Public Sub AnUnchangedRowGivesNoUpdateStatement()
        Dim rs As SqlClient.Recordset = ItemsRecordset()
        ' Rows(0) was never edited, so after every column is added there is nothing to set.
        Dim builder As New UpdateStatementBuilder(New TableInfo(rs.SchemaTable.Rows(0)), rs.Table.Rows(0))
        For i As Integer = 0 To rs.SchemaTable.Rows.Count - 1
            builder.AddColumn(i, rs.SchemaTable.Rows(i))
        Next

        Assert.False(builder.IsValid)
        Assert.Equal("", builder.ToString())
    End Sub

End Class
