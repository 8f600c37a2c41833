'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("t_0050_DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class t_0050_DataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' This caches the typed table. InitVars and SchemaChanged keep it in step with the Tables
    ''' collection.
    ''' </summary>
    Private tablet_0050 As t_0050DataTable
    
    ''' <summary>
    ''' This is the backing field for SchemaSerializationMode, and it starts as IncludeSchema.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' The default constructor leaves the DataSet with one empty typed table, t_0050, holding 61
    ''' columns and a five-column primary key, with the schema handlers attached. Both schema
    ''' provider methods create throwaway instances through this constructor, so whatever InitClass
    ''' sets here is what they publish into an XmlSchemaSet.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' The base constructor starts with no tables and no relations. Everything typed comes from
        ' InitClass below.
        MyBase.New
        ' BeginInit and EndInit bracket the setup as one ISupportInitialize pass.
        Me.BeginInit
        ' InitClass adds the table to Tables and also stores it in tablet_0050, so the t_0050
        ' property works on this path without a separate InitVars call.
        Me.InitClass
        ' These handlers are attached after InitClass has added the table. SchemaChanged reacts
        ' only to removals, so the initial add does not need them.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' One handler serves both collections. SchemaChanged does not look at the sender, so
        ' removing a relation also makes the DataSet re-read t_0050 from Tables and rebind its
        ' column fields.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The serialization constructor runs when a serialized t_0050_DataSet is rebuilt. It takes one
    ''' of three paths: binary data already restored by the base, an XML schema with IncludeSchema
    ''' merged through a scratch DataSet, or an XML schema with ExcludeSchema read directly into
    ''' this object. Only the two XML paths load rows, through GetSerializationData near the end.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The third argument is False, so the base does not build the schema from the stream on
        ' the XML path; the branches below do that themselves, in the order they need.
        MyBase.New(info, context, false)
        ' In binary form the base constructor has already rebuilt the tables. The typed table's
        ' own serialization constructor has already bound its columns, so InitVars(False) only
        ' rebinds the table field here. The schema handlers are attached inside this branch
        ' because the Return skips the attachment at the end of the constructor.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            ' Relations gets the handler here too, so the binary exit leaves the same two
            ' subscriptions as the XML exit and the public constructor.
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The "XmlSchema" entry holds the schema as text. Both branches below read it, and
        ' GetSerializationData relies on it having been applied first.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema text goes into a scratch DataSet first. An empty typed
        ' table with the same name is added to this DataSet, and Merge then copies the columns
        ' into it. The typed table has to be added before Merge: otherwise MissingSchemaAction.Add
        ' would create a plain DataTable named t_0050, and the cast in InitVars would fail on it.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' ds only carries the schema from the stream into this object and is not kept after
            ' this branch.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' If the schema text is not valid XML Schema, ReadXmlSchema throws here, and the
            ' constructor fails before any table has been added to this DataSet.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' A schema without a t_0050 table adds nothing here. InitVars then leaves the field
            ' Nothing, and the t_0050 property returns Nothing.
            If (Not (ds.Tables("t_0050")) Is Nothing) Then
                ' The Friend constructor receives the scratch table, whose DataSet is ds, so the
                ' settings it compares against come from the incoming schema and not from this
                ' DataSet. Any other tables the schema defines are not added here; Merge with
                ' MissingSchemaAction.Add brings them in later as plain DataTables.
                MyBase.Tables.Add(New t_0050DataTable(ds.Tables("t_0050")))
            End If
            ' The DataSet-level settings come from the incoming schema, so a round trip keeps
            ' them. EnforceConstraints is copied too: a sender that had turned it off delivers a
            ' copy that does not check the five-column key either.
            Me.DataSetName = ds.DataSetName
            ' Prefix and Namespace replace the values InitClass would have set, so XML written
            ' from this instance afterwards uses the incoming schema's names.
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            ' Locale and CaseSensitive are copied before Merge. A typed table that skipped copying
            ' them, because they matched ds, therefore still ends up with the same values through
            ' this DataSet.
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' At this point the scratch DataSet holds schema only, so Merge brings over columns
            ' and constraints and no rows. The rows are loaded afterwards by GetSerializationData.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' The typed table was built by the Friend constructor without columns, so its column
            ' fields stay Nothing until this call looks up the merged columns by name.
            Me.InitVars
        Else
            ' With ExcludeSchema, the schema text is read straight into this DataSet instead of
            ' going through a scratch copy.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' The data is read only after the schema is in place. Moved earlier, it would find no
        ' columns to load the values into.
        Me.GetSerializationData(info, context)
        ' The handlers go on last. From here on, removing t_0050 from Tables makes SchemaChanged
        ' reset the cached field.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' The property hands back the cached field rather than searching Tables, so it is only as
    ''' current as the last InitVars call. Browsable(False) keeps it out of property grids, while
    ''' Content visibility tells a designer to serialize the table's contents rather than the
    ''' reference.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_0050() As t_0050DataTable
        Get
            ' This is Nothing after t_0050 has been removed from Tables, or after reading a schema
            ' that lacks it.
            Return Me.tablet_0050
        End Get
    End Property
    
    ''' <summary>
    ''' The mode lives in a private field of this class, which starts as IncludeSchema and is set to
    ''' IncludeSchema again by InitClass. The setter accepts any value without checks. The
    ''' serialization constructor does not read this field; it asks DetermineSchemaSerializationMode
    ''' for the mode recorded in the incoming data.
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
    ''' Tables is shadowed only to attach the Hidden designer attribute. The getter returns the base
    ''' collection itself, so adding or removing through either name changes the same tables and
    ''' raises the same CollectionChanged event that SchemaChanged listens to.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Like Tables, this returns the base collection unchanged. This class creates no relations of
    ''' its own, so after InitClass the collection is empty.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' The base calls this to build the typed schema from code when the schema is not read from the
    ''' stream. It must produce the same table as the public constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        ' InitClass adds a new typed table and points tablet_0050 at it, so no InitVars call is
        ' needed after it.
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Clone returns an empty copy: DataSet.Clone copies the schema, including the key constraint,
    ''' but no rows. The cast to t_0050_DataSet relies on the base producing an instance of this
    ''' same class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base copy fills the new DataSet's Tables collection itself. InitVars then points the
        ' copy's fields at the table it holds now.
        Dim cln As t_0050_DataSet = CType(MyBase.Clone,t_0050_DataSet)
        cln.InitVars
        ' The mode lives in a private field of this class, so it is copied explicitly.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False stops a designer from generating code for the Tables collection; the typed
    ''' table is rebuilt by InitClass when the object is constructed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' The same holds for Relations, which this class never fills.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' ReadXmlSerializable is the base DataSet's hook for reading through IXmlSerializable, for
    ''' example when XmlSerializer deserializes this type. It either replaces the whole schema from
    ''' the XML and merges the rows in, or loads rows into the schema this object already has.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' With IncludeSchema, the incoming XML carries its own schema. That schema replaces
        ' whatever this object held, so Reset clears all tables and relations first.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset removes t_0050 and so fires SchemaChanged, which sets the field to Nothing.
            ' The t_0050 property returns Nothing until InitVars runs at the end of this branch.
            Me.Reset
            ' The scratch DataSet takes in the inline schema and rows without touching this
            ' object, which Reset has just emptied.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Here the scratch DataSet receives the inline schema and the rows together. Unlike
            ' the serialization constructor, the rows arrive through the Merge below.
            ds.ReadXml(reader)
            ' When the XML has no t_0050 table, nothing typed is added. Merge still brings in
            ' whatever tables the XML did define as plain DataTables, and InitVars leaves the
            ' t_0050 property Nothing.
            If (Not (ds.Tables("t_0050")) Is Nothing) Then
                ' As in the serialization constructor, the typed table must be in place before
                ' Merge so the merged columns and rows land in a t_0050DataTable and not a plain
                ' DataTable.
                MyBase.Tables.Add(New t_0050DataTable(ds.Tables("t_0050")))
            End If
            ' As in the serialization constructor, the DataSet name, prefix and namespace from the
            ' XML replace the ones InitClass set, so writing this object out again reproduces the
            ' incoming names.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge adds the scratch DataSet's columns and constraints to the typed table, then
            ' its rows. InitVars afterwards binds the column fields to the merged columns.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' The parameterless InitVars also rebinds the typed table's columns, which is needed
            ' here because the Friend constructor left every column field Nothing.
            Me.InitVars
        Else
            ' Without an inline schema, the XML is read into the tables this object already has,
            ' and the fields are rebound afterwards.
            Me.ReadXml(reader)
            ' Reset is not called on this branch, so the existing typed table keeps its columns
            ' and any rows it already held. ReadXml adds to them, and InitVars re-reads the same
            ' objects from Tables.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Both schema providers call this on a throwaway instance to obtain the schema they register.
    ''' The result describes the current layout of this DataSet, so it reflects a schema that came
    ''' in through the XML paths.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written into memory and read back, so the caller gets an independent
        ' XmlSchema object.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' WriteXmlSchema writes the DataSet's schema as XSD text into the memory stream, including
        ' table t_0050, its columns and the key constraint.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream must be rewound after writing. Without this, the reader would start at the
        ' end and find no schema.
        stream.Position = 0
        ' No validation handler is passed, so an error in the schema text makes XmlSchema.Read
        ' throw instead of reporting through a callback.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' This overload always passes True. Clone, ReadXmlSerializable, SchemaChanged and the
    ''' IncludeSchema path of the serialization constructor all call it, so each of them rebinds
    ''' both the table field and the typed table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' The table is found by its name, not its position, so other tables in Tables do not disturb
    ''' the lookup. If a table named t_0050 exists but is not a t_0050DataTable, the CType below
    ''' throws InvalidCastException.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' When no table named t_0050 is present, the cast of Nothing leaves the field Nothing.
        Me.tablet_0050 = CType(MyBase.Tables("t_0050"),t_0050DataTable)
        ' Passing False skips the column rebinding, for callers whose typed table has already
        ' bound its own columns.
        If (initTable = true) Then
            ' When t_0050 is absent, the column step is skipped and the call ends with the field
            ' Nothing, without an error.
            If (Not (Me.tablet_0050) Is Nothing) Then
                ' This step matters after Merge, Clone or a schema read, when the table's columns
                ' were created by code other than its own InitClass.
                Me.tablet_0050.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' This builds the default schema. The namespace set here becomes the target namespace that
    ''' both schema providers register and compare.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' DataSetName becomes the root element name when the DataSet is written as XML. The
        ' scratch-DataSet paths later overwrite it with the incoming name.
        Me.DataSetName = "t_0050_DataSet"
        ' With an empty prefix, XML written from this DataSet qualifies its elements through the
        ' default namespace rather than a prefix.
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/t_0050_DataSet.xsd"
        ' With this True, the primary-key constraint on t_0050 is checked on every add and key
        ' change.
        Me.EnforceConstraints = true
        ' The field already starts as IncludeSchema; setting it here makes every InitClass run,
        ' including the one from InitializeDerivedDataSet, leave the mode at IncludeSchema.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table is created and added after the DataSet-level settings, so it joins a DataSet
        ' that already has its final name and namespace.
        Me.tablet_0050 = New t_0050DataTable()
        ' Adding raises Tables.CollectionChanged with the Add action. SchemaChanged ignores that
        ' action, and in the public constructor it is not yet attached anyway.
        MyBase.Tables.Add(Me.tablet_0050)
    End Sub
    
    ''' <summary>
    ''' Because this is Private and returns False, a designer does not generate code for the t_0050
    ''' property, even though that property is marked with Content visibility.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_0050() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Both constructors attach this handler to Tables and to Relations. Only Remove actions count;
    ''' Add and Refresh are ignored, so a table added by hand under the name t_0050 is not picked up
    ''' until something calls InitVars. Removing t_0050 leaves the field Nothing, while removing any
    ''' other table or any relation simply rebinds the same table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' This is the XmlSchemaProvider method named on the class attribute. It returns a wrapper type
    ''' and registers the DataSet's full schema in xs.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the namespace and the schema text, so the result follows
        ' InitClass.
        Dim ds As t_0050_DataSet = New t_0050_DataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The returned type is a sequence with a single xs:any element in this DataSet's
        ' namespace. The real element definitions go into xs, not into the type.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' GetSchemaSerializable writes and reads back the schema through a memory stream, so each
        ' call yields a fresh XmlSchema object.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A comparison is needed only when xs already holds schemas for this target namespace.
        ' Otherwise, the schema is added directly below.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' s1 receives this DataSet's schema bytes once. s2 is reused as the buffer for each
            ' registered schema in turn.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' Writing s1 once before the loop means each comparison only has to rewind it
                ' instead of writing it again.
                dsSchema.Write(s1)
                ' Each schema already registered under the namespace is written out and compared
                ' with this one byte by byte.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                ' Candidates come in the order that xs.Schemas returns them, and the first
                ' byte-equal one ends the search.
                Do While schemas.MoveNext
                    ' The cast holds because XmlSchemaSet.Schemas for a namespace yields XmlSchema
                    ' objects.
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is emptied for each candidate so that bytes from a previous, longer
                    ' schema do not remain behind the new one.
                    s2.SetLength(0)
                    ' The candidate goes through the same XmlSchema.Write method as dsSchema, so
                    ' both sides are serialized the same way before their bytes are compared.
                    schema.Write(s2)
                    ' Candidates of a different length are skipped without reading their bytes.
                    If (s1.Length = s2.Length) Then
                        ' Both writes leave their streams positioned at the end, so both are
                        ' rewound before the byte loop. For example, with two 500-byte streams,
                        ' the comparison starts at position 0 in each.
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' This loop stops at the end of s1 or at the first position where the two
                        ' streams give different bytes.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' When the end of s1 was reached, the candidate is taken as the same
                        ' schema. The type is returned without calling xs.Add, so one set does not
                        ' receive the schema twice when the provider runs more than once.
                        If (s1.Position = s1.Length) Then
                            ' Returning from inside Try still runs the Finally block, so both
                            ' streams are closed on this exit too. Example: if s1 and s2 each hold
                            ' 800 bytes and first differ at index 300, the loop above stops with
                            ' s1.Position at 301, which is not 800, so the next candidate is
                            ' tried; if all 800 bytes match, s1.Position reaches 800 and this line
                            ' runs.
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Both streams are closed even when writing or comparing throws.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' No candidate matched, or none existed under this namespace, so this schema is
        ' registered.
        xs.Add(dsSchema)
        ' This is reached either when the namespace was new to xs or when every schema registered
        ' under it differed in length or content. The same wrapper type is returned in both cases.
        Return type
    End Function
    
    ''' <summary>
    ''' The typed row events use this delegate. The sender is the t_0050DataTable that raises the
    ''' event, and e carries the typed row together with its DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub t_0050RowChangeEventHandler(ByVal sender As Object, ByVal e As t_0050RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_0050DataTable
        Inherits Global.System.Data.TypedTableBase(Of t_0050Row)
        
        ''' <summary>
        ''' The five fields tin000, int000, tin001, int001 and int002 hold the key columns, which
        ''' InitClass passes in this order to the primary-key constraint. Each column field is set
        ''' either by InitClass or, when the columns were built elsewhere, by InitVars.
        ''' </summary>
        Private columntin000 As Global.System.Data.DataColumn
        
        Private columnint000 As Global.System.Data.DataColumn
        
        Private columntin001 As Global.System.Data.DataColumn
        
        Private columnint001 As Global.System.Data.DataColumn
        
        Private columnint002 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' int003 is an Integer column outside the key, and InitClass leaves it nullable.
        ''' </summary>
        Private columnint003 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' tin010 to tin014 are Byte columns that InitClass leaves nullable.
        ''' </summary>
        Private columntin010 As Global.System.Data.DataColumn
        
        Private columntin011 As Global.System.Data.DataColumn
        
        Private columntin012 As Global.System.Data.DataColumn
        
        Private columntin013 As Global.System.Data.DataColumn
        
        Private columntin014 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' mon010 to mon019, ten fields in all, hold Decimal columns that InitClass leaves
        ''' nullable.
        ''' </summary>
        Private columnmon010 As Global.System.Data.DataColumn
        
        Private columnmon011 As Global.System.Data.DataColumn
        
        Private columnmon012 As Global.System.Data.DataColumn
        
        Private columnmon013 As Global.System.Data.DataColumn
        
        Private columnmon014 As Global.System.Data.DataColumn
        
        Private columnmon015 As Global.System.Data.DataColumn
        
        Private columnmon016 As Global.System.Data.DataColumn
        
        Private columnmon017 As Global.System.Data.DataColumn
        
        Private columnmon018 As Global.System.Data.DataColumn
        
        Private columnmon019 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' dat010 to dat014 hold Date columns that InitClass leaves nullable.
        ''' </summary>
        Private columndat010 As Global.System.Data.DataColumn
        
        Private columndat011 As Global.System.Data.DataColumn
        
        Private columndat012 As Global.System.Data.DataColumn
        
        Private columndat013 As Global.System.Data.DataColumn
        
        Private columndat014 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' sin010 to sin014 hold Short columns that InitClass leaves nullable.
        ''' </summary>
        Private columnsin010 As Global.System.Data.DataColumn
        
        Private columnsin011 As Global.System.Data.DataColumn
        
        Private columnsin012 As Global.System.Data.DataColumn
        
        Private columnsin013 As Global.System.Data.DataColumn
        
        Private columnsin014 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' int010 to int014 hold nullable Integer columns, separate from int000 to int003 at the
        ''' start of the table.
        ''' </summary>
        Private columnint010 As Global.System.Data.DataColumn
        
        Private columnint011 As Global.System.Data.DataColumn
        
        Private columnint012 As Global.System.Data.DataColumn
        
        Private columnint013 As Global.System.Data.DataColumn
        
        Private columnint014 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' vch010 to vch024, fifteen fields, hold String columns that InitClass limits to 255
        ''' characters.
        ''' </summary>
        Private columnvch010 As Global.System.Data.DataColumn
        
        Private columnvch011 As Global.System.Data.DataColumn
        
        Private columnvch012 As Global.System.Data.DataColumn
        
        Private columnvch013 As Global.System.Data.DataColumn
        
        Private columnvch014 As Global.System.Data.DataColumn
        
        Private columnvch015 As Global.System.Data.DataColumn
        
        Private columnvch016 As Global.System.Data.DataColumn
        
        Private columnvch017 As Global.System.Data.DataColumn
        
        Private columnvch018 As Global.System.Data.DataColumn
        
        Private columnvch019 As Global.System.Data.DataColumn
        
        Private columnvch020 As Global.System.Data.DataColumn
        
        Private columnvch021 As Global.System.Data.DataColumn
        
        Private columnvch022 As Global.System.Data.DataColumn
        
        Private columnvch023 As Global.System.Data.DataColumn
        
        Private columnvch024 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' tex010 to tex014 hold String columns whose MaxLength InitClass sets far higher than the
        ''' vch limit.
        ''' </summary>
        Private columntex010 As Global.System.Data.DataColumn
        
        Private columntex011 As Global.System.Data.DataColumn
        
        Private columntex012 As Global.System.Data.DataColumn
        
        Private columntex013 As Global.System.Data.DataColumn
        
        Private columntex014 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' rea010 to rea014 hold Single columns that InitClass leaves nullable.
        ''' </summary>
        Private columnrea010 As Global.System.Data.DataColumn
        
        Private columnrea011 As Global.System.Data.DataColumn
        
        Private columnrea012 As Global.System.Data.DataColumn
        
        Private columnrea013 As Global.System.Data.DataColumn
        
        Private columnrea014 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The public constructor builds the full column set itself. CreateInstance, the DataSet's
        ''' InitClass and, through a throwaway DataSet, both schema providers create their tables
        ''' through it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The name is set before InitClass, so the table already carries the name that the
            ' DataSet's InitVars looks up.
            Me.TableName = "t_0050"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' This constructor copies table-level settings only, with no columns and no rows. Both XML
        ''' paths of the DataSet call it and then add the columns through Merge. The source table
        ''' must belong to a DataSet, since its settings are compared with the DataSet's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' The name must remain t_0050 so that the DataSet's InitVars finds this table after
            ' Merge; both callers pass the table they found under that name.
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when the source table differs
            ' from its DataSet. Otherwise the typed table keeps following the values of the
            ' DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                ' Example: when the incoming DataSet is case-insensitive but its t_0050 table is
                ' case-sensitive, the typed table sets CaseSensitive to True. When both agree,
                ' nothing is set here.
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their names.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                ' Setting Locale explicitly pins it for this table, so later changes to the
                ' DataSet's Locale no longer carry over to it.
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whatever their values, unlike the three
            ' settings above.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only sizes the table's initial row storage and does not limit the
            ' number of rows.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' This constructor rebuilds a table from binary serialization data. It is the reason the
        ''' column fields are already bound when the DataSet's binary path calls InitVars(False).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores columns and rows from the stream. InitVars then binds the column
            ' fields to those restored columns by name.
            MyBase.New(info, context)
            ' After the base restores the columns, InitVars fills the 61 fields by name. A column
            ' missing from the stream leaves its field Nothing.
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each Column property returns the DataColumn object itself, not a value. It is Nothing
        ''' until InitClass or InitVars has bound it, and it is what the row properties and the Is
        ''' and Set Null methods index with.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tin000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property int000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tin001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property int001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint001
            End Get
        End Property
        
        ''' <summary>
        ''' int002Column is the last of the five columns in the primary-key constraint, and the last
        ''' argument that Find takes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property int002Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint002
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property int003Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint003
            End Get
        End Property
        
        ''' <summary>
        ''' From int003 on, every column is nullable and has a matching Is…Null and Set…Null pair on
        ''' t_0050Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tin010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tin011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tin012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tin013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tin014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin014
            End Get
        End Property
        
        ''' <summary>
        ''' The mon columns are typed Decimal; a value of another numeric type assigned through the
        ''' untyped row indexer is converted to Decimal by the column before it is stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon017
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mon019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmon019
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dat010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndat010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dat011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndat011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dat012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndat012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dat013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndat013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dat014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndat014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sin010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sin011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sin012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sin013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sin014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsin014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property int010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property int011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property int012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property int013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property int014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnint014
            End Get
        End Property
        
        ''' <summary>
        ''' MaxLength on this column is 255, so callers can read it from here to check a string
        ''' before assigning it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch017
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch018Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch018
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch019Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch019
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch020
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch021
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch023
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property vch024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnvch024
            End Get
        End Property
        
        ''' <summary>
        ''' Reading MaxLength through this property returns the limit InitClass set for the tex
        ''' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tex010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tex011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tex012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tex013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tex014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntex014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rea010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rea011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rea012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rea013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rea014Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrea014
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted that have not yet been accepted, so this
                ' count can exceed the number of live rows.
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Being the Default property lets callers write table(i) instead of table.Item(i). A row
        ''' in the Deleted state is returned as well, and reading any of its typed properties throws
        ''' DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_0050Row
            Get
                ' This indexes Rows directly. An index outside 0 to Count - 1 throws, and a row
                ' found here may be in the Deleted state.
                Return CType(Me.Rows(index),t_0050Row)
            End Get
        End Property
        
        ''' <summary>
        ''' The Changing and Deleting events fire before the row is altered; the Changed and Deleted
        ''' events fire after.
        ''' </summary>
        Public Event t_0050RowChanging As t_0050RowChangeEventHandler
        
        ''' <summary>
        ''' RowChanged is raised for adds and edits, and also when AcceptChanges or RejectChanges
        ''' acts on a row; e.Action tells which.
        ''' </summary>
        Public Event t_0050RowChanged As t_0050RowChangeEventHandler
        
        ''' <summary>
        ''' RowDeleting is raised when Delete or Removet_0050Row acts on a row, while the row still
        ''' holds its values.
        ''' </summary>
        Public Event t_0050RowDeleting As t_0050RowChangeEventHandler
        
        ''' <summary>
        ''' RowDeleted follows once the row is marked Deleted or, for a row that was never accepted,
        ''' detached.
        ''' </summary>
        Public Event t_0050RowDeleted As t_0050RowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from this table's Newt_0050Row. A row that belongs to another table,
        ''' or is already added, raises ArgumentException. The key and null checks are the same as
        ''' in the overload below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_0050Row(ByVal row As t_0050Row)
            ' Rows.Add raises RowChanging and RowChanged with the Add action, so typed subscribers
            ' see rows added through either overload.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' This overload builds, fills and adds a row in one call and returns it. Every value-typed
        ''' argument is required, so the nullable non-string columns always receive a value here. A
        ''' String argument passed as Nothing stores DBNull, because an ItemArray element of Nothing
        ''' takes the column default. To leave a non-string column DBNull, use Newt_0050Row, the
        ''' Set…Null methods and the other overload.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_0050Row( _
                    ByVal tin000 As Byte,  _
                    ByVal int000 As Integer,  _
                    ByVal tin001 As Byte,  _
                    ByVal int001 As Integer,  _
                    ByVal int002 As Integer,  _
                    ByVal int003 As Integer,  _
                    ByVal tin010 As Byte,  _
                    ByVal tin011 As Byte,  _
                    ByVal tin012 As Byte,  _
                    ByVal tin013 As Byte,  _
                    ByVal tin014 As Byte,  _
                    ByVal mon010 As Decimal,  _
                    ByVal mon011 As Decimal,  _
                    ByVal mon012 As Decimal,  _
                    ByVal mon013 As Decimal,  _
                    ByVal mon014 As Decimal,  _
                    ByVal mon015 As Decimal,  _
                    ByVal mon016 As Decimal,  _
                    ByVal mon017 As Decimal,  _
                    ByVal mon018 As Decimal,  _
                    ByVal mon019 As Decimal,  _
                    ByVal dat010 As Date,  _
                    ByVal dat011 As Date,  _
                    ByVal dat012 As Date,  _
                    ByVal dat013 As Date,  _
                    ByVal dat014 As Date,  _
                    ByVal sin010 As Short,  _
                    ByVal sin011 As Short,  _
                    ByVal sin012 As Short,  _
                    ByVal sin013 As Short,  _
                    ByVal sin014 As Short,  _
                    ByVal int010 As Integer,  _
                    ByVal int011 As Integer,  _
                    ByVal int012 As Integer,  _
                    ByVal int013 As Integer,  _
                    ByVal int014 As Integer,  _
                    ByVal vch010 As String,  _
                    ByVal vch011 As String,  _
                    ByVal vch012 As String,  _
                    ByVal vch013 As String,  _
                    ByVal vch014 As String,  _
                    ByVal vch015 As String,  _
                    ByVal vch016 As String,  _
                    ByVal vch017 As String,  _
                    ByVal vch018 As String,  _
                    ByVal vch019 As String,  _
                    ByVal vch020 As String,  _
                    ByVal vch021 As String,  _
                    ByVal vch022 As String,  _
                    ByVal vch023 As String,  _
                    ByVal vch024 As String,  _
                    ByVal tex010 As String,  _
                    ByVal tex011 As String,  _
                    ByVal tex012 As String,  _
                    ByVal tex013 As String,  _
                    ByVal tex014 As String,  _
                    ByVal rea010 As Single,  _
                    ByVal rea011 As Single,  _
                    ByVal rea012 As Single,  _
                    ByVal rea013 As Single,  _
                    ByVal rea014 As Single) As t_0050Row
            ' NewRow goes through NewRowFromBuilder, so the row is a t_0050Row from the start. It
            ' stays detached until Rows.Add.
            Dim row_t_0050Row As t_0050Row = CType(Me.NewRow,t_0050Row)
            ' The values are placed by position, so their order must match the column order in
            ' InitClass. Example: mon010 is element 11 and must land in the mon010 column.
            ' Swapping two arguments of the same type would store both values in the wrong columns
            ' without any error.
            Dim columnValuesArray() As Object = New Object() {tin000, int000, tin001, int001, int002, int003, tin010, tin011, tin012, tin013, tin014, mon010, mon011, mon012, mon013, mon014, mon015, mon016, mon017, mon018, mon019, dat010, dat011, dat012, dat013, dat014, sin010, sin011, sin012, sin013, sin014, int010, int011, int012, int013, int014, vch010, vch011, vch012, vch013, vch014, vch015, vch016, vch017, vch018, vch019, vch020, vch021, vch022, vch023, vch024, tex010, tex011, tex012, tex013, tex014, rea010, rea011, rea012, rea013, rea014}
            ' Assigning ItemArray checks each value against its column, so a string longer than
            ' its column's MaxLength is rejected with ArgumentException at this point, and the row
            ' is never added.
            row_t_0050Row.ItemArray = columnValuesArray
            ' Adding checks the key. A duplicate set of tin000, int000, tin001, int001 and int002
            ' raises ConstraintException while constraints are enforced, and the row is not added.
            Me.Rows.Add(row_t_0050Row)
            ' The returned row is the one now in Rows, with RowState Added until AcceptChanges
            ' runs.
            Return row_t_0050Row
        End Function
        
        ''' <summary>
        ''' Rows.Find depends on the primary key that InitClass or the merged schema sets; a table
        ''' without one makes Rows.Find throw MissingPrimaryKeyException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBytin000int000tin001int001int002(ByVal tin000 As Byte, ByVal int000 As Integer, ByVal tin001 As Byte, ByVal int001 As Integer, ByVal int002 As Integer) As t_0050Row
            ' The values must follow the key order tin000, int000, tin001, int001, int002.
            ' Example: a call with 1, 20, 0, 3, 7 returns the row whose tin000 is 1, int000 is 20,
            ' tin001 is 0, int001 is 3 and int002 is 7. When no row matches, the call returns
            ' Nothing.
            Return CType(Me.Rows.Find(New Object() {tin000, int000, tin001, int001, int002}),t_0050Row)
        End Function
        
        ''' <summary>
        ''' The copy has the same columns and key but no rows, since DataTable.Clone copies the
        ''' schema only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_0050DataTable = CType(MyBase.Clone,t_0050DataTable)
            ' InitVars points the copy's column fields at the columns the copy actually holds
            ' after the base copy.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base Clone and Copy create the new table through this method. Returning the
            ' typed class keeps copies typed, so the casts in Clone succeed.
            Return New t_0050DataTable()
        End Function
        
        ''' <summary>
        ''' Each field is looked up by column name. A name missing from Columns leaves its field
        ''' Nothing, and every row property for that column then fails. The names here must match
        ''' those in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' The lookup is by name, so the order of Columns does not matter here, unlike the
            ' ItemArray order that Addt_0050Row depends on.
            Me.columntin000 = MyBase.Columns("tin000")
            Me.columnint000 = MyBase.Columns("int000")
            Me.columntin001 = MyBase.Columns("tin001")
            Me.columnint001 = MyBase.Columns("int001")
            Me.columnint002 = MyBase.Columns("int002")
            Me.columnint003 = MyBase.Columns("int003")
            Me.columntin010 = MyBase.Columns("tin010")
            Me.columntin011 = MyBase.Columns("tin011")
            Me.columntin012 = MyBase.Columns("tin012")
            Me.columntin013 = MyBase.Columns("tin013")
            Me.columntin014 = MyBase.Columns("tin014")
            Me.columnmon010 = MyBase.Columns("mon010")
            Me.columnmon011 = MyBase.Columns("mon011")
            Me.columnmon012 = MyBase.Columns("mon012")
            Me.columnmon013 = MyBase.Columns("mon013")
            Me.columnmon014 = MyBase.Columns("mon014")
            Me.columnmon015 = MyBase.Columns("mon015")
            Me.columnmon016 = MyBase.Columns("mon016")
            Me.columnmon017 = MyBase.Columns("mon017")
            Me.columnmon018 = MyBase.Columns("mon018")
            Me.columnmon019 = MyBase.Columns("mon019")
            Me.columndat010 = MyBase.Columns("dat010")
            Me.columndat011 = MyBase.Columns("dat011")
            Me.columndat012 = MyBase.Columns("dat012")
            Me.columndat013 = MyBase.Columns("dat013")
            Me.columndat014 = MyBase.Columns("dat014")
            Me.columnsin010 = MyBase.Columns("sin010")
            Me.columnsin011 = MyBase.Columns("sin011")
            Me.columnsin012 = MyBase.Columns("sin012")
            Me.columnsin013 = MyBase.Columns("sin013")
            Me.columnsin014 = MyBase.Columns("sin014")
            Me.columnint010 = MyBase.Columns("int010")
            Me.columnint011 = MyBase.Columns("int011")
            Me.columnint012 = MyBase.Columns("int012")
            Me.columnint013 = MyBase.Columns("int013")
            Me.columnint014 = MyBase.Columns("int014")
            Me.columnvch010 = MyBase.Columns("vch010")
            Me.columnvch011 = MyBase.Columns("vch011")
            Me.columnvch012 = MyBase.Columns("vch012")
            Me.columnvch013 = MyBase.Columns("vch013")
            Me.columnvch014 = MyBase.Columns("vch014")
            Me.columnvch015 = MyBase.Columns("vch015")
            Me.columnvch016 = MyBase.Columns("vch016")
            Me.columnvch017 = MyBase.Columns("vch017")
            Me.columnvch018 = MyBase.Columns("vch018")
            Me.columnvch019 = MyBase.Columns("vch019")
            Me.columnvch020 = MyBase.Columns("vch020")
            Me.columnvch021 = MyBase.Columns("vch021")
            Me.columnvch022 = MyBase.Columns("vch022")
            Me.columnvch023 = MyBase.Columns("vch023")
            Me.columnvch024 = MyBase.Columns("vch024")
            Me.columntex010 = MyBase.Columns("tex010")
            Me.columntex011 = MyBase.Columns("tex011")
            Me.columntex012 = MyBase.Columns("tex012")
            Me.columntex013 = MyBase.Columns("tex013")
            Me.columntex014 = MyBase.Columns("tex014")
            Me.columnrea010 = MyBase.Columns("rea010")
            Me.columnrea011 = MyBase.Columns("rea011")
            Me.columnrea012 = MyBase.Columns("rea012")
            Me.columnrea013 = MyBase.Columns("rea013")
            Me.columnrea014 = MyBase.Columns("rea014")
        End Sub
        
        ''' <summary>
        ''' InitClass runs only from the public constructor. It builds all 61 columns in order, then
        ''' the key constraint, then the null and length rules.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' The order in which columns are added fixes the ItemArray positions that Addt_0050Row
            ' fills. tin000 is 0, int003 is 5, tin010 to tin014 are 6 to 10, mon010 to mon019 are
            ' 11 to 20, dat010 to dat014 are 21 to 25, sin010 to sin014 are 26 to 30, int010 to
            ' int014 are 31 to 35, vch010 to vch024 are 36 to 50, tex010 to tex014 are 51 to 55,
            ' and rea010 to rea014 are 56 to 60. Inserting a column in the middle shifts every
            ' later position.
            Me.columntin000 = New Global.System.Data.DataColumn("tin000", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            ' Each DataColumn is created with Nothing as its expression and with
            ' MappingType.Element, so it holds a stored value that is written as a child element
            ' of the row element in XML.
            MyBase.Columns.Add(Me.columntin000)
            Me.columnint000 = New Global.System.Data.DataColumn("int000", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint000)
            Me.columntin001 = New Global.System.Data.DataColumn("tin001", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin001)
            Me.columnint001 = New Global.System.Data.DataColumn("int001", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint001)
            Me.columnint002 = New Global.System.Data.DataColumn("int002", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint002)
            Me.columnint003 = New Global.System.Data.DataColumn("int003", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint003)
            ' From tin010 on, the columns keep the default AllowDBNull of True; only the five key
            ' columns are changed further down.
            Me.columntin010 = New Global.System.Data.DataColumn("tin010", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin010)
            Me.columntin011 = New Global.System.Data.DataColumn("tin011", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin011)
            Me.columntin012 = New Global.System.Data.DataColumn("tin012", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin012)
            Me.columntin013 = New Global.System.Data.DataColumn("tin013", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin013)
            Me.columntin014 = New Global.System.Data.DataColumn("tin014", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin014)
            ' The ten mon columns use Decimal, matching the Decimal parameters of Addt_0050Row and
            ' the Decimal row properties.
            Me.columnmon010 = New Global.System.Data.DataColumn("mon010", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon010)
            Me.columnmon011 = New Global.System.Data.DataColumn("mon011", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon011)
            Me.columnmon012 = New Global.System.Data.DataColumn("mon012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon012)
            Me.columnmon013 = New Global.System.Data.DataColumn("mon013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon013)
            Me.columnmon014 = New Global.System.Data.DataColumn("mon014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon014)
            Me.columnmon015 = New Global.System.Data.DataColumn("mon015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon015)
            Me.columnmon016 = New Global.System.Data.DataColumn("mon016", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon016)
            Me.columnmon017 = New Global.System.Data.DataColumn("mon017", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon017)
            Me.columnmon018 = New Global.System.Data.DataColumn("mon018", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon018)
            Me.columnmon019 = New Global.System.Data.DataColumn("mon019", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmon019)
            ' The dat columns use Date, and the row properties read and write Date values.
            Me.columndat010 = New Global.System.Data.DataColumn("dat010", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat010)
            Me.columndat011 = New Global.System.Data.DataColumn("dat011", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat011)
            Me.columndat012 = New Global.System.Data.DataColumn("dat012", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat012)
            Me.columndat013 = New Global.System.Data.DataColumn("dat013", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat013)
            Me.columndat014 = New Global.System.Data.DataColumn("dat014", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat014)
            Me.columnsin010 = New Global.System.Data.DataColumn("sin010", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin010)
            Me.columnsin011 = New Global.System.Data.DataColumn("sin011", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin011)
            Me.columnsin012 = New Global.System.Data.DataColumn("sin012", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin012)
            Me.columnsin013 = New Global.System.Data.DataColumn("sin013", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin013)
            Me.columnsin014 = New Global.System.Data.DataColumn("sin014", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsin014)
            ' int010 to int014 are added here, well after int000 to int003, which sit at the start
            ' of the table with the key columns.
            Me.columnint010 = New Global.System.Data.DataColumn("int010", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint010)
            Me.columnint011 = New Global.System.Data.DataColumn("int011", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint011)
            Me.columnint012 = New Global.System.Data.DataColumn("int012", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint012)
            Me.columnint013 = New Global.System.Data.DataColumn("int013", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint013)
            Me.columnint014 = New Global.System.Data.DataColumn("int014", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnint014)
            ' The vch columns are created with no length limit; the 255-character limit is applied
            ' after the key constraint, further down.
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
            Me.columnvch015 = New Global.System.Data.DataColumn("vch015", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch015)
            Me.columnvch016 = New Global.System.Data.DataColumn("vch016", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch016)
            Me.columnvch017 = New Global.System.Data.DataColumn("vch017", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch017)
            Me.columnvch018 = New Global.System.Data.DataColumn("vch018", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch018)
            Me.columnvch019 = New Global.System.Data.DataColumn("vch019", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch019)
            Me.columnvch020 = New Global.System.Data.DataColumn("vch020", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch020)
            Me.columnvch021 = New Global.System.Data.DataColumn("vch021", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch021)
            Me.columnvch022 = New Global.System.Data.DataColumn("vch022", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch022)
            Me.columnvch023 = New Global.System.Data.DataColumn("vch023", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch023)
            Me.columnvch024 = New Global.System.Data.DataColumn("vch024", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvch024)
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
            ' The rea columns use Single and fill the last five ItemArray positions.
            Me.columnrea010 = New Global.System.Data.DataColumn("rea010", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea010)
            Me.columnrea011 = New Global.System.Data.DataColumn("rea011", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea011)
            Me.columnrea012 = New Global.System.Data.DataColumn("rea012", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea012)
            Me.columnrea013 = New Global.System.Data.DataColumn("rea013", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea013)
            Me.columnrea014 = New Global.System.Data.DataColumn("rea014", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            ' After this line Columns.Count is 61, matching the length of the ItemArray that
            ' Addt_0050Row builds.
            MyBase.Columns.Add(Me.columnrea014)
            ' The last argument True makes this constraint the primary key. Rows.Find needs that
            ' key, and FindBytin000int000tin001int001int002 relies on it. While constraints are
            ' enforced, a second row with the same five key values raises ConstraintException. The
            ' order of the columns in this array is the order of the Find arguments.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntin000, Me.columnint000, Me.columntin001, Me.columnint001, Me.columnint002}, true))
            ' The five key columns refuse DBNull. Adding a row that leaves any of them unset
            ' raises NoNullAllowedException. int003 is outside the key and stays nullable.
            Me.columntin000.AllowDBNull = false
            Me.columnint000.AllowDBNull = false
            Me.columntin001.AllowDBNull = false
            Me.columnint001.AllowDBNull = false
            Me.columnint002.AllowDBNull = false
            ' For string columns, MaxLength counts characters. Assigning a 256-character string to
            ' any vch column raises ArgumentException; 255 characters are accepted.
            Me.columnvch010.MaxLength = 255
            Me.columnvch011.MaxLength = 255
            Me.columnvch012.MaxLength = 255
            Me.columnvch013.MaxLength = 255
            Me.columnvch014.MaxLength = 255
            Me.columnvch015.MaxLength = 255
            Me.columnvch016.MaxLength = 255
            Me.columnvch017.MaxLength = 255
            Me.columnvch018.MaxLength = 255
            Me.columnvch019.MaxLength = 255
            Me.columnvch020.MaxLength = 255
            Me.columnvch021.MaxLength = 255
            Me.columnvch022.MaxLength = 255
            Me.columnvch023.MaxLength = 255
            Me.columnvch024.MaxLength = 255
            ' The tex columns apply the same character limit with a far larger bound than the vch
            ' columns. A longer string is rejected in the same way.
            Me.columntex010.MaxLength = 536870910
            Me.columntex011.MaxLength = 536870910
            Me.columntex012.MaxLength = 536870910
            Me.columntex013.MaxLength = 536870910
            Me.columntex014.MaxLength = 536870910
        End Sub
        
        ''' <summary>
        ''' Rows created here pass through NewRowFromBuilder, so they are typed from the start.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_0050Row() As t_0050Row
            ' The row stays detached until it is passed to Addt_0050Row. Its key columns hold
            ' DBNull until they are set.
            Return CType(Me.NewRow,t_0050Row)
        End Function
        
        ''' <summary>
        ''' The base table calls this to construct its row objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row in this table is built here as a t_0050Row. This is what lets Item, Find
            ' and the event methods cast rows without checking.
            Return New t_0050Row(builder)
        End Function
        
        ''' <summary>
        ''' GetRowType reports t_0050Row to the base table, matching what NewRowFromBuilder builds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_0050Row)
        End Function
        
        ''' <summary>
        ''' Each of the four On overrides runs the base first, which raises the untyped event, and
        ''' then raises the typed event with the same row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base runs first, so plain DataTable RowChanged handlers see the change before
            ' the typed event. A typed event argument is created only when someone has subscribed.
            MyBase.OnRowChanged(e)
            ' In Visual Basic, t_0050RowChangedEvent is the backing field of the t_0050RowChanged
            ' event; it is Nothing while no handler is attached.
            If (Not (Me.t_0050RowChangedEvent) Is Nothing) Then
                ' The cast always holds, because NewRowFromBuilder builds every row as a
                ' t_0050Row.
                RaiseEvent t_0050RowChanged(Me, New t_0050RowChangeEvent(CType(e.Row,t_0050Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' An exception thrown by a RowChanging handler, typed or not, propagates to the code
            ' that made the change.
            MyBase.OnRowChanging(e)
            If (Not (Me.t_0050RowChangingEvent) Is Nothing) Then
                ' e.Action is passed on unchanged, so a typed handler sees the same Add or Change
                ' action as an untyped one.
                RaiseEvent t_0050RowChanging(Me, New t_0050RowChangeEvent(CType(e.Row,t_0050Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' In a Deleted handler, the row's current values can no longer be read through the
            ' typed properties. Handlers that need them should use the Deleting event instead.
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_0050RowDeletedEvent) Is Nothing) Then
                RaiseEvent t_0050RowDeleted(Me, New t_0050RowChangeEvent(CType(e.Row,t_0050Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The row still holds its values here, before it is marked Deleted.
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_0050RowDeletingEvent) Is Nothing) Then
                ' The typed Deleting event fires after the untyped RowDeleting handlers, so both
                ' see the row before it is marked Deleted.
                RaiseEvent t_0050RowDeleting(Me, New t_0050RowChangeEvent(CType(e.Row,t_0050Row), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike calling Delete on the row, which leaves it in Rows marked Deleted until
        ''' AcceptChanges, this removes the row at once. The Deleting and Deleted events still fire
        ''' on the way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_0050Row(ByVal row As t_0050Row)
            ' Rows.Remove deletes the row and accepts that change at once. The row leaves the
            ' table without a Deleted state for later processing to see.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' This is the XmlSchemaProvider method named on the table's attribute. It describes a
        ''' table serialized on its own, and it registers the same DataSet schema in xs as the
        ''' DataSet provider does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The complex type describes a table serialized on its own: optional inline schema
            ' elements, one diffgram element and two fixed attributes. Like the DataSet provider,
            ' it registers the whole t_0050_DataSet schema, not a schema for this table alone.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway DataSet, not a table, is created, because both the namespace and the
            ' schema come from the DataSet.
            Dim ds As t_0050_DataSet = New t_0050_DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first part of the sequence is any number of elements from the XML Schema
            ' namespace, processed laxly. This is the room left for an inline schema.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 allows the inline schema to be absent.
            any1.MinOccurs = New Decimal(0)
            ' In XmlSchemaParticle, Decimal.MaxValue as MaxOccurs means unbounded.
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates these elements only where a matching schema is known and
            ' skips them otherwise.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' This is followed by exactly one element from the diffgram namespace, which carries
            ' the rows.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The attributes belong to the wrapper type, not to the DataSet schema registered in
            ' xs.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            ' Two fixed attributes record the DataSet namespace and the table type name, so a
            ' reader can tell which typed table the element stands for.
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The fixed value is this class's name as a string literal; renaming the class without
            ' changing this string puts the two out of step.
            attribute2.FixedValue = "t_0050DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' From here on, the schema check repeats the DataSet provider. An equal schema already
            ' in xs is not added again.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' The candidate buffer is cleared before each write, for the same reason
                        ' as in the DataSet provider.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' The byte comparison runs only for candidates whose length equals that of
                        ' this schema.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' This compares until the end of s1 or the first differing byte.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' As in the DataSet provider, the Finally block still closes both
                                ' streams on this return.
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
            ' The schema is registered only when no equal one was found.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_0050Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The table is cached at construction, so each property reads its column from this field
        ''' instead of casting Me.Table on every access. A row keeps the table that created it, so
        ''' the cache does not go stale.
        ''' </summary>
        Private tablet_0050 As t_0050DataTable
        
        ''' <summary>
        ''' Only NewRowFromBuilder calls this, with the builder that the base table supplies.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because only t_0050DataTable creates these rows.
            Me.tablet_0050 = CType(Me.Table,t_0050DataTable)
        End Sub
        
        ''' <summary>
        ''' Each typed property reads and writes the row's current version through the DataRow
        ''' indexer. For a row already in the table, a setter used outside BeginEdit raises the
        ''' table's RowChanging and RowChanged events for that single assignment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin000() As Byte
            Get
                ' The key properties have no DBNull handling, because the column refuses DBNull
                ' once the row is in the table. A detached row from Newt_0050Row still holds
                ' DBNull here, and reading it before setting it raises InvalidCastException
                ' directly.
                Return CType(Me(Me.tablet_0050.tin000Column),Byte)
            End Get
            Set
                ' Changing a key value so that two rows share the same five key values raises
                ' ConstraintException while constraints are enforced.
                Me(Me.tablet_0050.tin000Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The cast unboxes the stored Integer; the rules for nulls and duplicates are the same as
        ''' for tin000.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0050.int000Column),Integer)
            End Get
            Set
                ' The same key rule applies here as for tin000.
                Me(Me.tablet_0050.int000Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' tin001 is the third key column, so its setter is subject to the same duplicate check as
        ''' tin000.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0050.tin001Column),Byte)
            End Get
            Set
                ' Changing tin001 on a row in the table gives it a different key, so a Find with
                ' the old five values no longer returns it.
                Me(Me.tablet_0050.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0050.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0050.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int002() As Integer
            Get
                Return CType(Me(Me.tablet_0050.int002Column),Integer)
            End Get
            Set
                ' This is the last key column; the same duplicate rule applies.
                Me(Me.tablet_0050.int002Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' int003 follows the pattern of every nullable property below: a stored value is returned
        ''' as the typed value, and DBNull becomes StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int003() As Integer
            Get
                Try 
                    ' int003 sits next to the key columns but is not part of the key and may hold
                    ' DBNull. Callers should check Isint003Null before reading.
                    Return CType(Me(Me.tablet_0050.int003Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The cast failure is rethrown as StrongTypingException, with the
                    ' InvalidCastException kept as the inner exception. The message text names the
                    ' table and the column.
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'int003' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Assigning Nothing from Visual Basic passes 0, because an Integer cannot be
                ' Nothing, so the column stores zero; only Setint003Null stores DBNull.
                Me(Me.tablet_0050.int003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin010() As Byte
            Get
                Try 
                    ' The tin columns hold Byte values, from 0 to 255. Reading a DBNull value
                    ' raises StrongTypingException.
                    Return CType(Me(Me.tablet_0050.tin010Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A value outside the Byte range cannot reach this setter, since the parameter is
                ' already a Byte.
                Me(Me.tablet_0050.tin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin011() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.tin011Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tin011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.tin011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin012() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.tin012Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tin012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.tin012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin013() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.tin013Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tin013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.tin013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin014() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.tin014Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tin014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.tin014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon010() As Decimal
            Get
                Try 
                    ' The mon columns hold Decimal values, so amounts keep their exact decimal
                    ' digits. A DBNull value raises StrongTypingException on read.
                    Return CType(Me(Me.tablet_0050.mon010Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Assigning Nothing from Visual Basic passes a zero Decimal, which is stored as an
                ' amount of zero and not as DBNull.
                Me(Me.tablet_0050.mon010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon011() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.mon011Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.mon011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.mon012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.mon012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.mon013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.mon013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.mon014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.mon014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon015() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.mon015Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.mon015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon016() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.mon016Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.mon016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon017() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.mon017Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.mon017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon018() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.mon018Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.mon018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon019() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.mon019Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'mon019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.mon019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat010() As Date
            Get
                Try 
                    ' The dat columns hold Date values. A missing date is DBNull, not a default
                    ' Date, and reading it raises StrongTypingException.
                    Return CType(Me(Me.tablet_0050.dat010Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'dat010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Assigning Nothing from Visual Basic passes the default Date, which is stored as
                ' a real date; only Setdat010Null stores DBNull.
                Me(Me.tablet_0050.dat010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat011() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.dat011Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'dat011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.dat011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat012() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.dat012Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'dat012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.dat012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat013() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.dat013Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'dat013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.dat013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat014() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.dat014Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'dat014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.dat014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin010() As Short
            Get
                Try 
                    ' The sin columns hold Short values, from -32768 to 32767.
                    Return CType(Me(Me.tablet_0050.sin010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'sin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.sin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin011() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.sin011Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'sin011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.sin011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin012() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.sin012Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'sin012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.sin012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin013() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.sin013Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'sin013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.sin013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin014() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.sin014Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'sin014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.sin014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int010() As Integer
            Get
                Try 
                    ' These int columns are nullable and unrelated to the key columns of similar
                    ' names.
                    Return CType(Me(Me.tablet_0050.int010Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'int010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.int010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int011() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.int011Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'int011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.int011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int012() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.int012Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'int012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.int012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int013() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.int013Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'int013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.int013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int014() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.int014Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'int014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.int014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch010() As String
            Get
                Try 
                    ' Converting DBNull to String also fails. A null column therefore raises
                    ' StrongTypingException rather than returning an empty string, so callers
                    ' should check Isvch010Null first.
                    Return CType(Me(Me.tablet_0050.vch010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Strings longer than 255 characters are rejected by the column's MaxLength when
                ' assigned.
                Me(Me.tablet_0050.vch010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch015() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch015Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch016() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch016Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch017() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch017Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch018() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch018Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch019() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch019Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch020() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch020Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch021() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch021Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch022() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch022Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch023() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch023Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch024() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.vch024Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'vch024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.vch024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex010() As String
            Get
                Try 
                    ' This is the same DBNull rule as for the vch columns, with the larger length
                    ' limit set in InitClass.
                    Return CType(Me(Me.tablet_0050.tex010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tex010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.tex010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.tex011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tex011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.tex011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.tex012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tex012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.tex012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.tex013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tex013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.tex013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.tex014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'tex014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.tex014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea010() As Single
            Get
                Try 
                    ' The rea columns hold Single values, so they keep about seven significant
                    ' digits.
                    Return CType(Me(Me.tablet_0050.rea010Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'rea010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A caller passing 16777217 gets 16777216 stored, since that is the nearest Single
                ' value.
                Me(Me.tablet_0050.rea010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea011() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.rea011Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'rea011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.rea011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea012() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.rea012Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'rea012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.rea012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea013() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.rea013Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'rea013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.rea013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea014() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0050.rea014Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0050' にある列 'rea014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0050.rea014Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Is…Null methods read through DataRow.IsNull and never raise StrongTypingException, which
        ''' is why callers test them before reading a nullable property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint003Null() As Boolean
            ' This tests for DBNull without the exception that reading the property would raise.
            Return Me.IsNull(Me.tablet_0050.int003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint003Null()
            ' This stores DBNull. Only nullable columns have such a method, since the five key
            ' columns refuse DBNull.
            Me(Me.tablet_0050.int003Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The same Is and Set pair exists for every nullable column, from int003 down to rea014.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tin010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin010Null()
            ' After this call, reading tin010 raises StrongTypingException until a value is set
            ' again.
            Me(Me.tablet_0050.tin010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tin011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin011Null()
            Me(Me.tablet_0050.tin011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tin012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin012Null()
            Me(Me.tablet_0050.tin012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tin013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin013Null()
            Me(Me.tablet_0050.tin013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tin014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin014Null()
            Me(Me.tablet_0050.tin014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon010Null()
            ' Clearing a mon column stores DBNull, not zero, so Ismon010Null can tell a missing
            ' amount from 0.
            Me(Me.tablet_0050.mon010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon011Null()
            Me(Me.tablet_0050.mon011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon012Null()
            Me(Me.tablet_0050.mon012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon013Null()
            Me(Me.tablet_0050.mon013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon014Null()
            Me(Me.tablet_0050.mon014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon015Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon015Null()
            Me(Me.tablet_0050.mon015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon016Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon016Null()
            Me(Me.tablet_0050.mon016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon017Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon017Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon017Null()
            Me(Me.tablet_0050.mon017Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon018Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon018Null()
            Me(Me.tablet_0050.mon018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon019Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.mon019Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon019Null()
            Me(Me.tablet_0050.mon019Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.dat010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat010Null()
            ' A cleared date reads as DBNull and never as a default Date.
            Me(Me.tablet_0050.dat010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.dat011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat011Null()
            Me(Me.tablet_0050.dat011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.dat012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat012Null()
            Me(Me.tablet_0050.dat012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.dat013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat013Null()
            Me(Me.tablet_0050.dat013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.dat014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat014Null()
            Me(Me.tablet_0050.dat014Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Issin010Null separates a stored 0 from no value, which reading sin010 cannot do, since
        ''' it either returns a Short or throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.sin010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin010Null()
            Me(Me.tablet_0050.sin010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.sin011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin011Null()
            Me(Me.tablet_0050.sin011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.sin012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin012Null()
            Me(Me.tablet_0050.sin012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.sin013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin013Null()
            Me(Me.tablet_0050.sin013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.sin014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin014Null()
            Me(Me.tablet_0050.sin014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.int010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint010Null()
            Me(Me.tablet_0050.int010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.int011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint011Null()
            Me(Me.tablet_0050.int011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.int012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint012Null()
            Me(Me.tablet_0050.int012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.int013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint013Null()
            Me(Me.tablet_0050.int013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.int014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint014Null()
            Me(Me.tablet_0050.int014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch010Null()
            ' A cleared vch column is DBNull. An empty string is a distinct, non-null value.
            Me(Me.tablet_0050.vch010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch011Null()
            Me(Me.tablet_0050.vch011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch012Null()
            Me(Me.tablet_0050.vch012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch013Null()
            Me(Me.tablet_0050.vch013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch014Null()
            Me(Me.tablet_0050.vch014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch015Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch015Null()
            Me(Me.tablet_0050.vch015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch016Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch016Null()
            Me(Me.tablet_0050.vch016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch017Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch017Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch017Null()
            Me(Me.tablet_0050.vch017Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch018Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch018Null()
            Me(Me.tablet_0050.vch018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch019Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch019Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch019Null()
            Me(Me.tablet_0050.vch019Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch020Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch020Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch020Null()
            Me(Me.tablet_0050.vch020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch021Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch021Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch021Null()
            Me(Me.tablet_0050.vch021Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch022Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch022Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch022Null()
            Me(Me.tablet_0050.vch022Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch023Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch023Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch023Null()
            Me(Me.tablet_0050.vch023Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch024Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.vch024Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch024Null()
            Me(Me.tablet_0050.vch024Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex010Null()
            Me(Me.tablet_0050.tex010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex011Null()
            Me(Me.tablet_0050.tex011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex012Null()
            Me(Me.tablet_0050.tex012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex013Null()
            Me(Me.tablet_0050.tex013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.tex014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex014Null()
            Me(Me.tablet_0050.tex014Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A stored 0 or NaN is a value, so this returns False for both; it returns True only for
        ''' DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea010Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea010Null()
            Me(Me.tablet_0050.rea010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea011Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea011Null()
            Me(Me.tablet_0050.rea011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea012Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea012Null()
            Me(Me.tablet_0050.rea012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea013Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea013Null()
            Me(Me.tablet_0050.rea013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea014Null() As Boolean
            Return Me.IsNull(Me.tablet_0050.rea014Column)
        End Function
        
        ''' <summary>
        ''' A Set…Null call is a column assignment, so for a row in the table it raises RowChanging
        ''' and RowChanged like any other setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea014Null()
            Me(Me.tablet_0050.rea014Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_0050RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' This is the row the event refers to, held by reference and not copied.
        ''' </summary>
        Private eventRow As t_0050Row
        
        ''' <summary>
        ''' This is the DataRowAction passed by the table's event, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Only the table's four On methods create this argument, and only when a typed handler is
        ''' attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_0050Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The argument only stores what the table's On methods pass in; it does no checking of
            ' its own.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Row is the same object as e.Row in the untyped event, already cast to t_0050Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_0050Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Action tells handlers why the event fired; for example, a Deleting handler sees Delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
