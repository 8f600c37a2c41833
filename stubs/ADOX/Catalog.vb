' Stand-in for the ADOX COM library's Catalog and Tables over SQLite: the tables of the connection's SQLite file,
' read from sqlite_master; Create makes a new SQLite file; appending a table or an index creates it in the file.
Imports Mono.Data.Sqlite

Namespace ADOX

    Public Class Catalog

        Private m_Connection As ADODB.Connection
        Private m_OwnsConnection As Boolean

        ''' <summary>The connection whose database this catalog shows; Nothing releases it.</summary>
        Public Property ActiveConnection As Object
            Get
                Return m_Connection
            End Get
            Set(ByVal value As Object)
                If m_OwnsConnection Then m_Connection.Close()
                m_Connection = CType(value, ADODB.Connection)
                m_OwnsConnection = False
            End Set
        End Property

        Public Sub let_ActiveConnection(ByVal pVal As Object)
            ActiveConnection = pVal
        End Sub

        Public ReadOnly Property Tables As Tables
            Get
                Return New Tables(Me, Query("SELECT name, type FROM sqlite_master WHERE type IN ('table', 'view') ORDER BY name").
                    Select(Function(r) New Table(Me, CStr(r(0)), CStr(r(1)))))
            End Get
        End Property

        ''' <summary>Makes a new, empty database file and connects the catalog to it.</summary>
        Public Function Create(ByVal ConnectString As String) As Object
            Dim file As String = ADODB.Connection.DataSourceFile(ConnectString)
            If IO.File.Exists(file) Then Throw New IO.IOException("Database already exists: " & file)
            ADODB.Connection.OpenFile(file).Dispose()
            Dim cn As New ADODB.Connection
            cn.Open(ConnectString)
            ActiveConnection = cn
            m_OwnsConnection = True
            Return cn
        End Function

        Friend Function Query(ByVal sql As String) As List(Of Object())
            Dim rows As New List(Of Object())
            Using cmd As SqliteCommand = m_Connection.CreateCommand(sql), reader As SqliteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    rows.Add(values)
                End While
            End Using
            Return rows
        End Function

        Friend Sub Execute(ByVal sql As String)
            Using cmd As SqliteCommand = m_Connection.CreateCommand(sql)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>SQLite's index names are one per file, so each is stored behind its table's name.</summary>
        Friend Sub CreateIndex(ByVal tbl As Table, ByVal idx As Index)
            Execute("CREATE " & If(idx.PrimaryKey, "UNIQUE ", "") & "INDEX [" & tbl.Name & "_" & idx.Name & "] ON [" & tbl.Name & "] (" &
                String.Join(", ", idx.Columns.Cast(Of Column).Select(Function(c) "[" & c.Name & "]")) & ")")
        End Sub

    End Class

    Public Class Tables
        Implements IEnumerable

        Private ReadOnly m_Catalog As Catalog
        Private ReadOnly m_Tables As List(Of Table)

        Friend Sub New(ByVal catalog As Catalog, ByVal tables As IEnumerable(Of Table))
            m_Catalog = catalog
            m_Tables = tables.ToList()
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Table
            Get
                If TypeOf Index Is String Then
                    Dim tbl As Table = m_Tables.Find(Function(t) String.Equals(t.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If tbl Is Nothing Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & CStr(Index))
                    Return tbl
                End If
                Return m_Tables(CInt(Index))
            End Get
        End Property

        ''' <summary>Creates the table, with its columns and any indexes it already holds, in the catalog's file.</summary>
        Public Sub Append(ByVal Item As Object)
            Dim tbl As Table = CType(Item, Table)
            m_Catalog.Execute("CREATE TABLE [" & tbl.Name & "] (" & String.Join(", ", tbl.Columns.Cast(Of Column).Select(Function(c) c.Definition())) & ")")
            tbl.Catalog = m_Catalog
            For Each idx As Index In tbl.Indexes
                m_Catalog.CreateIndex(tbl, idx)
            Next
            m_Tables.Add(tbl)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Tables.GetEnumerator()
        End Function

    End Class

End Namespace
