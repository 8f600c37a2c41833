Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T227DataTable
        Inherits Global.System.Data.TypedTableBase(Of T227Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_カウントID As Global.System.Data.DataColumn
        
        Private columnL003_行No As Global.System.Data.DataColumn
        
        Private columnD000_運用開始年月 As Global.System.Data.DataColumn
        
        Private columnD001_有効終了年月 As Global.System.Data.DataColumn
        
        Private columnA003_CJ As Global.System.Data.DataColumn
        
        Private columnA004_標準ID As Global.System.Data.DataColumn
        
        Private columnA011_名称 As Global.System.Data.DataColumn
        
        Private columnI010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り As Global.System.Data.DataColumn
        
        Private columnD010_更新日 As Global.System.Data.DataColumn
        
        Private columnM010_備考_公開 As Global.System.Data.DataColumn
        
        Private columnM011_非公開 As Global.System.Data.DataColumn
        
        Private columnA020_港湾_機械コード As Global.System.Data.DataColumn
        
        Private columnS020_運転_運転時間 As Global.System.Data.DataColumn
        
        Private columnS021_就業_就業時間 As Global.System.Data.DataColumn
        
        Private columnA001_明細_ID As Global.System.Data.DataColumn
        
        Private columnA006_区分_ABCDEHIJ_D_Hのみ As Global.System.Data.DataColumn
        
        Private columnA007_標準ユーザー_0Z As Global.System.Data.DataColumn
        
        Private columnA008_Type_KNU_D_Hのみなので全部 As Global.System.Data.DataColumn
        
        Private columnC040_数量 As Global.System.Data.DataColumn
        
        Private columnL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 As Global.System.Data.DataColumn
        
        Private columnL041_分類数値_1_99 As Global.System.Data.DataColumn
        
        Private columnI040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT As Global.System.Data.DataColumn
        
        Private columnI041_使用単価_0_データ値_1_計算値 As Global.System.Data.DataColumn
        
        Private columnI042_計算式_0_999_標準_1000_1999_ユーザー As Global.System.Data.DataColumn
        
        Private columnI043_使用損料_0_指定なし_1_99_損料01_99 As Global.System.Data.DataColumn
        
        Private columnA041_数量端数処理 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_カウントID = MyBase.Columns("A000_カウントID")
            Me.columnL003_行No = MyBase.Columns("L003_行No")
            Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
            Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
            Me.columnA003_CJ = MyBase.Columns("A003_CJ")
            Me.columnA004_標準ID = MyBase.Columns("A004_標準ID")
            Me.columnA011_名称 = MyBase.Columns("A011_名称")
            Me.columnI010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り = MyBase.Columns("I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り")
            Me.columnD010_更新日 = MyBase.Columns("D010_更新日")
            Me.columnM010_備考_公開 = MyBase.Columns("M010_備考_公開")
            Me.columnM011_非公開 = MyBase.Columns("M011_非公開")
            Me.columnA020_港湾_機械コード = MyBase.Columns("A020_港湾_機械コード")
            Me.columnS020_運転_運転時間 = MyBase.Columns("S020_運転_運転時間")
            Me.columnS021_就業_就業時間 = MyBase.Columns("S021_就業_就業時間")
            Me.columnA001_明細_ID = MyBase.Columns("A001_明細_ID")
            Me.columnA006_区分_ABCDEHIJ_D_Hのみ = MyBase.Columns("A006_区分_ABCDEHIJ_D_Hのみ")
            Me.columnA007_標準ユーザー_0Z = MyBase.Columns("A007_標準ユーザー_0Z")
            Me.columnA008_Type_KNU_D_Hのみなので全部 = MyBase.Columns("A008_Type_KNU_D_Hのみなので全部")
            Me.columnC040_数量 = MyBase.Columns("C040_数量")
            Me.columnL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 = MyBase.Columns("L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99")
            Me.columnL041_分類数値_1_99 = MyBase.Columns("L041_分類数値_1_99")
            Me.columnI040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT = MyBase.Columns("I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT")
            Me.columnI041_使用単価_0_データ値_1_計算値 = MyBase.Columns("I041_使用単価_0_データ値_1_計算値")
            Me.columnI042_計算式_0_999_標準_1000_1999_ユーザー = MyBase.Columns("I042_計算式_0_999_標準_1000_1999_ユーザー")
            Me.columnI043_使用損料_0_指定なし_1_99_損料01_99 = MyBase.Columns("I043_使用損料_0_指定なし_1_99_損料01_99")
            Me.columnA041_数量端数処理 = MyBase.Columns("A041_数量端数処理")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(System.Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_カウントID = New Global.System.Data.DataColumn("A000_カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_カウントID)
            Me.columnL003_行No = New Global.System.Data.DataColumn("L003_行No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_行No)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA003_CJ = New Global.System.Data.DataColumn("A003_CJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003_CJ)
            Me.columnA004_標準ID = New Global.System.Data.DataColumn("A004_標準ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004_標準ID)
            Me.columnA011_名称 = New Global.System.Data.DataColumn("A011_名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_名称)
            Me.columnI010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り = New Global.System.Data.DataColumn("I010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_単位_0_運転1時間_1日当り換算値_13欄_運転1日当り_1_供用1日当り換算値_15欄_供用1日当り)
            Me.columnD010_更新日 = New Global.System.Data.DataColumn("D010_更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_更新日)
            Me.columnM010_備考_公開 = New Global.System.Data.DataColumn("M010_備考_公開", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_備考_公開)
            Me.columnM011_非公開 = New Global.System.Data.DataColumn("M011_非公開", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_非公開)
            Me.columnA020_港湾_機械コード = New Global.System.Data.DataColumn("A020_港湾_機械コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_港湾_機械コード)
            Me.columnS020_運転_運転時間 = New Global.System.Data.DataColumn("S020_運転_運転時間", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS020_運転_運転時間)
            Me.columnS021_就業_就業時間 = New Global.System.Data.DataColumn("S021_就業_就業時間", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS021_就業_就業時間)
            Me.columnA001_明細_ID = New Global.System.Data.DataColumn("A001_明細_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_明細_ID)
            Me.columnA006_区分_ABCDEHIJ_D_Hのみ = New Global.System.Data.DataColumn("A006_区分_ABCDEHIJ_D_Hのみ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_区分_ABCDEHIJ_D_Hのみ)
            Me.columnA007_標準ユーザー_0Z = New Global.System.Data.DataColumn("A007_標準ユーザー_0Z", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_標準ユーザー_0Z)
            Me.columnA008_Type_KNU_D_Hのみなので全部 = New Global.System.Data.DataColumn("A008_Type_KNU_D_Hのみなので全部", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_Type_KNU_D_Hのみなので全部)
            Me.columnC040_数量 = New Global.System.Data.DataColumn("C040_数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC040_数量)
            Me.columnL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 = New Global.System.Data.DataColumn("L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99)
            Me.columnL041_分類数値_1_99 = New Global.System.Data.DataColumn("L041_分類数値_1_99", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL041_分類数値_1_99)
            Me.columnI040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT = New Global.System.Data.DataColumn("I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT)
            Me.columnI041_使用単価_0_データ値_1_計算値 = New Global.System.Data.DataColumn("I041_使用単価_0_データ値_1_計算値", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI041_使用単価_0_データ値_1_計算値)
            Me.columnI042_計算式_0_999_標準_1000_1999_ユーザー = New Global.System.Data.DataColumn("I042_計算式_0_999_標準_1000_1999_ユーザー", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI042_計算式_0_999_標準_1000_1999_ユーザー)
            Me.columnI043_使用損料_0_指定なし_1_99_損料01_99 = New Global.System.Data.DataColumn("I043_使用損料_0_指定なし_1_99_損料01_99", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI043_使用損料_0_指定なし_1_99_損料01_99)
            Me.columnA041_数量端数処理 = New Global.System.Data.DataColumn("A041_数量端数処理", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA041_数量端数処理)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_カウントID, Me.columnL003_行No}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_カウントID.AllowDBNull = false
            Me.columnA000_カウントID.MaxLength = 30
            Me.columnL003_行No.AllowDBNull = false
            Me.columnA003_CJ.MaxLength = 20
            Me.columnA004_標準ID.MaxLength = 30
            Me.columnA011_名称.MaxLength = 50
            Me.columnM010_備考_公開.MaxLength = 536870910
            Me.columnM011_非公開.MaxLength = 536870910
            Me.columnA020_港湾_機械コード.MaxLength = 30
            Me.columnA001_明細_ID.MaxLength = 30
            Me.columnA006_区分_ABCDEHIJ_D_Hのみ.MaxLength = 1
            Me.columnA007_標準ユーザー_0Z.MaxLength = 1
            Me.columnA008_Type_KNU_D_Hのみなので全部.MaxLength = 1
            Me.columnA041_数量端数処理.MaxLength = 50
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT227Row() As T227Row
            Return CType(Me.NewRow,T227Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T227Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T227Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T227RowChanged(Me, New T227RowChangeEvent(CType(e.Row,T227Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T227RowChanging(Me, New T227RowChangeEvent(CType(e.Row,T227Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T227RowDeleted(Me, New T227RowChangeEvent(CType(e.Row,T227Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T227RowDeleting(Me, New T227RowChangeEvent(CType(e.Row,T227Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT227Row(ByVal row As T227Row)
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
            attribute2.FixedValue = "T227DataTable"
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
    Partial Public Class T228DataTable
        Inherits Global.System.Data.TypedTableBase(Of T228Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnD000_運用開始年月 As Global.System.Data.DataColumn
        
        Private columnD001_有効終了年月 As Global.System.Data.DataColumn
        
        Private columnA000_ID_S0K_0_共通_1_数量_2_単価 As Global.System.Data.DataColumn
        
        Private columnL003_行No_分類コード As Global.System.Data.DataColumn
        
        Private columnL004_枝No As Global.System.Data.DataColumn
        
        Private columnA010_変数名_分類 As Global.System.Data.DataColumn
        
        Private columnA011_枝名 As Global.System.Data.DataColumn
        
        Private columnM010_計算式 As Global.System.Data.DataColumn
        
        Private columnL010_WhatsThisHelpID As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T228"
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
        Public ReadOnly Property D000_運用開始年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD000_運用開始年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property D001_有効終了年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD001_有効終了年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A000_ID_S0K_0_共通_1_数量_2_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_ID_S0K_0_共通_1_数量_2_単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L003_行No_分類コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL003_行No_分類コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L004_枝NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL004_枝No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A010_変数名_分類Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_変数名_分類
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A011_枝名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_枝名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M010_計算式Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_計算式
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property L010_WhatsThisHelpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_WhatsThisHelpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property M900_M_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM900_M_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T228Row
            Get
                Return CType(Me.Rows(index),T228Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T228RowChanging As T228RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T228RowChanged As T228RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T228RowDeleting As T228RowChangeEventHandler
        
    End Class
    
End Class
