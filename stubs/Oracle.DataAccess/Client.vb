' Plain stand-in for Oracle's ODP.NET client (Oracle.DataAccess.Client). No Oracle client or
' server can be had here: the classes hold what their callers set, and opening a connection
' refuses with an OracleException, as an unreachable server does.
Namespace Oracle.DataAccess.Client

    Public Enum OracleDbType
        Blob = 102
        [Byte] = 103
        [Char] = 104
        Clob = 105
        [Date] = 106
        [Decimal] = 107
        [Double] = 108
        Int16 = 111
        Int32 = 112
        Int64 = 113
        NChar = 117
        NVarchar2 = 119
        Raw = 120
        RefCursor = 121
        [Single] = 122
        TimeStamp = 123
        Varchar2 = 126
    End Enum

    Public Class OracleConnectionStringBuilder
        Inherits DbConnectionStringBuilder
    End Class

    Public Class OracleConnection
        Inherits DbConnection

        Private _state As ConnectionState = ConnectionState.Closed

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String

        Public Overrides ReadOnly Property Database As String = ""

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim builder As New OracleConnectionStringBuilder With {.ConnectionString = ConnectionString}
                Dim value As Object = Nothing
                If builder.TryGetValue("Data Source", value) Then Return CStr(value)
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String = ""

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        ''' <summary>There is no Oracle server here: every open is refused.</summary>
        Public Overrides Sub Open()
            Throw New OracleException("ORA-12541: TNS:no listener (" & DataSource & ")", 12541)
        End Sub

        Public Overrides Sub Close()
            _state = ConnectionState.Closed
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New InvalidOperationException("The connection is not open.")
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Throw New InvalidOperationException("The connection is not open.")
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OracleCommand With {.Connection = Me}
        End Function
    End Class

    ''' <summary>Only an open connection hands out transactions, so none is ever made here.</summary>
    Public MustInherit Class OracleTransaction
        Inherits DbTransaction
    End Class

    ''' <summary>Only an executed command hands out readers, so none is ever made here.</summary>
    Public MustInherit Class OracleDataReader
        Inherits DbDataReader
    End Class

    ''' <summary>
    ''' Only the parameterless constructor exists, unlike ODP.NET's OracleDataAdapter, which can
    ''' also be made from a command or select text.
    ''' </summary>
    Public Class OracleDataAdapter
        Inherits DbDataAdapter
    End Class

    Public Class OracleParameter
        Inherits DbParameter

        ''' <summary>
        ''' Kept apart from DbType: setting one does not change the other, unlike ODP.NET, where
        ''' setting OracleDbType also sets DbType.
        ''' </summary>
        Public Property OracleDbType As OracleDbType = OracleDbType.Varchar2
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.String
        End Sub
    End Class

    Public Class OracleParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of DbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        Public Overrides Function Add(value As Object) As Integer
            _items.Add(CType(value, DbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each value In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return _items.Contains(TryCast(value, DbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, DbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, CType(value, DbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _items.Remove(TryCast(value, DbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _items(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = value
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOf(parameterName)) = value
        End Sub
    End Class

    ''' <summary>
    ''' Only the parameterless constructor exists, unlike ODP.NET's OracleCommand, which can also be
    ''' made from the text and a connection; BindByName is absent too.
    ''' </summary>
    Public Class OracleCommand
        Inherits DbCommand

        Private ReadOnly _parameters As New OracleParameterCollection

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Protected Overrides Property DbConnection As DbConnection
        Protected Overrides Property DbTransaction As DbTransaction

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Overloads Function ExecuteReader() As OracleDataReader
            Return CType(ExecuteDbDataReader(CommandBehavior.Default), OracleDataReader)
        End Function

        ''' <summary>
        ''' Empty body, where ODP.NET cancels the running command; here none can run, since no
        ''' connection ever opens.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
            RequireOpenConnection()
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            RequireOpenConnection()
            Return 0
        End Function

        Public Overrides Function ExecuteScalar() As Object
            RequireOpenConnection()
            Return Nothing
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OracleParameter
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            RequireOpenConnection()
            Return Nothing
        End Function

        ''' <summary>No connection ever opens here, so a command that needs one is refused.</summary>
        Private Sub RequireOpenConnection()
            If DbConnection Is Nothing OrElse DbConnection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is not open.")
            End If
        End Sub
    End Class

    Public NotInheritable Class OracleCommandBuilder
        Private Sub New()
        End Sub

        ''' <summary>Deriving parameters asks the server, which is not here.</summary>
        Public Shared Sub DeriveParameters(command As OracleCommand)
            ' Never fills command.Parameters. Open always throws OracleException here, or a
            ' NullReferenceException comes first when Connection is Nothing.
            command.Connection.Open()
        End Sub
    End Class

    Public Class OracleError
        Public Sub New(message As String, number As Integer, source As String)
            Me.Message = message
            Me.Number = number
            Me.Source = source
        End Sub

        Public ReadOnly Property Message As String
        Public ReadOnly Property Number As Integer
        Public ReadOnly Property Source As String
    End Class

    Public Class OracleException
        Inherits DbException

        Public Sub New(message As String, number As Integer)
            ' The number goes into DbException.ErrorCode, and this stub has no Number property,
            ' unlike ODP.NET's OracleException. Errors is a plain ArrayList rather than an
            ' OracleErrorCollection.
            MyBase.New(message, number)
            Errors.Add(New OracleError(message, number, "Oracle Data Provider for .NET"))
        End Sub

        Public ReadOnly Property Errors As New ArrayList
    End Class

End Namespace
