' Copies every rounding, rate and correction setting from one DataSet_Sagyo.U031Row into a
' Row_T031_設計書_積算 model row, one column at a time, inside the partial class
' ViewModel_T031_設計書_積算_SagyoDS that inherits ViewModel_T031_設計書_積算. Each column goes through the
' same pattern: the row's Is...Null method is tested first, a database null becomes Nothing in the
' target (or an empty string in one case), and any other value is assigned as it is. With Option
' Strict Off, those assignments may convert implicitly between the typed-row column types and the
' model property types. The only shared state used is the inherited myEventlog and myFilelog
' loggers. They receive the message of any exception, and the copy then stops at the column that
' failed.
Option Strict Off
Imports DalvoNor.Model
Imports FenleTra
Partial Public Class ViewModel_T031_設計書_積算_SagyoDS
    Inherits ViewModel_T031_設計書_積算


#Region "SagyoDSから設定"

    ''' <summary>
    ''' Fills rowT031_設計書_積算 from drT031 in one fixed order, from M035 to M031, and returns nothing.
    ''' The caller can only inspect the target row afterwards. Because the target is passed ByRef,
    ''' every assignment reaches the caller's variable even if Row_T031_設計書_積算 is a value type. The
    ''' source row is only read, never changed. When a column holds a database null, the target gets
    ''' Nothing. In Visual Basic that becomes the target type's default: null for a String or a
    ''' Nullable, and 0 for a plain Integer or Decimal.
    ''' </summary>
    Private Sub SetT031_設計書_積算FromDataSet_SagyoU031Row(ByVal drT031 As DataSet_Sagyo.U031Row, ByRef rowT031_設計書_積算 As DalvoNor.Model.Row_T031_設計書_積算)
        ' One Try block covers all the columns, so a failure is not limited to one field. For
        ' example, if the assignment for I062 throws, every field from M035 through I061 already
        ' holds the new value. I062 and every field after it keep whatever the target row held
        ' before the call.
        Try
            ' The Is...Null guard is needed because the property getter of a strongly typed
            ' DataRow throws when its column holds DBNull. Reading drT031.M035_M_予備7 without this
            ' check would jump straight to the Catch.
            If drT031.IsM035_M_予備7Null Then
                ' This is the only column in the method whose null maps to an empty string instead
                ' of Nothing. Code that reads T031_M035_M_予備7 can therefore compare it with ""
                ' after this copy.
                rowT031_設計書_積算.T031_M035_M_予備7 = ""
            Else
                rowT031_設計書_積算.T031_M035_M_予備7 = drT031.M035_M_予備7
            End If
            ' S010 and the S030–S035 columns that follow form the rate-multiplier settings. Each
            ' one maps null to Nothing and otherwise copies the value unchanged. No range or
            ' consistency check is applied between the percent and the per-category columns.
            If drT031.IsS010_率掛処理_PercentNull Then
                rowT031_設計書_積算.T031_S010_率掛処理_Percent = Nothing
            Else
                rowT031_設計書_積算.T031_S010_率掛処理_Percent = drT031.S010_率掛処理_Percent
            End If
            If drT031.IsI052_率掛処理区分Null Then
                rowT031_設計書_積算.T031_I052_率掛処理区分 = Nothing
            Else
                rowT031_設計書_積算.T031_I052_率掛処理区分 = drT031.I052_率掛処理区分
            End If
            If drT031.IsS030_率掛処理_材料Null Then
                rowT031_設計書_積算.T031_S030_率掛処理_材料 = Nothing
            Else
                rowT031_設計書_積算.T031_S030_率掛処理_材料 = drT031.S030_率掛処理_材料
            End If
            If drT031.IsS031_率掛処理_労務費Null Then
                rowT031_設計書_積算.T031_S031_率掛処理_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_S031_率掛処理_労務費 = drT031.S031_率掛処理_労務費
            End If
            If drT031.IsS032_率掛処理_経費Null Then
                rowT031_設計書_積算.T031_S032_率掛処理_経費 = Nothing
            Else
                rowT031_設計書_積算.T031_S032_率掛処理_経費 = drT031.S032_率掛処理_経費
            End If
            If drT031.IsS033_率掛処理_損料Null Then
                rowT031_設計書_積算.T031_S033_率掛処理_損料 = Nothing
            Else
                rowT031_設計書_積算.T031_S033_率掛処理_損料 = drT031.S033_率掛処理_損料
            End If
            If drT031.IsS034_率掛処理_市場単価Null Then
                rowT031_設計書_積算.T031_S034_率掛処理_市場単価 = Nothing
            Else
                rowT031_設計書_積算.T031_S034_率掛処理_市場単価 = drT031.S034_率掛処理_市場単価
            End If
            If drT031.IsS035_率掛処理_実行単価Null Then
                rowT031_設計書_積算.T031_S035_率掛処理_実行単価 = Nothing
            Else
                rowT031_設計書_積算.T031_S035_率掛処理_実行単価 = drT031.S035_率掛処理_実行単価
            End If
            ' From here on, the columns come in groups per table kind: a hierarchy count (L0xx), a
            ' rounding digit (丸め桁), and fractional-handling codes (端数処理). The detail (明細) and
            ' title (表題) codes for each table are copied as separate fields, so each can be null
            ' on its own.
            If drT031.IsL010_明細_直工_内訳表_含右大_N階層_階層数Null Then
                rowT031_設計書_積算.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = Nothing
            Else
                rowT031_設計書_積算.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = drT031.L010_明細_直工_内訳表_含右大_N階層_階層数
            End If
            If drT031.IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = drT031.I010_明細_直工_内訳表_含右大_N階層_丸め桁
            End If
            If drT031.IsI011_明細_直工_内訳表_含右大_階層_端数処理Null Then
                rowT031_設計書_積算.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = drT031.I011_明細_直工_内訳表_含右大_階層_端数処理
            End If
            If drT031.IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = drT031.I015_明細_直工_内訳表_左大_N階層_丸め桁
            End If
            If drT031.IsI016_明細_直工_内訳表_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = drT031.I016_明細_直工_内訳表_左大_N階層_端数処理
            End If
            If drT031.IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = drT031.I061_表題_直工_内訳表_含右大_N階層_端数処理
            End If
            ' T031_I062 is first set to Nothing, and the If below then assigns it again on both
            ' branches. Its final value therefore depends only on drT031's I062 column, just like
            ' the fields without this extra line.
            rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = Nothing
            If drT031.IsI062_表題_直工_内訳表_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = drT031.I062_表題_直工_内訳表_左大_N階層_端数処理
            End If
            ' This is the same group shape as the 直工 block above, repeated for the 共通仮設費 columns:
            ' L011 for the hierarchy count, then I012/I013 and I017/I018 for the digit and
            ' rounding codes on each layout, then I063/I064 for the title codes.
            If drT031.IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null Then
                rowT031_設計書_積算.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = Nothing
            Else
                rowT031_設計書_積算.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = drT031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数
            End If
            If drT031.IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = drT031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁
            End If
            If drT031.IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = drT031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理
            End If
            If drT031.IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null Then
                rowT031_設計書_積算.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = drT031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁
            End If
            If drT031.IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = drT031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理
            End If
            If drT031.IsI063_表題_共通仮設費_含右大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = drT031.I063_表題_共通仮設費_含右大_N階層_端数処理
            End If
            If drT031.IsI064_表題_共通仮設費_左大_N階層_端数処理Null Then
                rowT031_設計書_積算.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = drT031.I064_表題_共通仮設費_左大_N階層_端数処理
            End If
            ' These are the special unit-price table settings. They hold a detail rounding digit
            ' and code (I030, I031), plus a title rounding code and significant-digit count (I032,
            ' I033). Each is copied independently.
            If drT031.IsI030_明細_特別単価表_丸め桁Null Then
                rowT031_設計書_積算.T031_I030_明細_特別単価表_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I030_明細_特別単価表_丸め桁 = drT031.I030_明細_特別単価表_丸め桁
            End If
            If drT031.IsI031_明細_特別単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I031_明細_特別単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I031_明細_特別単価表_端数処理 = drT031.I031_明細_特別単価表_端数処理
            End If
            If drT031.IsI032_表題_特別単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I032_表題_特別単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I032_表題_特別単価表_端数処理 = drT031.I032_表題_特別単価表_端数処理
            End If
            If drT031.IsI033_表題_特別単価表_有効桁数Null Then
                rowT031_設計書_積算.T031_I033_表題_特別単価表_有効桁数 = Nothing
            Else
                rowT031_設計書_積算.T031_I033_表題_特別単価表_有効桁数 = drT031.I033_表題_特別単価表_有効桁数
            End If
            ' I070 to I078 are the forced quantity-rounding switches. There is one per unit-price
            ' category: the table itself, machine operation, the six base-price kinds, and the
            ' loss-fee price. They are copied in that category order.
            If drT031.IsI070_単価表_明細数量端数処理強制_単価表Null Then
                rowT031_設計書_積算.T031_I070_単価表_明細数量端数処理強制_単価表 = Nothing
            Else
                rowT031_設計書_積算.T031_I070_単価表_明細数量端数処理強制_単価表 = drT031.I070_単価表_明細数量端数処理強制_単価表
            End If
            If drT031.IsI071_単価表_明細数量端数処理強制_機械運転Null Then
                rowT031_設計書_積算.T031_I071_単価表_明細数量端数処理強制_機械運転 = Nothing
            Else
                rowT031_設計書_積算.T031_I071_単価表_明細数量端数処理強制_機械運転 = drT031.I071_単価表_明細数量端数処理強制_機械運転
            End If
            If drT031.IsI072_単価表_明細数量端数処理強制_基礎単価_材料費Null Then
                rowT031_設計書_積算.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = Nothing
            Else
                rowT031_設計書_積算.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = drT031.I072_単価表_明細数量端数処理強制_基礎単価_材料費
            End If
            If drT031.IsI073_単価表_明細数量端数処理強制_基礎単価_労務費Null Then
                rowT031_設計書_積算.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = drT031.I073_単価表_明細数量端数処理強制_基礎単価_労務費
            End If
            If drT031.IsI074_単価表_明細数量端数処理強制_基礎単価_経費Null Then
                rowT031_設計書_積算.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = Nothing
            Else
                rowT031_設計書_積算.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = drT031.I074_単価表_明細数量端数処理強制_基礎単価_経費
            End If
            If drT031.IsI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null Then
                rowT031_設計書_積算.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = drT031.I075_単価表_明細数量端数処理強制_基礎単価_損料単価
            End If
            If drT031.IsI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null Then
                rowT031_設計書_積算.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = drT031.I076_単価表_明細数量端数処理強制_基礎単価_市場単価
            End If
            If drT031.IsI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null Then
                rowT031_設計書_積算.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = drT031.I077_単価表_明細数量端数処理強制_基礎単価_実行単価
            End If
            If drT031.IsI078_単価表_明細数量端数処理強制_損料単価Null Then
                rowT031_設計書_積算.T031_I078_単価表_明細数量端数処理強制_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_I078_単価表_明細数量端数処理強制_損料単価 = drT031.I078_単価表_明細数量端数処理強制_損料単価
            End If
            ' A020 to A028 follow the same category order as I070 to I078 above. Each A column is
            ' the same category's counterpart to the forced switch. The source and target names
            ' match apart from the T031_ prefix, including the extra name segment on A020.
            If drT031.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null Then
                rowT031_設計書_積算.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = Nothing
            Else
                rowT031_設計書_積算.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = drT031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
            End If
            If drT031.IsA021_単価表_明細数量端数処理2_機械運転Null Then
                rowT031_設計書_積算.T031_A021_単価表_明細数量端数処理2_機械運転 = Nothing
            Else
                rowT031_設計書_積算.T031_A021_単価表_明細数量端数処理2_機械運転 = drT031.A021_単価表_明細数量端数処理2_機械運転
            End If
            If drT031.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null Then
                rowT031_設計書_積算.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = Nothing
            Else
                rowT031_設計書_積算.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = drT031.A022_単価表_明細数量端数処理3_基礎単価_材料費
            End If
            If drT031.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null Then
                rowT031_設計書_積算.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = Nothing
            Else
                rowT031_設計書_積算.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = drT031.A023_単価表_明細数量端数処理4_基礎単価_労務
            End If
            If drT031.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null Then
                rowT031_設計書_積算.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = Nothing
            Else
                rowT031_設計書_積算.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = drT031.A024_単価表_明細数量端数処理5_基礎単価_経費
            End If
            If drT031.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null Then
                rowT031_設計書_積算.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = drT031.A025_単価表_明細数量端数処理6_基礎単価_損料単価
            End If
            If drT031.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null Then
                rowT031_設計書_積算.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = drT031.A026_単価表_明細数量端数処理7_基礎単価_市場単価
            End If
            If drT031.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null Then
                rowT031_設計書_積算.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = drT031.A027_単価表_明細数量端数処理8_基礎単価_実行単価
            End If
            If drT031.IsA028_単価表_明細数量端数処理9_損料単価Null Then
                rowT031_設計書_積算.T031_A028_単価表_明細数量端数処理9_損料単価 = Nothing
            Else
                rowT031_設計書_積算.T031_A028_単価表_明細数量端数処理9_損料単価 = drT031.A028_単価表_明細数量端数処理9_損料単価
            End If
            ' The standard unit-price table group mirrors the special table group: a detail
            ' rounding digit and code, then a title rounding code and significant-digit count.
            If drT031.IsI020_明細_標準単価表_丸め桁Null Then
                rowT031_設計書_積算.T031_I020_明細_標準単価表_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I020_明細_標準単価表_丸め桁 = drT031.I020_明細_標準単価表_丸め桁
            End If
            If drT031.IsI021_明細_標準単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I021_明細_標準単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I021_明細_標準単価表_端数処理 = drT031.I021_明細_標準単価表_端数処理
            End If
            If drT031.IsI022_表題_標準単価表_端数処理Null Then
                rowT031_設計書_積算.T031_I022_表題_標準単価表_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I022_表題_標準単価表_端数処理 = drT031.I022_表題_標準単価表_端数処理
            End If
            If drT031.IsI023_表題_標準単価表_有効桁数Null Then
                rowT031_設計書_積算.T031_I023_表題_標準単価表_有効桁数 = Nothing
            Else
                rowT031_設計書_積算.T031_I023_表題_標準単価表_有効桁数 = drT031.I023_表題_標準単価表_有効桁数
            End If
            ' As with I062, T031_I040 is set to Nothing before the guarded copy. The result is
            ' decided by the If that follows.
            rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = Nothing
            If drT031.IsI040_明細_機械運転_丸め桁Null Then
                rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = Nothing
            Else
                rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = drT031.I040_明細_機械運転_丸め桁
            End If
            ' The rest of the machine-operation settings follow. I041/I042/I043 hold the detail
            ' and title rounding codes and the significant digits. Then come A030–A034 and
            ' I080–I084, two parallel sets for the same five cost kinds: 損料, 燃料, 損耗費, 賃料 and 労務費.
            If drT031.IsI041_明細_機械運転_端数処理Null Then
                rowT031_設計書_積算.T031_I041_明細_機械運転_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I041_明細_機械運転_端数処理 = drT031.I041_明細_機械運転_端数処理
            End If
            If drT031.IsI042_表題_機械運転_端数処理Null Then
                rowT031_設計書_積算.T031_I042_表題_機械運転_端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I042_表題_機械運転_端数処理 = drT031.I042_表題_機械運転_端数処理
            End If
            If drT031.IsI043_表題_機械運転_有効桁数Null Then
                rowT031_設計書_積算.T031_I043_表題_機械運転_有効桁数 = Nothing
            Else
                rowT031_設計書_積算.T031_I043_表題_機械運転_有効桁数 = drT031.I043_表題_機械運転_有効桁数
            End If
            ' The A030–A034 columns are copied in the same cost-kind order as the I080–I084 forced
            ' switches below. Because each is guarded separately, the two can disagree, for
            ' example A031 may be null while I081 is set.
            If drT031.IsA030_機械運転_明細数量端数処理1_損料Null Then
                rowT031_設計書_積算.T031_A030_機械運転_明細数量端数処理1_損料 = Nothing
            Else
                rowT031_設計書_積算.T031_A030_機械運転_明細数量端数処理1_損料 = drT031.A030_機械運転_明細数量端数処理1_損料
            End If
            If drT031.IsA031_機械運転_明細数量端数処理2_燃料Null Then
                rowT031_設計書_積算.T031_A031_機械運転_明細数量端数処理2_燃料 = Nothing
            Else
                rowT031_設計書_積算.T031_A031_機械運転_明細数量端数処理2_燃料 = drT031.A031_機械運転_明細数量端数処理2_燃料
            End If
            If drT031.IsA032_機械運転_明細数量端数処理3_損耗費Null Then
                rowT031_設計書_積算.T031_A032_機械運転_明細数量端数処理3_損耗費 = Nothing
            Else
                rowT031_設計書_積算.T031_A032_機械運転_明細数量端数処理3_損耗費 = drT031.A032_機械運転_明細数量端数処理3_損耗費
            End If
            If drT031.IsA033_機械運転_明細数量端数処理4_賃料Null Then
                rowT031_設計書_積算.T031_A033_機械運転_明細数量端数処理4_賃料 = Nothing
            Else
                rowT031_設計書_積算.T031_A033_機械運転_明細数量端数処理4_賃料 = drT031.A033_機械運転_明細数量端数処理4_賃料
            End If
            If drT031.IsA034_機械運転_明細数量端数処理5_労務費Null Then
                rowT031_設計書_積算.T031_A034_機械運転_明細数量端数処理5_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_A034_機械運転_明細数量端数処理5_労務費 = drT031.A034_機械運転_明細数量端数処理5_労務費
            End If
            If drT031.IsI080_機械運転_明細数量端数処理強制_損料Null Then
                rowT031_設計書_積算.T031_I080_機械運転_明細数量端数処理強制_損料 = Nothing
            Else
                rowT031_設計書_積算.T031_I080_機械運転_明細数量端数処理強制_損料 = drT031.I080_機械運転_明細数量端数処理強制_損料
            End If
            If drT031.IsI081_機械運転_明細数量端数処理強制_燃料Null Then
                rowT031_設計書_積算.T031_I081_機械運転_明細数量端数処理強制_燃料 = Nothing
            Else
                rowT031_設計書_積算.T031_I081_機械運転_明細数量端数処理強制_燃料 = drT031.I081_機械運転_明細数量端数処理強制_燃料
            End If
            If drT031.IsI082_機械運転_明細数量端数処理強制_損耗費Null Then
                rowT031_設計書_積算.T031_I082_機械運転_明細数量端数処理強制_損耗費 = Nothing
            Else
                rowT031_設計書_積算.T031_I082_機械運転_明細数量端数処理強制_損耗費 = drT031.I082_機械運転_明細数量端数処理強制_損耗費
            End If
            If drT031.IsI083_機械運転_明細数量端数処理強制_賃料Null Then
                rowT031_設計書_積算.T031_I083_機械運転_明細数量端数処理強制_賃料 = Nothing
            Else
                rowT031_設計書_積算.T031_I083_機械運転_明細数量端数処理強制_賃料 = drT031.I083_機械運転_明細数量端数処理強制_賃料
            End If
            If drT031.IsI084_機械運転_明細数量端数処理強制_労務費Null Then
                rowT031_設計書_積算.T031_I084_機械運転_明細数量端数処理強制_労務費 = Nothing
            Else
                rowT031_設計書_積算.T031_I084_機械運転_明細数量端数処理強制_労務費 = drT031.I084_機械運転_明細数量端数処理強制_労務費
            End If
            ' The source column and the target field have different names here. drT031.I085_I_予備1
            ' is stored into T031_I085_諸雑費端数処理_合計金額1円の桁を0円に without any conversion step of its
            ' own. Someone who changes either name must keep the two sides paired by position in
            ' this method, because the names do not line up.
            If drT031.IsI085_I_予備1Null Then
                rowT031_設計書_積算.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = Nothing
            Else
                rowT031_設計書_積算.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = drT031.I085_I_予備1
            End If
            ' M010 to M014 are the base unit-price correction settings. Each one maps null to
            ' Nothing and otherwise copies the value directly.
            If drT031.IsM010_基礎単価_賃料地域補正Null Then
                rowT031_設計書_積算.T031_M010_基礎単価_賃料地域補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M010_基礎単価_賃料地域補正 = drT031.M010_基礎単価_賃料地域補正
            End If
            If drT031.IsM011_基礎単価_亜熱帯補正Null Then
                rowT031_設計書_積算.T031_M011_基礎単価_亜熱帯補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M011_基礎単価_亜熱帯補正 = drT031.M011_基礎単価_亜熱帯補正
            End If
            If drT031.IsM012_基礎単価_冬期補正Null Then
                rowT031_設計書_積算.T031_M012_基礎単価_冬期補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M012_基礎単価_冬期補正 = drT031.M012_基礎単価_冬期補正
            End If
            If drT031.IsM013_基礎単価_通勤補正Null Then
                rowT031_設計書_積算.T031_M013_基礎単価_通勤補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M013_基礎単価_通勤補正 = drT031.M013_基礎単価_通勤補正
            End If
            If drT031.IsM014_基礎単価_機械賃貸長期割引Null Then
                rowT031_設計書_積算.T031_M014_基礎単価_機械賃貸長期割引 = Nothing
            Else
                rowT031_設計書_積算.T031_M014_基礎単価_機械賃貸長期割引 = drT031.M014_基礎単価_機械賃貸長期割引
            End If
            ' The source and target suffixes differ: the source column I089_I_予備2 fills the target
            ' field T031_I089_I_予備1. The number prefix I089 is what links them.
            If drT031.IsI089_I_予備2Null Then
                rowT031_設計書_積算.T031_I089_I_予備1 = Nothing
            Else
                rowT031_設計書_積算.T031_I089_I_予備1 = drT031.I089_I_予備2
            End If
            ' The column name itself gives the flag's values: 0 means 自動設定する and 1 means 自動設定しない.
            ' The value is copied without checking that it is 0 or 1, so any other number passes
            ' through unchanged.
            If drT031.IsI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull Then
                rowT031_設計書_積算.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = Nothing
            Else
                rowT031_設計書_積算.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = drT031.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない
            End If
            ' M020 and M021 are copied name for name. M022 below is filled from the source column
            ' M022_M_予備2 into the target T031_M022_損料単価_被災地補正.
            If drT031.IsM020_損料単価_風浪海域補正Null Then
                rowT031_設計書_積算.T031_M020_損料単価_風浪海域補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M020_損料単価_風浪海域補正 = drT031.M020_損料単価_風浪海域補正
            End If
            If drT031.IsM021_損料単価_豪雪補正Null Then
                rowT031_設計書_積算.T031_M021_損料単価_豪雪補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M021_損料単価_豪雪補正 = drT031.M021_損料単価_豪雪補正
            End If
            If drT031.IsM022_M_予備2Null Then
                rowT031_設計書_積算.T031_M022_損料単価_被災地補正 = Nothing
            Else
                rowT031_設計書_積算.T031_M022_損料単価_被災地補正 = drT031.M022_M_予備2
            End If
            ' T031_S020 is cleared before the guarded copy, just as I062 and I040 were. S020, S021
            ' and S022 then give the overtime, late-night and holiday labour corrections in that
            ' order.
            rowT031_設計書_積算.T031_S020_労務補正_時間外 = Nothing
            If drT031.IsS020_労務補正_時間外Null Then
                rowT031_設計書_積算.T031_S020_労務補正_時間外 = Nothing
            Else
                rowT031_設計書_積算.T031_S020_労務補正_時間外 = drT031.S020_労務補正_時間外
            End If
            If drT031.IsS021_労務補正_深夜Null Then
                rowT031_設計書_積算.T031_S021_労務補正_深夜 = Nothing
            Else
                rowT031_設計書_積算.T031_S021_労務補正_深夜 = drT031.S021_労務補正_深夜
            End If
            If drT031.IsS022_労務補正_休日Null Then
                rowT031_設計書_積算.T031_S022_労務補正_休日 = Nothing
            Else
                rowT031_設計書_積算.T031_S022_労務補正_休日 = drT031.S022_労務補正_休日
            End If
            ' M033 is copied on its own, separately from the S020–S022 labour corrections above.
            ' The method does not check whether it agrees with them.
            If drT031.IsM033_労務費一括割増Null Then
                rowT031_設計書_積算.T031_M033_労務費一括割増 = Nothing
            Else
                rowT031_設計書_積算.T031_M033_労務費一括割増 = drT031.M033_労務費一括割増
            End If
            ' The target T031_A038_労務補正の端数処理 takes its value from the source column A038_A_予備5.
            ' The field is cleared first, and then the If decides its final value.
            rowT031_設計書_積算.T031_A038_労務補正の端数処理 = Nothing
            If drT031.IsA038_A_予備5Null Then
                rowT031_設計書_積算.T031_A038_労務補正の端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_A038_労務補正の端数処理 = drT031.A038_A_予備5
            End If
            ' Four fields, M030, I060, A016 and M900, are each set to Nothing before their guarded
            ' copies. Their end values still depend only on whether the matching drT031 column is
            ' null.
            rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = Nothing
            If drT031.IsM030_機械運転_港湾船舶供用ランクNull Then
                rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = Nothing
            Else
                rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = drT031.M030_機械運転_港湾船舶供用ランク
            End If
            rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = Nothing
            If drT031.IsI060_単価表_歩掛_項目値Null Then
                rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = Nothing
            Else
                rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = drT031.I060_単価表_歩掛_項目値
            End If
            rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = Nothing
            If drT031.IsA016_県別仕様区分_子設計書基本情報_事業名称Null Then
                rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = Nothing
            Else
                rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = drT031.A016_県別仕様区分_子設計書基本情報_事業名称
            End If
            rowT031_設計書_積算.T031_M900_M_予備8 = Nothing
            If drT031.IsM900_M_予備8Null Then
                rowT031_設計書_積算.T031_M900_M_予備8 = Nothing
            Else
                rowT031_設計書_積算.T031_M900_M_予備8 = drT031.M900_M_予備8
            End If
            ' A018 and A019 are copied name for name. Their extra name segments are the same on
            ' both sides, so no remapping happens here.
            If drT031.IsA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Null Then
                rowT031_設計書_積算.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = Nothing
            Else
                rowT031_設計書_積算.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = drT031.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2
            End If
            If drT031.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null Then
                rowT031_設計書_積算.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = Nothing
            Else
                rowT031_設計書_積算.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = drT031.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
            End If
            ' The last group holds the 諸雑費 rounding code (I066), the negative-amount rounding code
            ' (I056) and the aggregate rounding setting (M031). M031 is the final column copied,
            ' so if the method reaches this point, every field from M035 onward has been written.
            If drT031.IsI066_諸雑費端数処理Null Then
                rowT031_設計書_積算.T031_I066_諸雑費端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I066_諸雑費端数処理 = drT031.I066_諸雑費端数処理
            End If
            If drT031.IsI056_マイナス金額端数処理Null Then
                rowT031_設計書_積算.T031_I056_マイナス金額端数処理 = Nothing
            Else
                rowT031_設計書_積算.T031_I056_マイナス金額端数処理 = drT031.I056_マイナス金額端数処理
            End If
            If drT031.IsM031_端数処理_集計Null Then
                rowT031_設計書_積算.T031_M031_端数処理_集計 = Nothing
            Else
                rowT031_設計書_積算.T031_M031_端数処理_集計 = drT031.M031_端数処理_集計
            End If

        Catch ex As Exception
            ' Only ex.Message is logged, as a warning with event id 1. The stack trace and the
            ' name of the failing column are not recorded. The column can only be worked out by
            ' comparing the target row's fields with drT031.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            ' The same message goes to the file log with the same entry type and id, so each
            ' failure leaves one record in each of the two logs.
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            ' The exception is not rethrown. The caller continues with a target row that may be
            ' only partly updated, and no return value or flag shows that the copy stopped early.
            Exit Sub
        End Try
    End Sub

#End Region

End Class
