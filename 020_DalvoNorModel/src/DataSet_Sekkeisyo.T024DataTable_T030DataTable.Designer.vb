Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T024DataTable
        Inherits Global.System.Data.TypedTableBase(Of T024Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_損料単価カウントID = New Global.System.Data.DataColumn("A000_損料単価カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_損料単価カウントID)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA002_ワーク = New Global.System.Data.DataColumn("A002_ワーク", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_ワーク)
            Me.columnA003_損料単価CJ = New Global.System.Data.DataColumn("A003_損料単価CJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_損料単価CJ)
            Me.columnA004_損料単価標準ID = New Global.System.Data.DataColumn("A004_損料単価標準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004_損料単価標準ID)
            Me.columnA005_参照基準ID = New Global.System.Data.DataColumn("A005_参照基準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA005_参照基準ID)
            Me.columnA006_参照基準区分 = New Global.System.Data.DataColumn("A006_参照基準区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_参照基準区分)
            Me.columnA007_参照基準標準ユーザー = New Global.System.Data.DataColumn("A007_参照基準標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_参照基準標準ユーザー)
            Me.columnA008_参照基準Type = New Global.System.Data.DataColumn("A008_参照基準Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_参照基準Type)
            Me.columnA010_カナ名 = New Global.System.Data.DataColumn("A010_カナ名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_カナ名)
            Me.columnA011_名称 = New Global.System.Data.DataColumn("A011_名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_名称)
            Me.columnA012_規格 = New Global.System.Data.DataColumn("A012_規格", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_規格)
            Me.columnA013_備考 = New Global.System.Data.DataColumn("A013_備考", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_備考)
            Me.columnA014_単位 = New Global.System.Data.DataColumn("A014_単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA014_単位)
            Me.columnA015_キーワード = New Global.System.Data.DataColumn("A015_キーワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015_キーワード)
            Me.columnA020_ユーザー集計区分 = New Global.System.Data.DataColumn("A020_ユーザー集計区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_ユーザー集計区分)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 = New Global.System.Data.DataColumn("I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価)
            Me.columnI011_特殊製品_0_標準_1_特殊製品 = New Global.System.Data.DataColumn("I011_特殊製品_0_標準_1_特殊製品", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_特殊製品_0_標準_1_特殊製品)
            Me.columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか = New Global.System.Data.DataColumn("I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか)
            Me.columnI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音 = New Global.System.Data.DataColumn("I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPl" & _ 
                    "us超低騒音", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音)
            Me.columnI014_共通仮設費_0_設定する_1_しない = New Global.System.Data.DataColumn("I014_共通仮設費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI014_共通仮設費_0_設定する_1_しない)
            Me.columnI015_現場管理費_0_設定する_1_しない = New Global.System.Data.DataColumn("I015_現場管理費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015_現場管理費_0_設定する_1_しない)
            Me.columnI016_一般管理費_0_設定する_1_しない = New Global.System.Data.DataColumn("I016_一般管理費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI016_一般管理費_0_設定する_1_しない)
            Me.columnI017_計算式区分_0_999_標準_機械運転計算式分類 = New Global.System.Data.DataColumn("I017_計算式区分_0_999_標準_機械運転計算式分類", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI017_計算式区分_0_999_標準_機械運転計算式分類)
            Me.columnI018_歩掛集計分類_0_9_分類 = New Global.System.Data.DataColumn("I018_歩掛集計分類_0_9_分類", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI018_歩掛集計分類_0_9_分類)
            Me.columnI020_予備 = New Global.System.Data.DataColumn("I020_予備", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_予備)
            Me.columnI021_率掛処理_0_対象にする_1_対象にしない = New Global.System.Data.DataColumn("I021_率掛処理_0_対象にする_1_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021_率掛処理_0_対象にする_1_対象にしない)
            Me.columnI022_諸経費_0_設定する_1_しない = New Global.System.Data.DataColumn("I022_諸経費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI022_諸経費_0_設定する_1_しない)
            Me.columnI023_予備 = New Global.System.Data.DataColumn("I023_予備", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI023_予備)
            Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ = New Global.System.Data.DataColumn("C010_労務歩掛_集計区分eq市場単価のときのみ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_損料単価カウントID}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_損料単価カウントID.AllowDBNull = false
            Me.columnA000_損料単価カウントID.MaxLength = 30
            Me.columnA002_ワーク.MaxLength = 30
            Me.columnA003_損料単価CJ.MaxLength = 50
            Me.columnA004_損料単価標準ID.MaxLength = 30
            Me.columnA005_参照基準ID.MaxLength = 30
            Me.columnA006_参照基準区分.MaxLength = 1
            Me.columnA007_参照基準標準ユーザー.MaxLength = 1
            Me.columnA008_参照基準Type.MaxLength = 1
            Me.columnA010_カナ名.MaxLength = 100
            Me.columnA011_名称.MaxLength = 100
            Me.columnA012_規格.MaxLength = 100
            Me.columnA013_備考.MaxLength = 100
            Me.columnA014_単位.MaxLength = 10
            Me.columnA015_キーワード.MaxLength = 100
            Me.columnA020_ユーザー集計区分.MaxLength = 50
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT024Row() As T024Row
            Return CType(Me.NewRow,T024Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T024Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T024Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T024RowChangedEvent) Is Nothing) Then
                RaiseEvent T024RowChanged(Me, New T024RowChangeEvent(CType(e.Row,T024Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T024RowChangingEvent) Is Nothing) Then
                RaiseEvent T024RowChanging(Me, New T024RowChangeEvent(CType(e.Row,T024Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T024RowDeletedEvent) Is Nothing) Then
                RaiseEvent T024RowDeleted(Me, New T024RowChangeEvent(CType(e.Row,T024Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T024RowDeletingEvent) Is Nothing) Then
                RaiseEvent T024RowDeleting(Me, New T024RowChangeEvent(CType(e.Row,T024Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT024Row(ByVal row As T024Row)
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
            attribute2.FixedValue = "T024DataTable"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T030"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T030RowChanging As T030RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T030RowChanged As T030RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T030RowDeleting As T030RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T030RowDeleted As T030RowChangeEventHandler
        
    End Class
    
End Class
