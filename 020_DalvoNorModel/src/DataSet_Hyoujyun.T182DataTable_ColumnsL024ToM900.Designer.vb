Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T182DataTable
        Inherits Global.System.Data.TypedTableBase(Of T182Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L024_背景色Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL024_背景色
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I020_バックスタイル_0_透明_1_不透明Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI020_バックスタイル_0_透明_1_不透明
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A030_フォントネームColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA030_フォントネーム
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property S030_フォントサイズColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS030_フォントサイズ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃えColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I031_太字_Minus1_する_0_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI031_太字_Minus1_する_0_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I032_斜体_Minus1_する_0_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI032_斜体_Minus1_する_0_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I033_下線_Minus1_する_0_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI033_下線_Minus1_する_0_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I034_取り消し線_Minus1_する_0_しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI034_取り消し線_Minus1_する_0_しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5PercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L030_文字色Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL030_文字色
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_TransのみColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I041_線の太さColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI041_線の太さ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L040_線の色Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL040_線の色
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I042_矢印の向き_0_なし_1_始点_2_終点_3_両方Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI042_矢印の向き_0_なし_1_始点_2_終点_3_両方
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A060_自動調節_区切り文字Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA060_自動調節_区切り文字
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I060_自動調節_0_しない_1_するColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI060_自動調節_0_しない_1_する
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A100_部材集計_項目名_表示用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA100_部材集計_項目名_表示用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I100_部材集計_明細行_0_しない_1_するColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI100_部材集計_明細行_0_しない_1_する
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I101_部材集計_改ページ_0_しない_1_するColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI101_部材集計_改ページ_0_しない_1_する
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I110_部材集計_集計行の出力_0_しない_1_するColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI110_部材集計_集計行の出力_0_しない_1_する
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I120_部材集計_総計_0_しない_1_するColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI120_部材集計_総計_0_しない_1_する
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI130_部材集計_順序_0_並べ替えない_1_昇順_2_降順
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_WhereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property M100_部材集計_検索条件Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnM100_部材集計_検索条件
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T182Row
            Get
                Return CType(Me.Rows(index),T182Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddT182Row(ByVal row As T182Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddT182Row( _
                    ByVal B000_制御 As Byte,  _
                    ByVal L000_設計書No As Integer,  _
                    ByVal A000_出力帳票カウントID As String,  _
                    ByVal I000_ID枝番_0_印刷_1_テキスト書出し As Short,  _
                    ByVal A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し As String,  _
                    ByVal L001_インデックス As Integer,  _
                    ByVal A010_テーブル名 As String,  _
                    ByVal M010_計算式 As String,  _
                    ByVal M011_出力条件 As String,  _
                    ByVal L010_ZOrder_小To大_後To前 As Integer,  _
                    ByVal I010_セクション_0_表題_1_明細_2_表末1_3_表末2 As Short,  _
                    ByVal I011_枠_0_共通_1_4_枠1_4 As Short,  _
                    ByVal I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可 As Short,  _
                    ByVal I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付 As Short,  _
                    ByVal E010_テンプレート１() As Byte,  _
                    ByVal E011_テンプレート２() As Byte,  _
                    ByVal E012_テンプレート３() As Byte,  _
                    ByVal E013_テンプレート４() As Byte,  _
                    ByVal M020_項目名_設計書データとつながらない項目 As String,  _
                    ByVal L020_X1_左端座標 As Integer,  _
                    ByVal L021_Y1_上端座標 As Integer,  _
                    ByVal L022_X2_項目幅 As Integer,  _
                    ByVal L023_Y2_項目高さ As Integer,  _
                    ByVal L024_背景色 As Integer,  _
                    ByVal I020_バックスタイル_0_透明_1_不透明 As Short,  _
                    ByVal A030_フォントネーム As String,  _
                    ByVal S030_フォントサイズ As Single,  _
                    ByVal I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え As Short,  _
                    ByVal I031_太字_Minus1_する_0_しない As Short,  _
                    ByVal I032_斜体_Minus1_する_0_しない As Short,  _
                    ByVal I033_下線_Minus1_する_0_しない As Short,  _
                    ByVal I034_取り消し線_Minus1_する_0_しない As Short,  _
                    ByVal I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent As Short,  _
                    ByVal L030_文字色 As Integer,  _
                    ByVal I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ As Short,  _
                    ByVal I041_線の太さ As Short,  _
                    ByVal L040_線の色 As Integer,  _
                    ByVal I042_矢印の向き_0_なし_1_始点_2_終点_3_両方 As Short,  _
                    ByVal I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印 As Short,  _
                    ByVal I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01 As Short,  _
                    ByVal I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視 As Short,  _
                    ByVal I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ As Short,  _
                    ByVal A060_自動調節_区切り文字 As String,  _
                    ByVal I060_自動調節_0_しない_1_する As Short,  _
                    ByVal A100_部材集計_項目名_表示用 As String,  _
                    ByVal I100_部材集計_明細行_0_しない_1_する As Short,  _
                    ByVal I101_部材集計_改ページ_0_しない_1_する As Short,  _
                    ByVal I110_部材集計_集計行の出力_0_しない_1_する As Short,  _
                    ByVal I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計 As Short,  _
                    ByVal I120_部材集計_総計_0_しない_1_する As Short,  _
                    ByVal I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順 As Short,  _
                    ByVal I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where As Short,  _
                    ByVal M100_部材集計_検索条件 As String,  _
                    ByVal M900_M_予備1 As String) As T182Row
            Dim rowT182Row As T182Row = CType(Me.NewRow,T182Row)
            Dim columnValuesArray() As Object = New Object() {B000_制御, L000_設計書No, A000_出力帳票カウントID, I000_ID枝番_0_印刷_1_テキスト書出し, A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し, L001_インデックス, A010_テーブル名, M010_計算式, M011_出力条件, L010_ZOrder_小To大_後To前, I010_セクション_0_表題_1_明細_2_表末1_3_表末2, I011_枠_0_共通_1_4_枠1_4, I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可, I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付, E010_テンプレート１, E011_テンプレート２, E012_テンプレート３, E013_テンプレート４, M020_項目名_設計書データとつながらない項目, L020_X1_左端座標, L021_Y1_上端座標, L022_X2_項目幅, L023_Y2_項目高さ, L024_背景色, I020_バックスタイル_0_透明_1_不透明, A030_フォントネーム, S030_フォントサイズ, I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え, I031_太字_Minus1_する_0_しない, I032_斜体_Minus1_する_0_しない, I033_下線_Minus1_する_0_しない, I034_取り消し線_Minus1_する_0_しない, I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent, L030_文字色, I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ, I041_線の太さ, L040_線の色, I042_矢印の向き_0_なし_1_始点_2_終点_3_両方, I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印, I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01, I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視, I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ, A060_自動調節_区切り文字, I060_自動調節_0_しない_1_する, A100_部材集計_項目名_表示用, I100_部材集計_明細行_0_しない_1_する, I101_部材集計_改ページ_0_しない_1_する, I110_部材集計_集計行の出力_0_しない_1_する, I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計, I120_部材集計_総計_0_しない_1_する, I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順, I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where, M100_部材集計_検索条件, M900_M_予備1}
            rowT182Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT182Row)
            Return rowT182Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByL000_設計書NoA000_出力帳票カウントIDI000_ID枝番_0_印刷_1_テキスト書出しA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出しL001_インデックス(ByVal L000_設計書No As Integer, ByVal A000_出力帳票カウントID As String, ByVal I000_ID枝番_0_印刷_1_テキスト書出し As Short, ByVal A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し As String, ByVal L001_インデックス As Integer) As T182Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, A000_出力帳票カウントID, I000_ID枝番_0_印刷_1_テキスト書出し, A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し, L001_インデックス}),T182Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T182DataTable = CType(MyBase.Clone,T182DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T182DataTable()
        End Function
        
    End Class
    
End Class
