Imports System.IO
Imports DalteMex.DataLib

Public Class DataLibTests

    ''' <summary>A client-side recordset over table Sales (id, sold), both rows read and unchanged.</summary>
    Private Shared Function SalesRecordset() As SqlClient.Recordset
        Dim data As New DataTable(Recordset(Of SqlClient.Recordset, SqlClient.Connection, SqlClient.Fields, SqlClient.Field).DataTableName)
        data.Columns.Add("id", GetType(Integer))
        data.Columns.Add("sold", GetType(DateTime))
        data.Rows.Add(1, New DateTime(2020, 2, 3))
        data.Rows.Add(2, New DateTime(2021, 4, 5))
        data.AcceptChanges()
        Dim ds As New DataSet
        ds.Tables.Add(data)
        Dim rs As New SqlClient.Recordset With {.CursorLocation = CursorLocationEnum.adUseClient}
        rs.RecordsetData = ds
        rs.MoveFirst()
        Return rs
    End Function

    <Fact>
    Public Sub NothingWrittenToADateFieldStoresNull()
        Dim rs As SqlClient.Recordset = SalesRecordset()

        rs("sold").Value = Nothing

        Assert.Equal(DBNull.Value, rs.Table.Rows(0)("sold"))
    End Sub

    <Fact>
    Public Sub CancelUpdateKeepsTheEditsOfOtherRows()
        Dim rs As SqlClient.Recordset = SalesRecordset()
        rs("sold").Value = New DateTime(2022, 1, 1)
        rs.MoveNext()
        rs("sold").Value = New DateTime(2023, 1, 1)

        rs.CancelUpdate()

        Assert.Equal(New DateTime(2022, 1, 1), rs.Table.Rows(0)("sold"))
        Assert.Equal(DataRowState.Modified, rs.Table.Rows(0).RowState)
        Assert.Equal(New DateTime(2021, 4, 5), rs.Table.Rows(1)("sold"))
    End Sub

    <Fact>
    Public Sub ASavedRecordsetOpensAgainFromItsXmlFile()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
        Try
            SalesRecordset().Save(path, PersistFormatEnum.adPersistXML)

            Dim rs As New SqlClient.Recordset
            rs.Open(path)

            Assert.Equal(2, rs.Table.Rows.Count)
            Assert.Equal(New DateTime(2021, 4, 5), rs.Table.Rows(1)("sold"))
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub AnAddedRowEditedAgainReachesTheParentTable()
        Dim parent As New DataTable("Data")
        parent.Columns.Add("id", GetType(Integer))
        parent.Columns.Add("name", GetType(String))
        parent.Rows.Add(1, "bolt")
        parent.AcceptChanges()
        Dim relational As RelationalDataTable = parent.DefaultView.ToRelationalTable("Data")
        Dim added As DataRow = relational.ChildTable.Rows.Add(2, "nut")
        relational.ApplyChangesToParent()

        added("name") = "washer"
        relational.ApplyChangesToParent()

        Assert.Equal(2, parent.Rows.Count)
        Assert.Equal("washer", parent.Rows(1)("name"))
    End Sub

    <Fact>
    Public Sub ParametersOfAWrappedCommandReachThatCommand()
        Dim providerCommand As New Data.SqlClient.SqlCommand("select 1")
        Dim command As SqlClient.Command = providerCommand

        command.Parameters.Add(New Data.SqlClient.SqlParameter("@id", 1))

        Assert.Equal(1, providerCommand.Parameters.Count)
    End Sub

End Class
