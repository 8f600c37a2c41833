Namespace Global.gi
    ''' <summary>
    ''' SQL Server への接続文字列（サーバーは My.Settings.ServerCtsysConnectionString、データベース名は引数）
    ''' </summary>
    Public Class SQLAccess
        ''' <summary>
        ''' Starts from the stored server connection string and replaces only InitialCatalog, so
        ''' every other setting is kept and only the database changes per call.
        ''' </summary>
        Public Function Get_ConnectionString(ByVal dataBaseName As String) As String
            Dim csb As New System.Data.SqlClient.SqlConnectionStringBuilder(DalvoNor.Model.My.MySettings.Default.ServerCtsysConnectionString)
            csb.InitialCatalog = dataBaseName
            Return csb.ConnectionString
        End Function
    End Class
End Namespace
