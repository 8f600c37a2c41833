Option Strict Off
Option Explicit On

Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T131Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD013_D_予備3Null() As Boolean
            Return Me.IsNull(Me.tableT131.D013_D_予備3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD013_D_予備3Null()
            Me(Me.tableT131.D013_D_予備3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD014_D_予備4Null() As Boolean
            Return Me.IsNull(Me.tableT131.D014_D_予備4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD014_D_予備4Null()
            Me(Me.tableT131.D014_D_予備4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD015_D_予備5Null() As Boolean
            Return Me.IsNull(Me.tableT131.D015_D_予備5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD015_D_予備5Null()
            Me(Me.tableT131.D015_D_予備5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsE010_特記仕様書Null() As Boolean
            Return Me.IsNull(Me.tableT131.E010_特記仕様書Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetE010_特記仕様書Null()
            Me(Me.tableT131.E010_特記仕様書Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC010_請負金額_経費近接金額Null() As Boolean
            Return Me.IsNull(Me.tableT131.C010_請負金額_経費近接金額Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC010_請負金額_経費近接金額Null()
            Me(Me.tableT131.C010_請負金額_経費近接金額Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsC011_工事価格Null() As Boolean
            Return Me.IsNull(Me.tableT131.C011_工事価格Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetC011_工事価格Null()
            Me(Me.tableT131.C011_工事価格Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT131.I010_明細_直工_内訳表_含右大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI010_明細_直工_内訳表_含右大_N階層_丸め桁Null()
            Me(Me.tableT131.I010_明細_直工_内訳表_含右大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI011_明細_直工_内訳表_含右大_階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I011_明細_直工_内訳表_含右大_階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI011_明細_直工_内訳表_含右大_階層_端数処理Null()
            Me(Me.tableT131.I011_明細_直工_内訳表_含右大_階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL010_明細_直工_内訳表_含右大_N階層_階層数Null() As Boolean
            Return Me.IsNull(Me.tableT131.L010_明細_直工_内訳表_含右大_N階層_階層数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL010_明細_直工_内訳表_含右大_N階層_階層数Null()
            Me(Me.tableT131.L010_明細_直工_内訳表_含右大_N階層_階層数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT131.I015_明細_直工_内訳表_左大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI015_明細_直工_内訳表_左大_N階層_丸め桁Null()
            Me(Me.tableT131.I015_明細_直工_内訳表_左大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI016_明細_直工_内訳表_左大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I016_明細_直工_内訳表_左大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI016_明細_直工_内訳表_左大_N階層_端数処理Null()
            Me(Me.tableT131.I016_明細_直工_内訳表_左大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT131.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null()
            Me(Me.tableT131.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null()
            Me(Me.tableT131.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null() As Boolean
            Return Me.IsNull(Me.tableT131.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null()
            Me(Me.tableT131.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT131.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null()
            Me(Me.tableT131.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null()
            Me(Me.tableT131.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI020_明細_標準単価表_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT131.I020_明細_標準単価表_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI020_明細_標準単価表_丸め桁Null()
            Me(Me.tableT131.I020_明細_標準単価表_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI021_明細_標準単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I021_明細_標準単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI021_明細_標準単価表_端数処理Null()
            Me(Me.tableT131.I021_明細_標準単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI022_表題_標準単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I022_表題_標準単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI022_表題_標準単価表_端数処理Null()
            Me(Me.tableT131.I022_表題_標準単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI023_表題_標準単価表_有効桁数Null() As Boolean
            Return Me.IsNull(Me.tableT131.I023_表題_標準単価表_有効桁数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI023_表題_標準単価表_有効桁数Null()
            Me(Me.tableT131.I023_表題_標準単価表_有効桁数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI030_明細_特別単価表_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT131.I030_明細_特別単価表_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI030_明細_特別単価表_丸め桁Null()
            Me(Me.tableT131.I030_明細_特別単価表_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI031_明細_特別単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I031_明細_特別単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI031_明細_特別単価表_端数処理Null()
            Me(Me.tableT131.I031_明細_特別単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI032_表題_特別単価表_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I032_表題_特別単価表_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI032_表題_特別単価表_端数処理Null()
            Me(Me.tableT131.I032_表題_特別単価表_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI033_表題_特別単価表_有効桁数Null() As Boolean
            Return Me.IsNull(Me.tableT131.I033_表題_特別単価表_有効桁数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI033_表題_特別単価表_有効桁数Null()
            Me(Me.tableT131.I033_表題_特別単価表_有効桁数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI040_明細_機械運転_丸め桁Null() As Boolean
            Return Me.IsNull(Me.tableT131.I040_明細_機械運転_丸め桁Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI040_明細_機械運転_丸め桁Null()
            Me(Me.tableT131.I040_明細_機械運転_丸め桁Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI041_明細_機械運転_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I041_明細_機械運転_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI041_明細_機械運転_端数処理Null()
            Me(Me.tableT131.I041_明細_機械運転_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI042_表題_機械運転_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I042_表題_機械運転_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI042_表題_機械運転_端数処理Null()
            Me(Me.tableT131.I042_表題_機械運転_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI043_表題_機械運転_有効桁数Null() As Boolean
            Return Me.IsNull(Me.tableT131.I043_表題_機械運転_有効桁数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI043_表題_機械運転_有効桁数Null()
            Me(Me.tableT131.I043_表題_機械運転_有効桁数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI050_経費区分更新番号Null() As Boolean
            Return Me.IsNull(Me.tableT131.I050_経費区分更新番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI050_経費区分更新番号Null()
            Me(Me.tableT131.I050_経費区分更新番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI051_再計算完了Null() As Boolean
            Return Me.IsNull(Me.tableT131.I051_再計算完了Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI051_再計算完了Null()
            Me(Me.tableT131.I051_再計算完了Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI052_率掛処理区分Null() As Boolean
            Return Me.IsNull(Me.tableT131.I052_率掛処理区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI052_率掛処理区分Null()
            Me(Me.tableT131.I052_率掛処理区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI053_経費按分計算_手修正フラグNull() As Boolean
            Return Me.IsNull(Me.tableT131.I053_経費按分計算_手修正フラグColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI053_経費按分計算_手修正フラグNull()
            Me(Me.tableT131.I053_経費按分計算_手修正フラグColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないNull() As Boolean
            Return Me.IsNull(Me.tableT131.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないNull()
            Me(Me.tableT131.I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI055_I_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT131.I055_I_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI055_I_予備1Null()
            Me(Me.tableT131.I055_I_予備1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI056_I_予備2Null() As Boolean
            Return Me.IsNull(Me.tableT131.I056_I_予備2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI056_I_予備2Null()
            Me(Me.tableT131.I056_I_予備2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI057_I_予備3Null() As Boolean
            Return Me.IsNull(Me.tableT131.I057_I_予備3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI057_I_予備3Null()
            Me(Me.tableT131.I057_I_予備3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI058_I_予備4Null() As Boolean
            Return Me.IsNull(Me.tableT131.I058_I_予備4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI058_I_予備4Null()
            Me(Me.tableT131.I058_I_予備4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI059_I_予備5Null() As Boolean
            Return Me.IsNull(Me.tableT131.I059_I_予備5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI059_I_予備5Null()
            Me(Me.tableT131.I059_I_予備5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI060_単価表_歩掛_項目値Null() As Boolean
            Return Me.IsNull(Me.tableT131.I060_単価表_歩掛_項目値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI060_単価表_歩掛_項目値Null()
            Me(Me.tableT131.I060_単価表_歩掛_項目値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT131.I061_表題_直工_内訳表_含右大_N階層_端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI061_表題_直工_内訳表_含右大_N階層_端数処理Null()
            Me(Me.tableT131.I061_表題_直工_内訳表_含右大_N階層_端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
