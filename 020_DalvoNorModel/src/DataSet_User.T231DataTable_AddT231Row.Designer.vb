Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T231DataTable
        Inherits Global.System.Data.TypedTableBase(Of T231Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T231Row
            Get
                Return CType(Me.Rows(index),T231Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT231Row(ByVal row As T231Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT231Row( _
                    ByVal L000_設計書No As Integer,  _
                    ByVal L001_積算No As Integer,  _
                    ByVal A001_経費区分ID As String,  _
                    ByVal A006_経費区分区分 As String,  _
                    ByVal A007_経費区分標準ユーザー As String,  _
                    ByVal A008_経費区分Type As String,  _
                    ByVal L006_経費合算設計書No As Integer,  _
                    ByVal L007_経費合算積算No As Integer,  _
                    ByVal I000_経費計算_計算完了 As Short,  _
                    ByVal I001_経費計算_最終計算種類 As Short,  _
                    ByVal I002_経費合算_確定未確定 As Short,  _
                    ByVal I003_経費計算_変更元設計 As Short,  _
                    ByVal I004_経費計算_出来高元設計 As Short,  _
                    ByVal I005_経費合算_按分情報 As Short,  _
                    ByVal D000_対象年月日 As Date,  _
                    ByVal D001_経費区分対象年月日 As Date,  _
                    ByVal D010_経費区分更新日 As Date,  _
                    ByVal D011_D_予備1 As Date,  _
                    ByVal D012_D_予備2 As Date,  _
                    ByVal D013_D_予備3 As Date,  _
                    ByVal D014_D_予備4 As Date,  _
                    ByVal D015_D_予備5 As Date,  _
                    ByVal E010_特記仕様書() As Byte,  _
                    ByVal C010_請負金額_経費近接金額 As Decimal,  _
                    ByVal C011_工事価格 As Decimal,  _
                    ByVal I010_明細_直工_内訳表_含右大_N階層_丸め桁 As Short,  _
                    ByVal I011_明細_直工_内訳表_含右大_階層_端数処理 As Short,  _
                    ByVal L010_明細_直工_内訳表_含右大_N階層_階層数 As Integer,  _
                    ByVal I015_明細_直工_内訳表_左大_N階層_丸め桁 As Short,  _
                    ByVal I016_明細_直工_内訳表_左大_N階層_端数処理 As Short,  _
                    ByVal I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 As Short,  _
                    ByVal I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 As Short,  _
                    ByVal L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 As Integer,  _
                    ByVal I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 As Short,  _
                    ByVal I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 As Short,  _
                    ByVal I020_明細_標準単価表_丸め桁 As Short,  _
                    ByVal I021_明細_標準単価表_端数処理 As Short,  _
                    ByVal I022_表題_標準単価表_端数処理 As Short,  _
                    ByVal I023_表題_標準単価表_有効桁数 As Short,  _
                    ByVal I030_明細_特別単価表_丸め桁 As Short,  _
                    ByVal I031_明細_特別単価表_端数処理 As Short,  _
                    ByVal I032_表題_特別単価表_端数処理 As Short,  _
                    ByVal I033_表題_特別単価表_有効桁数 As Short,  _
                    ByVal I040_明細_機械運転_丸め桁 As Short,  _
                    ByVal I041_明細_機械運転_端数処理 As Short,  _
                    ByVal I042_表題_機械運転_端数処理 As Short,  _
                    ByVal I043_表題_機械運転_有効桁数 As Short,  _
                    ByVal I050_経費区分更新番号 As Short,  _
                    ByVal I051_再計算完了 As Short,  _
                    ByVal I052_率掛処理区分 As Short,  _
                    ByVal I053_経費按分計算_手修正フラグ As Short,  _
                    ByVal I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない As Short,  _
                    ByVal I055_I_予備1 As Short,  _
                    ByVal I056_I_予備2 As Short,  _
                    ByVal I057_I_予備3 As Short,  _
                    ByVal I058_I_予備4 As Short,  _
                    ByVal I059_I_予備5 As Short,  _
                    ByVal I060_単価表_歩掛_項目値 As Short,  _
                    ByVal I061_表題_直工_内訳表_含右大_N階層_端数処理 As Short,  _
                    ByVal I062_表題_直工_内訳表_左大_N階層_端数処理 As Short,  _
                    ByVal I063_表題_共通仮設費_含右大_N階層_端数処理 As Short,  _
                    ByVal I064_表題_共通仮設費_左大_N階層_端数処理 As Short,  _
                    ByVal I065_単価パターンチェックフラグ_積算オプション As Short,  _
                    ByVal I066_諸雑費端数処理 As Short,  _
                    ByVal I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない As Short,  _
                    ByVal I068_I_予備6 As Short,  _
                    ByVal I069_I_予備7 As Short,  _
                    ByVal I070_単価表_明細数量端数処理強制_単価表 As Short,  _
                    ByVal I071_単価表_明細数量端数処理強制_機械運転 As Short,  _
                    ByVal I072_単価表_明細数量端数処理強制_基礎単価_材料費 As Short,  _
                    ByVal I073_単価表_明細数量端数処理強制_基礎単価_労務費 As Short,  _
                    ByVal I074_単価表_明細数量端数処理強制_基礎単価_経費 As Short,  _
                    ByVal I075_単価表_明細数量端数処理強制_基礎単価_損料単価 As Short,  _
                    ByVal I076_単価表_明細数量端数処理強制_基礎単価_市場単価 As Short,  _
                    ByVal I077_単価表_明細数量端数処理強制_基礎単価_実行単価 As Short,  _
                    ByVal I078_単価表_明細数量端数処理強制_損料単価 As Short,  _
                    ByVal I079_I_予備8 As Short,  _
                    ByVal I080_機械運転_明細数量端数処理強制_損料 As Short,  _
                    ByVal I081_機械運転_明細数量端数処理強制_燃料 As Short,  _
                    ByVal I082_機械運転_明細数量端数処理強制_損耗費 As Short,  _
                    ByVal I083_機械運転_明細数量端数処理強制_賃料 As Short,  _
                    ByVal I084_機械運転_明細数量端数処理強制_労務費 As Short,  _
                    ByVal I085_I_予備9 As Short,  _
                    ByVal I086_I_予備10 As Short,  _
                    ByVal I087_I_予備11 As Short,  _
                    ByVal I088_I_予備12 As Short,  _
                    ByVal I089_I_予備13 As Short,  _
                    ByVal L020_内訳カウント As Integer,  _
                    ByVal L021_特単カウント As Integer,  _
                    ByVal L022_特基カウント As Integer,  _
                    ByVal L023_特損カウント As Integer,  _
                    ByVal L024_体系カウント As Integer,  _
                    ByVal L025_他の積算に反映用_積算1明細最終番号 As Integer,  _
                    ByVal L026_他の積算に反映用_積算2明細最終番号 As Integer,  _
                    ByVal L027_他の積算に反映用_積算3明細最終番号 As Integer,  _
                    ByVal L028_他の積算に反映用_積算4明細最終番号 As Integer,  _
                    ByVal L029_L_予備1 As Integer,  _
                    ByVal L030_階層数量集計完了 As Integer,  _
                    ByVal L031_L_予備2 As Integer,  _
                    ByVal L032_L_予備3 As Integer,  _
                    ByVal L033_L_予備4 As Integer,  _
                    ByVal L034_L_予備5 As Integer,  _
                    ByVal L035_L_予備6 As Integer,  _
                    ByVal L036_L_予備7 As Integer,  _
                    ByVal L037_L_予備8 As Integer,  _
                    ByVal L038_L_予備9 As Integer,  _
                    ByVal L039_L_予備10 As Integer,  _
                    ByVal A010_経費近接項目_子設計書基本情報_子設計書番号 As String,  _
                    ByVal A011_経費区分名称_子設計書基本情報_事業名称タイトル As String,  _
                    ByVal A012_経費区分規格_子設計書基本情報_工事名称タイトル As String,  _
                    ByVal A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル As String,  _
                    ByVal A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名 As String,  _
                    ByVal A015_単価パターン名称_子設計書基本情報_事業者名 As String,  _
                    ByVal A016_県別仕様区分_子設計書基本情報_事業名称 As String,  _
                    ByVal A017_予備_子設計書基本情報_工事名称1 As String,  _
                    ByVal A018_予備_子設計書基本情報_工事名称2 As String,  _
                    ByVal A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 As String,  _
                    ByVal A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 As String,  _
                    ByVal A021_単価表_明細数量端数処理2_機械運転 As String,  _
                    ByVal A022_単価表_明細数量端数処理3_基礎単価_材料費 As String,  _
                    ByVal A023_単価表_明細数量端数処理4_基礎単価_労務 As String,  _
                    ByVal A024_単価表_明細数量端数処理5_基礎単価_経費 As String,  _
                    ByVal A025_単価表_明細数量端数処理6_基礎単価_損料単価 As String,  _
                    ByVal A026_単価表_明細数量端数処理7_基礎単価_市場単価 As String,  _
                    ByVal A027_単価表_明細数量端数処理8_基礎単価_実行単価 As String,  _
                    ByVal A028_単価表_明細数量端数処理9_損料単価 As String,  _
                    ByVal A029_A_予備1 As String,  _
                    ByVal A030_機械運転_明細数量端数処理1_損料 As String,  _
                    ByVal A031_機械運転_明細数量端数処理2_燃料 As String,  _
                    ByVal A032_機械運転_明細数量端数処理3_損耗費 As String,  _
                    ByVal A033_機械運転_明細数量端数処理4_賃料 As String,  _
                    ByVal A034_機械運転_明細数量端数処理5_労務費 As String,  _
                    ByVal A035_A_予備2 As String,  _
                    ByVal A036_A_予備3 As String,  _
                    ByVal A037_A_予備4 As String,  _
                    ByVal A038_A_予備5 As String,  _
                    ByVal A039_A_予備6 As String,  _
                    ByVal A040_A_予備7 As String,  _
                    ByVal A041_A_予備8 As String,  _
                    ByVal A042_A_予備9 As String,  _
                    ByVal A043_A_予備10 As String,  _
                    ByVal A044_A_予備11 As String,  _
                    ByVal A045_A_予備12 As String,  _
                    ByVal A046_A_予備13 As String,  _
                    ByVal A047_A_予備14 As String,  _
                    ByVal A048_A_予備15 As String,  _
                    ByVal A049_A_予備16 As String,  _
                    ByVal M010_基礎単価_賃料地域補正 As String,  _
                    ByVal M011_基礎単価_亜熱帯補正 As String,  _
                    ByVal M012_基礎単価_冬期補正 As String,  _
                    ByVal M013_基礎単価_通勤補正 As String,  _
                    ByVal M014_基礎単価_機械賃貸長期割引 As String,  _
                    ByVal M015_M_予備1 As String,  _
                    ByVal M020_損料単価_風浪海域補正 As String,  _
                    ByVal M021_損料単価_豪雪補正 As String,  _
                    ByVal M022_M_予備2 As String,  _
                    ByVal M023_M_予備3 As String,  _
                    ByVal M024_M_予備4 As String,  _
                    ByVal M025_M_予備5 As String,  _
                    ByVal M030_機械運転_港湾船舶供用ランク As String,  _
                    ByVal M031_M_予備6 As String,  _
                    ByVal M032_M_予備7 As String,  _
                    ByVal M033_労務費一括割増 As String,  _
                    ByVal M034_機械損料一括補正 As String,  _
                    ByVal M035_M_予備8 As String,  _
                    ByVal M100_基礎単価01位 As String,  _
                    ByVal M101_基礎単価02位 As String,  _
                    ByVal M102_基礎単価03位 As String,  _
                    ByVal M103_基礎単価04位 As String,  _
                    ByVal M104_基礎単価05位 As String,  _
                    ByVal M105_基礎単価06位 As String,  _
                    ByVal M106_基礎単価07位 As String,  _
                    ByVal M107_基礎単価08位 As String,  _
                    ByVal M108_基礎単価09位 As String,  _
                    ByVal M109_基礎単価10位 As String,  _
                    ByVal M110_基礎単価11位 As String,  _
                    ByVal M111_基礎単価12位 As String,  _
                    ByVal M112_基礎単価13位 As String,  _
                    ByVal M113_基礎単価14位 As String,  _
                    ByVal M114_基礎単価15位 As String,  _
                    ByVal M115_基礎単価16位 As String,  _
                    ByVal M116_基礎単価17位 As String,  _
                    ByVal M117_基礎単価18位 As String,  _
                    ByVal M118_基礎単価19位 As String,  _
                    ByVal M119_基礎単価20位 As String,  _
                    ByVal M150_損料単価01位 As String,  _
                    ByVal M151_損料単価02位 As String,  _
                    ByVal M152_損料単価03位 As String,  _
                    ByVal M153_損料単価04位 As String,  _
                    ByVal M154_損料単価05位 As String,  _
                    ByVal M155_損料単価06位 As String,  _
                    ByVal M156_損料単価07位 As String,  _
                    ByVal M157_損料単価08位 As String,  _
                    ByVal M158_損料単価09位 As String,  _
                    ByVal M159_損料単価10位 As String,  _
                    ByVal S010_率掛処理_Percent As Single,  _
                    ByVal S020_労務補正_時間外 As Single,  _
                    ByVal S021_労務補正_深夜 As Single,  _
                    ByVal S022_労務補正_休日 As Single,  _
                    ByVal S023_S_予備1 As Single,  _
                    ByVal S024_S_予備2 As Single,  _
                    ByVal S030_率掛処理_材料 As Single,  _
                    ByVal S031_率掛処理_労務費 As Single,  _
                    ByVal S032_率掛処理_経費 As Single,  _
                    ByVal S033_率掛処理_損料 As Single,  _
                    ByVal S034_率掛処理_市場単価 As Single,  _
                    ByVal S035_率掛処理_実行単価 As Single,  _
                    ByVal S036_S_予備3 As Single,  _
                    ByVal S037_S_予備4 As Single,  _
                    ByVal S038_S_予備5 As Single,  _
                    ByVal S039_S_予備6 As Single,  _
                    ByVal M900_M_予備9 As String,  _
                    ByVal B000 As Byte) As T231Row
            Dim rowT231Row As T231Row = CType(Me.NewRow,T231Row)
            Dim columnValuesArray() As Object = New Object() {L000_設計書No, L001_積算No, A001_経費区分ID, A006_経費区分区分, A007_経費区分標準ユーザー, A008_経費区分Type, L006_経費合算設計書No, L007_経費合算積算No, I000_経費計算_計算完了, I001_経費計算_最終計算種類, I002_経費合算_確定未確定, I003_経費計算_変更元設計, I004_経費計算_出来高元設計, I005_経費合算_按分情報, D000_対象年月日, D001_経費区分対象年月日, D010_経費区分更新日, D011_D_予備1, D012_D_予備2, D013_D_予備3, D014_D_予備4, D015_D_予備5, E010_特記仕様書, C010_請負金額_経費近接金額, C011_工事価格, I010_明細_直工_内訳表_含右大_N階層_丸め桁, I011_明細_直工_内訳表_含右大_階層_端数処理, L010_明細_直工_内訳表_含右大_N階層_階層数, I015_明細_直工_内訳表_左大_N階層_丸め桁, I016_明細_直工_内訳表_左大_N階層_端数処理, I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁, I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理, L011_明細_共通仮設費_内訳表_含右大_N階層_階層数, I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁, I018_明細_共通仮設費_内訳表_左大_N階層_端数処理, I020_明細_標準単価表_丸め桁, I021_明細_標準単価表_端数処理, I022_表題_標準単価表_端数処理, I023_表題_標準単価表_有効桁数, I030_明細_特別単価表_丸め桁, I031_明細_特別単価表_端数処理, I032_表題_特別単価表_端数処理, I033_表題_特別単価表_有効桁数, I040_明細_機械運転_丸め桁, I041_明細_機械運転_端数処理, I042_表題_機械運転_端数処理, I043_表題_機械運転_有効桁数, I050_経費区分更新番号, I051_再計算完了, I052_率掛処理区分, I053_経費按分計算_手修正フラグ, I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない, I055_I_予備1, I056_I_予備2, I057_I_予備3, I058_I_予備4, I059_I_予備5, I060_単価表_歩掛_項目値, I061_表題_直工_内訳表_含右大_N階層_端数処理, I062_表題_直工_内訳表_左大_N階層_端数処理, I063_表題_共通仮設費_含右大_N階層_端数処理, I064_表題_共通仮設費_左大_N階層_端数処理, I065_単価パターンチェックフラグ_積算オプション, I066_諸雑費端数処理, I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない, I068_I_予備6, I069_I_予備7, I070_単価表_明細数量端数処理強制_単価表, I071_単価表_明細数量端数処理強制_機械運転, I072_単価表_明細数量端数処理強制_基礎単価_材料費, I073_単価表_明細数量端数処理強制_基礎単価_労務費, I074_単価表_明細数量端数処理強制_基礎単価_経費, I075_単価表_明細数量端数処理強制_基礎単価_損料単価, I076_単価表_明細数量端数処理強制_基礎単価_市場単価, I077_単価表_明細数量端数処理強制_基礎単価_実行単価, I078_単価表_明細数量端数処理強制_損料単価, I079_I_予備8, I080_機械運転_明細数量端数処理強制_損料, I081_機械運転_明細数量端数処理強制_燃料, I082_機械運転_明細数量端数処理強制_損耗費, I083_機械運転_明細数量端数処理強制_賃料, I084_機械運転_明細数量端数処理強制_労務費, I085_I_予備9, I086_I_予備10, I087_I_予備11, I088_I_予備12, I089_I_予備13, L020_内訳カウント, L021_特単カウント, L022_特基カウント, L023_特損カウント, L024_体系カウント, L025_他の積算に反映用_積算1明細最終番号, L026_他の積算に反映用_積算2明細最終番号, L027_他の積算に反映用_積算3明細最終番号, L028_他の積算に反映用_積算4明細最終番号, L029_L_予備1, L030_階層数量集計完了, L031_L_予備2, L032_L_予備3, L033_L_予備4, L034_L_予備5, L035_L_予備6, L036_L_予備7, L037_L_予備8, L038_L_予備9, L039_L_予備10, A010_経費近接項目_子設計書基本情報_子設計書番号, A011_経費区分名称_子設計書基本情報_事業名称タイトル, A012_経費区分規格_子設計書基本情報_工事名称タイトル, A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル, A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名, A015_単価パターン名称_子設計書基本情報_事業者名, A016_県別仕様区分_子設計書基本情報_事業名称, A017_予備_子設計書基本情報_工事名称1, A018_予備_子設計書基本情報_工事名称2, A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1, A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2, A021_単価表_明細数量端数処理2_機械運転, A022_単価表_明細数量端数処理3_基礎単価_材料費, A023_単価表_明細数量端数処理4_基礎単価_労務, A024_単価表_明細数量端数処理5_基礎単価_経費, A025_単価表_明細数量端数処理6_基礎単価_損料単価, A026_単価表_明細数量端数処理7_基礎単価_市場単価, A027_単価表_明細数量端数処理8_基礎単価_実行単価, A028_単価表_明細数量端数処理9_損料単価, A029_A_予備1, A030_機械運転_明細数量端数処理1_損料, A031_機械運転_明細数量端数処理2_燃料, A032_機械運転_明細数量端数処理3_損耗費, A033_機械運転_明細数量端数処理4_賃料, A034_機械運転_明細数量端数処理5_労務費, A035_A_予備2, A036_A_予備3, A037_A_予備4, A038_A_予備5, A039_A_予備6, A040_A_予備7, A041_A_予備8, A042_A_予備9, A043_A_予備10, A044_A_予備11, A045_A_予備12, A046_A_予備13, A047_A_予備14, A048_A_予備15, A049_A_予備16, M010_基礎単価_賃料地域補正, M011_基礎単価_亜熱帯補正, M012_基礎単価_冬期補正, M013_基礎単価_通勤補正, M014_基礎単価_機械賃貸長期割引, M015_M_予備1, M020_損料単価_風浪海域補正, M021_損料単価_豪雪補正, M022_M_予備2, M023_M_予備3, M024_M_予備4, M025_M_予備5, M030_機械運転_港湾船舶供用ランク, M031_M_予備6, M032_M_予備7, M033_労務費一括割増, M034_機械損料一括補正, M035_M_予備8, M100_基礎単価01位, M101_基礎単価02位, M102_基礎単価03位, M103_基礎単価04位, M104_基礎単価05位, M105_基礎単価06位, M106_基礎単価07位, M107_基礎単価08位, M108_基礎単価09位, M109_基礎単価10位, M110_基礎単価11位, M111_基礎単価12位, M112_基礎単価13位, M113_基礎単価14位, M114_基礎単価15位, M115_基礎単価16位, M116_基礎単価17位, M117_基礎単価18位, M118_基礎単価19位, M119_基礎単価20位, M150_損料単価01位, M151_損料単価02位, M152_損料単価03位, M153_損料単価04位, M154_損料単価05位, M155_損料単価06位, M156_損料単価07位, M157_損料単価08位, M158_損料単価09位, M159_損料単価10位, S010_率掛処理_Percent, S020_労務補正_時間外, S021_労務補正_深夜, S022_労務補正_休日, S023_S_予備1, S024_S_予備2, S030_率掛処理_材料, S031_率掛処理_労務費, S032_率掛処理_経費, S033_率掛処理_損料, S034_率掛処理_市場単価, S035_率掛処理_実行単価, S036_S_予備3, S037_S_予備4, S038_S_予備5, S039_S_予備6, M900_M_予備9, B000}
            rowT231Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowT231Row)
            Return rowT231Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByL000_設計書NoL001_積算No(ByVal L000_設計書No As Integer, ByVal L001_積算No As Integer) As T231Row
            Return CType(Me.Rows.Find(New Object() {L000_設計書No, L001_積算No}),T231Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T231DataTable = CType(MyBase.Clone,T231DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T231DataTable()
        End Function
        
    End Class
    
End Class
