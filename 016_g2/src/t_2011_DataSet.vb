' Holds one in-memory table, t_2011, with 17 typed columns, and exposes it through typed table,
' row and event classes nested in the data set. The data set's constructor runs InitClass, which
' creates the table; the table's own InitClass creates the columns, the three-column primary key
' and the length limits. Other paths that rebuild the schema (deserialization, XML reading,
' cloning, table removal) call InitVars so the cached table and column fields point at the live
' objects. Row properties read and write through those cached column fields of their owning table,
' so the fields must be bound before any row is touched. Two shared schema functions give XML
' serialization a schema type and add the data set's schema to a schema set only when no matching
' copy is found there.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("t_2011_DataSet"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class t_2011_DataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the table named t_2011 in Tables. InitClass sets it and InitVars
    ''' re-reads it; it is Nothing when no table of that name exists.
    ''' </summary>
    Private tablet_2011 As t_2011DataTable
    
    ''' <summary>
    ''' Backing field for the overridden SchemaSerializationMode. It starts at IncludeSchema,
    ''' InitClass sets it again, and Clone copies it onto the new instance.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds the fixed schema between BeginInit and EndInit, then hooks SchemaChanged to both the
    ''' table and relation collections. The handlers are attached only after InitClass has added the
    ''' table, so that addition never reaches SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor. The base call is made with its third argument False; the schema
    ''' is then rebuilt here, and the data is loaded by GetSerializationData near the end.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' Binary format: this branch only looks up the existing table by name and returns without
        ' reading the XML schema. It passes False to InitVars because the table's own
        ' deserialization constructor has already bound its column fields.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' In XML format the schema travels as a string under the key XmlSchema. It is read before
        ' the mode check because both branches need it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' IncludeSchema: the schema is loaded into a plain DataSet first, and the typed table is
        ' rebuilt from it so the collection holds a t_2011DataTable rather than a plain DataTable.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("t_2011")) Is Nothing) Then
                ' The copying constructor takes only the name and settings, not columns. The
                ' columns arrive with the Merge below, whose MissingSchemaAction.Add creates them
                ' on the typed table.
                MyBase.Tables.Add(New t_2011DataTable(ds.Tables("t_2011")))
            End If
            ' Data-set-level settings come from the schema-only data set and are applied before
            ' the merge, so they are in effect when its tables are merged in.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Rebinds the table field and its column fields now that Merge has added the columns.
            ' Without this step the column properties, and every row accessor built on them, would
            ' still see Nothing.
            Me.InitVars
        Else
            ' Any other mode reads the schema straight into this instance instead of going through
            ' a temporary data set.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the serialized data into the schema just built, so it must follow either schema
        ' branch.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last, so the table additions made above never trigger
        ' SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached field, not a fresh lookup, so it reflects the last InitClass or InitVars.
    ''' After the table is removed, SchemaChanged rebinds the field and this returns Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_2011() As t_2011DataTable
        Get
            Return Me.tablet_2011
        End Get
    End Property
    
    ''' <summary>
    ''' Overridden so the mode is kept in the local field that Clone copies and InitClass sets to
    ''' IncludeSchema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base collection only to hide it from designer serialization; it returns the very
    ''' same collection object.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Same hiding as Tables, for the relation collection.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Override of the base hook. It rebuilds the table and settings the same way the public
    ''' constructor does, but attaches no SchemaChanged handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' MyBase.Clone copies structure, not rows. InitVars then points the copy's table and column
    ''' fields at its own objects. The serialization mode is copied explicitly because it lives in a
    ''' field of this class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As t_2011_DataSet = CType(MyBase.Clone, t_2011_DataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' False keeps designer serialization from writing out the Tables collection; InitClass
    ''' recreates the table on construction anyway.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same as ShouldSerializeTables, for the relation collection.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads XML into this instance. When the XML carries its own schema, the typed table is
    ''' rebuilt from it exactly as in the deserialization constructor; otherwise the XML goes
    ''' straight into the current schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset empties the existing schema and data, so the table rebuilt from the incoming
            ' XML does not clash with the one InitClass created under the same name.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("t_2011")) Is Nothing) Then
                MyBase.Tables.Add(New t_2011DataTable(ds.Tables("t_2011")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge adds the incoming columns and rows to the typed table; InitVars then binds the
            ' table and column fields to them.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' The XML is read into the existing typed schema, and the fields are rebound
            ' afterwards in case the read changed the columns.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Writes the current schema to a memory stream and parses it back as an XmlSchema object,
    ''' which the two schema provider functions compare and register.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The rewind is required: after writing, the stream sits at its end, and XmlSchema.Read
        ' would find no content.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Shorthand for InitVars(True), which also rebinds the table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Re-reads the table by name. The lookup yields Nothing if there is no such table, and the
    ''' cast fails if the table is not a t_2011DataTable. False leaves the column fields untouched;
    ''' in this class only the binary deserialization path passes it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablet_2011 = CType(MyBase.Tables("t_2011"),t_2011DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_2011) Is Nothing) Then
                Me.tablet_2011.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the fixed name, empty prefix, namespace and serialization mode. EnforceConstraints is
    ''' True, so the table's primary key and non-null rules are checked as rows are added or
    ''' changed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "t_2011_DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/t_2011_DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Creating the table runs its own InitClass, so the columns and key exist before the table
        ' joins the collection.
        Me.tablet_2011 = New t_2011DataTable()
        MyBase.Tables.Add(Me.tablet_2011)
    End Sub
    
    ''' <summary>
    ''' Found by the component model's ShouldSerialize naming rule for the t_2011 property; False
    ''' keeps designers from writing the table out.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializet_2011() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reacts only to removals. After a table or relation is removed, InitVars re-reads the table
    ''' field, which becomes Nothing if t_2011 itself was removed. Additions are ignored because
    ''' each path in this class that adds the table binds the field itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named in the class's XmlSchemaProvider attribute. It returns a complex type
    ''' whose content is a single any-element from the data set's namespace. It also adds the full
    ''' data set schema to xs unless a copy that compares equal is already registered under the same
    ''' target namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh instance supplies the namespace and the schema, so each call builds a complete
        ' data set.
        Dim ds As t_2011_DataSet = New t_2011_DataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Duplicate check: our schema is written to s1, and each registered schema with the same
        ' target namespace is written in turn to s2 and compared with it.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2 so bytes from the previously compared schema do not
                    ' remain.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Only outputs of equal length go on to the byte scan; a length difference
                    ' moves straight on to the next registered schema.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' All the work happens in the condition: each pass reads one byte from
                        ' each stream, and the loop stops at the first unequal pair or at the end
                        ' of s1.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' A scan that ends at the end of s1 counts as a match, and the type is
                        ' returned without adding the schema again. For example, two 1200-byte
                        ' outputs whose scan stops at position 40 are treated as different, and
                        ' the next schema is tried.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally closes both streams on every exit, including the early Return inside
                ' the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when xs had no schema for this namespace or none compared equal; the data set
        ' schema is registered and the type returned.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events of t_2011DataTable; the argument carries the
    ''' typed row and the action.
    ''' </summary>
    Public Delegate Sub t_2011RowChangeEventHandler(ByVal sender As Object, ByVal e As t_2011RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class t_2011DataTable
        Inherits Global.System.Data.TypedTableBase(Of t_2011Row)
        
        ''' <summary>
        ''' One cached DataColumn per column, created in InitClass and re-read by name in InitVars.
        ''' The row class reads and writes every value through these fields, so a field left Nothing
        ''' breaks the matching row property.
        ''' </summary>
        Private columntin000 As Global.System.Data.DataColumn
        
        Private columnint000 As Global.System.Data.DataColumn
        
        Private columnint001 As Global.System.Data.DataColumn
        
        Private columnint002 As Global.System.Data.DataColumn
        
        Private columnint003 As Global.System.Data.DataColumn
        
        Private columntin001 As Global.System.Data.DataColumn
        
        Private columnsin010 As Global.System.Data.DataColumn
        
        Private columnvch010 As Global.System.Data.DataColumn
        
        Private columnvch011 As Global.System.Data.DataColumn
        
        Private columnvch012 As Global.System.Data.DataColumn
        
        Private columnvch013 As Global.System.Data.DataColumn
        
        Private columnvch014 As Global.System.Data.DataColumn
        
        Private columntex010 As Global.System.Data.DataColumn
        
        Private columntex011 As Global.System.Data.DataColumn
        
        Private columntex012 As Global.System.Data.DataColumn
        
        Private columntex013 As Global.System.Data.DataColumn
        
        Private columntex014 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Standalone constructor: it names the table t_2011 and builds the columns, key and limits
        ''' between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_2011"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only the name and settings of an existing table, not its columns; callers add
        ''' those by merging. The source table must belong to a data set, since table.DataSet is
        ''' read in each comparison.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are set only where the source table differs
            ' from its data set, so values it merely inherited are not fixed on this table.
            ' Locales are compared by their ToString names.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Deserialization constructor: the base restores the columns and rows, and InitVars then
        ''' binds the column fields by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each column accessor returns its cached field. The field is Nothing until InitClass or
        ''' InitVars has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tin000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property int000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property int001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property int002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property int003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint003
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tin001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property sin010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property vch010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property vch011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property vch012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property vch013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property vch014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tex010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tex011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tex012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tex013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tex014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex014
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted whose change has not yet been
        ''' accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at that position. The cast holds because NewRowFromBuilder makes every row
        ''' of this table a t_2011Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_2011Row
            Get
                Return CType(Me.Rows(index),t_2011Row)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row events, raised by the OnRow overrides below after the base handling has run.
        ''' </summary>
        Public Event t_2011RowChanging As t_2011RowChangeEventHandler
        
        Public Event t_2011RowChanged As t_2011RowChangeEventHandler
        
        Public Event t_2011RowDeleting As t_2011RowChangeEventHandler
        
        Public Event t_2011RowDeleted As t_2011RowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by Newt_2011Row. If the row repeats an existing tin000, int000, int001
        ''' key, the add throws while constraints are enforced.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub Addt_2011Row(ByVal row As t_2011Row)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and adds a row in one call. For example, a second call whose first three
        ''' arguments are again 1, 10, 20 breaks Constraint1, so that second add throws a
        ''' ConstraintException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function Addt_2011Row( _
                    ByVal tin000 As Byte,  _
                    ByVal int000 As Integer,  _
                    ByVal int001 As Integer,  _
                    ByVal int002 As Integer,  _
                    ByVal int003 As Integer,  _
                    ByVal tin001 As Byte,  _
                    ByVal sin010 As Short,  _
                    ByVal vch010 As String,  _
                    ByVal vch011 As String,  _
                    ByVal vch012 As String,  _
                    ByVal vch013 As String,  _
                    ByVal vch014 As String,  _
                    ByVal tex010 As String,  _
                    ByVal tex011 As String,  _
                    ByVal tex012 As String,  _
                    ByVal tex013 As String,  _
                    ByVal tex014 As String) As t_2011Row
            Dim rowt_2011Row As t_2011Row = CType(Me.NewRow,t_2011Row)
            ' ItemArray assigns by position, so this array must follow the column order from
            ' InitClass, with tin000 first and tex014 last.
            Dim columnValuesArray() As Object = New Object() {tin000, int000, int001, int002, int003, tin001, sin010, vch010, vch011, vch012, vch013, vch014, tex010, tex011, tex012, tex013, tex014}
            ' The assignment checks types and MaxLength. A vch value over 255 characters throws
            ' here, before the row joins the table.
            rowt_2011Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_2011Row)
            Return rowt_2011Row
        End Function
        
        ''' <summary>
        ''' Primary-key lookup: the key array must list tin000, int000 and int001 in the column
        ''' order of Constraint1. It returns Nothing when no row has that key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindBytin000int000int001(ByVal tin000 As Byte, ByVal int000 As Integer, ByVal int001 As Integer) As t_2011Row
            Return CType(Me.Rows.Find(New Object() {tin000, int000, int001}),t_2011Row)
        End Function
        
        ''' <summary>
        ''' The base Clone copies the structure through CreateInstance, and InitVars then binds the
        ''' copy's column fields to its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_2011DataTable = CType(MyBase.Clone, t_2011DataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base operations such as Clone create an instance of this typed class instead of a
        ''' plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_2011DataTable()
        End Function
        
        ''' <summary>
        ''' Re-reads each column by name. A name missing from Columns leaves that field Nothing, and
        ''' row accessors using it then fail.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columntin000 = MyBase.Columns("tin000")
            Me.columnint000 = MyBase.Columns("int000")
            Me.columnint001 = MyBase.Columns("int001")
            Me.columnint002 = MyBase.Columns("int002")
            Me.columnint003 = MyBase.Columns("int003")
            Me.columntin001 = MyBase.Columns("tin001")
            Me.columnsin010 = MyBase.Columns("sin010")
            Me.columnvch010 = MyBase.Columns("vch010")
            Me.columnvch011 = MyBase.Columns("vch011")
            Me.columnvch012 = MyBase.Columns("vch012")
            Me.columnvch013 = MyBase.Columns("vch013")
            Me.columnvch014 = MyBase.Columns("vch014")
            Me.columntex010 = MyBase.Columns("tex010")
            Me.columntex011 = MyBase.Columns("tex011")
            Me.columntex012 = MyBase.Columns("tex012")
            Me.columntex013 = MyBase.Columns("tex013")
            Me.columntex014 = MyBase.Columns("tex014")
        End Sub
        
        ''' <summary>
        ''' Builds the 17 columns in the order that Addt_2011Row's values array relies on, then adds
        ''' the key, the non-null rules and the length limits.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columntin000 = New Global.System.Data.DataColumn("tin000", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin000)
            Me.columnint000 = New Global.System.Data.DataColumn("int000", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint000)
            Me.columnint001 = New Global.System.Data.DataColumn("int001", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint001)
            Me.columnint002 = New Global.System.Data.DataColumn("int002", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint002)
            Me.columnint003 = New Global.System.Data.DataColumn("int003", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint003)
            Me.columntin001 = New Global.System.Data.DataColumn("tin001", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin001)
            Me.columnsin010 = New Global.System.Data.DataColumn("sin010", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin010)
            Me.columnvch010 = New Global.System.Data.DataColumn("vch010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch010)
            Me.columnvch011 = New Global.System.Data.DataColumn("vch011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch011)
            Me.columnvch012 = New Global.System.Data.DataColumn("vch012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch012)
            Me.columnvch013 = New Global.System.Data.DataColumn("vch013", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch013)
            Me.columnvch014 = New Global.System.Data.DataColumn("vch014", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch014)
            Me.columntex010 = New Global.System.Data.DataColumn("tex010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex010)
            Me.columntex011 = New Global.System.Data.DataColumn("tex011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex011)
            Me.columntex012 = New Global.System.Data.DataColumn("tex012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex012)
            Me.columntex013 = New Global.System.Data.DataColumn("tex013", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex013)
            Me.columntex014 = New Global.System.Data.DataColumn("tex014", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntex014)
            ' Constraint1, created with isPrimaryKey True, makes tin000, int000 and int001 the
            ' table's primary key, which Rows.Find needs. The combination of the three must be
            ' unique across rows.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntin000, Me.columnint000, Me.columnint001}, true))
            ' The key columns refuse DBNull, which is why their row getters have no DBNull
            ' handling and no Is or Set Null pair.
            Me.columntin000.AllowDBNull = false
            Me.columnint000.AllowDBNull = false
            Me.columnint001.AllowDBNull = false
            ' MaxLength 255 on the five vch columns; a longer string is rejected when assigned.
            Me.columnvch010.MaxLength = 255
            Me.columnvch011.MaxLength = 255
            Me.columnvch012.MaxLength = 255
            Me.columnvch013.MaxLength = 255
            Me.columnvch014.MaxLength = 255
            ' The five tex columns get the much larger limit of 536870910 characters.
            Me.columntex010.MaxLength = 536870910
            Me.columntex011.MaxLength = 536870910
            Me.columntex012.MaxLength = 536870910
            Me.columntex013.MaxLength = 536870910
            Me.columntex014.MaxLength = 536870910
        End Sub
        
        ''' <summary>
        ''' Returns NewRow cast to the typed row. The row stays detached, and its key values unset,
        ''' until it is added with Addt_2011Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Newt_2011Row() As t_2011Row
            Return CType(Me.NewRow,t_2011Row)
        End Function
        
        ''' <summary>
        ''' Makes NewRow and internal row creation produce t_2011Row, which the CType casts
        ''' throughout this class depend on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_2011Row(builder)
        End Function
        
        ''' <summary>
        ''' Reports t_2011Row to the base class as the row type of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_2011Row)
        End Function
        
        ''' <summary>
        ''' Base handling runs first, then the typed event is raised only when a handler is
        ''' attached. Casting e.Row succeeds because rows come from NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.t_2011RowChangedEvent) Is Nothing) Then
                RaiseEvent t_2011RowChanged(Me, New t_2011RowChangeEvent(CType(e.Row,t_2011Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as OnRowChanged, raised before a change is committed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.t_2011RowChangingEvent) Is Nothing) Then
                RaiseEvent t_2011RowChanging(Me, New t_2011RowChangeEvent(CType(e.Row,t_2011Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as OnRowChanged, after a row has been marked deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_2011RowDeletedEvent) Is Nothing) Then
                RaiseEvent t_2011RowDeleted(Me, New t_2011RowChangeEvent(CType(e.Row,t_2011Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as OnRowChanged, before a row is marked deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_2011RowDeletingEvent) Is Nothing) Then
                RaiseEvent t_2011RowDeleting(Me, New t_2011RowChangeEvent(CType(e.Row,t_2011Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out at once instead of marking it Deleted, so the removal
        ''' leaves no pending change for a later update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Removet_2011Row(ByVal row As t_2011Row)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table type. Its content is a sequence of any-elements from the
        ''' XML Schema namespace (zero or more) followed by one diffgram element, plus fixed
        ''' attributes naming the data set namespace and the table type. It then registers the data
        ''' set schema with the same check-then-add step as GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As t_2011_DataSet = New t_2011_DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaAny expresses an unbounded maxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 makes the diffgram element required; MaxOccurs keeps its default of one.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "t_2011DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same byte comparison as in GetTypedDataSetSchema: a registered schema whose output
            ' matches ours makes the function return without adding.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached only when no registered schema compared equal or none existed for the
            ' namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class t_2011Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once at construction; every property reaches its column through
        ''' this field.
        ''' </summary>
        Private tablet_2011 As t_2011DataTable
        
        ''' <summary>
        ''' Rows are made by the table through NewRowFromBuilder, so Me.Table is a t_2011DataTable
        ''' and the cast holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_2011 = CType(Me.Table,t_2011DataTable)
        End Sub
        
        ''' <summary>
        ''' Key getter without a Try: a key value stored in the table cannot be DBNull. On a new row
        ''' whose tin000 was never set, the cast raises InvalidCastException directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_2011.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_2011.tin000Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same as tin000, for the Integer key column int000.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_2011.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_2011.int000Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same as tin000, for the Integer key column int001.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_2011.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_2011.int001Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable column: a DBNull value fails the cast and is rethrown as StrongTypingException,
        ''' with a message naming the table and column and the cast error as the inner exception.
        ''' Calling Isint002Null first avoids it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property int002() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.int002Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'int002' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The setter always stores a value; Setint002Null is the way to store DBNull.
                Me(Me.tablet_2011.int002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property int003() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.int003Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'int003' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.int003Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Byte column tin001 follows the same DBNull rule; it holds only 0 to 255.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tin001() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.tin001Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'tin001' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.tin001Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Short column sin010 follows the same DBNull rule; it holds -32768 to 32767.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property sin010() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.sin010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'sin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.sin010Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The String getters follow the same rule: DBNull throws StrongTypingException rather than
        ''' returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property vch010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.vch010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'vch010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Each vch setter is subject to the column's 255-character MaxLength, so a longer
                ' string throws here.
                Me(Me.tablet_2011.vch010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property vch011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.vch011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'vch011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.vch011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property vch012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.vch012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'vch012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.vch012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property vch013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.vch013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'vch013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.vch013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property vch014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.vch014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'vch014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.vch014Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The tex columns follow the same DBNull rule, with the larger length limit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tex010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.tex010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'tex010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.tex010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tex011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.tex011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'tex011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.tex011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tex012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.tex012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'tex012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.tex012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tex013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.tex013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'tex013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.tex013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tex014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2011.tex014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2011' にある列 'tex014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2011.tex014Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when int002 holds DBNull. Every nullable column from int002 to tex014 has a
        ''' matching Is and Set Null pair that works the same way on its own column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isint002Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.int002Column)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in int002. For example, after Setint002Null, Isint002Null returns True and
        ''' the int002 getter throws until a value is set again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setint002Null()
            Me(Me.tablet_2011.int002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isint003Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.int003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setint003Null()
            Me(Me.tablet_2011.int003Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The Byte column tin001 has the same check, which its getter needs before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istin001Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.tin001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settin001Null()
            Me(Me.tablet_2011.tin001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Issin010Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.sin010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setsin010Null()
            Me(Me.tablet_2011.sin010Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' String columns have the same check, which tells DBNull apart from an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isvch010Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.vch010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setvch010Null()
            Me(Me.tablet_2011.vch010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isvch011Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.vch011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setvch011Null()
            Me(Me.tablet_2011.vch011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isvch012Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.vch012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setvch012Null()
            Me(Me.tablet_2011.vch012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isvch013Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.vch013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setvch013Null()
            Me(Me.tablet_2011.vch013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Isvch014Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.vch014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setvch014Null()
            Me(Me.tablet_2011.vch014Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The same check for the first tex column; the pairs continue unchanged through tex014.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istex010Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.tex010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settex010Null()
            Me(Me.tablet_2011.tex010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istex011Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.tex011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settex011Null()
            Me(Me.tablet_2011.tex011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istex012Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.tex012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settex012Null()
            Me(Me.tablet_2011.tex012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istex013Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.tex013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settex013Null()
            Me(Me.tablet_2011.tex013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Istex014Null() As Boolean
            Return Me.IsNull(Me.tablet_2011.tex014Column)
        End Function
        
        ''' <summary>
        ''' Last of the fourteen Set Null methods. Like the others, it goes through the column's
        ''' normal write path, so row change events fire.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Settex014Null()
            Me(Me.tablet_2011.tex014Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class t_2011RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event concerns, as passed by the table's OnRow override.
        ''' </summary>
        Private eventRow As t_2011Row
        
        ''' <summary>
        ''' What happened to the row, copied from the base event's Action.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both values; the class exposes them read-only and never changes them after
        ''' construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As t_2011Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As t_2011Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
