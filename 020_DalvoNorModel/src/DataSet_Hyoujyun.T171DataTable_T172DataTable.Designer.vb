Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class T171DataTable
        Inherits Global.System.Data.TypedTableBase(Of T171Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T171Row
            Get
                Return CType(Me.Rows(index),T171Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT171Row(ByVal row As T171Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT171Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal A000_階層条件カウントID As String, ByVal L003_階層条件行 As Integer, ByVal I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件 As Short, ByVal I001_インデックス As Short, ByVal L004_区分行 As Integer, ByVal A001_Key1 As String, ByVal A002_Key2 As String, ByVal A003_Key3 As String, ByVal A011_データ1 As String, ByVal A012_データ2 As String, ByVal A013_データ3 As String, ByVal M010_データ4 As String, ByVal M900_M_予備1 As String) As T171Row
            Dim rowT171Row As T171Row = CType(Me.NewRow,T171Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_階層条件カウントID, L003_階層条件行, I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件, I001_インデックス, L004_区分行, A001_Key1, A002_Key2, A003_Key3, A011_データ1, A012_データ2, A013_データ3, M010_データ4, M900_M_予備1}
            rowT171Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT171Row)
            Return rowT171Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_階層条件カウントIDL003_階層条件行I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件I001_インデックスL004_区分行(ByVal L000_設計書No As Integer, ByVal A000_階層条件カウントID As String, ByVal L003_階層条件行 As Integer, ByVal I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件 As Short, ByVal I001_インデックス As Short, ByVal L004_区分行 As Integer) As T171Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_階層条件カウントID, L003_階層条件行, I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件, I001_インデックス, L004_区分行}),T171Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T171DataTable = CType(MyBase.Clone,T171DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T171DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_階層条件カウントID = MyBase.Columns("A000_階層条件カウントID")
            Me.columnL003_階層条件行 = MyBase.Columns("L003_階層条件行")
            Me.columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件 = MyBase.Columns("I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件")
            Me.columnI001_インデックス = MyBase.Columns("I001_インデックス")
            Me.columnL004_区分行 = MyBase.Columns("L004_区分行")
            Me.columnA001_Key1 = MyBase.Columns("A001_Key1")
            Me.columnA002_Key2 = MyBase.Columns("A002_Key2")
            Me.columnA003_Key3 = MyBase.Columns("A003_Key3")
            Me.columnA011_データ1 = MyBase.Columns("A011_データ1")
            Me.columnA012_データ2 = MyBase.Columns("A012_データ2")
            Me.columnA013_データ3 = MyBase.Columns("A013_データ3")
            Me.columnM010_データ4 = MyBase.Columns("M010_データ4")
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
            Me.columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件 = New Global.System.Data.DataColumn("I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件)
            Me.columnI001_インデックス = New Global.System.Data.DataColumn("I001_インデックス", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI001_インデックス)
            Me.columnL004_区分行 = New Global.System.Data.DataColumn("L004_区分行", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL004_区分行)
            Me.columnA001_Key1 = New Global.System.Data.DataColumn("A001_Key1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_Key1)
            Me.columnA002_Key2 = New Global.System.Data.DataColumn("A002_Key2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_Key2)
            Me.columnA003_Key3 = New Global.System.Data.DataColumn("A003_Key3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_Key3)
            Me.columnA011_データ1 = New Global.System.Data.DataColumn("A011_データ1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_データ1)
            Me.columnA012_データ2 = New Global.System.Data.DataColumn("A012_データ2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_データ2)
            Me.columnA013_データ3 = New Global.System.Data.DataColumn("A013_データ3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_データ3)
            Me.columnM010_データ4 = New Global.System.Data.DataColumn("M010_データ4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_データ4)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_階層条件カウントID, Me.columnL003_階層条件行, Me.columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件, Me.columnI001_インデックス, Me.columnL004_区分行}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_階層条件カウントID.AllowDBNull = false
            Me.columnA000_階層条件カウントID.MaxLength = 40
            Me.columnL003_階層条件行.AllowDBNull = false
            Me.columnI000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件.AllowDBNull = false
            Me.columnI001_インデックス.AllowDBNull = false
            Me.columnL004_区分行.AllowDBNull = false
            Me.columnA001_Key1.MaxLength = 255
            Me.columnA002_Key2.MaxLength = 255
            Me.columnA003_Key3.MaxLength = 255
            Me.columnA011_データ1.MaxLength = 50
            Me.columnA012_データ2.MaxLength = 50
            Me.columnA013_データ3.MaxLength = 50
            Me.columnM010_データ4.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT171Row() As T171Row
            Return CType(Me.NewRow,T171Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T171Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T171Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T171RowChangedEvent) Is Nothing) Then
                RaiseEvent T171RowChanged(Me, New T171RowChangeEvent(CType(e.Row,T171Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T171RowChangingEvent) Is Nothing) Then
                RaiseEvent T171RowChanging(Me, New T171RowChangeEvent(CType(e.Row,T171Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T171RowDeletedEvent) Is Nothing) Then
                RaiseEvent T171RowDeleted(Me, New T171RowChangeEvent(CType(e.Row,T171Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T171RowDeletingEvent) Is Nothing) Then
                RaiseEvent T171RowDeleting(Me, New T171RowChangeEvent(CType(e.Row,T171Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT171Row(ByVal row As T171Row)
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
            attribute2.FixedValue = "T171DataTable"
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
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class T172DataTable
        Inherits Global.System.Data.TypedTableBase(Of T172Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_階層条件カウントID As Global.System.Data.DataColumn
        
        Private columnL003_条件表カウントID As Global.System.Data.DataColumn
        
        Private columnI010_PlusシートNo As Global.System.Data.DataColumn
        
        Private columnI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 As Global.System.Data.DataColumn
        
        Private columnI012_表示 As Global.System.Data.DataColumn
        
        Private columnI013_表示位置 As Global.System.Data.DataColumn
        
        Private columnL010_セル_Col_X As Global.System.Data.DataColumn
        
        Private columnL011_セル_Row_Y As Global.System.Data.DataColumn
        
        Private columnM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 As Global.System.Data.DataColumn
        
        Private columnM011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7 As Global.System.Data.DataColumn
        
        Private columnM012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7 As Global.System.Data.DataColumn
        
        Private columnA013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style As Global.System.Data.DataColumn
        
        Private columnA014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type As Global.System.Data.DataColumn
        
        Private columnA015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color As Global.System.Data.DataColumn
        
        Private columnM017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T172"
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
        Public ReadOnly Property L003_条件表カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_条件表カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_PlusシートNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_PlusシートNo
            End Get
        End Property
        
    End Class
    
End Class
