Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U020DataTable
        Inherits Global.System.Data.TypedTableBase(Of U020Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_損料単価カウントID = New Global.System.Data.DataColumn("A000_損料単価カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_損料単価カウントID)
            Me.columnA002_ワーク_差分更新用 = New Global.System.Data.DataColumn("A002_ワーク_差分更新用", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA002_ワーク_差分更新用)
            Me.columnA004_単価別ID = New Global.System.Data.DataColumn("A004_単価別ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004_単価別ID)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnA010_単位 = New Global.System.Data.DataColumn("A010_単位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_単位)
            Me.columnM020_単位あわせ = New Global.System.Data.DataColumn("M020_単位あわせ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM020_単位あわせ)
            Me.columnC010_指定単価 = New Global.System.Data.DataColumn("C010_指定単価", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_指定単価)
            Me.columnC011_基礎価格_1欄 = New Global.System.Data.DataColumn("C011_基礎価格_1欄", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC011_基礎価格_1欄)
            Me.columnC012_運転1時間当たり損料_9欄 = New Global.System.Data.DataColumn("C012_運転1時間当たり損料_9欄", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC012_運転1時間当たり損料_9欄)
            Me.columnC013_供用1日_当たり損料_11欄 = New Global.System.Data.DataColumn("C013_供用1日_当たり損料_11欄", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC013_供用1日_当たり損料_11欄)
            Me.columnC014_運転1時間当たり換算値損料_13欄 = New Global.System.Data.DataColumn("C014_運転1時間当たり換算値損料_13欄", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC014_運転1時間当たり換算値損料_13欄)
            Me.columnC015_供用1日_当たり換算値損料_15欄 = New Global.System.Data.DataColumn("C015_供用1日_当たり換算値損料_15欄", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC015_供用1日_当たり換算値損料_15欄)
            Me.columnS010_標準使用年数_年_2欄 = New Global.System.Data.DataColumn("S010_標準使用年数_年_2欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS010_標準使用年数_年_2欄)
            Me.columnS011_年間標準運転時間_時間_3欄 = New Global.System.Data.DataColumn("S011_年間標準運転時間_時間_3欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS011_年間標準運転時間_時間_3欄)
            Me.columnS012_年間標準運転日数_日_4欄 = New Global.System.Data.DataColumn("S012_年間標準運転日数_日_4欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS012_年間標準運転日数_日_4欄)
            Me.columnS013_年間標準供用日数_日_5欄 = New Global.System.Data.DataColumn("S013_年間標準供用日数_日_5欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS013_年間標準供用日数_日_5欄)
            Me.columnS014_維持修理費率_6欄 = New Global.System.Data.DataColumn("S014_維持修理費率_6欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS014_維持修理費率_6欄)
            Me.columnS015_年間管理費率_7欄 = New Global.System.Data.DataColumn("S015_年間管理費率_7欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS015_年間管理費率_7欄)
            Me.columnS016_運転1時間当たり損料率_8欄 = New Global.System.Data.DataColumn("S016_運転1時間当たり損料率_8欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS016_運転1時間当たり損料率_8欄)
            Me.columnS017_供用1日_当たり損料率_10欄 = New Global.System.Data.DataColumn("S017_供用1日_当たり損料率_10欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS017_供用1日_当たり損料率_10欄)
            Me.columnS018_運転1時間当たり換算値損料率_12欄 = New Global.System.Data.DataColumn("S018_運転1時間当たり換算値損料率_12欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS018_運転1時間当たり換算値損料率_12欄)
            Me.columnS019_供用1日_当たり換算値損料率_14欄 = New Global.System.Data.DataColumn("S019_供用1日_当たり換算値損料率_14欄", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS019_供用1日_当たり換算値損料率_14欄)
            Me.columnS020_機関出力_PS_1 = New Global.System.Data.DataColumn("S020_機関出力_PS_1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS020_機関出力_PS_1)
            Me.columnS021_機関出力_PS_2 = New Global.System.Data.DataColumn("S021_機関出力_PS_2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS021_機関出力_PS_2)
            Me.columnS022_機械重量_t = New Global.System.Data.DataColumn("S022_機械重量_t", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS022_機械重量_t)
            Me.columnS023_残存率 = New Global.System.Data.DataColumn("S023_残存率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS023_残存率)
            Me.columnM010_燃料消費率 = New Global.System.Data.DataColumn("M010_燃料消費率", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_燃料消費率)
            Me.columnS030_機械輸送補正 = New Global.System.Data.DataColumn("S030_機械輸送補正", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS030_機械輸送補正)
            Me.columnS031_基礎価格補正 = New Global.System.Data.DataColumn("S031_基礎価格補正", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS031_基礎価格補正)
            Me.columnS032_保険料率 = New Global.System.Data.DataColumn("S032_保険料率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS032_保険料率)
            Me.columnS033_運転日当たり運転時間_T = New Global.System.Data.DataColumn("S033_運転日当たり運転時間_T", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS033_運転日当たり運転時間_T)
            Me.columnS034_供用日当たり運転時間_t = New Global.System.Data.DataColumn("S034_供用日当たり運転時間_t", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS034_供用日当たり運転時間_t)
            Me.columnS035_低騒音_低振動割増率 = New Global.System.Data.DataColumn("S035_低騒音_低振動割増率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS035_低騒音_低振動割増率)
            Me.columnS036_超低騒音_超低振動割増率 = New Global.System.Data.DataColumn("S036_超低騒音_超低振動割増率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS036_超低騒音_超低振動割増率)
            Me.columnS040_貸与_現場損料率 = New Global.System.Data.DataColumn("S040_貸与_現場損料率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS040_貸与_現場損料率)
            Me.columnS041_貸与_年間管理費率 = New Global.System.Data.DataColumn("S041_貸与_年間管理費率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS041_貸与_年間管理費率)
            Me.columnC040_貸与_現場損料費 = New Global.System.Data.DataColumn("C040_貸与_現場損料費", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC040_貸与_現場損料費)
            Me.columnC041_貸与_供用日機械管理費 = New Global.System.Data.DataColumn("C041_貸与_供用日機械管理費", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC041_貸与_供用日機械管理費)
            Me.columnC042_貸与_換算損料 = New Global.System.Data.DataColumn("C042_貸与_換算損料", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC042_貸与_換算損料)
            Me.columnC043_貸与_評価額 = New Global.System.Data.DataColumn("C043_貸与_評価額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC043_貸与_評価額)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_損料単価カウントID}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_損料単価カウントID.AllowDBNull = false
            Me.columnA000_損料単価カウントID.MaxLength = 30
            Me.columnA002_ワーク_差分更新用.MaxLength = 30
            Me.columnA004_単価別ID.MaxLength = 30
            Me.columnA010_単位.MaxLength = 50
            Me.columnM020_単位あわせ.MaxLength = 536870910
            Me.columnM010_燃料消費率.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewU020Row() As U020Row
            Return CType(Me.NewRow,U020Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New U020Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(U020Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.U020RowChangedEvent) Is Nothing) Then
                RaiseEvent U020RowChanged(Me, New U020RowChangeEvent(CType(e.Row,U020Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.U020RowChangingEvent) Is Nothing) Then
                RaiseEvent U020RowChanging(Me, New U020RowChangeEvent(CType(e.Row,U020Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.U020RowDeletedEvent) Is Nothing) Then
                RaiseEvent U020RowDeleted(Me, New U020RowChangeEvent(CType(e.Row,U020Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.U020RowDeletingEvent) Is Nothing) Then
                RaiseEvent U020RowDeleting(Me, New U020RowChangeEvent(CType(e.Row,U020Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveU020Row(ByVal row As U020Row)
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
            attribute2.FixedValue = "U020DataTable"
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
    Partial Public Class U024DataTable
        Inherits Global.System.Data.TypedTableBase(Of U024Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_損料単価カウントID As Global.System.Data.DataColumn
        
        Private columnD000_運用開始年月 As Global.System.Data.DataColumn
        
        Private columnD001_有効終了年月 As Global.System.Data.DataColumn
        
        Private columnA002_ワーク As Global.System.Data.DataColumn
        
        Private columnA003_損料単価CJ As Global.System.Data.DataColumn
        
        Private columnA004_損料単価標準ID As Global.System.Data.DataColumn
        
        Private columnA005_参照基準ID As Global.System.Data.DataColumn
        
        Private columnA006_参照基準区分 As Global.System.Data.DataColumn
        
        Private columnA007_参照基準標準ユーザー As Global.System.Data.DataColumn
        
        Private columnA008_参照基準Type As Global.System.Data.DataColumn
        
        Private columnA010_カナ名 As Global.System.Data.DataColumn
        
        Private columnA011_名称 As Global.System.Data.DataColumn
        
        Private columnA012_規格 As Global.System.Data.DataColumn
        
        Private columnA013_備考 As Global.System.Data.DataColumn
        
        Private columnA014_単位 As Global.System.Data.DataColumn
        
        Private columnA015_キーワード As Global.System.Data.DataColumn
        
        Private columnA020_ユーザー集計区分 As Global.System.Data.DataColumn
        
        Private columnD010_更新日 As Global.System.Data.DataColumn
        
        Private columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価 As Global.System.Data.DataColumn
        
        Private columnI011_特殊製品_0_標準_1_特殊製品 As Global.System.Data.DataColumn
        
        Private columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか As Global.System.Data.DataColumn
        
        Private columnI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音 As Global.System.Data.DataColumn
        
        Private columnI014_共通仮設費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI015_現場管理費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI016_一般管理費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI017_計算式区分_0_999_標準_機械運転計算式分類 As Global.System.Data.DataColumn
        
        Private columnI018_歩掛集計分類_0_9_分類 As Global.System.Data.DataColumn
        
        Private columnI020_I_予備1 As Global.System.Data.DataColumn
        
        Private columnI021_率掛処理_0_対象にする_1_対象にしない As Global.System.Data.DataColumn
        
        Private columnI022_諸経費_0_設定する_1_しない As Global.System.Data.DataColumn
        
        Private columnI023_I_予備2 As Global.System.Data.DataColumn
        
        Private columnC010_労務歩掛_集計区分eq市場単価のときのみ As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "U024"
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
        Public ReadOnly Property A002_ワークColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA002_ワーク
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A003_損料単価CJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA003_損料単価CJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A004_損料単価標準IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA004_損料単価標準ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A005_参照基準IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA005_参照基準ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A006_参照基準区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006_参照基準区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A007_参照基準標準ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007_参照基準標準ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A008_参照基準TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008_参照基準Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_カナ名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_カナ名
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
        Public ReadOnly Property A012_規格Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_規格
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A013_備考Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_備考
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A014_単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA014_単位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A015_キーワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015_キーワード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A020_ユーザー集計区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA020_ユーザー集計区分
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
        Public ReadOnly Property I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I011_特殊製品_0_標準_1_特殊製品Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_特殊製品_0_標準_1_特殊製品
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音
            End Get
        End Property
        
    End Class
    
End Class
