Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T170DataTable
        Inherits Global.System.Data.TypedTableBase(Of T170Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T170RowChanging As T170RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T170RowChanged As T170RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T170RowDeleting As T170RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T170RowDeleted As T170RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT170Row(ByVal row As T170Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT170Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_階層条件カウントID As String,  _
                    ByVal L003_階層条件行 As Integer,  _
                    ByVal A001_階層条件明細ID As String,  _
                    ByVal A002_階層条件階層ID As String,  _
                    ByVal A005_階層条件変数 As String,  _
                    ByVal A006_区分 As String,  _
                    ByVal A007_標準ユーザー As String,  _
                    ByVal A008_Type As String,  _
                    ByVal A013_備考 As String,  _
                    ByVal A020_社内備考 As String,  _
                    ByVal D010_更新日 As Date,  _
                    ByVal I010_修正 As Short,  _
                    ByVal M010_名称計算式 As String,  _
                    ByVal M011_規格計算式 As String,  _
                    ByVal M900_M_予備1 As String) As T170Row
            Dim rowT170Row As T170Row = CType(Me.NewRow,T170Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_階層条件カウントID, L003_階層条件行, A001_階層条件明細ID, A002_階層条件階層ID, A005_階層条件変数, A006_区分, A007_標準ユーザー, A008_Type, A013_備考, A020_社内備考, D010_更新日, I010_修正, M010_名称計算式, M011_規格計算式, M900_M_予備1}
            rowT170Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT170Row)
            Return rowT170Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_階層条件カウントIDL003_階層条件行(ByVal L000_設計書No As Integer, ByVal A000_階層条件カウントID As String, ByVal L003_階層条件行 As Integer) As T170Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_階層条件カウントID, L003_階層条件行}),T170Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T170DataTable = CType(MyBase.Clone,T170DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T170DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_階層条件カウントID = MyBase.Columns("A000_階層条件カウントID")
            Me.columnL003_階層条件行 = MyBase.Columns("L003_階層条件行")
            Me.columnA001_階層条件明細ID = MyBase.Columns("A001_階層条件明細ID")
            Me.columnA002_階層条件階層ID = MyBase.Columns("A002_階層条件階層ID")
            Me.columnA005_階層条件変数 = MyBase.Columns("A005_階層条件変数")
            Me.columnA006_区分 = MyBase.Columns("A006_区分")
            Me.columnA007_標準ユーザー = MyBase.Columns("A007_標準ユーザー")
            Me.columnA008_Type = MyBase.Columns("A008_Type")
            Me.columnA013_備考 = MyBase.Columns("A013_備考")
            Me.columnA020_社内備考 = MyBase.Columns("A020_社内備考")
            Me.columnD010_更新日 = MyBase.Columns("D010_更新日")
            Me.columnI010_修正 = MyBase.Columns("I010_修正")
            Me.columnM010_名称計算式 = MyBase.Columns("M010_名称計算式")
            Me.columnM011_規格計算式 = MyBase.Columns("M011_規格計算式")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_階層条件カウントID = New Global.System.Data.DataColumn("A000_階層条件カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_階層条件カウントID)
            Me.columnL003_階層条件行 = New Global.System.Data.DataColumn("L003_階層条件行", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_階層条件行)
            Me.columnA001_階層条件明細ID = New Global.System.Data.DataColumn("A001_階層条件明細ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_階層条件明細ID)
            Me.columnA002_階層条件階層ID = New Global.System.Data.DataColumn("A002_階層条件階層ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_階層条件階層ID)
            Me.columnA005_階層条件変数 = New Global.System.Data.DataColumn("A005_階層条件変数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA005_階層条件変数)
            Me.columnA006_区分 = New Global.System.Data.DataColumn("A006_区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_区分)
            Me.columnA007_標準ユーザー = New Global.System.Data.DataColumn("A007_標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_標準ユーザー)
            Me.columnA008_Type = New Global.System.Data.DataColumn("A008_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_Type)
            Me.columnA013_備考 = New Global.System.Data.DataColumn("A013_備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_備考)
            Me.columnA020_社内備考 = New Global.System.Data.DataColumn("A020_社内備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_社内備考)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnI010_修正 = New Global.System.Data.DataColumn("I010_修正", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_修正)
            Me.columnM010_名称計算式 = New Global.System.Data.DataColumn("M010_名称計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_名称計算式)
            Me.columnM011_規格計算式 = New Global.System.Data.DataColumn("M011_規格計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_規格計算式)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_階層条件カウントID, Me.columnL003_階層条件行}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_階層条件カウントID.AllowDBNull = false
            Me.columnA000_階層条件カウントID.MaxLength = 40
            Me.columnL003_階層条件行.AllowDBNull = false
            Me.columnA001_階層条件明細ID.MaxLength = 30
            Me.columnA002_階層条件階層ID.MaxLength = 30
            Me.columnA005_階層条件変数.MaxLength = 30
            Me.columnA006_区分.MaxLength = 1
            Me.columnA007_標準ユーザー.MaxLength = 1
            Me.columnA008_Type.MaxLength = 1
            Me.columnA013_備考.MaxLength = 100
            Me.columnA020_社内備考.MaxLength = 100
            Me.columnM010_名称計算式.MaxLength = 536870910
            Me.columnM011_規格計算式.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT170Row() As T170Row
            Return CType(Me.NewRow,T170Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T170Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T170Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T170RowChangedEvent) Is Nothing) Then
                RaiseEvent T170RowChanged(Me, New T170RowChangeEvent(CType(e.Row,T170Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T170RowChangingEvent) Is Nothing) Then
                RaiseEvent T170RowChanging(Me, New T170RowChangeEvent(CType(e.Row,T170Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T170RowDeletedEvent) Is Nothing) Then
                RaiseEvent T170RowDeleted(Me, New T170RowChangeEvent(CType(e.Row,T170Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T170RowDeletingEvent) Is Nothing) Then
                RaiseEvent T170RowDeleting(Me, New T170RowChangeEvent(CType(e.Row,T170Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT170Row(ByVal row As T170Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Hyoujyun = New DataSet_Hyoujyun()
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
            attribute2.FixedValue = "T170DataTable"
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
    Partial Public Class T171DataTable
        Inherits Global.System.Data.TypedTableBase(Of T171Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_階層条件カウントID As Global.System.Data.DataColumn
        
        Private columnL003_階層条件行 As Global.System.Data.DataColumn
        
        Private columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件 As Global.System.Data.DataColumn
        
        Private columnI001_インデックス As Global.System.Data.DataColumn
        
        Private columnL004_区分行 As Global.System.Data.DataColumn
        
        Private columnA001_Key1 As Global.System.Data.DataColumn
        
        Private columnA002_Key2 As Global.System.Data.DataColumn
        
        Private columnA003_Key3 As Global.System.Data.DataColumn
        
        Private columnA011_データ1 As Global.System.Data.DataColumn
        
        Private columnA012_データ2 As Global.System.Data.DataColumn
        
        Private columnA013_データ3 As Global.System.Data.DataColumn
        
        Private columnM010_データ4 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T171"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property B000_制御Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000_制御
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L000_設計書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000_設計書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A000_階層条件カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_階層条件カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L003_階層条件行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_階層条件行
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I001_インデックスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI001_インデックス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L004_区分行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL004_区分行
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A001_Key1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001_Key1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A002_Key2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA002_Key2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A003_Key3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA003_Key3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A011_データ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_データ1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A012_データ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_データ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A013_データ3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_データ3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_データ4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_データ4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T171RowChanging As T171RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T171RowChanged As T171RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T171RowDeleting As T171RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T171RowDeleted As T171RowChangeEventHandler
        
    End Class
    
End Class
