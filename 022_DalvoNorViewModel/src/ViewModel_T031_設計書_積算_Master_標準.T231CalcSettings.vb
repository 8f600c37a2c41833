Imports System.ComponentModel
Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算_Master_標準
    Inherits ViewModel_T031_設計書_積算
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Neither activeRow nor active_DatasetRow_U231 is checked for Nothing, so both must be set
    ''' before the call or the first member access throws a NullReferenceException. The assignments
    ''' do not depend on one another, so their order carries no meaning, and a new setting can be
    ''' added anywhere as another If/Else pair. No PropertyChanged event is raised here even though
    ''' the class implements INotifyPropertyChanged; the method only writes the dataset row.
    ''' </summary>
    Protected Sub PropertyChange_T231_計算設定データ(activeRow As Row_T031_設計書_積算)


        ' Worked case: a present S010 value is copied unchanged. When the source is Nothing,
        ' SetS010_率掛処理_PercentNull records a null in the column, the way a typed DataRow marks a
        ' value as not set, which keeps "not set" distinct from any real percentage.
        If activeRow.T031_S010_率掛処理_Percent IsNot Nothing Then
            active_DatasetRow_U231.S010_率掛処理_Percent = activeRow.T031_S010_率掛処理_Percent
        Else
            active_DatasetRow_U231.SetS010_率掛処理_PercentNull()
        End If
        If activeRow.T031_I052_率掛処理区分 IsNot Nothing Then
            active_DatasetRow_U231.I052_率掛処理区分 = activeRow.T031_I052_率掛処理区分
        Else
            active_DatasetRow_U231.SetI052_率掛処理区分Null()
        End If
        ' Through S035, each target column name is the source property name with the T031_ prefix
        ' dropped. That is the rule for most pairs in this method, and the exceptions are noted
        ' where they occur.
        If activeRow.T031_S030_率掛処理_材料 IsNot Nothing Then
            active_DatasetRow_U231.S030_率掛処理_材料 = activeRow.T031_S030_率掛処理_材料
        Else
            active_DatasetRow_U231.SetS030_率掛処理_材料Null()
        End If
        If activeRow.T031_S031_率掛処理_労務費 IsNot Nothing Then
            active_DatasetRow_U231.S031_率掛処理_労務費 = activeRow.T031_S031_率掛処理_労務費
        Else
            active_DatasetRow_U231.SetS031_率掛処理_労務費Null()
        End If
        If activeRow.T031_S032_率掛処理_経費 IsNot Nothing Then
            active_DatasetRow_U231.S032_率掛処理_経費 = activeRow.T031_S032_率掛処理_経費
        Else
            active_DatasetRow_U231.SetS032_率掛処理_経費Null()
        End If
        If activeRow.T031_S033_率掛処理_損料 IsNot Nothing Then
            active_DatasetRow_U231.S033_率掛処理_損料 = activeRow.T031_S033_率掛処理_損料
        Else
            active_DatasetRow_U231.SetS033_率掛処理_損料Null()
        End If
        If activeRow.T031_S034_率掛処理_市場単価 IsNot Nothing Then
            active_DatasetRow_U231.S034_率掛処理_市場単価 = activeRow.T031_S034_率掛処理_市場単価
        Else
            active_DatasetRow_U231.SetS034_率掛処理_市場単価Null()
        End If
        If activeRow.T031_S035_率掛処理_実行単価 IsNot Nothing Then
            active_DatasetRow_U231.S035_率掛処理_実行単価 = activeRow.T031_S035_率掛処理_実行単価
        Else
            active_DatasetRow_U231.SetS035_率掛処理_実行単価Null()
        End If
        If activeRow.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 IsNot Nothing Then
            active_DatasetRow_U231.L010_明細_直工_内訳表_含右大_N階層_階層数 = activeRow.T031_L010_明細_直工_内訳表_含右大_N階層_階層数
        Else
            active_DatasetRow_U231.SetL010_明細_直工_内訳表_含右大_N階層_階層数Null()
        End If
        ' The 含右大 settings (I010, I011) and the 左大 settings (I015, I016) live in separate columns
        ' and are copied separately, so a value on one side never fills a null on the other.
        If activeRow.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 IsNot Nothing Then
            active_DatasetRow_U231.I010_明細_直工_内訳表_含右大_N階層_丸め桁 = activeRow.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁
        Else
            active_DatasetRow_U231.SetI010_明細_直工_内訳表_含右大_N階層_丸め桁Null()
        End If
        If activeRow.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I011_明細_直工_内訳表_含右大_階層_端数処理 = activeRow.T031_I011_明細_直工_内訳表_含右大_階層_端数処理
        Else
            active_DatasetRow_U231.SetI011_明細_直工_内訳表_含右大_階層_端数処理Null()
        End If
        If activeRow.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 IsNot Nothing Then
            active_DatasetRow_U231.I015_明細_直工_内訳表_左大_N階層_丸め桁 = activeRow.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁
        Else
            active_DatasetRow_U231.SetI015_明細_直工_内訳表_左大_N階層_丸め桁Null()
        End If
        If activeRow.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I016_明細_直工_内訳表_左大_N階層_端数処理 = activeRow.T031_I016_明細_直工_内訳表_左大_N階層_端数処理
        Else
            active_DatasetRow_U231.SetI016_明細_直工_内訳表_左大_N階層_端数処理Null()
        End If
        ' I061 and I062 are handled independently of the I010–I016 group just above, so a null in
        ' one group leaves the other group's values intact.
        If activeRow.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I061_表題_直工_内訳表_含右大_N階層_端数処理 = activeRow.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理
        Else
            active_DatasetRow_U231.SetI061_表題_直工_内訳表_含右大_N階層_端数処理Null()
        End If
        If activeRow.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I062_表題_直工_内訳表_左大_N階層_端数処理 = activeRow.T031_I062_表題_直工_内訳表_左大_N階層_端数処理
        Else
            active_DatasetRow_U231.SetI062_表題_直工_内訳表_左大_N階層_端数処理Null()
        End If
        ' The L011–I018 and I063–I064 block repeats the L010–I062 structure for a second set of
        ' columns, with the same direct name mapping and the same null handling.
        If activeRow.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 IsNot Nothing Then
            active_DatasetRow_U231.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = activeRow.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数
        Else
            active_DatasetRow_U231.SetL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null()
        End If
        If activeRow.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 IsNot Nothing Then
            active_DatasetRow_U231.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = activeRow.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁
        Else
            active_DatasetRow_U231.SetI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null()
        End If
        If activeRow.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = activeRow.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理
        Else
            active_DatasetRow_U231.SetI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null()
        End If
        If activeRow.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 IsNot Nothing Then
            active_DatasetRow_U231.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = activeRow.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁
        Else
            active_DatasetRow_U231.SetI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null()
        End If
        If activeRow.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = activeRow.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理
        Else
            active_DatasetRow_U231.SetI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null()
        End If
        If activeRow.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I063_表題_共通仮設費_含右大_N階層_端数処理 = activeRow.T031_I063_表題_共通仮設費_含右大_N階層_端数処理
        Else
            active_DatasetRow_U231.SetI063_表題_共通仮設費_含右大_N階層_端数処理Null()
        End If
        If activeRow.T031_I064_表題_共通仮設費_左大_N階層_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I064_表題_共通仮設費_左大_N階層_端数処理 = activeRow.T031_I064_表題_共通仮設費_左大_N階層_端数処理
        Else
            active_DatasetRow_U231.SetI064_表題_共通仮設費_左大_N階層_端数処理Null()
        End If
        ' I030–I033 have the same shape as the I020–I023 and I040–I043 groups further down: two 明細
        ' columns followed by two 表題 columns, all cleared with SetXxxNull.
        If activeRow.T031_I030_明細_特別単価表_丸め桁 IsNot Nothing Then
            active_DatasetRow_U231.I030_明細_特別単価表_丸め桁 = activeRow.T031_I030_明細_特別単価表_丸め桁
        Else
            active_DatasetRow_U231.SetI030_明細_特別単価表_丸め桁Null()
        End If
        If activeRow.T031_I031_明細_特別単価表_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I031_明細_特別単価表_端数処理 = activeRow.T031_I031_明細_特別単価表_端数処理
        Else
            active_DatasetRow_U231.SetI031_明細_特別単価表_端数処理Null()
        End If
        If activeRow.T031_I032_表題_特別単価表_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I032_表題_特別単価表_端数処理 = activeRow.T031_I032_表題_特別単価表_端数処理
        Else
            active_DatasetRow_U231.SetI032_表題_特別単価表_端数処理Null()
        End If
        If activeRow.T031_I033_表題_特別単価表_有効桁数 IsNot Nothing Then
            active_DatasetRow_U231.I033_表題_特別単価表_有効桁数 = activeRow.T031_I033_表題_特別単価表_有効桁数
        Else
            active_DatasetRow_U231.SetI033_表題_特別単価表_有効桁数Null()
        End If
        ' I070 through I078 are nine I-coded columns, each cleared with SetXxxNull when its source
        ' is Nothing. The nine A020–A028 columns that follow are cleared differently.
        If activeRow.T031_I070_単価表_明細数量端数処理強制_単価表 IsNot Nothing Then
            active_DatasetRow_U231.I070_単価表_明細数量端数処理強制_単価表 = activeRow.T031_I070_単価表_明細数量端数処理強制_単価表
        Else
            active_DatasetRow_U231.SetI070_単価表_明細数量端数処理強制_単価表Null()
        End If
        If activeRow.T031_I071_単価表_明細数量端数処理強制_機械運転 IsNot Nothing Then
            active_DatasetRow_U231.I071_単価表_明細数量端数処理強制_機械運転 = activeRow.T031_I071_単価表_明細数量端数処理強制_機械運転
        Else
            active_DatasetRow_U231.SetI071_単価表_明細数量端数処理強制_機械運転Null()
        End If
        If activeRow.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 IsNot Nothing Then
            active_DatasetRow_U231.I072_単価表_明細数量端数処理強制_基礎単価_材料費 = activeRow.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費
        Else
            active_DatasetRow_U231.SetI072_単価表_明細数量端数処理強制_基礎単価_材料費Null()
        End If
        If activeRow.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 IsNot Nothing Then
            active_DatasetRow_U231.I073_単価表_明細数量端数処理強制_基礎単価_労務費 = activeRow.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費
        Else
            active_DatasetRow_U231.SetI073_単価表_明細数量端数処理強制_基礎単価_労務費Null()
        End If
        If activeRow.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 IsNot Nothing Then
            active_DatasetRow_U231.I074_単価表_明細数量端数処理強制_基礎単価_経費 = activeRow.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費
        Else
            active_DatasetRow_U231.SetI074_単価表_明細数量端数処理強制_基礎単価_経費Null()
        End If
        If activeRow.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 IsNot Nothing Then
            active_DatasetRow_U231.I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = activeRow.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価
        Else
            active_DatasetRow_U231.SetI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null()
        End If
        If activeRow.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 IsNot Nothing Then
            active_DatasetRow_U231.I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = activeRow.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価
        Else
            active_DatasetRow_U231.SetI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null()
        End If
        If activeRow.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 IsNot Nothing Then
            active_DatasetRow_U231.I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = activeRow.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価
        Else
            active_DatasetRow_U231.SetI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null()
        End If
        If activeRow.T031_I078_単価表_明細数量端数処理強制_損料単価 IsNot Nothing Then
            active_DatasetRow_U231.I078_単価表_明細数量端数処理強制_損料単価 = activeRow.T031_I078_単価表_明細数量端数処理強制_損料単価
        Else
            active_DatasetRow_U231.SetI078_単価表_明細数量端数処理強制_損料単価Null()
        End If
        ' A-coded columns take an empty string, not a null, when the source is Nothing. Worked
        ' case: with T031_A020 Nothing, A020 becomes "", so a later null test on the U231 row sees
        ' a present value, and code reading it must check for the empty string instead.
        If activeRow.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 IsNot Nothing Then
            active_DatasetRow_U231.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = activeRow.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
        Else
            active_DatasetRow_U231.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = ""
        End If
        If activeRow.T031_A021_単価表_明細数量端数処理2_機械運転 IsNot Nothing Then
            active_DatasetRow_U231.A021_単価表_明細数量端数処理2_機械運転 = activeRow.T031_A021_単価表_明細数量端数処理2_機械運転
        Else
            active_DatasetRow_U231.A021_単価表_明細数量端数処理2_機械運転 = ""
        End If
        If activeRow.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 IsNot Nothing Then
            active_DatasetRow_U231.A022_単価表_明細数量端数処理3_基礎単価_材料費 = activeRow.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費
        Else
            active_DatasetRow_U231.A022_単価表_明細数量端数処理3_基礎単価_材料費 = ""
        End If
        If activeRow.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 IsNot Nothing Then
            active_DatasetRow_U231.A023_単価表_明細数量端数処理4_基礎単価_労務 = activeRow.T031_A023_単価表_明細数量端数処理4_基礎単価_労務
        Else
            active_DatasetRow_U231.A023_単価表_明細数量端数処理4_基礎単価_労務 = ""
        End If
        If activeRow.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 IsNot Nothing Then
            active_DatasetRow_U231.A024_単価表_明細数量端数処理5_基礎単価_経費 = activeRow.T031_A024_単価表_明細数量端数処理5_基礎単価_経費
        Else
            active_DatasetRow_U231.A024_単価表_明細数量端数処理5_基礎単価_経費 = ""
        End If
        If activeRow.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 IsNot Nothing Then
            active_DatasetRow_U231.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = activeRow.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価
        Else
            active_DatasetRow_U231.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = ""
        End If
        If activeRow.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 IsNot Nothing Then
            active_DatasetRow_U231.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = activeRow.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価
        Else
            active_DatasetRow_U231.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = ""
        End If
        If activeRow.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 IsNot Nothing Then
            active_DatasetRow_U231.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = activeRow.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価
        Else
            active_DatasetRow_U231.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = ""
        End If
        If activeRow.T031_A028_単価表_明細数量端数処理9_損料単価 IsNot Nothing Then
            active_DatasetRow_U231.A028_単価表_明細数量端数処理9_損料単価 = activeRow.T031_A028_単価表_明細数量端数処理9_損料単価
        Else
            active_DatasetRow_U231.A028_単価表_明細数量端数処理9_損料単価 = ""
        End If
        ' I020–I023 come after the A020–A028 block in this method but are otherwise handled
        ' exactly like the I030 group above.
        If activeRow.T031_I020_明細_標準単価表_丸め桁 IsNot Nothing Then
            active_DatasetRow_U231.I020_明細_標準単価表_丸め桁 = activeRow.T031_I020_明細_標準単価表_丸め桁
        Else
            active_DatasetRow_U231.SetI020_明細_標準単価表_丸め桁Null()
        End If
        If activeRow.T031_I021_明細_標準単価表_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I021_明細_標準単価表_端数処理 = activeRow.T031_I021_明細_標準単価表_端数処理
        Else
            active_DatasetRow_U231.SetI021_明細_標準単価表_端数処理Null()
        End If
        If activeRow.T031_I022_表題_標準単価表_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I022_表題_標準単価表_端数処理 = activeRow.T031_I022_表題_標準単価表_端数処理
        Else
            active_DatasetRow_U231.SetI022_表題_標準単価表_端数処理Null()
        End If
        If activeRow.T031_I023_表題_標準単価表_有効桁数 IsNot Nothing Then
            active_DatasetRow_U231.I023_表題_標準単価表_有効桁数 = activeRow.T031_I023_表題_標準単価表_有効桁数
        Else
            active_DatasetRow_U231.SetI023_表題_標準単価表_有効桁数Null()
        End If
        If activeRow.T031_I040_明細_機械運転_丸め桁 IsNot Nothing Then
            active_DatasetRow_U231.I040_明細_機械運転_丸め桁 = activeRow.T031_I040_明細_機械運転_丸め桁
        Else
            active_DatasetRow_U231.SetI040_明細_機械運転_丸め桁Null()
        End If
        If activeRow.T031_I041_明細_機械運転_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I041_明細_機械運転_端数処理 = activeRow.T031_I041_明細_機械運転_端数処理
        Else
            active_DatasetRow_U231.SetI041_明細_機械運転_端数処理Null()
        End If
        If activeRow.T031_I042_表題_機械運転_端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I042_表題_機械運転_端数処理 = activeRow.T031_I042_表題_機械運転_端数処理
        Else
            active_DatasetRow_U231.SetI042_表題_機械運転_端数処理Null()
        End If
        If activeRow.T031_I043_表題_機械運転_有効桁数 IsNot Nothing Then
            active_DatasetRow_U231.I043_表題_機械運転_有効桁数 = activeRow.T031_I043_表題_機械運転_有効桁数
        Else
            active_DatasetRow_U231.SetI043_表題_機械運転_有効桁数Null()
        End If
        ' A030–A034 form the second empty-string block, five columns whose name endings (損料, 燃料,
        ' 損耗費, 賃料, 労務費) match the five I080–I084 columns that follow.
        If activeRow.T031_A030_機械運転_明細数量端数処理1_損料 IsNot Nothing Then
            active_DatasetRow_U231.A030_機械運転_明細数量端数処理1_損料 = activeRow.T031_A030_機械運転_明細数量端数処理1_損料
        Else
            active_DatasetRow_U231.A030_機械運転_明細数量端数処理1_損料 = ""
        End If
        If activeRow.T031_A031_機械運転_明細数量端数処理2_燃料 IsNot Nothing Then
            active_DatasetRow_U231.A031_機械運転_明細数量端数処理2_燃料 = activeRow.T031_A031_機械運転_明細数量端数処理2_燃料
        Else
            active_DatasetRow_U231.A031_機械運転_明細数量端数処理2_燃料 = ""
        End If
        If activeRow.T031_A032_機械運転_明細数量端数処理3_損耗費 IsNot Nothing Then
            active_DatasetRow_U231.A032_機械運転_明細数量端数処理3_損耗費 = activeRow.T031_A032_機械運転_明細数量端数処理3_損耗費
        Else
            active_DatasetRow_U231.A032_機械運転_明細数量端数処理3_損耗費 = ""
        End If
        If activeRow.T031_A033_機械運転_明細数量端数処理4_賃料 IsNot Nothing Then
            active_DatasetRow_U231.A033_機械運転_明細数量端数処理4_賃料 = activeRow.T031_A033_機械運転_明細数量端数処理4_賃料
        Else
            active_DatasetRow_U231.A033_機械運転_明細数量端数処理4_賃料 = ""
        End If
        If activeRow.T031_A034_機械運転_明細数量端数処理5_労務費 IsNot Nothing Then
            active_DatasetRow_U231.A034_機械運転_明細数量端数処理5_労務費 = activeRow.T031_A034_機械運転_明細数量端数処理5_労務費
        Else
            active_DatasetRow_U231.A034_機械運転_明細数量端数処理5_労務費 = ""
        End If
        ' I080–I084 fall back to SetXxxNull. If the source leaves one of them unset, the U231
        ' column holds a null even when its A030–A034 partner above received a value.
        If activeRow.T031_I080_機械運転_明細数量端数処理強制_損料 IsNot Nothing Then
            active_DatasetRow_U231.I080_機械運転_明細数量端数処理強制_損料 = activeRow.T031_I080_機械運転_明細数量端数処理強制_損料
        Else
            active_DatasetRow_U231.SetI080_機械運転_明細数量端数処理強制_損料Null()
        End If
        If activeRow.T031_I081_機械運転_明細数量端数処理強制_燃料 IsNot Nothing Then
            active_DatasetRow_U231.I081_機械運転_明細数量端数処理強制_燃料 = activeRow.T031_I081_機械運転_明細数量端数処理強制_燃料
        Else
            active_DatasetRow_U231.SetI081_機械運転_明細数量端数処理強制_燃料Null()
        End If
        If activeRow.T031_I082_機械運転_明細数量端数処理強制_損耗費 IsNot Nothing Then
            active_DatasetRow_U231.I082_機械運転_明細数量端数処理強制_損耗費 = activeRow.T031_I082_機械運転_明細数量端数処理強制_損耗費
        Else
            active_DatasetRow_U231.SetI082_機械運転_明細数量端数処理強制_損耗費Null()
        End If
        If activeRow.T031_I083_機械運転_明細数量端数処理強制_賃料 IsNot Nothing Then
            active_DatasetRow_U231.I083_機械運転_明細数量端数処理強制_賃料 = activeRow.T031_I083_機械運転_明細数量端数処理強制_賃料
        Else
            active_DatasetRow_U231.SetI083_機械運転_明細数量端数処理強制_賃料Null()
        End If
        If activeRow.T031_I084_機械運転_明細数量端数処理強制_労務費 IsNot Nothing Then
            active_DatasetRow_U231.I084_機械運転_明細数量端数処理強制_労務費 = activeRow.T031_I084_機械運転_明細数量端数処理強制_労務費
        Else
            active_DatasetRow_U231.SetI084_機械運転_明細数量端数処理強制_労務費Null()
        End If
        ' Here the names diverge: T031_I085_諸雑費端数処理_合計金額1円の桁を0円に is written into I085_I_予備9. Only
        ' the I085 code is shared, so searching for the full source name will not show where the
        ' value lands in U231.
        If activeRow.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に IsNot Nothing Then
            active_DatasetRow_U231.I085_I_予備9 = activeRow.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に
        Else
            active_DatasetRow_U231.SetI085_I_予備9Null()
        End If
        ' M-coded columns, like the A-coded ones, fall back to an empty string. M010–M014 are five
        ' consecutive columns of this kind.
        If activeRow.T031_M010_基礎単価_賃料地域補正 IsNot Nothing Then
            active_DatasetRow_U231.M010_基礎単価_賃料地域補正 = activeRow.T031_M010_基礎単価_賃料地域補正
        Else
            active_DatasetRow_U231.M010_基礎単価_賃料地域補正 = ""
        End If
        If activeRow.T031_M011_基礎単価_亜熱帯補正 IsNot Nothing Then
            active_DatasetRow_U231.M011_基礎単価_亜熱帯補正 = activeRow.T031_M011_基礎単価_亜熱帯補正
        Else
            active_DatasetRow_U231.M011_基礎単価_亜熱帯補正 = ""
        End If
        If activeRow.T031_M012_基礎単価_冬期補正 IsNot Nothing Then
            active_DatasetRow_U231.M012_基礎単価_冬期補正 = activeRow.T031_M012_基礎単価_冬期補正
        Else
            active_DatasetRow_U231.M012_基礎単価_冬期補正 = ""
        End If
        If activeRow.T031_M013_基礎単価_通勤補正 IsNot Nothing Then
            active_DatasetRow_U231.M013_基礎単価_通勤補正 = activeRow.T031_M013_基礎単価_通勤補正
        Else
            active_DatasetRow_U231.M013_基礎単価_通勤補正 = ""
        End If
        If activeRow.T031_M014_基礎単価_機械賃貸長期割引 IsNot Nothing Then
            active_DatasetRow_U231.M014_基礎単価_機械賃貸長期割引 = activeRow.T031_M014_基礎単価_機械賃貸長期割引
        Else
            active_DatasetRow_U231.M014_基礎単価_機械賃貸長期割引 = ""
        End If
        ' The source T031_I089_I_予備1 is written to I089_I_予備13. The clearing call is
        ' SetI089_I_予備13Null, the setter that matches the target name rather than the source name.
        If activeRow.T031_I089_I_予備1 IsNot Nothing Then
            active_DatasetRow_U231.I089_I_予備13 = activeRow.T031_I089_I_予備1
        Else
            active_DatasetRow_U231.SetI089_I_予備13Null()
        End If
        ' I067 returns to the direct name mapping and is cleared with SetXxxNull.
        If activeRow.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない IsNot Nothing Then
            active_DatasetRow_U231.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = activeRow.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない
        Else
            active_DatasetRow_U231.SetI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull()
        End If
        ' M020 and M021 copy to columns of the same name, while M022 just below goes to a column
        ' with a different name.
        If activeRow.T031_M020_損料単価_風浪海域補正 IsNot Nothing Then
            active_DatasetRow_U231.M020_損料単価_風浪海域補正 = activeRow.T031_M020_損料単価_風浪海域補正
        Else
            active_DatasetRow_U231.M020_損料単価_風浪海域補正 = ""
        End If
        If activeRow.T031_M021_損料単価_豪雪補正 IsNot Nothing Then
            active_DatasetRow_U231.M021_損料単価_豪雪補正 = activeRow.T031_M021_損料単価_豪雪補正
        Else
            active_DatasetRow_U231.M021_損料単価_豪雪補正 = ""
        End If
        ' T031_M022_損料単価_被災地補正 maps to M022_M_予備2. As an M column, it becomes "" when the source
        ' is Nothing.
        If activeRow.T031_M022_損料単価_被災地補正 IsNot Nothing Then
            active_DatasetRow_U231.M022_M_予備2 = activeRow.T031_M022_損料単価_被災地補正
        Else
            active_DatasetRow_U231.M022_M_予備2 = ""
        End If
        ' S020–S022 are S-coded and so are cleared with SetXxxNull, unlike the M033 column just
        ' after them, which gets "" when its value is missing.
        If activeRow.T031_S020_労務補正_時間外 IsNot Nothing Then
            active_DatasetRow_U231.S020_労務補正_時間外 = activeRow.T031_S020_労務補正_時間外
        Else
            active_DatasetRow_U231.SetS020_労務補正_時間外Null()
        End If
        If activeRow.T031_S021_労務補正_深夜 IsNot Nothing Then
            active_DatasetRow_U231.S021_労務補正_深夜 = activeRow.T031_S021_労務補正_深夜
        Else
            active_DatasetRow_U231.SetS021_労務補正_深夜Null()
        End If
        If activeRow.T031_S022_労務補正_休日 IsNot Nothing Then
            active_DatasetRow_U231.S022_労務補正_休日 = activeRow.T031_S022_労務補正_休日
        Else
            active_DatasetRow_U231.SetS022_労務補正_休日Null()
        End If
        If activeRow.T031_M033_労務費一括割増 IsNot Nothing Then
            active_DatasetRow_U231.M033_労務費一括割増 = activeRow.T031_M033_労務費一括割増
        Else
            active_DatasetRow_U231.M033_労務費一括割増 = ""
        End If
        ' T031_A038_労務補正の端数処理 is stored in A038_A_予備5, and only the A038 code links the two names.
        If activeRow.T031_A038_労務補正の端数処理 IsNot Nothing Then
            active_DatasetRow_U231.A038_A_予備5 = activeRow.T031_A038_労務補正の端数処理
        Else
            active_DatasetRow_U231.A038_A_予備5 = ""
        End If
        If activeRow.T031_M030_機械運転_港湾船舶供用ランク IsNot Nothing Then
            active_DatasetRow_U231.M030_機械運転_港湾船舶供用ランク = activeRow.T031_M030_機械運転_港湾船舶供用ランク
        Else
            active_DatasetRow_U231.M030_機械運転_港湾船舶供用ランク = ""
        End If
        If activeRow.T031_I060_単価表_歩掛_項目値 IsNot Nothing Then
            active_DatasetRow_U231.I060_単価表_歩掛_項目値 = activeRow.T031_I060_単価表_歩掛_項目値
        Else
            active_DatasetRow_U231.SetI060_単価表_歩掛_項目値Null()
        End If
        ' A016 keeps its name across the copy and defaults to "" when the source is Nothing.
        If activeRow.T031_A016_県別仕様区分_子設計書基本情報_事業名称 IsNot Nothing Then
            active_DatasetRow_U231.A016_県別仕様区分_子設計書基本情報_事業名称 = activeRow.T031_A016_県別仕様区分_子設計書基本情報_事業名称
        Else
            active_DatasetRow_U231.A016_県別仕様区分_子設計書基本情報_事業名称 = ""
        End If
        ' T031_M900_M_予備8 lands in M900_M_予備9. The M900 code matches, but the trailing numbers
        ' differ.
        If activeRow.T031_M900_M_予備8 IsNot Nothing Then
            active_DatasetRow_U231.M900_M_予備9 = activeRow.T031_M900_M_予備8
        Else
            active_DatasetRow_U231.M900_M_予備9 = ""
        End If
        ' The source name for A018 carries ユニットプライス経費端数処理, while the target is
        ' A018_予備_子設計書基本情報_工事名称2. The pairing follows the A018 code, not the descriptive text.
        If activeRow.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 IsNot Nothing Then
            active_DatasetRow_U231.A018_予備_子設計書基本情報_工事名称2 = activeRow.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2
        Else
            active_DatasetRow_U231.A018_予備_子設計書基本情報_工事名称2 = ""
        End If
        If activeRow.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 IsNot Nothing Then
            active_DatasetRow_U231.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = activeRow.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
        Else
            active_DatasetRow_U231.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = ""
        End If
        ' I066 and I085 both carry 諸雑費端数処理 in their source names but go to separate columns,
        ' I066_諸雑費端数処理 and I085_I_予備9, and each is cleared on its own.
        If activeRow.T031_I066_諸雑費端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I066_諸雑費端数処理 = activeRow.T031_I066_諸雑費端数処理
        Else
            active_DatasetRow_U231.SetI066_諸雑費端数処理Null()
        End If
        ' T031_I056_マイナス金額端数処理 lands in I056_I_予備2 and is cleared through SetI056_I_予備2Null, which
        ' follows the target's name.
        If activeRow.T031_I056_マイナス金額端数処理 IsNot Nothing Then
            active_DatasetRow_U231.I056_I_予備2 = activeRow.T031_I056_マイナス金額端数処理
        Else
            active_DatasetRow_U231.SetI056_I_予備2Null()
        End If
        ' The last pair maps T031_M031_端数処理_集計 into M031_M_予備6 with the empty-string fallback.
        ' After it, every column this method touches has been rewritten, and the row is left as
        ' is, with nothing further done to it here.
        If activeRow.T031_M031_端数処理_集計 IsNot Nothing Then
            active_DatasetRow_U231.M031_M_予備6 = activeRow.T031_M031_端数処理_集計
        Else
            active_DatasetRow_U231.M031_M_予備6 = ""
        End If
    End Sub

End Class
