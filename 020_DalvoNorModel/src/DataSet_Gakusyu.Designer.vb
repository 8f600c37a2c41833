'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet_Gakusyu"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet_Gakusyu
    Inherits Global.System.Data.DataSet
    
    Private tableData As DataDataTable
    
    Private tableT372 As T372DataTable
    
    Private tableLock As LockDataTable
    
    Private tableT301 As T301DataTable
    
    Private tableT302 As T302DataTable
    
    Private tableT304 As T304DataTable
    
    Private tableT305 As T305DataTable
    
    Private tableT306 As T306DataTable
    
    Private tableT307 As T307DataTable
    
    Private tableT308 As T308DataTable
    
    Private tableT309 As T309DataTable
    
    Private tableT310 As T310DataTable
    
    Private tableT314 As T314DataTable
    
    Private tableT330 As T330DataTable
    
    Private tableT340 As T340DataTable
    
    Private tableT352 As T352DataTable
    
    Private tableT362 As T362DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            If (Not (ds.Tables("Data")) Is Nothing) Then
                MyBase.Tables.Add(New DataDataTable(ds.Tables("Data")))
            End If
            If (Not (ds.Tables("T372")) Is Nothing) Then
                MyBase.Tables.Add(New T372DataTable(ds.Tables("T372")))
            End If
            If (Not (ds.Tables("Lock")) Is Nothing) Then
                MyBase.Tables.Add(New LockDataTable(ds.Tables("Lock")))
            End If
            If (Not (ds.Tables("T301")) Is Nothing) Then
                MyBase.Tables.Add(New T301DataTable(ds.Tables("T301")))
            End If
            If (Not (ds.Tables("T302")) Is Nothing) Then
                MyBase.Tables.Add(New T302DataTable(ds.Tables("T302")))
            End If
            If (Not (ds.Tables("T304")) Is Nothing) Then
                MyBase.Tables.Add(New T304DataTable(ds.Tables("T304")))
            End If
            If (Not (ds.Tables("T305")) Is Nothing) Then
                MyBase.Tables.Add(New T305DataTable(ds.Tables("T305")))
            End If
            If (Not (ds.Tables("T306")) Is Nothing) Then
                MyBase.Tables.Add(New T306DataTable(ds.Tables("T306")))
            End If
            If (Not (ds.Tables("T307")) Is Nothing) Then
                MyBase.Tables.Add(New T307DataTable(ds.Tables("T307")))
            End If
            If (Not (ds.Tables("T308")) Is Nothing) Then
                MyBase.Tables.Add(New T308DataTable(ds.Tables("T308")))
            End If
            If (Not (ds.Tables("T309")) Is Nothing) Then
                MyBase.Tables.Add(New T309DataTable(ds.Tables("T309")))
            End If
            If (Not (ds.Tables("T310")) Is Nothing) Then
                MyBase.Tables.Add(New T310DataTable(ds.Tables("T310")))
            End If
            If (Not (ds.Tables("T314")) Is Nothing) Then
                MyBase.Tables.Add(New T314DataTable(ds.Tables("T314")))
            End If
            If (Not (ds.Tables("T330")) Is Nothing) Then
                MyBase.Tables.Add(New T330DataTable(ds.Tables("T330")))
            End If
            If (Not (ds.Tables("T340")) Is Nothing) Then
                MyBase.Tables.Add(New T340DataTable(ds.Tables("T340")))
            End If
            If (Not (ds.Tables("T352")) Is Nothing) Then
                MyBase.Tables.Add(New T352DataTable(ds.Tables("T352")))
            End If
            If (Not (ds.Tables("T362")) Is Nothing) Then
                MyBase.Tables.Add(New T362DataTable(ds.Tables("T362")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Data() As DataDataTable
        Get
            Return Me.tableData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T372() As T372DataTable
        Get
            Return Me.tableT372
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Lock() As LockDataTable
        Get
            Return Me.tableLock
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T301() As T301DataTable
        Get
            Return Me.tableT301
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T302() As T302DataTable
        Get
            Return Me.tableT302
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T304() As T304DataTable
        Get
            Return Me.tableT304
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T305() As T305DataTable
        Get
            Return Me.tableT305
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T306() As T306DataTable
        Get
            Return Me.tableT306
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T307() As T307DataTable
        Get
            Return Me.tableT307
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T308() As T308DataTable
        Get
            Return Me.tableT308
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T309() As T309DataTable
        Get
            Return Me.tableT309
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T310() As T310DataTable
        Get
            Return Me.tableT310
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T314() As T314DataTable
        Get
            Return Me.tableT314
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T330() As T330DataTable
        Get
            Return Me.tableT330
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T340() As T340DataTable
        Get
            Return Me.tableT340
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T352() As T352DataTable
        Get
            Return Me.tableT352
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property T362() As T362DataTable
        Get
            Return Me.tableT362
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet_Gakusyu = CType(MyBase.Clone,DataSet_Gakusyu)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Data")) Is Nothing) Then
                MyBase.Tables.Add(New DataDataTable(ds.Tables("Data")))
            End If
            If (Not (ds.Tables("T372")) Is Nothing) Then
                MyBase.Tables.Add(New T372DataTable(ds.Tables("T372")))
            End If
            If (Not (ds.Tables("Lock")) Is Nothing) Then
                MyBase.Tables.Add(New LockDataTable(ds.Tables("Lock")))
            End If
            If (Not (ds.Tables("T301")) Is Nothing) Then
                MyBase.Tables.Add(New T301DataTable(ds.Tables("T301")))
            End If
            If (Not (ds.Tables("T302")) Is Nothing) Then
                MyBase.Tables.Add(New T302DataTable(ds.Tables("T302")))
            End If
            If (Not (ds.Tables("T304")) Is Nothing) Then
                MyBase.Tables.Add(New T304DataTable(ds.Tables("T304")))
            End If
            If (Not (ds.Tables("T305")) Is Nothing) Then
                MyBase.Tables.Add(New T305DataTable(ds.Tables("T305")))
            End If
            If (Not (ds.Tables("T306")) Is Nothing) Then
                MyBase.Tables.Add(New T306DataTable(ds.Tables("T306")))
            End If
            If (Not (ds.Tables("T307")) Is Nothing) Then
                MyBase.Tables.Add(New T307DataTable(ds.Tables("T307")))
            End If
            If (Not (ds.Tables("T308")) Is Nothing) Then
                MyBase.Tables.Add(New T308DataTable(ds.Tables("T308")))
            End If
            If (Not (ds.Tables("T309")) Is Nothing) Then
                MyBase.Tables.Add(New T309DataTable(ds.Tables("T309")))
            End If
            If (Not (ds.Tables("T310")) Is Nothing) Then
                MyBase.Tables.Add(New T310DataTable(ds.Tables("T310")))
            End If
            If (Not (ds.Tables("T314")) Is Nothing) Then
                MyBase.Tables.Add(New T314DataTable(ds.Tables("T314")))
            End If
            If (Not (ds.Tables("T330")) Is Nothing) Then
                MyBase.Tables.Add(New T330DataTable(ds.Tables("T330")))
            End If
            If (Not (ds.Tables("T340")) Is Nothing) Then
                MyBase.Tables.Add(New T340DataTable(ds.Tables("T340")))
            End If
            If (Not (ds.Tables("T352")) Is Nothing) Then
                MyBase.Tables.Add(New T352DataTable(ds.Tables("T352")))
            End If
            If (Not (ds.Tables("T362")) Is Nothing) Then
                MyBase.Tables.Add(New T362DataTable(ds.Tables("T362")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableData = CType(MyBase.Tables("Data"),DataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableData) Is Nothing) Then
                Me.tableData.InitVars
            End If
        End If
        Me.tableT372 = CType(MyBase.Tables("T372"),T372DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT372) Is Nothing) Then
                Me.tableT372.InitVars
            End If
        End If
        Me.tableLock = CType(MyBase.Tables("Lock"),LockDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLock) Is Nothing) Then
                Me.tableLock.InitVars
            End If
        End If
        Me.tableT301 = CType(MyBase.Tables("T301"),T301DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT301) Is Nothing) Then
                Me.tableT301.InitVars
            End If
        End If
        Me.tableT302 = CType(MyBase.Tables("T302"),T302DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT302) Is Nothing) Then
                Me.tableT302.InitVars
            End If
        End If
        Me.tableT304 = CType(MyBase.Tables("T304"),T304DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT304) Is Nothing) Then
                Me.tableT304.InitVars
            End If
        End If
        Me.tableT305 = CType(MyBase.Tables("T305"),T305DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT305) Is Nothing) Then
                Me.tableT305.InitVars
            End If
        End If
        Me.tableT306 = CType(MyBase.Tables("T306"),T306DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT306) Is Nothing) Then
                Me.tableT306.InitVars
            End If
        End If
        Me.tableT307 = CType(MyBase.Tables("T307"),T307DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT307) Is Nothing) Then
                Me.tableT307.InitVars
            End If
        End If
        Me.tableT308 = CType(MyBase.Tables("T308"),T308DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT308) Is Nothing) Then
                Me.tableT308.InitVars
            End If
        End If
        Me.tableT309 = CType(MyBase.Tables("T309"),T309DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT309) Is Nothing) Then
                Me.tableT309.InitVars
            End If
        End If
        Me.tableT310 = CType(MyBase.Tables("T310"),T310DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT310) Is Nothing) Then
                Me.tableT310.InitVars
            End If
        End If
        Me.tableT314 = CType(MyBase.Tables("T314"),T314DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT314) Is Nothing) Then
                Me.tableT314.InitVars
            End If
        End If
        Me.tableT330 = CType(MyBase.Tables("T330"),T330DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT330) Is Nothing) Then
                Me.tableT330.InitVars
            End If
        End If
        Me.tableT340 = CType(MyBase.Tables("T340"),T340DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT340) Is Nothing) Then
                Me.tableT340.InitVars
            End If
        End If
        Me.tableT352 = CType(MyBase.Tables("T352"),T352DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT352) Is Nothing) Then
                Me.tableT352.InitVars
            End If
        End If
        Me.tableT362 = CType(MyBase.Tables("T362"),T362DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT362) Is Nothing) Then
                Me.tableT362.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet_Gakusyu"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet_Gakusyu.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableData = New DataDataTable()
        MyBase.Tables.Add(Me.tableData)
        Me.tableT372 = New T372DataTable()
        MyBase.Tables.Add(Me.tableT372)
        Me.tableLock = New LockDataTable()
        MyBase.Tables.Add(Me.tableLock)
        Me.tableT301 = New T301DataTable()
        MyBase.Tables.Add(Me.tableT301)
        Me.tableT302 = New T302DataTable()
        MyBase.Tables.Add(Me.tableT302)
        Me.tableT304 = New T304DataTable()
        MyBase.Tables.Add(Me.tableT304)
        Me.tableT305 = New T305DataTable()
        MyBase.Tables.Add(Me.tableT305)
        Me.tableT306 = New T306DataTable()
        MyBase.Tables.Add(Me.tableT306)
        Me.tableT307 = New T307DataTable()
        MyBase.Tables.Add(Me.tableT307)
        Me.tableT308 = New T308DataTable()
        MyBase.Tables.Add(Me.tableT308)
        Me.tableT309 = New T309DataTable()
        MyBase.Tables.Add(Me.tableT309)
        Me.tableT310 = New T310DataTable()
        MyBase.Tables.Add(Me.tableT310)
        Me.tableT314 = New T314DataTable()
        MyBase.Tables.Add(Me.tableT314)
        Me.tableT330 = New T330DataTable()
        MyBase.Tables.Add(Me.tableT330)
        Me.tableT340 = New T340DataTable()
        MyBase.Tables.Add(Me.tableT340)
        Me.tableT352 = New T352DataTable()
        MyBase.Tables.Add(Me.tableT352)
        Me.tableT362 = New T362DataTable()
        MyBase.Tables.Add(Me.tableT362)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT372() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLock() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT301() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT302() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT304() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT305() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT306() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT307() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT308() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT309() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT310() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT314() As Boolean
        Return false
    End Function
    
End Class
