' Copies the T031 settings row of the 設計書 typed DataSet into the view model's Row_T031_設計書_積算, one
' column at a time, in a single private method of this partial class. Each column follows the same
' two-branch shape: the generated IsXxxNull test chooses between assigning Nothing and copying the
' stored value. Many integer-like columns pass through CShort on the way, and one passes through
' CInt. The target row is taken ByRef, so the caller sees the assignments whether Row_T031_設計書_積算
' is a class or a structure. The blocks do not depend on each other, so their order matters only
' when a conversion throws partway through.
Option Explicit On
Imports FenleTra.Common.Util
Imports FenleTra.ViewModel.ViewModelUtil
Imports DalvoNor.Common
Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算_SekkeisyoDS
    Inherits ViewModel_T031_設計書_積算


#Region "Method"
    ''' <summary>
    ''' 設計書DS_T031行を設定
    ''' </summary>
    Private Sub SetT031_設計書_積算FromDataSet_SekkeisyoT031Row(ByVal drT031 As DalvoNor.Model.DataSet_Sekkeisyo.T031Row, ByRef rowT031_設計書_積算 As Row_T031_設計書_積算)
        ' The null test has to come before the read: a typed DataSet property getter throws
        ' StrongTypingException when the underlying cell holds DBNull, so reading M035_M_予備7
        ' directly would fail for a setting that was never stored.
        If drT031.IsM035_M_予備7Null = True Then
            ' Assigning Nothing gives the target property its default. That is no value for a
            ' Nullable or reference type, and zero for a plain numeric type, in which case a
            ' DBNull cell and a stored 0 end up looking the same to the view model.
            rowT031_設計書_積算.T031_M035_M_予備7 = Nothing
        Else
            rowT031_設計書_積算.T031_M035_M_予備7 = drT031.M035_M_予備7
        End If
        ' The 率掛処理 group (percent, category, then the six per-cost values from 材料 to 実行単価) is
        ' copied without any explicit conversion, so each value reaches the property with the type
        ' the DataSet column exposes, subject only to VB's assignment conversion.
        If drT031.IsS010_率掛処理_PercentNull = True Then
            rowT031_設計書_積算.T031_S010_率掛処理_Percent = Nothing
        Else
            rowT031_設計書_積算.T031_S010_率掛処理_Percent = drT031.S010_率掛処理_Percent
        End If
        ' I052 is copied as stored with no range check, so any code held in the column reaches the
        ' view model unchanged, including one the rest of the program may not expect.
        If drT031.IsI052_率掛処理区分Null = True Then
            rowT031_設計書_積算.T031_I052_率掛処理区分 = Nothing
        Else
            rowT031_設計書_積算.T031_I052_率掛処理区分 = drT031.I052_率掛処理区分
        End If
        If drT031.IsS030_率掛処理_材料Null = True Then
            rowT031_設計書_積算.T031_S030_率掛処理_材料 = Nothing
        Else
            rowT031_設計書_積算.T031_S030_率掛処理_材料 = drT031.S030_率掛処理_材料
        End If
        If drT031.IsS031_率掛処理_労務費Null = True Then
            rowT031_設計書_積算.T031_S031_率掛処理_労務費 = Nothing
        Else
            rowT031_設計書_積算.T031_S031_率掛処理_労務費 = drT031.S031_率掛処理_労務費
        End If
        If drT031.IsS032_率掛処理_経費Null = True Then
            rowT031_設計書_積算.T031_S032_率掛処理_経費 = Nothing
        Else
            rowT031_設計書_積算.T031_S032_率掛処理_経費 = drT031.S032_率掛処理_経費
        End If
        If drT031.IsS033_率掛処理_損料Null = True Then
            rowT031_設計書_積算.T031_S033_率掛処理_損料 = Nothing
        Else
            rowT031_設計書_積算.T031_S033_率掛処理_損料 = drT031.S033_率掛処理_損料
        End If
        If drT031.IsS034_率掛処理_市場単価Null = True Then
            rowT031_設計書_積算.T031_S034_率掛処理_市場単価 = Nothing
        Else
            rowT031_設計書_積算.T031_S034_率掛処理_市場単価 = drT031.S034_率掛処理_市場単価
        End If
        If drT031.IsS035_率掛処理_実行単価Null = True Then
            rowT031_設計書_積算.T031_S035_率掛処理_実行単価 = Nothing
        Else
            rowT031_設計書_積算.T031_S035_率掛処理_実行単価 = drT031.S035_率掛処理_実行単価
        End If
        ' L010 is copied directly, while the matching 共通仮設費 level count L011 further down goes
        ' through CShort, so the two level counts take different conversion paths into their
        ' properties.
        If drT031.IsL010_明細_直工_内訳表_含右大_N階層_階層数Null = True Then
            rowT031_設計書_積算.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = Nothing
        Else
            rowT031_設計書_積算.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 = drT031.L010_明細_直工_内訳表_含右大_N階層_階層数
        End If
        ' A DBNull cell is mapped to Nothing rather than converted, since both the typed getter
        ' and CShort would throw on DBNull; only a real stored value is narrowed.
        If drT031.IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null = True Then
            rowT031_設計書_積算.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = Nothing
        Else
            ' CShort narrows the stored value to Short. A value outside -32768 to 32767, such as
            ' 40000, raises OverflowException. Nothing here catches it, so the exception leaves
            ' the method and every property assigned after this point keeps its previous value. If
            ' the column is fractional, CShort rounds half to even: 2.5 becomes 2 and 3.5 becomes
            ' 4.
            rowT031_設計書_積算.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 = CShort(drT031.I010_明細_直工_内訳表_含右大_N階層_丸め桁)
        End If
        If drT031.IsI011_明細_直工_内訳表_含右大_階層_端数処理Null = True Then
            rowT031_設計書_積算.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 = CShort(drT031.I011_明細_直工_内訳表_含右大_階層_端数処理)
        End If
        If drT031.IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null = True Then
            rowT031_設計書_積算.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = Nothing
        Else
            rowT031_設計書_積算.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 = CShort(drT031.I015_明細_直工_内訳表_左大_N階層_丸め桁)
        End If
        If drT031.IsI016_明細_直工_内訳表_左大_N階層_端数処理Null = True Then
            rowT031_設計書_積算.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 = CShort(drT031.I016_明細_直工_内訳表_左大_N階層_端数処理)
        End If

        ' Title (表題) fraction settings for the 直工 内訳表 come after the detail (明細) rounding-digit
        ' and fraction settings, again split into 含右大 and 左大 variants.
        If drT031.IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null = True Then
            rowT031_設計書_積算.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 = CShort(drT031.I061_表題_直工_内訳表_含右大_N階層_端数処理)
        End If
        rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = Nothing
        If drT031.IsI062_表題_直工_内訳表_左大_N階層_端数処理Null = True Then
            rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 = CShort(drT031.I062_表題_直工_内訳表_左大_N階層_端数処理)
        End If


        ' The 共通仮設費 block mirrors the 直工 block above: first level count, rounding digit and
        ' fraction setting for 含右大, then rounding digit and fraction setting for 左大, then the two
        ' title fraction settings.
        If drT031.IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null = True Then
            rowT031_設計書_積算.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = Nothing
        Else
            rowT031_設計書_積算.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = CShort(drT031.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数)
        End If
        If drT031.IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null = True Then
            rowT031_設計書_積算.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = Nothing
        Else
            rowT031_設計書_積算.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = CShort(drT031.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁)
        End If
        If drT031.IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null = True Then
            rowT031_設計書_積算.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = CShort(drT031.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理)
        End If
        If drT031.IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null = True Then
            rowT031_設計書_積算.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = Nothing
        Else
            ' Unlike its neighbours, this rounding digit is converted with CInt. A stored 40000
            ' therefore passes this step, where CShort would have thrown, and any further
            ' narrowing to the property's own type happens in the assignment itself.
            rowT031_設計書_積算.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = CInt(drT031.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁)
        End If
        If drT031.IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null = True Then
            rowT031_設計書_積算.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = CShort(drT031.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理)
        End If

        If drT031.IsI063_表題_共通仮設費_含右大_N階層_端数処理Null = True Then
            rowT031_設計書_積算.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 = CShort(drT031.I063_表題_共通仮設費_含右大_N階層_端数処理)
        End If
        If drT031.IsI064_表題_共通仮設費_左大_N階層_端数処理Null = True Then
            rowT031_設計書_積算.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I064_表題_共通仮設費_左大_N階層_端数処理 = CShort(drT031.I064_表題_共通仮設費_左大_N階層_端数処理)
        End If

        ' 特別単価表 settings are copied in this order: detail rounding digit, detail fraction
        ' handling, title fraction handling, title significant-digit count. Each is narrowed with
        ' CShort.
        If drT031.IsI030_明細_特別単価表_丸め桁Null = True Then
            rowT031_設計書_積算.T031_I030_明細_特別単価表_丸め桁 = Nothing
        Else
            rowT031_設計書_積算.T031_I030_明細_特別単価表_丸め桁 = CShort(drT031.I030_明細_特別単価表_丸め桁)
        End If
        If drT031.IsI031_明細_特別単価表_端数処理Null = True Then
            rowT031_設計書_積算.T031_I031_明細_特別単価表_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I031_明細_特別単価表_端数処理 = CShort(drT031.I031_明細_特別単価表_端数処理)
        End If
        If drT031.IsI032_表題_特別単価表_端数処理Null = True Then
            rowT031_設計書_積算.T031_I032_表題_特別単価表_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I032_表題_特別単価表_端数処理 = CShort(drT031.I032_表題_特別単価表_端数処理)
        End If
        If drT031.IsI033_表題_特別単価表_有効桁数Null = True Then
            rowT031_設計書_積算.T031_I033_表題_特別単価表_有効桁数 = Nothing
        Else
            rowT031_設計書_積算.T031_I033_表題_特別単価表_有効桁数 = CShort(drT031.I033_表題_特別単価表_有効桁数)
        End If
        ' The 明細数量端数処理強制 flags I070 to I078 are each narrowed with CShort, one per price-table
        ' kind. Their A020 to A028 counterparts below cover the same kinds in the same order but
        ' are copied unconverted.
        If drT031.IsI070_単価表_明細数量端数処理強制_単価表Null = True Then
            rowT031_設計書_積算.T031_I070_単価表_明細数量端数処理強制_単価表 = Nothing
        Else
            rowT031_設計書_積算.T031_I070_単価表_明細数量端数処理強制_単価表 = CShort(drT031.I070_単価表_明細数量端数処理強制_単価表)
        End If
        If drT031.IsI071_単価表_明細数量端数処理強制_機械運転Null = True Then
            rowT031_設計書_積算.T031_I071_単価表_明細数量端数処理強制_機械運転 = Nothing
        Else
            rowT031_設計書_積算.T031_I071_単価表_明細数量端数処理強制_機械運転 = CShort(drT031.I071_単価表_明細数量端数処理強制_機械運転)
        End If
        If drT031.IsI072_単価表_明細数量端数処理強制_基礎単価_材料費Null = True Then
            rowT031_設計書_積算.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = Nothing
        Else
            rowT031_設計書_積算.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 = CShort(drT031.I072_単価表_明細数量端数処理強制_基礎単価_材料費)
        End If
        If drT031.IsI073_単価表_明細数量端数処理強制_基礎単価_労務費Null = True Then
            rowT031_設計書_積算.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = Nothing
        Else
            rowT031_設計書_積算.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 = CShort(drT031.I073_単価表_明細数量端数処理強制_基礎単価_労務費)
        End If
        If drT031.IsI074_単価表_明細数量端数処理強制_基礎単価_経費Null = True Then
            rowT031_設計書_積算.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = Nothing
        Else
            rowT031_設計書_積算.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 = CShort(drT031.I074_単価表_明細数量端数処理強制_基礎単価_経費)
        End If
        If drT031.IsI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null = True Then
            rowT031_設計書_積算.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = Nothing
        Else
            rowT031_設計書_積算.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = CShort(drT031.I075_単価表_明細数量端数処理強制_基礎単価_損料単価)
        End If
        If drT031.IsI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null = True Then
            rowT031_設計書_積算.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = Nothing
        Else
            rowT031_設計書_積算.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = CShort(drT031.I076_単価表_明細数量端数処理強制_基礎単価_市場単価)
        End If
        If drT031.IsI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null = True Then
            rowT031_設計書_積算.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = Nothing
        Else
            rowT031_設計書_積算.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = CShort(drT031.I077_単価表_明細数量端数処理強制_基礎単価_実行単価)
        End If
        If drT031.IsI078_単価表_明細数量端数処理強制_損料単価Null = True Then
            rowT031_設計書_積算.T031_I078_単価表_明細数量端数処理強制_損料単価 = Nothing
        Else
            rowT031_設計書_積算.T031_I078_単価表_明細数量端数処理強制_損料単価 = CShort(drT031.I078_単価表_明細数量端数処理強制_損料単価)
        End If
        ' The column name combines a 単価表 rounding setting with a 子設計書基本情報 field. The view-model
        ' property carries the same combined name, and the value passes through without
        ' conversion.
        If drT031.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null = True Then
            rowT031_設計書_積算.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = Nothing
        Else
            rowT031_設計書_積算.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = drT031.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
        End If
        If drT031.IsA021_単価表_明細数量端数処理2_機械運転Null = True Then
            rowT031_設計書_積算.T031_A021_単価表_明細数量端数処理2_機械運転 = Nothing
        Else
            rowT031_設計書_積算.T031_A021_単価表_明細数量端数処理2_機械運転 = drT031.A021_単価表_明細数量端数処理2_機械運転
        End If
        If drT031.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null = True Then
            rowT031_設計書_積算.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = Nothing
        Else
            rowT031_設計書_積算.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 = drT031.A022_単価表_明細数量端数処理3_基礎単価_材料費
        End If
        If drT031.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null = True Then
            rowT031_設計書_積算.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = Nothing
        Else
            rowT031_設計書_積算.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 = drT031.A023_単価表_明細数量端数処理4_基礎単価_労務
        End If
        If drT031.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null = True Then
            rowT031_設計書_積算.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = Nothing
        Else
            rowT031_設計書_積算.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 = drT031.A024_単価表_明細数量端数処理5_基礎単価_経費
        End If
        If drT031.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null = True Then
            rowT031_設計書_積算.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = Nothing
        Else
            rowT031_設計書_積算.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 = drT031.A025_単価表_明細数量端数処理6_基礎単価_損料単価
        End If
        If drT031.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null = True Then
            rowT031_設計書_積算.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = Nothing
        Else
            rowT031_設計書_積算.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 = drT031.A026_単価表_明細数量端数処理7_基礎単価_市場単価
        End If
        If drT031.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null = True Then
            rowT031_設計書_積算.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = Nothing
        Else
            rowT031_設計書_積算.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 = drT031.A027_単価表_明細数量端数処理8_基礎単価_実行単価
        End If
        If drT031.IsA028_単価表_明細数量端数処理9_損料単価Null = True Then
            rowT031_設計書_積算.T031_A028_単価表_明細数量端数処理9_損料単価 = Nothing
        Else
            rowT031_設計書_積算.T031_A028_単価表_明細数量端数処理9_損料単価 = drT031.A028_単価表_明細数量端数処理9_損料単価
        End If

        '以下、新規項目
        If drT031.IsI020_明細_標準単価表_丸め桁Null = True Then
            ' The 標準単価表 group has the same four settings as the 特別単価表 group above (rounding digit,
            ' detail fraction, title fraction, significant digits), and each is narrowed with
            ' CShort.
            rowT031_設計書_積算.T031_I020_明細_標準単価表_丸め桁 = Nothing
        Else
            rowT031_設計書_積算.T031_I020_明細_標準単価表_丸め桁 = CShort(drT031.I020_明細_標準単価表_丸め桁)
        End If
        If drT031.IsI021_明細_標準単価表_端数処理Null = True Then
            rowT031_設計書_積算.T031_I021_明細_標準単価表_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I021_明細_標準単価表_端数処理 = CShort(drT031.I021_明細_標準単価表_端数処理)
        End If
        If drT031.IsI022_表題_標準単価表_端数処理Null = True Then
            rowT031_設計書_積算.T031_I022_表題_標準単価表_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I022_表題_標準単価表_端数処理 = CShort(drT031.I022_表題_標準単価表_端数処理)
        End If
        If drT031.IsI023_表題_標準単価表_有効桁数Null = True Then
            rowT031_設計書_積算.T031_I023_表題_標準単価表_有効桁数 = Nothing
        Else
            rowT031_設計書_積算.T031_I023_表題_標準単価表_有効桁数 = CShort(drT031.I023_表題_標準単価表_有効桁数)
        End If

        rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = Nothing
        ' 機械運転 detail and title settings repeat the same four-setting shape as the two
        ' unit-price-table groups, and each is narrowed with CShort.
        If drT031.IsI040_明細_機械運転_丸め桁Null = True Then
            rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = Nothing
        Else
            rowT031_設計書_積算.T031_I040_明細_機械運転_丸め桁 = CShort(drT031.I040_明細_機械運転_丸め桁)
        End If
        If drT031.IsI041_明細_機械運転_端数処理Null = True Then
            rowT031_設計書_積算.T031_I041_明細_機械運転_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I041_明細_機械運転_端数処理 = CShort(drT031.I041_明細_機械運転_端数処理)
        End If
        If drT031.IsI042_表題_機械運転_端数処理Null = True Then
            rowT031_設計書_積算.T031_I042_表題_機械運転_端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I042_表題_機械運転_端数処理 = CShort(drT031.I042_表題_機械運転_端数処理)
        End If
        If drT031.IsI043_表題_機械運転_有効桁数Null = True Then
            rowT031_設計書_積算.T031_I043_表題_機械運転_有効桁数 = Nothing
        Else
            rowT031_設計書_積算.T031_I043_表題_機械運転_有効桁数 = CShort(drT031.I043_表題_機械運転_有効桁数)
        End If


        ' The five 機械運転 明細数量端数処理 values (損料, 燃料, 損耗費, 賃料, 労務費) are copied unconverted. The five
        ' matching 強制 flags that follow are narrowed with CShort and keep the same order of cost
        ' items.
        If drT031.IsA030_機械運転_明細数量端数処理1_損料Null = True Then
            rowT031_設計書_積算.T031_A030_機械運転_明細数量端数処理1_損料 = Nothing
        Else
            rowT031_設計書_積算.T031_A030_機械運転_明細数量端数処理1_損料 = drT031.A030_機械運転_明細数量端数処理1_損料
        End If
        If drT031.IsA031_機械運転_明細数量端数処理2_燃料Null = True Then
            rowT031_設計書_積算.T031_A031_機械運転_明細数量端数処理2_燃料 = Nothing
        Else
            rowT031_設計書_積算.T031_A031_機械運転_明細数量端数処理2_燃料 = drT031.A031_機械運転_明細数量端数処理2_燃料
        End If
        If drT031.IsA032_機械運転_明細数量端数処理3_損耗費Null = True Then
            rowT031_設計書_積算.T031_A032_機械運転_明細数量端数処理3_損耗費 = Nothing
        Else
            rowT031_設計書_積算.T031_A032_機械運転_明細数量端数処理3_損耗費 = drT031.A032_機械運転_明細数量端数処理3_損耗費
        End If
        If drT031.IsA033_機械運転_明細数量端数処理4_賃料Null = True Then
            rowT031_設計書_積算.T031_A033_機械運転_明細数量端数処理4_賃料 = Nothing
        Else
            rowT031_設計書_積算.T031_A033_機械運転_明細数量端数処理4_賃料 = drT031.A033_機械運転_明細数量端数処理4_賃料
        End If
        If drT031.IsA034_機械運転_明細数量端数処理5_労務費Null = True Then
            rowT031_設計書_積算.T031_A034_機械運転_明細数量端数処理5_労務費 = Nothing
        Else
            rowT031_設計書_積算.T031_A034_機械運転_明細数量端数処理5_労務費 = drT031.A034_機械運転_明細数量端数処理5_労務費
        End If
        If drT031.IsI080_機械運転_明細数量端数処理強制_損料Null = True Then
            rowT031_設計書_積算.T031_I080_機械運転_明細数量端数処理強制_損料 = Nothing
        Else
            rowT031_設計書_積算.T031_I080_機械運転_明細数量端数処理強制_損料 = CShort(drT031.I080_機械運転_明細数量端数処理強制_損料)
        End If
        If drT031.IsI081_機械運転_明細数量端数処理強制_燃料Null = True Then
            rowT031_設計書_積算.T031_I081_機械運転_明細数量端数処理強制_燃料 = Nothing
        Else
            rowT031_設計書_積算.T031_I081_機械運転_明細数量端数処理強制_燃料 = CShort(drT031.I081_機械運転_明細数量端数処理強制_燃料)
        End If
        If drT031.IsI082_機械運転_明細数量端数処理強制_損耗費Null = True Then
            rowT031_設計書_積算.T031_I082_機械運転_明細数量端数処理強制_損耗費 = Nothing
        Else
            rowT031_設計書_積算.T031_I082_機械運転_明細数量端数処理強制_損耗費 = CShort(drT031.I082_機械運転_明細数量端数処理強制_損耗費)
        End If
        If drT031.IsI083_機械運転_明細数量端数処理強制_賃料Null = True Then
            rowT031_設計書_積算.T031_I083_機械運転_明細数量端数処理強制_賃料 = Nothing
        Else
            rowT031_設計書_積算.T031_I083_機械運転_明細数量端数処理強制_賃料 = CShort(drT031.I083_機械運転_明細数量端数処理強制_賃料)
        End If
        If drT031.IsI084_機械運転_明細数量端数処理強制_労務費Null = True Then
            rowT031_設計書_積算.T031_I084_機械運転_明細数量端数処理強制_労務費 = Nothing
        Else
            rowT031_設計書_積算.T031_I084_機械運転_明細数量端数処理強制_労務費 = CShort(drT031.I084_機械運転_明細数量端数処理強制_労務費)
        End If

        ' This flag is named for zeroing the one-yen digit of the 諸雑費 total and is narrowed with
        ' CShort. The separate I066 諸雑費端数処理 setting near the end is copied without conversion.
        If drT031.IsI085_諸雑費端数処理_合計金額1円の桁を0円にNull = True Then
            rowT031_設計書_積算.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = Nothing
        Else
            rowT031_設計書_積算.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に = CShort(drT031.I085_諸雑費端数処理_合計金額1円の桁を0円に)
        End If

        ' The five 基礎単価 correction values (賃料地域, 亜熱帯, 冬期, 通勤, 機械賃貸長期割引) are copied as stored, with
        ' no conversion and no range check.
        If drT031.IsM010_基礎単価_賃料地域補正Null = True Then
            rowT031_設計書_積算.T031_M010_基礎単価_賃料地域補正 = Nothing
        Else
            rowT031_設計書_積算.T031_M010_基礎単価_賃料地域補正 = drT031.M010_基礎単価_賃料地域補正
        End If
        If drT031.IsM011_基礎単価_亜熱帯補正Null = True Then
            rowT031_設計書_積算.T031_M011_基礎単価_亜熱帯補正 = Nothing
        Else
            rowT031_設計書_積算.T031_M011_基礎単価_亜熱帯補正 = drT031.M011_基礎単価_亜熱帯補正
        End If
        If drT031.IsM012_基礎単価_冬期補正Null = True Then
            rowT031_設計書_積算.T031_M012_基礎単価_冬期補正 = Nothing
        Else
            rowT031_設計書_積算.T031_M012_基礎単価_冬期補正 = drT031.M012_基礎単価_冬期補正
        End If
        If drT031.IsM013_基礎単価_通勤補正Null = True Then
            rowT031_設計書_積算.T031_M013_基礎単価_通勤補正 = Nothing
        Else
            rowT031_設計書_積算.T031_M013_基礎単価_通勤補正 = drT031.M013_基礎単価_通勤補正
        End If
        If drT031.IsM014_基礎単価_機械賃貸長期割引Null = True Then
            rowT031_設計書_積算.T031_M014_基礎単価_機械賃貸長期割引 = Nothing
        Else
            rowT031_設計書_積算.T031_M014_基礎単価_機械賃貸長期割引 = drT031.M014_基礎単価_機械賃貸長期割引
        End If

        ' I089 and I067 are narrowed with CShort. The I067 name spells out that 0 means set
        ' automatically and 1 means do not, but this method passes any stored value through
        ' without checking it against those two.
        If drT031.IsI089_I_予備1Null = True Then
            rowT031_設計書_積算.T031_I089_I_予備1 = Nothing
        Else
            rowT031_設計書_積算.T031_I089_I_予備1 = CShort(drT031.I089_I_予備1)
        End If
        If drT031.IsI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull = True Then
            rowT031_設計書_積算.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = Nothing
        Else
            rowT031_設計書_積算.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = CShort(drT031.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない)
        End If

        ' The 損料単価 corrections for 風浪海域 and 豪雪 copy their same-named columns unconverted.
        If drT031.IsM020_損料単価_風浪海域補正Null = True Then
            rowT031_設計書_積算.T031_M020_損料単価_風浪海域補正 = Nothing
        Else
            rowT031_設計書_積算.T031_M020_損料単価_風浪海域補正 = drT031.M020_損料単価_風浪海域補正
        End If
        If drT031.IsM021_損料単価_豪雪補正Null = True Then
            rowT031_設計書_積算.T031_M021_損料単価_豪雪補正 = Nothing
        Else
            rowT031_設計書_積算.T031_M021_損料単価_豪雪補正 = drT031.M021_損料単価_豪雪補正
        End If
        ' The source column here is M022_M_予備2, while the target is the 被災地補正 property. The null
        ' test and the read both use M022_M_予備2, so the property always reflects exactly that
        ' column.
        If drT031.IsM022_M_予備2Null = True Then
            rowT031_設計書_積算.T031_M022_損料単価_被災地補正 = Nothing
        Else
            rowT031_設計書_積算.T031_M022_損料単価_被災地補正 = drT031.M022_M_予備2
        End If

        rowT031_設計書_積算.T031_S020_労務補正_時間外 = Nothing
        ' The labour corrections for 時間外, 深夜 and 休日, plus the blanket 労務費一括割増 that follows, are
        ' copied as stored without conversion.
        If drT031.IsS020_労務補正_時間外Null = True Then
            rowT031_設計書_積算.T031_S020_労務補正_時間外 = Nothing
        Else
            rowT031_設計書_積算.T031_S020_労務補正_時間外 = drT031.S020_労務補正_時間外
        End If
        If drT031.IsS021_労務補正_深夜Null = True Then
            rowT031_設計書_積算.T031_S021_労務補正_深夜 = Nothing
        Else
            rowT031_設計書_積算.T031_S021_労務補正_深夜 = drT031.S021_労務補正_深夜
        End If
        If drT031.IsS022_労務補正_休日Null = True Then
            rowT031_設計書_積算.T031_S022_労務補正_休日 = Nothing
        Else
            rowT031_設計書_積算.T031_S022_労務補正_休日 = drT031.S022_労務補正_休日
        End If
        If drT031.IsM033_労務費一括割増Null = True Then
            rowT031_設計書_積算.T031_M033_労務費一括割増 = Nothing
        Else
            rowT031_設計書_積算.T031_M033_労務費一括割増 = drT031.M033_労務費一括割増
        End If
        rowT031_設計書_積算.T031_A038_労務補正の端数処理 = Nothing
        If drT031.IsA038_労務補正の端数処理Null = True Then
            rowT031_設計書_積算.T031_A038_労務補正の端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_A038_労務補正の端数処理 = drT031.A038_労務補正の端数処理
        End If

        rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = Nothing
        If drT031.IsM030_機械運転_港湾船舶供用ランクNull = True Then
            rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = Nothing
        Else
            rowT031_設計書_積算.T031_M030_機械運転_港湾船舶供用ランク = drT031.M030_機械運転_港湾船舶供用ランク
        End If

        rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = Nothing
        ' I060 is the only value in this final group narrowed with CShort. The A016, M900, A018,
        ' A019, I066, I056 and M031 values after it are assigned as the DataSet exposes them.
        If drT031.IsI060_単価表_歩掛_項目値Null = True Then
            rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = Nothing
        Else
            rowT031_設計書_積算.T031_I060_単価表_歩掛_項目値 = CShort(drT031.I060_単価表_歩掛_項目値)
        End If
        rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = Nothing
        If drT031.IsA016_県別仕様区分_子設計書基本情報_事業名称Null = True Then
            rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = Nothing
        Else
            rowT031_設計書_積算.T031_A016_県別仕様区分_子設計書基本情報_事業名称 = drT031.A016_県別仕様区分_子設計書基本情報_事業名称
        End If
        rowT031_設計書_積算.T031_M900_M_予備8 = Nothing
        If drT031.IsM900_M_予備8Null = True Then
            rowT031_設計書_積算.T031_M900_M_予備8 = Nothing
        Else
            rowT031_設計書_積算.T031_M900_M_予備8 = drT031.M900_M_予備8
        End If
        ' The A018 and A019 names combine a rounding setting with a 子設計書基本情報 field. They are
        ' copied under the same combined names without conversion.
        If drT031.IsA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Null = True Then
            rowT031_設計書_積算.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = Nothing
        Else
            rowT031_設計書_積算.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = drT031.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2
        End If
        If drT031.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null = True Then
            rowT031_設計書_積算.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = Nothing
        Else
            rowT031_設計書_積算.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = drT031.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
        End If
        If drT031.IsI066_諸雑費端数処理Null = True Then
            rowT031_設計書_積算.T031_I066_諸雑費端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I066_諸雑費端数処理 = drT031.I066_諸雑費端数処理
        End If
        ' The マイナス金額端数処理 setting is passed through unconverted, like the other fraction-handling
        ' codes in this last group.
        If drT031.IsI056_マイナス金額端数処理Null = True Then
            rowT031_設計書_積算.T031_I056_マイナス金額端数処理 = Nothing
        Else
            rowT031_設計書_積算.T031_I056_マイナス金額端数処理 = drT031.I056_マイナス金額端数処理
        End If
        ' M031 is the last column handled. A new T031 column needs its own null-checked block
        ' here, because its typed getter throws on DBNull and nothing else in this method fills
        ' properties that are not listed.
        If drT031.IsM031_端数処理_集計Null = True Then
            rowT031_設計書_積算.T031_M031_端数処理_集計 = Nothing
        Else
            rowT031_設計書_積算.T031_M031_端数処理_集計 = drT031.M031_端数処理_集計
        End If

    End Sub


#End Region

End Class
