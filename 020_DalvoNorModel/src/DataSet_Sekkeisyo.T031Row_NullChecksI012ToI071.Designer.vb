Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null()
            Me(Me.tableT031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null()
            Me(Me.tableT031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null() As Boolean
            Return Me.IsNull(Me.tableT031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null()
            Me(Me.tableT031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null()
            Me(Me.tableT031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null()
            Me(Me.tableT031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI020_明細_標準単価表_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT031.I020_明細_標準単価表_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI020_明細_標準単価表_丸め桁Null()
            Me(Me.tableT031.I020_明細_標準単価表_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI021_明細_標準単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I021_明細_標準単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI021_明細_標準単価表_端数処理Null()
            Me(Me.tableT031.I021_明細_標準単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI022_表題_標準単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I022_表題_標準単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI022_表題_標準単価表_端数処理Null()
            Me(Me.tableT031.I022_表題_標準単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI023_表題_標準単価表_有効桁数Null() As Boolean
            Return Me.IsNull(Me.tableT031.I023_表題_標準単価表_有効桁数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI023_表題_標準単価表_有効桁数Null()
            Me(Me.tableT031.I023_表題_標準単価表_有効桁数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI030_明細_特別単価表_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT031.I030_明細_特別単価表_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI030_明細_特別単価表_丸め桁Null()
            Me(Me.tableT031.I030_明細_特別単価表_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI031_明細_特別単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I031_明細_特別単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI031_明細_特別単価表_端数処理Null()
            Me(Me.tableT031.I031_明細_特別単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI032_表題_特別単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I032_表題_特別単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI032_表題_特別単価表_端数処理Null()
            Me(Me.tableT031.I032_表題_特別単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI033_表題_特別単価表_有効桁数Null() As Boolean
            Return Me.IsNull(Me.tableT031.I033_表題_特別単価表_有効桁数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI033_表題_特別単価表_有効桁数Null()
            Me(Me.tableT031.I033_表題_特別単価表_有効桁数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI040_明細_機械運転_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT031.I040_明細_機械運転_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI040_明細_機械運転_丸め桁Null()
            Me(Me.tableT031.I040_明細_機械運転_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI041_明細_機械運転_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I041_明細_機械運転_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI041_明細_機械運転_端数処理Null()
            Me(Me.tableT031.I041_明細_機械運転_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI042_表題_機械運転_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I042_表題_機械運転_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI042_表題_機械運転_端数処理Null()
            Me(Me.tableT031.I042_表題_機械運転_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI043_表題_機械運転_有効桁数Null() As Boolean
            Return Me.IsNull(Me.tableT031.I043_表題_機械運転_有効桁数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI043_表題_機械運転_有効桁数Null()
            Me(Me.tableT031.I043_表題_機械運転_有効桁数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI050_経費区分更新番号Null() As Boolean
            Return Me.IsNull(Me.tableT031.I050_経費区分更新番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI050_経費区分更新番号Null()
            Me(Me.tableT031.I050_経費区分更新番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI051_再計算完了Null() As Boolean
            Return Me.IsNull(Me.tableT031.I051_再計算完了Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI051_再計算完了Null()
            Me(Me.tableT031.I051_再計算完了Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI052_率掛処理区分Null() As Boolean
            Return Me.IsNull(Me.tableT031.I052_率掛処理区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI052_率掛処理区分Null()
            Me(Me.tableT031.I052_率掛処理区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI053_経費按分計算_手修正フラグNull() As Boolean
            Return Me.IsNull(Me.tableT031.I053_経費按分計算_手修正フラグColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI053_経費按分計算_手修正フラグNull()
            Me(Me.tableT031.I053_経費按分計算_手修正フラグColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないNull() As Boolean
            Return Me.IsNull(Me.tableT031.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないNull()
            Me(Me.tableT031.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI055_最低制限価格_区分Null() As Boolean
            Return Me.IsNull(Me.tableT031.I055_最低制限価格_区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI055_最低制限価格_区分Null()
            Me(Me.tableT031.I055_最低制限価格_区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI056_マイナス金額端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I056_マイナス金額端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI056_マイナス金額端数処理Null()
            Me(Me.tableT031.I056_マイナス金額端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI057_最低制限価格_予定価格公開Null() As Boolean
            Return Me.IsNull(Me.tableT031.I057_最低制限価格_予定価格公開Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI057_最低制限価格_予定価格公開Null()
            Me(Me.tableT031.I057_最低制限価格_予定価格公開Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI058_最低制限価格_直工調整Null() As Boolean
            Return Me.IsNull(Me.tableT031.I058_最低制限価格_直工調整Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI058_最低制限価格_直工調整Null()
            Me(Me.tableT031.I058_最低制限価格_直工調整Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI059_最低制限価格_共通仮設費調整Null() As Boolean
            Return Me.IsNull(Me.tableT031.I059_最低制限価格_共通仮設費調整Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI059_最低制限価格_共通仮設費調整Null()
            Me(Me.tableT031.I059_最低制限価格_共通仮設費調整Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI060_単価表_歩掛_項目値Null() As Boolean
            Return Me.IsNull(Me.tableT031.I060_単価表_歩掛_項目値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI060_単価表_歩掛_項目値Null()
            Me(Me.tableT031.I060_単価表_歩掛_項目値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I061_表題_直工_内訳表_含右大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI061_表題_直工_内訳表_含右大_N階層_端数処理Null()
            Me(Me.tableT031.I061_表題_直工_内訳表_含右大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI062_表題_直工_内訳表_左大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I062_表題_直工_内訳表_左大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI062_表題_直工_内訳表_左大_N階層_端数処理Null()
            Me(Me.tableT031.I062_表題_直工_内訳表_左大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI063_表題_共通仮設費_含右大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I063_表題_共通仮設費_含右大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI063_表題_共通仮設費_含右大_N階層_端数処理Null()
            Me(Me.tableT031.I063_表題_共通仮設費_含右大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI064_表題_共通仮設費_左大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I064_表題_共通仮設費_左大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI064_表題_共通仮設費_左大_N階層_端数処理Null()
            Me(Me.tableT031.I064_表題_共通仮設費_左大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI065_単価パターンチェックフラグ_積算オプションNull() As Boolean
            Return Me.IsNull(Me.tableT031.I065_単価パターンチェックフラグ_積算オプションColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI065_単価パターンチェックフラグ_積算オプションNull()
            Me(Me.tableT031.I065_単価パターンチェックフラグ_積算オプションColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI066_諸雑費端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.I066_諸雑費端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI066_諸雑費端数処理Null()
            Me(Me.tableT031.I066_諸雑費端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull() As Boolean
            Return Me.IsNull(Me.tableT031.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull()
            Me(Me.tableT031.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI068_最低制限価格_計算方法Null() As Boolean
            Return Me.IsNull(Me.tableT031.I068_最低制限価格_計算方法Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI068_最低制限価格_計算方法Null()
            Me(Me.tableT031.I068_最低制限価格_計算方法Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI069_複数工事経費計算条件個別Null() As Boolean
            Return Me.IsNull(Me.tableT031.I069_複数工事経費計算条件個別Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI069_複数工事経費計算条件個別Null()
            Me(Me.tableT031.I069_複数工事経費計算条件個別Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI070_単価表_明細数量端数処理強制_単価表Null() As Boolean
            Return Me.IsNull(Me.tableT031.I070_単価表_明細数量端数処理強制_単価表Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI070_単価表_明細数量端数処理強制_単価表Null()
            Me(Me.tableT031.I070_単価表_明細数量端数処理強制_単価表Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI071_単価表_明細数量端数処理強制_機械運転Null() As Boolean
            Return Me.IsNull(Me.tableT031.I071_単価表_明細数量端数処理強制_機械運転Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI071_単価表_明細数量端数処理強制_機械運転Null()
            Me(Me.tableT031.I071_単価表_明細数量端数処理強制_機械運転Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
