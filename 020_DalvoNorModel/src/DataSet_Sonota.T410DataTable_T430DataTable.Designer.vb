Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sonota
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T410DataTable
        Inherits Global.System.Data.TypedTableBase(Of T410Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT410Row(ByVal row As T410Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT410Row(ByVal B000_制御 As Byte, ByVal L000_ID As Integer, ByVal A010_単位 As String, ByVal M900_M_予備1 As String) As T410Row
            Dim rowT410Row As T410Row = CType(Me.NewRow,T410Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_ID, A010_単位, M900_M_予備1}
            rowT410Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT410Row)
            Return rowT410Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_ID(ByVal L000_ID As Integer) As T410Row
            Return CType(Me.Rows.Find(New Object() {L000_ID}),T410Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T410DataTable = CType(MyBase.Clone,T410DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T410DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_ID = MyBase.Columns("L000_ID")
            Me.columnA010_単位 = MyBase.Columns("A010_単位")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_ID = New Global.System.Data.DataColumn("L000_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_ID)
            Me.columnA010_単位 = New Global.System.Data.DataColumn("A010_単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_単位)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_ID}, true))
            Me.columnL000_ID.AllowDBNull = false
            Me.columnL000_ID.Unique = true
            Me.columnA010_単位.MaxLength = 10
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT410Row() As T410Row
            Return CType(Me.NewRow,T410Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T410Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T410Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T410RowChangedEvent) Is Nothing) Then
                RaiseEvent T410RowChanged(Me, New T410RowChangeEvent(CType(e.Row,T410Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T410RowChangingEvent) Is Nothing) Then
                RaiseEvent T410RowChanging(Me, New T410RowChangeEvent(CType(e.Row,T410Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T410RowDeletedEvent) Is Nothing) Then
                RaiseEvent T410RowDeleted(Me, New T410RowChangeEvent(CType(e.Row,T410Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T410RowDeletingEvent) Is Nothing) Then
                RaiseEvent T410RowDeleting(Me, New T410RowChangeEvent(CType(e.Row,T410Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT410Row(ByVal row As T410Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Sonota = New DataSet_Sonota()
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
            attribute2.FixedValue = "T410DataTable"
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
    Partial Public Class T430DataTable
        Inherits Global.System.Data.TypedTableBase(Of T430Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_No As Global.System.Data.DataColumn
        
        Private columnI000_Type_Minus1 As Global.System.Data.DataColumn
        
        Private columnA000_区分 As Global.System.Data.DataColumn
        
        Private columnL003_行 As Global.System.Data.DataColumn
        
        Private columnI010_0_変数_1_定数_2_関数_3_演算子_4_データ As Global.System.Data.DataColumn
        
        Private columnA010_関数 As Global.System.Data.DataColumn
        
        Private columnA011_フォーマット As Global.System.Data.DataColumn
        
        Private columnM010_定数_関数式_エイリアス関数_ユーザー関数 As Global.System.Data.DataColumn
        
        Private columnA030_テーブル名 As Global.System.Data.DataColumn
        
        Private columnA031_フィールド名 As Global.System.Data.DataColumn
        
        Private columnI020_0_数値型_1_文字型_2_ブール_3_日付型 As Global.System.Data.DataColumn
        
        Private columnL020_WhatsThisHelpID As Global.System.Data.DataColumn
        
        Private columnM020_ヘルプコンテキスト As Global.System.Data.DataColumn
        
        Private columnI100_計算式_土木積算フラグ As Global.System.Data.DataColumn
        
        Private columnI101_計算式_基礎単価フラグ As Global.System.Data.DataColumn
        
        Private columnI102_計算式_損料単価フラグ As Global.System.Data.DataColumn
        
        Private columnI103_計算式_機械運転単価フラグ As Global.System.Data.DataColumn
        
        Private columnI104_計算式_機械運転パターンフラグ As Global.System.Data.DataColumn
        
        Private columnI105_計算式_機械運転計算式フラグ As Global.System.Data.DataColumn
        
        Private columnI106_計算式_単価表フラグ As Global.System.Data.DataColumn
        
        Private columnI107_計算式_経費区分フラグ As Global.System.Data.DataColumn
        
        Private columnI108_計算式_階層条件フラグ As Global.System.Data.DataColumn
        
        Private columnI109_計算式_フロー図フラグ As Global.System.Data.DataColumn
        
        Private columnI110_計算式_出力帳票フラグ As Global.System.Data.DataColumn
        
        Private columnI111_計算式 As Global.System.Data.DataColumn
        
        Private columnI112_計算式_内訳表フラグ As Global.System.Data.DataColumn
        
        Private columnI113_計算式_経費明細フラグ As Global.System.Data.DataColumn
        
        Private columnI114_計算式_実行単価フラグ As Global.System.Data.DataColumn
        
        Private columnI130_計算式_棚フラグ As Global.System.Data.DataColumn
        
        Private columnI200_SQL_土木積算フラグ As Global.System.Data.DataColumn
        
        Private columnI201_SQL_基礎単価フラグ As Global.System.Data.DataColumn
        
        Private columnI202_SQL_損料単価フラグ As Global.System.Data.DataColumn
        
        Private columnI203_SQL_機械運転単価フラグ As Global.System.Data.DataColumn
        
        Private columnI204_SQL_機械運転パターンフラグ As Global.System.Data.DataColumn
        
        Private columnI205_SQL_機械運転計算式フラグ As Global.System.Data.DataColumn
        
        Private columnI206_SQL_単価表フラグ As Global.System.Data.DataColumn
        
        Private columnI207_SQL_経費フラグ As Global.System.Data.DataColumn
        
        Private columnI208_SQL_階層の条件フラグ As Global.System.Data.DataColumn
        
        Private columnI209_SQL_フロー図フラグ As Global.System.Data.DataColumn
        
        Private columnI210_SQL_出力帳票フラグ As Global.System.Data.DataColumn
        
        Private columnI211_SQL As Global.System.Data.DataColumn
        
        Private columnI212_SQL_内訳表フラグ As Global.System.Data.DataColumn
        
        Private columnI213_SQL_経費明細フラグ As Global.System.Data.DataColumn
        
        Private columnI214_SQL_実行単価フラグ As Global.System.Data.DataColumn
        
        Private columnI230_SQL_棚フラグ As Global.System.Data.DataColumn
        
        Private columnI310_計算式_出力表紙フラグ As Global.System.Data.DataColumn
        
        Private columnI320_計算式_出力工種別内訳1フラグ As Global.System.Data.DataColumn
        
        Private columnI321_計算式_出力工種別内訳2フラグ As Global.System.Data.DataColumn
        
        Private columnI330_計算式_出力階層形式1フラグ As Global.System.Data.DataColumn
        
        Private columnI331_計算式_出力階層形式2フラグ As Global.System.Data.DataColumn
        
        Private columnI340_計算式_出力内訳表1フラグ As Global.System.Data.DataColumn
        
        Private columnI341_計算式_出力内訳表2フラグ As Global.System.Data.DataColumn
        
        Private columnI342_計算式_出力内訳表階層形式1フラグ As Global.System.Data.DataColumn
        
        Private columnI343_計算式_出力内訳表階層形式2フラグ As Global.System.Data.DataColumn
        
        Private columnI350_計算式_出力特別単価表1フラグ As Global.System.Data.DataColumn
        
        Private columnI351_計算式_出力特別単価表2フラグ As Global.System.Data.DataColumn
        
        Private columnI352_計算式_出力特別単価表階層形式1フラグ As Global.System.Data.DataColumn
        
        Private columnI353_計算式_出力特別単価表階層形式2フラグ As Global.System.Data.DataColumn
        
        Private columnI360_計算式_出力単価表1フラグ As Global.System.Data.DataColumn
        
        Private columnI361_計算式_出力単価表2フラグ As Global.System.Data.DataColumn
        
        Private columnI362_計算式_出力単価表階層形式1フラグ As Global.System.Data.DataColumn
        
        Private columnI363_計算式_出力単価表階層形式2フラグ As Global.System.Data.DataColumn
        
        Private columnI364_計算式_出力単価表変数一覧フラグ As Global.System.Data.DataColumn
        
        Private columnI370_計算式_出力機械運転単価表1フラグ As Global.System.Data.DataColumn
        
        Private columnI371_計算式_出力機械運転単価表2フラグ As Global.System.Data.DataColumn
        
        Private columnI372_計算式_出力機械運転単価表階層形式1フラグ As Global.System.Data.DataColumn
        
        Private columnI373_計算式_出力機械運転単価表階層形式2フラグ As Global.System.Data.DataColumn
        
        Private columnI380_計算式_出力全表形式1フラグ As Global.System.Data.DataColumn
        
        Private columnI381_計算式_出力全表形式2フラグ As Global.System.Data.DataColumn
        
        Private columnI382_計算式_出力全表階層形式1フラグ As Global.System.Data.DataColumn
        
        Private columnI383_計算式_出力全表階層形式2フラグ As Global.System.Data.DataColumn
        
        Private columnI390_計算式_出力連続形式1フラグ As Global.System.Data.DataColumn
        
        Private columnI391_計算式_出力連続連続2フラグ As Global.System.Data.DataColumn
        
        Private columnI392_計算式_出力連続階層形式1フラグ As Global.System.Data.DataColumn
        
        Private columnI393_計算式_出力連続階層形式2フラグ As Global.System.Data.DataColumn
        
        Private columnI400 As Global.System.Data.DataColumn
        
        Private columnI510_計算式_出力部材集計フラグ As Global.System.Data.DataColumn
        
        Private columnI710_計算式_出力経費単独フラグ As Global.System.Data.DataColumn
        
        Private columnI720_計算式_出力経費合算フラグ As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T430"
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
        Public ReadOnly Property B000_制御Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB000_制御
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L000_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I000_Type_Minus1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_Type_Minus1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A000_区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L003_行Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_行
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I010_0_変数_1_定数_2_関数_3_演算子_4_データColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_0_変数_1_定数_2_関数_3_演算子_4_データ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A010_関数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_関数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A011_フォーマットColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_フォーマット
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M010_定数_関数式_エイリアス関数_ユーザー関数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_定数_関数式_エイリアス関数_ユーザー関数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A030_テーブル名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA030_テーブル名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A031_フィールド名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA031_フィールド名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I020_0_数値型_1_文字型_2_ブール_3_日付型Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI020_0_数値型_1_文字型_2_ブール_3_日付型
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L020_WhatsThisHelpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL020_WhatsThisHelpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M020_ヘルプコンテキストColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnM020_ヘルプコンテキスト
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I100_計算式_土木積算フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI100_計算式_土木積算フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I101_計算式_基礎単価フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI101_計算式_基礎単価フラグ
            End Get
        End Property
        
    End Class
    
End Class
