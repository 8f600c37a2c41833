Option Strict Off
Option Explicit On

Imports DalvoNor.Model
Imports FenleTra.Common

Partial Public Class ViewModel_T031_設計書_積算_Master_標準
    Inherits ViewModel_T031_設計書_積算
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Overrides the base method and does not call MyBase, so only the copying below runs for this
    ''' class. Both activeRow and active_DatasetRow_T131 must be set before the call: Nothing in
    ''' either fails on the first member access. The blocks run in order with no rollback, so a
    ''' conversion that throws partway leaves the earlier columns updated and the later ones
    ''' untouched.
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_計算設定データ(ByVal activeRow As DalvoNor.Model.Row_T031_設計書_積算)

        ' Every member starting with a dot below is read from activeRow; the target is always
        ' written through its full name, which keeps the source and destination of each pair easy
        ' to tell apart.
        With activeRow
            ' Worked case: if T031_S010_率掛処理_Percent holds a value it is copied as is; if it is
            ' Nothing, the target column is cleared rather than left alone. A target row that held
            ' a value from an earlier copy therefore loses it when the new activeRow lacks this
            ' setting.
            If .T031_S010_率掛処理_Percent IsNot Nothing Then
                active_DatasetRow_T131.S010_率掛処理_Percent = .T031_S010_率掛処理_Percent
            Else
                ' The Set...Null form leaves the column with no value at all, which differs from
                ' the empty string used for the A and M columns further down; code reading these
                ' columns has to check the matching null state, not compare against an empty
                ' string.
                active_DatasetRow_T131.SetS010_率掛処理_PercentNull()
            End If
            ' Same rule as the block above. Each pair is independent of the others, so blocks can
            ' be reordered or added without affecting the rest, provided the source and target
            ' codes are matched.
            If .T031_I052_率掛処理区分 IsNot Nothing Then
                active_DatasetRow_T131.I052_率掛処理区分 = .T031_I052_率掛処理区分
            Else
                active_DatasetRow_T131.SetI052_率掛処理区分Null()
            End If
            ' S030 through S035 form a run of six pairs that all follow the Set...Null rule; a new
            ' column in this run needs both the assignment and its own Set...Null call, or a
            ' Nothing source would leave the old value in place.
            If .T031_S030_率掛処理_材料 IsNot Nothing Then
                active_DatasetRow_T131.S030_率掛処理_材料 = .T031_S030_率掛処理_材料
            Else
                active_DatasetRow_T131.SetS030_率掛処理_材料Null()
            End If
            If .T031_S031_率掛処理_労務費 IsNot Nothing Then
                active_DatasetRow_T131.S031_率掛処理_労務費 = .T031_S031_率掛処理_労務費
            Else
                active_DatasetRow_T131.SetS031_率掛処理_労務費Null()
            End If
            If .T031_S032_率掛処理_経費 IsNot Nothing Then
                active_DatasetRow_T131.S032_率掛処理_経費 = .T031_S032_率掛処理_経費
            Else
                active_DatasetRow_T131.SetS032_率掛処理_経費Null()
            End If
            If .T031_S033_率掛処理_損料 IsNot Nothing Then
                active_DatasetRow_T131.S033_率掛処理_損料 = .T031_S033_率掛処理_損料
            Else
                active_DatasetRow_T131.SetS033_率掛処理_損料Null()
            End If
            If .T031_S034_率掛処理_市場単価 IsNot Nothing Then
                active_DatasetRow_T131.S034_率掛処理_市場単価 = .T031_S034_率掛処理_市場単価
            Else
                active_DatasetRow_T131.SetS034_率掛処理_市場単価Null()
            End If
            If .T031_S035_率掛処理_実行単価 IsNot Nothing Then
                active_DatasetRow_T131.S035_率掛処理_実行単価 = .T031_S035_率掛処理_実行単価
            Else
                active_DatasetRow_T131.SetS035_率掛処理_実行単価Null()
            End If
            ' L columns follow the same rule as S and I: a missing source value clears the column
            ' through SetL010_..._階層数Null rather than writing zero.
            If .T031_L010_明細_直工_内訳表_含右大_N階層_階層数 IsNot Nothing Then
                active_DatasetRow_T131.L010_明細_直工_内訳表_含右大_N階層_階層数 = .T031_L010_明細_直工_内訳表_含右大_N階層_階層数
            Else
                active_DatasetRow_T131.SetL010_明細_直工_内訳表_含右大_N階層_階層数Null()
            End If
            ' I010 and I011 pair with L010 above; each of the three is copied separately, so one
            ' can be cleared while the others keep values.
            If .T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 IsNot Nothing Then
                active_DatasetRow_T131.I010_明細_直工_内訳表_含右大_N階層_丸め桁 = .T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁
            Else
                active_DatasetRow_T131.SetI010_明細_直工_内訳表_含右大_N階層_丸め桁Null()
            End If
            If .T031_I011_明細_直工_内訳表_含右大_階層_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I011_明細_直工_内訳表_含右大_階層_端数処理 = .T031_I011_明細_直工_内訳表_含右大_階層_端数処理
            Else
                active_DatasetRow_T131.SetI011_明細_直工_内訳表_含右大_階層_端数処理Null()
            End If
            ' The 左大 variants are copied independently of the 含右大 ones above; a Nothing in one
            ' leaves the other pair's copy unaffected.
            If .T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 IsNot Nothing Then
                active_DatasetRow_T131.I015_明細_直工_内訳表_左大_N階層_丸め桁 = .T031_I015_明細_直工_内訳表_左大_N階層_丸め桁
            Else
                active_DatasetRow_T131.SetI015_明細_直工_内訳表_左大_N階層_丸め桁Null()
            End If
            If .T031_I016_明細_直工_内訳表_左大_N階層_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I016_明細_直工_内訳表_左大_N階層_端数処理 = .T031_I016_明細_直工_内訳表_左大_N階層_端数処理
            Else
                active_DatasetRow_T131.SetI016_明細_直工_内訳表_左大_N階層_端数処理Null()
            End If
            ' I061 and I062 use identical names on both sides and the Set...Null rule, like the
            ' I01x columns before them.
            If .T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I061_表題_直工_内訳表_含右大_N階層_端数処理 = .T031_I061_表題_直工_内訳表_含右大_N階層_端数処理
            Else
                active_DatasetRow_T131.SetI061_表題_直工_内訳表_含右大_N階層_端数処理Null()
            End If
            If .T031_I062_表題_直工_内訳表_左大_N階層_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I062_表題_直工_内訳表_左大_N階層_端数処理 = .T031_I062_表題_直工_内訳表_左大_N階層_端数処理
            Else
                active_DatasetRow_T131.SetI062_表題_直工_内訳表_左大_N階層_端数処理Null()
            End If
            ' L011 and the I012, I013, I017, I018, I063 and I064 columns that follow mirror the
            ' L010 group above, one block per column, with the same null rule.
            If .T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 IsNot Nothing Then
                active_DatasetRow_T131.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = .T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数
            Else
                active_DatasetRow_T131.SetL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null()
            End If
            If .T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 IsNot Nothing Then
                active_DatasetRow_T131.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = .T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁
            Else
                active_DatasetRow_T131.SetI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null()
            End If
            If .T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = .T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理
            Else
                active_DatasetRow_T131.SetI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null()
            End If
            If .T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 IsNot Nothing Then
                active_DatasetRow_T131.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = .T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁
            Else
                active_DatasetRow_T131.SetI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null()
            End If
            If .T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = .T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理
            Else
                active_DatasetRow_T131.SetI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null()
            End If
            If .T031_I063_表題_共通仮設費_含右大_N階層_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I063_表題_共通仮設費_含右大_N階層_端数処理 = .T031_I063_表題_共通仮設費_含右大_N階層_端数処理
            Else
                active_DatasetRow_T131.SetI063_表題_共通仮設費_含右大_N階層_端数処理Null()
            End If
            If .T031_I064_表題_共通仮設費_左大_N階層_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I064_表題_共通仮設費_左大_N階層_端数処理 = .T031_I064_表題_共通仮設費_左大_N階層_端数処理
            Else
                active_DatasetRow_T131.SetI064_表題_共通仮設費_左大_N階層_端数処理Null()
            End If
            ' I030 to I033 are copied one to one; a Nothing source clears the column, so the
            ' target never shows a value that activeRow does not hold.
            If .T031_I030_明細_特別単価表_丸め桁 IsNot Nothing Then
                active_DatasetRow_T131.I030_明細_特別単価表_丸め桁 = .T031_I030_明細_特別単価表_丸め桁
            Else
                active_DatasetRow_T131.SetI030_明細_特別単価表_丸め桁Null()
            End If
            If .T031_I031_明細_特別単価表_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I031_明細_特別単価表_端数処理 = .T031_I031_明細_特別単価表_端数処理
            Else
                active_DatasetRow_T131.SetI031_明細_特別単価表_端数処理Null()
            End If
            If .T031_I032_表題_特別単価表_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I032_表題_特別単価表_端数処理 = .T031_I032_表題_特別単価表_端数処理
            Else
                active_DatasetRow_T131.SetI032_表題_特別単価表_端数処理Null()
            End If
            If .T031_I033_表題_特別単価表_有効桁数 IsNot Nothing Then
                active_DatasetRow_T131.I033_表題_特別単価表_有効桁数 = .T031_I033_表題_特別単価表_有効桁数
            Else
                active_DatasetRow_T131.SetI033_表題_特別単価表_有効桁数Null()
            End If
            ' I070 to I078 are nine single columns under the Set...Null rule; each is written on
            ' every call whether or not its source has a value.
            If .T031_I070_単価表_明細数量端数処理強制_単価表 IsNot Nothing Then
                active_DatasetRow_T131.I070_単価表_明細数量端数処理強制_単価表 = .T031_I070_単価表_明細数量端数処理強制_単価表
            Else
                active_DatasetRow_T131.SetI070_単価表_明細数量端数処理強制_単価表Null()
            End If
            If .T031_I071_単価表_明細数量端数処理強制_機械運転 IsNot Nothing Then
                active_DatasetRow_T131.I071_単価表_明細数量端数処理強制_機械運転 = .T031_I071_単価表_明細数量端数処理強制_機械運転
            Else
                active_DatasetRow_T131.SetI071_単価表_明細数量端数処理強制_機械運転Null()
            End If
            If .T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 IsNot Nothing Then
                active_DatasetRow_T131.I072_単価表_明細数量端数処理強制_基礎単価_材料費 = .T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費
            Else
                active_DatasetRow_T131.SetI072_単価表_明細数量端数処理強制_基礎単価_材料費Null()
            End If
            If .T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 IsNot Nothing Then
                active_DatasetRow_T131.I073_単価表_明細数量端数処理強制_基礎単価_労務費 = .T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費
            Else
                active_DatasetRow_T131.SetI073_単価表_明細数量端数処理強制_基礎単価_労務費Null()
            End If
            If .T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 IsNot Nothing Then
                active_DatasetRow_T131.I074_単価表_明細数量端数処理強制_基礎単価_経費 = .T031_I074_単価表_明細数量端数処理強制_基礎単価_経費
            Else
                active_DatasetRow_T131.SetI074_単価表_明細数量端数処理強制_基礎単価_経費Null()
            End If
            If .T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 IsNot Nothing Then
                active_DatasetRow_T131.I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = .T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価
            Else
                active_DatasetRow_T131.SetI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null()
            End If
            If .T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 IsNot Nothing Then
                active_DatasetRow_T131.I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = .T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価
            Else
                active_DatasetRow_T131.SetI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null()
            End If
            If .T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 IsNot Nothing Then
                active_DatasetRow_T131.I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = .T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価
            Else
                active_DatasetRow_T131.SetI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null()
            End If
            If .T031_I078_単価表_明細数量端数処理強制_損料単価 IsNot Nothing Then
                active_DatasetRow_T131.I078_単価表_明細数量端数処理強制_損料単価 = .T031_I078_単価表_明細数量端数処理強制_損料単価
            Else
                active_DatasetRow_T131.SetI078_単価表_明細数量端数処理強制_損料単価Null()
            End If
            ' From here the A02x columns switch to the empty-string rule: a Nothing source writes
            ' "" rather than clearing the column, so the column reads as present but blank.
            ' Example: T031_A021_単価表_明細数量端数処理2_機械運転 = Nothing leaves A021 holding "".
            If .T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 IsNot Nothing Then
                active_DatasetRow_T131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = .T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
            Else
                active_DatasetRow_T131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = ""
            End If
            If .T031_A021_単価表_明細数量端数処理2_機械運転 IsNot Nothing Then
                active_DatasetRow_T131.A021_単価表_明細数量端数処理2_機械運転 = .T031_A021_単価表_明細数量端数処理2_機械運転
            Else
                active_DatasetRow_T131.A021_単価表_明細数量端数処理2_機械運転 = ""
            End If
            ' A022 to A028 continue the empty-string rule with matching names on both sides;
            ' changing one of them to Set...Null would alter what readers see for a missing value.
            If .T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 IsNot Nothing Then
                active_DatasetRow_T131.A022_単価表_明細数量端数処理3_基礎単価_材料費 = .T031_A022_単価表_明細数量端数処理3_基礎単価_材料費
            Else
                active_DatasetRow_T131.A022_単価表_明細数量端数処理3_基礎単価_材料費 = ""
            End If
            If .T031_A023_単価表_明細数量端数処理4_基礎単価_労務 IsNot Nothing Then
                active_DatasetRow_T131.A023_単価表_明細数量端数処理4_基礎単価_労務 = .T031_A023_単価表_明細数量端数処理4_基礎単価_労務
            Else
                active_DatasetRow_T131.A023_単価表_明細数量端数処理4_基礎単価_労務 = ""
            End If
            If .T031_A024_単価表_明細数量端数処理5_基礎単価_経費 IsNot Nothing Then
                active_DatasetRow_T131.A024_単価表_明細数量端数処理5_基礎単価_経費 = .T031_A024_単価表_明細数量端数処理5_基礎単価_経費
            Else
                active_DatasetRow_T131.A024_単価表_明細数量端数処理5_基礎単価_経費 = ""
            End If
            If .T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 IsNot Nothing Then
                active_DatasetRow_T131.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = .T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価
            Else
                active_DatasetRow_T131.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = ""
            End If
            If .T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 IsNot Nothing Then
                active_DatasetRow_T131.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = .T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価
            Else
                active_DatasetRow_T131.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = ""
            End If
            If .T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 IsNot Nothing Then
                active_DatasetRow_T131.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = .T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価
            Else
                active_DatasetRow_T131.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = ""
            End If
            If .T031_A028_単価表_明細数量端数処理9_損料単価 IsNot Nothing Then
                active_DatasetRow_T131.A028_単価表_明細数量端数処理9_損料単価 = .T031_A028_単価表_明細数量端数処理9_損料単価
            Else
                active_DatasetRow_T131.A028_単価表_明細数量端数処理9_損料単価 = ""
            End If
            ' I020 to I023 return to the Set...Null rule, the same as the I03x block earlier.
            If .T031_I020_明細_標準単価表_丸め桁 IsNot Nothing Then
                active_DatasetRow_T131.I020_明細_標準単価表_丸め桁 = .T031_I020_明細_標準単価表_丸め桁
            Else
                active_DatasetRow_T131.SetI020_明細_標準単価表_丸め桁Null()
            End If
            If .T031_I021_明細_標準単価表_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I021_明細_標準単価表_端数処理 = .T031_I021_明細_標準単価表_端数処理
            Else
                active_DatasetRow_T131.SetI021_明細_標準単価表_端数処理Null()
            End If
            If .T031_I022_表題_標準単価表_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I022_表題_標準単価表_端数処理 = .T031_I022_表題_標準単価表_端数処理
            Else
                active_DatasetRow_T131.SetI022_表題_標準単価表_端数処理Null()
            End If
            If .T031_I023_表題_標準単価表_有効桁数 IsNot Nothing Then
                active_DatasetRow_T131.I023_表題_標準単価表_有効桁数 = .T031_I023_表題_標準単価表_有効桁数
            Else
                active_DatasetRow_T131.SetI023_表題_標準単価表_有効桁数Null()
            End If
            ' I040 to I043 are copied one to one and cleared through Set...Null when the source is
            ' Nothing.
            If .T031_I040_明細_機械運転_丸め桁 IsNot Nothing Then
                active_DatasetRow_T131.I040_明細_機械運転_丸め桁 = .T031_I040_明細_機械運転_丸め桁
            Else
                active_DatasetRow_T131.SetI040_明細_機械運転_丸め桁Null()
            End If
            If .T031_I041_明細_機械運転_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I041_明細_機械運転_端数処理 = .T031_I041_明細_機械運転_端数処理
            Else
                active_DatasetRow_T131.SetI041_明細_機械運転_端数処理Null()
            End If
            If .T031_I042_表題_機械運転_端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I042_表題_機械運転_端数処理 = .T031_I042_表題_機械運転_端数処理
            Else
                active_DatasetRow_T131.SetI042_表題_機械運転_端数処理Null()
            End If
            If .T031_I043_表題_機械運転_有効桁数 IsNot Nothing Then
                active_DatasetRow_T131.I043_表題_機械運転_有効桁数 = .T031_I043_表題_機械運転_有効桁数
            Else
                active_DatasetRow_T131.SetI043_表題_機械運転_有効桁数Null()
            End If
            ' A030 to A034 use the empty-string rule like the A02x group; all five are written on
            ' each call.
            If .T031_A030_機械運転_明細数量端数処理1_損料 IsNot Nothing Then
                active_DatasetRow_T131.A030_機械運転_明細数量端数処理1_損料 = .T031_A030_機械運転_明細数量端数処理1_損料
            Else
                active_DatasetRow_T131.A030_機械運転_明細数量端数処理1_損料 = ""
            End If
            If .T031_A031_機械運転_明細数量端数処理2_燃料 IsNot Nothing Then
                active_DatasetRow_T131.A031_機械運転_明細数量端数処理2_燃料 = .T031_A031_機械運転_明細数量端数処理2_燃料
            Else
                active_DatasetRow_T131.A031_機械運転_明細数量端数処理2_燃料 = ""
            End If
            If .T031_A032_機械運転_明細数量端数処理3_損耗費 IsNot Nothing Then
                active_DatasetRow_T131.A032_機械運転_明細数量端数処理3_損耗費 = .T031_A032_機械運転_明細数量端数処理3_損耗費
            Else
                active_DatasetRow_T131.A032_機械運転_明細数量端数処理3_損耗費 = ""
            End If
            If .T031_A033_機械運転_明細数量端数処理4_賃料 IsNot Nothing Then
                active_DatasetRow_T131.A033_機械運転_明細数量端数処理4_賃料 = .T031_A033_機械運転_明細数量端数処理4_賃料
            Else
                active_DatasetRow_T131.A033_機械運転_明細数量端数処理4_賃料 = ""
            End If
            If .T031_A034_機械運転_明細数量端数処理5_労務費 IsNot Nothing Then
                active_DatasetRow_T131.A034_機械運転_明細数量端数処理5_労務費 = .T031_A034_機械運転_明細数量端数処理5_労務費
            Else
                active_DatasetRow_T131.A034_機械運転_明細数量端数処理5_労務費 = ""
            End If
            ' I080 to I084 follow the Set...Null rule and match their sources by full name.
            If .T031_I080_機械運転_明細数量端数処理強制_損料 IsNot Nothing Then
                active_DatasetRow_T131.I080_機械運転_明細数量端数処理強制_損料 = .T031_I080_機械運転_明細数量端数処理強制_損料
            Else
                active_DatasetRow_T131.SetI080_機械運転_明細数量端数処理強制_損料Null()
            End If
            If .T031_I081_機械運転_明細数量端数処理強制_燃料 IsNot Nothing Then
                active_DatasetRow_T131.I081_機械運転_明細数量端数処理強制_燃料 = .T031_I081_機械運転_明細数量端数処理強制_燃料
            Else
                active_DatasetRow_T131.SetI081_機械運転_明細数量端数処理強制_燃料Null()
            End If
            If .T031_I082_機械運転_明細数量端数処理強制_損耗費 IsNot Nothing Then
                active_DatasetRow_T131.I082_機械運転_明細数量端数処理強制_損耗費 = .T031_I082_機械運転_明細数量端数処理強制_損耗費
            Else
                active_DatasetRow_T131.SetI082_機械運転_明細数量端数処理強制_損耗費Null()
            End If
            If .T031_I083_機械運転_明細数量端数処理強制_賃料 IsNot Nothing Then
                active_DatasetRow_T131.I083_機械運転_明細数量端数処理強制_賃料 = .T031_I083_機械運転_明細数量端数処理強制_賃料
            Else
                active_DatasetRow_T131.SetI083_機械運転_明細数量端数処理強制_賃料Null()
            End If
            If .T031_I084_機械運転_明細数量端数処理強制_労務費 IsNot Nothing Then
                active_DatasetRow_T131.I084_機械運転_明細数量端数処理強制_労務費 = .T031_I084_機械運転_明細数量端数処理強制_労務費
            Else
                active_DatasetRow_T131.SetI084_機械運転_明細数量端数処理強制_労務費Null()
            End If
            ' The source T031_I085_諸雑費端数処理_合計金額1円の桁を0円に is stored in the target column I085_I_予備2,
            ' whose suffix differs; the null case clears that same column. Anyone looking for
            ' where this setting lands in the target row must look under I085_I_予備2.
            If .T031_I085_諸雑費端数処理_合計金額1円の桁を0円に IsNot Nothing Then
                active_DatasetRow_T131.I085_I_予備2 = .T031_I085_諸雑費端数処理_合計金額1円の桁を0円に
            Else
                active_DatasetRow_T131.SetI085_I_予備2Null()
            End If
            ' M010 to M014 use the empty-string rule, so a Nothing source becomes "" in the
            ' target.
            If .T031_M010_基礎単価_賃料地域補正 IsNot Nothing Then
                active_DatasetRow_T131.M010_基礎単価_賃料地域補正 = .T031_M010_基礎単価_賃料地域補正
            Else
                active_DatasetRow_T131.M010_基礎単価_賃料地域補正 = ""
            End If
            If .T031_M011_基礎単価_亜熱帯補正 IsNot Nothing Then
                active_DatasetRow_T131.M011_基礎単価_亜熱帯補正 = .T031_M011_基礎単価_亜熱帯補正
            Else
                active_DatasetRow_T131.M011_基礎単価_亜熱帯補正 = ""
            End If
            If .T031_M012_基礎単価_冬期補正 IsNot Nothing Then
                active_DatasetRow_T131.M012_基礎単価_冬期補正 = .T031_M012_基礎単価_冬期補正
            Else
                active_DatasetRow_T131.M012_基礎単価_冬期補正 = ""
            End If
            If .T031_M013_基礎単価_通勤補正 IsNot Nothing Then
                active_DatasetRow_T131.M013_基礎単価_通勤補正 = .T031_M013_基礎単価_通勤補正
            Else
                active_DatasetRow_T131.M013_基礎単価_通勤補正 = ""
            End If
            If .T031_M014_基礎単価_機械賃貸長期割引 IsNot Nothing Then
                active_DatasetRow_T131.M014_基礎単価_機械賃貸長期割引 = .T031_M014_基礎単価_機械賃貸長期割引
            Else
                active_DatasetRow_T131.M014_基礎単価_機械賃貸長期割引 = ""
            End If
            ' T031_I089_I_予備1 is written to I089_I_予備6: the code number matches while the trailing
            ' number differs, and the null case clears I089_I_予備6.
            If .T031_I089_I_予備1 IsNot Nothing Then
                active_DatasetRow_T131.I089_I_予備6 = .T031_I089_I_予備1
            Else
                active_DatasetRow_T131.SetI089_I_予備6Null()
            End If
            ' One to one copy under the Set...Null rule.
            If .T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない IsNot Nothing Then
                active_DatasetRow_T131.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = .T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない
            Else
                active_DatasetRow_T131.SetI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull()
            End If
            ' M020 and M021 keep matching names and the empty-string rule.
            If .T031_M020_損料単価_風浪海域補正 IsNot Nothing Then
                active_DatasetRow_T131.M020_損料単価_風浪海域補正 = .T031_M020_損料単価_風浪海域補正
            Else
                active_DatasetRow_T131.M020_損料単価_風浪海域補正 = ""
            End If
            If .T031_M021_損料単価_豪雪補正 IsNot Nothing Then
                active_DatasetRow_T131.M021_損料単価_豪雪補正 = .T031_M021_損料単価_豪雪補正
            Else
                active_DatasetRow_T131.M021_損料単価_豪雪補正 = ""
            End If
            ' T031_M022_損料単価_被災地補正 lands in M022_M_予備2, and a Nothing source writes "" there.
            If .T031_M022_損料単価_被災地補正 IsNot Nothing Then
                active_DatasetRow_T131.M022_M_予備2 = .T031_M022_損料単価_被災地補正
            Else
                active_DatasetRow_T131.M022_M_予備2 = ""
            End If
            ' S020 to S022 are cleared through Set...Null when missing, like the S01x and S03x
            ' columns.
            If .T031_S020_労務補正_時間外 IsNot Nothing Then
                active_DatasetRow_T131.S020_労務補正_時間外 = .T031_S020_労務補正_時間外
            Else
                active_DatasetRow_T131.SetS020_労務補正_時間外Null()
            End If
            If .T031_S021_労務補正_深夜 IsNot Nothing Then
                active_DatasetRow_T131.S021_労務補正_深夜 = .T031_S021_労務補正_深夜
            Else
                active_DatasetRow_T131.SetS021_労務補正_深夜Null()
            End If
            If .T031_S022_労務補正_休日 IsNot Nothing Then
                active_DatasetRow_T131.S022_労務補正_休日 = .T031_S022_労務補正_休日
            Else
                active_DatasetRow_T131.SetS022_労務補正_休日Null()
            End If
            ' M033 takes the empty-string rule shared by all M targets.
            If .T031_M033_労務費一括割増 IsNot Nothing Then
                active_DatasetRow_T131.M033_労務費一括割増 = .T031_M033_労務費一括割増
            Else
                active_DatasetRow_T131.M033_労務費一括割増 = ""
            End If
            ' T031_A038_労務補正の端数処理 is stored in A038_A_予備5; a missing value writes "" to that
            ' column.
            If .T031_A038_労務補正の端数処理 IsNot Nothing Then
                active_DatasetRow_T131.A038_A_予備5 = .T031_A038_労務補正の端数処理
            Else
                active_DatasetRow_T131.A038_A_予備5 = ""
            End If
            ' M030 keeps its name on both sides and writes "" when the source is Nothing.
            If .T031_M030_機械運転_港湾船舶供用ランク IsNot Nothing Then
                active_DatasetRow_T131.M030_機械運転_港湾船舶供用ランク = .T031_M030_機械運転_港湾船舶供用ランク
            Else
                active_DatasetRow_T131.M030_機械運転_港湾船舶供用ランク = ""
            End If
            ' I060 uses the Set...Null rule.
            If .T031_I060_単価表_歩掛_項目値 IsNot Nothing Then
                active_DatasetRow_T131.I060_単価表_歩掛_項目値 = .T031_I060_単価表_歩掛_項目値
            Else
                active_DatasetRow_T131.SetI060_単価表_歩掛_項目値Null()
            End If
            ' The source T031_A016_県別仕様区分_子設計書基本情報_事業名称 goes to A016_予備_子設計書基本情報_事業名称, under the
            ' empty-string rule.
            If .T031_A016_県別仕様区分_子設計書基本情報_事業名称 IsNot Nothing Then
                active_DatasetRow_T131.A016_予備_子設計書基本情報_事業名称 = .T031_A016_県別仕様区分_子設計書基本情報_事業名称
            Else
                active_DatasetRow_T131.A016_予備_子設計書基本情報_事業名称 = ""
            End If
            ' T031_M900_M_予備8 is written to M900_M_予備9; both end in a spare-style suffix but with
            ' different numbers, so the target name decides where the value goes.
            If .T031_M900_M_予備8 IsNot Nothing Then
                active_DatasetRow_T131.M900_M_予備9 = .T031_M900_M_予備8
            Else
                active_DatasetRow_T131.M900_M_予備9 = ""
            End If
            ' T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 goes to A018_予備_子設計書基本情報_工事名称2, and a
            ' missing value writes "".
            If .T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 IsNot Nothing Then
                active_DatasetRow_T131.A018_予備_子設計書基本情報_工事名称2 = .T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2
            Else
                active_DatasetRow_T131.A018_予備_子設計書基本情報_工事名称2 = ""
            End If
            ' A019 has the same name on both sides; the empty-string rule applies.
            If .T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 IsNot Nothing Then
                active_DatasetRow_T131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = .T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
            Else
                active_DatasetRow_T131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = ""
            End If
            ' I066 uses the Set...Null rule.
            If .T031_I066_諸雑費端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I066_諸雑費端数処理 = .T031_I066_諸雑費端数処理
            Else
                active_DatasetRow_T131.SetI066_諸雑費端数処理Null()
            End If
            ' T031_I056_マイナス金額端数処理 goes to I056_I_予備2. That column is distinct from I085_I_予備2
            ' above, so the two sources never overwrite each other.
            If .T031_I056_マイナス金額端数処理 IsNot Nothing Then
                active_DatasetRow_T131.I056_I_予備2 = .T031_I056_マイナス金額端数処理
            Else
                active_DatasetRow_T131.SetI056_I_予備2Null()
            End If
            ' Last pair: T031_M031_端数処理_集計 is stored in M031_M_予備6, and "" is written there when
            ' the source is Nothing. Once this block runs, every column named in this method has
            ' been written exactly once for this call.
            If .T031_M031_端数処理_集計 IsNot Nothing Then
                active_DatasetRow_T131.M031_M_予備6 = .T031_M031_端数処理_集計
            Else
                active_DatasetRow_T131.M031_M_予備6 = ""
            End If
        End With

    End Sub

End Class
