Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T182DataTable
        Inherits Global.System.Data.TypedTableBase(Of T182Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnB000_制御 = MyBase.Columns("B000_制御")
            Me.columnL000_設計書No = MyBase.Columns("L000_設計書No")
            Me.columnA000_出力帳票カウントID = MyBase.Columns("A000_出力帳票カウントID")
            Me.columnI000_ID枝番_0_印刷_1_テキスト書出し = MyBase.Columns("I000_ID枝番_0_印刷_1_テキスト書出し")
            Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = MyBase.Columns("A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し")
            Me.columnL001_インデックス = MyBase.Columns("L001_インデックス")
            Me.columnA010_テーブル名 = MyBase.Columns("A010_テーブル名")
            Me.columnM010_計算式 = MyBase.Columns("M010_計算式")
            Me.columnM011_出力条件 = MyBase.Columns("M011_出力条件")
            Me.columnL010_ZOrder_小To大_後To前 = MyBase.Columns("L010_ZOrder_小To大_後To前")
            Me.columnI010_セクション_0_表題_1_明細_2_表末1_3_表末2 = MyBase.Columns("I010_セクション_0_表題_1_明細_2_表末1_3_表末2")
            Me.columnI011_枠_0_共通_1_4_枠1_4 = MyBase.Columns("I011_枠_0_共通_1_4_枠1_4")
            Me.columnI012_セクション変更_0_変更可_1_変更不可_2_表末12変更可 = MyBase.Columns("I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可")
            Me.columnI013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付 = MyBase.Columns("I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付")
            Me.columnE010_テンプレート１ = MyBase.Columns("E010_テンプレート１")
            Me.columnE011_テンプレート２ = MyBase.Columns("E011_テンプレート２")
            Me.columnE012_テンプレート３ = MyBase.Columns("E012_テンプレート３")
            Me.columnE013_テンプレート４ = MyBase.Columns("E013_テンプレート４")
            Me.columnM020_項目名_設計書データとつながらない項目 = MyBase.Columns("M020_項目名_設計書データとつながらない項目")
            Me.columnL020_X1_左端座標 = MyBase.Columns("L020_X1_左端座標")
            Me.columnL021_Y1_上端座標 = MyBase.Columns("L021_Y1_上端座標")
            Me.columnL022_X2_項目幅 = MyBase.Columns("L022_X2_項目幅")
            Me.columnL023_Y2_項目高さ = MyBase.Columns("L023_Y2_項目高さ")
            Me.columnL024_背景色 = MyBase.Columns("L024_背景色")
            Me.columnI020_バックスタイル_0_透明_1_不透明 = MyBase.Columns("I020_バックスタイル_0_透明_1_不透明")
            Me.columnA030_フォントネーム = MyBase.Columns("A030_フォントネーム")
            Me.columnS030_フォントサイズ = MyBase.Columns("S030_フォントサイズ")
            Me.columnI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え = MyBase.Columns("I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え")
            Me.columnI031_太字_Minus1_する_0_しない = MyBase.Columns("I031_太字_Minus1_する_0_しない")
            Me.columnI032_斜体_Minus1_する_0_しない = MyBase.Columns("I032_斜体_Minus1_する_0_しない")
            Me.columnI033_下線_Minus1_する_0_しない = MyBase.Columns("I033_下線_Minus1_する_0_しない")
            Me.columnI034_取り消し線_Minus1_する_0_しない = MyBase.Columns("I034_取り消し線_Minus1_する_0_しない")
            Me.columnI035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent = MyBase.Columns("I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent")
            Me.columnL030_文字色 = MyBase.Columns("L030_文字色")
            Me.columnI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ = MyBase.Columns("I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ")
            Me.columnI041_線の太さ = MyBase.Columns("I041_線の太さ")
            Me.columnL040_線の色 = MyBase.Columns("L040_線の色")
            Me.columnI042_矢印の向き_0_なし_1_始点_2_終点_3_両方 = MyBase.Columns("I042_矢印の向き_0_なし_1_始点_2_終点_3_両方")
            Me.columnI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印 = MyBase.Columns("I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印")
            Me.columnI050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01 = MyBase.Columns("I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01")
            Me.columnI051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視 = MyBase.Columns("I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視")
            Me.columnI052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ = MyBase.Columns("I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ")
            Me.columnA060_自動調節_区切り文字 = MyBase.Columns("A060_自動調節_区切り文字")
            Me.columnI060_自動調節_0_しない_1_する = MyBase.Columns("I060_自動調節_0_しない_1_する")
            Me.columnA100_部材集計_項目名_表示用 = MyBase.Columns("A100_部材集計_項目名_表示用")
            Me.columnI100_部材集計_明細行_0_しない_1_する = MyBase.Columns("I100_部材集計_明細行_0_しない_1_する")
            Me.columnI101_部材集計_改ページ_0_しない_1_する = MyBase.Columns("I101_部材集計_改ページ_0_しない_1_する")
            Me.columnI110_部材集計_集計行の出力_0_しない_1_する = MyBase.Columns("I110_部材集計_集計行の出力_0_しない_1_する")
            Me.columnI111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計 = MyBase.Columns("I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計")
            Me.columnI120_部材集計_総計_0_しない_1_する = MyBase.Columns("I120_部材集計_総計_0_しない_1_する")
            Me.columnI130_部材集計_順序_0_並べ替えない_1_昇順_2_降順 = MyBase.Columns("I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順")
            Me.columnI131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where = MyBase.Columns("I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where")
            Me.columnM100_部材集計_検索条件 = MyBase.Columns("M100_部材集計_検索条件")
            Me.columnM900_M_予備1 = MyBase.Columns("M900_M_予備1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnA000_出力帳票カウントID = New Global.System.Data.DataColumn("A000_出力帳票カウントID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_出力帳票カウントID)
            Me.columnI000_ID枝番_0_印刷_1_テキスト書出し = New Global.System.Data.DataColumn("I000_ID枝番_0_印刷_1_テキスト書出し", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_ID枝番_0_印刷_1_テキスト書出し)
            Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = New Global.System.Data.DataColumn("A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し)
            Me.columnL001_インデックス = New Global.System.Data.DataColumn("L001_インデックス", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001_インデックス)
            Me.columnA010_テーブル名 = New Global.System.Data.DataColumn("A010_テーブル名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_テーブル名)
            Me.columnM010_計算式 = New Global.System.Data.DataColumn("M010_計算式", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_計算式)
            Me.columnM011_出力条件 = New Global.System.Data.DataColumn("M011_出力条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_出力条件)
            Me.columnL010_ZOrder_小To大_後To前 = New Global.System.Data.DataColumn("L010_ZOrder_小To大_後To前", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010_ZOrder_小To大_後To前)
            Me.columnI010_セクション_0_表題_1_明細_2_表末1_3_表末2 = New Global.System.Data.DataColumn("I010_セクション_0_表題_1_明細_2_表末1_3_表末2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_セクション_0_表題_1_明細_2_表末1_3_表末2)
            Me.columnI011_枠_0_共通_1_4_枠1_4 = New Global.System.Data.DataColumn("I011_枠_0_共通_1_4_枠1_4", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_枠_0_共通_1_4_枠1_4)
            Me.columnI012_セクション変更_0_変更可_1_変更不可_2_表末12変更可 = New Global.System.Data.DataColumn("I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_セクション変更_0_変更可_1_変更不可_2_表末12変更可)
            Me.columnI013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付 = New Global.System.Data.DataColumn("I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付)
            Me.columnE010_テンプレート１ = New Global.System.Data.DataColumn("E010_テンプレート１", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE010_テンプレート１)
            Me.columnE011_テンプレート２ = New Global.System.Data.DataColumn("E011_テンプレート２", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE011_テンプレート２)
            Me.columnE012_テンプレート３ = New Global.System.Data.DataColumn("E012_テンプレート３", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE012_テンプレート３)
            Me.columnE013_テンプレート４ = New Global.System.Data.DataColumn("E013_テンプレート４", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE013_テンプレート４)
            Me.columnM020_項目名_設計書データとつながらない項目 = New Global.System.Data.DataColumn("M020_項目名_設計書データとつながらない項目", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM020_項目名_設計書データとつながらない項目)
            Me.columnL020_X1_左端座標 = New Global.System.Data.DataColumn("L020_X1_左端座標", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL020_X1_左端座標)
            Me.columnL021_Y1_上端座標 = New Global.System.Data.DataColumn("L021_Y1_上端座標", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL021_Y1_上端座標)
            Me.columnL022_X2_項目幅 = New Global.System.Data.DataColumn("L022_X2_項目幅", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL022_X2_項目幅)
            Me.columnL023_Y2_項目高さ = New Global.System.Data.DataColumn("L023_Y2_項目高さ", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL023_Y2_項目高さ)
            Me.columnL024_背景色 = New Global.System.Data.DataColumn("L024_背景色", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL024_背景色)
            Me.columnI020_バックスタイル_0_透明_1_不透明 = New Global.System.Data.DataColumn("I020_バックスタイル_0_透明_1_不透明", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_バックスタイル_0_透明_1_不透明)
            Me.columnA030_フォントネーム = New Global.System.Data.DataColumn("A030_フォントネーム", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA030_フォントネーム)
            Me.columnS030_フォントサイズ = New Global.System.Data.DataColumn("S030_フォントサイズ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS030_フォントサイズ)
            Me.columnI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え = New Global.System.Data.DataColumn("I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃え)
            Me.columnI031_太字_Minus1_する_0_しない = New Global.System.Data.DataColumn("I031_太字_Minus1_する_0_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI031_太字_Minus1_する_0_しない)
            Me.columnI032_斜体_Minus1_する_0_しない = New Global.System.Data.DataColumn("I032_斜体_Minus1_する_0_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI032_斜体_Minus1_する_0_しない)
            Me.columnI033_下線_Minus1_する_0_しない = New Global.System.Data.DataColumn("I033_下線_Minus1_する_0_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI033_下線_Minus1_する_0_しない)
            Me.columnI034_取り消し線_Minus1_する_0_しない = New Global.System.Data.DataColumn("I034_取り消し線_Minus1_する_0_しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI034_取り消し線_Minus1_する_0_しない)
            Me.columnI035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent = New Global.System.Data.DataColumn("I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent" &
                    "_6_75Percent_7_87_5Percent", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5Percent)
            Me.columnL030_文字色 = New Global.System.Data.DataColumn("L030_文字色", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL030_文字色)
            Me.columnI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ = New Global.System.Data.DataColumn("I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_Transのみ)
            Me.columnI041_線の太さ = New Global.System.Data.DataColumn("I041_線の太さ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI041_線の太さ)
            Me.columnL040_線の色 = New Global.System.Data.DataColumn("L040_線の色", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL040_線の色)
            Me.columnI042_矢印の向き_0_なし_1_始点_2_終点_3_両方 = New Global.System.Data.DataColumn("I042_矢印の向き_0_なし_1_始点_2_終点_3_両方", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI042_矢印の向き_0_なし_1_始点_2_終点_3_両方)
            Me.columnI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印 = New Global.System.Data.DataColumn("I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印)
            Me.columnI050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01 = New Global.System.Data.DataColumn("I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_1" &
                    "2_1997_01_01", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01)
            Me.columnI051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視 = New Global.System.Data.DataColumn("I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視)
            Me.columnI052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ = New Global.System.Data.DataColumn("I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI052_端数処理_0_四捨五入_1_切り捨て_2_切り上げ)
            Me.columnA060_自動調節_区切り文字 = New Global.System.Data.DataColumn("A060_自動調節_区切り文字", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA060_自動調節_区切り文字)
            Me.columnI060_自動調節_0_しない_1_する = New Global.System.Data.DataColumn("I060_自動調節_0_しない_1_する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI060_自動調節_0_しない_1_する)
            Me.columnA100_部材集計_項目名_表示用 = New Global.System.Data.DataColumn("A100_部材集計_項目名_表示用", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA100_部材集計_項目名_表示用)
            Me.columnI100_部材集計_明細行_0_しない_1_する = New Global.System.Data.DataColumn("I100_部材集計_明細行_0_しない_1_する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI100_部材集計_明細行_0_しない_1_する)
            Me.columnI101_部材集計_改ページ_0_しない_1_する = New Global.System.Data.DataColumn("I101_部材集計_改ページ_0_しない_1_する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI101_部材集計_改ページ_0_しない_1_する)
            Me.columnI110_部材集計_集計行の出力_0_しない_1_する = New Global.System.Data.DataColumn("I110_部材集計_集計行の出力_0_しない_1_する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI110_部材集計_集計行の出力_0_しない_1_する)
            Me.columnI111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計 = New Global.System.Data.DataColumn("I111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI111_部材集計_小計中計大計_0_しない_1_小計_2_中計_3_大計)
            Me.columnI120_部材集計_総計_0_しない_1_する = New Global.System.Data.DataColumn("I120_部材集計_総計_0_しない_1_する", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI120_部材集計_総計_0_しない_1_する)
            Me.columnI130_部材集計_順序_0_並べ替えない_1_昇順_2_降順 = New Global.System.Data.DataColumn("I130_部材集計_順序_0_並べ替えない_1_昇順_2_降順", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI130_部材集計_順序_0_並べ替えない_1_昇順_2_降順)
            Me.columnI131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where = New Global.System.Data.DataColumn("I131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI131_部材集計_集計の種類_0_グループ化_1_合計_2_平均_3_最大_4_最小_5_カウント_6_標準偏差_7_分散_8_先頭_9_最後_10_Where)
            Me.columnM100_部材集計_検索条件 = New Global.System.Data.DataColumn("M100_部材集計_検索条件", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM100_部材集計_検索条件)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnA000_出力帳票カウントID, Me.columnI000_ID枝番_0_印刷_1_テキスト書出し, Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し, Me.columnL001_インデックス}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnA000_出力帳票カウントID.AllowDBNull = false
            Me.columnA000_出力帳票カウントID.MaxLength = 30
            Me.columnI000_ID枝番_0_印刷_1_テキスト書出し.AllowDBNull = false
            Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し.AllowDBNull = false
            Me.columnA001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し.MaxLength = 60
            Me.columnL001_インデックス.AllowDBNull = false
            Me.columnA010_テーブル名.MaxLength = 50
            Me.columnM010_計算式.MaxLength = 536870910
            Me.columnM011_出力条件.MaxLength = 536870910
            Me.columnM020_項目名_設計書データとつながらない項目.MaxLength = 536870910
            Me.columnA030_フォントネーム.MaxLength = 50
            Me.columnA060_自動調節_区切り文字.MaxLength = 255
            Me.columnA100_部材集計_項目名_表示用.MaxLength = 50
            Me.columnM100_部材集計_検索条件.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewT182Row() As T182Row
            Return CType(Me.NewRow,T182Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T182Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T182Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T182RowChanged(Me, New T182RowChangeEvent(CType(e.Row,T182Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T182RowChanging(Me, New T182RowChangeEvent(CType(e.Row,T182Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T182RowDeleted(Me, New T182RowChangeEvent(CType(e.Row,T182Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T182RowDeleting(Me, New T182RowChangeEvent(CType(e.Row,T182Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveT182Row(ByVal row As T182Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
