'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("t_2020_DataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class t_2020_DataSet
    Inherits Global.System.Data.DataSet
    
    Private tablet_2020 As t_2020DataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("t_2020")) Is Nothing) Then
                MyBase.Tables.Add(New t_2020DataTable(ds.Tables("t_2020")))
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
    Public ReadOnly Property t_2020() As t_2020DataTable
        Get
            Return Me.tablet_2020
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
        Dim cln As t_2020_DataSet = CType(MyBase.Clone,t_2020_DataSet)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("t_2020")) Is Nothing) Then
                MyBase.Tables.Add(New t_2020DataTable(ds.Tables("t_2020")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tablet_2020 = CType(MyBase.Tables("t_2020"),t_2020DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_2020) Is Nothing) Then
                Me.tablet_2020.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "t_2020_DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/t_2020_DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_2020 = New t_2020DataTable
        MyBase.Tables.Add(Me.tablet_2020)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializet_2020() As Boolean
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
        Dim ds As t_2020_DataSet = New t_2020_DataSet
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class t_2020DataTable
        Inherits Global.System.Data.TypedTableBase(Of t_2020Row)
        
        Private columntin000 As Global.System.Data.DataColumn
        
        Private columnint000 As Global.System.Data.DataColumn
        
        Private columnint001 As Global.System.Data.DataColumn
        
        Private columnint002 As Global.System.Data.DataColumn
        
        Private columnint003 As Global.System.Data.DataColumn
        
        Private columntin001 As Global.System.Data.DataColumn
        
        Private columntin010 As Global.System.Data.DataColumn
        
        Private columndat010 As Global.System.Data.DataColumn
        
        Private columndat011 As Global.System.Data.DataColumn
        
        Private columndat012 As Global.System.Data.DataColumn
        
        Private columndat013 As Global.System.Data.DataColumn
        
        Private columndat014 As Global.System.Data.DataColumn
        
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
        
        Private columntex010 As Global.System.Data.DataColumn
        
        Private columntex011 As Global.System.Data.DataColumn
        
        Private columntex012 As Global.System.Data.DataColumn
        
        Private columntex013 As Global.System.Data.DataColumn
        
        Private columntex014 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_2020"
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
        Public ReadOnly Property tin001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tin010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntin010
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_2020Row
            Get
                Return CType(Me.Rows(index),t_2020Row)
            End Get
        End Property
        
        Public Event t_2020RowChanging As t_2020RowChangeEventHandler
        
        Public Event t_2020RowChanged As t_2020RowChangeEventHandler
        
        Public Event t_2020RowDeleting As t_2020RowChangeEventHandler
        
        Public Event t_2020RowDeleted As t_2020RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addt_2020Row(ByVal row As t_2020Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addt_2020Row(ByVal tin000 As Byte, ByVal int000 As Integer, ByVal int001 As Integer, ByVal int002 As Integer, ByVal int003 As Integer, ByVal tin001 As Byte, ByVal tin010 As Byte, ByVal dat010 As Date, ByVal dat011 As Date, ByVal dat012 As Date, ByVal dat013 As Date, ByVal dat014 As Date, ByVal vch010 As String, ByVal vch011 As String, ByVal vch012 As String, ByVal vch013 As String, ByVal vch014 As String, ByVal vch015 As String, ByVal vch016 As String, ByVal vch017 As String, ByVal vch018 As String, ByVal vch019 As String, ByVal tex010 As String, ByVal tex011 As String, ByVal tex012 As String, ByVal tex013 As String, ByVal tex014 As String) As t_2020Row
            Dim rowt_2020Row As t_2020Row = CType(Me.NewRow,t_2020Row)
            Dim columnValuesArray() As Object = New Object() {tin000, int000, int001, int002, int003, tin001, tin010, dat010, dat011, dat012, dat013, dat014, vch010, vch011, vch012, vch013, vch014, vch015, vch016, vch017, vch018, vch019, tex010, tex011, tex012, tex013, tex014}
            rowt_2020Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_2020Row)
            Return rowt_2020Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBytin000int000int001(ByVal tin000 As Byte, ByVal int000 As Integer, ByVal int001 As Integer) As t_2020Row
            Return CType(Me.Rows.Find(New Object() {tin000, int000, int001}),t_2020Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_2020DataTable = CType(MyBase.Clone,t_2020DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_2020DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columntin000 = MyBase.Columns("tin000")
            Me.columnint000 = MyBase.Columns("int000")
            Me.columnint001 = MyBase.Columns("int001")
            Me.columnint002 = MyBase.Columns("int002")
            Me.columnint003 = MyBase.Columns("int003")
            Me.columntin001 = MyBase.Columns("tin001")
            Me.columntin010 = MyBase.Columns("tin010")
            Me.columndat010 = MyBase.Columns("dat010")
            Me.columndat011 = MyBase.Columns("dat011")
            Me.columndat012 = MyBase.Columns("dat012")
            Me.columndat013 = MyBase.Columns("dat013")
            Me.columndat014 = MyBase.Columns("dat014")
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
            Me.columntex010 = MyBase.Columns("tex010")
            Me.columntex011 = MyBase.Columns("tex011")
            Me.columntex012 = MyBase.Columns("tex012")
            Me.columntex013 = MyBase.Columns("tex013")
            Me.columntex014 = MyBase.Columns("tex014")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            Me.columntin010 = New Global.System.Data.DataColumn("tin010", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin010)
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntin000, Me.columnint000, Me.columnint001}, true))
            Me.columntin000.AllowDBNull = false
            Me.columnint000.AllowDBNull = false
            Me.columnint001.AllowDBNull = false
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
            Me.columntex010.MaxLength = 536870910
            Me.columntex011.MaxLength = 536870910
            Me.columntex012.MaxLength = 536870910
            Me.columntex013.MaxLength = 536870910
            Me.columntex014.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newt_2020Row() As t_2020Row
            Return CType(Me.NewRow,t_2020Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_2020Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_2020Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.t_2020RowChangedEvent) Is Nothing) Then
                RaiseEvent t_2020RowChanged(Me, New t_2020RowChangeEvent(CType(e.Row,t_2020Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.t_2020RowChangingEvent) Is Nothing) Then
                RaiseEvent t_2020RowChanging(Me, New t_2020RowChangeEvent(CType(e.Row,t_2020Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.t_2020RowDeletedEvent) Is Nothing) Then
                RaiseEvent t_2020RowDeleted(Me, New t_2020RowChangeEvent(CType(e.Row,t_2020Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.t_2020RowDeletingEvent) Is Nothing) Then
                RaiseEvent t_2020RowDeleting(Me, New t_2020RowChangeEvent(CType(e.Row,t_2020Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removet_2020Row(ByVal row As t_2020Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As t_2020_DataSet = New t_2020_DataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "t_2020DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class t_2020Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_2020 As t_2020DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_2020 = CType(Me.Table,t_2020DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin000() As Byte
            Get
                Return CType(Me(Me.tablet_2020.tin000Column),Byte)
            End Get
            Set
                Me(Me.tablet_2020.tin000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int000() As Integer
            Get
                Return CType(Me(Me.tablet_2020.int000Column),Integer)
            End Get
            Set
                Me(Me.tablet_2020.int000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int001() As Integer
            Get
                Return CType(Me(Me.tablet_2020.int001Column),Integer)
            End Get
            Set
                Me(Me.tablet_2020.int001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int002() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.int002Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'int002' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.int002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property int003() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.int003Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'int003' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.int003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin001() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.tin001Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'tin001' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.tin001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tin010() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.tin010Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'tin010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.tin010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat010() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.dat010Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'dat010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.dat010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat011() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.dat011Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'dat011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.dat011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat012() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.dat012Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'dat012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.dat012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat013() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.dat013Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'dat013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.dat013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dat014() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.dat014Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'dat014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.dat014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch015() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch015Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch016() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch016Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch017() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch017Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch018() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch018Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch018' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property vch019() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.vch019Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'vch019' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.vch019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex010() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.tex010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'tex010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.tex010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex011() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.tex011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'tex011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.tex011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex012() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.tex012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'tex012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.tex012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex013() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.tex013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'tex013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.tex013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tex014() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_2020.tex014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_2020' にある列 'tex014' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_2020.tex014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint002Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.int002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint002Null()
            Me(Me.tablet_2020.int002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isint003Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.int003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setint003Null()
            Me(Me.tablet_2020.int003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin001Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.tin001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin001Null()
            Me(Me.tablet_2020.tin001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istin010Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.tin010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settin010Null()
            Me(Me.tablet_2020.tin010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat010Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.dat010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat010Null()
            Me(Me.tablet_2020.dat010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat011Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.dat011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat011Null()
            Me(Me.tablet_2020.dat011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat012Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.dat012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat012Null()
            Me(Me.tablet_2020.dat012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat013Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.dat013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat013Null()
            Me(Me.tablet_2020.dat013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdat014Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.dat014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdat014Null()
            Me(Me.tablet_2020.dat014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch010Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch010Null()
            Me(Me.tablet_2020.vch010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch011Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch011Null()
            Me(Me.tablet_2020.vch011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch012Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch012Null()
            Me(Me.tablet_2020.vch012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch013Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch013Null()
            Me(Me.tablet_2020.vch013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch014Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch014Null()
            Me(Me.tablet_2020.vch014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch015Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch015Null()
            Me(Me.tablet_2020.vch015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch016Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch016Null()
            Me(Me.tablet_2020.vch016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch017Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch017Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch017Null()
            Me(Me.tablet_2020.vch017Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch018Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch018Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch018Null()
            Me(Me.tablet_2020.vch018Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isvch019Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.vch019Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setvch019Null()
            Me(Me.tablet_2020.vch019Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex010Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.tex010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex010Null()
            Me(Me.tablet_2020.tex010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex011Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.tex011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex011Null()
            Me(Me.tablet_2020.tex011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex012Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.tex012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex012Null()
            Me(Me.tablet_2020.tex012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex013Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.tex013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex013Null()
            Me(Me.tablet_2020.tex013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istex014Null() As Boolean
            Return Me.IsNull(Me.tablet_2020.tex014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settex014Null()
            Me(Me.tablet_2020.tex014Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class t_2020RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As t_2020Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As t_2020Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As t_2020Row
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
    
    Public Delegate Sub t_2020RowChangeEventHandler(ByVal sender As Object, ByVal e As t_2020RowChangeEvent)
End Class
