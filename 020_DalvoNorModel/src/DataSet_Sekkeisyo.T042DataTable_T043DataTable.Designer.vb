Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T042DataTable
        Inherits Global.System.Data.TypedTableBase(Of T042Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnL001_積算No = MyBase.Columns("L001_積算No")
            Me.columnL002_階層ID = MyBase.Columns("L002_階層ID")
            Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = MyBase.Columns("I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費")
            Me.columnA001_Key_変数名_一覧名_規格順序_選択順 = MyBase.Columns("A001_Key_変数名_一覧名_規格順序_選択順")
            Me.columnA010_データ_変数値_ID_規格値_選択順 = MyBase.Columns("A010_データ_変数値_ID_規格値_選択順")
            Me.columnA011_データ_条件ID = MyBase.Columns("A011_データ_条件ID")
            Me.columnA012_データ_ユーザー歩掛 = MyBase.Columns("A012_データ_ユーザー歩掛")
            Me.columnA013_データ_出力順位 = MyBase.Columns("A013_データ_出力順位")
            Me.columnC010_金額 = MyBase.Columns("C010_金額")
            Me.columnI010_0_数値型_1_文字型 = MyBase.Columns("I010_0_数値型_1_文字型")
            Me.columnM010_0_定数変数_端数処理_エイリアス関数 = MyBase.Columns("M010_0_定数変数_端数処理_エイリアス関数")
            Me.columnM011_0_定数変数_設定PlusMinus用_経費_手修正 = MyBase.Columns("M011_0_定数変数_設定PlusMinus用_経費_手修正")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnL001_積算No = New Global.System.Data.DataColumn("L001_積算No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001_積算No)
            Me.columnL002_階層ID = New Global.System.Data.DataColumn("L002_階層ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL002_階層ID)
            Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = New Global.System.Data.DataColumn("I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費" _
                        , GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費)
            Me.columnA001_Key_変数名_一覧名_規格順序_選択順 = New Global.System.Data.DataColumn("A001_Key_変数名_一覧名_規格順序_選択順", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_Key_変数名_一覧名_規格順序_選択順)
            Me.columnA010_データ_変数値_ID_規格値_選択順 = New Global.System.Data.DataColumn("A010_データ_変数値_ID_規格値_選択順", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_データ_変数値_ID_規格値_選択順)
            Me.columnA011_データ_条件ID = New Global.System.Data.DataColumn("A011_データ_条件ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_データ_条件ID)
            Me.columnA012_データ_ユーザー歩掛 = New Global.System.Data.DataColumn("A012_データ_ユーザー歩掛", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_データ_ユーザー歩掛)
            Me.columnA013_データ_出力順位 = New Global.System.Data.DataColumn("A013_データ_出力順位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_データ_出力順位)
            Me.columnC010_金額 = New Global.System.Data.DataColumn("C010_金額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_金額)
            Me.columnI010_0_数値型_1_文字型 = New Global.System.Data.DataColumn("I010_0_数値型_1_文字型", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_0_数値型_1_文字型)
            Me.columnM010_0_定数変数_端数処理_エイリアス関数 = New Global.System.Data.DataColumn("M010_0_定数変数_端数処理_エイリアス関数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_0_定数変数_端数処理_エイリアス関数)
            Me.columnM011_0_定数変数_設定PlusMinus用_経費_手修正 = New Global.System.Data.DataColumn("M011_0_定数変数_設定PlusMinus用_経費_手修正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_0_定数変数_設定PlusMinus用_経費_手修正)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnL001_積算No, Me.columnL002_階層ID, Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費, Me.columnA001_Key_変数名_一覧名_規格順序_選択順}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnL001_積算No.AllowDBNull = false
            Me.columnL002_階層ID.AllowDBNull = false
            Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費.AllowDBNull = false
            Me.columnA001_Key_変数名_一覧名_規格順序_選択順.AllowDBNull = false
            Me.columnA001_Key_変数名_一覧名_規格順序_選択順.MaxLength = 255
            Me.columnA010_データ_変数値_ID_規格値_選択順.MaxLength = 255
            Me.columnA011_データ_条件ID.MaxLength = 50
            Me.columnA012_データ_ユーザー歩掛.MaxLength = 255
            Me.columnA013_データ_出力順位.MaxLength = 50
            Me.columnM010_0_定数変数_端数処理_エイリアス関数.MaxLength = 536870910
            Me.columnM011_0_定数変数_設定PlusMinus用_経費_手修正.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT042Row() As T042Row
            Return CType(Me.NewRow,T042Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T042Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T042Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T042RowChanged(Me, New T042RowChangeEvent(CType(e.Row,T042Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T042RowChanging(Me, New T042RowChangeEvent(CType(e.Row,T042Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T042RowDeleted(Me, New T042RowChangeEvent(CType(e.Row,T042Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T042RowDeleting(Me, New T042RowChangeEvent(CType(e.Row,T042Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT042Row(ByVal row As T042Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Sekkeisyo = New DataSet_Sekkeisyo()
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
            attribute2.FixedValue = "T042DataTable"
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
    Partial Public Class T043DataTable
        Inherits Global.System.Data.TypedTableBase(Of T043Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnL001_積算No As Global.System.Data.DataColumn
        
        Private columnL002_階層ID As Global.System.Data.DataColumn
        
        Private columnI000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛 As Global.System.Data.DataColumn
        
        Private columnL010_親ID As Global.System.Data.DataColumn
        
        Private columnL003_行 As Global.System.Data.DataColumn
        
        Private columnL011_子ID As Global.System.Data.DataColumn
        
        Private columnM010_M_予備1 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T043"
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
        Public ReadOnly Property L001_積算NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001_積算No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L002_階層IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL002_階層ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L010_親IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_親ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L003_行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_行
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L011_子IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011_子ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_M_予備1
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T043Row
            Get
                Return CType(Me.Rows(index),T043Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T043RowChanging As T043RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T043RowChanged As T043RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T043RowDeleting As T043RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T043RowDeleted As T043RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT043Row(ByVal row As T043Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT043Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal L001_積算No As Integer, ByVal L002_階層ID As Integer, ByVal I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛 As Short, ByVal L010_親ID As Integer, ByVal L003_行 As Integer, ByVal L011_子ID As Integer, ByVal M010_M_予備1 As String, ByVal M900_M_予備1 As String) As T043Row
            Dim rowT043Row As T043Row = CType(Me.NewRow,T043Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, L001_積算No, L002_階層ID, I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛, L010_親ID, L003_行, L011_子ID, M010_M_予備1, M900_M_予備1}
            rowT043Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT043Row)
            Return rowT043Row
        End Function
        
    End Class
    
End Class
