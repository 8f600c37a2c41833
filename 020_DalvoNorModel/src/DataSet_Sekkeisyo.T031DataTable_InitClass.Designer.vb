Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sekkeisyo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T031DataTable
        Inherits Global.System.Data.TypedTableBase(Of T031Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_設計書No = New Global.System.Data.DataColumn("L000_設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_設計書No)
            Me.columnL001_積算No = New Global.System.Data.DataColumn("L001_積算No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001_積算No)
            Me.columnA001_経費区分ID = New Global.System.Data.DataColumn("A001_経費区分ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001_経費区分ID)
            Me.columnA006_経費区分区分 = New Global.System.Data.DataColumn("A006_経費区分区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006_経費区分区分)
            Me.columnA007_経費区分標準ユーザー = New Global.System.Data.DataColumn("A007_経費区分標準ユーザー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007_経費区分標準ユーザー)
            Me.columnA008_経費区分Type = New Global.System.Data.DataColumn("A008_経費区分Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008_経費区分Type)
            Me.columnL006_経費合算設計書No = New Global.System.Data.DataColumn("L006_経費合算設計書No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL006_経費合算設計書No)
            Me.columnL007_経費合算積算No = New Global.System.Data.DataColumn("L007_経費合算積算No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL007_経費合算積算No)
            Me.columnI000_経費計算_計算完了 = New Global.System.Data.DataColumn("I000_経費計算_計算完了", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_経費計算_計算完了)
            Me.columnI001_経費計算_最終計算種類 = New Global.System.Data.DataColumn("I001_経費計算_最終計算種類", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI001_経費計算_最終計算種類)
            Me.columnI002_経費合算_確定未確定 = New Global.System.Data.DataColumn("I002_経費合算_確定未確定", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI002_経費合算_確定未確定)
            Me.columnI003_経費計算_変更元設計 = New Global.System.Data.DataColumn("I003_経費計算_変更元設計", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI003_経費計算_変更元設計)
            Me.columnI004_経費計算_出来高元設計 = New Global.System.Data.DataColumn("I004_経費計算_出来高元設計", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI004_経費計算_出来高元設計)
            Me.columnI005_経費合算_按分情報 = New Global.System.Data.DataColumn("I005_経費合算_按分情報", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI005_経費合算_按分情報)
            Me.columnD000_対象年月日 = New Global.System.Data.DataColumn("D000_対象年月日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000_対象年月日)
            Me.columnD001_経費区分対象年月日 = New Global.System.Data.DataColumn("D001_経費区分対象年月日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001_経費区分対象年月日)
            Me.columnD010_経費区分更新日 = New Global.System.Data.DataColumn("D010_経費区分更新日", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010_経費区分更新日)
            Me.columnD011_D_予備1 = New Global.System.Data.DataColumn("D011_D_予備1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD011_D_予備1)
            Me.columnD012_D_予備2 = New Global.System.Data.DataColumn("D012_D_予備2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD012_D_予備2)
            Me.columnD013_D_予備3 = New Global.System.Data.DataColumn("D013_D_予備3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD013_D_予備3)
            Me.columnD014_D_予備4 = New Global.System.Data.DataColumn("D014_D_予備4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD014_D_予備4)
            Me.columnD015_D_予備5 = New Global.System.Data.DataColumn("D015_D_予備5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD015_D_予備5)
            Me.columnE010_特記仕様書 = New Global.System.Data.DataColumn("E010_特記仕様書", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE010_特記仕様書)
            Me.columnC010_請負金額_経費近接金額 = New Global.System.Data.DataColumn("C010_請負金額_経費近接金額", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010_請負金額_経費近接金額)
            Me.columnC011_工事価格 = New Global.System.Data.DataColumn("C011_工事価格", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC011_工事価格)
            Me.columnI010_明細_直工_内訳表_含右大_N階層_丸め桁 = New Global.System.Data.DataColumn("I010_明細_直工_内訳表_含右大_N階層_丸め桁", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_明細_直工_内訳表_含右大_N階層_丸め桁)
            Me.columnI011_明細_直工_内訳表_含右大_階層_端数処理 = New Global.System.Data.DataColumn("I011_明細_直工_内訳表_含右大_階層_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011_明細_直工_内訳表_含右大_階層_端数処理)
            Me.columnL010_明細_直工_内訳表_含右大_N階層_階層数 = New Global.System.Data.DataColumn("L010_明細_直工_内訳表_含右大_N階層_階層数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010_明細_直工_内訳表_含右大_N階層_階層数)
            Me.columnI015_明細_直工_内訳表_左大_N階層_丸め桁 = New Global.System.Data.DataColumn("I015_明細_直工_内訳表_左大_N階層_丸め桁", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015_明細_直工_内訳表_左大_N階層_丸め桁)
            Me.columnI016_明細_直工_内訳表_左大_N階層_端数処理 = New Global.System.Data.DataColumn("I016_明細_直工_内訳表_左大_N階層_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI016_明細_直工_内訳表_左大_N階層_端数処理)
            Me.columnI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = New Global.System.Data.DataColumn("I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁)
            Me.columnI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = New Global.System.Data.DataColumn("I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理)
            Me.columnL011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = New Global.System.Data.DataColumn("L011_明細_共通仮設費_内訳表_含右大_N階層_階層数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL011_明細_共通仮設費_内訳表_含右大_N階層_階層数)
            Me.columnI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = New Global.System.Data.DataColumn("I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁)
            Me.columnI018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = New Global.System.Data.DataColumn("I018_明細_共通仮設費_内訳表_左大_N階層_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI018_明細_共通仮設費_内訳表_左大_N階層_端数処理)
            Me.columnI020_明細_標準単価表_丸め桁 = New Global.System.Data.DataColumn("I020_明細_標準単価表_丸め桁", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_明細_標準単価表_丸め桁)
            Me.columnI021_明細_標準単価表_端数処理 = New Global.System.Data.DataColumn("I021_明細_標準単価表_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021_明細_標準単価表_端数処理)
            Me.columnI022_表題_標準単価表_端数処理 = New Global.System.Data.DataColumn("I022_表題_標準単価表_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI022_表題_標準単価表_端数処理)
            Me.columnI023_表題_標準単価表_有効桁数 = New Global.System.Data.DataColumn("I023_表題_標準単価表_有効桁数", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI023_表題_標準単価表_有効桁数)
            Me.columnI030_明細_特別単価表_丸め桁 = New Global.System.Data.DataColumn("I030_明細_特別単価表_丸め桁", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI030_明細_特別単価表_丸め桁)
            Me.columnI031_明細_特別単価表_端数処理 = New Global.System.Data.DataColumn("I031_明細_特別単価表_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI031_明細_特別単価表_端数処理)
            Me.columnI032_表題_特別単価表_端数処理 = New Global.System.Data.DataColumn("I032_表題_特別単価表_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI032_表題_特別単価表_端数処理)
            Me.columnI033_表題_特別単価表_有効桁数 = New Global.System.Data.DataColumn("I033_表題_特別単価表_有効桁数", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI033_表題_特別単価表_有効桁数)
            Me.columnI040_明細_機械運転_丸め桁 = New Global.System.Data.DataColumn("I040_明細_機械運転_丸め桁", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI040_明細_機械運転_丸め桁)
            Me.columnI041_明細_機械運転_端数処理 = New Global.System.Data.DataColumn("I041_明細_機械運転_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI041_明細_機械運転_端数処理)
            Me.columnI042_表題_機械運転_端数処理 = New Global.System.Data.DataColumn("I042_表題_機械運転_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI042_表題_機械運転_端数処理)
            Me.columnI043_表題_機械運転_有効桁数 = New Global.System.Data.DataColumn("I043_表題_機械運転_有効桁数", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI043_表題_機械運転_有効桁数)
            Me.columnI050_経費区分更新番号 = New Global.System.Data.DataColumn("I050_経費区分更新番号", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI050_経費区分更新番号)
            Me.columnI051_再計算完了 = New Global.System.Data.DataColumn("I051_再計算完了", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI051_再計算完了)
            Me.columnI052_率掛処理区分 = New Global.System.Data.DataColumn("I052_率掛処理区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI052_率掛処理区分)
            Me.columnI053_経費按分計算_手修正フラグ = New Global.System.Data.DataColumn("I053_経費按分計算_手修正フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI053_経費按分計算_手修正フラグ)
            Me.columnI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない = New Global.System.Data.DataColumn("I054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI054_経費計算実行時の数量未入力_条件未設定チェックフラグ_0_チェックする_1_チェックしない)
            Me.columnI055_最低制限価格_区分 = New Global.System.Data.DataColumn("I055_最低制限価格_区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI055_最低制限価格_区分)
            Me.columnI056_マイナス金額端数処理 = New Global.System.Data.DataColumn("I056_マイナス金額端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI056_マイナス金額端数処理)
            Me.columnI057_最低制限価格_予定価格公開 = New Global.System.Data.DataColumn("I057_最低制限価格_予定価格公開", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI057_最低制限価格_予定価格公開)
            Me.columnI058_最低制限価格_直工調整 = New Global.System.Data.DataColumn("I058_最低制限価格_直工調整", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI058_最低制限価格_直工調整)
            Me.columnI059_最低制限価格_共通仮設費調整 = New Global.System.Data.DataColumn("I059_最低制限価格_共通仮設費調整", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI059_最低制限価格_共通仮設費調整)
            Me.columnI060_単価表_歩掛_項目値 = New Global.System.Data.DataColumn("I060_単価表_歩掛_項目値", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI060_単価表_歩掛_項目値)
            Me.columnI061_表題_直工_内訳表_含右大_N階層_端数処理 = New Global.System.Data.DataColumn("I061_表題_直工_内訳表_含右大_N階層_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI061_表題_直工_内訳表_含右大_N階層_端数処理)
            Me.columnI062_表題_直工_内訳表_左大_N階層_端数処理 = New Global.System.Data.DataColumn("I062_表題_直工_内訳表_左大_N階層_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI062_表題_直工_内訳表_左大_N階層_端数処理)
            Me.columnI063_表題_共通仮設費_含右大_N階層_端数処理 = New Global.System.Data.DataColumn("I063_表題_共通仮設費_含右大_N階層_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI063_表題_共通仮設費_含右大_N階層_端数処理)
            Me.columnI064_表題_共通仮設費_左大_N階層_端数処理 = New Global.System.Data.DataColumn("I064_表題_共通仮設費_左大_N階層_端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI064_表題_共通仮設費_左大_N階層_端数処理)
            Me.columnI065_単価パターンチェックフラグ_積算オプション = New Global.System.Data.DataColumn("I065_単価パターンチェックフラグ_積算オプション", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI065_単価パターンチェックフラグ_積算オプション)
            Me.columnI066_諸雑費端数処理 = New Global.System.Data.DataColumn("I066_諸雑費端数処理", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI066_諸雑費端数処理)
            Me.columnI067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = New Global.System.Data.DataColumn("I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI067_特殊製品費自動設定_0_自動設定する_1_自動設定しない)
            Me.columnI068_最低制限価格_計算方法 = New Global.System.Data.DataColumn("I068_最低制限価格_計算方法", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI068_最低制限価格_計算方法)
            Me.columnI069_複数工事経費計算条件個別 = New Global.System.Data.DataColumn("I069_複数工事経費計算条件個別", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI069_複数工事経費計算条件個別)
            Me.columnI070_単価表_明細数量端数処理強制_単価表 = New Global.System.Data.DataColumn("I070_単価表_明細数量端数処理強制_単価表", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI070_単価表_明細数量端数処理強制_単価表)
            Me.columnI071_単価表_明細数量端数処理強制_機械運転 = New Global.System.Data.DataColumn("I071_単価表_明細数量端数処理強制_機械運転", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI071_単価表_明細数量端数処理強制_機械運転)
            Me.columnI072_単価表_明細数量端数処理強制_基礎単価_材料費 = New Global.System.Data.DataColumn("I072_単価表_明細数量端数処理強制_基礎単価_材料費", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI072_単価表_明細数量端数処理強制_基礎単価_材料費)
            Me.columnI073_単価表_明細数量端数処理強制_基礎単価_労務費 = New Global.System.Data.DataColumn("I073_単価表_明細数量端数処理強制_基礎単価_労務費", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI073_単価表_明細数量端数処理強制_基礎単価_労務費)
            Me.columnI074_単価表_明細数量端数処理強制_基礎単価_経費 = New Global.System.Data.DataColumn("I074_単価表_明細数量端数処理強制_基礎単価_経費", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI074_単価表_明細数量端数処理強制_基礎単価_経費)
            Me.columnI075_単価表_明細数量端数処理強制_基礎単価_損料単価 = New Global.System.Data.DataColumn("I075_単価表_明細数量端数処理強制_基礎単価_損料単価", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI075_単価表_明細数量端数処理強制_基礎単価_損料単価)
            Me.columnI076_単価表_明細数量端数処理強制_基礎単価_市場単価 = New Global.System.Data.DataColumn("I076_単価表_明細数量端数処理強制_基礎単価_市場単価", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI076_単価表_明細数量端数処理強制_基礎単価_市場単価)
            Me.columnI077_単価表_明細数量端数処理強制_基礎単価_実行単価 = New Global.System.Data.DataColumn("I077_単価表_明細数量端数処理強制_基礎単価_実行単価", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI077_単価表_明細数量端数処理強制_基礎単価_実行単価)
            Me.columnI078_単価表_明細数量端数処理強制_損料単価 = New Global.System.Data.DataColumn("I078_単価表_明細数量端数処理強制_損料単価", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI078_単価表_明細数量端数処理強制_損料単価)
            Me.columnI079_エイリアス関数対象 = New Global.System.Data.DataColumn("I079_エイリアス関数対象", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI079_エイリアス関数対象)
            Me.columnI080_機械運転_明細数量端数処理強制_損料 = New Global.System.Data.DataColumn("I080_機械運転_明細数量端数処理強制_損料", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI080_機械運転_明細数量端数処理強制_損料)
            Me.columnI081_機械運転_明細数量端数処理強制_燃料 = New Global.System.Data.DataColumn("I081_機械運転_明細数量端数処理強制_燃料", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI081_機械運転_明細数量端数処理強制_燃料)
            Me.columnI082_機械運転_明細数量端数処理強制_損耗費 = New Global.System.Data.DataColumn("I082_機械運転_明細数量端数処理強制_損耗費", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI082_機械運転_明細数量端数処理強制_損耗費)
            Me.columnI083_機械運転_明細数量端数処理強制_賃料 = New Global.System.Data.DataColumn("I083_機械運転_明細数量端数処理強制_賃料", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI083_機械運転_明細数量端数処理強制_賃料)
            Me.columnI084_機械運転_明細数量端数処理強制_労務費 = New Global.System.Data.DataColumn("I084_機械運転_明細数量端数処理強制_労務費", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI084_機械運転_明細数量端数処理強制_労務費)
            Me.columnI085_諸雑費端数処理_合計金額1円の桁を0円に = New Global.System.Data.DataColumn("I085_諸雑費端数処理_合計金額1円の桁を0円に", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI085_諸雑費端数処理_合計金額1円の桁を0円に)
            Me.columnI086_低入札価格_区分 = New Global.System.Data.DataColumn("I086_低入札価格_区分", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI086_低入札価格_区分)
            Me.columnI087_低入札価格_予定価格公開 = New Global.System.Data.DataColumn("I087_低入札価格_予定価格公開", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI087_低入札価格_予定価格公開)
            Me.columnI088_低入札価格_計算方法 = New Global.System.Data.DataColumn("I088_低入札価格_計算方法", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI088_低入札価格_計算方法)
            Me.columnI089_I_予備1 = New Global.System.Data.DataColumn("I089_I_予備1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI089_I_予備1)
            Me.columnL020_内訳カウント = New Global.System.Data.DataColumn("L020_内訳カウント", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL020_内訳カウント)
            Me.columnL021_特単カウント = New Global.System.Data.DataColumn("L021_特単カウント", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL021_特単カウント)
            Me.columnL022_特基カウント = New Global.System.Data.DataColumn("L022_特基カウント", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL022_特基カウント)
            Me.columnL023_特損カウント = New Global.System.Data.DataColumn("L023_特損カウント", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL023_特損カウント)
            Me.columnL024_体系カウント = New Global.System.Data.DataColumn("L024_体系カウント", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL024_体系カウント)
            Me.columnL025_他の積算に反映用_積算1明細最終番号 = New Global.System.Data.DataColumn("L025_他の積算に反映用_積算1明細最終番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL025_他の積算に反映用_積算1明細最終番号)
            Me.columnL026_他の積算に反映用_積算2明細最終番号 = New Global.System.Data.DataColumn("L026_他の積算に反映用_積算2明細最終番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL026_他の積算に反映用_積算2明細最終番号)
            Me.columnL027_他の積算に反映用_積算3明細最終番号 = New Global.System.Data.DataColumn("L027_他の積算に反映用_積算3明細最終番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL027_他の積算に反映用_積算3明細最終番号)
            Me.columnL028_他の積算に反映用_積算4明細最終番号 = New Global.System.Data.DataColumn("L028_他の積算に反映用_積算4明細最終番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL028_他の積算に反映用_積算4明細最終番号)
            Me.columnL029_最低制限価格_地区歩掛かり = New Global.System.Data.DataColumn("L029_最低制限価格_地区歩掛かり", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL029_最低制限価格_地区歩掛かり)
            Me.columnL030_階層数量集計完了 = New Global.System.Data.DataColumn("L030_階層数量集計完了", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL030_階層数量集計完了)
            Me.columnL031_処分費_支給品費_工場製作を率掛け対象から外す = New Global.System.Data.DataColumn("L031_処分費_支給品費_工場製作を率掛け対象から外す", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL031_処分費_支給品費_工場製作を率掛け対象から外す)
            Me.columnL032_低入札価格_地区歩掛かり = New Global.System.Data.DataColumn("L032_低入札価格_地区歩掛かり", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL032_低入札価格_地区歩掛かり)
            Me.columnL033_L_予備1 = New Global.System.Data.DataColumn("L033_L_予備1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL033_L_予備1)
            Me.columnL034_L_予備2 = New Global.System.Data.DataColumn("L034_L_予備2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL034_L_予備2)
            Me.columnL035_L_予備3 = New Global.System.Data.DataColumn("L035_L_予備3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL035_L_予備3)
            Me.columnL036_L_予備4 = New Global.System.Data.DataColumn("L036_L_予備4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL036_L_予備4)
            Me.columnL037_L_予備5 = New Global.System.Data.DataColumn("L037_L_予備5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL037_L_予備5)
            Me.columnL038_L_予備6 = New Global.System.Data.DataColumn("L038_L_予備6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL038_L_予備6)
            Me.columnL039_L_予備7 = New Global.System.Data.DataColumn("L039_L_予備7", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL039_L_予備7)
            Me.columnA010_経費近接項目_子設計書基本情報_子設計書番号 = New Global.System.Data.DataColumn("A010_経費近接項目_子設計書基本情報_子設計書番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_経費近接項目_子設計書基本情報_子設計書番号)
            Me.columnA011_経費区分名称_子設計書基本情報_事業名称タイトル = New Global.System.Data.DataColumn("A011_経費区分名称_子設計書基本情報_事業名称タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_経費区分名称_子設計書基本情報_事業名称タイトル)
            Me.columnA012_経費区分規格_子設計書基本情報_工事名称タイトル = New Global.System.Data.DataColumn("A012_経費区分規格_子設計書基本情報_工事名称タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012_経費区分規格_子設計書基本情報_工事名称タイトル)
            Me.columnA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル = New Global.System.Data.DataColumn("A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル)
            Me.columnA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名 = New Global.System.Data.DataColumn("A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名)
            Me.columnA015_単価パターン名称_子設計書基本情報_事業者名 = New Global.System.Data.DataColumn("A015_単価パターン名称_子設計書基本情報_事業者名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015_単価パターン名称_子設計書基本情報_事業者名)
            Me.columnA016_県別仕様区分_子設計書基本情報_事業名称 = New Global.System.Data.DataColumn("A016_県別仕様区分_子設計書基本情報_事業名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA016_県別仕様区分_子設計書基本情報_事業名称)
            Me.columnA017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1 = New Global.System.Data.DataColumn("A017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1)
            Me.columnA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = New Global.System.Data.DataColumn("A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2)
            Me.columnA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = New Global.System.Data.DataColumn("A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1)
            Me.columnA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = New Global.System.Data.DataColumn("A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2)
            Me.columnA021_単価表_明細数量端数処理2_機械運転 = New Global.System.Data.DataColumn("A021_単価表_明細数量端数処理2_機械運転", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA021_単価表_明細数量端数処理2_機械運転)
            Me.columnA022_単価表_明細数量端数処理3_基礎単価_材料費 = New Global.System.Data.DataColumn("A022_単価表_明細数量端数処理3_基礎単価_材料費", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA022_単価表_明細数量端数処理3_基礎単価_材料費)
            Me.columnA023_単価表_明細数量端数処理4_基礎単価_労務 = New Global.System.Data.DataColumn("A023_単価表_明細数量端数処理4_基礎単価_労務", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA023_単価表_明細数量端数処理4_基礎単価_労務)
            Me.columnA024_単価表_明細数量端数処理5_基礎単価_経費 = New Global.System.Data.DataColumn("A024_単価表_明細数量端数処理5_基礎単価_経費", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA024_単価表_明細数量端数処理5_基礎単価_経費)
            Me.columnA025_単価表_明細数量端数処理6_基礎単価_損料単価 = New Global.System.Data.DataColumn("A025_単価表_明細数量端数処理6_基礎単価_損料単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA025_単価表_明細数量端数処理6_基礎単価_損料単価)
            Me.columnA026_単価表_明細数量端数処理7_基礎単価_市場単価 = New Global.System.Data.DataColumn("A026_単価表_明細数量端数処理7_基礎単価_市場単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA026_単価表_明細数量端数処理7_基礎単価_市場単価)
            Me.columnA027_単価表_明細数量端数処理8_基礎単価_実行単価 = New Global.System.Data.DataColumn("A027_単価表_明細数量端数処理8_基礎単価_実行単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA027_単価表_明細数量端数処理8_基礎単価_実行単価)
            Me.columnA028_単価表_明細数量端数処理9_損料単価 = New Global.System.Data.DataColumn("A028_単価表_明細数量端数処理9_損料単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA028_単価表_明細数量端数処理9_損料単価)
            Me.columnA029_A_予備1 = New Global.System.Data.DataColumn("A029_A_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA029_A_予備1)
            Me.columnA030_機械運転_明細数量端数処理1_損料 = New Global.System.Data.DataColumn("A030_機械運転_明細数量端数処理1_損料", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA030_機械運転_明細数量端数処理1_損料)
            Me.columnA031_機械運転_明細数量端数処理2_燃料 = New Global.System.Data.DataColumn("A031_機械運転_明細数量端数処理2_燃料", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA031_機械運転_明細数量端数処理2_燃料)
            Me.columnA032_機械運転_明細数量端数処理3_損耗費 = New Global.System.Data.DataColumn("A032_機械運転_明細数量端数処理3_損耗費", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA032_機械運転_明細数量端数処理3_損耗費)
            Me.columnA033_機械運転_明細数量端数処理4_賃料 = New Global.System.Data.DataColumn("A033_機械運転_明細数量端数処理4_賃料", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA033_機械運転_明細数量端数処理4_賃料)
            Me.columnA034_機械運転_明細数量端数処理5_労務費 = New Global.System.Data.DataColumn("A034_機械運転_明細数量端数処理5_労務費", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA034_機械運転_明細数量端数処理5_労務費)
            Me.columnA035_A_予備2 = New Global.System.Data.DataColumn("A035_A_予備2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA035_A_予備2)
            Me.columnA036_A_予備3 = New Global.System.Data.DataColumn("A036_A_予備3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA036_A_予備3)
            Me.columnA037_A_予備4 = New Global.System.Data.DataColumn("A037_A_予備4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA037_A_予備4)
            Me.columnA038_労務補正の端数処理 = New Global.System.Data.DataColumn("A038_労務補正の端数処理", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA038_労務補正の端数処理)
            Me.columnA039_A_予備5 = New Global.System.Data.DataColumn("A039_A_予備5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA039_A_予備5)
            Me.columnA040_A_予備6 = New Global.System.Data.DataColumn("A040_A_予備6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA040_A_予備6)
            Me.columnA041_A_予備7 = New Global.System.Data.DataColumn("A041_A_予備7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA041_A_予備7)
            Me.columnA042_A_予備8 = New Global.System.Data.DataColumn("A042_A_予備8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA042_A_予備8)
            Me.columnA043_A_予備9 = New Global.System.Data.DataColumn("A043_A_予備9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA043_A_予備9)
            Me.columnA044_A_予備10 = New Global.System.Data.DataColumn("A044_A_予備10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA044_A_予備10)
            Me.columnA045_A_予備11 = New Global.System.Data.DataColumn("A045_A_予備11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA045_A_予備11)
            Me.columnA046_A_予備12 = New Global.System.Data.DataColumn("A046_A_予備12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA046_A_予備12)
            Me.columnA047_A_予備13 = New Global.System.Data.DataColumn("A047_A_予備13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA047_A_予備13)
            Me.columnA048_A_予備14 = New Global.System.Data.DataColumn("A048_A_予備14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA048_A_予備14)
            Me.columnA049_A_予備15 = New Global.System.Data.DataColumn("A049_A_予備15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA049_A_予備15)
            Me.columnM010_基礎単価_賃料地域補正 = New Global.System.Data.DataColumn("M010_基礎単価_賃料地域補正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_基礎単価_賃料地域補正)
            Me.columnM011_基礎単価_亜熱帯補正 = New Global.System.Data.DataColumn("M011_基礎単価_亜熱帯補正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011_基礎単価_亜熱帯補正)
            Me.columnM012_基礎単価_冬期補正 = New Global.System.Data.DataColumn("M012_基礎単価_冬期補正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012_基礎単価_冬期補正)
            Me.columnM013_基礎単価_通勤補正 = New Global.System.Data.DataColumn("M013_基礎単価_通勤補正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM013_基礎単価_通勤補正)
            Me.columnM014_基礎単価_機械賃貸長期割引 = New Global.System.Data.DataColumn("M014_基礎単価_機械賃貸長期割引", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM014_基礎単価_機械賃貸長期割引)
            Me.columnM015_M_予備1 = New Global.System.Data.DataColumn("M015_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM015_M_予備1)
            Me.columnM020_損料単価_風浪海域補正 = New Global.System.Data.DataColumn("M020_損料単価_風浪海域補正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM020_損料単価_風浪海域補正)
            Me.columnM021_損料単価_豪雪補正 = New Global.System.Data.DataColumn("M021_損料単価_豪雪補正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM021_損料単価_豪雪補正)
            Me.columnM022_M_予備2 = New Global.System.Data.DataColumn("M022_M_予備2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM022_M_予備2)
            Me.columnM023_M_予備3 = New Global.System.Data.DataColumn("M023_M_予備3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM023_M_予備3)
            Me.columnM024_M_予備4 = New Global.System.Data.DataColumn("M024_M_予備4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM024_M_予備4)
            Me.columnM025_M_予備5 = New Global.System.Data.DataColumn("M025_M_予備5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM025_M_予備5)
            Me.columnM030_機械運転_港湾船舶供用ランク = New Global.System.Data.DataColumn("M030_機械運転_港湾船舶供用ランク", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM030_機械運転_港湾船舶供用ランク)
            Me.columnM031_端数処理_集計 = New Global.System.Data.DataColumn("M031_端数処理_集計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM031_端数処理_集計)
            Me.columnM032_M_予備6 = New Global.System.Data.DataColumn("M032_M_予備6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM032_M_予備6)
            Me.columnM033_労務費一括割増 = New Global.System.Data.DataColumn("M033_労務費一括割増", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM033_労務費一括割増)
            Me.columnM034_機械損料一括補正 = New Global.System.Data.DataColumn("M034_機械損料一括補正", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM034_機械損料一括補正)
            Me.columnM035_M_予備7 = New Global.System.Data.DataColumn("M035_M_予備7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM035_M_予備7)
            Me.columnM100_基礎単価01位 = New Global.System.Data.DataColumn("M100_基礎単価01位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM100_基礎単価01位)
            Me.columnM101_基礎単価02位 = New Global.System.Data.DataColumn("M101_基礎単価02位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM101_基礎単価02位)
            Me.columnM102_基礎単価03位 = New Global.System.Data.DataColumn("M102_基礎単価03位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM102_基礎単価03位)
            Me.columnM103_基礎単価04位 = New Global.System.Data.DataColumn("M103_基礎単価04位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM103_基礎単価04位)
            Me.columnM104_基礎単価05位 = New Global.System.Data.DataColumn("M104_基礎単価05位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM104_基礎単価05位)
            Me.columnM105_基礎単価06位 = New Global.System.Data.DataColumn("M105_基礎単価06位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM105_基礎単価06位)
            Me.columnM106_基礎単価07位 = New Global.System.Data.DataColumn("M106_基礎単価07位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM106_基礎単価07位)
            Me.columnM107_基礎単価08位 = New Global.System.Data.DataColumn("M107_基礎単価08位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM107_基礎単価08位)
            Me.columnM108_基礎単価09位 = New Global.System.Data.DataColumn("M108_基礎単価09位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM108_基礎単価09位)
            Me.columnM109_基礎単価10位 = New Global.System.Data.DataColumn("M109_基礎単価10位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM109_基礎単価10位)
            Me.columnM110_基礎単価11位 = New Global.System.Data.DataColumn("M110_基礎単価11位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM110_基礎単価11位)
            Me.columnM111_基礎単価12位 = New Global.System.Data.DataColumn("M111_基礎単価12位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM111_基礎単価12位)
            Me.columnM112_基礎単価13位 = New Global.System.Data.DataColumn("M112_基礎単価13位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM112_基礎単価13位)
            Me.columnM113_基礎単価14位 = New Global.System.Data.DataColumn("M113_基礎単価14位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM113_基礎単価14位)
            Me.columnM114_基礎単価15位 = New Global.System.Data.DataColumn("M114_基礎単価15位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM114_基礎単価15位)
            Me.columnM115_基礎単価16位 = New Global.System.Data.DataColumn("M115_基礎単価16位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM115_基礎単価16位)
            Me.columnM116_基礎単価17位 = New Global.System.Data.DataColumn("M116_基礎単価17位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM116_基礎単価17位)
            Me.columnM117_基礎単価18位 = New Global.System.Data.DataColumn("M117_基礎単価18位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM117_基礎単価18位)
            Me.columnM118_基礎単価19位 = New Global.System.Data.DataColumn("M118_基礎単価19位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM118_基礎単価19位)
            Me.columnM119_基礎単価20位 = New Global.System.Data.DataColumn("M119_基礎単価20位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM119_基礎単価20位)
            Me.columnM150_損料単価01位 = New Global.System.Data.DataColumn("M150_損料単価01位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM150_損料単価01位)
            Me.columnM151_損料単価02位 = New Global.System.Data.DataColumn("M151_損料単価02位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM151_損料単価02位)
            Me.columnM152_損料単価03位 = New Global.System.Data.DataColumn("M152_損料単価03位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM152_損料単価03位)
            Me.columnM153_損料単価04位 = New Global.System.Data.DataColumn("M153_損料単価04位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM153_損料単価04位)
            Me.columnM154_損料単価05位 = New Global.System.Data.DataColumn("M154_損料単価05位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM154_損料単価05位)
            Me.columnM155_損料単価06位 = New Global.System.Data.DataColumn("M155_損料単価06位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM155_損料単価06位)
            Me.columnM156_損料単価07位 = New Global.System.Data.DataColumn("M156_損料単価07位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM156_損料単価07位)
            Me.columnM157_損料単価08位 = New Global.System.Data.DataColumn("M157_損料単価08位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM157_損料単価08位)
            Me.columnM158_損料単価09位 = New Global.System.Data.DataColumn("M158_損料単価09位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM158_損料単価09位)
            Me.columnM159_損料単価10位 = New Global.System.Data.DataColumn("M159_損料単価10位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM159_損料単価10位)
            Me.columnS010_率掛処理_Percent = New Global.System.Data.DataColumn("S010_率掛処理_Percent", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS010_率掛処理_Percent)
            Me.columnS020_労務補正_時間外 = New Global.System.Data.DataColumn("S020_労務補正_時間外", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS020_労務補正_時間外)
            Me.columnS021_労務補正_深夜 = New Global.System.Data.DataColumn("S021_労務補正_深夜", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS021_労務補正_深夜)
            Me.columnS022_労務補正_休日 = New Global.System.Data.DataColumn("S022_労務補正_休日", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS022_労務補正_休日)
            Me.columnS023_S_予備1 = New Global.System.Data.DataColumn("S023_S_予備1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS023_S_予備1)
            Me.columnS024_S_予備2 = New Global.System.Data.DataColumn("S024_S_予備2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS024_S_予備2)
            Me.columnS030_率掛処理_材料 = New Global.System.Data.DataColumn("S030_率掛処理_材料", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS030_率掛処理_材料)
            Me.columnS031_率掛処理_労務費 = New Global.System.Data.DataColumn("S031_率掛処理_労務費", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS031_率掛処理_労務費)
            Me.columnS032_率掛処理_経費 = New Global.System.Data.DataColumn("S032_率掛処理_経費", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS032_率掛処理_経費)
            Me.columnS033_率掛処理_損料 = New Global.System.Data.DataColumn("S033_率掛処理_損料", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS033_率掛処理_損料)
            Me.columnS034_率掛処理_市場単価 = New Global.System.Data.DataColumn("S034_率掛処理_市場単価", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS034_率掛処理_市場単価)
            Me.columnS035_率掛処理_実行単価 = New Global.System.Data.DataColumn("S035_率掛処理_実行単価", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS035_率掛処理_実行単価)
            Me.columnS036_S_予備3 = New Global.System.Data.DataColumn("S036_S_予備3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS036_S_予備3)
            Me.columnS037_S_予備4 = New Global.System.Data.DataColumn("S037_S_予備4", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS037_S_予備4)
            Me.columnS038_S_予備5 = New Global.System.Data.DataColumn("S038_S_予備5", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS038_S_予備5)
            Me.columnS039_S_予備6 = New Global.System.Data.DataColumn("S039_S_予備6", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS039_S_予備6)
            Me.columnM900_M_予備8 = New Global.System.Data.DataColumn("M900_M_予備8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備8)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_設計書No, Me.columnL001_積算No}, true))
            Me.columnL000_設計書No.AllowDBNull = false
            Me.columnL001_積算No.AllowDBNull = false
            Me.columnA001_経費区分ID.MaxLength = 30
            Me.columnA006_経費区分区分.MaxLength = 1
            Me.columnA007_経費区分標準ユーザー.MaxLength = 1
            Me.columnA008_経費区分Type.MaxLength = 1
            Me.columnA010_経費近接項目_子設計書基本情報_子設計書番号.MaxLength = 50
            Me.columnA011_経費区分名称_子設計書基本情報_事業名称タイトル.MaxLength = 50
            Me.columnA012_経費区分規格_子設計書基本情報_工事名称タイトル.MaxLength = 100
            Me.columnA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル.MaxLength = 50
            Me.columnA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名.MaxLength = 50
            Me.columnA015_単価パターン名称_子設計書基本情報_事業者名.MaxLength = 50
            Me.columnA016_県別仕様区分_子設計書基本情報_事業名称.MaxLength = 100
            Me.columnA017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1.MaxLength = 100
            Me.columnA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2.MaxLength = 100
            Me.columnA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1.MaxLength = 100
            Me.columnA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2.MaxLength = 100
            Me.columnA021_単価表_明細数量端数処理2_機械運転.MaxLength = 100
            Me.columnA022_単価表_明細数量端数処理3_基礎単価_材料費.MaxLength = 100
            Me.columnA023_単価表_明細数量端数処理4_基礎単価_労務.MaxLength = 100
            Me.columnA024_単価表_明細数量端数処理5_基礎単価_経費.MaxLength = 100
            Me.columnA025_単価表_明細数量端数処理6_基礎単価_損料単価.MaxLength = 100
            Me.columnA026_単価表_明細数量端数処理7_基礎単価_市場単価.MaxLength = 100
            Me.columnA027_単価表_明細数量端数処理8_基礎単価_実行単価.MaxLength = 100
            Me.columnA028_単価表_明細数量端数処理9_損料単価.MaxLength = 100
            Me.columnA029_A_予備1.MaxLength = 100
            Me.columnA030_機械運転_明細数量端数処理1_損料.MaxLength = 100
            Me.columnA031_機械運転_明細数量端数処理2_燃料.MaxLength = 100
            Me.columnA032_機械運転_明細数量端数処理3_損耗費.MaxLength = 100
            Me.columnA033_機械運転_明細数量端数処理4_賃料.MaxLength = 100
            Me.columnA034_機械運転_明細数量端数処理5_労務費.MaxLength = 100
            Me.columnA035_A_予備2.MaxLength = 100
            Me.columnA036_A_予備3.MaxLength = 100
            Me.columnA037_A_予備4.MaxLength = 100
            Me.columnA038_労務補正の端数処理.MaxLength = 100
            Me.columnA039_A_予備5.MaxLength = 100
            Me.columnA040_A_予備6.MaxLength = 100
            Me.columnA041_A_予備7.MaxLength = 100
            Me.columnA042_A_予備8.MaxLength = 100
            Me.columnA043_A_予備9.MaxLength = 100
            Me.columnA044_A_予備10.MaxLength = 100
            Me.columnA045_A_予備11.MaxLength = 100
            Me.columnA046_A_予備12.MaxLength = 100
            Me.columnA047_A_予備13.MaxLength = 100
            Me.columnA048_A_予備14.MaxLength = 100
            Me.columnA049_A_予備15.MaxLength = 100
            Me.columnM010_基礎単価_賃料地域補正.MaxLength = 536870910
            Me.columnM011_基礎単価_亜熱帯補正.MaxLength = 536870910
            Me.columnM012_基礎単価_冬期補正.MaxLength = 536870910
            Me.columnM013_基礎単価_通勤補正.MaxLength = 536870910
            Me.columnM014_基礎単価_機械賃貸長期割引.MaxLength = 536870910
            Me.columnM015_M_予備1.MaxLength = 536870910
            Me.columnM020_損料単価_風浪海域補正.MaxLength = 536870910
            Me.columnM021_損料単価_豪雪補正.MaxLength = 536870910
            Me.columnM022_M_予備2.MaxLength = 536870910
            Me.columnM023_M_予備3.MaxLength = 536870910
            Me.columnM024_M_予備4.MaxLength = 536870910
            Me.columnM025_M_予備5.MaxLength = 536870910
            Me.columnM030_機械運転_港湾船舶供用ランク.MaxLength = 536870910
            Me.columnM031_端数処理_集計.MaxLength = 536870910
            Me.columnM032_M_予備6.MaxLength = 536870910
            Me.columnM033_労務費一括割増.MaxLength = 536870910
            Me.columnM034_機械損料一括補正.MaxLength = 536870910
            Me.columnM035_M_予備7.MaxLength = 536870910
            Me.columnM100_基礎単価01位.MaxLength = 536870910
            Me.columnM101_基礎単価02位.MaxLength = 536870910
            Me.columnM102_基礎単価03位.MaxLength = 536870910
            Me.columnM103_基礎単価04位.MaxLength = 536870910
            Me.columnM104_基礎単価05位.MaxLength = 536870910
            Me.columnM105_基礎単価06位.MaxLength = 536870910
            Me.columnM106_基礎単価07位.MaxLength = 536870910
            Me.columnM107_基礎単価08位.MaxLength = 536870910
            Me.columnM108_基礎単価09位.MaxLength = 536870910
            Me.columnM109_基礎単価10位.MaxLength = 536870910
            Me.columnM110_基礎単価11位.MaxLength = 536870910
            Me.columnM111_基礎単価12位.MaxLength = 536870910
            Me.columnM112_基礎単価13位.MaxLength = 536870910
            Me.columnM113_基礎単価14位.MaxLength = 536870910
            Me.columnM114_基礎単価15位.MaxLength = 536870910
            Me.columnM115_基礎単価16位.MaxLength = 536870910
            Me.columnM116_基礎単価17位.MaxLength = 536870910
            Me.columnM117_基礎単価18位.MaxLength = 536870910
            Me.columnM118_基礎単価19位.MaxLength = 536870910
            Me.columnM119_基礎単価20位.MaxLength = 536870910
            Me.columnM150_損料単価01位.MaxLength = 536870910
            Me.columnM151_損料単価02位.MaxLength = 536870910
            Me.columnM152_損料単価03位.MaxLength = 536870910
            Me.columnM153_損料単価04位.MaxLength = 536870910
            Me.columnM154_損料単価05位.MaxLength = 536870910
            Me.columnM155_損料単価06位.MaxLength = 536870910
            Me.columnM156_損料単価07位.MaxLength = 536870910
            Me.columnM157_損料単価08位.MaxLength = 536870910
            Me.columnM158_損料単価09位.MaxLength = 536870910
            Me.columnM159_損料単価10位.MaxLength = 536870910
            Me.columnM900_M_予備8.MaxLength = 536870910
        End Sub
        
    End Class
    
End Class
