' Stand-in for the ADOX COM library's Table, Column(s), Index(es), Properties and DataTypeEnum over SQLite: a table
' read from a catalog takes its columns from PRAGMA table_info and its indexes from PRAGMA index_list; column types
' go to and from SQLite's declared types.
Imports System.Text.RegularExpressions

Namespace ADOX

    Public Enum DataTypeEnum
        adSmallInt = 2
        adInteger = 3
        adSingle = 4
        adDouble = 5
        adCurrency = 6
        adDate = 7
        adBoolean = 11
        adUnsignedTinyInt = 17
        adGUID = 72
        adNumeric = 131
        adVarWChar = 202
        adLongVarWChar = 203
        adLongVarBinary = 205
    End Enum

    Public Class Table

        Public Property Name As String
        Public ReadOnly Property Type As String = "TABLE"
        Public ReadOnly Property Columns As New Columns
        Public ReadOnly Property Indexes As New Indexes(Me)
        Friend Property Catalog As Catalog

        Public Sub New()
        End Sub

        ''' <summary>A table or view of a catalog's file, with its columns and indexes.</summary>
        Friend Sub New(ByVal catalog As Catalog, ByVal name As String, ByVal type As String)
            Me.Name = name
            Me.Type = If(type = "view", "VIEW", If(name.StartsWith("sqlite_"), "SYSTEM TABLE", "TABLE"))
            Dim info As List(Of Object()) = catalog.Query("PRAGMA table_info([" & name & "])")
            For Each r As Object() In info
                Dim clm As Column = Column.FromDeclaredType(CStr(r(1)), CStr(r(2)))
                clm.Properties("Default").Value = r(4)
                Columns.Append(clm)
            Next
            Dim key As List(Of Object()) = info.Where(Function(r) CLng(r(5)) > 0).OrderBy(Function(r) CLng(r(5))).ToList()
            If key.Count > 0 Then
                Dim pk As New Index With {.Name = "PrimaryKey", .PrimaryKey = True}
                key.ForEach(Sub(r) pk.Columns.Append(CStr(r(1))))
                Indexes.Append(pk)
            End If
            For Each r As Object() In catalog.Query("PRAGMA index_list([" & name & "])").Where(Function(x) CStr(x(3)) <> "pk")
                Dim idxName As String = CStr(r(1))
                If idxName.StartsWith(name & "_") Then idxName = idxName.Substring(name.Length + 1)
                ' A unique index read from the file is marked PrimaryKey only if its name without
                ' the table prefix is PrimaryKey, so other unique indexes come back as plain ones.
                Dim idx As New Index With {.Name = idxName, .PrimaryKey = CLng(r(2)) = 1 AndAlso idxName = "PrimaryKey"}
                catalog.Query("PRAGMA index_info([" & CStr(r(1)) & "])").ForEach(Sub(c) idx.Columns.Append(CStr(c(2))))
                Indexes.Append(idx)
            Next
            Me.Catalog = catalog
        End Sub

    End Class

    Public Class Column

        Public Property Name As String
        Public Property Type As DataTypeEnum = DataTypeEnum.adVarWChar
        Public Property DefinedSize As Integer
        Public Property ParentCatalog As Catalog
        Public ReadOnly Property Properties As New Properties

        Private Shared ReadOnly DeclaredTypes As (Pattern As String, Type As DataTypeEnum)() = {
            ("^(TINYINT|BYTE)", DataTypeEnum.adUnsignedTinyInt), ("^(SMALLINT|SHORT)", DataTypeEnum.adSmallInt),
            ("^(INT|BIGINT|LONG$|COUNTER|AUTOINCREMENT)", DataTypeEnum.adInteger), ("^(REAL|SINGLE)", DataTypeEnum.adSingle),
            ("^(DOUBLE|FLOAT)", DataTypeEnum.adDouble), ("^(CURRENCY|MONEY)", DataTypeEnum.adCurrency),
            ("^(DATE|TIME)", DataTypeEnum.adDate), ("^(BIT|BOOL|YESNO|LOGICAL)", DataTypeEnum.adBoolean),
            ("^(NUMERIC|DECIMAL)", DataTypeEnum.adNumeric), ("^(GUID|UNIQUEIDENTIFIER)", DataTypeEnum.adGUID),
            ("^(BLOB|IMAGE|BINARY|VARBINARY|LONGBINARY|OLEOBJECT|GENERAL)", DataTypeEnum.adLongVarBinary),
            ("^\w*CHAR|^\w*TEXT\s*\(|^STRING", DataTypeEnum.adVarWChar), ("^(\w*TEXT|MEMO|NOTE)", DataTypeEnum.adLongVarWChar)}

        ''' <summary>A column of a SQLite table: the type from its declared type, the size from "(n)".</summary>
        Friend Shared Function FromDeclaredType(ByVal name As String, ByVal declared As String) As Column
            Dim match = DeclaredTypes.FirstOrDefault(Function(t) Regex.IsMatch(declared, t.Pattern, RegexOptions.IgnoreCase))
            Dim size As Match = Regex.Match(declared, "\((\d+)")
            Dim clm As New Column With {.Name = name, .Type = If(match.Pattern Is Nothing, DataTypeEnum.adLongVarWChar, match.Type),
                .DefinedSize = If(size.Success, CInt(size.Groups(1).Value), 0)}
            clm.Properties("Jet OLEDB:Allow Zero Length").Value = (clm.Type = DataTypeEnum.adVarWChar OrElse clm.Type = DataTypeEnum.adLongVarWChar)
            Return clm
        End Function

        ''' <summary>The column as CREATE TABLE writes it, with its "Default" property as the SQL default.</summary>
        Friend Function Definition() As String
            Dim declared As String
            Select Case Type
                Case DataTypeEnum.adUnsignedTinyInt : declared = "TINYINT"
                Case DataTypeEnum.adSmallInt : declared = "SMALLINT"
                Case DataTypeEnum.adInteger : declared = "INT"
                Case DataTypeEnum.adSingle : declared = "REAL"
                Case DataTypeEnum.adDouble : declared = "DOUBLE"
                Case DataTypeEnum.adCurrency : declared = "CURRENCY"
                Case DataTypeEnum.adDate : declared = "DATETIME"
                Case DataTypeEnum.adBoolean : declared = "BIT"
                Case DataTypeEnum.adNumeric : declared = "DECIMAL"
                Case DataTypeEnum.adGUID : declared = "GUID"
                Case DataTypeEnum.adLongVarBinary : declared = "IMAGE"
                Case DataTypeEnum.adVarWChar : declared = "VARCHAR(" & If(DefinedSize > 0, DefinedSize, 255) & ")"
                Case Else : declared = "TEXT"
            End Select
            Dim dflt As Object = Properties("Default").Value
            Return "[" & Name & "] " & declared & If(dflt Is Nothing OrElse IsDBNull(dflt) OrElse CStr(dflt) = "", "", " DEFAULT " & CStr(dflt))
        End Function

    End Class

    ''' <summary>
    ''' Only Item, Append and enumeration are given, while ADOX's Columns also has Count, Delete and
    ''' Refresh.
    ''' </summary>
    Public Class Columns
        Implements IEnumerable

        Private ReadOnly m_Columns As New List(Of Column)

        Default Public ReadOnly Property Item(ByVal Index As Object) As Column
            Get
                ' A name that is not found gives Nothing here, unlike ADOX, which raises an error.
                If TypeOf Index Is String Then Return m_Columns.Find(Function(c) String.Equals(c.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Return m_Columns(CInt(Index))
            End Get
        End Property

        ''' <summary>Adds a Column, or a new one of that name, type and size.</summary>
        Public Sub Append(ByVal Item As Object, Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional ByVal DefinedSize As Integer = 0)
            m_Columns.Add(If(TryCast(Item, Column), New Column With {.Name = CStr(Item), .Type = Type, .DefinedSize = DefinedSize}))
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Columns.GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' Only Name, PrimaryKey and Columns are kept; ADOX's Unique, IndexNulls and Clustered are
    ''' absent, so only a primary key becomes a UNIQUE index in the file.
    ''' </summary>
    Public Class Index

        Public Property Name As String
        Public Property PrimaryKey As Boolean
        Public ReadOnly Property Columns As New Columns

    End Class

    Public Class Indexes
        Implements IEnumerable

        Private ReadOnly m_Table As Table
        Private ReadOnly m_Indexes As New List(Of Index)

        Friend Sub New(ByVal table As Table)
            m_Table = table
        End Sub

        ''' <summary>Adds the index; on a table already in a catalog it is created in the file at once.</summary>
        Public Sub Append(ByVal Item As Object)
            Dim idx As Index = CType(Item, Index)
            If m_Table.Catalog IsNot Nothing Then m_Table.Catalog.CreateIndex(m_Table, idx)
            m_Indexes.Add(idx)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Indexes.GetEnumerator()
        End Function

    End Class

    ''' <summary>The provider properties of a column, such as "Default" and "Jet OLEDB:Allow Zero Length".</summary>
    Public Class Properties

        Private ReadOnly m_Properties As New Dictionary(Of String, [Property])(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal Index As String) As [Property]
            Get
                ' Any name gives a property, created empty on first use, unlike ADO, which raises
                ' an error for a name the provider does not have.
                If Not m_Properties.ContainsKey(Index) Then m_Properties(Index) = New [Property]
                Return m_Properties(Index)
            End Get
        End Property

    End Class

    Public Class [Property]
        Public Property Value As Object
    End Class

End Namespace
