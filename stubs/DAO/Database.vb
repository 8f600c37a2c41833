' Stand-in for the DAO COM library's Database and its schema objects over SQLite: TableDefs are the file's tables,
' Fields their columns (types written with Access type names), Indexes its indexes, QueryDefs its views.
' Properties created by the caller are kept on the object for the session. Containers are empty: SQLite has no
' Access system objects.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace DAO

    Public Class Database
        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        Private ReadOnly m_Workspace As Workspace
        Private m_Connection As SqliteConnection
        Private m_Transaction As SqliteTransaction
        Private m_TableDefs As TableDefs

        Friend Sub New(ByVal workspace As Workspace, ByVal name As String, ByVal create As Boolean)
            m_Workspace = workspace
            Me.Name = name
            Dim file As String = LocalPath(name)
            If create AndAlso IO.File.Exists(file) Then Throw New IOException("Database already exists: " & name)
            If Not create AndAlso Not IO.File.Exists(file) Then Throw New FileNotFoundException("Could not find file '" & name & "'.", file)
            m_Connection = OpenFile(file, create)
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property QueryDefs As New QueryDefs(Me)
        Public ReadOnly Property Recordsets As New Recordsets
        Public ReadOnly Property Containers As New Containers

        Public ReadOnly Property TableDefs As TableDefs
            Get
                If m_TableDefs Is Nothing Then
                    m_TableDefs = New TableDefs(Me)
                    m_TableDefs.Refresh()
                End If
                Return m_TableDefs
            End Get
        End Property

        Public Function CreateTableDef(Optional ByVal Name As Object = Nothing, Optional ByVal Attributes As Object = Nothing, Optional ByVal SourceTableName As Object = Nothing, Optional ByVal Connect As Object = Nothing) As TableDef
            Dim td As New TableDef(Me) With {.Name = Given(Name, "")}
            If IsGiven(Attributes) Then td.Attributes = CInt(Attributes)
            td.SourceTableName = Given(SourceTableName, "")
            td.Connect = Given(Connect, "")
            Return td
        End Function

        ''' <summary>A named QueryDef is saved at once, as a view.</summary>
        Public Function CreateQueryDef(Optional ByVal Name As Object = Nothing, Optional ByVal SQLText As Object = Nothing) As QueryDef
            Dim qd As New QueryDef(Me, Given(Name, ""), Given(SQLText, ""))
            If qd.Name <> "" Then
                Run("CREATE VIEW " & Quote(qd.Name) & " AS " & Sql(qd.SQL))
                QueryDefs.Refresh()
            End If
            Return qd
        End Function

        Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            Try
                ' Options and LockEdit are ignored here. In DAO they make a recordset read-only,
                ' append-only or control its locking. A missing Type is passed on as 0.
                Dim rs As New Recordset(Me, Name, If(IsGiven(Type), CType(CInt(Type), RecordsetTypeEnum), CType(0, RecordsetTypeEnum)))
                Recordsets.Add(rs)
                Return rs
            Catch ex As Exception
                m_Workspace.Engine.Errors.Record(ex)
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Options is ignored, so dbFailOnError does not roll back a partly done update as it does
        ''' in DAO. Any SQLite error is still recorded and thrown.
        ''' </summary>
        Public Sub Execute(ByVal Query As String, Optional ByVal Options As Object = Nothing)
            Run(Sql(Query))
            m_TableDefs = Nothing
        End Sub

        Public Sub Close()
            For Each rs As Recordset In Recordsets
                rs.Close()
            Next
            If m_Connection IsNot Nothing Then m_Connection.Dispose()
            m_Connection = Nothing
            m_Workspace.Databases.Remove(Me)
        End Sub

        Friend Sub BeginTransaction()
            m_Transaction = Connection.BeginTransaction()
        End Sub

        Friend Sub EndTransaction(ByVal commit As Boolean)
            If m_Transaction Is Nothing Then Return
            If commit Then m_Transaction.Commit() Else m_Transaction.Rollback()
            m_Transaction = Nothing
        End Sub

        Private ReadOnly Property Connection As SqliteConnection
            Get
                If m_Connection Is Nothing Then Throw New InvalidOperationException("Object invalid or no longer set.")
                Return m_Connection
            End Get
        End Property

        ''' <summary>A command on this database, inside its transaction, with values as parameters @p0, @p1, ...</summary>
        Friend Function Command(ByVal text As String, ByVal ParamArray values As Object()) As SqliteCommand
            Dim cmd As SqliteCommand = Connection.CreateCommand()
            cmd.CommandText = text
            cmd.Transaction = m_Transaction
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, ToDb(values(i)))
            Next
            Return cmd
        End Function

        ''' <summary>Runs a statement; a failure is also kept in the engine's Errors.</summary>
        Friend Function Run(ByVal text As String, ByVal ParamArray values As Object()) As Integer
            Try
                Using cmd As SqliteCommand = Command(text, values)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                m_Workspace.Engine.Errors.Record(ex)
                Throw
            End Try
        End Function

        ''' <summary>The rows of a query, each as its values.</summary>
        Friend Function Rows(ByVal text As String, ByVal ParamArray values As Object()) As List(Of Object())
            Dim result As New List(Of Object())
            Using cmd As SqliteCommand = Command(text, values), reader As SqliteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    result.Add(row)
                End While
            End Using
            Return result
        End Function

        ''' <summary>Access SQL made SQLite's: #date# literals become text in DateFormat.</summary>
        Friend Shared Function Sql(ByVal text As String) As String
            Return Regex.Replace(text, "#(\d{4}/\d{1,2}/\d{1,2}(?: \d{1,2}:\d{2}(?::\d{2})?)?)#",
                Function(m) "'" & Date.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture).ToString(DateFormat, CultureInfo.InvariantCulture) & "'")
        End Function

        Friend Shared Function Quote(ByVal name As String) As String
            Return "[" & name.Replace("]", "]]") & "]"
        End Function

        Friend Shared Function ToDb(ByVal value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Date Then Return CDate(value).ToString(DateFormat, CultureInfo.InvariantCulture)
            Return value
        End Function

        Friend Shared Function IsGiven(ByVal value As Object) As Boolean
            Return value IsNot Nothing AndAlso Not TypeOf value Is Reflection.Missing
        End Function

        Friend Shared Function Given(ByVal value As Object, ByVal fallback As String) As String
            Return If(IsGiven(value), CStr(value), fallback)
        End Function

        Friend Shared Function OpenFile(ByVal file As String, ByVal create As Boolean) As SqliteConnection
            If Not create AndAlso Not IO.File.Exists(file) Then Throw New FileNotFoundException("Could not find file '" & file & "'.", file)
            Dim cn As New SqliteConnection("Data Source=" & file)
            cn.Open()
            Return cn
        End Function

        ''' <summary>A Windows path as the callers write it ("\" joins), for this machine's file system.</summary>
        Friend Shared Function LocalPath(ByVal path As String) As String
            Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        ''' <summary>The Access type names the columns are declared with, by DataTypeEnum.</summary>
        Private Shared ReadOnly TypeNames As New Dictionary(Of DataTypeEnum, String) From {
            {DataTypeEnum.dbBoolean, "BIT"}, {DataTypeEnum.dbByte, "TINYINT"}, {DataTypeEnum.dbInteger, "SMALLINT"},
            {DataTypeEnum.dbLong, "INTEGER"}, {DataTypeEnum.dbCurrency, "CURRENCY"}, {DataTypeEnum.dbSingle, "SINGLE"},
            {DataTypeEnum.dbDouble, "DOUBLE"}, {DataTypeEnum.dbDate, "DATETIME"}, {DataTypeEnum.dbBinary, "BINARY"},
            {DataTypeEnum.dbText, "VARCHAR"}, {DataTypeEnum.dbLongBinary, "LONGBINARY"}, {DataTypeEnum.dbMemo, "LONGTEXT"},
            {DataTypeEnum.dbGUID, "GUID"}, {DataTypeEnum.dbBigInt, "BIGINT"}, {DataTypeEnum.dbDecimal, "DECIMAL"}}

        Private Shared ReadOnly TypeSizes As New Dictionary(Of DataTypeEnum, Integer) From {
            {DataTypeEnum.dbBoolean, 1}, {DataTypeEnum.dbByte, 1}, {DataTypeEnum.dbInteger, 2}, {DataTypeEnum.dbLong, 4},
            {DataTypeEnum.dbCurrency, 8}, {DataTypeEnum.dbSingle, 4}, {DataTypeEnum.dbDouble, 8}, {DataTypeEnum.dbDate, 8},
            {DataTypeEnum.dbBinary, 255}, {DataTypeEnum.dbText, 255}, {DataTypeEnum.dbGUID, 16}, {DataTypeEnum.dbBigInt, 8},
            {DataTypeEnum.dbDecimal, 16}}

        Friend Shared Function DeclaredType(ByVal type As DataTypeEnum, ByVal size As Integer) As String
            Dim name As String = If(TypeNames.ContainsKey(type), TypeNames(type), "VARCHAR")
            Return If(type = DataTypeEnum.dbText, name & "(" & If(size > 0, size, 255) & ")", name)
        End Function

        ''' <summary>The DAO type and size of a declared column type, such as "VARCHAR(50)".</summary>
        Friend Shared Sub ParseType(ByVal declared As String, ByRef type As DataTypeEnum, ByRef size As Integer)
            Dim m As Match = Regex.Match(If(declared, "").ToUpperInvariant(), "^\s*([A-Z ]*?)\s*(?:\((\d+)\))?\s*$")
            Dim name As String = m.Groups(1).Value
            Dim known = TypeNames.Where(Function(p) p.Value = name).Select(Function(p) p.Key).ToList()
            If known.Count > 0 Then
                type = known(0)
            ElseIf name.Contains("INT") Then
                type = DataTypeEnum.dbLong
            ElseIf name.Contains("CHAR") OrElse name = "TEXT" AndAlso m.Groups(2).Success Then
                type = DataTypeEnum.dbText
            ElseIf name.Contains("TEXT") OrElse name.Contains("CLOB") OrElse name = "MEMO" Then
                type = DataTypeEnum.dbMemo
            ElseIf name.Contains("REAL") OrElse name.Contains("FLOA") OrElse name.Contains("DOUB") Then
                type = DataTypeEnum.dbDouble
            ElseIf name.Contains("BLOB") Then
                type = DataTypeEnum.dbLongBinary
            ElseIf name.Contains("DATE") OrElse name.Contains("TIME") Then
                type = DataTypeEnum.dbDate
            ElseIf name.Contains("BOOL") Then
                type = DataTypeEnum.dbBoolean
            Else
                type = DataTypeEnum.dbText
            End If
            size = If(m.Groups(2).Success, CInt(m.Groups(2).Value), If(TypeSizes.ContainsKey(type), TypeSizes(type), 0))
        End Sub
    End Class

    Public Class Recordsets
        Inherits NamedCollection(Of Recordset)

        Protected Overrides Function KeyOf(ByVal item As Recordset) As String
            Return item.Name
        End Function

        Friend Sub Add(ByVal rs As Recordset)
            Items.Add(rs)
        End Sub

        Friend Sub Remove(ByVal rs As Recordset)
            Items.Remove(rs)
        End Sub
    End Class

    Public Class Container
        Public ReadOnly Property Name As String = ""
    End Class

    Public Class Containers
        Inherits NamedCollection(Of Container)

        Protected Overrides Function KeyOf(ByVal item As Container) As String
            Return item.Name
        End Function
    End Class

    Public Class [Property]
        Public Property Name As String = ""
        Public Property Type As Short = DataTypeEnum.dbText
        Public Property Value As Object
    End Class

    Public Class Properties
        Inherits NamedCollection(Of [Property])

        Protected Overrides Function KeyOf(ByVal item As [Property]) As String
            Return item.Name
        End Function

        Public Sub Append(ByVal [Object] As Object)
            Dim prop As [Property] = CType([Object], [Property])
            If Find(prop.Name) IsNot Nothing Then Throw New ArgumentException("Object is already in collection. Can't append.")
            Items.Add(prop)
        End Sub

        Public Sub Delete(ByVal Name As String)
            Items.Remove(Me(Name))
        End Sub

        Friend Shared Function Create(ByVal name As Object, ByVal type As Object, ByVal value As Object) As [Property]
            Return New [Property] With {.Name = Database.Given(name, ""), .Type = If(Database.IsGiven(type), CShort(type), CShort(DataTypeEnum.dbText)), .Value = If(Database.IsGiven(value), value, Nothing)}
        End Function
    End Class

    Public Class TableDefs
        Inherits NamedCollection(Of TableDef)

        Private ReadOnly m_Database As Database

        Friend Sub New(ByVal database As Database)
            m_Database = database
        End Sub

        Protected Overrides Function KeyOf(ByVal item As TableDef) As String
            Return item.Name
        End Function

        ''' <summary>Rereads the tables of the file; TableDefs already known keep their properties.</summary>
        Public Sub Refresh()
            Dim names As List(Of String) = m_Database.Rows("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%' ORDER BY name").Select(Function(r) CStr(r(0))).ToList()
            Dim known As List(Of TableDef) = Items.ToList()
            Items.Clear()
            For Each name As String In names
                Dim td As TableDef = known.FirstOrDefault(Function(t) t.Name = name)
                If td Is Nothing Then td = New TableDef(m_Database) With {.Name = name}
                td.Load()
                Items.Add(td)
            Next
        End Sub

        ''' <summary>Creates the table with its fields, then its indexes.</summary>
        Public Sub Append(ByVal [Object] As TableDef)
            Dim td As TableDef = [Object]
            If Find(td.Name) IsNot Nothing Then Throw New ArgumentException("Table '" & td.Name & "' already exists.")
            Dim columns As String = String.Join(", ", td.Fields.Cast(Of Field)().Select(Function(f) f.Definition()))
            ' The table is always created locally from its fields alone. Attributes,
            ' SourceTableName and Connect are kept on the TableDef but never used, whereas in DAO
            ' setting Connect and SourceTableName appends a linked table.
            m_Database.Run("CREATE TABLE " & Database.Quote(td.Name) & " (" & columns & ")")
            For Each ix As Index In td.Indexes
                ix.Create(td.Name)
            Next
            td.Appended = True
            Items.Add(td)
            Refresh()
        End Sub

        Public Sub Delete(ByVal Name As String)
            m_Database.Run("DROP TABLE " & Database.Quote(Me(Name).Name))
            Refresh()
        End Sub
    End Class

    Public Class TableDef
        Private ReadOnly m_Database As Database
        Private m_Name As String = ""

        Friend Sub New(ByVal database As Database)
            m_Database = database
            Fields = New Fields(Me)
            Indexes = New Indexes(Me)
        End Sub

        Friend Property Appended As Boolean
        Friend ReadOnly Property Database As Database
            Get
                Return m_Database
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
        Public ReadOnly Property Indexes As Indexes
        Public ReadOnly Property Properties As New Properties
        Public Property Attributes As Integer
        Public Property SourceTableName As String = ""
        Public Property Connect As String = ""

        ''' <summary>Renaming an appended table renames it in the file.</summary>
        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                If Appended Then m_Database.Run("ALTER TABLE " & Database.Quote(m_Name) & " RENAME TO " & Database.Quote(value))
                m_Name = value
            End Set
        End Property

        Public Function CreateField(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Size As Object = Nothing) As Field
            Return New Field(Database.Given(Name, ""), If(Database.IsGiven(Type), CType(CInt(Type), DataTypeEnum), DataTypeEnum.dbText), If(Database.IsGiven(Size), CInt(Size), 0))
        End Function

        Public Function CreateIndex(Optional ByVal Name As Object = Nothing) As Index
            Return New Index With {.Name = Database.Given(Name, "")}
        End Function

        Public Function CreateProperty(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Value As Object = Nothing, Optional ByVal DDL As Object = Nothing) As [Property]
            Return Properties.Create(Name, Type, Value)
        End Function

        ''' <summary>Reads the columns and indexes of the table from the file.</summary>
        Friend Sub Load()
            Appended = True
            Fields.Load(m_Database.Rows("SELECT name, type, [notnull], dflt_value FROM pragma_table_info(@p0) ORDER BY cid", m_Name))
            Indexes.Load(m_Database.Rows("SELECT name, [unique], origin FROM pragma_index_list(@p0)", m_Name).Select(
                Function(r) New Index With {.Name = CStr(r(0)), .Unique = CLng(r(1)) = 1, .Primary = CStr(r(2)) = "pk", .Created = True,
                    .Columns = m_Database.Rows("SELECT name FROM pragma_index_info(@p0) ORDER BY seqno", r(0)).Select(Function(c) CStr(c(0))).ToList()}))
        End Sub
    End Class

    Public Class Fields
        Inherits NamedCollection(Of Field)

        Private ReadOnly m_Owner As TableDef

        Friend Sub New(ByVal owner As TableDef)
            m_Owner = owner
        End Sub

        Protected Overrides Function KeyOf(ByVal item As Field) As String
            Return item.Name
        End Function

        ''' <summary>Appending to a field list of a table in the file adds the column there.</summary>
        Public Sub Append(ByVal [Object] As Object)
            Dim fld As Field = CType([Object], Field)
            If Find(fld.Name) IsNot Nothing Then Throw New ArgumentException("Field '" & fld.Name & "' already exists.")
            If m_Owner IsNot Nothing AndAlso m_Owner.Appended Then
                m_Owner.Database.Run("ALTER TABLE " & Database.Quote(m_Owner.Name) & " ADD COLUMN " & fld.Definition())
            End If
            fld.Owner = m_Owner
            Items.Add(fld)
        End Sub

        Public Sub Delete(ByVal Name As String)
            Dim fld As Field = Me(Name)
            If m_Owner IsNot Nothing AndAlso m_Owner.Appended Then
                m_Owner.Database.Run("ALTER TABLE " & Database.Quote(m_Owner.Name) & " DROP COLUMN " & Database.Quote(fld.Name))
            End If
            Items.Remove(fld)
        End Sub

        Friend Sub Add(ByVal fld As Field)
            Items.Add(fld)
        End Sub

        Friend Sub Load(ByVal columns As List(Of Object()))
            Dim known As List(Of Field) = Items.ToList()
            Items.Clear()
            For Each c As Object() In columns
                Dim type As DataTypeEnum, size As Integer
                Database.ParseType(Convert.ToString(c(1)), type, size)
                Dim fld As Field = known.FirstOrDefault(Function(f) f.Name = CStr(c(0)))
                If fld Is Nothing Then fld = New Field(CStr(c(0)), type, size)
                fld.Owner = m_Owner
                fld.Required = CLng(c(2)) = 1
                fld.DefaultValue = If(IsDBNull(c(3)), "", CStr(c(3)))
                Items.Add(fld)
            Next
        End Sub
    End Class

    Public Class Field
        Private m_Name As String

        Friend Sub New(ByVal name As String, ByVal type As DataTypeEnum, ByVal size As Integer)
            m_Name = name
            Me.Type = CShort(type)
            m_Size = size
        End Sub

        Friend Property Owner As TableDef

        Public ReadOnly Property Type As Short
        Public ReadOnly Property Properties As New Properties
        Public Property AllowZeroLength As Boolean = True
        Public Property Required As Boolean
        Public Property DefaultValue As Object = ""

        Private m_Size As Integer

        ''' <summary>The size is fixed once the column is in the file.</summary>
        Public Property Size As Integer
            Get
                Return m_Size
            End Get
            Set(ByVal value As Integer)
                If Owner IsNot Nothing AndAlso Owner.Appended Then Throw New InvalidOperationException("Invalid operation.")
                m_Size = value
            End Set
        End Property

        ''' <summary>Renaming a column of a table in the file renames it there.</summary>
        Public Overridable Property Name As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                If Owner IsNot Nothing AndAlso Owner.Appended Then
                    Owner.Database.Run("ALTER TABLE " & Database.Quote(Owner.Name) & " RENAME COLUMN " & Database.Quote(m_Name) & " TO " & Database.Quote(value))
                End If
                m_Name = value
            End Set
        End Property

        ''' <summary>The value of the field on the current record; schema fields hold none.</summary>
        Public Overridable Property Value As Object
            Get
                Throw New InvalidOperationException("Invalid operation.")
            End Get
            Set(ByVal value As Object)
                Throw New InvalidOperationException("Invalid operation.")
            End Set
        End Property

        Public Overridable ReadOnly Property FieldSize As Integer
            Get
                Throw New InvalidOperationException("Invalid operation.")
            End Get
        End Property

        Public Function CreateProperty(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Value As Object = Nothing, Optional ByVal DDL As Object = Nothing) As [Property]
            Return Properties.Create(Name, Type, Value)
        End Function

        Friend Function Definition() As String
            ' AllowZeroLength never reaches the column, so a text column accepts a zero-length
            ' string even when it is False. DAO rejects such a string in that case.
            Dim def As String = Database.Quote(m_Name) & " " & Database.DeclaredType(CType(Type, DataTypeEnum), m_Size)
            If Required Then def &= " NOT NULL"
            If Convert.ToString(DefaultValue) <> "" Then def &= " DEFAULT " & Convert.ToString(DefaultValue)
            Return def
        End Function
    End Class

    Public Class Indexes
        Inherits NamedCollection(Of Index)

        Private ReadOnly m_Owner As TableDef

        Friend Sub New(ByVal owner As TableDef)
            m_Owner = owner
        End Sub

        Protected Overrides Function KeyOf(ByVal item As Index) As String
            Return item.Name
        End Function

        ''' <summary>Appending to the indexes of a table in the file creates the index there.</summary>
        Public Sub Append(ByVal [Object] As Object)
            Dim ix As Index = CType([Object], Index)
            If Find(ix.Name) IsNot Nothing Then Throw New ArgumentException("Index '" & ix.Name & "' already exists.")
            ix.Database = m_Owner.Database
            If m_Owner.Appended Then ix.Create(m_Owner.Name)
            Items.Add(ix)
        End Sub

        Public Sub Delete(ByVal Name As String)
            Dim ix As Index = Me(Name)
            m_Owner.Database.Run("DROP INDEX " & Database.Quote(ix.Name))
            Items.Remove(ix)
        End Sub

        Friend Sub Load(ByVal loaded As IEnumerable(Of Index))
            Dim known As List(Of Index) = Items.ToList()
            Items.Clear()
            For Each ix As Index In loaded
                Dim kept As Index = known.FirstOrDefault(Function(k) k.Name = ix.Name)
                If kept IsNot Nothing Then
                    kept.Unique = ix.Unique
                    kept.Columns = ix.Columns
                    kept.Created = True
                    ix = kept
                End If
                ix.Database = m_Owner.Database
                Items.Add(ix)
            Next
        End Sub
    End Class

    Public Class Index
        Private ReadOnly m_Fields As New Fields(Nothing)

        Friend Property Database As Database
        Friend Property Created As Boolean

        Public Property Name As String = ""
        Public Property Primary As Boolean
        Public Property Unique As Boolean
        Public Property Required As Boolean
        Public Property IgnoreNulls As Boolean

        ''' <summary>The fields of the index, in key order.</summary>
        Public ReadOnly Property Fields As Fields
            Get
                Return m_Fields
            End Get
        End Property

        Friend Property Columns As List(Of String)
            Get
                Return m_Fields.Cast(Of Field)().Select(Function(f) f.Name).ToList()
            End Get
            Set(ByVal value As List(Of String))
                If Columns.SequenceEqual(value) Then Return
                For Each name As String In Columns
                    m_Fields.Delete(name)
                Next
                For Each name As String In value
                    m_Fields.Add(New Field(name, DataTypeEnum.dbText, 0))
                Next
            End Set
        End Property

        Public Function CreateField(Optional ByVal Name As Object = Nothing, Optional ByVal Type As Object = Nothing, Optional ByVal Size As Object = Nothing) As Field
            Return New Field(DAO.Database.Given(Name, ""), If(DAO.Database.IsGiven(Type), CType(CInt(Type), DataTypeEnum), DataTypeEnum.dbText), If(DAO.Database.IsGiven(Size), CInt(Size), 0))
        End Function

        ''' <summary>A primary or unique index is created unique.</summary>
        Friend Sub Create(ByVal table As String)
            Dim columns As String = String.Join(", ", Me.Columns.Select(Function(c) DAO.Database.Quote(c)))
            ' Primary only makes the index unique. No primary key is declared, and Required and
            ' IgnoreNulls are ignored. In DAO a primary index is the table's primary key and its
            ' fields may not be Null.
            Database.Run("CREATE " & If(Primary OrElse Unique, "UNIQUE ", "") & "INDEX " & DAO.Database.Quote(Name) & " ON " & DAO.Database.Quote(table) & " (" & columns & ")")
            Created = True
        End Sub
    End Class

    Public Class QueryDefs
        Inherits NamedCollection(Of QueryDef)

        Private ReadOnly m_Database As Database
        Private m_Loaded As Boolean

        Friend Sub New(ByVal database As Database)
            m_Database = database
        End Sub

        Protected Overrides Function KeyOf(ByVal item As QueryDef) As String
            Return item.Name
        End Function

        Public Shadows Function GetEnumerator() As IEnumerator
            If Not m_Loaded Then Refresh()
            Return MyBase.GetEnumerator()
        End Function

        Default Public Shadows ReadOnly Property Item(ByVal Index As Object) As QueryDef
            Get
                If Not m_Loaded Then Refresh()
                Return MyBase.Item(Index)
            End Get
        End Property

        ''' <summary>Rereads the views of the file.</summary>
        Public Sub Refresh()
            Items.Clear()
            For Each r As Object() In m_Database.Rows("SELECT name, sql FROM sqlite_master WHERE type = 'view' ORDER BY name")
                Items.Add(New QueryDef(m_Database, CStr(r(0)), Regex.Replace(CStr(r(1)), "^\s*CREATE\s+VIEW\s+(\[[^\]]*\]|\S+)\s+AS\s+", "", RegexOptions.IgnoreCase)))
            Next
            m_Loaded = True
        End Sub

        Public Sub Delete(ByVal Name As String)
            m_Database.Run("DROP VIEW " & Database.Quote(Me(Name).Name))
            Refresh()
        End Sub
    End Class

    Public Class QueryDef
        Private ReadOnly m_Database As Database

        Friend Sub New(ByVal database As Database, ByVal name As String, ByVal sql As String)
            m_Database = database
            Me.Name = name
            Me.SQL = sql
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property SQL As String

        Public Function OpenRecordset(Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            Return m_Database.OpenRecordset(If(Name <> "", Name, SQL), Type, Options, LockEdit)
        End Function
    End Class

End Namespace
