Option Strict Off
Option Explicit On

Imports System


Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    
    Partial Public Class U031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC010_請負金額_経費近接金額Null()
            Me(Me.tableU031.C010_請負金額_経費近接金額Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC011_工事価格Null() As Boolean
            Return Me.IsNull(Me.tableU031.C011_工事価格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC011_工事価格Null()
            Me(Me.tableU031.C011_工事価格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableU031.I010_明細_直工_内訳表_含右大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI010_明細_直工_内訳表_含右大_N階層_丸め桁Null()
            Me(Me.tableU031.I010_明細_直工_内訳表_含右大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI011_明細_直工_内訳表_含右大_階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I011_明細_直工_内訳表_含右大_階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI011_明細_直工_内訳表_含右大_階層_端数処理Null()
            Me(Me.tableU031.I011_明細_直工_内訳表_含右大_階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL010_明細_直工_内訳表_含右大_N階層_階層数Null() As Boolean
            Return Me.IsNull(Me.tableU031.L010_明細_直工_内訳表_含右大_N階層_階層数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL010_明細_直工_内訳表_含右大_N階層_階層数Null()
            Me(Me.tableU031.L010_明細_直工_内訳表_含右大_N階層_階層数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableU031.I015_明細_直工_内訳表_左大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI015_明細_直工_内訳表_左大_N階層_丸め桁Null()
            Me(Me.tableU031.I015_明細_直工_内訳表_左大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI016_明細_直工_内訳表_左大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I016_明細_直工_内訳表_左大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI016_明細_直工_内訳表_左大_N階層_端数処理Null()
            Me(Me.tableU031.I016_明細_直工_内訳表_左大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableU031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null()
            Me(Me.tableU031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null()
            Me(Me.tableU031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null() As Boolean
            Return Me.IsNull(Me.tableU031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null()
            Me(Me.tableU031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableU031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null()
            Me(Me.tableU031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null()
            Me(Me.tableU031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI020_明細_標準単価表_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableU031.I020_明細_標準単価表_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI020_明細_標準単価表_丸め桁Null()
            Me(Me.tableU031.I020_明細_標準単価表_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI021_明細_標準単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I021_明細_標準単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI021_明細_標準単価表_端数処理Null()
            Me(Me.tableU031.I021_明細_標準単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI022_表題_標準単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I022_表題_標準単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI022_表題_標準単価表_端数処理Null()
            Me(Me.tableU031.I022_表題_標準単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI023_表題_標準単価表_有効桁数Null() As Boolean
            Return Me.IsNull(Me.tableU031.I023_表題_標準単価表_有効桁数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI023_表題_標準単価表_有効桁数Null()
            Me(Me.tableU031.I023_表題_標準単価表_有効桁数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI030_明細_特別単価表_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableU031.I030_明細_特別単価表_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI030_明細_特別単価表_丸め桁Null()
            Me(Me.tableU031.I030_明細_特別単価表_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI031_明細_特別単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I031_明細_特別単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI031_明細_特別単価表_端数処理Null()
            Me(Me.tableU031.I031_明細_特別単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI032_表題_特別単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I032_表題_特別単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI032_表題_特別単価表_端数処理Null()
            Me(Me.tableU031.I032_表題_特別単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI033_表題_特別単価表_有効桁数Null() As Boolean
            Return Me.IsNull(Me.tableU031.I033_表題_特別単価表_有効桁数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI033_表題_特別単価表_有効桁数Null()
            Me(Me.tableU031.I033_表題_特別単価表_有効桁数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI040_明細_機械運転_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableU031.I040_明細_機械運転_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI040_明細_機械運転_丸め桁Null()
            Me(Me.tableU031.I040_明細_機械運転_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI041_明細_機械運転_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I041_明細_機械運転_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI041_明細_機械運転_端数処理Null()
            Me(Me.tableU031.I041_明細_機械運転_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI042_表題_機械運転_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I042_表題_機械運転_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI042_表題_機械運転_端数処理Null()
            Me(Me.tableU031.I042_表題_機械運転_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI043_表題_機械運転_有効桁数Null() As Boolean
            Return Me.IsNull(Me.tableU031.I043_表題_機械運転_有効桁数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI043_表題_機械運転_有効桁数Null()
            Me(Me.tableU031.I043_表題_機械運転_有効桁数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI050_経費区分更新番号Null() As Boolean
            Return Me.IsNull(Me.tableU031.I050_経費区分更新番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI050_経費区分更新番号Null()
            Me(Me.tableU031.I050_経費区分更新番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI051_再計算完了Null() As Boolean
            Return Me.IsNull(Me.tableU031.I051_再計算完了Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI051_再計算完了Null()
            Me(Me.tableU031.I051_再計算完了Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI052_率掛処理区分Null() As Boolean
            Return Me.IsNull(Me.tableU031.I052_率掛処理区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI052_率掛処理区分Null()
            Me(Me.tableU031.I052_率掛処理区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI053_経費按分計算_手修正フラグNull() As Boolean
            Return Me.IsNull(Me.tableU031.I053_経費按分計算_手修正フラグColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI053_経費按分計算_手修正フラグNull()
            Me(Me.tableU031.I053_経費按分計算_手修正フラグColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないNull() As Boolean
            Return Me.IsNull(Me.tableU031.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないNull()
            Me(Me.tableU031.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI055_最低制限価格_区分Null() As Boolean
            Return Me.IsNull(Me.tableU031.I055_最低制限価格_区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI055_最低制限価格_区分Null()
            Me(Me.tableU031.I055_最低制限価格_区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI056_マイナス金額端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I056_マイナス金額端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI056_マイナス金額端数処理Null()
            Me(Me.tableU031.I056_マイナス金額端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI057_最低制限価格_予定価格公開Null() As Boolean
            Return Me.IsNull(Me.tableU031.I057_最低制限価格_予定価格公開Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI057_最低制限価格_予定価格公開Null()
            Me(Me.tableU031.I057_最低制限価格_予定価格公開Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI058_最低制限価格_直工調整Null() As Boolean
            Return Me.IsNull(Me.tableU031.I058_最低制限価格_直工調整Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI058_最低制限価格_直工調整Null()
            Me(Me.tableU031.I058_最低制限価格_直工調整Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI059_最低制限価格_共通仮設費調整Null() As Boolean
            Return Me.IsNull(Me.tableU031.I059_最低制限価格_共通仮設費調整Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI059_最低制限価格_共通仮設費調整Null()
            Me(Me.tableU031.I059_最低制限価格_共通仮設費調整Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI060_単価表_歩掛_項目値Null() As Boolean
            Return Me.IsNull(Me.tableU031.I060_単価表_歩掛_項目値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI060_単価表_歩掛_項目値Null()
            Me(Me.tableU031.I060_単価表_歩掛_項目値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I061_表題_直工_内訳表_含右大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI061_表題_直工_内訳表_含右大_N階層_端数処理Null()
            Me(Me.tableU031.I061_表題_直工_内訳表_含右大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI062_表題_直工_内訳表_左大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I062_表題_直工_内訳表_左大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI062_表題_直工_内訳表_左大_N階層_端数処理Null()
            Me(Me.tableU031.I062_表題_直工_内訳表_左大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI063_表題_共通仮設費_含右大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I063_表題_共通仮設費_含右大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI063_表題_共通仮設費_含右大_N階層_端数処理Null()
            Me(Me.tableU031.I063_表題_共通仮設費_含右大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI064_表題_共通仮設費_左大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I064_表題_共通仮設費_左大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI064_表題_共通仮設費_左大_N階層_端数処理Null()
            Me(Me.tableU031.I064_表題_共通仮設費_左大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI065_単価パターンチェックフラグ_積算オプションNull() As Boolean
            Return Me.IsNull(Me.tableU031.I065_単価パターンチェックフラグ_積算オプションColumn)
        End Function
        
    End Class
    
End Class
