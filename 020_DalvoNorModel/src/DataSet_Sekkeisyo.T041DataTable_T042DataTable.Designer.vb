Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T041DataTable
        Inherits Global.System.Data.TypedTableBase(Of T041Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT041Row() As T041Row
            Return CType(Me.NewRow,T041Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T041Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T041Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T041RowChangedEvent) Is Nothing) Then
                RaiseEvent T041RowChanged(Me, New T041RowChangeEvent(CType(e.Row,T041Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T041RowChangingEvent) Is Nothing) Then
                RaiseEvent T041RowChanging(Me, New T041RowChangeEvent(CType(e.Row,T041Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T041RowDeletedEvent) Is Nothing) Then
                RaiseEvent T041RowDeleted(Me, New T041RowChangeEvent(CType(e.Row,T041Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T041RowDeletingEvent) Is Nothing) Then
                RaiseEvent T041RowDeleting(Me, New T041RowChangeEvent(CType(e.Row,T041Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT041Row(ByVal row As T041Row)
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
            attribute2.FixedValue = "T041DataTable"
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
    Partial Public Class T042DataTable
        Inherits Global.System.Data.TypedTableBase(Of T042Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnL001_積算No As Global.System.Data.DataColumn
        
        Private columnL002_階層ID As Global.System.Data.DataColumn
        
        Private columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 As Global.System.Data.DataColumn
        
        Private columnA001_Key_変数名_一覧名_規格順序_選択順 As Global.System.Data.DataColumn
        
        Private columnA010_データ_変数値_ID_規格値_選択順 As Global.System.Data.DataColumn
        
        Private columnA011_データ_条件ID As Global.System.Data.DataColumn
        
        Private columnA012_データ_ユーザー歩掛 As Global.System.Data.DataColumn
        
        Private columnA013_データ_出力順位 As Global.System.Data.DataColumn
        
        Private columnC010_金額 As Global.System.Data.DataColumn
        
        Private columnI010_0_数値型_1_文字型 As Global.System.Data.DataColumn
        
        Private columnM010_0_定数変数_端数処理_エイリアス関数 As Global.System.Data.DataColumn
        
        Private columnM011_0_定数変数_設定PlusMinus用_経費_手修正 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T042"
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
        Public ReadOnly Property I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A001_Key_変数名_一覧名_規格順序_選択順Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001_Key_変数名_一覧名_規格順序_選択順
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_データ_変数値_ID_規格値_選択順Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_データ_変数値_ID_規格値_選択順
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A011_データ_条件IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_データ_条件ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A012_データ_ユーザー歩掛Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_データ_ユーザー歩掛
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A013_データ_出力順位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_データ_出力順位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C010_金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010_金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_0_数値型_1_文字型Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_0_数値型_1_文字型
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_0_定数変数_端数処理_エイリアス関数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_0_定数変数_端数処理_エイリアス関数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M011_0_定数変数_設定PlusMinus用_経費_手修正Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM011_0_定数変数_設定PlusMinus用_経費_手修正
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T042Row
            Get
                Return CType(Me.Rows(index),T042Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T042RowChanging As T042RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T042RowChanged As T042RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T042RowDeleting As T042RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T042RowDeleted As T042RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT042Row(ByVal row As T042Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT042Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal L001_積算No As Integer, ByVal L002_階層ID As Integer, ByVal I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 As Short, ByVal A001_Key_変数名_一覧名_規格順序_選択順 As String, ByVal A010_データ_変数値_ID_規格値_選択順 As String, ByVal A011_データ_条件ID As String, ByVal A012_データ_ユーザー歩掛 As String, ByVal A013_データ_出力順位 As String, ByVal C010_金額 As Decimal, ByVal I010_0_数値型_1_文字型 As Short, ByVal M010_0_定数変数_端数処理_エイリアス関数 As String, ByVal M011_0_定数変数_設定PlusMinus用_経費_手修正 As String, ByVal M900_M_予備1 As String) As T042Row
            Dim rowT042Row As T042Row = CType(Me.NewRow,T042Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, L001_積算No, L002_階層ID, I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費, A001_Key_変数名_一覧名_規格順序_選択順, A010_データ_変数値_ID_規格値_選択順, A011_データ_条件ID, A012_データ_ユーザー歩掛, A013_データ_出力順位, C010_金額, I010_0_数値型_1_文字型, M010_0_定数変数_端数処理_エイリアス関数, M011_0_定数変数_設定PlusMinus用_経費_手修正, M900_M_予備1}
            rowT042Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT042Row)
            Return rowT042Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoL001_積算NoL002_階層IDI000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費A001_Key_変数名_一覧名_規格順序_選択順(ByVal L000_設計書No As Integer, ByVal L001_積算No As Integer, ByVal L002_階層ID As Integer, ByVal I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 As Short, ByVal A001_Key_変数名_一覧名_規格順序_選択順 As String) As T042Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, L001_積算No, L002_階層ID, I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費, A001_Key_変数名_一覧名_規格順序_選択順}),T042Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T042DataTable = CType(MyBase.Clone,T042DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T042DataTable()
        End Function
        
    End Class
    
End Class
