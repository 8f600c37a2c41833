Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T181DataTable
        Inherits Global.System.Data.TypedTableBase(Of T181Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnD000_運用開始年月 = MyBase.Columns("D000_運用開始年月")
            Me.columnD001_有効終了年月 = MyBase.Columns("D001_有効終了年月")
            Me.columnA000_帳票パターンカウントID = MyBase.Columns("A000_帳票パターンカウントID")
            Me.columnL003_行No_0_余白と拡大縮小率_1_10_項目の出力条件_999_帳票 = MyBase.Columns("L003_行No_0_余白と拡大縮小率_1_10_項目の出力条件_999_帳票")
            Me.columnA001_帳票ID = MyBase.Columns("A001_帳票ID")
            Me.columnA010_種類_出力条件_0_表題_1_明細_2_表末1_3_表末2_項目出力グループ_Label_文字枠_Line_線_Shape_四角_Trans_データ項目 = MyBase.Columns("A010_種類_出力条件_0_表題_1_明細_2_表末1_3_表末2_項目出力グループ_Label_文字枠_Line_線_Shape_四角_Trans_データ項目")
            Me.columnL001_インデックス = MyBase.Columns("L001_インデックス")
            Me.columnL010_上部余白 = MyBase.Columns("L010_上部余白")
            Me.columnL011_左余白 = MyBase.Columns("L011_左余白")
            Me.columnI010_プレビューの拡大縮小率 = MyBase.Columns("I010_プレビューの拡大縮小率")
            Me.columnI011_印刷の拡大縮小率 = MyBase.Columns("I011_印刷の拡大縮小率")
            Me.columnI012_書き出し項目名_0_する_1_しない = MyBase.Columns("I012_書き出し項目名_0_する_1_しない")
            Me.columnI020_出力フラグ = MyBase.Columns("I020_出力フラグ")
            Me.columnI021_出力フラグ = MyBase.Columns("I021_出力フラグ")
            Me.columnM020_条件 = MyBase.Columns("M020_条件")
            Me.columnM021_条件 = MyBase.Columns("M021_条件")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnD000_運用開始年月 = New Global.System.Data.DataColumn("D000_運用開始年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_運用開始年月)
            Me.columnD001_有効終了年月 = New Global.System.Data.DataColumn("D001_有効終了年月", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_有効終了年月)
            Me.columnA000_帳票パターンカウントID = New Global.System.Data.DataColumn("A000_帳票パターンカウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_帳票パターンカウントID)
            Me.columnL003_行No_0_余白と拡大縮小率_1_10_項目の出力条件_999_帳票 = New Global.System.Data.DataColumn("L003_行No_0_余白と拡大縮小率_1_10_項目の出力条件_999_帳票", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_行No_0_余白と拡大縮小率_1_10_項目の出力条件_999_帳票)
            Me.columnA001_帳票ID = New Global.System.Data.DataColumn("A001_帳票ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_帳票ID)
            Me.columnA010_種類_出力条件_0_表題_1_明細_2_表末1_3_表末2_項目出力グループ_Label_文字枠_Line_線_Shape_四角_Trans_データ項目 = New Global.System.Data.DataColumn("A010_種類_出力条件_0_表題_1_明細_2_表末1_3_表末2_項目出力グループ_Label_文字枠_Line_線_Shape_四角_Trans_データ項目", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_種類_出力条件_0_表題_1_明細_2_表末1_3_表末2_項目出力グループ_Label_文字枠_Line_線_Shape_四角_Trans_データ項目)
            Me.columnL001_インデックス = New Global.System.Data.DataColumn("L001_インデックス", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001_インデックス)
            Me.columnL010_上部余白 = New Global.System.Data.DataColumn("L010_上部余白", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010_上部余白)
            Me.columnL011_左余白 = New Global.System.Data.DataColumn("L011_左余白", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL011_左余白)
            Me.columnI010_プレビューの拡大縮小率 = New Global.System.Data.DataColumn("I010_プレビューの拡大縮小率", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_プレビューの拡大縮小率)
            Me.columnI011_印刷の拡大縮小率 = New Global.System.Data.DataColumn("I011_印刷の拡大縮小率", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_印刷の拡大縮小率)
            Me.columnI012_書き出し項目名_0_する_1_しない = New Global.System.Data.DataColumn("I012_書き出し項目名_0_する_1_しない", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_書き出し項目名_0_する_1_しない)
            Me.columnI020_出力フラグ = New Global.System.Data.DataColumn("I020_出力フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_出力フラグ)
            Me.columnI021_出力フラグ = New Global.System.Data.DataColumn("I021_出力フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021_出力フラグ)
            Me.columnM020_条件 = New Global.System.Data.DataColumn("M020_条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM020_条件)
            Me.columnM021_条件 = New Global.System.Data.DataColumn("M021_条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM021_条件)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnD000_運用開始年月, Me.columnD001_有効終了年月, Me.columnA000_帳票パターンカウントID, Me.columnL003_行No_0_余白と拡大縮小率_1_10_項目の出力条件_999_帳票, Me.columnA001_帳票ID, Me.columnA010_種類_出力条件_0_表題_1_明細_2_表末1_3_表末2_項目出力グループ_Label_文字枠_Line_線_Shape_四角_Trans_データ項目, Me.columnL001_インデックス}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnD000_運用開始年月.AllowDBNull = false
            Me.columnD001_有効終了年月.AllowDBNull = false
            Me.columnA000_帳票パターンカウントID.AllowDBNull = false
            Me.columnA000_帳票パターンカウントID.MaxLength = 30
            Me.columnL003_行No_0_余白と拡大縮小率_1_10_項目の出力条件_999_帳票.AllowDBNull = false
            Me.columnA001_帳票ID.AllowDBNull = false
            Me.columnA001_帳票ID.MaxLength = 30
            Me.columnA010_種類_出力条件_0_表題_1_明細_2_表末1_3_表末2_項目出力グループ_Label_文字枠_Line_線_Shape_四角_Trans_データ項目.AllowDBNull = false
            Me.columnA010_種類_出力条件_0_表題_1_明細_2_表末1_3_表末2_項目出力グループ_Label_文字枠_Line_線_Shape_四角_Trans_データ項目.MaxLength = 10
            Me.columnL001_インデックス.AllowDBNull = false
            Me.columnM020_条件.MaxLength = 536870910
            Me.columnM021_条件.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT181Row() As T181Row
            Return CType(Me.NewRow,T181Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T181Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T181Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T181RowChangedEvent) Is Nothing) Then
                RaiseEvent T181RowChanged(Me, New T181RowChangeEvent(CType(e.Row,T181Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T181RowChangingEvent) Is Nothing) Then
                RaiseEvent T181RowChanging(Me, New T181RowChangeEvent(CType(e.Row,T181Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T181RowDeletedEvent) Is Nothing) Then
                RaiseEvent T181RowDeleted(Me, New T181RowChangeEvent(CType(e.Row,T181Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T181RowDeletingEvent) Is Nothing) Then
                RaiseEvent T181RowDeleting(Me, New T181RowChangeEvent(CType(e.Row,T181Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT181Row(ByVal row As T181Row)
            Me.Rows.Remove(row)
        End Sub
        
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
            attribute2.FixedValue = "T181DataTable"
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
    Partial Public Class T182DataTable
        Inherits Global.System.Data.TypedTableBase(Of T182Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnA000_出力帳票カウントID As Global.System.Data.DataColumn
        
        Private columnI000_ID枝番_0_印刷_1_テキスト書出し As Global.System.Data.DataColumn
        
        Private columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し As Global.System.Data.DataColumn
        
        Private columnL001_インデックス As Global.System.Data.DataColumn
        
        Private columnA010_テーブル名 As Global.System.Data.DataColumn
        
        Private columnM010_計算式 As Global.System.Data.DataColumn
        
        Private columnM011_出力条件 As Global.System.Data.DataColumn
        
        Private columnL010_ZOrder_小To大_後To前 As Global.System.Data.DataColumn
        
        Private columnI010_セクション_0_表題_1_明細_2_表末1_3_表末2 As Global.System.Data.DataColumn
        
        Private columnI011_枠_0_共通_1_4_枠1_4 As Global.System.Data.DataColumn
        
        Private columnI012_セクション変更_0_変更可_1_変更不可_2_表末12変更可 As Global.System.Data.DataColumn
        
        Private columnI013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付 As Global.System.Data.DataColumn
        
        Private columnE010_テンプレート１ As Global.System.Data.DataColumn
        
        Private columnE011_テンプレート２ As Global.System.Data.DataColumn
        
        Private columnE012_テンプレート３ As Global.System.Data.DataColumn
        
        Private columnE013_テンプレート４ As Global.System.Data.DataColumn
        
        Private columnM020_項目名_設計書データとつながらない項目 As Global.System.Data.DataColumn
        
        Private columnL020_X1_左端座標 As Global.System.Data.DataColumn
        
        Private columnL021_Y1_上端座標 As Global.System.Data.DataColumn
        
        Private columnL022_X2_項目幅 As Global.System.Data.DataColumn
        
        Private columnL023_Y2_項目高さ As Global.System.Data.DataColumn
        
        Private columnL024_背景色 As Global.System.Data.DataColumn
        
        Private columnI020_バックスタイル_0_透明_1_不透明 As Global.System.Data.DataColumn
        
        Private columnA030_フォントネーム As Global.System.Data.DataColumn
        
        Private columnS030_フォントサイズ As Global.System.Data.DataColumn
        
        Private columnI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え As Global.System.Data.DataColumn
        
        Private columnI031_太字_Minus1_する_0_しない As Global.System.Data.DataColumn
        
        Private columnI032_斜体_Minus1_する_0_しない As Global.System.Data.DataColumn
        
        Private columnI033_下線_Minus1_する_0_しない As Global.System.Data.DataColumn
        
        Private columnI034_取り消し線_Minus1_する_0_しない As Global.System.Data.DataColumn
        
        Private columnI035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent As Global.System.Data.DataColumn
        
        Private columnL030_文字色 As Global.System.Data.DataColumn
        
        Private columnI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ As Global.System.Data.DataColumn
        
        Private columnI041_線の太さ As Global.System.Data.DataColumn
        
        Private columnL040_線の色 As Global.System.Data.DataColumn
        
        Private columnI042_矢印の向き_0_なし_1_始点_2_終点_3_両方 As Global.System.Data.DataColumn
        
        Private columnI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印 As Global.System.Data.DataColumn
        
        Private columnI050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01 As Global.System.Data.DataColumn
        
        Private columnI051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視 As Global.System.Data.DataColumn
        
        Private columnI052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ As Global.System.Data.DataColumn
        
        Private columnA060_自動調節_区切り文字 As Global.System.Data.DataColumn
        
        Private columnI060_自動調節_0_しない_1_する As Global.System.Data.DataColumn
        
        Private columnA100_部材集計_項目名_表示用 As Global.System.Data.DataColumn
        
        Private columnI100_部材集計_明細行_0_しない_1_する As Global.System.Data.DataColumn
        
        Private columnI101_部材集計_改ページ_0_しない_1_する As Global.System.Data.DataColumn
        
        Private columnI110_部材集計_集計行の出力_0_しない_1_する As Global.System.Data.DataColumn
        
        Private columnI111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計 As Global.System.Data.DataColumn
        
        Private columnI120_部材集計_総計_0_しない_1_する As Global.System.Data.DataColumn
        
        Private columnI130_部材集計_順序_0_並べ替えない_1_昇順_2_降順 As Global.System.Data.DataColumn
        
        Private columnI131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where As Global.System.Data.DataColumn
        
        Private columnM100_部材集計_検索条件 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T182"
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
        Public ReadOnly Property A000_出力帳票カウントIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA000_出力帳票カウントID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I000_ID枝番_0_印刷_1_テキスト書出しColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_ID枝番_0_印刷_1_テキスト書出し
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出しColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L001_インデックスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001_インデックス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_テーブル名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_テーブル名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M010_計算式Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM010_計算式
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M011_出力条件Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM011_出力条件
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L010_ZOrder_小To大_後To前Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_ZOrder_小To大_後To前
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_セクション_0_表題_1_明細_2_表末1_3_表末2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_セクション_0_表題_1_明細_2_表末1_3_表末2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I011_枠_0_共通_1_4_枠1_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_枠_0_共通_1_4_枠1_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_セクション変更_0_変更可_1_変更不可_2_表末12変更可
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property E010_テンプレート１Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnE010_テンプレート１
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property E011_テンプレート２Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnE011_テンプレート２
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property E012_テンプレート３Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnE012_テンプレート３
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property E013_テンプレート４Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnE013_テンプレート４
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M020_項目名_設計書データとつながらない項目Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM020_項目名_設計書データとつながらない項目
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L020_X1_左端座標Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL020_X1_左端座標
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L021_Y1_上端座標Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL021_Y1_上端座標
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L022_X2_項目幅Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL022_X2_項目幅
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L023_Y2_項目高さColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL023_Y2_項目高さ
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T182RowChanging As T182RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T182RowChanged As T182RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T182RowDeleting As T182RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T182RowDeleted As T182RowChangeEventHandler
        
    End Class
    
End Class
