Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U031DataTable
        Inherits Global.System.Data.TypedTableBase(Of U031Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewU031Row() As U031Row
            Return CType(Me.NewRow,U031Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New U031Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(U031Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.U031RowChangedEvent) Is Nothing) Then
                RaiseEvent U031RowChanged(Me, New U031RowChangeEvent(CType(e.Row,U031Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.U031RowChangingEvent) Is Nothing) Then
                RaiseEvent U031RowChanging(Me, New U031RowChangeEvent(CType(e.Row,U031Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.U031RowDeletedEvent) Is Nothing) Then
                RaiseEvent U031RowDeleted(Me, New U031RowChangeEvent(CType(e.Row,U031Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.U031RowDeletingEvent) Is Nothing) Then
                RaiseEvent U031RowDeleting(Me, New U031RowChangeEvent(CType(e.Row,U031Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveU031Row(ByVal row As U031Row)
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
            attribute2.FixedValue = "U031DataTable"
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
    Partial Public Class U040DataTable
        Inherits Global.System.Data.TypedTableBase(Of U040Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnL001_積算No As Global.System.Data.DataColumn
        
        Private columnL002_階層ID As Global.System.Data.DataColumn
        
        Private columnL005_実行単価カウントNo As Global.System.Data.DataColumn
        
        Private columnD000_対象年月日 As Global.System.Data.DataColumn
        
        Private columnI000_条件完了_経費明細_積上区分 As Global.System.Data.DataColumn
        
        Private columnI001_再計算_経費明細_手修正区分 As Global.System.Data.DataColumn
        
        Private columnI002_単価表更新区分 As Global.System.Data.DataColumn
        
        Private columnA000_カウントID As Global.System.Data.DataColumn
        
        Private columnA001_明細ID As Global.System.Data.DataColumn
        
        Private columnA003_ユーザー_標準ユーザー As Global.System.Data.DataColumn
        
        Private columnA004_ユーザーID As Global.System.Data.DataColumn
        
        Private columnA006_区分 As Global.System.Data.DataColumn
        
        Private columnA007_標準ユーザー As Global.System.Data.DataColumn
        
        Private columnA008_Type As Global.System.Data.DataColumn
        
        Private columnA010_カナ名 As Global.System.Data.DataColumn
        
        Private columnA011_名称 As Global.System.Data.DataColumn
        
        Private columnA012_規格 As Global.System.Data.DataColumn
        
        Private columnA013_備考 As Global.System.Data.DataColumn
        
        Private columnA014_単位 As Global.System.Data.DataColumn
        
        Private columnA015_キーワード_経費明細_最低制限価格_調整変数 As Global.System.Data.DataColumn
        
        Private columnA016_明細備考 As Global.System.Data.DataColumn
        
        Private columnA017_数量計算式端数処理 As Global.System.Data.DataColumn
        
        Private columnA018_施工箇所_メモ As Global.System.Data.DataColumn
        
        Private columnA019_施工方法等 As Global.System.Data.DataColumn
        
        Private columnD010_更新日 As Global.System.Data.DataColumn
        
        Private columnD011_D_予備1 As Global.System.Data.DataColumn
        
        Private columnD012_D_予備2 As Global.System.Data.DataColumn
        
        Private columnD013_D_予備3 As Global.System.Data.DataColumn
        
        Private columnC010_数量 As Global.System.Data.DataColumn
        
        Private columnC011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる As Global.System.Data.DataColumn
        
        Private columnC012_金額 As Global.System.Data.DataColumn
        
        Private columnC013_表題数量_経費明細_最低制限価格_調整率 As Global.System.Data.DataColumn
        
        Private columnC014_表題合計_経費明細_最低制限価格_調整金額 As Global.System.Data.DataColumn
        
        Private columnC015_C_予備1 As Global.System.Data.DataColumn
        
        Private columnO010_階層数量 As Global.System.Data.DataColumn
        
        Private columnC020_係数 As Global.System.Data.DataColumn
        
        Private columnC030_労務補正_時間外 As Global.System.Data.DataColumn
        
        Private columnC031_労務補正_深夜 As Global.System.Data.DataColumn
        
        Private columnC032_労務補正_休日 As Global.System.Data.DataColumn
        
        Private columnC033_低入札用元数量 As Global.System.Data.DataColumn
        
        Private columnC034_低入札用元単価 As Global.System.Data.DataColumn
        
        Private columnC035_水替え数量 As Global.System.Data.DataColumn
        
        Private columnO030_階層時間外数量 As Global.System.Data.DataColumn
        
        Private columnO031_階層深夜数量 As Global.System.Data.DataColumn
        
        Private columnO035_階層水替え数量 As Global.System.Data.DataColumn
        
        Private columnI010_被系 As Global.System.Data.DataColumn
        
        Private columnI011_集計 As Global.System.Data.DataColumn
        
        Private columnI012_出力フラグ_出力する_出力しない As Global.System.Data.DataColumn
        
        Private columnI013_分割 As Global.System.Data.DataColumn
        
        Private columnI014_レベル3印刷_する_しない As Global.System.Data.DataColumn
        
        Private columnI015_置換え候補_経費明細_最低制限価格_調整項目 As Global.System.Data.DataColumn
        
        Private columnM010_名称計算式 As Global.System.Data.DataColumn
        
        Private columnM011_規格計算式 As Global.System.Data.DataColumn
        
        Private columnM012_数量計算式 As Global.System.Data.DataColumn
        
        Private columnM013_単位計算式 As Global.System.Data.DataColumn
        
        Private columnM014_単価計算式_経費明細_金額計算式 As Global.System.Data.DataColumn
        
        Private columnM015_係数計算式_経費明細_最低制限価格計算式 As Global.System.Data.DataColumn
        
        Private columnI020_集計区分_材料費_労務費_経費_損料_市場単価 As Global.System.Data.DataColumn
        
        Private columnI021_特殊製品_標準_特殊製品 As Global.System.Data.DataColumn
        
        Private columnI022_一覧優先_設定しない_する_一覧で上にくるかどうか As Global.System.Data.DataColumn
        
        Private columnI023_単価区分_基礎価格区分 As Global.System.Data.DataColumn
        
        Private columnI024_共通仮設費_設定する_しない As Global.System.Data.DataColumn
        
        Private columnI025_現場管理費_設定する_しない As Global.System.Data.DataColumn
        
        Private columnI026_一般管理費_設定する_しない As Global.System.Data.DataColumn
        
        Private columnI027_燃料区分_計算式区分 As Global.System.Data.DataColumn
        
        Private columnI028_歩掛集計分類 As Global.System.Data.DataColumn
        
        Private columnA020_ユーザー集計区分_経費明細_変数名 As Global.System.Data.DataColumn
        
        Private columnC040_労務歩掛_集計区分eq市場単価のときのみ As Global.System.Data.DataColumn
        
        Private columnO040_階層労務歩掛 As Global.System.Data.DataColumn
        
        Private columnM100_最優先基礎単価 As Global.System.Data.DataColumn
        
        Private columnM150_最優先損料単価 As Global.System.Data.DataColumn
        
        Private columnA030_外注 As Global.System.Data.DataColumn
        
        Private columnI030_諸雑費計上_する_しない As Global.System.Data.DataColumn
        
        Private columnI031_水替対象_しない_する As Global.System.Data.DataColumn
        
        Private columnI032_水替明細_しない_水替え日数計算 As Global.System.Data.DataColumn
        
        Private columnM030_船舶供用係数 As Global.System.Data.DataColumn
        
        Private columnM031_施工日数集計フラグ As Global.System.Data.DataColumn
        
        Private columnM032_M_予備1 As Global.System.Data.DataColumn
        
        Private columnM033_労務費一括割増 As Global.System.Data.DataColumn
        
        Private columnM034_機械損料一括補正 As Global.System.Data.DataColumn
        
        Private columnI033_共通仮設費_明細の設定_対象にする_対象にしない As Global.System.Data.DataColumn
        
        Private columnI034_現場管理費_明細の設定_対象にする_対象にしない As Global.System.Data.DataColumn
        
        Private columnI035_一般管理費_明細の設定_対象にする_対象にしない As Global.System.Data.DataColumn
        
        Private columnA040_明細ユーザー集計区分 As Global.System.Data.DataColumn
        
        Private columnI040_設計区分 As Global.System.Data.DataColumn
        
        Private columnI041_管理費区分_経費明細_最低制限価格_表示明細 As Global.System.Data.DataColumn
        
        Private columnI042_主たる工種 As Global.System.Data.DataColumn
        
        Private columnI043_集計区分 As Global.System.Data.DataColumn
        
        Private columnI044_設備分類番号 As Global.System.Data.DataColumn
        
        Private columnI045_処分費_0_設定しない_1_設定する As Global.System.Data.DataColumn
        
        Private columnI046_スクラップ費_0_設定しない_1_設定する As Global.System.Data.DataColumn
        
        Private columnI047_I_予備1 As Global.System.Data.DataColumn
        
        Private columnI048_I_予備2 As Global.System.Data.DataColumn
        
        Private columnI049_I_予備3 As Global.System.Data.DataColumn
        
        Private columnA050_総括表用単位 As Global.System.Data.DataColumn
        
        Private columnA051_明細メモ As Global.System.Data.DataColumn
        
        Private columnA052_低入札用数量 As Global.System.Data.DataColumn
        
        Private columnA053_低入札用単価 As Global.System.Data.DataColumn
        
        Private columnC050_総括表用数量 As Global.System.Data.DataColumn
        
        Private columnC051_単位当り_ユニットプライス_ As Global.System.Data.DataColumn
        
        Private columnC052_共通仮設費率額_ユニットプライス As Global.System.Data.DataColumn
        
        Private columnC053_現場管理費率額_ユニットプライス As Global.System.Data.DataColumn
        
        Private columnI050_率掛処理_0_設定しない_1_対象にする_2_対象にしない As Global.System.Data.DataColumn
        
        Private columnI051_率掛処理_明細の設定_対象にする_対象にしない As Global.System.Data.DataColumn
        
        Private columnI052_率掛処理区分 As Global.System.Data.DataColumn
        
        Private columnI053_諸経費_設定する_しない As Global.System.Data.DataColumn
        
        Private columnI054_諸経費_明細の設定_対象にする_対象にしない As Global.System.Data.DataColumn
        
        Private columnI055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方 As Global.System.Data.DataColumn
        
        Private columnC060_日当施工数量 As Global.System.Data.DataColumn
        
        Private columnC061_施工日数 As Global.System.Data.DataColumn
        
        Private columnC062_施工日数_編集 As Global.System.Data.DataColumn
        
        Private columnC063_施工日数補正率 As Global.System.Data.DataColumn
        
        Private columnC064_補正後施工日数 As Global.System.Data.DataColumn
        
        Private columnC065_誘導員配置人数 As Global.System.Data.DataColumn
        
        Private columnS010_率掛処理Percent As Global.System.Data.DataColumn
        
        Private columnS030_率掛処理_材料 As Global.System.Data.DataColumn
        
        Private columnS031_率掛処理_労務費 As Global.System.Data.DataColumn
        
        Private columnS032_率掛処理_経費 As Global.System.Data.DataColumn
        
        Private columnS033_率掛処理_損料 As Global.System.Data.DataColumn
        
        Private columnS034_率掛処理_市場単価 As Global.System.Data.DataColumn
        
        Private columnS035_率掛処理_実行単価 As Global.System.Data.DataColumn
        
        Private columnS036_共通仮設費率_ユニットプライス As Global.System.Data.DataColumn
        
        Private columnS037_現場管理費率_ユニットプライス As Global.System.Data.DataColumn
        
        Private columnS038_S_予備1 As Global.System.Data.DataColumn
        
        Private columnS039_S_予備2 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "U040"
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
        Public ReadOnly Property L005_実行単価カウントNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL005_実行単価カウントNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D000_対象年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD000_対象年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I000_条件完了_経費明細_積上区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_条件完了_経費明細_積上区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I001_再計算_経費明細_手修正区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI001_再計算_経費明細_手修正区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I002_単価表更新区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI002_単価表更新区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A000_カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A001_明細IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001_明細ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A003_ユーザー_標準ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA003_ユーザー_標準ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A004_ユーザーIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA004_ユーザーID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A006_区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006_区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A007_標準ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007_標準ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A008_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008_Type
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
        Public ReadOnly Property A015_キーワード_経費明細_最低制限価格_調整変数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015_キーワード_経費明細_最低制限価格_調整変数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A016_明細備考Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA016_明細備考
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A017_数量計算式端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA017_数量計算式端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A018_施工箇所_メモColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA018_施工箇所_メモ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A019_施工方法等Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA019_施工方法等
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
        Public ReadOnly Property D011_D_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD011_D_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D012_D_予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD012_D_予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D013_D_予備3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD013_D_予備3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C010_数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010_数量
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になるColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C012_金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC012_金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C013_表題数量_経費明細_最低制限価格_調整率Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC013_表題数量_経費明細_最低制限価格_調整率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C014_表題合計_経費明細_最低制限価格_調整金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC014_表題合計_経費明細_最低制限価格_調整金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C015_C_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC015_C_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property O010_階層数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnO010_階層数量
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C020_係数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC020_係数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C030_労務補正_時間外Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC030_労務補正_時間外
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C031_労務補正_深夜Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC031_労務補正_深夜
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U040RowChanging As U040RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U040RowChanged As U040RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U040RowDeleting As U040RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event U040RowDeleted As U040RowChangeEventHandler
        
    End Class
    
End Class
