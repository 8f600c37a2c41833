' Holds one SQL Server connection and at most one pending transaction for derived managers. The
' expected order is getSqlConnection, then BeginTransaction if needed, then CreateCommand for each
' statement, then Commit or Rollback. Commands pick up the transaction stored in the shared field.
' get_テーブルバージョン番号 reads a number from a table's description property through this same connection.
Imports FenleTra
Imports FenleTra.Common
Imports FenleTra.Common.SkDB
Public MustInherit Class SQLServerManager_Base

    Public _strConnectionString As String

    Public giSQL As gi.SQLAccess
#Region " connection "
    Public sqlConnection As System.Data.SqlClient.SqlConnection

    ''' <summary>
    ''' BeginTransaction sets this field and Commit or Rollback clears it, so CreateCommand attaches
    ''' it only while the transaction is pending.
    ''' </summary>
    Protected sqlTransaction As System.Data.SqlClient.SqlTransaction

    ''' <summary>
    ''' This must be set before the first getSqlConnection call, because it selects the connection
    ''' string when the connection is created.
    ''' </summary>
    Public dataBaseName As String

    Public Function getSqlConnection() As Boolean
        Try
            ' The connection is built once and reused, and later calls reopen it only when it is
            ' not open.
            If sqlConnection Is Nothing Then
                sqlConnection = New System.Data.SqlClient.SqlConnection(New gi.SQLAccess().Get_ConnectionString(Me.dataBaseName))
            End If

            If (Not sqlConnection.State = ConnectionState.Open) Then
                sqlConnection.Open()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function CreateCommand() As SqlClient.SqlCommand
        ' Without a connection the command is unbound, so it fails when executed.
        If Me.sqlConnection Is Nothing Then
            Return New SqlClient.SqlCommand
        Else
            Dim sqlCommand1 As SqlClient.SqlCommand

            sqlCommand1 = sqlConnection.CreateCommand
            ' SqlClient rejects a command on a connection with a pending local transaction unless
            ' the command carries that transaction.
            If Me.sqlTransaction IsNot Nothing Then
                sqlCommand1.Transaction = Me.sqlTransaction
            End If

            Return sqlCommand1
        End If

    End Function

    ''' <summary>
    ''' This needs an open connection. With no connection object it returns Nothing and records no
    ''' transaction.
    ''' </summary>
    Public Function BeginTransaction() As SqlClient.SqlTransaction
        If Me.sqlConnection Is Nothing Then
            Return Nothing
        Else
            Me.sqlTransaction = Me.sqlConnection.BeginTransaction
            Return sqlTransaction
        End If
    End Function

    Public Function Commit() As Boolean
        If Me.sqlTransaction Is Nothing Then
            Return False
        Else
            ' Disposing and clearing the field end the transaction, so later commands run outside
            ' it. Rollback does the same.
            Me.sqlTransaction.Commit()
            Me.sqlTransaction.Dispose()
            Me.sqlTransaction = Nothing
            Return True
        End If
    End Function

    Public Function Rollback() As Boolean
        If Me.sqlTransaction Is Nothing Then
            Return False
        Else
            Me.sqlTransaction.Rollback()
            Me.sqlTransaction.Dispose()
            Me.sqlTransaction = Nothing
            Return True
        End If
    End Function

    Public Function get_テーブルバージョン番号(ByVal テーブル名 As String) As Integer

        Dim sqlCommand1 As System.Data.SqlClient.SqlCommand
        sqlCommand1 = Me.CreateCommand

        sqlCommand1.CommandText = "SELECT     ep.value AS 'PropertyValue' FROM     sys.tables t INNER JOIN     sys.extended_properties ep     ON         ep.major_id = t.object_id         AND         ep.minor_id = 0 WHERE     ep.name LIKE 'MS_Description' 　　AND t.name = @TableName "
        sqlCommand1.Parameters.AddWithValue("@TableName", If(テーブル名, String.Empty))
        ' When the table has no matching property the result is Nothing, which leads to the 0
        ' result below.
        Dim テーブルバージョン As String = sqlCommand1.ExecuteScalar

        If Not String.IsNullOrWhiteSpace(テーブルバージョン) Then

            ' The description must be exactly four space-separated parts with an integer first.
            ' For example, "3 a b c" gives 3, while "3 a b" or "x a b c" gives 0, because Return
            ' Nothing in an Integer function returns 0.
            Dim listBuffer As String() = Split(テーブルバージョン, " ")
            If listBuffer.Length = 4 Then
                If listBuffer.Length < 4 Then
                    Return Nothing
                Else
                    Dim バージョン As Integer
                    If Integer.TryParse(listBuffer(0), バージョン) Then
                        Return バージョン
                    Else
                        Return Nothing
                    End If
                End If
            Else
                Return Nothing

            End If
        Else

            Return Nothing
        End If
    End Function

#End Region

    Protected Function SNull_SQL(dbRecord As SqlClient.SqlDataReader, columnName As String) As Object
        ' Reading the column by name throws when it is missing from the result set. Otherwise the
        ' value and the column name are passed to SkDB.SNull_Sub.
        Return FenleTra.Common.SkDB.SkDB.SNull_Sub(dbRecord(columnName), columnName)
    End Function

End Class
