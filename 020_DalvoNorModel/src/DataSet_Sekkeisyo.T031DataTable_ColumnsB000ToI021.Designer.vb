Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class T031DataTable
        Inherits Global.System.Data.TypedTableBase(Of T031Row)
        
        Private columnB000_制御 As Global.System.Data.DataColumn
        
        Private columnL000_設計書No As Global.System.Data.DataColumn
        
        Private columnL001_積算No As Global.System.Data.DataColumn
        
        Private columnA001_経費区分ID As Global.System.Data.DataColumn
        
        Private columnA006_経費区分区分 As Global.System.Data.DataColumn
        
        Private columnA007_経費区分標準ユーザー As Global.System.Data.DataColumn
        
        Private columnA008_経費区分Type As Global.System.Data.DataColumn
        
        Private columnL006_経費合算設計書No As Global.System.Data.DataColumn
        
        Private columnL007_経費合算積算No As Global.System.Data.DataColumn
        
        Private columnI000_経費計算_計算完了 As Global.System.Data.DataColumn
        
        Private columnI001_経費計算_最終計算種類 As Global.System.Data.DataColumn
        
        Private columnI002_経費合算_確定未確定 As Global.System.Data.DataColumn
        
        Private columnI003_経費計算_変更元設計 As Global.System.Data.DataColumn
        
        Private columnI004_経費計算_出来高元設計 As Global.System.Data.DataColumn
        
        Private columnI005_経費合算_按分情報 As Global.System.Data.DataColumn
        
        Private columnD000_対象年月日 As Global.System.Data.DataColumn
        
        Private columnD001_経費区分対象年月日 As Global.System.Data.DataColumn
        
        Private columnD010_経費区分更新日 As Global.System.Data.DataColumn
        
        Private columnD011_D_予備1 As Global.System.Data.DataColumn
        
        Private columnD012_D_予備2 As Global.System.Data.DataColumn
        
        Private columnD013_D_予備3 As Global.System.Data.DataColumn
        
        Private columnD014_D_予備4 As Global.System.Data.DataColumn
        
        Private columnD015_D_予備5 As Global.System.Data.DataColumn
        
        Private columnE010_特記仕様書 As Global.System.Data.DataColumn
        
        Private columnC010_請負金額_経費近接金額 As Global.System.Data.DataColumn
        
        Private columnC011_工事価格 As Global.System.Data.DataColumn
        
        Private columnI010_明細_直工_内訳表_含右大_N階層_丸め桁 As Global.System.Data.DataColumn
        
        Private columnI011_明細_直工_内訳表_含右大_階層_端数処理 As Global.System.Data.DataColumn
        
        Private columnL010_明細_直工_内訳表_含右大_N階層_階層数 As Global.System.Data.DataColumn
        
        Private columnI015_明細_直工_内訳表_左大_N階層_丸め桁 As Global.System.Data.DataColumn
        
        Private columnI016_明細_直工_内訳表_左大_N階層_端数処理 As Global.System.Data.DataColumn
        
        Private columnI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 As Global.System.Data.DataColumn
        
        Private columnI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 As Global.System.Data.DataColumn
        
        Private columnL011_明細_共通仮設費_内訳表_含右大_N階層_階層数 As Global.System.Data.DataColumn
        
        Private columnI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 As Global.System.Data.DataColumn
        
        Private columnI018_明細_共通仮設費_内訳表_左大_N階層_端数処理 As Global.System.Data.DataColumn
        
        Private columnI020_明細_標準単価表_丸め桁 As Global.System.Data.DataColumn
        
        Private columnI021_明細_標準単価表_端数処理 As Global.System.Data.DataColumn
        
        Private columnI022_表題_標準単価表_端数処理 As Global.System.Data.DataColumn
        
        Private columnI023_表題_標準単価表_有効桁数 As Global.System.Data.DataColumn
        
        Private columnI030_明細_特別単価表_丸め桁 As Global.System.Data.DataColumn
        
        Private columnI031_明細_特別単価表_端数処理 As Global.System.Data.DataColumn
        
        Private columnI032_表題_特別単価表_端数処理 As Global.System.Data.DataColumn
        
        Private columnI033_表題_特別単価表_有効桁数 As Global.System.Data.DataColumn
        
        Private columnI040_明細_機械運転_丸め桁 As Global.System.Data.DataColumn
        
        Private columnI041_明細_機械運転_端数処理 As Global.System.Data.DataColumn
        
        Private columnI042_表題_機械運転_端数処理 As Global.System.Data.DataColumn
        
        Private columnI043_表題_機械運転_有効桁数 As Global.System.Data.DataColumn
        
        Private columnI050_経費区分更新番号 As Global.System.Data.DataColumn
        
        Private columnI051_再計算完了 As Global.System.Data.DataColumn
        
        Private columnI052_率掛処理区分 As Global.System.Data.DataColumn
        
        Private columnI053_経費按分計算_手修正フラグ As Global.System.Data.DataColumn
        
        Private columnI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない As Global.System.Data.DataColumn
        
        Private columnI055_最低制限価格_区分 As Global.System.Data.DataColumn
        
        Private columnI056_マイナス金額端数処理 As Global.System.Data.DataColumn
        
        Private columnI057_最低制限価格_予定価格公開 As Global.System.Data.DataColumn
        
        Private columnI058_最低制限価格_直工調整 As Global.System.Data.DataColumn
        
        Private columnI059_最低制限価格_共通仮設費調整 As Global.System.Data.DataColumn
        
        Private columnI060_単価表_歩掛_項目値 As Global.System.Data.DataColumn
        
        Private columnI061_表題_直工_内訳表_含右大_N階層_端数処理 As Global.System.Data.DataColumn
        
        Private columnI062_表題_直工_内訳表_左大_N階層_端数処理 As Global.System.Data.DataColumn
        
        Private columnI063_表題_共通仮設費_含右大_N階層_端数処理 As Global.System.Data.DataColumn
        
        Private columnI064_表題_共通仮設費_左大_N階層_端数処理 As Global.System.Data.DataColumn
        
        Private columnI065_単価パターンチェックフラグ_積算オプション As Global.System.Data.DataColumn
        
        Private columnI066_諸雑費端数処理 As Global.System.Data.DataColumn
        
        Private columnI067_特殊製品費自動設定_0_自動設定する_1_自動設定しない As Global.System.Data.DataColumn
        
        Private columnI068_最低制限価格_計算方法 As Global.System.Data.DataColumn
        
        Private columnI069_複数工事経費計算条件個別 As Global.System.Data.DataColumn
        
        Private columnI070_単価表_明細数量端数処理強制_単価表 As Global.System.Data.DataColumn
        
        Private columnI071_単価表_明細数量端数処理強制_機械運転 As Global.System.Data.DataColumn
        
        Private columnI072_単価表_明細数量端数処理強制_基礎単価_材料費 As Global.System.Data.DataColumn
        
        Private columnI073_単価表_明細数量端数処理強制_基礎単価_労務費 As Global.System.Data.DataColumn
        
        Private columnI074_単価表_明細数量端数処理強制_基礎単価_経費 As Global.System.Data.DataColumn
        
        Private columnI075_単価表_明細数量端数処理強制_基礎単価_損料単価 As Global.System.Data.DataColumn
        
        Private columnI076_単価表_明細数量端数処理強制_基礎単価_市場単価 As Global.System.Data.DataColumn
        
        Private columnI077_単価表_明細数量端数処理強制_基礎単価_実行単価 As Global.System.Data.DataColumn
        
        Private columnI078_単価表_明細数量端数処理強制_損料単価 As Global.System.Data.DataColumn
        
        Private columnI079_エイリアス関数対象 As Global.System.Data.DataColumn
        
        Private columnI080_機械運転_明細数量端数処理強制_損料 As Global.System.Data.DataColumn
        
        Private columnI081_機械運転_明細数量端数処理強制_燃料 As Global.System.Data.DataColumn
        
        Private columnI082_機械運転_明細数量端数処理強制_損耗費 As Global.System.Data.DataColumn
        
        Private columnI083_機械運転_明細数量端数処理強制_賃料 As Global.System.Data.DataColumn
        
        Private columnI084_機械運転_明細数量端数処理強制_労務費 As Global.System.Data.DataColumn
        
        Private columnI085_諸雑費端数処理_合計金額1円の桁を0円に As Global.System.Data.DataColumn
        
        Private columnI086_低入札価格_区分 As Global.System.Data.DataColumn
        
        Private columnI087_低入札価格_予定価格公開 As Global.System.Data.DataColumn
        
        Private columnI088_低入札価格_計算方法 As Global.System.Data.DataColumn
        
        Private columnI089_I_予備1 As Global.System.Data.DataColumn
        
        Private columnL020_内訳カウント As Global.System.Data.DataColumn
        
        Private columnL021_特単カウント As Global.System.Data.DataColumn
        
        Private columnL022_特基カウント As Global.System.Data.DataColumn
        
        Private columnL023_特損カウント As Global.System.Data.DataColumn
        
        Private columnL024_体系カウント As Global.System.Data.DataColumn
        
        Private columnL025_他の積算に反映用_積算1明細最終番号 As Global.System.Data.DataColumn
        
        Private columnL026_他の積算に反映用_積算2明細最終番号 As Global.System.Data.DataColumn
        
        Private columnL027_他の積算に反映用_積算3明細最終番号 As Global.System.Data.DataColumn
        
        Private columnL028_他の積算に反映用_積算4明細最終番号 As Global.System.Data.DataColumn
        
        Private columnL029_最低制限価格_地区歩掛かり As Global.System.Data.DataColumn
        
        Private columnL030_階層数量集計完了 As Global.System.Data.DataColumn
        
        Private columnL031_処分費_支給品費_工場製作を率掛け対象から外す As Global.System.Data.DataColumn
        
        Private columnL032_低入札価格_地区歩掛かり As Global.System.Data.DataColumn
        
        Private columnL033_L_予備1 As Global.System.Data.DataColumn
        
        Private columnL034_L_予備2 As Global.System.Data.DataColumn
        
        Private columnL035_L_予備3 As Global.System.Data.DataColumn
        
        Private columnL036_L_予備4 As Global.System.Data.DataColumn
        
        Private columnL037_L_予備5 As Global.System.Data.DataColumn
        
        Private columnL038_L_予備6 As Global.System.Data.DataColumn
        
        Private columnL039_L_予備7 As Global.System.Data.DataColumn
        
        Private columnA010_経費近接項目_子設計書基本情報_子設計書番号 As Global.System.Data.DataColumn
        
        Private columnA011_経費区分名称_子設計書基本情報_事業名称タイトル As Global.System.Data.DataColumn
        
        Private columnA012_経費区分規格_子設計書基本情報_工事名称タイトル As Global.System.Data.DataColumn
        
        Private columnA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル As Global.System.Data.DataColumn
        
        Private columnA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名 As Global.System.Data.DataColumn
        
        Private columnA015_単価パターン名称_子設計書基本情報_事業者名 As Global.System.Data.DataColumn
        
        Private columnA016_県別仕様区分_子設計書基本情報_事業名称 As Global.System.Data.DataColumn
        
        Private columnA017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1 As Global.System.Data.DataColumn
        
        Private columnA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 As Global.System.Data.DataColumn
        
        Private columnA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 As Global.System.Data.DataColumn
        
        Private columnA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 As Global.System.Data.DataColumn
        
        Private columnA021_単価表_明細数量端数処理2_機械運転 As Global.System.Data.DataColumn
        
        Private columnA022_単価表_明細数量端数処理3_基礎単価_材料費 As Global.System.Data.DataColumn
        
        Private columnA023_単価表_明細数量端数処理4_基礎単価_労務 As Global.System.Data.DataColumn
        
        Private columnA024_単価表_明細数量端数処理5_基礎単価_経費 As Global.System.Data.DataColumn
        
        Private columnA025_単価表_明細数量端数処理6_基礎単価_損料単価 As Global.System.Data.DataColumn
        
        Private columnA026_単価表_明細数量端数処理7_基礎単価_市場単価 As Global.System.Data.DataColumn
        
        Private columnA027_単価表_明細数量端数処理8_基礎単価_実行単価 As Global.System.Data.DataColumn
        
        Private columnA028_単価表_明細数量端数処理9_損料単価 As Global.System.Data.DataColumn
        
        Private columnA029_A_予備1 As Global.System.Data.DataColumn
        
        Private columnA030_機械運転_明細数量端数処理1_損料 As Global.System.Data.DataColumn
        
        Private columnA031_機械運転_明細数量端数処理2_燃料 As Global.System.Data.DataColumn
        
        Private columnA032_機械運転_明細数量端数処理3_損耗費 As Global.System.Data.DataColumn
        
        Private columnA033_機械運転_明細数量端数処理4_賃料 As Global.System.Data.DataColumn
        
        Private columnA034_機械運転_明細数量端数処理5_労務費 As Global.System.Data.DataColumn
        
        Private columnA035_A_予備2 As Global.System.Data.DataColumn
        
        Private columnA036_A_予備3 As Global.System.Data.DataColumn
        
        Private columnA037_A_予備4 As Global.System.Data.DataColumn
        
        Private columnA038_労務補正の端数処理 As Global.System.Data.DataColumn
        
        Private columnA039_A_予備5 As Global.System.Data.DataColumn
        
        Private columnA040_A_予備6 As Global.System.Data.DataColumn
        
        Private columnA041_A_予備7 As Global.System.Data.DataColumn
        
        Private columnA042_A_予備8 As Global.System.Data.DataColumn
        
        Private columnA043_A_予備9 As Global.System.Data.DataColumn
        
        Private columnA044_A_予備10 As Global.System.Data.DataColumn
        
        Private columnA045_A_予備11 As Global.System.Data.DataColumn
        
        Private columnA046_A_予備12 As Global.System.Data.DataColumn
        
        Private columnA047_A_予備13 As Global.System.Data.DataColumn
        
        Private columnA048_A_予備14 As Global.System.Data.DataColumn
        
        Private columnA049_A_予備15 As Global.System.Data.DataColumn
        
        Private columnM010_基礎単価_賃料地域補正 As Global.System.Data.DataColumn
        
        Private columnM011_基礎単価_亜熱帯補正 As Global.System.Data.DataColumn
        
        Private columnM012_基礎単価_冬期補正 As Global.System.Data.DataColumn
        
        Private columnM013_基礎単価_通勤補正 As Global.System.Data.DataColumn
        
        Private columnM014_基礎単価_機械賃貸長期割引 As Global.System.Data.DataColumn
        
        Private columnM015_M_予備1 As Global.System.Data.DataColumn
        
        Private columnM020_損料単価_風浪海域補正 As Global.System.Data.DataColumn
        
        Private columnM021_損料単価_豪雪補正 As Global.System.Data.DataColumn
        
        Private columnM022_M_予備2 As Global.System.Data.DataColumn
        
        Private columnM023_M_予備3 As Global.System.Data.DataColumn
        
        Private columnM024_M_予備4 As Global.System.Data.DataColumn
        
        Private columnM025_M_予備5 As Global.System.Data.DataColumn
        
        Private columnM030_機械運転_港湾船舶供用ランク As Global.System.Data.DataColumn
        
        Private columnM031_端数処理_集計 As Global.System.Data.DataColumn
        
        Private columnM032_M_予備6 As Global.System.Data.DataColumn
        
        Private columnM033_労務費一括割増 As Global.System.Data.DataColumn
        
        Private columnM034_機械損料一括補正 As Global.System.Data.DataColumn
        
        Private columnM035_M_予備7 As Global.System.Data.DataColumn
        
        Private columnM100_基礎単価01位 As Global.System.Data.DataColumn
        
        Private columnM101_基礎単価02位 As Global.System.Data.DataColumn
        
        Private columnM102_基礎単価03位 As Global.System.Data.DataColumn
        
        Private columnM103_基礎単価04位 As Global.System.Data.DataColumn
        
        Private columnM104_基礎単価05位 As Global.System.Data.DataColumn
        
        Private columnM105_基礎単価06位 As Global.System.Data.DataColumn
        
        Private columnM106_基礎単価07位 As Global.System.Data.DataColumn
        
        Private columnM107_基礎単価08位 As Global.System.Data.DataColumn
        
        Private columnM108_基礎単価09位 As Global.System.Data.DataColumn
        
        Private columnM109_基礎単価10位 As Global.System.Data.DataColumn
        
        Private columnM110_基礎単価11位 As Global.System.Data.DataColumn
        
        Private columnM111_基礎単価12位 As Global.System.Data.DataColumn
        
        Private columnM112_基礎単価13位 As Global.System.Data.DataColumn
        
        Private columnM113_基礎単価14位 As Global.System.Data.DataColumn
        
        Private columnM114_基礎単価15位 As Global.System.Data.DataColumn
        
        Private columnM115_基礎単価16位 As Global.System.Data.DataColumn
        
        Private columnM116_基礎単価17位 As Global.System.Data.DataColumn
        
        Private columnM117_基礎単価18位 As Global.System.Data.DataColumn
        
        Private columnM118_基礎単価19位 As Global.System.Data.DataColumn
        
        Private columnM119_基礎単価20位 As Global.System.Data.DataColumn
        
        Private columnM150_損料単価01位 As Global.System.Data.DataColumn
        
        Private columnM151_損料単価02位 As Global.System.Data.DataColumn
        
        Private columnM152_損料単価03位 As Global.System.Data.DataColumn
        
        Private columnM153_損料単価04位 As Global.System.Data.DataColumn
        
        Private columnM154_損料単価05位 As Global.System.Data.DataColumn
        
        Private columnM155_損料単価06位 As Global.System.Data.DataColumn
        
        Private columnM156_損料単価07位 As Global.System.Data.DataColumn
        
        Private columnM157_損料単価08位 As Global.System.Data.DataColumn
        
        Private columnM158_損料単価09位 As Global.System.Data.DataColumn
        
        Private columnM159_損料単価10位 As Global.System.Data.DataColumn
        
        Private columnS010_率掛処理_Percent As Global.System.Data.DataColumn
        
        Private columnS020_労務補正_時間外 As Global.System.Data.DataColumn
        
        Private columnS021_労務補正_深夜 As Global.System.Data.DataColumn
        
        Private columnS022_労務補正_休日 As Global.System.Data.DataColumn
        
        Private columnS023_S_予備1 As Global.System.Data.DataColumn
        
        Private columnS024_S_予備2 As Global.System.Data.DataColumn
        
        Private columnS030_率掛処理_材料 As Global.System.Data.DataColumn
        
        Private columnS031_率掛処理_労務費 As Global.System.Data.DataColumn
        
        Private columnS032_率掛処理_経費 As Global.System.Data.DataColumn
        
        Private columnS033_率掛処理_損料 As Global.System.Data.DataColumn
        
        Private columnS034_率掛処理_市場単価 As Global.System.Data.DataColumn
        
        Private columnS035_率掛処理_実行単価 As Global.System.Data.DataColumn
        
        Private columnS036_S_予備3 As Global.System.Data.DataColumn
        
        Private columnS037_S_予備4 As Global.System.Data.DataColumn
        
        Private columnS038_S_予備5 As Global.System.Data.DataColumn
        
        Private columnS039_S_予備6 As Global.System.Data.DataColumn
        
        Private columnM900_M_予備8 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T031"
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
        Public ReadOnly Property L001_積算NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL001_積算No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A001_経費区分IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA001_経費区分ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A006_経費区分区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA006_経費区分区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A007_経費区分標準ユーザーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA007_経費区分標準ユーザー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property A008_経費区分TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA008_経費区分Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L006_経費合算設計書NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL006_経費合算設計書No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L007_経費合算積算NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL007_経費合算積算No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I000_経費計算_計算完了Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI000_経費計算_計算完了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I001_経費計算_最終計算種類Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI001_経費計算_最終計算種類
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I002_経費合算_確定未確定Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI002_経費合算_確定未確定
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I003_経費計算_変更元設計Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI003_経費計算_変更元設計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I004_経費計算_出来高元設計Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI004_経費計算_出来高元設計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I005_経費合算_按分情報Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI005_経費合算_按分情報
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D000_対象年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD000_対象年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D001_経費区分対象年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD001_経費区分対象年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D010_経費区分更新日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD010_経費区分更新日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D011_D_予備1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD011_D_予備1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D012_D_予備2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD012_D_予備2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D013_D_予備3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD013_D_予備3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D014_D_予備4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD014_D_予備4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property D015_D_予備5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD015_D_予備5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property E010_特記仕様書Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnE010_特記仕様書
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C010_請負金額_経費近接金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC010_請負金額_経費近接金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property C011_工事価格Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC011_工事価格
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I010_明細_直工_内訳表_含右大_N階層_丸め桁Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI010_明細_直工_内訳表_含右大_N階層_丸め桁
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I011_明細_直工_内訳表_含右大_階層_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI011_明細_直工_内訳表_含右大_階層_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L010_明細_直工_内訳表_含右大_N階層_階層数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL010_明細_直工_内訳表_含右大_N階層_階層数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I015_明細_直工_内訳表_左大_N階層_丸め桁Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI015_明細_直工_内訳表_左大_N階層_丸め桁
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I016_明細_直工_内訳表_左大_N階層_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI016_明細_直工_内訳表_左大_N階層_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property L011_明細_共通仮設費_内訳表_含右大_N階層_階層数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL011_明細_共通仮設費_内訳表_含右大_N階層_階層数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I018_明細_共通仮設費_内訳表_左大_N階層_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI018_明細_共通仮設費_内訳表_左大_N階層_端数処理
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I020_明細_標準単価表_丸め桁Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI020_明細_標準単価表_丸め桁
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property I021_明細_標準単価表_端数処理Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnI021_明細_標準単価表_端数処理
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T031RowChanging As T031RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T031RowChanged As T031RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T031RowDeleting As T031RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event T031RowDeleted As T031RowChangeEventHandler
        
    End Class
    
End Class
