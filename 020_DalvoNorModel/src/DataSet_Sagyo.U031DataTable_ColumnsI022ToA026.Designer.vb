Partial Public Class DataSet_Sagyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class U031DataTable
        Inherits Global.System.Data.TypedTableBase(Of U031Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I022_表題_標準単価表_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI022_表題_標準単価表_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I023_表題_標準単価表_有効桁数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI023_表題_標準単価表_有効桁数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I030_明細_特別単価表_丸め桁Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI030_明細_特別単価表_丸め桁
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I031_明細_特別単価表_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI031_明細_特別単価表_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I032_表題_特別単価表_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI032_表題_特別単価表_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I033_表題_特別単価表_有効桁数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI033_表題_特別単価表_有効桁数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I040_明細_機械運転_丸め桁Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI040_明細_機械運転_丸め桁
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I041_明細_機械運転_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI041_明細_機械運転_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I042_表題_機械運転_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI042_表題_機械運転_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I043_表題_機械運転_有効桁数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI043_表題_機械運転_有効桁数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I050_経費区分更新番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI050_経費区分更新番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I051_再計算完了Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI051_再計算完了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I052_率掛処理区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI052_率掛処理区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I053_経費按分計算_手修正フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI053_経費按分計算_手修正フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I055_最低制限価格_区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI055_最低制限価格_区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I056_マイナス金額端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI056_マイナス金額端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I057_最低制限価格_予定価格公開Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI057_最低制限価格_予定価格公開
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I058_最低制限価格_直工調整Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI058_最低制限価格_直工調整
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I059_最低制限価格_共通仮設費調整Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI059_最低制限価格_共通仮設費調整
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I060_単価表_歩掛_項目値Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI060_単価表_歩掛_項目値
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I061_表題_直工_内訳表_含右大_N階層_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI061_表題_直工_内訳表_含右大_N階層_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I062_表題_直工_内訳表_左大_N階層_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI062_表題_直工_内訳表_左大_N階層_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I063_表題_共通仮設費_含右大_N階層_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI063_表題_共通仮設費_含右大_N階層_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I064_表題_共通仮設費_左大_N階層_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI064_表題_共通仮設費_左大_N階層_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I065_単価パターンチェックフラグ_積算オプションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI065_単価パターンチェックフラグ_積算オプション
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I066_諸雑費端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI066_諸雑費端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I067_特殊製品費自動設定_0_自動設定する_1_自動設定しないColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnI067_特殊製品費自動設定_0_自動設定する_1_自動設定しない
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I068_最低制限価格_計算方法Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI068_最低制限価格_計算方法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I069_複数工事経費計算条件個別Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI069_複数工事経費計算条件個別
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I070_単価表_明細数量端数処理強制_単価表Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI070_単価表_明細数量端数処理強制_単価表
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I071_単価表_明細数量端数処理強制_機械運転Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI071_単価表_明細数量端数処理強制_機械運転
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I072_単価表_明細数量端数処理強制_基礎単価_材料費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI072_単価表_明細数量端数処理強制_基礎単価_材料費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I073_単価表_明細数量端数処理強制_基礎単価_労務費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI073_単価表_明細数量端数処理強制_基礎単価_労務費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I074_単価表_明細数量端数処理強制_基礎単価_経費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI074_単価表_明細数量端数処理強制_基礎単価_経費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I075_単価表_明細数量端数処理強制_基礎単価_損料単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI075_単価表_明細数量端数処理強制_基礎単価_損料単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I076_単価表_明細数量端数処理強制_基礎単価_市場単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI076_単価表_明細数量端数処理強制_基礎単価_市場単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I077_単価表_明細数量端数処理強制_基礎単価_実行単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI077_単価表_明細数量端数処理強制_基礎単価_実行単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I078_単価表_明細数量端数処理強制_損料単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI078_単価表_明細数量端数処理強制_損料単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I079_エイリアス関数対象Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI079_エイリアス関数対象
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I080_機械運転_明細数量端数処理強制_損料Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI080_機械運転_明細数量端数処理強制_損料
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I081_機械運転_明細数量端数処理強制_燃料Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI081_機械運転_明細数量端数処理強制_燃料
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I082_機械運転_明細数量端数処理強制_損耗費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI082_機械運転_明細数量端数処理強制_損耗費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I083_機械運転_明細数量端数処理強制_賃料Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI083_機械運転_明細数量端数処理強制_賃料
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I084_機械運転_明細数量端数処理強制_労務費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI084_機械運転_明細数量端数処理強制_労務費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I085_I_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI085_I_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I086_低入札価格_区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI086_低入札価格_区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I087_低入札価格_予定価格公開Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI087_低入札価格_予定価格公開
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I088_低入札価格_計算方法Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI088_低入札価格_計算方法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I089_I_予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI089_I_予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L020_内訳カウントColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL020_内訳カウント
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L021_特単カウントColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL021_特単カウント
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L022_特基カウントColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL022_特基カウント
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L023_特損カウントColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL023_特損カウント
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L024_体系カウントColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL024_体系カウント
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L025_他の積算に反映用_積算1明細最終番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL025_他の積算に反映用_積算1明細最終番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L026_他の積算に反映用_積算2明細最終番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL026_他の積算に反映用_積算2明細最終番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L027_他の積算に反映用_積算3明細最終番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL027_他の積算に反映用_積算3明細最終番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L028_他の積算に反映用_積算4明細最終番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL028_他の積算に反映用_積算4明細最終番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L029_最低制限価格_地区歩掛かりColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL029_最低制限価格_地区歩掛かり
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L030_階層数量集計完了Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL030_階層数量集計完了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L031_処分費_支給品費_工場製作を率掛け対象から外すColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL031_処分費_支給品費_工場製作を率掛け対象から外す
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L032_低入札価格_地区歩掛かりColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL032_低入札価格_地区歩掛かり
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L033_L_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL033_L_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L034_L_予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL034_L_予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L035_L_予備3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL035_L_予備3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L036_L_予備4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL036_L_予備4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L037_L_予備5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL037_L_予備5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L038_L_予備6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL038_L_予備6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L039_L_予備7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL039_L_予備7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A010_経費近接項目_子設計書基本情報_子設計書番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA010_経費近接項目_子設計書基本情報_子設計書番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A011_経費区分名称_子設計書基本情報_事業名称タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA011_経費区分名称_子設計書基本情報_事業名称タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A012_経費区分規格_子設計書基本情報_工事名称タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA012_経費区分規格_子設計書基本情報_工事名称タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A015_単価パターン名称_子設計書基本情報_事業者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA015_単価パターン名称_子設計書基本情報_事業者名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A016_県別仕様区分_子設計書基本情報_事業名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA016_県別仕様区分_子設計書基本情報_事業名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A017_予備_子設計書基本情報_工事名称1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA017_予備_子設計書基本情報_工事名称1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A021_単価表_明細数量端数処理2_機械運転Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA021_単価表_明細数量端数処理2_機械運転
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A022_単価表_明細数量端数処理3_基礎単価_材料費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA022_単価表_明細数量端数処理3_基礎単価_材料費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A023_単価表_明細数量端数処理4_基礎単価_労務Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA023_単価表_明細数量端数処理4_基礎単価_労務
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A024_単価表_明細数量端数処理5_基礎単価_経費Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA024_単価表_明細数量端数処理5_基礎単価_経費
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A025_単価表_明細数量端数処理6_基礎単価_損料単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA025_単価表_明細数量端数処理6_基礎単価_損料単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A026_単価表_明細数量端数処理7_基礎単価_市場単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA026_単価表_明細数量端数処理7_基礎単価_市場単価
            End Get
        End Property
        
    End Class
    
End Class
