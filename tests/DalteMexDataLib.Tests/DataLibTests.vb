Imports System.IO
Imports DalteMex.DataLib
Imports Mono.Data.Sqlite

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
        ' The cursor is client-side. MoveFirst puts it on row 0, so rs("sold") refers to row id 1.
        Dim rs As New SqlClient.Recordset With {.CursorLocation = CursorLocationEnum.adUseClient}
        rs.RecordsetData = ds
        rs.MoveFirst()
        Return rs
    End Function

    <Fact>
    Public Sub NothingWrittenToADateFieldStoresNull()
        Dim rs As SqlClient.Recordset = SalesRecordset()

        ' In VB, Nothing converted to a date is the default date, so the field must map Nothing to
        ' DBNull itself.
        rs("sold").Value = Nothing

        Assert.Equal(DBNull.Value, rs.Table.Rows(0)("sold"))
    End Sub

    <Fact>
    Public Sub CancelUpdateKeepsTheEditsOfOtherRows()
        Dim rs As SqlClient.Recordset = SalesRecordset()
        ' Row 0 is edited, the cursor moves on, and then row 1 is edited.
        rs("sold").Value = New DateTime(2022, 1, 1)
        rs.MoveNext()
        rs("sold").Value = New DateTime(2023, 1, 1)

        ' CancelUpdate undoes only the edit of the current row. Row 0 keeps its new date and stays
        ' Modified.
        rs.CancelUpdate()

        Assert.Equal(New DateTime(2022, 1, 1), rs.Table.Rows(0)("sold"))
        Assert.Equal(DataRowState.Modified, rs.Table.Rows(0).RowState)
        Assert.Equal(New DateTime(2021, 4, 5), rs.Table.Rows(1)("sold"))
    End Sub

    <Fact>
    Public Sub ASavedRecordsetOpensAgainFromItsXmlFile()
        ' The name comes from a GUID, and Finally deletes the file even when an assert fails.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
        Try
            ' The save is written as XML, and Open with a file path reads it back, dates included.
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
        ' ToRelationalTable puts the view's rows into ChildTable, and ApplyChangesToParent copies
        ' the changes back to parent.
        Dim relational As RelationalDataTable = parent.DefaultView.ToRelationalTable("Data")
        Dim added As DataRow = relational.ChildTable.Rows.Add(2, "nut")
        ' The first apply adds the new row to parent.
        relational.ApplyChangesToParent()

        added("name") = "washer"
        ' The second apply must update the row it added, not add it again: parent ends with 2
        ' rows, and row 1 reads "washer".
        relational.ApplyChangesToParent()

        Assert.Equal(2, parent.Rows.Count)
        Assert.Equal("washer", parent.Rows(1)("name"))
    End Sub

    <Fact>
    Public Sub ParametersOfAWrappedCommandReachThatCommand()
        Dim providerCommand As New Data.SqlClient.SqlCommand("select 1")
        ' The provider command converts to the wrapper, and parameters added through the wrapper
        ' land in the provider command's collection.
        Dim command As SqlClient.Command = providerCommand

        command.Parameters.Add(New Data.SqlClient.SqlParameter("@id", 1))

        Assert.Equal(1, providerCommand.Parameters.Count)
    End Sub

    ''' <summary>A SQL Server recordset whose statements run on SQLite, as there is no SQL Server here.</summary>
    Private Class SqliteRecordset
        Inherits SqlClient.Recordset

        Public Overrides Function CreateParameterWithProviderDbType(parameterName As String, providerType As Integer, value As Object) As Common.DbParameter
            ' providerType is ignored, and a SqliteParameter is made, so statements built for SQL
            ' Server can run on SQLite.
            Return New SqliteParameter(parameterName, value)
        End Function
    End Class

    ''' <summary>Opens an in-memory SQLite database holding table Items (id is the key) with rows 1 bolt and 2 nut.</summary>
    Private Shared Function OpenItemsDatabase() As SqliteConnection
        ' A :memory: database lives only while this connection is open, so each test keeps it open
        ' in Using.
        Dim db As New SqliteConnection("Data Source=:memory:")
        db.Open()
        ' One command runs the create and both inserts.
        Query(db, "create table Items (id integer primary key, name text); insert into Items values (1, 'bolt'); insert into Items values (2, 'nut');")
        Return db
    End Function

    ''' <summary>Opens Items as a recordset. SQLite reports the catalog main, which the statements
    ''' would name in SQL Server's form [main]..[Items], so the catalog is cleared.</summary>
    Private Shared Function OpenItems(db As SqliteConnection, cursorLocation As CursorLocationEnum, cursorType As CursorTypeEnum, lockType As LockTypeEnum) As SqliteRecordset
        Dim rs As New SqliteRecordset With {.CursorLocation = cursorLocation}
        rs.Open("select id, name from Items", db, cursorType, lockType)
        ' The schema column is read-only and must be made writable before the catalog can be
        ' cleared.
        rs.SchemaTable.Columns("BaseCatalogName").ReadOnly = False
        For Each row As DataRow In rs.SchemaTable.Rows
            row("BaseCatalogName") = DBNull.Value
        Next
        Return rs
    End Function

    Private Shared Function Query(db As SqliteConnection, sql As String) As Object
        Using command As SqliteCommand = db.CreateCommand()
            command.CommandText = sql
            ' ExecuteScalar returns the first column of the first row. SQLite's count(*) comes
            ' back as Long, hence the 2L below.
            Return command.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub UpdateWithPessimisticLockingWritesTheEdit()
        Using db As SqliteConnection = OpenItemsDatabase()
            Dim rs As SqliteRecordset = OpenItems(db, CursorLocationEnum.adUseClient, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            ' The open recordset is on row id 1, so its name is the one edited.
            rs("name").Value = "washer"

            rs.Update()

            ' Update has sent the edit to SQLite.
            Assert.Equal("washer", Query(db, "select name from Items where id = 1"))
        End Using
    End Sub

    <Fact>
    Public Sub FilteringAServerRecordsetAddsNoRowOnUpdateBatch()
        Using db As SqliteConnection = OpenItemsDatabase()
            Dim rs As SqliteRecordset = OpenItems(db, CursorLocationEnum.adUseServer, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockBatchOptimistic)
            ' The filter hides no row, and UpdateBatch must not insert the filtered rows again.
            rs.Filter = "id > 0"

            rs.UpdateBatch()

            Assert.Equal(2L, Query(db, "select count(*) from Items"))
        End Using
    End Sub

End Class
