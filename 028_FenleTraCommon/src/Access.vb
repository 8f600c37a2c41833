Imports System.Data.OleDb

''' <summary>
''' Access (Jet/ACE) databases through OLE DB: connection strings, table lookups and column types.
''' </summary>
Public Class Access
    ''' <summary>
    ''' ワークグループ（mdw）とユーザーで開く接続文字列
    ''' </summary>
    Public Function Get_ConnectionString(ByVal strProvider As String, ByVal strMdb As String, ByVal strMdw As String, ByVal strDBPassword As String, ByVal strUser As String, ByVal strPassword As String) As String
        ' Values go in exactly as given, in a fixed order: provider, database file, workgroup file
        ' (System database), database password, user and user password. For example, provider
        ' "Microsoft.Jet.OLEDB.4.0" with file "a.mdb" gives a string that starts
        ' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=a.mdb;".
        Return "Provider=" & strProvider & ";Data Source=" & strMdb & ";Jet OLEDB:System database=" & strMdw &
               ";Jet OLEDB:Database Password=" & strDBPassword & ";User ID=" & strUser & ";Password=" & strPassword & ";"
    End Function

    Public Function ConnectionStringGet_Jet4(ByVal strMdb As String, ByVal strMdw As String, ByVal strDBPassword As String, ByVal strUser As String, ByVal strPassword As String) As String
        ' This builds the same string with the Jet 4.0 provider, while ViewModel_Tanka calls
        ' Get_ConnectionString directly with the ACE 12.0 provider.
        Return Get_ConnectionString("Microsoft.Jet.OLEDB.4.0", strMdb, strMdw, strDBPassword, strUser, strPassword)
    End Function

    Public Function TableExists(ByVal strTable As String, ByVal strConnectionString As String) As Boolean
        ' A connection is opened and the whole table list is read to test one name; the dictionary
        ' uses the default ordinal comparer, so the name must match in case.
        Return GetTableInfo(strConnectionString, AccessTableZokusei.TABLE_NAME).ContainsKey(strTable)
    End Function

    ''' <summary>
    ''' テーブル名 → 指定した属性（コメントなど）の文字列
    ''' </summary>
    Public Function GetTableInfo(ByVal strConnectionString As String, ByVal zokusei As AccessTableZokusei) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        Using cnn As New OleDbConnection(strConnectionString)
            cnn.Open()
            ' Only DESCRIPTION is mapped explicitly; for any other attribute the enum member's
            ' name is used as the schema column name, so it must equal a column of the OLE DB
            ' Tables schema, such as TABLE_NAME.
            Dim strColumn As String = If(zokusei = AccessTableZokusei.DESCRIPTION, "DESCRIPTION", zokusei.ToString)
            ' The fourth restriction keeps only rows whose TABLE_TYPE is "TABLE", so views and
            ' system tables are not listed.
            For Each row As System.Data.DataRow In cnn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, {Nothing, Nothing, Nothing, "TABLE"}).Rows
                ' A DBNull attribute becomes ""; assigning through the indexer means a repeated
                ' table name keeps the last value.
                result(CStr(row("TABLE_NAME"))) = If(IsDBNull(row(strColumn)), "", CStr(row(strColumn)))
            Next
        End Using
        Return result
    End Function

    Public Function Convert_SystemType_To_OleDbType(ByVal column As DataColumn) As OleDbType
        Select Case Type.GetTypeCode(column.DataType)
            Case TypeCode.String : Return OleDbType.VarWChar
            Case TypeCode.Int16 : Return OleDbType.SmallInt
            Case TypeCode.Int32 : Return OleDbType.Integer
            Case TypeCode.Int64 : Return OleDbType.BigInt
            Case TypeCode.Byte : Return OleDbType.UnsignedTinyInt
            Case TypeCode.Single : Return OleDbType.Single
            Case TypeCode.Double : Return OleDbType.Double
            Case TypeCode.Decimal : Return OleDbType.Currency
            Case TypeCode.DateTime : Return OleDbType.Date
            Case TypeCode.Boolean : Return OleDbType.Boolean
        End Select
        ' Guid and Byte() both have TypeCode Object, so they are tested by type after the Select;
        ' any other type falls back to Variant.
        If column.DataType Is GetType(Guid) Then Return OleDbType.Guid
        If column.DataType Is GetType(Byte()) Then Return OleDbType.Binary
        Return OleDbType.Variant
    End Function
End Class
