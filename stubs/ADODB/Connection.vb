' Stand-in for the ADODB COM library's Connection and ConnectionClass: the database is the SQLite file named by
' "Data Source" in the connection string (provider and password are ignored). This file also holds the one place
' where the Access SQL that the callers pass is made SQLite's, and how values are stored.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports System.Xml.Serialization
Imports Mono.Data.Sqlite

<Assembly: InternalsVisibleTo("ADOX")>

Namespace ADODB

    ''' <summary>The database errors of a connection.</summary>
    Public Class Errors
        Inherits ObjectModel.Collection(Of Exception)
    End Class

    Public Class Connection

        ''' <summary>How dates are stored, and how #date# literals of Access SQL are written for SQLite.</summary>
        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        Private m_Connection As SqliteConnection
        Private m_Transaction As SqliteTransaction
        Private ReadOnly m_Errors As New Errors

        Public Property ConnectionString As String = ""

        Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer

        <XmlIgnore>
        Public ReadOnly Property Errors As Errors
            Get
                Return m_Errors
            End Get
        End Property

        Public Sub Open(Optional ByVal ConnectionString As String = "", Optional ByVal UserID As String = "", Optional ByVal Password As String = "", Optional ByVal Options As Integer = -1)
            If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
            Try
                Dim file As String = DataSourceFile(Me.ConnectionString)
                If Not IO.File.Exists(file) Then Throw New FileNotFoundException("Could not find file '" & file & "'.", file)
                m_Connection = OpenFile(file)
            Catch ex As Exception
                m_Errors.Add(ex)
                Throw
            End Try
        End Sub

        Public Sub Close()
            Database.Dispose()
            m_Connection = Nothing
            m_Transaction = Nothing
        End Sub

        Public Function BeginTrans() As Integer
            m_Transaction = Database.BeginTransaction()
            Return 1
        End Function

        Public Sub CommitTrans()
            m_Transaction.Commit()
            m_Transaction = Nothing
        End Sub

        Public Sub RollbackTrans()
            m_Transaction.Rollback()
            m_Transaction = Nothing
        End Sub

        Friend ReadOnly Property Database As SqliteConnection
            Get
                If m_Connection Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
                Return m_Connection
            End Get
        End Property

        ''' <summary>A command on this connection, inside its transaction, with the Access SQL made SQLite's.</summary>
        Friend Function CreateCommand(ByVal sql As String) As SqliteCommand
            Dim cmd As SqliteCommand = Database.CreateCommand()
            cmd.CommandText = Regex.Replace(sql, "#(\d{4}/\d{1,2}/\d{1,2}(?: \d{1,2}:\d{2}(?::\d{2})?)?)#",
                Function(m) "'" & Date.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture).ToString(DateFormat, CultureInfo.InvariantCulture) & "'")
            cmd.Transaction = m_Transaction
            Return cmd
        End Function

        ''' <summary>A value as the database stores it: Nothing is Null, dates are text in DateFormat.</summary>
        Friend Shared Function ToDb(ByVal value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Date Then Return CDate(value).ToString(DateFormat, CultureInfo.InvariantCulture)
            Return value
        End Function

        Friend Shared Function OpenFile(ByVal file As String) As SqliteConnection
            Dim cn As New SqliteConnection("Data Source=" & file)
            cn.Open()
            Return cn
        End Function

        ''' <summary>The file of "Data Source", with |DataDirectory| expanded.</summary>
        Friend Shared Function DataSourceFile(ByVal connectionString As String) As String
            Dim builder As New Data.Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim file As String = CStr(builder("Data Source"))
            Dim dataDirectory As String = If(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), AppDomain.CurrentDomain.BaseDirectory)
            Return LocalPath(file.Replace("|DataDirectory|", dataDirectory.TrimEnd("\"c, "/"c) & "\"))
        End Function

        ''' <summary>A Windows path as the callers write it ("\" joins), for this machine's file system.</summary>
        Friend Shared Function LocalPath(ByVal path As String) As String
            Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

    End Class

    Public Class ConnectionClass
        Inherits Connection
    End Class

End Namespace
