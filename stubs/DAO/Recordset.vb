' Stand-in for the DAO COM library's Recordset over SQLite. Opening reads all the rows of a table, a view or a
' query. A table, or a query on one table, is updatable: AddNew, Edit, Update and Delete write the row back by
' its rowid. Seek looks rows up through the current index, FindFirst with the criteria as SQL.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace DAO

    Public Class Recordset
        Private Const NoCurrentRecord As String = "No current record."
        Private Const RowId As String = "rowid of recordset"

        Private ReadOnly m_Database As Database
        Private ReadOnly m_Rows As New List(Of Object())
        Private ReadOnly m_Names As New List(Of String)
        Private ReadOnly m_Types As New List(Of String)
        Private m_Table As String
        Private m_Position As Integer
        Private m_Deleted As Boolean
        Private m_Buffer As Object()
        Private m_Adding As Boolean
        Private m_Index As String = ""

        Friend Sub New(ByVal database As Database, ByVal source As String, ByVal type As RecordsetTypeEnum)
            m_Database = database
            Name = source
            Dim kind As String = database.Rows("SELECT type FROM sqlite_master WHERE name = @p0 AND type IN ('table', 'view')", source).Select(Function(r) CStr(r(0))).FirstOrDefault()
            Dim text As String
            If kind = "table" Then
                m_Table = source
                text = "SELECT rowid AS [" & RowId & "], * FROM " & Database.Quote(source)
            ElseIf kind = "view" Then
                text = "SELECT * FROM " & Database.Quote(source)
            Else
                text = Database.Sql(source)
                Dim m As Match = Regex.Match(text, "^\s*SELECT\s+(?<list>.+?)\s+FROM\s+(?<table>\[[^\]]+\]|\w+)(?<rest>(\s+(WHERE|ORDER)\b.*)?)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If m.Success AndAlso Not m.Groups("list").Value.ToUpperInvariant().Contains("DISTINCT") Then
                    m_Table = m.Groups("table").Value.Trim("["c, "]"c)
                    text = "SELECT rowid AS [" & RowId & "], " & m.Groups("list").Value & " FROM " & m.Groups("table").Value & m.Groups("rest").Value
                End If
            End If
            Me.Type = CShort(If(type <> 0, type, If(kind = "table", RecordsetTypeEnum.dbOpenTable, RecordsetTypeEnum.dbOpenDynaset)))
            Using cmd As SqliteCommand = database.Command(text), reader As SqliteDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To reader.FieldCount - 1
                    m_Names.Add(reader.GetName(i))
                    m_Types.Add(reader.GetDataTypeName(i))
                Next
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    m_Rows.Add(row)
                End While
            End Using
            Fields = New Fields(Nothing)
            For i As Integer = If(m_Table Is Nothing, 0, 1) To m_Names.Count - 1
                Dim t As DataTypeEnum, size As Integer
                Database.ParseType(m_Types(i), t, size)
                Fields.Add(New RecordsetField(Me, i, m_Names(i), t, size))
            Next
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Type As Short
        Public ReadOnly Property Fields As Fields
        Public ReadOnly Property NoMatch As Boolean
        Public ReadOnly Property LastModified As Object

        Public ReadOnly Property Updatable As Boolean
            Get
                ' A forward-only recordset counts as updatable here and can move backward. DAO's
                ' forward-only type is a read-only snapshot that only moves forward.
                Return m_Table IsNot Nothing AndAlso Type <> RecordsetTypeEnum.dbOpenSnapshot
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Return m_Rows.Count = 0 OrElse m_Position < 0
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return m_Rows.Count = 0 OrElse m_Position >= m_Rows.Count
            End Get
        End Property

        ''' <summary>All the rows are read on opening, so the count is exact at once.</summary>
        Public ReadOnly Property RecordCount As Integer
            Get
                ' For a dynaset or snapshot, DAO counts only the records reached so far until
                ' MoveLast. Only its table-type count is exact at once.
                Return m_Rows.Count
            End Get
        End Property

        ''' <summary>Marks the current record (its place in the recordset); setting it goes back there.</summary>
        Public Property Bookmark As Object
            Get
                CurrentRow()
                ' The bookmark here is the record's position, so after a Delete or a new Index
                ' order it may point at another record. A DAO bookmark stays with its record.
                Return BitConverter.GetBytes(m_Position)
            End Get
            Set(ByVal value As Object)
                Dim position As Integer = BitConverter.ToInt32(CType(value, Byte()), 0)
                If position < 0 OrElse position >= m_Rows.Count Then Throw New InvalidOperationException("Not a valid bookmark.")
                GoTo_(position)
            End Set
        End Property

        ''' <summary>The index Seek looks up; setting it orders a table recordset by that index.</summary>
        Public Property Index As String
            Get
                Return m_Index
            End Get
            Set(ByVal value As String)
                ' Any recordset on one table takes an index here. DAO allows Index and Seek only
                ' on a table-type recordset.
                Dim columns As List(Of Integer) = IndexColumns(value)
                m_Rows.Sort(Function(a, b) CompareKeys(columns.Select(Function(c) a(c)).ToArray(), b, columns))
                m_Index = value
                GoTo_(0)
            End Set
        End Property

        Public Sub MoveFirst()
            ' On an empty recordset this sets BOF and EOF without an error. DAO raises No current
            ' record for MoveFirst and MoveLast.
            GoTo_(0)
        End Sub

        Public Sub MoveLast()
            GoTo_(m_Rows.Count - 1)
        End Sub

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException(NoCurrentRecord)
            GoTo_(m_Position + 1)
        End Sub

        Public Sub MovePrevious()
            If BOF Then Throw New InvalidOperationException(NoCurrentRecord)
            GoTo_(m_Position - 1)
        End Sub

        Private Sub GoTo_(ByVal position As Integer)
            m_Position = Math.Max(-1, Math.Min(position, m_Rows.Count))
            m_Deleted = False
            m_Buffer = Nothing
        End Sub

        ''' <summary>Goes to the first record, in the current order, that meets the criteria (an SQL condition).</summary>
        Public Sub FindFirst(ByVal Criteria As String)
            ' A table-type recordset is searched here too, though DAO doesn't allow the Find
            ' methods on one.
            If m_Table Is Nothing Then Throw New InvalidOperationException("Operation is not supported for this type of object.")
            Dim found As New HashSet(Of Long)(m_Database.Rows("SELECT rowid FROM " & Database.Quote(m_Table) & " WHERE " & Database.Sql(Criteria)).Select(Function(r) CLng(r(0))))
            Dim position As Integer = m_Rows.FindIndex(Function(r) found.Contains(CLng(r(0))))
            _NoMatch = position < 0
            If position >= 0 Then GoTo_(position)
        End Sub

        ''' <summary>Goes to the first record, in index order, whose index key compares with the keys as asked ("=", "&gt;=", "&gt;", "&lt;=", "&lt;").</summary>
        Public Sub Seek(ByVal Comparison As String, ByVal Key1 As Object, ParamArray Keys As Object())
            If m_Index = "" Then Throw New InvalidOperationException("Operation is not supported for this type of object.")
            Dim given As Object() = {Key1}.Concat(Keys.TakeWhile(Function(k) Database.IsGiven(k))).ToArray()
            Dim columns As List(Of Integer) = IndexColumns(m_Index).Take(given.Length).ToList()
            Dim order As IEnumerable(Of Integer) = Enumerable.Range(0, m_Rows.Count)
            If Comparison.StartsWith("<") Then order = order.Reverse()
            Dim position As Integer = -1
            For Each i As Integer In order
                Dim c As Integer = -CompareKeys(given, m_Rows(i), columns)
                If Comparison = "=" AndAlso c = 0 OrElse Comparison = ">=" AndAlso c >= 0 OrElse Comparison = ">" AndAlso c > 0 OrElse
                   Comparison = "<=" AndAlso c <= 0 OrElse Comparison = "<" AndAlso c < 0 Then
                    position = i
                    Exit For
                End If
            Next
            _NoMatch = position < 0
            If position >= 0 Then GoTo_(position)
        End Sub

        Private Function IndexColumns(ByVal index As String) As List(Of Integer)
            If m_Table Is Nothing Then Throw New InvalidOperationException("Operation is not supported for this type of object.")
            Return m_Database.TableDefs(m_Table).Indexes(index).Fields.Cast(Of Field)().Select(Function(f) m_Names.FindIndex(Function(n) String.Equals(n, f.Name, StringComparison.OrdinalIgnoreCase))).ToList()
        End Function

        ''' <summary>Compares key values with the columns of a row: numbers as numbers, Null first, the rest as text.</summary>
        Private Shared Function CompareKeys(ByVal keys As Object(), ByVal row As Object(), ByVal columns As List(Of Integer)) As Integer
            For k As Integer = 0 To columns.Count - 1
                Dim a As Object = keys(k), b As Object = row(columns(k))
                Dim c As Integer
                If IsDBNull(a) OrElse a Is Nothing OrElse IsDBNull(b) Then
                    c = If(IsDBNull(a) OrElse a Is Nothing, 0, 1) - If(IsDBNull(b), 0, 1)
                ElseIf IsNumeric(a) AndAlso IsNumeric(b) Then
                    c = CDec(a).CompareTo(CDec(b))
                Else
                    ' Text compares ordinally here, so case counts. Jet indexes compare text
                    ' without regard to case.
                    c = String.CompareOrdinal(Convert.ToString(a), Convert.ToString(b))
                End If
                If c <> 0 Then Return c
            Next
            Return 0
        End Function

        Public Sub AddNew()
            RequireUpdatable()
            m_Buffer = New Object(m_Names.Count - 1) {}
            For i As Integer = 0 To m_Buffer.Length - 1
                m_Buffer(i) = DBNull.Value
            Next
            m_Adding = True
        End Sub

        Public Sub Edit()
            RequireUpdatable()
            m_Buffer = CType(CurrentRow().Clone(), Object())
            m_Adding = False
        End Sub

        ''' <summary>Writes the new or edited record; an added record goes to the end, and the current record stays.
        ''' The file takes each write at once, so the update type and force change nothing here.</summary>
        Public Sub Update(Optional ByVal UpdateType As Integer = 1, Optional ByVal Force As Boolean = False)
            If m_Buffer Is Nothing Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            Dim columns As List(Of Integer) = Enumerable.Range(1, m_Names.Count - 1).ToList()
            Dim values As Object() = columns.Select(Function(i) m_Buffer(i)).ToArray()
            If m_Adding Then
                Dim params As IEnumerable(Of String) = columns.Select(Function(i, n) "@p" & n)
                m_Database.Run("INSERT INTO " & Database.Quote(m_Table) & " (" & String.Join(", ", columns.Select(Function(i) Database.Quote(m_Names(i)))) & ") VALUES (" & String.Join(", ", params) & ")", values)
                m_Buffer(0) = m_Database.Rows("SELECT last_insert_rowid()")(0)(0)
                m_Rows.Add(m_Buffer)
            Else
                Dim sets As IEnumerable(Of String) = columns.Select(Function(i, n) Database.Quote(m_Names(i)) & " = @p" & n)
                m_Database.Run("UPDATE " & Database.Quote(m_Table) & " SET " & String.Join(", ", sets) & " WHERE rowid = @p" & values.Length, values.Concat({m_Buffer(0)}).ToArray())
                m_Rows(m_Position) = m_Buffer
            End If
            _LastModified = BitConverter.GetBytes(m_Rows.IndexOf(m_Buffer))
            m_Buffer = Nothing
        End Sub

        ''' <summary>Deletes the current record; the position stays on it until the next move.</summary>
        Public Sub Delete()
            RequireUpdatable()
            Dim row As Object() = CurrentRow()
            m_Database.Run("DELETE FROM " & Database.Quote(m_Table) & " WHERE rowid = @p0", row(0))
            m_Rows.RemoveAt(m_Position)
            m_Position -= 1
            m_Deleted = True
        End Sub

        Public Sub Close()
            m_Rows.Clear()
            m_Database.Recordsets.Remove(Me)
        End Sub

        Private Sub RequireUpdatable()
            If Not Updatable Then Throw New InvalidOperationException("Database or object is read-only.")
        End Sub

        Private Function CurrentRow() As Object()
            If m_Deleted Then Throw New InvalidOperationException("Record is deleted.")
            If BOF OrElse EOF Then Throw New InvalidOperationException(NoCurrentRecord)
            Return m_Rows(m_Position)
        End Function

        Friend Function GetValue(ByVal column As Integer) As Object
            Return If(m_Buffer IsNot Nothing, m_Buffer(column), CurrentRow()(column))
        End Function

        Friend Sub SetValue(ByVal column As Integer, ByVal value As Object)
            If m_Buffer Is Nothing Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            m_Buffer(column) = If(value, DBNull.Value)
        End Sub
    End Class

    ''' <summary>A field of a recordset: its value on the current record (or the one being added or edited).</summary>
    Friend Class RecordsetField
        Inherits Field

        Private ReadOnly m_Recordset As Recordset
        Private ReadOnly m_Column As Integer

        Friend Sub New(ByVal recordset As Recordset, ByVal column As Integer, ByVal name As String, ByVal type As DataTypeEnum, ByVal size As Integer)
            MyBase.New(name, type, size)
            m_Recordset = recordset
            m_Column = column
        End Sub

        Public Overrides Property Value As Object
            Get
                Return m_Recordset.GetValue(m_Column)
            End Get
            Set(ByVal value As Object)
                m_Recordset.SetValue(m_Column, value)
            End Set
        End Property

        ''' <summary>The length of the value: characters of text, bytes of binary data.</summary>
        Public Overrides ReadOnly Property FieldSize As Integer
            Get
                Dim v As Object = Value
                If TypeOf v Is Byte() Then Return CType(v, Byte()).Length
                Return If(IsDBNull(v), 0, Convert.ToString(v).Length)
            End Get
        End Property
    End Class

End Namespace
