Option Strict Off
Option Explicit On

Partial Public Class DataSet_Sonota
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T430DataTable
        Inherits Global.System.Data.TypedTableBase(Of T430Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000_制御 = New Global.System.Data.DataColumn("B000_制御", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000_制御)
            Me.columnL000_No = New Global.System.Data.DataColumn("L000_No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000_No)
            Me.columnI000_Type_Minus1 = New Global.System.Data.DataColumn("I000_Type_Minus1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000_Type_Minus1)
            Me.columnA000_区分 = New Global.System.Data.DataColumn("A000_区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000_区分)
            Me.columnL003_行 = New Global.System.Data.DataColumn("L003_行", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL003_行)
            Me.columnI010_0_変数_1_定数_2_関数_3_演算子_4_データ = New Global.System.Data.DataColumn("I010_0_変数_1_定数_2_関数_3_演算子_4_データ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010_0_変数_1_定数_2_関数_3_演算子_4_データ)
            Me.columnA010_関数 = New Global.System.Data.DataColumn("A010_関数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010_関数)
            Me.columnA011_フォーマット = New Global.System.Data.DataColumn("A011_フォーマット", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011_フォーマット)
            Me.columnM010_定数_関数式_エイリアス関数_ユーザー関数 = New Global.System.Data.DataColumn("M010_定数_関数式_エイリアス関数_ユーザー関数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010_定数_関数式_エイリアス関数_ユーザー関数)
            Me.columnA030_テーブル名 = New Global.System.Data.DataColumn("A030_テーブル名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA030_テーブル名)
            Me.columnA031_フィールド名 = New Global.System.Data.DataColumn("A031_フィールド名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA031_フィールド名)
            Me.columnI020_0_数値型_1_文字型_2_ブール_3_日付型 = New Global.System.Data.DataColumn("I020_0_数値型_1_文字型_2_ブール_3_日付型", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020_0_数値型_1_文字型_2_ブール_3_日付型)
            Me.columnL020_WhatsThisHelpID = New Global.System.Data.DataColumn("L020_WhatsThisHelpID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL020_WhatsThisHelpID)
            Me.columnM020_ヘルプコンテキスト = New Global.System.Data.DataColumn("M020_ヘルプコンテキスト", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM020_ヘルプコンテキスト)
            Me.columnI100_計算式_土木積算フラグ = New Global.System.Data.DataColumn("I100_計算式_土木積算フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI100_計算式_土木積算フラグ)
            Me.columnI101_計算式_基礎単価フラグ = New Global.System.Data.DataColumn("I101_計算式_基礎単価フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI101_計算式_基礎単価フラグ)
            Me.columnI102_計算式_損料単価フラグ = New Global.System.Data.DataColumn("I102_計算式_損料単価フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI102_計算式_損料単価フラグ)
            Me.columnI103_計算式_機械運転単価フラグ = New Global.System.Data.DataColumn("I103_計算式_機械運転単価フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI103_計算式_機械運転単価フラグ)
            Me.columnI104_計算式_機械運転パターンフラグ = New Global.System.Data.DataColumn("I104_計算式_機械運転パターンフラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI104_計算式_機械運転パターンフラグ)
            Me.columnI105_計算式_機械運転計算式フラグ = New Global.System.Data.DataColumn("I105_計算式_機械運転計算式フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI105_計算式_機械運転計算式フラグ)
            Me.columnI106_計算式_単価表フラグ = New Global.System.Data.DataColumn("I106_計算式_単価表フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI106_計算式_単価表フラグ)
            Me.columnI107_計算式_経費区分フラグ = New Global.System.Data.DataColumn("I107_計算式_経費区分フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI107_計算式_経費区分フラグ)
            Me.columnI108_計算式_階層条件フラグ = New Global.System.Data.DataColumn("I108_計算式_階層条件フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI108_計算式_階層条件フラグ)
            Me.columnI109_計算式_フロー図フラグ = New Global.System.Data.DataColumn("I109_計算式_フロー図フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI109_計算式_フロー図フラグ)
            Me.columnI110_計算式_出力帳票フラグ = New Global.System.Data.DataColumn("I110_計算式_出力帳票フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI110_計算式_出力帳票フラグ)
            Me.columnI111_計算式 = New Global.System.Data.DataColumn("I111_計算式", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI111_計算式)
            Me.columnI112_計算式_内訳表フラグ = New Global.System.Data.DataColumn("I112_計算式_内訳表フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI112_計算式_内訳表フラグ)
            Me.columnI113_計算式_経費明細フラグ = New Global.System.Data.DataColumn("I113_計算式_経費明細フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI113_計算式_経費明細フラグ)
            Me.columnI114_計算式_実行単価フラグ = New Global.System.Data.DataColumn("I114_計算式_実行単価フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI114_計算式_実行単価フラグ)
            Me.columnI130_計算式_棚フラグ = New Global.System.Data.DataColumn("I130_計算式_棚フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI130_計算式_棚フラグ)
            Me.columnI200_SQL_土木積算フラグ = New Global.System.Data.DataColumn("I200_SQL_土木積算フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI200_SQL_土木積算フラグ)
            Me.columnI201_SQL_基礎単価フラグ = New Global.System.Data.DataColumn("I201_SQL_基礎単価フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI201_SQL_基礎単価フラグ)
            Me.columnI202_SQL_損料単価フラグ = New Global.System.Data.DataColumn("I202_SQL_損料単価フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI202_SQL_損料単価フラグ)
            Me.columnI203_SQL_機械運転単価フラグ = New Global.System.Data.DataColumn("I203_SQL_機械運転単価フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI203_SQL_機械運転単価フラグ)
            Me.columnI204_SQL_機械運転パターンフラグ = New Global.System.Data.DataColumn("I204_SQL_機械運転パターンフラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI204_SQL_機械運転パターンフラグ)
            Me.columnI205_SQL_機械運転計算式フラグ = New Global.System.Data.DataColumn("I205_SQL_機械運転計算式フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI205_SQL_機械運転計算式フラグ)
            Me.columnI206_SQL_単価表フラグ = New Global.System.Data.DataColumn("I206_SQL_単価表フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI206_SQL_単価表フラグ)
            Me.columnI207_SQL_経費フラグ = New Global.System.Data.DataColumn("I207_SQL_経費フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI207_SQL_経費フラグ)
            Me.columnI208_SQL_階層の条件フラグ = New Global.System.Data.DataColumn("I208_SQL_階層の条件フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI208_SQL_階層の条件フラグ)
            Me.columnI209_SQL_フロー図フラグ = New Global.System.Data.DataColumn("I209_SQL_フロー図フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI209_SQL_フロー図フラグ)
            Me.columnI210_SQL_出力帳票フラグ = New Global.System.Data.DataColumn("I210_SQL_出力帳票フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI210_SQL_出力帳票フラグ)
            Me.columnI211_SQL = New Global.System.Data.DataColumn("I211_SQL", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI211_SQL)
            Me.columnI212_SQL_内訳表フラグ = New Global.System.Data.DataColumn("I212_SQL_内訳表フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI212_SQL_内訳表フラグ)
            Me.columnI213_SQL_経費明細フラグ = New Global.System.Data.DataColumn("I213_SQL_経費明細フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI213_SQL_経費明細フラグ)
            Me.columnI214_SQL_実行単価フラグ = New Global.System.Data.DataColumn("I214_SQL_実行単価フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI214_SQL_実行単価フラグ)
            Me.columnI230_SQL_棚フラグ = New Global.System.Data.DataColumn("I230_SQL_棚フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI230_SQL_棚フラグ)
            Me.columnI310_計算式_出力表紙フラグ = New Global.System.Data.DataColumn("I310_計算式_出力表紙フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI310_計算式_出力表紙フラグ)
            Me.columnI320_計算式_出力工種別内訳1フラグ = New Global.System.Data.DataColumn("I320_計算式_出力工種別内訳1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI320_計算式_出力工種別内訳1フラグ)
            Me.columnI321_計算式_出力工種別内訳2フラグ = New Global.System.Data.DataColumn("I321_計算式_出力工種別内訳2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI321_計算式_出力工種別内訳2フラグ)
            Me.columnI330_計算式_出力階層形式1フラグ = New Global.System.Data.DataColumn("I330_計算式_出力階層形式1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI330_計算式_出力階層形式1フラグ)
            Me.columnI331_計算式_出力階層形式2フラグ = New Global.System.Data.DataColumn("I331_計算式_出力階層形式2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI331_計算式_出力階層形式2フラグ)
            Me.columnI340_計算式_出力内訳表1フラグ = New Global.System.Data.DataColumn("I340_計算式_出力内訳表1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI340_計算式_出力内訳表1フラグ)
            Me.columnI341_計算式_出力内訳表2フラグ = New Global.System.Data.DataColumn("I341_計算式_出力内訳表2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI341_計算式_出力内訳表2フラグ)
            Me.columnI342_計算式_出力内訳表階層形式1フラグ = New Global.System.Data.DataColumn("I342_計算式_出力内訳表階層形式1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI342_計算式_出力内訳表階層形式1フラグ)
            Me.columnI343_計算式_出力内訳表階層形式2フラグ = New Global.System.Data.DataColumn("I343_計算式_出力内訳表階層形式2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI343_計算式_出力内訳表階層形式2フラグ)
            Me.columnI350_計算式_出力特別単価表1フラグ = New Global.System.Data.DataColumn("I350_計算式_出力特別単価表1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI350_計算式_出力特別単価表1フラグ)
            Me.columnI351_計算式_出力特別単価表2フラグ = New Global.System.Data.DataColumn("I351_計算式_出力特別単価表2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI351_計算式_出力特別単価表2フラグ)
            Me.columnI352_計算式_出力特別単価表階層形式1フラグ = New Global.System.Data.DataColumn("I352_計算式_出力特別単価表階層形式1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI352_計算式_出力特別単価表階層形式1フラグ)
            Me.columnI353_計算式_出力特別単価表階層形式2フラグ = New Global.System.Data.DataColumn("I353_計算式_出力特別単価表階層形式2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI353_計算式_出力特別単価表階層形式2フラグ)
            Me.columnI360_計算式_出力単価表1フラグ = New Global.System.Data.DataColumn("I360_計算式_出力単価表1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI360_計算式_出力単価表1フラグ)
            Me.columnI361_計算式_出力単価表2フラグ = New Global.System.Data.DataColumn("I361_計算式_出力単価表2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI361_計算式_出力単価表2フラグ)
            Me.columnI362_計算式_出力単価表階層形式1フラグ = New Global.System.Data.DataColumn("I362_計算式_出力単価表階層形式1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI362_計算式_出力単価表階層形式1フラグ)
            Me.columnI363_計算式_出力単価表階層形式2フラグ = New Global.System.Data.DataColumn("I363_計算式_出力単価表階層形式2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI363_計算式_出力単価表階層形式2フラグ)
            Me.columnI364_計算式_出力単価表変数一覧フラグ = New Global.System.Data.DataColumn("I364_計算式_出力単価表変数一覧フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI364_計算式_出力単価表変数一覧フラグ)
            Me.columnI370_計算式_出力機械運転単価表1フラグ = New Global.System.Data.DataColumn("I370_計算式_出力機械運転単価表1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI370_計算式_出力機械運転単価表1フラグ)
            Me.columnI371_計算式_出力機械運転単価表2フラグ = New Global.System.Data.DataColumn("I371_計算式_出力機械運転単価表2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI371_計算式_出力機械運転単価表2フラグ)
            Me.columnI372_計算式_出力機械運転単価表階層形式1フラグ = New Global.System.Data.DataColumn("I372_計算式_出力機械運転単価表階層形式1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI372_計算式_出力機械運転単価表階層形式1フラグ)
            Me.columnI373_計算式_出力機械運転単価表階層形式2フラグ = New Global.System.Data.DataColumn("I373_計算式_出力機械運転単価表階層形式2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI373_計算式_出力機械運転単価表階層形式2フラグ)
            Me.columnI380_計算式_出力全表形式1フラグ = New Global.System.Data.DataColumn("I380_計算式_出力全表形式1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI380_計算式_出力全表形式1フラグ)
            Me.columnI381_計算式_出力全表形式2フラグ = New Global.System.Data.DataColumn("I381_計算式_出力全表形式2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI381_計算式_出力全表形式2フラグ)
            Me.columnI382_計算式_出力全表階層形式1フラグ = New Global.System.Data.DataColumn("I382_計算式_出力全表階層形式1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI382_計算式_出力全表階層形式1フラグ)
            Me.columnI383_計算式_出力全表階層形式2フラグ = New Global.System.Data.DataColumn("I383_計算式_出力全表階層形式2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI383_計算式_出力全表階層形式2フラグ)
            Me.columnI390_計算式_出力連続形式1フラグ = New Global.System.Data.DataColumn("I390_計算式_出力連続形式1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI390_計算式_出力連続形式1フラグ)
            Me.columnI391_計算式_出力連続連続2フラグ = New Global.System.Data.DataColumn("I391_計算式_出力連続連続2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI391_計算式_出力連続連続2フラグ)
            Me.columnI392_計算式_出力連続階層形式1フラグ = New Global.System.Data.DataColumn("I392_計算式_出力連続階層形式1フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI392_計算式_出力連続階層形式1フラグ)
            Me.columnI393_計算式_出力連続階層形式2フラグ = New Global.System.Data.DataColumn("I393_計算式_出力連続階層形式2フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI393_計算式_出力連続階層形式2フラグ)
            Me.columnI400 = New Global.System.Data.DataColumn("I400", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI400)
            Me.columnI510_計算式_出力部材集計フラグ = New Global.System.Data.DataColumn("I510_計算式_出力部材集計フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI510_計算式_出力部材集計フラグ)
            Me.columnI710_計算式_出力経費単独フラグ = New Global.System.Data.DataColumn("I710_計算式_出力経費単独フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI710_計算式_出力経費単独フラグ)
            Me.columnI720_計算式_出力経費合算フラグ = New Global.System.Data.DataColumn("I720_計算式_出力経費合算フラグ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI720_計算式_出力経費合算フラグ)
            Me.columnM900_M_予備1 = New Global.System.Data.DataColumn("M900_M_予備1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900_M_予備1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000_No, Me.columnI000_Type_Minus1, Me.columnA000_区分, Me.columnL003_行}, true))
            Me.columnL000_No.AllowDBNull = false
            Me.columnI000_Type_Minus1.AllowDBNull = false
            Me.columnA000_区分.AllowDBNull = false
            Me.columnA000_区分.MaxLength = 50
            Me.columnL003_行.AllowDBNull = false
            Me.columnA010_関数.MaxLength = 50
            Me.columnA011_フォーマット.MaxLength = 255
            Me.columnM010_定数_関数式_エイリアス関数_ユーザー関数.MaxLength = 536870910
            Me.columnA030_テーブル名.MaxLength = 10
            Me.columnA031_フィールド名.MaxLength = 10
            Me.columnM020_ヘルプコンテキスト.MaxLength = 536870910
            Me.columnM900_M_予備1.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT430Row() As T430Row
            Return CType(Me.NewRow,T430Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T430Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T430Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T430RowChanged(Me, New T430RowChangeEvent(CType(e.Row,T430Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T430RowChanging(Me, New T430RowChangeEvent(CType(e.Row,T430Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T430RowDeleted(Me, New T430RowChangeEvent(CType(e.Row,T430Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T430RowDeleting(Me, New T430RowChangeEvent(CType(e.Row,T430Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT430Row(ByVal row As T430Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet_Sonota = New DataSet_Sonota()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "T430DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
