Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T128DataTable
        Inherits Global.System.Data.TypedTableBase(Of T128Row)
        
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
            attribute2.FixedValue = "T128DataTable"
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
    Partial Public Class T130DataTable
        Inherits Global.System.Data.TypedTableBase(Of T130Row)
        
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
        
        Private columnL027_L_予備1 As Global.System.Data.DataColumn
        
        Private columnL028_L_予備2 As Global.System.Data.DataColumn
        
        Private columnL029_L_予備3 As Global.System.Data.DataColumn
        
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T130RowChanging As T130RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T130RowChanged As T130RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T130RowDeleting As T130RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T130RowDeleted As T130RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T130"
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
        Public ReadOnly Property L001_初期値設定_元設計書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001_初期値設定_元設計書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A008_初期値名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008_初期値名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I000_区分_0_標準_1_合算Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_区分_0_標準_1_合算
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_積算1_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_積算1_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A011_積算2_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_積算2_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A012_積算3_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_積算3_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A013_積算4_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_積算4_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A015_事業名_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015_事業名_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A016_工事名_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA016_工事名_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A017_工事場所_タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA017_工事場所_タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A020_事業名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA020_事業名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A021_工事名1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA021_工事名1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A022_工事名2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA022_工事名2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A023_工事場所1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA023_工事場所1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A024_工事場所2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA024_工事場所2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A025_発注者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA025_発注者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A026_事業者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA026_事業者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A027_暗証番号_データ読込Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA027_暗証番号_データ読込
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A028_暗証番号_データ更新Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA028_暗証番号_データ更新
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A029_設計者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA029_設計者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A030_設計書番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA030_設計書番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A031_工事区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA031_工事区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A032_路線名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA032_路線名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A033_代理人Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA033_代理人
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A034_A_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA034_A_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A035_積算表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA035_積算表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C010_設計金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010_設計金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C011_落札金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC011_落札金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C012_C_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC012_C_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C013_C_予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC013_C_予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C014_C_予備3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC014_C_予備3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C015_C_予備4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC015_C_予備4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D010_事業年度Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD010_事業年度
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D011_起工年度Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD011_起工年度
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D012_工期開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD012_工期開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D013_工期終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD013_工期終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D014_設計日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD014_設計日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D015_工期終了_変更Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD015_工期終了_変更
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D016_更新日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD016_更新日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D017_体系年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD017_体系年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D018_入札日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD018_入札日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D019_D_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD019_D_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D020_D_予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD020_D_予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property E010_特記仕様書Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnE010_特記仕様書
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_区分_0_標準積算_1_新積算_10_分割_親_11_分割_子
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I011_日付書式Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_日付書式
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I012_入力支援モード_0_その他_1_変更_2出来高Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_入力支援モード_0_その他_1_変更_2出来高
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I013_表示レベルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_表示レベル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I015_異常終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI015_異常終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I016_I_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI016_I_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I017_I_予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI017_I_予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I018_I_予備3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI018_I_予備3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I019_I_予備4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI019_I_予備4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L010_積算タイプColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_積算タイプ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L011_事業分野Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011_事業分野
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L012_事業区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL012_事業区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L013_リンク設計書IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL013_リンク設計書ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L014_入力形式_0_内訳形式_2_階層形式Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL014_入力形式_0_内訳形式_2_階層形式
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L015_設計書保存用レコード件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL015_設計書保存用レコード件数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L020_分割親設計書IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL020_分割親設計書ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L021_階層形式1ページ当たり明細行数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL021_階層形式1ページ当たり明細行数
            End Get
        End Property
        
    End Class
    
End Class
