Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T031Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA012_経費区分規格_子設計書基本情報_工事名称タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT031.A012_経費区分規格_子設計書基本情報_工事名称タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA012_経費区分規格_子設計書基本情報_工事名称タイトルNull()
            Me(Me.tableT031.A012_経費区分規格_子設計書基本情報_工事名称タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルNull() As Boolean
            Return Me.IsNull(Me.tableT031.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルNull()
            Me(Me.tableT031.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Null() As Boolean
            Return Me.IsNull(Me.tableT031.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Null()
            Me(Me.tableT031.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA015_単価パターン名称_子設計書基本情報_事業者名Null() As Boolean
            Return Me.IsNull(Me.tableT031.A015_単価パターン名称_子設計書基本情報_事業者名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA015_単価パターン名称_子設計書基本情報_事業者名Null()
            Me(Me.tableT031.A015_単価パターン名称_子設計書基本情報_事業者名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA016_県別仕様区分_子設計書基本情報_事業名称Null() As Boolean
            Return Me.IsNull(Me.tableT031.A016_県別仕様区分_子設計書基本情報_事業名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA016_県別仕様区分_子設計書基本情報_事業名称Null()
            Me(Me.tableT031.A016_県別仕様区分_子設計書基本情報_事業名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1Null() As Boolean
            Return Me.IsNull(Me.tableT031.A017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1Null()
            Me(Me.tableT031.A017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Null() As Boolean
            Return Me.IsNull(Me.tableT031.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Null()
            Me(Me.tableT031.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null() As Boolean
            Return Me.IsNull(Me.tableT031.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null()
            Me(Me.tableT031.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null() As Boolean
            Return Me.IsNull(Me.tableT031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null()
            Me(Me.tableT031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA021_単価表_明細数量端数処理2_機械運転Null() As Boolean
            Return Me.IsNull(Me.tableT031.A021_単価表_明細数量端数処理2_機械運転Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA021_単価表_明細数量端数処理2_機械運転Null()
            Me(Me.tableT031.A021_単価表_明細数量端数処理2_機械運転Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null() As Boolean
            Return Me.IsNull(Me.tableT031.A022_単価表_明細数量端数処理3_基礎単価_材料費Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA022_単価表_明細数量端数処理3_基礎単価_材料費Null()
            Me(Me.tableT031.A022_単価表_明細数量端数処理3_基礎単価_材料費Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA023_単価表_明細数量端数処理4_基礎単価_労務Null() As Boolean
            Return Me.IsNull(Me.tableT031.A023_単価表_明細数量端数処理4_基礎単価_労務Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA023_単価表_明細数量端数処理4_基礎単価_労務Null()
            Me(Me.tableT031.A023_単価表_明細数量端数処理4_基礎単価_労務Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA024_単価表_明細数量端数処理5_基礎単価_経費Null() As Boolean
            Return Me.IsNull(Me.tableT031.A024_単価表_明細数量端数処理5_基礎単価_経費Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA024_単価表_明細数量端数処理5_基礎単価_経費Null()
            Me(Me.tableT031.A024_単価表_明細数量端数処理5_基礎単価_経費Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null() As Boolean
            Return Me.IsNull(Me.tableT031.A025_単価表_明細数量端数処理6_基礎単価_損料単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA025_単価表_明細数量端数処理6_基礎単価_損料単価Null()
            Me(Me.tableT031.A025_単価表_明細数量端数処理6_基礎単価_損料単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null() As Boolean
            Return Me.IsNull(Me.tableT031.A026_単価表_明細数量端数処理7_基礎単価_市場単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA026_単価表_明細数量端数処理7_基礎単価_市場単価Null()
            Me(Me.tableT031.A026_単価表_明細数量端数処理7_基礎単価_市場単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null() As Boolean
            Return Me.IsNull(Me.tableT031.A027_単価表_明細数量端数処理8_基礎単価_実行単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA027_単価表_明細数量端数処理8_基礎単価_実行単価Null()
            Me(Me.tableT031.A027_単価表_明細数量端数処理8_基礎単価_実行単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA028_単価表_明細数量端数処理9_損料単価Null() As Boolean
            Return Me.IsNull(Me.tableT031.A028_単価表_明細数量端数処理9_損料単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA028_単価表_明細数量端数処理9_損料単価Null()
            Me(Me.tableT031.A028_単価表_明細数量端数処理9_損料単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA029_A_予備1Null() As Boolean
            Return Me.IsNull(Me.tableT031.A029_A_予備1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA029_A_予備1Null()
            Me(Me.tableT031.A029_A_予備1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA030_機械運転_明細数量端数処理1_損料Null() As Boolean
            Return Me.IsNull(Me.tableT031.A030_機械運転_明細数量端数処理1_損料Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA030_機械運転_明細数量端数処理1_損料Null()
            Me(Me.tableT031.A030_機械運転_明細数量端数処理1_損料Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA031_機械運転_明細数量端数処理2_燃料Null() As Boolean
            Return Me.IsNull(Me.tableT031.A031_機械運転_明細数量端数処理2_燃料Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA031_機械運転_明細数量端数処理2_燃料Null()
            Me(Me.tableT031.A031_機械運転_明細数量端数処理2_燃料Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA032_機械運転_明細数量端数処理3_損耗費Null() As Boolean
            Return Me.IsNull(Me.tableT031.A032_機械運転_明細数量端数処理3_損耗費Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA032_機械運転_明細数量端数処理3_損耗費Null()
            Me(Me.tableT031.A032_機械運転_明細数量端数処理3_損耗費Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA033_機械運転_明細数量端数処理4_賃料Null() As Boolean
            Return Me.IsNull(Me.tableT031.A033_機械運転_明細数量端数処理4_賃料Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA033_機械運転_明細数量端数処理4_賃料Null()
            Me(Me.tableT031.A033_機械運転_明細数量端数処理4_賃料Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA034_機械運転_明細数量端数処理5_労務費Null() As Boolean
            Return Me.IsNull(Me.tableT031.A034_機械運転_明細数量端数処理5_労務費Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA034_機械運転_明細数量端数処理5_労務費Null()
            Me(Me.tableT031.A034_機械運転_明細数量端数処理5_労務費Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA035_A_予備2Null() As Boolean
            Return Me.IsNull(Me.tableT031.A035_A_予備2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA035_A_予備2Null()
            Me(Me.tableT031.A035_A_予備2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA036_A_予備3Null() As Boolean
            Return Me.IsNull(Me.tableT031.A036_A_予備3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA036_A_予備3Null()
            Me(Me.tableT031.A036_A_予備3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA037_A_予備4Null() As Boolean
            Return Me.IsNull(Me.tableT031.A037_A_予備4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA037_A_予備4Null()
            Me(Me.tableT031.A037_A_予備4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA038_労務補正の端数処理Null() As Boolean
            Return Me.IsNull(Me.tableT031.A038_労務補正の端数処理Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA038_労務補正の端数処理Null()
            Me(Me.tableT031.A038_労務補正の端数処理Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA039_A_予備5Null() As Boolean
            Return Me.IsNull(Me.tableT031.A039_A_予備5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA039_A_予備5Null()
            Me(Me.tableT031.A039_A_予備5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA040_A_予備6Null() As Boolean
            Return Me.IsNull(Me.tableT031.A040_A_予備6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA040_A_予備6Null()
            Me(Me.tableT031.A040_A_予備6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA041_A_予備7Null() As Boolean
            Return Me.IsNull(Me.tableT031.A041_A_予備7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA041_A_予備7Null()
            Me(Me.tableT031.A041_A_予備7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA042_A_予備8Null() As Boolean
            Return Me.IsNull(Me.tableT031.A042_A_予備8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA042_A_予備8Null()
            Me(Me.tableT031.A042_A_予備8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA043_A_予備9Null() As Boolean
            Return Me.IsNull(Me.tableT031.A043_A_予備9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA043_A_予備9Null()
            Me(Me.tableT031.A043_A_予備9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA044_A_予備10Null() As Boolean
            Return Me.IsNull(Me.tableT031.A044_A_予備10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA044_A_予備10Null()
            Me(Me.tableT031.A044_A_予備10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA045_A_予備11Null() As Boolean
            Return Me.IsNull(Me.tableT031.A045_A_予備11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA045_A_予備11Null()
            Me(Me.tableT031.A045_A_予備11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA046_A_予備12Null() As Boolean
            Return Me.IsNull(Me.tableT031.A046_A_予備12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA046_A_予備12Null()
            Me(Me.tableT031.A046_A_予備12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA047_A_予備13Null() As Boolean
            Return Me.IsNull(Me.tableT031.A047_A_予備13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA047_A_予備13Null()
            Me(Me.tableT031.A047_A_予備13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA048_A_予備14Null() As Boolean
            Return Me.IsNull(Me.tableT031.A048_A_予備14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA048_A_予備14Null()
            Me(Me.tableT031.A048_A_予備14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsA049_A_予備15Null() As Boolean
            Return Me.IsNull(Me.tableT031.A049_A_予備15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetA049_A_予備15Null()
            Me(Me.tableT031.A049_A_予備15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM010_基礎単価_賃料地域補正Null() As Boolean
            Return Me.IsNull(Me.tableT031.M010_基礎単価_賃料地域補正Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetM010_基礎単価_賃料地域補正Null()
            Me(Me.tableT031.M010_基礎単価_賃料地域補正Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsM011_基礎単価_亜熱帯補正Null() As Boolean
            Return Me.IsNull(Me.tableT031.M011_基礎単価_亜熱帯補正Column)
        End Function
        
    End Class
    
End Class
