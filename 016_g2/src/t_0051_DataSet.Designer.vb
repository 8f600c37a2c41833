'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("t_0051_DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class t_0051_DataSet
    Inherits Global.System.Data.DataSet
    
    Private tablet_0051 As t_0051DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("t_0051")) Is Nothing) Then
                MyBase.Tables.Add(New t_0051DataTable(ds.Tables("t_0051")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_0051() As t_0051DataTable
        Get
            Return Me.tablet_0051
        End Get
    End Property
    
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As t_0051_DataSet = CType(MyBase.Clone,t_0051_DataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("t_0051")) Is Nothing) Then
                MyBase.Tables.Add(New t_0051DataTable(ds.Tables("t_0051")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablet_0051 = CType(MyBase.Tables("t_0051"),t_0051DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_0051) Is Nothing) Then
                Me.tablet_0051.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "t_0051_DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/t_0051_DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_0051 = New t_0051DataTable()
        MyBase.Tables.Add(Me.tablet_0051)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_0051() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As t_0051_DataSet = New t_0051_DataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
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
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub t_0051RowChangeEventHandler(ByVal sender As Object, ByVal e As t_0051RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_0051DataTable
        Inherits Global.System.Data.TypedTableBase(Of t_0051Row)
        
        Private columntin000 As Global.System.Data.DataColumn
        
        Private columnint000 As Global.System.Data.DataColumn
        
        Private columntin001 As Global.System.Data.DataColumn
        
        Private columnint001 As Global.System.Data.DataColumn
        
        Private columnint002 As Global.System.Data.DataColumn
        
        Private columnint003 As Global.System.Data.DataColumn
        
        Private columntin010 As Global.System.Data.DataColumn
        
        Private columntin011 As Global.System.Data.DataColumn
        
        Private columntin012 As Global.System.Data.DataColumn
        
        Private columntin013 As Global.System.Data.DataColumn
        
        Private columntin014 As Global.System.Data.DataColumn
        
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
        
        Private columndat010 As Global.System.Data.DataColumn
        
        Private columndat011 As Global.System.Data.DataColumn
        
        Private columndat012 As Global.System.Data.DataColumn
        
        Private columndat013 As Global.System.Data.DataColumn
        
        Private columndat014 As Global.System.Data.DataColumn
        
        Private columnsin010 As Global.System.Data.DataColumn
        
        Private columnsin011 As Global.System.Data.DataColumn
        
        Private columnsin012 As Global.System.Data.DataColumn
        
        Private columnsin013 As Global.System.Data.DataColumn
        
        Private columnsin014 As Global.System.Data.DataColumn
        
        Private columnint010 As Global.System.Data.DataColumn
        
        Private columnint011 As Global.System.Data.DataColumn
        
        Private columnint012 As Global.System.Data.DataColumn
        
        Private columnint013 As Global.System.Data.DataColumn
        
        Private columnint014 As Global.System.Data.DataColumn
        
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
        
        Private columntex010 As Global.System.Data.DataColumn
        
        Private columntex011 As Global.System.Data.DataColumn
        
        Private columntex012 As Global.System.Data.DataColumn
        
        Private columntex013 As Global.System.Data.DataColumn
        
        Private columntex014 As Global.System.Data.DataColumn
        
        Private columnrea010 As Global.System.Data.DataColumn
        
        Private columnrea011 As Global.System.Data.DataColumn
        
        Private columnrea012 As Global.System.Data.DataColumn
        
        Private columnrea013 As Global.System.Data.DataColumn
        
        Private columnrea014 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_0051"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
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
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_0051Row
            Get
                Return CType(Me.Rows(index),t_0051Row)
            End Get
        End Property
        
        Public Event t_0051RowChanging As t_0051RowChangeEventHandler
        
        Public Event t_0051RowChanged As t_0051RowChangeEventHandler
        
        Public Event t_0051RowDeleting As t_0051RowChangeEventHandler
        
        Public Event t_0051RowDeleted As t_0051RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_0051Row(ByVal row As t_0051Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_0051Row(ByVal tin000 As Byte, ByVal int000 As Integer, ByVal tin001 As Byte, ByVal int001 As Integer, ByVal int002 As Integer, ByVal int003 As Integer, ByVal tin010 As Byte, ByVal tin011 As Byte, ByVal tin012 As Byte, ByVal tin013 As Byte, ByVal tin014 As Byte, ByVal mon010 As Decimal, ByVal mon011 As Decimal, ByVal mon012 As Decimal, ByVal mon013 As Decimal, ByVal mon014 As Decimal, ByVal mon015 As Decimal, ByVal mon016 As Decimal, ByVal mon017 As Decimal, ByVal mon018 As Decimal, ByVal mon019 As Decimal, ByVal dat010 As Date, ByVal dat011 As Date, ByVal dat012 As Date, ByVal dat013 As Date, ByVal dat014 As Date, ByVal sin010 As Short, ByVal sin011 As Short, ByVal sin012 As Short, ByVal sin013 As Short, ByVal sin014 As Short, ByVal int010 As Integer, ByVal int011 As Integer, ByVal int012 As Integer, ByVal int013 As Integer, ByVal int014 As Integer, ByVal vch010 As String, ByVal vch011 As String, ByVal vch012 As String, ByVal vch013 As String, ByVal vch014 As String, ByVal vch015 As String, ByVal vch016 As String, ByVal vch017 As String, ByVal vch018 As String, ByVal vch019 As String, ByVal vch020 As String, ByVal vch021 As String, ByVal vch022 As String, ByVal vch023 As String, ByVal vch024 As String, ByVal tex010 As String, ByVal tex011 As String, ByVal tex012 As String, ByVal tex013 As String, ByVal tex014 As String, ByVal rea010 As Single, ByVal rea011 As Single, ByVal rea012 As Single, ByVal rea013 As Single, ByVal rea014 As Single) As t_0051Row
            Dim row1 As t_0051Row = CType(Me.NewRow,t_0051Row)
            Dim columnValuesArray() As Object = New Object() {tin000, int000, tin001, int001, int002, int003, tin010, tin011, tin012, tin013, tin014, mon010, mon011, mon012, mon013, mon014, mon015, mon016, mon017, mon018, mon019, dat010, dat011, dat012, dat013, dat014, sin010, sin011, sin012, sin013, sin014, int010, int011, int012, int013, int014, vch010, vch011, vch012, vch013, vch014, vch015, vch016, vch017, vch018, vch019, vch020, vch021, vch022, vch023, vch024, tex010, tex011, tex012, tex013, tex014, rea010, rea011, rea012, rea013, rea014}
            row1.ItemArray = columnValuesArray
            Me.Rows.Add(row1)
            Return row1
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBytin000int000tin001int001int002(ByVal tin000 As Byte, ByVal int000 As Integer, ByVal tin001 As Byte, ByVal int001 As Integer, ByVal int002 As Integer) As t_0051Row
            Return CType(Me.Rows.Find(New Object() {tin000, int000, tin001, int001, int002}),t_0051Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_0051DataTable = CType(MyBase.Clone,t_0051DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_0051DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columntin000 = New Global.System.Data.DataColumn("tin000", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnrea010 = New Global.System.Data.DataColumn("rea010", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea010)
            Me.columnrea011 = New Global.System.Data.DataColumn("rea011", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea011)
            Me.columnrea012 = New Global.System.Data.DataColumn("rea012", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea012)
            Me.columnrea013 = New Global.System.Data.DataColumn("rea013", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea013)
            Me.columnrea014 = New Global.System.Data.DataColumn("rea014", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrea014)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntin000, Me.columnint000, Me.columntin001, Me.columnint001, Me.columnint002}, true))
            Me.columntin000.AllowDBNull = false
            Me.columnint000.AllowDBNull = false
            Me.columntin001.AllowDBNull = false
            Me.columnint001.AllowDBNull = false
            Me.columnint002.AllowDBNull = false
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
            Me.columntex010.MaxLength = 536870910
            Me.columntex011.MaxLength = 536870910
            Me.columntex012.MaxLength = 536870910
            Me.columntex013.MaxLength = 536870910
            Me.columntex014.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_0051Row() As t_0051Row
            Return CType(Me.NewRow,t_0051Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_0051Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_0051Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.t_0051RowChangedEvent) Is Nothing) Then
                RaiseEvent t_0051RowChanged(Me, New t_0051RowChangeEvent(CType(e.Row,t_0051Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.t_0051RowChangingEvent) Is Nothing) Then
                RaiseEvent t_0051RowChanging(Me, New t_0051RowChangeEvent(CType(e.Row,t_0051Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_0051RowDeletedEvent) Is Nothing) Then
                RaiseEvent t_0051RowDeleted(Me, New t_0051RowChangeEvent(CType(e.Row,t_0051Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_0051RowDeletingEvent) Is Nothing) Then
                RaiseEvent t_0051RowDeleting(Me, New t_0051RowChangeEvent(CType(e.Row,t_0051Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_0051Row(ByVal row As t_0051Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As t_0051_DataSet = New t_0051_DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "t_0051DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_0051Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_0051 As t_0051DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_0051 = CType(Me.Table,t_0051DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_0051.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_0051.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_0051.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_0051.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin001() As Byte
            Get
                Return CType(Me(Me.tablet_0051.tin001Column),Byte)
            End Get
            Set
                Me(Me.tablet_0051.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_0051.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_0051.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int002() As Integer
            Get
                Return CType(Me(Me.tablet_0051.int002Column),Integer)
            End Get
            Set
                Me(Me.tablet_0051.int002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int003() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.int003Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'int003' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.int003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin010() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tin010Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin011() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tin011Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin012() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tin012Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin013() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tin013Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin014() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tin014Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tin014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tin014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon010() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon010Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon011() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon011Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon015() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon015Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon016() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon016Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon017() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon017Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon018() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon018Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mon019() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.mon019Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'mon019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.mon019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat010() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.dat010Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat011() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.dat011Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat012() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.dat012Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat013() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.dat013Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat014() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.dat014Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'dat014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.dat014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin010() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.sin010Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin011() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.sin011Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin012() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.sin012Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin013() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.sin013Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sin014() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.sin014Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'sin014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.sin014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int010() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.int010Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'int010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.int010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int011() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.int011Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'int011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.int011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int012() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.int012Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'int012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.int012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int013() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.int013Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'int013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.int013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int014() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.int014Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'int014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.int014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch015() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch015Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch016() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch016Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch017() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch017Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch018() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch018Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch019() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch019Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch020() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch020Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch021() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch021Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch022() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch022Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch023() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch023Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch024() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.vch024Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'vch024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.vch024Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tex010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tex010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tex010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tex011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tex011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tex011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tex012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tex012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tex012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tex013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tex013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tex013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.tex014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'tex014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.tex014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea010() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.rea010Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'rea010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.rea010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea011() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.rea011Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'rea011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.rea011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea012() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.rea012Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'rea012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.rea012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea013() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.rea013Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'rea013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.rea013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rea014() As Single
            Get
                Try 
                    Return CType(Me(Me.tablet_0051.rea014Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_0051' にある列 'rea014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_0051.rea014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint003Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.int003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint003Null()
            Me(Me.tablet_0051.int003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin010Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tin010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin010Null()
            Me(Me.tablet_0051.tin010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin011Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tin011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin011Null()
            Me(Me.tablet_0051.tin011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin012Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tin012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin012Null()
            Me(Me.tablet_0051.tin012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin013Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tin013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin013Null()
            Me(Me.tablet_0051.tin013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin014Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tin014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin014Null()
            Me(Me.tablet_0051.tin014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon010Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon010Null()
            Me(Me.tablet_0051.mon010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon011Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon011Null()
            Me(Me.tablet_0051.mon011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon012Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon012Null()
            Me(Me.tablet_0051.mon012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon013Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon013Null()
            Me(Me.tablet_0051.mon013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon014Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon014Null()
            Me(Me.tablet_0051.mon014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon015Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon015Null()
            Me(Me.tablet_0051.mon015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon016Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon016Null()
            Me(Me.tablet_0051.mon016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon017Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon017Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon017Null()
            Me(Me.tablet_0051.mon017Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon018Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon018Null()
            Me(Me.tablet_0051.mon018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismon019Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.mon019Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmon019Null()
            Me(Me.tablet_0051.mon019Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat010Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.dat010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat010Null()
            Me(Me.tablet_0051.dat010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat011Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.dat011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat011Null()
            Me(Me.tablet_0051.dat011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat012Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.dat012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat012Null()
            Me(Me.tablet_0051.dat012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat013Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.dat013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat013Null()
            Me(Me.tablet_0051.dat013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat014Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.dat014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat014Null()
            Me(Me.tablet_0051.dat014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin010Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.sin010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin010Null()
            Me(Me.tablet_0051.sin010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin011Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.sin011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin011Null()
            Me(Me.tablet_0051.sin011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin012Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.sin012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin012Null()
            Me(Me.tablet_0051.sin012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin013Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.sin013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin013Null()
            Me(Me.tablet_0051.sin013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issin014Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.sin014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsin014Null()
            Me(Me.tablet_0051.sin014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint010Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.int010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint010Null()
            Me(Me.tablet_0051.int010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint011Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.int011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint011Null()
            Me(Me.tablet_0051.int011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint012Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.int012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint012Null()
            Me(Me.tablet_0051.int012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint013Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.int013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint013Null()
            Me(Me.tablet_0051.int013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint014Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.int014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint014Null()
            Me(Me.tablet_0051.int014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch010Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch010Null()
            Me(Me.tablet_0051.vch010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch011Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch011Null()
            Me(Me.tablet_0051.vch011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch012Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch012Null()
            Me(Me.tablet_0051.vch012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch013Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch013Null()
            Me(Me.tablet_0051.vch013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch014Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch014Null()
            Me(Me.tablet_0051.vch014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch015Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch015Null()
            Me(Me.tablet_0051.vch015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch016Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch016Null()
            Me(Me.tablet_0051.vch016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch017Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch017Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch017Null()
            Me(Me.tablet_0051.vch017Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch018Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch018Null()
            Me(Me.tablet_0051.vch018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch019Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch019Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch019Null()
            Me(Me.tablet_0051.vch019Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch020Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch020Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch020Null()
            Me(Me.tablet_0051.vch020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch021Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch021Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch021Null()
            Me(Me.tablet_0051.vch021Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch022Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch022Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch022Null()
            Me(Me.tablet_0051.vch022Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch023Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch023Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch023Null()
            Me(Me.tablet_0051.vch023Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch024Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.vch024Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch024Null()
            Me(Me.tablet_0051.vch024Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex010Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tex010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex010Null()
            Me(Me.tablet_0051.tex010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex011Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tex011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex011Null()
            Me(Me.tablet_0051.tex011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex012Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tex012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex012Null()
            Me(Me.tablet_0051.tex012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex013Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tex013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex013Null()
            Me(Me.tablet_0051.tex013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex014Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.tex014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex014Null()
            Me(Me.tablet_0051.tex014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea010Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.rea010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea010Null()
            Me(Me.tablet_0051.rea010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea011Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.rea011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea011Null()
            Me(Me.tablet_0051.rea011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea012Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.rea012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea012Null()
            Me(Me.tablet_0051.rea012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea013Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.rea013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea013Null()
            Me(Me.tablet_0051.rea013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrea014Null() As Boolean
            Return Me.IsNull(Me.tablet_0051.rea014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrea014Null()
            Me(Me.tablet_0051.rea014Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_0051RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As t_0051Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_0051Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_0051Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
