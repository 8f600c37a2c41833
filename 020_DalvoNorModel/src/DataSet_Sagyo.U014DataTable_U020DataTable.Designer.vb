Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U014DataTable
        Inherits Global.System.Data.TypedTableBase(Of U014Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_基礎単価カウントID = New Global.System.Data.DataColumn("A000_基礎単価カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_基礎単価カウントID)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA002_ワーク = New Global.System.Data.DataColumn("A002_ワーク", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_ワーク)
            Me.columnA003_基礎単価CJ = New Global.System.Data.DataColumn("A003_基礎単価CJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_基礎単価CJ)
            Me.columnA004_基礎単価標準ID = New Global.System.Data.DataColumn("A004_基礎単価標準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004_基礎単価標準ID)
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
            Me.columnI013_単価区分_0_標準_1200_1299_賃料 = New Global.System.Data.DataColumn("I013_単価区分_0_標準_1200_1299_賃料", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_単価区分_0_標準_1200_1299_賃料)
            Me.columnI014_共通仮設費_0_設定する_1_しない = New Global.System.Data.DataColumn("I014_共通仮設費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI014_共通仮設費_0_設定する_1_しない)
            Me.columnI015_現場管理費_0_設定する_1_しない = New Global.System.Data.DataColumn("I015_現場管理費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015_現場管理費_0_設定する_1_しない)
            Me.columnI016_一般管理費_0_設定する_1_しない = New Global.System.Data.DataColumn("I016_一般管理費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI016_一般管理費_0_設定する_1_しない)
            Me.columnI017_燃料区分_T116の機械運転明細の燃料の中身 = New Global.System.Data.DataColumn("I017_燃料区分_T116の機械運転明細の燃料の中身", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI017_燃料区分_T116の機械運転明細の燃料の中身)
            Me.columnI018_歩掛集計分類_0_9_分類 = New Global.System.Data.DataColumn("I018_歩掛集計分類_0_9_分類", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI018_歩掛集計分類_0_9_分類)
            Me.columnI020_処分費_0_設定しない_1_設定する = New Global.System.Data.DataColumn("I020_処分費_0_設定しない_1_設定する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_処分費_0_設定しない_1_設定する)
            Me.columnI021_率掛処理_0_対象にする_1_対象にしない = New Global.System.Data.DataColumn("I021_率掛処理_0_対象にする_1_対象にしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021_率掛処理_0_対象にする_1_対象にしない)
            Me.columnI022_諸経費_0_設定する_1_しない = New Global.System.Data.DataColumn("I022_諸経費_0_設定する_1_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI022_諸経費_0_設定する_1_しない)
            Me.columnI023_I_予備1 = New Global.System.Data.DataColumn("I023_I_予備1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI023_I_予備1)
            Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ = New Global.System.Data.DataColumn("C010_労務歩掛_集計区分eq市場単価のときのみ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_労務歩掛_集計区分eq市場単価のときのみ)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_基礎単価カウントID}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_基礎単価カウントID.AllowDBNull = false
            Me.columnA000_基礎単価カウントID.MaxLength = 30
            Me.columnA002_ワーク.MaxLength = 30
            Me.columnA003_基礎単価CJ.MaxLength = 50
            Me.columnA004_基礎単価標準ID.MaxLength = 30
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
        Public Function NewU014Row() As U014Row
            Return CType(Me.NewRow,U014Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New U014Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(U014Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.U014RowChangedEvent) Is Nothing) Then
                RaiseEvent U014RowChanged(Me, New U014RowChangeEvent(CType(e.Row,U014Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.U014RowChangingEvent) Is Nothing) Then
                RaiseEvent U014RowChanging(Me, New U014RowChangeEvent(CType(e.Row,U014Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.U014RowDeletedEvent) Is Nothing) Then
                RaiseEvent U014RowDeleted(Me, New U014RowChangeEvent(CType(e.Row,U014Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.U014RowDeletingEvent) Is Nothing) Then
                RaiseEvent U014RowDeleting(Me, New U014RowChangeEvent(CType(e.Row,U014Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveU014Row(ByVal row As U014Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Sagyo = New DataSet_Sagyo()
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
            attribute2.FixedValue = "U014DataTable"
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
    Partial Public Class U020DataTable
        Inherits Global.System.Data.TypedTableBase(Of U020Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_損料単価カウントID As Global.System.Data.DataColumn
        
        Private columnA002_ワーク_差分更新用 As Global.System.Data.DataColumn
        
        Private columnA004_単価別ID As Global.System.Data.DataColumn
        
        Private columnD010_更新日 As Global.System.Data.DataColumn
        
        Private columnA010_単位 As Global.System.Data.DataColumn
        
        Private columnM020_単位あわせ As Global.System.Data.DataColumn
        
        Private columnC010_指定単価 As Global.System.Data.DataColumn
        
        Private columnC011_基礎価格_1欄 As Global.System.Data.DataColumn
        
        Private columnC012_運転1時間当たり損料_9欄 As Global.System.Data.DataColumn
        
        Private columnC013_供用1日_当たり損料_11欄 As Global.System.Data.DataColumn
        
        Private columnC014_運転1時間当たり換算値損料_13欄 As Global.System.Data.DataColumn
        
        Private columnC015_供用1日_当たり換算値損料_15欄 As Global.System.Data.DataColumn
        
        Private columnS010_標準使用年数_年_2欄 As Global.System.Data.DataColumn
        
        Private columnS011_年間標準運転時間_時間_3欄 As Global.System.Data.DataColumn
        
        Private columnS012_年間標準運転日数_日_4欄 As Global.System.Data.DataColumn
        
        Private columnS013_年間標準供用日数_日_5欄 As Global.System.Data.DataColumn
        
        Private columnS014_維持修理費率_6欄 As Global.System.Data.DataColumn
        
        Private columnS015_年間管理費率_7欄 As Global.System.Data.DataColumn
        
        Private columnS016_運転1時間当たり損料率_8欄 As Global.System.Data.DataColumn
        
        Private columnS017_供用1日_当たり損料率_10欄 As Global.System.Data.DataColumn
        
        Private columnS018_運転1時間当たり換算値損料率_12欄 As Global.System.Data.DataColumn
        
        Private columnS019_供用1日_当たり換算値損料率_14欄 As Global.System.Data.DataColumn
        
        Private columnS020_機関出力_PS_1 As Global.System.Data.DataColumn
        
        Private columnS021_機関出力_PS_2 As Global.System.Data.DataColumn
        
        Private columnS022_機械重量_t As Global.System.Data.DataColumn
        
        Private columnS023_残存率 As Global.System.Data.DataColumn
        
        Private columnM010_燃料消費率 As Global.System.Data.DataColumn
        
        Private columnS030_機械輸送補正 As Global.System.Data.DataColumn
        
        Private columnS031_基礎価格補正 As Global.System.Data.DataColumn
        
        Private columnS032_保険料率 As Global.System.Data.DataColumn
        
        Private columnS033_運転日当たり運転時間_T As Global.System.Data.DataColumn
        
        Private columnS034_供用日当たり運転時間_t As Global.System.Data.DataColumn
        
        Private columnS035_低騒音_低振動割増率 As Global.System.Data.DataColumn
        
        Private columnS036_超低騒音_超低振動割増率 As Global.System.Data.DataColumn
        
        Private columnS040_貸与_現場損料率 As Global.System.Data.DataColumn
        
        Private columnS041_貸与_年間管理費率 As Global.System.Data.DataColumn
        
        Private columnC040_貸与_現場損料費 As Global.System.Data.DataColumn
        
        Private columnC041_貸与_供用日機械管理費 As Global.System.Data.DataColumn
        
        Private columnC042_貸与_換算損料 As Global.System.Data.DataColumn
        
        Private columnC043_貸与_評価額 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "U020"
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
        Public ReadOnly Property A000_損料単価カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_損料単価カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A002_ワーク_差分更新用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA002_ワーク_差分更新用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A004_単価別IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA004_単価別ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D010_更新日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD010_更新日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M020_単位あわせColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnM020_単位あわせ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C010_指定単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010_指定単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C011_基礎価格_1欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC011_基礎価格_1欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C012_運転1時間当たり損料_9欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC012_運転1時間当たり損料_9欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C013_供用1日_当たり損料_11欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC013_供用1日_当たり損料_11欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C014_運転1時間当たり換算値損料_13欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC014_運転1時間当たり換算値損料_13欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C015_供用1日_当たり換算値損料_15欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC015_供用1日_当たり換算値損料_15欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S010_標準使用年数_年_2欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS010_標準使用年数_年_2欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S011_年間標準運転時間_時間_3欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS011_年間標準運転時間_時間_3欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S012_年間標準運転日数_日_4欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS012_年間標準運転日数_日_4欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S013_年間標準供用日数_日_5欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS013_年間標準供用日数_日_5欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S014_維持修理費率_6欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS014_維持修理費率_6欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S015_年間管理費率_7欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS015_年間管理費率_7欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S016_運転1時間当たり損料率_8欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS016_運転1時間当たり損料率_8欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S017_供用1日_当たり損料率_10欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS017_供用1日_当たり損料率_10欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S018_運転1時間当たり換算値損料率_12欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS018_運転1時間当たり換算値損料率_12欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S019_供用1日_当たり換算値損料率_14欄Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS019_供用1日_当たり換算値損料率_14欄
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S020_機関出力_PS_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS020_機関出力_PS_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S021_機関出力_PS_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnS021_機関出力_PS_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S022_機械重量_tColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS022_機械重量_t
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U020RowChanging As U020RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U020RowChanged As U020RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U020RowDeleting As U020RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U020RowDeleted As U020RowChangeEventHandler
        
    End Class
    
End Class
