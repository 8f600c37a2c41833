Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T182Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsB000_制御Null() As Boolean
            Return Me.IsNull(Me.tableT182.B000_制御Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetB000_制御Null()
            Me(Me.tableT182.B000_制御Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA010_テーブル名Null() As Boolean
            Return Me.IsNull(Me.tableT182.A010_テーブル名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA010_テーブル名Null()
            Me(Me.tableT182.A010_テーブル名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM010_計算式Null() As Boolean
            Return Me.IsNull(Me.tableT182.M010_計算式Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM010_計算式Null()
            Me(Me.tableT182.M010_計算式Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM011_出力条件Null() As Boolean
            Return Me.IsNull(Me.tableT182.M011_出力条件Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM011_出力条件Null()
            Me(Me.tableT182.M011_出力条件Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL010_ZOrder_小To大_後To前Null() As Boolean
            Return Me.IsNull(Me.tableT182.L010_ZOrder_小To大_後To前Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL010_ZOrder_小To大_後To前Null()
            Me(Me.tableT182.L010_ZOrder_小To大_後To前Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI010_セクション_0_表題_1_明細_2_表末1_3_表末2Null() As Boolean
            Return Me.IsNull(Me.tableT182.I010_セクション_0_表題_1_明細_2_表末1_3_表末2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI010_セクション_0_表題_1_明細_2_表末1_3_表末2Null()
            Me(Me.tableT182.I010_セクション_0_表題_1_明細_2_表末1_3_表末2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI011_枠_0_共通_1_4_枠1_4Null() As Boolean
            Return Me.IsNull(Me.tableT182.I011_枠_0_共通_1_4_枠1_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI011_枠_0_共通_1_4_枠1_4Null()
            Me(Me.tableT182.I011_枠_0_共通_1_4_枠1_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI012_セクション変更_0_変更可_1_変更不可_2_表末12変更可Null() As Boolean
            Return Me.IsNull(Me.tableT182.I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI012_セクション変更_0_変更可_1_変更不可_2_表末12変更可Null()
            Me(Me.tableT182.I012_セクション変更_0_変更可_1_変更不可_2_表末12変更可Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付Null() As Boolean
            Return Me.IsNull(Me.tableT182.I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付Null()
            Me(Me.tableT182.I013_データ型_Transのとき_0_数値_1_文字_2_Bool_3_日付Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsE010_テンプレート１Null() As Boolean
            Return Me.IsNull(Me.tableT182.E010_テンプレート１Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetE010_テンプレート１Null()
            Me(Me.tableT182.E010_テンプレート１Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsE011_テンプレート２Null() As Boolean
            Return Me.IsNull(Me.tableT182.E011_テンプレート２Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetE011_テンプレート２Null()
            Me(Me.tableT182.E011_テンプレート２Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsE012_テンプレート３Null() As Boolean
            Return Me.IsNull(Me.tableT182.E012_テンプレート３Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetE012_テンプレート３Null()
            Me(Me.tableT182.E012_テンプレート３Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsE013_テンプレート４Null() As Boolean
            Return Me.IsNull(Me.tableT182.E013_テンプレート４Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetE013_テンプレート４Null()
            Me(Me.tableT182.E013_テンプレート４Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM020_項目名_設計書データとつながらない項目Null() As Boolean
            Return Me.IsNull(Me.tableT182.M020_項目名_設計書データとつながらない項目Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM020_項目名_設計書データとつながらない項目Null()
            Me(Me.tableT182.M020_項目名_設計書データとつながらない項目Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL020_X1_左端座標Null() As Boolean
            Return Me.IsNull(Me.tableT182.L020_X1_左端座標Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL020_X1_左端座標Null()
            Me(Me.tableT182.L020_X1_左端座標Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL021_Y1_上端座標Null() As Boolean
            Return Me.IsNull(Me.tableT182.L021_Y1_上端座標Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL021_Y1_上端座標Null()
            Me(Me.tableT182.L021_Y1_上端座標Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL022_X2_項目幅Null() As Boolean
            Return Me.IsNull(Me.tableT182.L022_X2_項目幅Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL022_X2_項目幅Null()
            Me(Me.tableT182.L022_X2_項目幅Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL023_Y2_項目高さNull() As Boolean
            Return Me.IsNull(Me.tableT182.L023_Y2_項目高さColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL023_Y2_項目高さNull()
            Me(Me.tableT182.L023_Y2_項目高さColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL024_背景色Null() As Boolean
            Return Me.IsNull(Me.tableT182.L024_背景色Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL024_背景色Null()
            Me(Me.tableT182.L024_背景色Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI020_バックスタイル_0_透明_1_不透明Null() As Boolean
            Return Me.IsNull(Me.tableT182.I020_バックスタイル_0_透明_1_不透明Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI020_バックスタイル_0_透明_1_不透明Null()
            Me(Me.tableT182.I020_バックスタイル_0_透明_1_不透明Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA030_フォントネームNull() As Boolean
            Return Me.IsNull(Me.tableT182.A030_フォントネームColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA030_フォントネームNull()
            Me(Me.tableT182.A030_フォントネームColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsS030_フォントサイズNull() As Boolean
            Return Me.IsNull(Me.tableT182.S030_フォントサイズColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetS030_フォントサイズNull()
            Me(Me.tableT182.S030_フォントサイズColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃えNull() As Boolean
            Return Me.IsNull(Me.tableT182.I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃えColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃えNull()
            Me(Me.tableT182.I030_キャプションポジション_0_左揃え_1_右揃え_2_中央揃えColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI031_太字_Minus1_する_0_しないNull() As Boolean
            Return Me.IsNull(Me.tableT182.I031_太字_Minus1_する_0_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI031_太字_Minus1_する_0_しないNull()
            Me(Me.tableT182.I031_太字_Minus1_する_0_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI032_斜体_Minus1_する_0_しないNull() As Boolean
            Return Me.IsNull(Me.tableT182.I032_斜体_Minus1_する_0_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI032_斜体_Minus1_する_0_しないNull()
            Me(Me.tableT182.I032_斜体_Minus1_する_0_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI033_下線_Minus1_する_0_しないNull() As Boolean
            Return Me.IsNull(Me.tableT182.I033_下線_Minus1_する_0_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI033_下線_Minus1_する_0_しないNull()
            Me(Me.tableT182.I033_下線_Minus1_する_0_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI034_取り消し線_Minus1_する_0_しないNull() As Boolean
            Return Me.IsNull(Me.tableT182.I034_取り消し線_Minus1_する_0_しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI034_取り消し線_Minus1_する_0_しないNull()
            Me(Me.tableT182.I034_取り消し線_Minus1_する_0_しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5PercentNull() As Boolean
            Return Me.IsNull(Me.tableT182.I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5PercentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5PercentNull()
            Me(Me.tableT182.I035_網掛け_0_なし_1_12_5Percent_2_25Percent_3_37_5Percent_4_50Percent_5_62_5Percent_6_75Percent_7_87_5PercentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL030_文字色Null() As Boolean
            Return Me.IsNull(Me.tableT182.L030_文字色Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL030_文字色Null()
            Me(Me.tableT182.L030_文字色Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_TransのみNull() As Boolean
            Return Me.IsNull(Me.tableT182.I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_TransのみColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_TransのみNull()
            Me(Me.tableT182.I040_線の種類_0_透明_1_実線_2_鎖線_3_一点鎖線_4_二点鎖線_5_実線_縁取り_6_二重線_Label_TransのみColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI041_線の太さNull() As Boolean
            Return Me.IsNull(Me.tableT182.I041_線の太さColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI041_線の太さNull()
            Me(Me.tableT182.I041_線の太さColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL040_線の色Null() As Boolean
            Return Me.IsNull(Me.tableT182.L040_線の色Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL040_線の色Null()
            Me(Me.tableT182.L040_線の色Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI042_矢印の向き_0_なし_1_始点_2_終点_3_両方Null() As Boolean
            Return Me.IsNull(Me.tableT182.I042_矢印の向き_0_なし_1_始点_2_終点_3_両方Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI042_矢印の向き_0_なし_1_始点_2_終点_3_両方Null()
            Me(Me.tableT182.I042_矢印の向き_0_なし_1_始点_2_終点_3_両方Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印Null() As Boolean
            Return Me.IsNull(Me.tableT182.I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印Null()
            Me(Me.tableT182.I043_矢印の種類_0_小さい矢印_1_中くらいの矢印_2_大きい矢印Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01Null() As Boolean
            Return Me.IsNull(Me.tableT182.I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01Null()
            Me(Me.tableT182.I050_フォーマット_Minus1_なし_0_なし_1_あり_2_あり_3_あり_10_平成09年01月01日_11_1997年01月01日_12_1997_01_01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視Null() As Boolean
            Return Me.IsNull(Me.tableT182.I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視Null()
            Me(Me.tableT182.I051_桁数_文字_桁数_数値_小数点以下の桁数_日付_無視Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI052_端数処理_0_四捨五入_1_切り捨て_2_切り上げNull() As Boolean
            Return Me.IsNull(Me.tableT182.I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI052_端数処理_0_四捨五入_1_切り捨て_2_切り上げNull()
            Me(Me.tableT182.I052_端数処理_0_四捨五入_1_切り捨て_2_切り上げColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA060_自動調節_区切り文字Null() As Boolean
            Return Me.IsNull(Me.tableT182.A060_自動調節_区切り文字Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA060_自動調節_区切り文字Null()
            Me(Me.tableT182.A060_自動調節_区切り文字Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI060_自動調節_0_しない_1_するNull() As Boolean
            Return Me.IsNull(Me.tableT182.I060_自動調節_0_しない_1_するColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI060_自動調節_0_しない_1_するNull()
            Me(Me.tableT182.I060_自動調節_0_しない_1_するColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
