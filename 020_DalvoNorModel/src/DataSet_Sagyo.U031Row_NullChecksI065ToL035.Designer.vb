Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class U031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI065_単価パターンチェックフラグ_積算オプションNull()
            Me(Me.tableU031.I065_単価パターンチェックフラグ_積算オプションColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI066_諸雑費端数処理Null() As Boolean
            Return Me.IsNull(Me.tableU031.I066_諸雑費端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI066_諸雑費端数処理Null()
            Me(Me.tableU031.I066_諸雑費端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull() As Boolean
            Return Me.IsNull(Me.tableU031.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しないColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull()
            Me(Me.tableU031.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しないColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI068_最低制限価格_計算方法Null() As Boolean
            Return Me.IsNull(Me.tableU031.I068_最低制限価格_計算方法Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI068_最低制限価格_計算方法Null()
            Me(Me.tableU031.I068_最低制限価格_計算方法Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI069_複数工事経費計算条件個別Null() As Boolean
            Return Me.IsNull(Me.tableU031.I069_複数工事経費計算条件個別Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI069_複数工事経費計算条件個別Null()
            Me(Me.tableU031.I069_複数工事経費計算条件個別Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI070_単価表_明細数量端数処理強制_単価表Null() As Boolean
            Return Me.IsNull(Me.tableU031.I070_単価表_明細数量端数処理強制_単価表Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI070_単価表_明細数量端数処理強制_単価表Null()
            Me(Me.tableU031.I070_単価表_明細数量端数処理強制_単価表Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI071_単価表_明細数量端数処理強制_機械運転Null() As Boolean
            Return Me.IsNull(Me.tableU031.I071_単価表_明細数量端数処理強制_機械運転Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI071_単価表_明細数量端数処理強制_機械運転Null()
            Me(Me.tableU031.I071_単価表_明細数量端数処理強制_機械運転Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI072_単価表_明細数量端数処理強制_基礎単価_材料費Null() As Boolean
            Return Me.IsNull(Me.tableU031.I072_単価表_明細数量端数処理強制_基礎単価_材料費Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI072_単価表_明細数量端数処理強制_基礎単価_材料費Null()
            Me(Me.tableU031.I072_単価表_明細数量端数処理強制_基礎単価_材料費Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI073_単価表_明細数量端数処理強制_基礎単価_労務費Null() As Boolean
            Return Me.IsNull(Me.tableU031.I073_単価表_明細数量端数処理強制_基礎単価_労務費Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI073_単価表_明細数量端数処理強制_基礎単価_労務費Null()
            Me(Me.tableU031.I073_単価表_明細数量端数処理強制_基礎単価_労務費Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI074_単価表_明細数量端数処理強制_基礎単価_経費Null() As Boolean
            Return Me.IsNull(Me.tableU031.I074_単価表_明細数量端数処理強制_基礎単価_経費Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI074_単価表_明細数量端数処理強制_基礎単価_経費Null()
            Me(Me.tableU031.I074_単価表_明細数量端数処理強制_基礎単価_経費Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null() As Boolean
            Return Me.IsNull(Me.tableU031.I075_単価表_明細数量端数処理強制_基礎単価_損料単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null()
            Me(Me.tableU031.I075_単価表_明細数量端数処理強制_基礎単価_損料単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null() As Boolean
            Return Me.IsNull(Me.tableU031.I076_単価表_明細数量端数処理強制_基礎単価_市場単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null()
            Me(Me.tableU031.I076_単価表_明細数量端数処理強制_基礎単価_市場単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null() As Boolean
            Return Me.IsNull(Me.tableU031.I077_単価表_明細数量端数処理強制_基礎単価_実行単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null()
            Me(Me.tableU031.I077_単価表_明細数量端数処理強制_基礎単価_実行単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI078_単価表_明細数量端数処理強制_損料単価Null() As Boolean
            Return Me.IsNull(Me.tableU031.I078_単価表_明細数量端数処理強制_損料単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI078_単価表_明細数量端数処理強制_損料単価Null()
            Me(Me.tableU031.I078_単価表_明細数量端数処理強制_損料単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI079_エイリアス関数対象Null() As Boolean
            Return Me.IsNull(Me.tableU031.I079_エイリアス関数対象Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI079_エイリアス関数対象Null()
            Me(Me.tableU031.I079_エイリアス関数対象Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI080_機械運転_明細数量端数処理強制_損料Null() As Boolean
            Return Me.IsNull(Me.tableU031.I080_機械運転_明細数量端数処理強制_損料Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI080_機械運転_明細数量端数処理強制_損料Null()
            Me(Me.tableU031.I080_機械運転_明細数量端数処理強制_損料Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI081_機械運転_明細数量端数処理強制_燃料Null() As Boolean
            Return Me.IsNull(Me.tableU031.I081_機械運転_明細数量端数処理強制_燃料Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI081_機械運転_明細数量端数処理強制_燃料Null()
            Me(Me.tableU031.I081_機械運転_明細数量端数処理強制_燃料Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI082_機械運転_明細数量端数処理強制_損耗費Null() As Boolean
            Return Me.IsNull(Me.tableU031.I082_機械運転_明細数量端数処理強制_損耗費Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI082_機械運転_明細数量端数処理強制_損耗費Null()
            Me(Me.tableU031.I082_機械運転_明細数量端数処理強制_損耗費Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI083_機械運転_明細数量端数処理強制_賃料Null() As Boolean
            Return Me.IsNull(Me.tableU031.I083_機械運転_明細数量端数処理強制_賃料Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI083_機械運転_明細数量端数処理強制_賃料Null()
            Me(Me.tableU031.I083_機械運転_明細数量端数処理強制_賃料Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI084_機械運転_明細数量端数処理強制_労務費Null() As Boolean
            Return Me.IsNull(Me.tableU031.I084_機械運転_明細数量端数処理強制_労務費Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI084_機械運転_明細数量端数処理強制_労務費Null()
            Me(Me.tableU031.I084_機械運転_明細数量端数処理強制_労務費Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI085_I_予備1Null() As Boolean
            Return Me.IsNull(Me.tableU031.I085_I_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI085_I_予備1Null()
            Me(Me.tableU031.I085_I_予備1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI086_低入札価格_区分Null() As Boolean
            Return Me.IsNull(Me.tableU031.I086_低入札価格_区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI086_低入札価格_区分Null()
            Me(Me.tableU031.I086_低入札価格_区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI087_低入札価格_予定価格公開Null() As Boolean
            Return Me.IsNull(Me.tableU031.I087_低入札価格_予定価格公開Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI087_低入札価格_予定価格公開Null()
            Me(Me.tableU031.I087_低入札価格_予定価格公開Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI088_低入札価格_計算方法Null() As Boolean
            Return Me.IsNull(Me.tableU031.I088_低入札価格_計算方法Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI088_低入札価格_計算方法Null()
            Me(Me.tableU031.I088_低入札価格_計算方法Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsI089_I_予備2Null() As Boolean
            Return Me.IsNull(Me.tableU031.I089_I_予備2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetI089_I_予備2Null()
            Me(Me.tableU031.I089_I_予備2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL020_内訳カウントNull() As Boolean
            Return Me.IsNull(Me.tableU031.L020_内訳カウントColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL020_内訳カウントNull()
            Me(Me.tableU031.L020_内訳カウントColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL021_特単カウントNull() As Boolean
            Return Me.IsNull(Me.tableU031.L021_特単カウントColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL021_特単カウントNull()
            Me(Me.tableU031.L021_特単カウントColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL022_特基カウントNull() As Boolean
            Return Me.IsNull(Me.tableU031.L022_特基カウントColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL022_特基カウントNull()
            Me(Me.tableU031.L022_特基カウントColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL023_特損カウントNull() As Boolean
            Return Me.IsNull(Me.tableU031.L023_特損カウントColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL023_特損カウントNull()
            Me(Me.tableU031.L023_特損カウントColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL024_体系カウントNull() As Boolean
            Return Me.IsNull(Me.tableU031.L024_体系カウントColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL024_体系カウントNull()
            Me(Me.tableU031.L024_体系カウントColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL025_他の積算に反映用_積算1明細最終番号Null() As Boolean
            Return Me.IsNull(Me.tableU031.L025_他の積算に反映用_積算1明細最終番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL025_他の積算に反映用_積算1明細最終番号Null()
            Me(Me.tableU031.L025_他の積算に反映用_積算1明細最終番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL026_他の積算に反映用_積算2明細最終番号Null() As Boolean
            Return Me.IsNull(Me.tableU031.L026_他の積算に反映用_積算2明細最終番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL026_他の積算に反映用_積算2明細最終番号Null()
            Me(Me.tableU031.L026_他の積算に反映用_積算2明細最終番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL027_他の積算に反映用_積算3明細最終番号Null() As Boolean
            Return Me.IsNull(Me.tableU031.L027_他の積算に反映用_積算3明細最終番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL027_他の積算に反映用_積算3明細最終番号Null()
            Me(Me.tableU031.L027_他の積算に反映用_積算3明細最終番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL028_他の積算に反映用_積算4明細最終番号Null() As Boolean
            Return Me.IsNull(Me.tableU031.L028_他の積算に反映用_積算4明細最終番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL028_他の積算に反映用_積算4明細最終番号Null()
            Me(Me.tableU031.L028_他の積算に反映用_積算4明細最終番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL029_最低制限価格_地区歩掛かりNull() As Boolean
            Return Me.IsNull(Me.tableU031.L029_最低制限価格_地区歩掛かりColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL029_最低制限価格_地区歩掛かりNull()
            Me(Me.tableU031.L029_最低制限価格_地区歩掛かりColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL030_階層数量集計完了Null() As Boolean
            Return Me.IsNull(Me.tableU031.L030_階層数量集計完了Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL030_階層数量集計完了Null()
            Me(Me.tableU031.L030_階層数量集計完了Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL031_処分費_支給品費_工場製作を率掛け対象から外すNull() As Boolean
            Return Me.IsNull(Me.tableU031.L031_処分費_支給品費_工場製作を率掛け対象から外すColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL031_処分費_支給品費_工場製作を率掛け対象から外すNull()
            Me(Me.tableU031.L031_処分費_支給品費_工場製作を率掛け対象から外すColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL032_低入札価格_地区歩掛かりNull() As Boolean
            Return Me.IsNull(Me.tableU031.L032_低入札価格_地区歩掛かりColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL032_低入札価格_地区歩掛かりNull()
            Me(Me.tableU031.L032_低入札価格_地区歩掛かりColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL033_L_予備1Null() As Boolean
            Return Me.IsNull(Me.tableU031.L033_L_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL033_L_予備1Null()
            Me(Me.tableU031.L033_L_予備1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL034_L_予備2Null() As Boolean
            Return Me.IsNull(Me.tableU031.L034_L_予備2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetL034_L_予備2Null()
            Me(Me.tableU031.L034_L_予備2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsL035_L_予備3Null() As Boolean
            Return Me.IsNull(Me.tableU031.L035_L_予備3Column)
        End Function
        
    End Class
    
End Class
