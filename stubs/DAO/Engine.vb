' Stand-in for the DAO COM library's engine and workspaces (DBEngine, Workspace, Errors and the DAO enums). The
' database engine behind them is SQLite, as for the ADODB stand-in: a database is the SQLite file at the path
' given; locale, connect string, password and workgroup (SystemDB) are kept but not used.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace DAO

    Public Enum DataTypeEnum
        dbBoolean = 1
        dbByte = 2
        dbInteger = 3
        dbLong = 4
        dbCurrency = 5
        dbSingle = 6
        dbDouble = 7
        dbDate = 8
        dbBinary = 9
        dbText = 10
        dbLongBinary = 11
        dbMemo = 12
        dbGUID = 15
        dbBigInt = 16
        dbDecimal = 20
    End Enum

    Public Enum WorkspaceTypeEnum
        dbUseODBC = 1
        dbUseJet = 2
    End Enum

    Public Enum RecordsetTypeEnum
        dbOpenTable = 1
        dbOpenDynaset = 2
        dbOpenSnapshot = 4
        dbOpenForwardOnly = 8
    End Enum

    ''' <summary>A collection that finds its items by position or, case-insensitively, by name.</summary>
    Public MustInherit Class NamedCollection(Of T As Class)
        Implements IEnumerable

        Protected ReadOnly Items As New List(Of T)

        Protected MustOverride Function KeyOf(ByVal item As T) As String

        Public ReadOnly Property Count As Short
            Get
                Return CShort(Items.Count)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As T
            Get
                If TypeOf Index Is String Then
                    Dim found As T = Find(CStr(Index))
                    If found Is Nothing Then Throw New KeyNotFoundException("Item not found in this collection: " & CStr(Index))
                    Return found
                End If
                Return Items(CInt(Index))
            End Get
        End Property

        Friend Function Find(ByVal name As String) As T
            Return Items.FirstOrDefault(Function(i) String.Equals(KeyOf(i), name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.ToList().GetEnumerator()
        End Function
    End Class

    Public Class [Error]
        Public Sub New(ByVal number As Integer, ByVal description As String)
            Me.Number = number
            Me.Description = description
        End Sub

        Public ReadOnly Property Number As Integer
        Public ReadOnly Property Description As String
    End Class

    ''' <summary>The errors of the last failed operation.</summary>
    Public Class Errors
        Inherits NamedCollection(Of [Error])

        Protected Overrides Function KeyOf(ByVal item As [Error]) As String
            Return item.Number.ToString()
        End Function

        Friend Sub Record(ByVal ex As Exception)
            Items.Clear()
            ' The number is SQLite's result code, or 3000 for any other exception, and not the Jet
            ' error number that DAO puts in its Errors collection.
            Items.Add(New [Error](If(TypeOf ex Is SqliteException, CInt(CType(ex, SqliteException).ErrorCode), 3000), ex.Message))
        End Sub
    End Class

    Public Class DBEngine
        Public Property SystemDB As String = ""
        Public ReadOnly Property Errors As New Errors
        Public ReadOnly Property Workspaces As New Workspaces

        Public Function CreateWorkspace(ByVal Name As String, ByVal UserName As String, ByVal Password As String, Optional ByVal UseType As Object = Nothing) As Workspace
            ' The user name, password and UseType are ignored here. DAO logs the workspace on as
            ' that user and opens it as a Jet or ODBC workspace, as UseType asks.
            Return New Workspace(Me) With {.Name = Name}
        End Function

        ''' <summary>Writes a compacted copy of the database to a new file.</summary>
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing)
            ' The locales and options are ignored here. DAO uses them to set the new file's
            ' collating order, version and encryption.
            Dim target As String = Database.LocalPath(DstName)
            Try
                If File.Exists(target) Then Throw New IOException("Database already exists: " & DstName)
                Using cn As SqliteConnection = Database.OpenFile(Database.LocalPath(SrcName), False)
                    Using cmd As SqliteCommand = cn.CreateCommand()
                        cmd.CommandText = "VACUUM INTO @file"
                        cmd.Parameters.AddWithValue("@file", target)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch ex As Exception
                Errors.Record(ex)
                Throw
            End Try
        End Sub
    End Class

    Public Class Workspaces
        Inherits NamedCollection(Of Workspace)

        Protected Overrides Function KeyOf(ByVal item As Workspace) As String
            Return item.Name
        End Function

        Public Sub Append(ByVal [Object] As Workspace)
            If Find([Object].Name) IsNot Nothing Then Throw New ArgumentException("Object is already in collection. Can't append.")
            Items.Add([Object])
        End Sub
    End Class

    Public Class Workspace
        Friend ReadOnly Engine As DBEngine

        Friend Sub New(ByVal engine As DBEngine)
            Me.Engine = engine
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property Databases As New Databases

        Public Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Connect As Object = Nothing) As Database
            ' Options, ReadOnly and Connect are ignored here, so the file is never opened
            ' exclusive or read-only as DAO would open it.
            Return Open(Name, False)
        End Function

        Public Function CreateDatabase(ByVal Name As String, ByVal Locale As String, Optional ByVal [Option] As Object = Nothing) As Database
            ' Locale and Option are ignored here. DAO takes the new database's collating order,
            ' version and encryption from them.
            Return Open(Name, True)
        End Function

        Private Function Open(ByVal name As String, ByVal create As Boolean) As Database
            Try
                Dim db As New Database(Me, name, create)
                Databases.Add(db)
                Return db
            Catch ex As Exception
                Engine.Errors.Record(ex)
                Throw
            End Try
        End Function

        ''' <summary>A transaction of the workspace covers every database open in it.</summary>
        Public Sub BeginTrans()
            For Each db As Database In Databases
                db.BeginTransaction()
            Next
        End Sub

        Public Sub CommitTrans()
            For Each db As Database In Databases
                db.EndTransaction(True)
            Next
        End Sub

        Public Sub Rollback()
            For Each db As Database In Databases
                db.EndTransaction(False)
            Next
        End Sub

        Public Sub Close()
            For Each db As Database In Databases
                db.Close()
            Next
        End Sub
    End Class

    Public Class Databases
        Inherits NamedCollection(Of Database)

        Protected Overrides Function KeyOf(ByVal item As Database) As String
            Return item.Name
        End Function

        Friend Sub Add(ByVal db As Database)
            Items.Add(db)
        End Sub

        Friend Sub Remove(ByVal db As Database)
            Items.Remove(db)
        End Sub
    End Class

End Namespace
