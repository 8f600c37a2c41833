Option Strict Off
Option Explicit On

Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T228DataTable
        Inherits Global.System.Data.TypedTableBase(Of T228Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T228RowDeleted As T228RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT228Row(ByVal row As T228Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT228Row(ByVal B000_制御 As Byte, ByVal L000_設計書No As Integer, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date, ByVal A000_ID_S0K_0_共通_1_数量_2_単価 As String, ByVal L003_行No_分類コード As Integer, ByVal L004_枝No As Integer, ByVal A010_変数名_分類 As String, ByVal A011_枝名 As String, ByVal M010_計算式 As String, ByVal L010_WhatsThisHelpID As Integer, ByVal M900_M_予備1 As String) As T228Row
            Dim rowT228Row As T228Row = CType(Me.NewRow,T228Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, D000_運用開始年月, D001_有効終了年月, A000_ID_S0K_0_共通_1_数量_2_単価, L003_行No_分類コード, L004_枝No, A010_変数名_分類, A011_枝名, M010_計算式, L010_WhatsThisHelpID, M900_M_予備1}
            rowT228Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT228Row)
            Return rowT228Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_設計書NoD000_運用開始年月D001_有効終了年月A000_ID_S0K_0_共通_1_数量_2_単価L003_行No_分類コードL004_枝No(ByVal L000_設計書No As Integer, ByVal D000_運用開始年月 As Date, ByVal D001_有効終了年月 As Date, ByVal A000_ID_S0K_0_共通_1_数量_2_単価 As String, ByVal L003_行No_分類コード As Integer, ByVal L004_枝No As Integer) As T228Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, D000_運用開始年月, D001_有効終了年月, A000_ID_S0K_0_共通_1_数量_2_単価, L003_行No_分類コード, L004_枝No}),T228Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T228DataTable = CType(MyBase.Clone,T228DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T228DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
            Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
            Me.columnA000_ID_S0K_0_共通_1_数量_2_単価 = MyBase.Columns("A000_ID_S0K_0_共通_1_数量_2_単価")
            Me.columnL003_行No_分類コード = MyBase.Columns("L003_行No_分類コード")
            Me.columnL004_枝No = MyBase.Columns("L004_枝No")
            Me.columnA010_変数名_分類 = MyBase.Columns("A010_変数名_分類")
            Me.columnA011_枝名 = MyBase.Columns("A011_枝名")
            Me.columnM010_計算式 = MyBase.Columns("M010_計算式")
            Me.columnL010_WhatsThisHelpID = MyBase.Columns("L010_WhatsThisHelpID")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA000_ID_S0K_0_共通_1_数量_2_単価 = New Global.System.Data.DataColumn("A000_ID_S0K_0_共通_1_数量_2_単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_ID_S0K_0_共通_1_数量_2_単価)
            Me.columnL003_行No_分類コード = New Global.System.Data.DataColumn("L003_行No_分類コード", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_行No_分類コード)
            Me.columnL004_枝No = New Global.System.Data.DataColumn("L004_枝No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL004_枝No)
            Me.columnA010_変数名_分類 = New Global.System.Data.DataColumn("A010_変数名_分類", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_変数名_分類)
            Me.columnA011_枝名 = New Global.System.Data.DataColumn("A011_枝名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_枝名)
            Me.columnM010_計算式 = New Global.System.Data.DataColumn("M010_計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_計算式)
            Me.columnL010_WhatsThisHelpID = New Global.System.Data.DataColumn("L010_WhatsThisHelpID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010_WhatsThisHelpID)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnD000_運用開始年月, Me.columnD001_有効終了年月, Me.columnA000_ID_S0K_0_共通_1_数量_2_単価, Me.columnL003_行No_分類コード, Me.columnL004_枝No}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnD000_運用開始年月.AllowDBNull = false
            Me.columnD001_有効終了年月.AllowDBNull = false
            Me.columnA000_ID_S0K_0_共通_1_数量_2_単価.AllowDBNull = false
            Me.columnA000_ID_S0K_0_共通_1_数量_2_単価.MaxLength = 30
            Me.columnL003_行No_分類コード.AllowDBNull = false
            Me.columnL004_枝No.AllowDBNull = false
            Me.columnA010_変数名_分類.MaxLength = 50
            Me.columnA011_枝名.MaxLength = 50
            Me.columnM010_計算式.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT228Row() As T228Row
            Return CType(Me.NewRow,T228Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T228Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T228Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T228RowChanged(Me, New T228RowChangeEvent(CType(e.Row,T228Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T228RowChanging(Me, New T228RowChangeEvent(CType(e.Row,T228Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T228RowDeleted(Me, New T228RowChangeEvent(CType(e.Row,T228Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T228RowDeleting(Me, New T228RowChangeEvent(CType(e.Row,T228Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT228Row(ByVal row As T228Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_User = New DataSet_User()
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
            attribute2.FixedValue = "T228DataTable"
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
    Partial Public Class T230DataTable
        Inherits Global.System.Data.TypedTableBase(Of T230Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnL001_初期値設定_元設計書No As Global.System.Data.DataColumn
        
        Private columnA008_初期値名称 As Global.System.Data.DataColumn
        
        Private columnI000_区分_0_標準_1_合算 As Global.System.Data.DataColumn
        
        Private columnA010_積算1_タイトル As Global.System.Data.DataColumn
        
        Private columnA011_積算2_タイトル As Global.System.Data.DataColumn
        
        Private columnA012_積算3_タイトル As Global.System.Data.DataColumn
        
        Private columnA013_積算4_タイトル As Global.System.Data.DataColumn
        
        Private columnA015_事業名_タイトル As Global.System.Data.DataColumn
        
        Private columnA016_工事名_タイトル As Global.System.Data.DataColumn
        
        Private columnA017_工事場所_タイトル As Global.System.Data.DataColumn
        
        Private columnA020_事業名 As Global.System.Data.DataColumn
        
        Private columnA021_工事名1 As Global.System.Data.DataColumn
        
        Private columnA022_工事名2 As Global.System.Data.DataColumn
        
        Private columnA023_工事場所1 As Global.System.Data.DataColumn
        
        Private columnA024_工事場所2 As Global.System.Data.DataColumn
        
        Private columnA025_発注者名 As Global.System.Data.DataColumn
        
        Private columnA026_事業者名 As Global.System.Data.DataColumn
        
        Private columnA027_暗証番号_データ読込 As Global.System.Data.DataColumn
        
        Private columnA028_暗証番号_データ更新 As Global.System.Data.DataColumn
        
        Private columnA029_設計者名 As Global.System.Data.DataColumn
        
        Private columnA030_設計書番号 As Global.System.Data.DataColumn
        
        Private columnA031_工事区分 As Global.System.Data.DataColumn
        
        Private columnA032_路線名 As Global.System.Data.DataColumn
        
        Private columnA033_代理人 As Global.System.Data.DataColumn
        
        Private columnA034_A_予備1 As Global.System.Data.DataColumn
        
        Private columnA035_積算表示 As Global.System.Data.DataColumn
        
        Private columnC010_設計金額 As Global.System.Data.DataColumn
        
        Private columnC011_落札金額 As Global.System.Data.DataColumn
        
        Private columnC012_C_予備1 As Global.System.Data.DataColumn
        
        Private columnC013_C_予備2 As Global.System.Data.DataColumn
        
        Private columnC014_C_予備3 As Global.System.Data.DataColumn
        
        Private columnC015_C_予備4 As Global.System.Data.DataColumn
        
        Private columnD010_事業年度 As Global.System.Data.DataColumn
        
        Private columnD011_起工年度 As Global.System.Data.DataColumn
        
        Private columnD012_工期開始 As Global.System.Data.DataColumn
        
        Private columnD013_工期終了 As Global.System.Data.DataColumn
        
        Private columnD014_設計日 As Global.System.Data.DataColumn
        
        Private columnD015_工期終了_変更 As Global.System.Data.DataColumn
        
        Private columnD016_更新日 As Global.System.Data.DataColumn
        
        Private columnD017_体系年月 As Global.System.Data.DataColumn
        
        Private columnD018_入札日 As Global.System.Data.DataColumn
        
        Private columnD019_D_予備1 As Global.System.Data.DataColumn
        
        Private columnD020_D_予備2 As Global.System.Data.DataColumn
        
        Private columnE010_特記仕様書 As Global.System.Data.DataColumn
        
        Private columnI010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子 As Global.System.Data.DataColumn
        
        Private columnI011_日付書式 As Global.System.Data.DataColumn
        
        Private columnI012_入力支援モード_0_その他_1_変更_2出来高 As Global.System.Data.DataColumn
        
        Private columnI013_表示レベル As Global.System.Data.DataColumn
        
        Private columnI014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計 As Global.System.Data.DataColumn
        
        Private columnI015_異常終了 As Global.System.Data.DataColumn
        
        Private columnI016_I_予備1 As Global.System.Data.DataColumn
        
        Private columnI017_I_予備2 As Global.System.Data.DataColumn
        
        Private columnI018_I_予備3 As Global.System.Data.DataColumn
        
        Private columnI019_I_予備4 As Global.System.Data.DataColumn
        
        Private columnL010_積算タイプ As Global.System.Data.DataColumn
        
        Private columnL011_事業分野 As Global.System.Data.DataColumn
        
        Private columnL012_事業区分 As Global.System.Data.DataColumn
        
        Private columnL013_リンク設計書ID As Global.System.Data.DataColumn
        
        Private columnL014_入力形式_0_内訳形式_2_階層形式 As Global.System.Data.DataColumn
        
        Private columnL015_設計書保存用レコード件数 As Global.System.Data.DataColumn
        
        Private columnL020_分割親設計書ID As Global.System.Data.DataColumn
        
        Private columnL021_階層形式1ページ当たり明細行数 As Global.System.Data.DataColumn
        
        Private columnL022_新積算大系入力 As Global.System.Data.DataColumn
        
        Private columnL023_新積算大系標準ユーザー As Global.System.Data.DataColumn
        
        Private columnL024_新積算大系事業区分 As Global.System.Data.DataColumn
        
        Private columnL025_階層形式表示レベル As Global.System.Data.DataColumn
        
        Private columnL026_階層形式印刷レベル As Global.System.Data.DataColumn
        
        Private columnL027_汎用単価パターン初期値つながり番号 As Global.System.Data.DataColumn
        
        Private columnL028_汎用単価パターン県区分 As Global.System.Data.DataColumn
        
        Private columnL029_L_予備1 As Global.System.Data.DataColumn
        
        Private columnM010_備考_表紙 As Global.System.Data.DataColumn
        
        Private columnM011_備考 As Global.System.Data.DataColumn
        
        Private columnM012_特記仕様書 As Global.System.Data.DataColumn
        
        Private columnM013_入札備考 As Global.System.Data.DataColumn
        
        Private columnM014_リンク設計書path As Global.System.Data.DataColumn
        
        Private columnM015_M_予備1 As Global.System.Data.DataColumn
        
        Private columnY010_積算1 As Global.System.Data.DataColumn
        
        Private columnY011_積算2 As Global.System.Data.DataColumn
        
        Private columnY012_積算3 As Global.System.Data.DataColumn
        
        Private columnY013_積算4 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T230"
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
        Public ReadOnly Property L000_設計書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL000_設計書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L001_初期値設定_元設計書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001_初期値設定_元設計書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A008_初期値名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008_初期値名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property I000_区分_0_標準_1_合算Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_0_標準_1_合算
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A010_積算1_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_積算1_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A011_積算2_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_積算2_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A012_積算3_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_積算3_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A013_積算4_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_積算4_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A015_事業名_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015_事業名_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A016_工事名_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA016_工事名_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A017_工事場所_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA017_工事場所_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A020_事業名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA020_事業名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A021_工事名1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA021_工事名1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A022_工事名2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA022_工事名2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A023_工事場所1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA023_工事場所1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A024_工事場所2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA024_工事場所2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A025_発注者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA025_発注者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A026_事業者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA026_事業者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A027_暗証番号_データ読込Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA027_暗証番号_データ読込
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A028_暗証番号_データ更新Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA028_暗証番号_データ更新
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A029_設計者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA029_設計者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A030_設計書番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA030_設計書番号
            End Get
        End Property
        
    End Class
    
End Class
