' Stand-in for the ADODB COM library's Recordset, Fields and Field over SQLite. Open reads all the rows of the SQL;
' a recordset opened with a lock type other than read-only on a one-table SELECT writes AddNew, field changes
' (on Update, or on moving off the row, as ADO does) and Delete back to that table by the rows' rowid.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Class Recordset

        Private Const NoCurrentRecord As String = "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record."
        Private Const RowIdName As String = "[rowid of recordset]"

        Private m_Connection As Connection
        Private m_Source As String
        Private m_LockType As LockTypeEnum
        Private m_Table As String
        Private m_SelectList As String
        Private ReadOnly m_Names As New List(Of String)
        Private ReadOnly m_Types As New List(Of String)
        Private ReadOnly m_Rows As New List(Of Object())
        Private ReadOnly m_RowIds As New List(Of Long)
        Private m_Position As Integer
        Private m_PositionBeforeAdd As Integer
        Private m_Edit As Object()
        Private m_Changed As Boolean()
        Private m_Adding As Boolean
        Private m_Deleted As Boolean
        ''' <summary>The values of the ? marks of a SELECT that Command.Execute runs.</summary>
        Friend Parameters As Object()

        Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer

        Public ReadOnly Property EditMode As EditModeEnum
            Get
                ' After Delete this reads adEditNone, unlike ADO, which reports adEditDelete for a
                ' deleted current row.
                If m_Edit Is Nothing Then Return EditModeEnum.adEditNone
                Return If(m_Adding, EditModeEnum.adEditAdd, EditModeEnum.adEditInProgress)
            End Get
        End Property

        Public ReadOnly Property Fields As New Fields(Me)

        ''' <summary>rs("name") is rs.Fields("name"), as in ADO.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return Fields(Index)
            End Get
        End Property

        ''' <summary>
        ''' CursorType, Options and CursorLocation change nothing here: all rows are read into
        ''' memory and can be moved through either way, unlike ADO, where a forward-only cursor
        ''' cannot move back.
        ''' </summary>
        Public Sub Open(ByVal Source As Object, ByVal ActiveConnection As Connection, Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified, Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional ByVal Options As Integer = -1)
            m_Connection = ActiveConnection
            m_Source = CStr(Source)
            m_LockType = LockType
            Load()
        End Sub

        Private Sub Load()
            Dim sql As String = SelectText(m_Source)
            Dim first As Integer = 0
            m_Table = Nothing
            If m_LockType <> LockTypeEnum.adLockReadOnly AndAlso m_LockType <> LockTypeEnum.adLockUnspecified Then
                Dim m As Match = Regex.Match(sql, "^\s*SELECT\s+(?<list>.+?)\s+FROM\s+(?<table>\[[^\]]+\]|\w+)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                ' Only a one-table SELECT without JOIN, UNION, DISTINCT or GROUP BY becomes
                ' updatable here, while ADO can also update some joins.
                If m.Success AndAlso Not Regex.IsMatch(sql, "\b(JOIN|UNION|DISTINCT|GROUP\s+BY)\b", RegexOptions.IgnoreCase) Then
                    m_Table = m.Groups("table").Value.Trim("["c, "]"c)
                    m_SelectList = m.Groups("list").Value
                    sql = sql.Insert(m.Groups("list").Index, "rowid AS " & RowIdName & ", ")
                    first = 1
                End If
            End If
            m_Names.Clear() : m_Types.Clear() : m_Rows.Clear() : m_RowIds.Clear()
            Using cmd As SqliteCommand = m_Connection.CreateCommand(sql)
                If Parameters IsNot Nothing Then
                    For Each value As Object In Parameters
                        cmd.Parameters.Add(New SqliteParameter With {.Value = Connection.ToDb(value)})
                    Next
                End If
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    For i As Integer = first To reader.FieldCount - 1
                        m_Names.Add(reader.GetName(i))
                        m_Types.Add(reader.GetDataTypeName(i))
                    Next
                    While reader.Read()
                        If first = 1 Then m_RowIds.Add(reader.GetInt64(0))
                        m_Rows.Add(ReadValues(reader, first))
                    End While
                End Using
            End Using
            m_Position = 0
            m_Edit = Nothing
            m_Adding = False
            m_Deleted = False
        End Sub

        Private Shared Function ReadValues(ByVal reader As SqliteDataReader, ByVal first As Integer) As Object()
            Dim values(reader.FieldCount - first - 1) As Object
            For i As Integer = 0 To values.Length - 1
                values(i) = reader.GetValue(i + first)
            Next
            Return values
        End Function

        ''' <summary>The SQL of a source: a bare table name reads the whole table.</summary>
        Friend Shared Function SelectText(ByVal source As String) As String
            Return If(Regex.IsMatch(source, "^\s*(\[[^\]]+\]|\w+)\s*$"), "SELECT * FROM " & source, source)
        End Function

        Public ReadOnly Property EOF As Boolean
            Get
                Return Not m_Adding AndAlso m_Position >= m_Rows.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Return Not m_Adding AndAlso (m_Position < 0 OrElse m_Rows.Count = 0)
            End Get
        End Property

        Friend ReadOnly Property FieldCount As Integer
            Get
                Return m_Names.Count
            End Get
        End Property

        Friend Function FieldIndex(ByVal name As String) As Integer
            Dim i As Integer = m_Names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & name)
            Return i
        End Function

        Friend Function FieldName(ByVal index As Integer) As String
            Return m_Names(index)
        End Function

        ''' <summary>The size in the column's declared type, as in VARCHAR(50); 255 (Access's text size) where none is declared.</summary>
        Friend Function FieldSize(ByVal index As Integer) As Integer
            Dim m As Match = Regex.Match(m_Types(index), "\((\d+)")
            Return If(m.Success, CInt(m.Groups(1).Value), 255)
        End Function

        Friend Function GetValue(ByVal index As Integer) As Object
            If m_Edit IsNot Nothing Then Return m_Edit(index)
            Return CurrentRow()(index)
        End Function

        Friend Sub SetValue(ByVal index As Integer, ByVal value As Object)
            If m_Edit Is Nothing Then
                m_Edit = CType(CurrentRow().Clone(), Object())
                m_Changed = New Boolean(m_Names.Count - 1) {}
            End If
            m_Edit(index) = If(value Is Nothing OrElse IsDBNull(value), DBNull.Value, Coerce(m_Types(index), value))
            m_Changed(index) = True
        End Sub

        ''' <summary>As ADO does, a value takes its column's type: text in a date column is read as a date, True in a number column is -1.</summary>
        Private Shared Function Coerce(ByVal typeName As String, ByVal value As Object) As Object
            If TypeOf value Is String AndAlso typeName.StartsWith("DATE", StringComparison.OrdinalIgnoreCase) Then Return CDate(value)
            If TypeOf value Is Boolean AndAlso typeName.IndexOf("INT", StringComparison.OrdinalIgnoreCase) >= 0 Then Return CShort(value)
            Return value
        End Function

        Private Function CurrentRow() As Object()
            If m_Position < 0 OrElse m_Position >= m_Rows.Count OrElse m_Deleted Then Throw New InvalidOperationException(NoCurrentRecord)
            Return m_Rows(m_Position)
        End Function

        Private Sub CheckUpdatable()
            If m_Table Is Nothing Then Throw New InvalidOperationException("Current Recordset does not support updating. This may be a limitation of the provider, or of the selected locktype.")
        End Sub

        ''' <summary>
        ''' Takes no arguments, unlike ADO's AddNew, whose optional field list and values fill the
        ''' new row at once.
        ''' </summary>
        Public Sub AddNew()
            CheckUpdatable()
            SaveEdit()
            m_Edit = Enumerable.Repeat(Of Object)(DBNull.Value, m_Names.Count).ToArray()
            m_Changed = New Boolean(m_Names.Count - 1) {}
            m_PositionBeforeAdd = m_Position
            m_Adding = True
            m_Deleted = False
        End Sub

        ''' <summary>
        ''' As with AddNew, the optional Fields and Values arguments of ADO's Update are absent.
        ''' </summary>
        Public Sub Update()
            If m_Edit Is Nothing Then Return
            CheckUpdatable()
            Dim cols As List(Of Integer) = Enumerable.Range(0, m_Names.Count).Where(Function(i) m_Changed(i)).ToList()
            Dim rowId As Long
            Using cmd As SqliteCommand = m_Connection.CreateCommand("")
                For Each i As Integer In cols
                    cmd.Parameters.AddWithValue("@p" & i, Connection.ToDb(m_Edit(i)))
                Next
                If m_Adding Then
                    cmd.CommandText = If(cols.Count = 0, "INSERT INTO [" & m_Table & "] DEFAULT VALUES",
                        "INSERT INTO [" & m_Table & "] (" & String.Join(", ", cols.Select(Function(i) "[" & m_Names(i) & "]")) & ") VALUES (" & String.Join(", ", cols.Select(Function(i) "@p" & i)) & ")")
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "SELECT last_insert_rowid()"
                    rowId = CLng(cmd.ExecuteScalar())
                    m_RowIds.Add(rowId)
                    m_Rows.Add(Nothing)
                    m_Position = m_Rows.Count - 1
                Else
                    rowId = m_RowIds(m_Position)
                    If cols.Count > 0 Then
                        cmd.CommandText = "UPDATE [" & m_Table & "] SET " & String.Join(", ", cols.Select(Function(i) "[" & m_Names(i) & "] = @p" & i)) & " WHERE rowid = @rowid"
                        cmd.Parameters.AddWithValue("@rowid", rowId)
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' The row is read back, so defaults and the stored types show in it.
                cmd.Parameters.Clear()
                cmd.CommandText = "SELECT " & m_SelectList & " FROM [" & m_Table & "] WHERE rowid = @rowid"
                cmd.Parameters.AddWithValue("@rowid", rowId)
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    reader.Read()
                    m_Rows(m_Position) = ReadValues(reader, 0)
                End Using
            End Using
            m_Edit = Nothing
            m_Adding = False
        End Sub

        Public Sub CancelUpdate()
            If m_Adding Then m_Position = m_PositionBeforeAdd
            m_Edit = Nothing
            m_Adding = False
        End Sub

        Public Sub Delete(Optional ByVal AffectRecords As AffectEnum = AffectEnum.adAffectCurrent)
            CheckUpdatable()
            CurrentRow()
            Using cmd As SqliteCommand = m_Connection.CreateCommand("DELETE FROM [" & m_Table & "] WHERE rowid = @rowid")
                cmd.Parameters.AddWithValue("@rowid", m_RowIds(m_Position))
                cmd.ExecuteNonQuery()
            End Using
            m_Rows.RemoveAt(m_Position)
            m_RowIds.RemoveAt(m_Position)
            m_Edit = Nothing
            m_Deleted = True
        End Sub

        ''' <summary>A pending change is written when the cursor leaves its row, as ADO does.</summary>
        Private Sub SaveEdit()
            If m_Edit IsNot Nothing Then Update()
        End Sub

        Public Sub MoveFirst()
            SaveEdit()
            If m_Rows.Count = 0 Then Throw New InvalidOperationException(NoCurrentRecord)
            MoveTo(0)
        End Sub

        Public Sub MoveLast()
            SaveEdit()
            If m_Rows.Count = 0 Then Throw New InvalidOperationException(NoCurrentRecord)
            MoveTo(m_Rows.Count - 1)
        End Sub

        Public Sub MoveNext()
            SaveEdit()
            ' After Delete the next row has already moved up into the current place.
            If m_Deleted Then
                MoveTo(m_Position)
            ElseIf EOF Then
                Throw New InvalidOperationException(NoCurrentRecord)
            Else
                MoveTo(m_Position + 1)
            End If
        End Sub

        Public Sub MovePrevious()
            SaveEdit()
            If BOF Then Throw New InvalidOperationException(NoCurrentRecord)
            MoveTo(m_Position - 1)
        End Sub

        Public Sub Move(ByVal NumRecords As Integer)
            SaveEdit()
            ' A move past either end stops just outside the rows, as in ADO, but a further move
            ' from there raises no error here, while ADO raises one.
            MoveTo(Math.Max(-1, Math.Min(m_Rows.Count, m_Position + NumRecords)))
        End Sub

        Private Sub MoveTo(ByVal position As Integer)
            m_Position = position
            m_Deleted = False
        End Sub

        Public Sub Requery(Optional ByVal Options As Integer = -1)
            Load()
        End Sub

        ''' <summary>
        ''' A pending edit is dropped, and EOF, BOF and the field names still answer afterwards,
        ''' whereas ADO raises an error on Close during an edit and on any use of a closed
        ''' recordset.
        ''' </summary>
        Public Sub Close()
            m_Rows.Clear()
            m_RowIds.Clear()
            m_Edit = Nothing
            m_Connection = Nothing
        End Sub

    End Class

    Public Class Fields
        Implements IEnumerable

        Private ReadOnly m_Recordset As Recordset

        Friend Sub New(ByVal recordset As Recordset)
            m_Recordset = recordset
        End Sub

        ''' <summary>A field by name (as Access, in any case) or by ordinal.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                ' An ordinal is not checked here, so an out-of-range one fails only when the
                ' field's Name or Value is read, while ADO raises an error at the lookup.
                Return New Field(m_Recordset, If(TypeOf Index Is String, m_Recordset.FieldIndex(CStr(Index)), CInt(Index)))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Enumerable.Range(0, m_Recordset.FieldCount).Select(Function(i) New Field(m_Recordset, i)).GetEnumerator()
        End Function

    End Class

    Public Class Field

        Private ReadOnly m_Recordset As Recordset
        Private ReadOnly m_Index As Integer

        Friend Sub New(ByVal recordset As Recordset, ByVal index As Integer)
            m_Recordset = recordset
            m_Index = index
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return m_Recordset.FieldName(m_Index)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return m_Recordset.GetValue(m_Index)
            End Get
            Set(ByVal value As Object)
                m_Recordset.SetValue(m_Index, value)
            End Set
        End Property

        Public ReadOnly Property DefinedSize As Integer
            Get
                Return m_Recordset.FieldSize(m_Index)
            End Get
        End Property

    End Class

End Namespace
