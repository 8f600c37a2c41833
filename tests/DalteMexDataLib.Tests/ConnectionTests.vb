Imports DalteMex.DataLib

Public Class ConnectionTests

    <Fact>
    Public Sub AnOracleConnectionOpensThroughTheOracleClient()
        Dim conn As New OraClient.Connection("Data Source=orcl;User Id=scott;Password=tiger")

        ' The OracleException comes from the Oracle client, which shows that Open reaches it.
        ' ORA-12541 is the error expected when nothing answers at the data source.
        Dim ex = Assert.Throws(Of Oracle.DataAccess.Client.OracleException)(Sub() conn.Open())

        Assert.Contains("ORA-12541", ex.Message)
    End Sub

End Class
