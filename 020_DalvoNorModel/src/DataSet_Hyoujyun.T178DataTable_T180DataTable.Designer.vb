Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T178DataTable
        Inherits Global.System.Data.TypedTableBase(Of T178Row)
        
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
            attribute2.FixedValue = "T178DataTable"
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
    Partial Public Class T180DataTable
        Inherits Global.System.Data.TypedTableBase(Of T180Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnD000_運用開始年月 As Global.System.Data.DataColumn
        
        Private columnD001_有効終了年月 As Global.System.Data.DataColumn
        
        Private columnA000_帳票パターンカウントID As Global.System.Data.DataColumn
        
        Private columnL003_行No As Global.System.Data.DataColumn
        
        Private columnL010_帳票区分No As Global.System.Data.DataColumn
        
        Private columnA011_名称 As Global.System.Data.DataColumn
        
        Private columnI010_初期値_枠1 As Global.System.Data.DataColumn
        
        Private columnI011_初期値_枠2 As Global.System.Data.DataColumn
        
        Private columnI012_初期値_枠3 As Global.System.Data.DataColumn
        
        Private columnI013_初期値_枠4 As Global.System.Data.DataColumn
        
        Private columnI020_グループ化_0_しない_1_する As Global.System.Data.DataColumn
        
        Private columnM010_備考 As Global.System.Data.DataColumn
        
        Private columnI030_初期値_表示フラグ_0_非表示_1_表示 As Global.System.Data.DataColumn
        
        Private columnA001_帳票標準ID As Global.System.Data.DataColumn
        
        Private columnA006_帳票ID As Global.System.Data.DataColumn
        
        Private columnA007_帳票区分 As Global.System.Data.DataColumn
        
        Private columnA008_帳票ユーザ As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T180"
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
        Public ReadOnly Property D000_運用開始年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD000_運用開始年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D001_有効終了年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD001_有効終了年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A000_帳票パターンカウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_帳票パターンカウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L003_行NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_行No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L010_帳票区分NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_帳票区分No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A011_名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_初期値_枠1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_初期値_枠1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I011_初期値_枠2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_初期値_枠2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I012_初期値_枠3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_初期値_枠3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I013_初期値_枠4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_初期値_枠4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I020_グループ化_0_しない_1_するColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI020_グループ化_0_しない_1_する
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_備考Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_備考
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I030_初期値_表示フラグ_0_非表示_1_表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI030_初期値_表示フラグ_0_非表示_1_表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A001_帳票標準IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001_帳票標準ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A006_帳票IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006_帳票ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A007_帳票区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007_帳票区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A008_帳票ユーザColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008_帳票ユーザ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
            End Get
        End Property
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T180Row
            Get
                Return CType(Me.Rows(index),T180Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T180RowChanging As T180RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T180RowChanged As T180RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T180RowDeleting As T180RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T180RowDeleted As T180RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT180Row(ByVal row As T180Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT180Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date, ByVal A000_帳票パターンカウントID As String, ByVal L003_行No As Integer, ByVal L010_帳票区分No As Integer, ByVal A011_名称 As String, ByVal I010_初期値_枠1 As Short, ByVal I011_初期値_枠2 As Short, ByVal I012_初期値_枠3 As Short, ByVal I013_初期値_枠4 As Short, ByVal I020_グループ化_0_しない_1_する As Short, ByVal M010_備考 As String, ByVal I030_初期値_表示フラグ_0_非表示_1_表示 As Short, ByVal A001_帳票標準ID As String, ByVal A006_帳票ID As String, ByVal A007_帳票区分 As String, ByVal A008_帳票ユーザ As String, ByVal M900_M_予備1 As String) As T180Row
            Dim rowT180Row As T180Row = CType(Me.NewRow,T180Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, D000_運用開始年月, D001_有効終了年月, A000_帳票パターンカウントID, L003_行No, L010_帳票区分No, A011_名称, I010_初期値_枠1, I011_初期値_枠2, I012_初期値_枠3, I013_初期値_枠4, I020_グループ化_0_しない_1_する, M010_備考, I030_初期値_表示フラグ_0_非表示_1_表示, A001_帳票標準ID, A006_帳票ID, A007_帳票区分, A008_帳票ユーザ, M900_M_予備1}
            rowT180Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT180Row)
            Return rowT180Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoD000_運用開始年月D001_有効終了年月A000_帳票パターンカウントIDL003_行No(ByVal L000_設計書No As Integer, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date, ByVal A000_帳票パターンカウントID As String, ByVal L003_行No As Integer) As T180Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, D000_運用開始年月, D001_有効終了年月, A000_帳票パターンカウントID, L003_行No}),T180Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T180DataTable = CType(MyBase.Clone,T180DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T180DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
            Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
            Me.columnA000_帳票パターンカウントID = MyBase.Columns("A000_帳票パターンカウントID")
            Me.columnL003_行No = MyBase.Columns("L003_行No")
            Me.columnL010_帳票区分No = MyBase.Columns("L010_帳票区分No")
            Me.columnA011_名称 = MyBase.Columns("A011_名称")
            Me.columnI010_初期値_枠1 = MyBase.Columns("I010_初期値_枠1")
            Me.columnI011_初期値_枠2 = MyBase.Columns("I011_初期値_枠2")
            Me.columnI012_初期値_枠3 = MyBase.Columns("I012_初期値_枠3")
            Me.columnI013_初期値_枠4 = MyBase.Columns("I013_初期値_枠4")
            Me.columnI020_グループ化_0_しない_1_する = MyBase.Columns("I020_グループ化_0_しない_1_する")
            Me.columnM010_備考 = MyBase.Columns("M010_備考")
            Me.columnI030_初期値_表示フラグ_0_非表示_1_表示 = MyBase.Columns("I030_初期値_表示フラグ_0_非表示_1_表示")
            Me.columnA001_帳票標準ID = MyBase.Columns("A001_帳票標準ID")
            Me.columnA006_帳票ID = MyBase.Columns("A006_帳票ID")
            Me.columnA007_帳票区分 = MyBase.Columns("A007_帳票区分")
            Me.columnA008_帳票ユーザ = MyBase.Columns("A008_帳票ユーザ")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA000_帳票パターンカウントID = New Global.System.Data.DataColumn("A000_帳票パターンカウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_帳票パターンカウントID)
            Me.columnL003_行No = New Global.System.Data.DataColumn("L003_行No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_行No)
            Me.columnL010_帳票区分No = New Global.System.Data.DataColumn("L010_帳票区分No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010_帳票区分No)
            Me.columnA011_名称 = New Global.System.Data.DataColumn("A011_名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_名称)
            Me.columnI010_初期値_枠1 = New Global.System.Data.DataColumn("I010_初期値_枠1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_初期値_枠1)
            Me.columnI011_初期値_枠2 = New Global.System.Data.DataColumn("I011_初期値_枠2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_初期値_枠2)
            Me.columnI012_初期値_枠3 = New Global.System.Data.DataColumn("I012_初期値_枠3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_初期値_枠3)
            Me.columnI013_初期値_枠4 = New Global.System.Data.DataColumn("I013_初期値_枠4", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_初期値_枠4)
            Me.columnI020_グループ化_0_しない_1_する = New Global.System.Data.DataColumn("I020_グループ化_0_しない_1_する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_グループ化_0_しない_1_する)
            Me.columnM010_備考 = New Global.System.Data.DataColumn("M010_備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_備考)
            Me.columnI030_初期値_表示フラグ_0_非表示_1_表示 = New Global.System.Data.DataColumn("I030_初期値_表示フラグ_0_非表示_1_表示", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI030_初期値_表示フラグ_0_非表示_1_表示)
            Me.columnA001_帳票標準ID = New Global.System.Data.DataColumn("A001_帳票標準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_帳票標準ID)
            Me.columnA006_帳票ID = New Global.System.Data.DataColumn("A006_帳票ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_帳票ID)
            Me.columnA007_帳票区分 = New Global.System.Data.DataColumn("A007_帳票区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_帳票区分)
            Me.columnA008_帳票ユーザ = New Global.System.Data.DataColumn("A008_帳票ユーザ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_帳票ユーザ)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnD000_運用開始年月, Me.columnD001_有効終了年月, Me.columnA000_帳票パターンカウントID, Me.columnL003_行No}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnD000_運用開始年月.AllowDBNull = false
            Me.columnD001_有効終了年月.AllowDBNull = false
            Me.columnA000_帳票パターンカウントID.AllowDBNull = false
            Me.columnA000_帳票パターンカウントID.MaxLength = 30
            Me.columnL003_行No.AllowDBNull = false
            Me.columnA011_名称.MaxLength = 50
            Me.columnM010_備考.MaxLength = 536870910
            Me.columnA001_帳票標準ID.MaxLength = 30
            Me.columnA006_帳票ID.MaxLength = 1
            Me.columnA007_帳票区分.MaxLength = 1
            Me.columnA008_帳票ユーザ.MaxLength = 1
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
    End Class
    
End Class
