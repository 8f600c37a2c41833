Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T000DataTable
        Inherits Global.System.Data.TypedTableBase(Of T000Row)
        
        Private columnB000 As Global.System.Data.DataColumn
        
        Private columnL000 As Global.System.Data.DataColumn
        
        Private columnL001 As Global.System.Data.DataColumn
        
        Private columnL002 As Global.System.Data.DataColumn
        
        Private columnL004 As Global.System.Data.DataColumn
        
        Private columnL003 As Global.System.Data.DataColumn
        
        Private columnL005 As Global.System.Data.DataColumn
        
        Private columnL006 As Global.System.Data.DataColumn
        
        Private columnL007 As Global.System.Data.DataColumn
        
        Private columnL008 As Global.System.Data.DataColumn
        
        Private columnI000 As Global.System.Data.DataColumn
        
        Private columnI001 As Global.System.Data.DataColumn
        
        Private columnI006 As Global.System.Data.DataColumn
        
        Private columnI010 As Global.System.Data.DataColumn
        
        Private columnI011 As Global.System.Data.DataColumn
        
        Private columnL010 As Global.System.Data.DataColumn
        
        Private columnM900 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T000RowChanging As T000RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T000RowChanged As T000RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T000RowDeleting As T000RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T000RowDeleted As T000RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT000Row(ByVal row As T000Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT000Row( _
                    ByVal B000 As Byte,  _
                    ByVal L000 As Integer,  _
                    ByVal L001 As Integer,  _
                    ByVal L002 As Integer,  _
                    ByVal L004 As Integer,  _
                    ByVal L003 As Integer,  _
                    ByVal L005 As Integer,  _
                    ByVal L006 As Integer,  _
                    ByVal L007 As Integer,  _
                    ByVal L008 As Integer,  _
                    ByVal I000 As Short,  _
                    ByVal I001 As Short,  _
                    ByVal I006 As Short,  _
                    ByVal I010 As Short,  _
                    ByVal I011 As Short,  _
                    ByVal L010 As Integer,  _
                    ByVal M900 As String) As T000Row
            Dim rowT000Row As T000Row = CType(Me.NewRow,T000Row)
            Dim columnValuesArray() As Object = New Object() {B000, L000, L001, L002, L004, L003, L005, L006, L007, L008, I000, I001, I006, I010, I011, L010, M900}
            rowT000Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT000Row)
            Return rowT000Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000L001L002(ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer) As T000Row
            Return CType(Me.Rows.Find(New Object() {L000, L001, L002}),T000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T000DataTable = CType(MyBase.Clone,T000DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T000DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000 = MyBase.Columns("B000")
            Me.columnL000 = MyBase.Columns("L000")
            Me.columnL001 = MyBase.Columns("L001")
            Me.columnL002 = MyBase.Columns("L002")
            Me.columnL004 = MyBase.Columns("L004")
            Me.columnL003 = MyBase.Columns("L003")
            Me.columnL005 = MyBase.Columns("L005")
            Me.columnL006 = MyBase.Columns("L006")
            Me.columnL007 = MyBase.Columns("L007")
            Me.columnL008 = MyBase.Columns("L008")
            Me.columnI000 = MyBase.Columns("I000")
            Me.columnI001 = MyBase.Columns("I001")
            Me.columnI006 = MyBase.Columns("I006")
            Me.columnI010 = MyBase.Columns("I010")
            Me.columnI011 = MyBase.Columns("I011")
            Me.columnL010 = MyBase.Columns("L010")
            Me.columnM900 = MyBase.Columns("M900")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000 = New Global.System.Data.DataColumn("B000", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000)
            Me.columnL000 = New Global.System.Data.DataColumn("L000", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000)
            Me.columnL001 = New Global.System.Data.DataColumn("L001", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001)
            Me.columnL002 = New Global.System.Data.DataColumn("L002", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL002)
            Me.columnL004 = New Global.System.Data.DataColumn("L004", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL004)
            Me.columnL003 = New Global.System.Data.DataColumn("L003", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003)
            Me.columnL005 = New Global.System.Data.DataColumn("L005", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL005)
            Me.columnL006 = New Global.System.Data.DataColumn("L006", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL006)
            Me.columnL007 = New Global.System.Data.DataColumn("L007", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL007)
            Me.columnL008 = New Global.System.Data.DataColumn("L008", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL008)
            Me.columnI000 = New Global.System.Data.DataColumn("I000", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000)
            Me.columnI001 = New Global.System.Data.DataColumn("I001", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI001)
            Me.columnI006 = New Global.System.Data.DataColumn("I006", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI006)
            Me.columnI010 = New Global.System.Data.DataColumn("I010", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010)
            Me.columnI011 = New Global.System.Data.DataColumn("I011", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011)
            Me.columnL010 = New Global.System.Data.DataColumn("L010", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010)
            Me.columnM900 = New Global.System.Data.DataColumn("M900", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000, Me.columnL001, Me.columnL002}, true))
            Me.columnL000.AllowDBNull = false
            Me.columnL001.AllowDBNull = false
            Me.columnL002.AllowDBNull = false
            Me.columnM900.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT000Row() As T000Row
            Return CType(Me.NewRow,T000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T000Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T000Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T000RowChangedEvent) Is Nothing) Then
                RaiseEvent T000RowChanged(Me, New T000RowChangeEvent(CType(e.Row,T000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T000RowChangingEvent) Is Nothing) Then
                RaiseEvent T000RowChanging(Me, New T000RowChangeEvent(CType(e.Row,T000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T000RowDeletedEvent) Is Nothing) Then
                RaiseEvent T000RowDeleted(Me, New T000RowChangeEvent(CType(e.Row,T000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T000RowDeletingEvent) Is Nothing) Then
                RaiseEvent T000RowDeleting(Me, New T000RowChangeEvent(CType(e.Row,T000Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT000Row(ByVal row As T000Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_GI = New DataSet_GI()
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
            attribute2.FixedValue = "T000DataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class T030DataTable
        Inherits Global.System.Data.TypedTableBase(Of T030Row)
        
        Private columnB000 As Global.System.Data.DataColumn
        
        Private columnL000 As Global.System.Data.DataColumn
        
        Private columnL001 As Global.System.Data.DataColumn
        
        Private columnA008 As Global.System.Data.DataColumn
        
        Private columnI000 As Global.System.Data.DataColumn
        
        Private columnA010 As Global.System.Data.DataColumn
        
        Private columnA011 As Global.System.Data.DataColumn
        
        Private columnA012 As Global.System.Data.DataColumn
        
        Private columnA013 As Global.System.Data.DataColumn
        
        Private columnA015 As Global.System.Data.DataColumn
        
        Private columnA016 As Global.System.Data.DataColumn
        
        Private columnA017 As Global.System.Data.DataColumn
        
        Private columnA020 As Global.System.Data.DataColumn
        
        Private columnA021 As Global.System.Data.DataColumn
        
        Private columnA022 As Global.System.Data.DataColumn
        
        Private columnA023 As Global.System.Data.DataColumn
        
        Private columnA024 As Global.System.Data.DataColumn
        
        Private columnA025 As Global.System.Data.DataColumn
        
        Private columnA026 As Global.System.Data.DataColumn
        
        Private columnA027 As Global.System.Data.DataColumn
        
        Private columnA028 As Global.System.Data.DataColumn
        
        Private columnA029 As Global.System.Data.DataColumn
        
        Private columnA030 As Global.System.Data.DataColumn
        
        Private columnA031 As Global.System.Data.DataColumn
        
        Private columnA032 As Global.System.Data.DataColumn
        
        Private columnA033 As Global.System.Data.DataColumn
        
        Private columnA034 As Global.System.Data.DataColumn
        
        Private columnA035 As Global.System.Data.DataColumn
        
        Private columnC010 As Global.System.Data.DataColumn
        
        Private columnC011 As Global.System.Data.DataColumn
        
        Private columnC012 As Global.System.Data.DataColumn
        
        Private columnC013 As Global.System.Data.DataColumn
        
        Private columnC014 As Global.System.Data.DataColumn
        
        Private columnC015 As Global.System.Data.DataColumn
        
        Private columnD010 As Global.System.Data.DataColumn
        
        Private columnD011 As Global.System.Data.DataColumn
        
        Private columnD012 As Global.System.Data.DataColumn
        
        Private columnD013 As Global.System.Data.DataColumn
        
        Private columnD014 As Global.System.Data.DataColumn
        
        Private columnD015 As Global.System.Data.DataColumn
        
        Private columnD016 As Global.System.Data.DataColumn
        
        Private columnD017 As Global.System.Data.DataColumn
        
        Private columnD018 As Global.System.Data.DataColumn
        
        Private columnD019 As Global.System.Data.DataColumn
        
        Private columnD020 As Global.System.Data.DataColumn
        
        Private columnE010 As Global.System.Data.DataColumn
        
        Private columnI010 As Global.System.Data.DataColumn
        
        Private columnI011 As Global.System.Data.DataColumn
        
        Private columnI012 As Global.System.Data.DataColumn
        
        Private columnI013 As Global.System.Data.DataColumn
        
        Private columnI014 As Global.System.Data.DataColumn
        
        Private columnI015 As Global.System.Data.DataColumn
        
        Private columnI016 As Global.System.Data.DataColumn
        
        Private columnI017 As Global.System.Data.DataColumn
        
        Private columnI018 As Global.System.Data.DataColumn
        
        Private columnI019 As Global.System.Data.DataColumn
        
        Private columnL010 As Global.System.Data.DataColumn
        
        Private columnL011 As Global.System.Data.DataColumn
        
        Private columnL012 As Global.System.Data.DataColumn
        
        Private columnL013 As Global.System.Data.DataColumn
        
        Private columnL014 As Global.System.Data.DataColumn
        
        Private columnL015 As Global.System.Data.DataColumn
        
        Private columnL020 As Global.System.Data.DataColumn
        
        Private columnL021 As Global.System.Data.DataColumn
        
        Private columnL022 As Global.System.Data.DataColumn
        
        Private columnL023 As Global.System.Data.DataColumn
        
        Private columnL024 As Global.System.Data.DataColumn
        
        Private columnL025 As Global.System.Data.DataColumn
        
        Private columnL026 As Global.System.Data.DataColumn
        
        Private columnL027 As Global.System.Data.DataColumn
        
        Private columnL028 As Global.System.Data.DataColumn
        
        Private columnL029 As Global.System.Data.DataColumn
        
        Private columnM010 As Global.System.Data.DataColumn
        
        Private columnM011 As Global.System.Data.DataColumn
        
        Private columnM012 As Global.System.Data.DataColumn
        
        Private columnM013 As Global.System.Data.DataColumn
        
        Private columnM014 As Global.System.Data.DataColumn
        
        Private columnM015 As Global.System.Data.DataColumn
        
        Private columnY010 As Global.System.Data.DataColumn
        
        Private columnY011 As Global.System.Data.DataColumn
        
        Private columnY012 As Global.System.Data.DataColumn
        
        Private columnY013 As Global.System.Data.DataColumn
        
        Private columnM900 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T030"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property B000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L001Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A008Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A010Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A013Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A015Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A016Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA016
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A017Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA017
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A020Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA020
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A021Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA021
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A022Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA022
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A023Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA023
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A024Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA024
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A025Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA025
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A026Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA026
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA027
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A028Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA028
            End Get
        End Property
        
    End Class
    
End Class
