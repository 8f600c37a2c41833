' Stand-in for the ADODB COM library's Command over SQLite: a SELECT gives an open, read-only Recordset; any other
' SQL runs on the connection (inside its transaction) and gives a closed one, as ADO does.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Class Command

        Public Property ActiveConnection As Connection

        Public Property CommandText As String = ""

        Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdUnspecified

        ''' <summary>Runs CommandText; Parameters fill its ? marks in order.</summary>
        Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional ByRef Parameters As Object = Nothing, Optional ByVal Options As Integer = -1) As Recordset
            Dim rs As New Recordset
            Dim sql As String = Recordset.SelectText(CommandText)
            If Regex.IsMatch(sql, "^\s*SELECT\b", RegexOptions.IgnoreCase) Then
                rs.Parameters = CType(Parameters, Object())
                rs.Open(sql, ActiveConnection, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
                RecordsAffected = -1
            Else
                Using cmd As SqliteCommand = ActiveConnection.CreateCommand(sql)
                    If Parameters IsNot Nothing Then
                        For Each value As Object In CType(Parameters, Object())
                            cmd.Parameters.Add(New SqliteParameter With {.Value = Connection.ToDb(value)})
                        Next
                    End If
                    RecordsAffected = cmd.ExecuteNonQuery()
                End Using
            End If
            Return rs
        End Function

    End Class

End Namespace
