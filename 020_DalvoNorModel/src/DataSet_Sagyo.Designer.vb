Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet_Sagyo"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Private tableData As DataDataTable
    
    Private tableLock As LockDataTable
    
    Private tableU000 As U000DataTable
    
    Private tableU010 As U010DataTable
    
    Private tableU014 As U014DataTable
    
    Private tableU020 As U020DataTable
    
    Private tableU024 As U024DataTable
    
    Private tableU030 As U030DataTable
    
    Private tableU031 As U031DataTable
    
    Private tableU040 As U040DataTable
    
    Private tableU041 As U041DataTable
    
    Private tableU042 As U042DataTable
    
    Private tableU043 As U043DataTable
    
    Private tableU090 As U090DataTable
    
    Private tableU180 As U180DataTable
    
    Private tableU181 As U181DataTable
    
    Private tableU182 As U182DataTable
    
    Private tableU184 As U184DataTable
    
    Private tableU280 As U280DataTable
    
    Private tableU281 As U281DataTable
    
    Private tableU282 As U282DataTable
    
    Private tableU284 As U284DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
            If (Not (ds.Tables("Lock")) Is Nothing) Then
                MyBase.Tables.Add(New LockDataTable(ds.Tables("Lock")))
            End If
            If (Not (ds.Tables("U000")) Is Nothing) Then
                MyBase.Tables.Add(New U000DataTable(ds.Tables("U000")))
            End If
            If (Not (ds.Tables("U010")) Is Nothing) Then
                MyBase.Tables.Add(New U010DataTable(ds.Tables("U010")))
            End If
            If (Not (ds.Tables("U014")) Is Nothing) Then
                MyBase.Tables.Add(New U014DataTable(ds.Tables("U014")))
            End If
            If (Not (ds.Tables("U020")) Is Nothing) Then
                MyBase.Tables.Add(New U020DataTable(ds.Tables("U020")))
            End If
            If (Not (ds.Tables("U024")) Is Nothing) Then
                MyBase.Tables.Add(New U024DataTable(ds.Tables("U024")))
            End If
            If (Not (ds.Tables("U030")) Is Nothing) Then
                MyBase.Tables.Add(New U030DataTable(ds.Tables("U030")))
            End If
            If (Not (ds.Tables("U031")) Is Nothing) Then
                MyBase.Tables.Add(New U031DataTable(ds.Tables("U031")))
            End If
            If (Not (ds.Tables("U040")) Is Nothing) Then
                MyBase.Tables.Add(New U040DataTable(ds.Tables("U040")))
            End If
            If (Not (ds.Tables("U041")) Is Nothing) Then
                MyBase.Tables.Add(New U041DataTable(ds.Tables("U041")))
            End If
            If (Not (ds.Tables("U042")) Is Nothing) Then
                MyBase.Tables.Add(New U042DataTable(ds.Tables("U042")))
            End If
            If (Not (ds.Tables("U043")) Is Nothing) Then
                MyBase.Tables.Add(New U043DataTable(ds.Tables("U043")))
            End If
            If (Not (ds.Tables("U090")) Is Nothing) Then
                MyBase.Tables.Add(New U090DataTable(ds.Tables("U090")))
            End If
            If (Not (ds.Tables("U180")) Is Nothing) Then
                MyBase.Tables.Add(New U180DataTable(ds.Tables("U180")))
            End If
            If (Not (ds.Tables("U181")) Is Nothing) Then
                MyBase.Tables.Add(New U181DataTable(ds.Tables("U181")))
            End If
            If (Not (ds.Tables("U182")) Is Nothing) Then
                MyBase.Tables.Add(New U182DataTable(ds.Tables("U182")))
            End If
            If (Not (ds.Tables("U184")) Is Nothing) Then
                MyBase.Tables.Add(New U184DataTable(ds.Tables("U184")))
            End If
            If (Not (ds.Tables("U280")) Is Nothing) Then
                MyBase.Tables.Add(New U280DataTable(ds.Tables("U280")))
            End If
            If (Not (ds.Tables("U281")) Is Nothing) Then
                MyBase.Tables.Add(New U281DataTable(ds.Tables("U281")))
            End If
            If (Not (ds.Tables("U282")) Is Nothing) Then
                MyBase.Tables.Add(New U282DataTable(ds.Tables("U282")))
            End If
            If (Not (ds.Tables("U284")) Is Nothing) Then
                MyBase.Tables.Add(New U284DataTable(ds.Tables("U284")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Data() As DataDataTable
        Get
            Return Me.tableData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Lock() As LockDataTable
        Get
            Return Me.tableLock
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U000() As U000DataTable
        Get
            Return Me.tableU000
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U010() As U010DataTable
        Get
            Return Me.tableU010
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U014() As U014DataTable
        Get
            Return Me.tableU014
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U020() As U020DataTable
        Get
            Return Me.tableU020
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U024() As U024DataTable
        Get
            Return Me.tableU024
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U030() As U030DataTable
        Get
            Return Me.tableU030
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U031() As U031DataTable
        Get
            Return Me.tableU031
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U040() As U040DataTable
        Get
            Return Me.tableU040
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U041() As U041DataTable
        Get
            Return Me.tableU041
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U042() As U042DataTable
        Get
            Return Me.tableU042
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U043() As U043DataTable
        Get
            Return Me.tableU043
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U090() As U090DataTable
        Get
            Return Me.tableU090
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U180() As U180DataTable
        Get
            Return Me.tableU180
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U181() As U181DataTable
        Get
            Return Me.tableU181
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U182() As U182DataTable
        Get
            Return Me.tableU182
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U184() As U184DataTable
        Get
            Return Me.tableU184
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U280() As U280DataTable
        Get
            Return Me.tableU280
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U281() As U281DataTable
        Get
            Return Me.tableU281
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U282() As U282DataTable
        Get
            Return Me.tableU282
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property U284() As U284DataTable
        Get
            Return Me.tableU284
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet_Sagyo = CType(MyBase.Clone,DataSet_Sagyo)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Data")) Is Nothing) Then
                MyBase.Tables.Add(New DataDataTable(ds.Tables("Data")))
            End If
            If (Not (ds.Tables("Lock")) Is Nothing) Then
                MyBase.Tables.Add(New LockDataTable(ds.Tables("Lock")))
            End If
            If (Not (ds.Tables("U000")) Is Nothing) Then
                MyBase.Tables.Add(New U000DataTable(ds.Tables("U000")))
            End If
            If (Not (ds.Tables("U010")) Is Nothing) Then
                MyBase.Tables.Add(New U010DataTable(ds.Tables("U010")))
            End If
            If (Not (ds.Tables("U014")) Is Nothing) Then
                MyBase.Tables.Add(New U014DataTable(ds.Tables("U014")))
            End If
            If (Not (ds.Tables("U020")) Is Nothing) Then
                MyBase.Tables.Add(New U020DataTable(ds.Tables("U020")))
            End If
            If (Not (ds.Tables("U024")) Is Nothing) Then
                MyBase.Tables.Add(New U024DataTable(ds.Tables("U024")))
            End If
            If (Not (ds.Tables("U030")) Is Nothing) Then
                MyBase.Tables.Add(New U030DataTable(ds.Tables("U030")))
            End If
            If (Not (ds.Tables("U031")) Is Nothing) Then
                MyBase.Tables.Add(New U031DataTable(ds.Tables("U031")))
            End If
            If (Not (ds.Tables("U040")) Is Nothing) Then
                MyBase.Tables.Add(New U040DataTable(ds.Tables("U040")))
            End If
            If (Not (ds.Tables("U041")) Is Nothing) Then
                MyBase.Tables.Add(New U041DataTable(ds.Tables("U041")))
            End If
            If (Not (ds.Tables("U042")) Is Nothing) Then
                MyBase.Tables.Add(New U042DataTable(ds.Tables("U042")))
            End If
            If (Not (ds.Tables("U043")) Is Nothing) Then
                MyBase.Tables.Add(New U043DataTable(ds.Tables("U043")))
            End If
            If (Not (ds.Tables("U090")) Is Nothing) Then
                MyBase.Tables.Add(New U090DataTable(ds.Tables("U090")))
            End If
            If (Not (ds.Tables("U180")) Is Nothing) Then
                MyBase.Tables.Add(New U180DataTable(ds.Tables("U180")))
            End If
            If (Not (ds.Tables("U181")) Is Nothing) Then
                MyBase.Tables.Add(New U181DataTable(ds.Tables("U181")))
            End If
            If (Not (ds.Tables("U182")) Is Nothing) Then
                MyBase.Tables.Add(New U182DataTable(ds.Tables("U182")))
            End If
            If (Not (ds.Tables("U184")) Is Nothing) Then
                MyBase.Tables.Add(New U184DataTable(ds.Tables("U184")))
            End If
            If (Not (ds.Tables("U280")) Is Nothing) Then
                MyBase.Tables.Add(New U280DataTable(ds.Tables("U280")))
            End If
            If (Not (ds.Tables("U281")) Is Nothing) Then
                MyBase.Tables.Add(New U281DataTable(ds.Tables("U281")))
            End If
            If (Not (ds.Tables("U282")) Is Nothing) Then
                MyBase.Tables.Add(New U282DataTable(ds.Tables("U282")))
            End If
            If (Not (ds.Tables("U284")) Is Nothing) Then
                MyBase.Tables.Add(New U284DataTable(ds.Tables("U284")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableData = CType(MyBase.Tables("Data"),DataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableData) Is Nothing) Then
                Me.tableData.InitVars
            End If
        End If
        Me.tableLock = CType(MyBase.Tables("Lock"),LockDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLock) Is Nothing) Then
                Me.tableLock.InitVars
            End If
        End If
        Me.tableU000 = CType(MyBase.Tables("U000"),U000DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU000) Is Nothing) Then
                Me.tableU000.InitVars
            End If
        End If
        Me.tableU010 = CType(MyBase.Tables("U010"),U010DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU010) Is Nothing) Then
                Me.tableU010.InitVars
            End If
        End If
        Me.tableU014 = CType(MyBase.Tables("U014"),U014DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU014) Is Nothing) Then
                Me.tableU014.InitVars
            End If
        End If
        Me.tableU020 = CType(MyBase.Tables("U020"),U020DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU020) Is Nothing) Then
                Me.tableU020.InitVars
            End If
        End If
        Me.tableU024 = CType(MyBase.Tables("U024"),U024DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU024) Is Nothing) Then
                Me.tableU024.InitVars
            End If
        End If
        Me.tableU030 = CType(MyBase.Tables("U030"),U030DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU030) Is Nothing) Then
                Me.tableU030.InitVars
            End If
        End If
        Me.tableU031 = CType(MyBase.Tables("U031"),U031DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU031) Is Nothing) Then
                Me.tableU031.InitVars
            End If
        End If
        Me.tableU040 = CType(MyBase.Tables("U040"),U040DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU040) Is Nothing) Then
                Me.tableU040.InitVars
            End If
        End If
        Me.tableU041 = CType(MyBase.Tables("U041"),U041DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU041) Is Nothing) Then
                Me.tableU041.InitVars
            End If
        End If
        Me.tableU042 = CType(MyBase.Tables("U042"),U042DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU042) Is Nothing) Then
                Me.tableU042.InitVars
            End If
        End If
        Me.tableU043 = CType(MyBase.Tables("U043"),U043DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU043) Is Nothing) Then
                Me.tableU043.InitVars
            End If
        End If
        Me.tableU090 = CType(MyBase.Tables("U090"),U090DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU090) Is Nothing) Then
                Me.tableU090.InitVars
            End If
        End If
        Me.tableU180 = CType(MyBase.Tables("U180"),U180DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU180) Is Nothing) Then
                Me.tableU180.InitVars
            End If
        End If
        Me.tableU181 = CType(MyBase.Tables("U181"),U181DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU181) Is Nothing) Then
                Me.tableU181.InitVars
            End If
        End If
        Me.tableU182 = CType(MyBase.Tables("U182"),U182DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU182) Is Nothing) Then
                Me.tableU182.InitVars
            End If
        End If
        Me.tableU184 = CType(MyBase.Tables("U184"),U184DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU184) Is Nothing) Then
                Me.tableU184.InitVars
            End If
        End If
        Me.tableU280 = CType(MyBase.Tables("U280"),U280DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU280) Is Nothing) Then
                Me.tableU280.InitVars
            End If
        End If
        Me.tableU281 = CType(MyBase.Tables("U281"),U281DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU281) Is Nothing) Then
                Me.tableU281.InitVars
            End If
        End If
        Me.tableU282 = CType(MyBase.Tables("U282"),U282DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU282) Is Nothing) Then
                Me.tableU282.InitVars
            End If
        End If
        Me.tableU284 = CType(MyBase.Tables("U284"),U284DataTable)
        If (initTable = true) Then
            If (Not (Me.tableU284) Is Nothing) Then
                Me.tableU284.InitVars
            End If
        End If
    End Sub
    
End Class
