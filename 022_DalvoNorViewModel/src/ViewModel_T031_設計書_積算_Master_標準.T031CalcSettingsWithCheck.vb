Imports System.ComponentModel

Imports DalvoNor.Model

Imports FenleTra.Common.StringLibrary
Imports FenleTra.ViewModel

Partial Public Class ViewModel_T031_設計書_積算_Master_標準
    Inherits ViewModel_T031_設計書_積算
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Copies each rounding, rate and surcharge setting from activeRow into
    ''' active_DatasetRow_T131, one column pair per block. Both rows must be non-Nothing; the
    ''' first block dereferences each, so a missing row fails there before anything is written.
    ''' Sources tested with HasValue are nullable values and are cleared with SetNull. Sources
    ''' tested with IsNot Nothing feed string columns and are cleared to "". A value is assigned
    ''' only when the target is DBNull or differs, so unchanged columns raise no ColumnChanging
    ''' or ColumnChanged events. No target column is written by two blocks, so no block
    ''' overwrites another's result. The method raises no PropertyChanged itself.
    ''' </summary>
    Protected Sub PropertyChange_T031_計算設定データWithCheck(activeRow As Row_T031_設計書_積算)

        ' Worked example of the nullable pattern. Source 5 with target 5: nothing is written.
        ' Source 5 with target 3 or DBNull: 5 is assigned. Source Nothing: the target is set
        ' to DBNull whatever it held.
        If activeRow.T031_S010_率掛処理_Percent.HasValue = True Then
            ' The Is...Null test must stay on the left of OrElse. A typed DataSet getter
            ' throws StrongTypingException when its column holds DBNull, so reading
            ' S010_率掛処理_Percent first would fail on a master row whose column has never been
            ' filled. With the test first, a DBNull target goes straight to the assignment and
            ' the getter is never called. Because HasValue is True in this branch, the
            ' comparison with the nullable source yields a real True or False, never Nothing.
            ' Every block below depends on this same order.
            If active_DatasetRow_T131.IsS010_率掛処理_PercentNull = True OrElse active_DatasetRow_T131.S010_率掛処理_Percent <> activeRow.T031_S010_率掛処理_Percent Then active_DatasetRow_T131.S010_率掛処理_Percent = activeRow.T031_S010_率掛処理_Percent
        Else
            ' This call runs whenever the source has no value, whether or not the target is
            ' already DBNull. Unlike the value branch above, it has no change test in front of
            ' it, so it goes through the column setter and raises the column-change events
            ' every time. The same holds for every SetNull call in this method.
            active_DatasetRow_T131.SetS010_率掛処理_PercentNull()
        End If

        ' As in the first block, SetNull here runs even when the target is already DBNull.
        If activeRow.T031_I052_率掛処理区分.HasValue = True Then
            ' I052 is copied between S010 and S030. Each assignment raises its column events
            ' synchronously. A ColumnChanged handler on the target table that runs here therefore
            ' sees S010 and I052 already updated, while S030 onward still hold their previous
            ' values. Moving blocks changes what such a handler sees.
            If active_DatasetRow_T131.IsI052_率掛処理区分Null = True OrElse active_DatasetRow_T131.I052_率掛処理区分 <> activeRow.T031_I052_率掛処理区分 Then active_DatasetRow_T131.I052_率掛処理区分 = activeRow.T031_I052_率掛処理区分
        Else
            ' activeRow is only read in this method and never written. This SetNull, like every
            ' other write here, goes to active_DatasetRow_T131 alone, so the source row keeps
            ' whatever empty value it had.
            active_DatasetRow_T131.SetI052_率掛処理区分Null()
        End If

        ' In a value block, each source property is read up to three times: for HasValue, for the
        ' comparison and for the assignment. The block relies on that property returning the same
        ' value on every read while the method runs.
        If activeRow.T031_S030_率掛処理_材料.HasValue = True Then
            ' Worked trace for S030 with a source of 0. If the target is DBNull, the Null test is
            ' True and 0 is written. If the target already holds 0, then 0 <> 0 is False and
            ' nothing is written. Zero is a real value here and is never treated like Nothing.
            If active_DatasetRow_T131.IsS030_率掛処理_材料Null = True OrElse active_DatasetRow_T131.S030_率掛処理_材料 <> activeRow.T031_S030_率掛処理_材料 Then active_DatasetRow_T131.S030_率掛処理_材料 = activeRow.T031_S030_率掛処理_材料
        Else
            ' No BeginEdit, EndEdit or exception handler wraps these blocks. If an assignment or
            ' SetNull throws, for example from a column-change handler, the columns written by
            ' earlier blocks keep their new values and the remaining blocks do not run.
            active_DatasetRow_T131.SetS030_率掛処理_材料Null()
        End If

        If activeRow.T031_S031_率掛処理_労務費.HasValue = True Then
            ' Each target column is named four times in its block: in the Is...Null test, in the
            ' getter, in the setter and in Set...Null. All four must name the same column, or the
            ' block would compare one column and write another.
            If active_DatasetRow_T131.IsS031_率掛処理_労務費Null = True OrElse active_DatasetRow_T131.S031_率掛処理_労務費 <> activeRow.T031_S031_率掛処理_労務費 Then active_DatasetRow_T131.S031_率掛処理_労務費 = activeRow.T031_S031_率掛処理_労務費
        Else
            ' An unset source leaves S031 as DBNull on the master row. Any later reader of this
            ' column on the target must check IsS031_率掛処理_労務費Null before it uses the typed getter.
            active_DatasetRow_T131.SetS031_率掛処理_労務費Null()
        End If

        If activeRow.T031_S032_率掛処理_経費.HasValue = True Then
            If active_DatasetRow_T131.IsS032_率掛処理_経費Null = True OrElse active_DatasetRow_T131.S032_率掛処理_経費 <> activeRow.T031_S032_率掛処理_経費 Then active_DatasetRow_T131.S032_率掛処理_経費 = activeRow.T031_S032_率掛処理_経費
        Else
            active_DatasetRow_T131.SetS032_率掛処理_経費Null()
        End If

        ' S033 through S035 finish the run of S-prefixed columns that began with S030. The S020 to
        ' S022 columns, which share the prefix, are handled much later near the end of the method
        ' and follow this same nullable pattern.
        If activeRow.T031_S033_率掛処理_損料.HasValue = True Then
            If active_DatasetRow_T131.IsS033_率掛処理_損料Null = True OrElse active_DatasetRow_T131.S033_率掛処理_損料 <> activeRow.T031_S033_率掛処理_損料 Then active_DatasetRow_T131.S033_率掛処理_損料 = activeRow.T031_S033_率掛処理_損料
        Else
            active_DatasetRow_T131.SetS033_率掛処理_損料Null()
        End If

        If activeRow.T031_S034_率掛処理_市場単価.HasValue = True Then
            If active_DatasetRow_T131.IsS034_率掛処理_市場単価Null = True OrElse active_DatasetRow_T131.S034_率掛処理_市場単価 <> activeRow.T031_S034_率掛処理_市場単価 Then active_DatasetRow_T131.S034_率掛処理_市場単価 = activeRow.T031_S034_率掛処理_市場単価
        Else
            active_DatasetRow_T131.SetS034_率掛処理_市場単価Null()
        End If

        If activeRow.T031_S035_率掛処理_実行単価.HasValue = True Then
            If active_DatasetRow_T131.IsS035_率掛処理_実行単価Null = True OrElse active_DatasetRow_T131.S035_率掛処理_実行単価 <> activeRow.T031_S035_率掛処理_実行単価 Then active_DatasetRow_T131.S035_率掛処理_実行単価 = activeRow.T031_S035_率掛処理_実行単価
        Else
            active_DatasetRow_T131.SetS035_率掛処理_実行単価Null()
        End If

        ' L010 opens a group of seven nullable columns: L010, I010, I011, I015, I016, I061 and
        ' I062. The same layout is repeated for the L011 group that follows.
        If activeRow.T031_L010_明細_直工_内訳表_含右大_N階層_階層数.HasValue = True Then
            If active_DatasetRow_T131.IsL010_明細_直工_内訳表_含右大_N階層_階層数Null = True OrElse active_DatasetRow_T131.L010_明細_直工_内訳表_含右大_N階層_階層数 <> activeRow.T031_L010_明細_直工_内訳表_含右大_N階層_階層数 Then active_DatasetRow_T131.L010_明細_直工_内訳表_含右大_N階層_階層数 = activeRow.T031_L010_明細_直工_内訳表_含右大_N階層_階層数
        Else
            ' When L010 has no source value, this SetNull runs before I010 and I011 are looked at.
            ' Handlers for L010 therefore fire first, whatever I010 holds.
            active_DatasetRow_T131.SetL010_明細_直工_内訳表_含右大_N階層_階層数Null()
        End If

        If activeRow.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁.HasValue = True Then
            If active_DatasetRow_T131.IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null = True OrElse active_DatasetRow_T131.I010_明細_直工_内訳表_含右大_N階層_丸め桁 <> activeRow.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁 Then active_DatasetRow_T131.I010_明細_直工_内訳表_含右大_N階層_丸め桁 = activeRow.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁
        Else
            active_DatasetRow_T131.SetI010_明細_直工_内訳表_含右大_N階層_丸め桁Null()
        End If

        ' I011's name reads 階層 without the N that I010, I015 and I016 carry. The source and target
        ' names still match each other, so this block pairs like-named columns.
        If activeRow.T031_I011_明細_直工_内訳表_含右大_階層_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI011_明細_直工_内訳表_含右大_階層_端数処理Null = True OrElse active_DatasetRow_T131.I011_明細_直工_内訳表_含右大_階層_端数処理 <> activeRow.T031_I011_明細_直工_内訳表_含右大_階層_端数処理 Then active_DatasetRow_T131.I011_明細_直工_内訳表_含右大_階層_端数処理 = activeRow.T031_I011_明細_直工_内訳表_含右大_階層_端数処理
        Else
            active_DatasetRow_T131.SetI011_明細_直工_内訳表_含右大_階層_端数処理Null()
        End If

        ' I015 and I016 mirror I010 and I011 for the 左大 side. This group has no 左大 counterpart to
        ' L010.
        If activeRow.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁.HasValue = True Then
            If active_DatasetRow_T131.IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null = True OrElse active_DatasetRow_T131.I015_明細_直工_内訳表_左大_N階層_丸め桁 <> activeRow.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁 Then active_DatasetRow_T131.I015_明細_直工_内訳表_左大_N階層_丸め桁 = activeRow.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁
        Else
            active_DatasetRow_T131.SetI015_明細_直工_内訳表_左大_N階層_丸め桁Null()
        End If

        If activeRow.T031_I016_明細_直工_内訳表_左大_N階層_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI016_明細_直工_内訳表_左大_N階層_端数処理Null = True OrElse active_DatasetRow_T131.I016_明細_直工_内訳表_左大_N階層_端数処理 <> activeRow.T031_I016_明細_直工_内訳表_左大_N階層_端数処理 Then active_DatasetRow_T131.I016_明細_直工_内訳表_左大_N階層_端数処理 = activeRow.T031_I016_明細_直工_内訳表_左大_N階層_端数処理
        Else
            active_DatasetRow_T131.SetI016_明細_直工_内訳表_左大_N階層_端数処理Null()
        End If

        ' The title-level columns I061 and I062 carry only 端数処理. Unlike the detail columns above,
        ' neither has a matching 丸め桁 column in this method.
        If activeRow.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null = True OrElse active_DatasetRow_T131.I061_表題_直工_内訳表_含右大_N階層_端数処理 <> activeRow.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理 Then active_DatasetRow_T131.I061_表題_直工_内訳表_含右大_N階層_端数処理 = activeRow.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理
        Else
            active_DatasetRow_T131.SetI061_表題_直工_内訳表_含右大_N階層_端数処理Null()
        End If

        If activeRow.T031_I062_表題_直工_内訳表_左大_N階層_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI062_表題_直工_内訳表_左大_N階層_端数処理Null = True OrElse active_DatasetRow_T131.I062_表題_直工_内訳表_左大_N階層_端数処理 <> activeRow.T031_I062_表題_直工_内訳表_左大_N階層_端数処理 Then active_DatasetRow_T131.I062_表題_直工_内訳表_左大_N階層_端数処理 = activeRow.T031_I062_表題_直工_内訳表_左大_N階層_端数処理
        Else
            active_DatasetRow_T131.SetI062_表題_直工_内訳表_左大_N階層_端数処理Null()
        End If

        ' The L011 group matches the L010 group position by position: L011 with L010, I012 with
        ' I010, I013 with I011, I017 with I015, I018 with I016, I063 with I061 and I064 with I062.
        ' The two groups are written by separate blocks and share no target column, so changing
        ' one leaves the other as it is.
        If activeRow.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数.HasValue = True Then
            If active_DatasetRow_T131.IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null = True OrElse active_DatasetRow_T131.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 <> activeRow.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 Then active_DatasetRow_T131.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = activeRow.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数
        Else
            active_DatasetRow_T131.SetL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null()
        End If

        If activeRow.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁.HasValue = True Then
            If active_DatasetRow_T131.IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null = True OrElse active_DatasetRow_T131.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 <> activeRow.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 Then active_DatasetRow_T131.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = activeRow.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁
        Else
            active_DatasetRow_T131.SetI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null()
        End If

        If activeRow.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null = True OrElse active_DatasetRow_T131.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 <> activeRow.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 Then active_DatasetRow_T131.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = activeRow.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理
        Else
            active_DatasetRow_T131.SetI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null()
        End If

        ' I017 follows I013, not I014. No I014 column is handled in this method, and the direct
        ' group has the same gap between I011 and I015.
        If activeRow.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁.HasValue = True Then
            If active_DatasetRow_T131.IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null = True OrElse active_DatasetRow_T131.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 <> activeRow.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 Then active_DatasetRow_T131.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = activeRow.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁
        Else
            active_DatasetRow_T131.SetI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null()
        End If

        If activeRow.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null = True OrElse active_DatasetRow_T131.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 <> activeRow.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 Then active_DatasetRow_T131.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = activeRow.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理
        Else
            active_DatasetRow_T131.SetI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null()
        End If

        ' I063 and I064 drop 内訳表 from their names, while I061 and I062 keep it. Each block still
        ' reads and writes columns whose names after the T031_ prefix are identical.
        If activeRow.T031_I063_表題_共通仮設費_含右大_N階層_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI063_表題_共通仮設費_含右大_N階層_端数処理Null = True OrElse active_DatasetRow_T131.I063_表題_共通仮設費_含右大_N階層_端数処理 <> activeRow.T031_I063_表題_共通仮設費_含右大_N階層_端数処理 Then active_DatasetRow_T131.I063_表題_共通仮設費_含右大_N階層_端数処理 = activeRow.T031_I063_表題_共通仮設費_含右大_N階層_端数処理
        Else
            active_DatasetRow_T131.SetI063_表題_共通仮設費_含右大_N階層_端数処理Null()
        End If

        If activeRow.T031_I064_表題_共通仮設費_左大_N階層_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI064_表題_共通仮設費_左大_N階層_端数処理Null = True OrElse active_DatasetRow_T131.I064_表題_共通仮設費_左大_N階層_端数処理 <> activeRow.T031_I064_表題_共通仮設費_左大_N階層_端数処理 Then active_DatasetRow_T131.I064_表題_共通仮設費_左大_N階層_端数処理 = activeRow.T031_I064_表題_共通仮設費_左大_N階層_端数処理
        Else
            active_DatasetRow_T131.SetI064_表題_共通仮設費_左大_N階層_端数処理Null()
        End If

        ' I030 to I033 form a four-column set: detail 丸め桁, detail 端数処理, title 端数処理 and title 有効桁数.
        ' The same four-slot layout repeats for I020 to I023 and for I040 to I043 further down.
        If activeRow.T031_I030_明細_特別単価表_丸め桁.HasValue = True Then
            If active_DatasetRow_T131.IsI030_明細_特別単価表_丸め桁Null = True OrElse active_DatasetRow_T131.I030_明細_特別単価表_丸め桁 <> activeRow.T031_I030_明細_特別単価表_丸め桁 Then active_DatasetRow_T131.I030_明細_特別単価表_丸め桁 = activeRow.T031_I030_明細_特別単価表_丸め桁
        Else
            active_DatasetRow_T131.SetI030_明細_特別単価表_丸め桁Null()
        End If

        If activeRow.T031_I031_明細_特別単価表_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI031_明細_特別単価表_端数処理Null = True OrElse active_DatasetRow_T131.I031_明細_特別単価表_端数処理 <> activeRow.T031_I031_明細_特別単価表_端数処理 Then active_DatasetRow_T131.I031_明細_特別単価表_端数処理 = activeRow.T031_I031_明細_特別単価表_端数処理
        Else
            active_DatasetRow_T131.SetI031_明細_特別単価表_端数処理Null()
        End If

        If activeRow.T031_I032_表題_特別単価表_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI032_表題_特別単価表_端数処理Null = True OrElse active_DatasetRow_T131.I032_表題_特別単価表_端数処理 <> activeRow.T031_I032_表題_特別単価表_端数処理 Then active_DatasetRow_T131.I032_表題_特別単価表_端数処理 = activeRow.T031_I032_表題_特別単価表_端数処理
        Else
            active_DatasetRow_T131.SetI032_表題_特別単価表_端数処理Null()
        End If

        ' 有効桁数 appears only on the title columns I033, I023 and I043. The detail columns in each
        ' set carry 丸め桁 instead, so a set holds one of each and never both for the same level.
        If activeRow.T031_I033_表題_特別単価表_有効桁数.HasValue = True Then
            If active_DatasetRow_T131.IsI033_表題_特別単価表_有効桁数Null = True OrElse active_DatasetRow_T131.I033_表題_特別単価表_有効桁数 <> activeRow.T031_I033_表題_特別単価表_有効桁数 Then active_DatasetRow_T131.I033_表題_特別単価表_有効桁数 = activeRow.T031_I033_表題_特別単価表_有効桁数
        Else
            active_DatasetRow_T131.SetI033_表題_特別単価表_有効桁数Null()
        End If


        ' I070 to I078 pair up in order with the string columns A020 to A028 copied after them:
        ' I070 with A020, I071 with A021, and so on up to I078 with A028. The string side numbers
        ' them 1 to 9. Each pair is copied independently, so one half can be DBNull while the
        ' other holds a value.
        If activeRow.T031_I070_単価表_明細数量端数処理強制_単価表.HasValue = True Then
            If active_DatasetRow_T131.IsI070_単価表_明細数量端数処理強制_単価表Null = True OrElse active_DatasetRow_T131.I070_単価表_明細数量端数処理強制_単価表 <> activeRow.T031_I070_単価表_明細数量端数処理強制_単価表 Then active_DatasetRow_T131.I070_単価表_明細数量端数処理強制_単価表 = activeRow.T031_I070_単価表_明細数量端数処理強制_単価表
        Else
            active_DatasetRow_T131.SetI070_単価表_明細数量端数処理強制_単価表Null()
        End If

        If activeRow.T031_I071_単価表_明細数量端数処理強制_機械運転.HasValue = True Then
            If active_DatasetRow_T131.IsI071_単価表_明細数量端数処理強制_機械運転Null = True OrElse active_DatasetRow_T131.I071_単価表_明細数量端数処理強制_機械運転 <> activeRow.T031_I071_単価表_明細数量端数処理強制_機械運転 Then active_DatasetRow_T131.I071_単価表_明細数量端数処理強制_機械運転 = activeRow.T031_I071_単価表_明細数量端数処理強制_機械運転
        Else
            active_DatasetRow_T131.SetI071_単価表_明細数量端数処理強制_機械運転Null()
        End If

        If activeRow.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費.HasValue = True Then
            If active_DatasetRow_T131.IsI072_単価表_明細数量端数処理強制_基礎単価_材料費Null = True OrElse active_DatasetRow_T131.I072_単価表_明細数量端数処理強制_基礎単価_材料費 <> activeRow.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費 Then active_DatasetRow_T131.I072_単価表_明細数量端数処理強制_基礎単価_材料費 = activeRow.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費
        Else
            active_DatasetRow_T131.SetI072_単価表_明細数量端数処理強制_基礎単価_材料費Null()
        End If

        ' I073's name ends in 労務費, while its string partner A023 ends in 労務. Each block still uses
        ' a single name for its own source and target.
        If activeRow.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費.HasValue = True Then
            If active_DatasetRow_T131.IsI073_単価表_明細数量端数処理強制_基礎単価_労務費Null = True OrElse active_DatasetRow_T131.I073_単価表_明細数量端数処理強制_基礎単価_労務費 <> activeRow.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費 Then active_DatasetRow_T131.I073_単価表_明細数量端数処理強制_基礎単価_労務費 = activeRow.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費
        Else
            active_DatasetRow_T131.SetI073_単価表_明細数量端数処理強制_基礎単価_労務費Null()
        End If

        If activeRow.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費.HasValue = True Then
            If active_DatasetRow_T131.IsI074_単価表_明細数量端数処理強制_基礎単価_経費Null = True OrElse active_DatasetRow_T131.I074_単価表_明細数量端数処理強制_基礎単価_経費 <> activeRow.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費 Then active_DatasetRow_T131.I074_単価表_明細数量端数処理強制_基礎単価_経費 = activeRow.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費
        Else
            active_DatasetRow_T131.SetI074_単価表_明細数量端数処理強制_基礎単価_経費Null()
        End If

        ' I075 and I078 both end in 損料単価. I075 sits under 基礎単価 and I078 does not, so they are
        ' distinct columns written by distinct blocks.
        If activeRow.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価.HasValue = True Then
            If active_DatasetRow_T131.IsI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null = True OrElse active_DatasetRow_T131.I075_単価表_明細数量端数処理強制_基礎単価_損料単価 <> activeRow.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価 Then active_DatasetRow_T131.I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = activeRow.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価
        Else
            active_DatasetRow_T131.SetI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null()
        End If

        If activeRow.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価.HasValue = True Then
            If active_DatasetRow_T131.IsI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null = True OrElse active_DatasetRow_T131.I076_単価表_明細数量端数処理強制_基礎単価_市場単価 <> activeRow.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価 Then active_DatasetRow_T131.I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = activeRow.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価
        Else
            active_DatasetRow_T131.SetI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null()
        End If

        If activeRow.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価.HasValue = True Then
            If active_DatasetRow_T131.IsI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null = True OrElse active_DatasetRow_T131.I077_単価表_明細数量端数処理強制_基礎単価_実行単価 <> activeRow.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価 Then active_DatasetRow_T131.I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = activeRow.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価
        Else
            active_DatasetRow_T131.SetI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null()
        End If

        If activeRow.T031_I078_単価表_明細数量端数処理強制_損料単価.HasValue = True Then
            If active_DatasetRow_T131.IsI078_単価表_明細数量端数処理強制_損料単価Null = True OrElse active_DatasetRow_T131.I078_単価表_明細数量端数処理強制_損料単価 <> activeRow.T031_I078_単価表_明細数量端数処理強制_損料単価 Then active_DatasetRow_T131.I078_単価表_明細数量端数処理強制_損料単価 = activeRow.T031_I078_単価表_明細数量端数処理強制_損料単価
        Else
            ' This is the last nullable block before the string run. From here through A028, an
            ' empty source no longer produces DBNull.
            active_DatasetRow_T131.SetI078_単価表_明細数量端数処理強制_損料単価Null()
        End If

        ' This is the first string block. The test is IsNot Nothing, so an empty string counts
        ' as a value and is copied. A DBNull target becomes "", while a target already holding
        ' "" is left unwritten. The same pattern is used for every A- and M-prefixed column in
        ' this method.
        If activeRow.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 IsNot Nothing Then
            ' The rule from the first block applies here as well: the Null test must come
            ' before the getter in OrElse, because reading a DBNull string column through the
            ' typed getter throws.
            If active_DatasetRow_T131.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null = True OrElse active_DatasetRow_T131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 <> activeRow.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 Then active_DatasetRow_T131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = activeRow.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
        Else
            ' An empty source clears a string target to "" rather than to DBNull, unlike the
            ' nullable blocks, which call SetNull. A target that is already DBNull stays
            ' DBNull, and one that already holds "" is not written again. After this block the
            ' column therefore holds either DBNull or "", and code that reads it has to treat
            ' both as no value. For example, source Nothing with target "X" gives ""; source
            ' Nothing with target DBNull leaves DBNull.
            If active_DatasetRow_T131.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null = False AndAlso active_DatasetRow_T131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 <> "" Then active_DatasetRow_T131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = ""
        End If

        ' The A021 comparison is on exact text. A source of "03" against a target of "3" counts as
        ' different and is written, because nothing here parses the text as a number.
        If activeRow.T031_A021_単価表_明細数量端数処理2_機械運転 IsNot Nothing Then
            ' The <> here is Visual Basic string comparison, which follows the Option Compare
            ' setting in force. Under Option Compare Text, a source that differs from the target
            ' only in letter case compares equal and is not copied. Under Binary comparison it is
            ' copied.
            If active_DatasetRow_T131.IsA021_単価表_明細数量端数処理2_機械運転Null = True OrElse active_DatasetRow_T131.A021_単価表_明細数量端数処理2_機械運転 <> activeRow.T031_A021_単価表_明細数量端数処理2_機械運転 Then active_DatasetRow_T131.A021_単価表_明細数量端数処理2_機械運転 = activeRow.T031_A021_単価表_明細数量端数処理2_機械運転
        Else
            ' The IsNull = False test must stay on the left of AndAlso. When the column is DBNull,
            ' the getter is then never called and the column is left alone, which avoids the
            ' exception the typed getter raises on DBNull.
            If active_DatasetRow_T131.IsA021_単価表_明細数量端数処理2_機械運転Null = False AndAlso active_DatasetRow_T131.A021_単価表_明細数量端数処理2_機械運転 <> "" Then active_DatasetRow_T131.A021_単価表_明細数量端数処理2_機械運転 = ""
        End If

        If activeRow.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 IsNot Nothing Then
            If active_DatasetRow_T131.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null = True OrElse active_DatasetRow_T131.A022_単価表_明細数量端数処理3_基礎単価_材料費 <> activeRow.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 Then active_DatasetRow_T131.A022_単価表_明細数量端数処理3_基礎単価_材料費 = activeRow.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費
        Else
            If active_DatasetRow_T131.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null = False AndAlso active_DatasetRow_T131.A022_単価表_明細数量端数処理3_基礎単価_材料費 <> "" Then active_DatasetRow_T131.A022_単価表_明細数量端数処理3_基礎単価_材料費 = ""
        End If

        If activeRow.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 IsNot Nothing Then
            If active_DatasetRow_T131.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null = True OrElse active_DatasetRow_T131.A023_単価表_明細数量端数処理4_基礎単価_労務 <> activeRow.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 Then active_DatasetRow_T131.A023_単価表_明細数量端数処理4_基礎単価_労務 = activeRow.T031_A023_単価表_明細数量端数処理4_基礎単価_労務
        Else
            If active_DatasetRow_T131.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null = False AndAlso active_DatasetRow_T131.A023_単価表_明細数量端数処理4_基礎単価_労務 <> "" Then active_DatasetRow_T131.A023_単価表_明細数量端数処理4_基礎単価_労務 = ""
        End If

        If activeRow.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 IsNot Nothing Then
            If active_DatasetRow_T131.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null = True OrElse active_DatasetRow_T131.A024_単価表_明細数量端数処理5_基礎単価_経費 <> activeRow.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 Then active_DatasetRow_T131.A024_単価表_明細数量端数処理5_基礎単価_経費 = activeRow.T031_A024_単価表_明細数量端数処理5_基礎単価_経費
        Else
            If active_DatasetRow_T131.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null = False AndAlso active_DatasetRow_T131.A024_単価表_明細数量端数処理5_基礎単価_経費 <> "" Then active_DatasetRow_T131.A024_単価表_明細数量端数処理5_基礎単価_経費 = ""
        End If

        If activeRow.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 IsNot Nothing Then
            If active_DatasetRow_T131.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null = True OrElse active_DatasetRow_T131.A025_単価表_明細数量端数処理6_基礎単価_損料単価 <> activeRow.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 Then active_DatasetRow_T131.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = activeRow.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価
        Else
            ' The A028 clearing branch writes "" only when the target holds non-empty text.
            ' Repeated calls with an empty source therefore raise no column events for these
            ' string columns, unlike the unconditional SetNull calls in the nullable blocks.
            If active_DatasetRow_T131.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null = False AndAlso active_DatasetRow_T131.A025_単価表_明細数量端数処理6_基礎単価_損料単価 <> "" Then active_DatasetRow_T131.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = ""
        End If

        If activeRow.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 IsNot Nothing Then
            If active_DatasetRow_T131.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null = True OrElse active_DatasetRow_T131.A026_単価表_明細数量端数処理7_基礎単価_市場単価 <> activeRow.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 Then active_DatasetRow_T131.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = activeRow.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価
        Else
            If active_DatasetRow_T131.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null = False AndAlso active_DatasetRow_T131.A026_単価表_明細数量端数処理7_基礎単価_市場単価 <> "" Then active_DatasetRow_T131.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = ""
        End If

        If activeRow.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 IsNot Nothing Then
            If active_DatasetRow_T131.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null = True OrElse active_DatasetRow_T131.A027_単価表_明細数量端数処理8_基礎単価_実行単価 <> activeRow.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 Then active_DatasetRow_T131.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = activeRow.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価
        Else
            If active_DatasetRow_T131.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null = False AndAlso active_DatasetRow_T131.A027_単価表_明細数量端数処理8_基礎単価_実行単価 <> "" Then active_DatasetRow_T131.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = ""
        End If

        If activeRow.T031_A028_単価表_明細数量端数処理9_損料単価 IsNot Nothing Then
            If active_DatasetRow_T131.IsA028_単価表_明細数量端数処理9_損料単価Null = True OrElse active_DatasetRow_T131.A028_単価表_明細数量端数処理9_損料単価 <> activeRow.T031_A028_単価表_明細数量端数処理9_損料単価 Then active_DatasetRow_T131.A028_単価表_明細数量端数処理9_損料単価 = activeRow.T031_A028_単価表_明細数量端数処理9_損料単価
        Else
            If active_DatasetRow_T131.IsA028_単価表_明細数量端数処理9_損料単価Null = False AndAlso active_DatasetRow_T131.A028_単価表_明細数量端数処理9_損料単価 <> "" Then active_DatasetRow_T131.A028_単価表_明細数量端数処理9_損料単価 = ""
        End If

        ' I020 to I023 repeat the I030 to I033 layout for 標準単価表. The two sets are separate
        ' columns, and nothing here copies one set into the other.
        If activeRow.T031_I020_明細_標準単価表_丸め桁.HasValue = True Then
            If active_DatasetRow_T131.IsI020_明細_標準単価表_丸め桁Null = True OrElse active_DatasetRow_T131.I020_明細_標準単価表_丸め桁 <> activeRow.T031_I020_明細_標準単価表_丸め桁 Then active_DatasetRow_T131.I020_明細_標準単価表_丸め桁 = activeRow.T031_I020_明細_標準単価表_丸め桁
        Else
            active_DatasetRow_T131.SetI020_明細_標準単価表_丸め桁Null()
        End If

        If activeRow.T031_I021_明細_標準単価表_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI021_明細_標準単価表_端数処理Null = True OrElse active_DatasetRow_T131.I021_明細_標準単価表_端数処理 <> activeRow.T031_I021_明細_標準単価表_端数処理 Then active_DatasetRow_T131.I021_明細_標準単価表_端数処理 = activeRow.T031_I021_明細_標準単価表_端数処理
        Else
            active_DatasetRow_T131.SetI021_明細_標準単価表_端数処理Null()
        End If

        If activeRow.T031_I022_表題_標準単価表_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI022_表題_標準単価表_端数処理Null = True OrElse active_DatasetRow_T131.I022_表題_標準単価表_端数処理 <> activeRow.T031_I022_表題_標準単価表_端数処理 Then active_DatasetRow_T131.I022_表題_標準単価表_端数処理 = activeRow.T031_I022_表題_標準単価表_端数処理
        Else
            active_DatasetRow_T131.SetI022_表題_標準単価表_端数処理Null()
        End If

        ' I023 is the standard-table 有効桁数. Its value reaches the target unchanged, with no range
        ' check on the number of digits and no link to the 丸め桁 value in I020.
        If activeRow.T031_I023_表題_標準単価表_有効桁数.HasValue = True Then
            If active_DatasetRow_T131.IsI023_表題_標準単価表_有効桁数Null = True OrElse active_DatasetRow_T131.I023_表題_標準単価表_有効桁数 <> activeRow.T031_I023_表題_標準単価表_有効桁数 Then active_DatasetRow_T131.I023_表題_標準単価表_有効桁数 = activeRow.T031_I023_表題_標準単価表_有効桁数
        Else
            active_DatasetRow_T131.SetI023_表題_標準単価表_有効桁数Null()
        End If


        ' I040 to I043 are the machine-operation version of the same four-slot layout: detail 丸め桁,
        ' detail 端数処理, title 端数処理 and title 有効桁数.
        If activeRow.T031_I040_明細_機械運転_丸め桁.HasValue = True Then
            If active_DatasetRow_T131.IsI040_明細_機械運転_丸め桁Null = True OrElse active_DatasetRow_T131.I040_明細_機械運転_丸め桁 <> activeRow.T031_I040_明細_機械運転_丸め桁 Then active_DatasetRow_T131.I040_明細_機械運転_丸め桁 = activeRow.T031_I040_明細_機械運転_丸め桁
        Else
            active_DatasetRow_T131.SetI040_明細_機械運転_丸め桁Null()
        End If

        If activeRow.T031_I041_明細_機械運転_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI041_明細_機械運転_端数処理Null = True OrElse active_DatasetRow_T131.I041_明細_機械運転_端数処理 <> activeRow.T031_I041_明細_機械運転_端数処理 Then active_DatasetRow_T131.I041_明細_機械運転_端数処理 = activeRow.T031_I041_明細_機械運転_端数処理
        Else
            active_DatasetRow_T131.SetI041_明細_機械運転_端数処理Null()
        End If

        If activeRow.T031_I042_表題_機械運転_端数処理.HasValue = True Then
            If active_DatasetRow_T131.IsI042_表題_機械運転_端数処理Null = True OrElse active_DatasetRow_T131.I042_表題_機械運転_端数処理 <> activeRow.T031_I042_表題_機械運転_端数処理 Then active_DatasetRow_T131.I042_表題_機械運転_端数処理 = activeRow.T031_I042_表題_機械運転_端数処理
        Else
            active_DatasetRow_T131.SetI042_表題_機械運転_端数処理Null()
        End If

        If activeRow.T031_I043_表題_機械運転_有効桁数.HasValue = True Then
            If active_DatasetRow_T131.IsI043_表題_機械運転_有効桁数Null = True OrElse active_DatasetRow_T131.I043_表題_機械運転_有効桁数 <> activeRow.T031_I043_表題_機械運転_有効桁数 Then active_DatasetRow_T131.I043_表題_機械運転_有効桁数 = activeRow.T031_I043_表題_機械運転_有効桁数
        Else
            active_DatasetRow_T131.SetI043_表題_機械運転_有効桁数Null()
        End If


        ' Each machine-operation string below keeps an existing DBNull when the source is
        ' Nothing. Only a non-empty target is rewritten to "".
        If activeRow.T031_A030_機械運転_明細数量端数処理1_損料 IsNot Nothing Then
            ' A030 to A034 line up by suffix with I080 to I084 further down: 損料, 燃料, 損耗費, 賃料 and
            ' 労務費, in the same order. The whole A030 run separates the string half of each pair
            ' from its nullable half, so an event handler sees the string half updated first.
            If active_DatasetRow_T131.IsA030_機械運転_明細数量端数処理1_損料Null = True OrElse active_DatasetRow_T131.A030_機械運転_明細数量端数処理1_損料 <> activeRow.T031_A030_機械運転_明細数量端数処理1_損料 Then active_DatasetRow_T131.A030_機械運転_明細数量端数処理1_損料 = activeRow.T031_A030_機械運転_明細数量端数処理1_損料
        Else
            If active_DatasetRow_T131.IsA030_機械運転_明細数量端数処理1_損料Null = False AndAlso active_DatasetRow_T131.A030_機械運転_明細数量端数処理1_損料 <> "" Then active_DatasetRow_T131.A030_機械運転_明細数量端数処理1_損料 = ""
        End If


        If activeRow.T031_A031_機械運転_明細数量端数処理2_燃料 IsNot Nothing Then
            If active_DatasetRow_T131.IsA031_機械運転_明細数量端数処理2_燃料Null = True OrElse active_DatasetRow_T131.A031_機械運転_明細数量端数処理2_燃料 <> activeRow.T031_A031_機械運転_明細数量端数処理2_燃料 Then active_DatasetRow_T131.A031_機械運転_明細数量端数処理2_燃料 = activeRow.T031_A031_機械運転_明細数量端数処理2_燃料
        Else
            If active_DatasetRow_T131.IsA031_機械運転_明細数量端数処理2_燃料Null = False AndAlso active_DatasetRow_T131.A031_機械運転_明細数量端数処理2_燃料 <> "" Then active_DatasetRow_T131.A031_機械運転_明細数量端数処理2_燃料 = ""
        End If


        If activeRow.T031_A032_機械運転_明細数量端数処理3_損耗費 IsNot Nothing Then
            If active_DatasetRow_T131.IsA032_機械運転_明細数量端数処理3_損耗費Null = True OrElse active_DatasetRow_T131.A032_機械運転_明細数量端数処理3_損耗費 <> activeRow.T031_A032_機械運転_明細数量端数処理3_損耗費 Then active_DatasetRow_T131.A032_機械運転_明細数量端数処理3_損耗費 = activeRow.T031_A032_機械運転_明細数量端数処理3_損耗費
        Else
            If active_DatasetRow_T131.IsA032_機械運転_明細数量端数処理3_損耗費Null = False AndAlso active_DatasetRow_T131.A032_機械運転_明細数量端数処理3_損耗費 <> "" Then active_DatasetRow_T131.A032_機械運転_明細数量端数処理3_損耗費 = ""
        End If

        If activeRow.T031_A033_機械運転_明細数量端数処理4_賃料 IsNot Nothing Then
            If active_DatasetRow_T131.IsA033_機械運転_明細数量端数処理4_賃料Null = True OrElse active_DatasetRow_T131.A033_機械運転_明細数量端数処理4_賃料 <> activeRow.T031_A033_機械運転_明細数量端数処理4_賃料 Then active_DatasetRow_T131.A033_機械運転_明細数量端数処理4_賃料 = activeRow.T031_A033_機械運転_明細数量端数処理4_賃料
        Else
            ' These strings are copied without trimming. A source of " " (one space) is a value,
            ' not an empty one, and is written whenever the target differs from it.
            If active_DatasetRow_T131.IsA033_機械運転_明細数量端数処理4_賃料Null = False AndAlso active_DatasetRow_T131.A033_機械運転_明細数量端数処理4_賃料 <> "" Then active_DatasetRow_T131.A033_機械運転_明細数量端数処理4_賃料 = ""
        End If


        If activeRow.T031_A034_機械運転_明細数量端数処理5_労務費 IsNot Nothing Then
            If active_DatasetRow_T131.IsA034_機械運転_明細数量端数処理5_労務費Null = True OrElse active_DatasetRow_T131.A034_機械運転_明細数量端数処理5_労務費 <> activeRow.T031_A034_機械運転_明細数量端数処理5_労務費 Then active_DatasetRow_T131.A034_機械運転_明細数量端数処理5_労務費 = activeRow.T031_A034_機械運転_明細数量端数処理5_労務費
        Else
            If active_DatasetRow_T131.IsA034_機械運転_明細数量端数処理5_労務費Null = False AndAlso active_DatasetRow_T131.A034_機械運転_明細数量端数処理5_労務費 <> "" Then active_DatasetRow_T131.A034_機械運転_明細数量端数処理5_労務費 = ""
        End If



        ' These nullable columns follow the first block's rule. Equal values are skipped, and
        ' an empty source always calls SetNull.
        If activeRow.T031_I080_機械運転_明細数量端数処理強制_損料.HasValue = True Then
            ' I080's string partner is A030. This half clears to DBNull while A030 clears to "".
            ' With both sources empty, the pair ends as DBNull and "", or as DBNull twice if A030
            ' was already DBNull.
            If active_DatasetRow_T131.IsI080_機械運転_明細数量端数処理強制_損料Null = True OrElse active_DatasetRow_T131.I080_機械運転_明細数量端数処理強制_損料 <> activeRow.T031_I080_機械運転_明細数量端数処理強制_損料 Then active_DatasetRow_T131.I080_機械運転_明細数量端数処理強制_損料 = activeRow.T031_I080_機械運転_明細数量端数処理強制_損料
        Else
            active_DatasetRow_T131.SetI080_機械運転_明細数量端数処理強制_損料Null()
        End If

        If activeRow.T031_I081_機械運転_明細数量端数処理強制_燃料.HasValue = True Then
            If active_DatasetRow_T131.IsI081_機械運転_明細数量端数処理強制_燃料Null = True OrElse active_DatasetRow_T131.I081_機械運転_明細数量端数処理強制_燃料 <> activeRow.T031_I081_機械運転_明細数量端数処理強制_燃料 Then active_DatasetRow_T131.I081_機械運転_明細数量端数処理強制_燃料 = activeRow.T031_I081_機械運転_明細数量端数処理強制_燃料
        Else
            active_DatasetRow_T131.SetI081_機械運転_明細数量端数処理強制_燃料Null()
        End If

        If activeRow.T031_I082_機械運転_明細数量端数処理強制_損耗費.HasValue = True Then
            If active_DatasetRow_T131.IsI082_機械運転_明細数量端数処理強制_損耗費Null = True OrElse active_DatasetRow_T131.I082_機械運転_明細数量端数処理強制_損耗費 <> activeRow.T031_I082_機械運転_明細数量端数処理強制_損耗費 Then active_DatasetRow_T131.I082_機械運転_明細数量端数処理強制_損耗費 = activeRow.T031_I082_機械運転_明細数量端数処理強制_損耗費
        Else
            active_DatasetRow_T131.SetI082_機械運転_明細数量端数処理強制_損耗費Null()
        End If

        If activeRow.T031_I083_機械運転_明細数量端数処理強制_賃料.HasValue = True Then
            If active_DatasetRow_T131.IsI083_機械運転_明細数量端数処理強制_賃料Null = True OrElse active_DatasetRow_T131.I083_機械運転_明細数量端数処理強制_賃料 <> activeRow.T031_I083_機械運転_明細数量端数処理強制_賃料 Then active_DatasetRow_T131.I083_機械運転_明細数量端数処理強制_賃料 = activeRow.T031_I083_機械運転_明細数量端数処理強制_賃料
        Else
            active_DatasetRow_T131.SetI083_機械運転_明細数量端数処理強制_賃料Null()
        End If

        If activeRow.T031_I084_機械運転_明細数量端数処理強制_労務費.HasValue = True Then
            If active_DatasetRow_T131.IsI084_機械運転_明細数量端数処理強制_労務費Null = True OrElse active_DatasetRow_T131.I084_機械運転_明細数量端数処理強制_労務費 <> activeRow.T031_I084_機械運転_明細数量端数処理強制_労務費 Then active_DatasetRow_T131.I084_機械運転_明細数量端数処理強制_労務費 = activeRow.T031_I084_機械運転_明細数量端数処理強制_労務費
        Else
            active_DatasetRow_T131.SetI084_機械運転_明細数量端数処理強制_労務費Null()
        End If

        ' I085's source has no 強制 in its name and no string partner among the A-prefixed columns.
        ' This one nullable block alone copies it.
        If activeRow.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に.HasValue = True Then
            ' The source and target names differ here: T031_I085_諸雑費端数処理_合計金額1円の桁を0円に is
            ' stored in I085_I_予備2. This line is the only place that pairs them, so renaming
            ' or searching for either column will not lead to the other. No other block writes
            ' I085_I_予備2.
            If active_DatasetRow_T131.IsI085_I_予備2Null = True OrElse active_DatasetRow_T131.I085_I_予備2 <> activeRow.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に Then active_DatasetRow_T131.I085_I_予備2 = activeRow.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に
        Else
            ' A source with no value makes I085_I_予備2 DBNull even when I056, which is written
            ' later to I056_I_予備2, holds a value. The two targets never affect each other.
            active_DatasetRow_T131.SetI085_I_予備2Null()
        End If

        ' The M-prefixed columns from here on use the string pattern. If a column is changed
        ' between a nullable value and a string, three things must change together: the source
        ' test (HasValue or IsNot Nothing), the comparison, and the clearing branch (SetNull
        ' or "").
        If activeRow.T031_M010_基礎単価_賃料地域補正 IsNot Nothing Then
            ' M010 to M014 are handled with the string pattern, and the code never parses them.
            ' Whatever text the source holds, including text that is not a number, is copied as it
            ' stands.
            If active_DatasetRow_T131.IsM010_基礎単価_賃料地域補正Null = True OrElse active_DatasetRow_T131.M010_基礎単価_賃料地域補正 <> activeRow.T031_M010_基礎単価_賃料地域補正 Then active_DatasetRow_T131.M010_基礎単価_賃料地域補正 = activeRow.T031_M010_基礎単価_賃料地域補正
        Else
            If active_DatasetRow_T131.IsM010_基礎単価_賃料地域補正Null = False AndAlso active_DatasetRow_T131.M010_基礎単価_賃料地域補正 <> "" Then active_DatasetRow_T131.M010_基礎単価_賃料地域補正 = ""
        End If

        If activeRow.T031_M011_基礎単価_亜熱帯補正 IsNot Nothing Then
            If active_DatasetRow_T131.IsM011_基礎単価_亜熱帯補正Null = True OrElse active_DatasetRow_T131.M011_基礎単価_亜熱帯補正 <> activeRow.T031_M011_基礎単価_亜熱帯補正 Then active_DatasetRow_T131.M011_基礎単価_亜熱帯補正 = activeRow.T031_M011_基礎単価_亜熱帯補正
        Else
            If active_DatasetRow_T131.IsM011_基礎単価_亜熱帯補正Null = False AndAlso active_DatasetRow_T131.M011_基礎単価_亜熱帯補正 <> "" Then active_DatasetRow_T131.M011_基礎単価_亜熱帯補正 = ""
        End If

        If activeRow.T031_M012_基礎単価_冬期補正 IsNot Nothing Then
            If active_DatasetRow_T131.IsM012_基礎単価_冬期補正Null = True OrElse active_DatasetRow_T131.M012_基礎単価_冬期補正 <> activeRow.T031_M012_基礎単価_冬期補正 Then active_DatasetRow_T131.M012_基礎単価_冬期補正 = activeRow.T031_M012_基礎単価_冬期補正
        Else
            ' Once the target has held text, a reader of M012 cannot tell an explicitly empty
            ' source from a missing one. Both a source of "" and a source of Nothing leave the
            ' column as "".
            If active_DatasetRow_T131.IsM012_基礎単価_冬期補正Null = False AndAlso active_DatasetRow_T131.M012_基礎単価_冬期補正 <> "" Then active_DatasetRow_T131.M012_基礎単価_冬期補正 = ""
        End If

        If activeRow.T031_M013_基礎単価_通勤補正 IsNot Nothing Then
            If active_DatasetRow_T131.IsM013_基礎単価_通勤補正Null = True OrElse active_DatasetRow_T131.M013_基礎単価_通勤補正 <> activeRow.T031_M013_基礎単価_通勤補正 Then active_DatasetRow_T131.M013_基礎単価_通勤補正 = activeRow.T031_M013_基礎単価_通勤補正
        Else
            If active_DatasetRow_T131.IsM013_基礎単価_通勤補正Null = False AndAlso active_DatasetRow_T131.M013_基礎単価_通勤補正 <> "" Then active_DatasetRow_T131.M013_基礎単価_通勤補正 = ""
        End If

        If activeRow.T031_M014_基礎単価_機械賃貸長期割引 IsNot Nothing Then
            If active_DatasetRow_T131.IsM014_基礎単価_機械賃貸長期割引Null = True OrElse active_DatasetRow_T131.M014_基礎単価_機械賃貸長期割引 <> activeRow.T031_M014_基礎単価_機械賃貸長期割引 Then active_DatasetRow_T131.M014_基礎単価_機械賃貸長期割引 = activeRow.T031_M014_基礎単価_機械賃貸長期割引
        Else
            If active_DatasetRow_T131.IsM014_基礎単価_機械賃貸長期割引Null = False AndAlso active_DatasetRow_T131.M014_基礎単価_機械賃貸長期割引 <> "" Then active_DatasetRow_T131.M014_基礎単価_機械賃貸長期割引 = ""
        End If

        ' The I089 block sits between the M01x string group and I067, away from the other I08x
        ' columns. Its position affects only the order in which column events fire.
        If activeRow.T031_I089_I_予備1.HasValue = True Then
            ' T031_I089_I_予備1 is written to I089_I_予備6. The numbers after 予備 do not match, and
            ' this line alone defines the pairing.
            If active_DatasetRow_T131.IsI089_I_予備6Null = True OrElse active_DatasetRow_T131.I089_I_予備6 <> activeRow.T031_I089_I_予備1 Then active_DatasetRow_T131.I089_I_予備6 = activeRow.T031_I089_I_予備1
        Else
            ' This call clears I089_I_予備6, not any column named 予備1 on the master row. This method
            ' contains no SetI089_I_予備1Null.
            active_DatasetRow_T131.SetI089_I_予備6Null()
        End If

        ' I067 sits between the M01x and M02x string groups. Nothing in this method ties it to
        ' those neighbours beyond the order of the calls.
        If activeRow.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない.HasValue = True Then
            ' The value is copied as it stands. This method does no range check, so any
            ' integer the source holds reaches the master row.
            If active_DatasetRow_T131.IsI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull = True OrElse active_DatasetRow_T131.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない <> activeRow.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない Then active_DatasetRow_T131.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = activeRow.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない
        Else
            ' Because the copy is generic, I067 on the target can be DBNull even though its name
            ' lists only 0 and 1. Readers must handle that third state.
            active_DatasetRow_T131.SetI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull()
        End If


        ' M020 and M021 follow the string pattern of the M010 group, and M022 completes the set
        ' under a target with a different name.
        If activeRow.T031_M020_損料単価_風浪海域補正 IsNot Nothing Then
            If active_DatasetRow_T131.IsM020_損料単価_風浪海域補正Null = True OrElse active_DatasetRow_T131.M020_損料単価_風浪海域補正 <> activeRow.T031_M020_損料単価_風浪海域補正 Then active_DatasetRow_T131.M020_損料単価_風浪海域補正 = activeRow.T031_M020_損料単価_風浪海域補正
        Else
            If active_DatasetRow_T131.IsM020_損料単価_風浪海域補正Null = False AndAlso active_DatasetRow_T131.M020_損料単価_風浪海域補正 <> "" Then active_DatasetRow_T131.M020_損料単価_風浪海域補正 = ""
        End If

        If activeRow.T031_M021_損料単価_豪雪補正 IsNot Nothing Then
            If active_DatasetRow_T131.IsM021_損料単価_豪雪補正Null = True OrElse active_DatasetRow_T131.M021_損料単価_豪雪補正 <> activeRow.T031_M021_損料単価_豪雪補正 Then active_DatasetRow_T131.M021_損料単価_豪雪補正 = activeRow.T031_M021_損料単価_豪雪補正
        Else
            If active_DatasetRow_T131.IsM021_損料単価_豪雪補正Null = False AndAlso active_DatasetRow_T131.M021_損料単価_豪雪補正 <> "" Then active_DatasetRow_T131.M021_損料単価_豪雪補正 = ""
        End If

        ' M022 is the only column in the M02x group whose target name differs from its source.
        ' M020 and M021 keep matching names.
        If activeRow.T031_M022_損料単価_被災地補正 IsNot Nothing Then
            ' T031_M022_損料単価_被災地補正 is stored in M022_M_予備2. Because this is a string pair, an
            ' empty source clears the target to "", not DBNull.
            If active_DatasetRow_T131.IsM022_M_予備2Null = True OrElse active_DatasetRow_T131.M022_M_予備2 <> activeRow.T031_M022_損料単価_被災地補正 Then active_DatasetRow_T131.M022_M_予備2 = activeRow.T031_M022_損料単価_被災地補正
        Else
            If active_DatasetRow_T131.IsM022_M_予備2Null = False AndAlso active_DatasetRow_T131.M022_M_予備2 <> "" Then active_DatasetRow_T131.M022_M_予備2 = ""
        End If


        ' This group mixes both patterns. S020 through S022 are nullable and are cleared to
        ' DBNull, while M033 and A038 below are strings and are cleared to "". Code reading
        ' the group has to handle both kinds of empty value.
        If activeRow.T031_S020_労務補正_時間外.HasValue = True Then
            ' Worked trace for S020. A source of 2 with a DBNull target writes 2. A later call
            ' with a source of Nothing calls SetS020_労務補正_時間外Null, and the target goes back to
            ' DBNull, so the master can return to holding no value.
            If active_DatasetRow_T131.IsS020_労務補正_時間外Null = True OrElse active_DatasetRow_T131.S020_労務補正_時間外 <> activeRow.T031_S020_労務補正_時間外 Then active_DatasetRow_T131.S020_労務補正_時間外 = activeRow.T031_S020_労務補正_時間外
        Else
            active_DatasetRow_T131.SetS020_労務補正_時間外Null()
        End If

        'M_労務補正1
        If activeRow.T031_S021_労務補正_深夜.HasValue = True Then
            ' S021 sits under the same label as S020. The three S02x blocks are independent, so
            ' S021 can be DBNull while S020 and S022 hold values.
            If active_DatasetRow_T131.IsS021_労務補正_深夜Null = True OrElse active_DatasetRow_T131.S021_労務補正_深夜 <> activeRow.T031_S021_労務補正_深夜 Then active_DatasetRow_T131.S021_労務補正_深夜 = activeRow.T031_S021_労務補正_深夜
        Else
            active_DatasetRow_T131.SetS021_労務補正_深夜Null()
        End If

        'M_労務補正1
        If activeRow.T031_S022_労務補正_休日.HasValue = True Then
            If active_DatasetRow_T131.IsS022_労務補正_休日Null = True OrElse active_DatasetRow_T131.S022_労務補正_休日 <> activeRow.T031_S022_労務補正_休日 Then active_DatasetRow_T131.S022_労務補正_休日 = activeRow.T031_S022_労務補正_休日
        Else
            active_DatasetRow_T131.SetS022_労務補正_休日Null()
        End If

        'M_労務補正1
        If activeRow.T031_M033_労務費一括割増 IsNot Nothing Then
            ' M033 is the only string column under this label whose target name matches its
            ' source. A038 below does not.
            If active_DatasetRow_T131.IsM033_労務費一括割増Null = True OrElse active_DatasetRow_T131.M033_労務費一括割増 <> activeRow.T031_M033_労務費一括割増 Then active_DatasetRow_T131.M033_労務費一括割増 = activeRow.T031_M033_労務費一括割増
        Else
            If active_DatasetRow_T131.IsM033_労務費一括割増Null = False AndAlso active_DatasetRow_T131.M033_労務費一括割増 <> "" Then active_DatasetRow_T131.M033_労務費一括割増 = ""
        End If


        'M_労務補正1
        If activeRow.T031_A038_労務補正の端数処理 IsNot Nothing Then
            ' T031_A038_労務補正の端数処理 is stored in A038_A_予備5. The pairing exists only in this
            ' line.
            If active_DatasetRow_T131.IsA038_A_予備5Null = True OrElse active_DatasetRow_T131.A038_A_予備5 <> activeRow.T031_A038_労務補正の端数処理 Then active_DatasetRow_T131.A038_A_予備5 = activeRow.T031_A038_労務補正の端数処理
        Else
            ' Among the A03x columns, only A038 is written to a target named with 予備. A030 to A034
            ' above keep their own names on the master row.
            If active_DatasetRow_T131.IsA038_A_予備5Null = False AndAlso active_DatasetRow_T131.A038_A_予備5 <> "" Then active_DatasetRow_T131.A038_A_予備5 = ""
        End If



        'M_機械設定
        If activeRow.T031_M030_機械運転_港湾船舶供用ランク IsNot Nothing Then
            ' M030 is a string column, while I060 just below is nullable. The two neighbouring
            ' blocks therefore clear to different empty values.
            If active_DatasetRow_T131.IsM030_機械運転_港湾船舶供用ランクNull = True OrElse active_DatasetRow_T131.M030_機械運転_港湾船舶供用ランク <> activeRow.T031_M030_機械運転_港湾船舶供用ランク Then active_DatasetRow_T131.M030_機械運転_港湾船舶供用ランク = activeRow.T031_M030_機械運転_港湾船舶供用ランク
        Else
            ' Clearing M030 to "" does not touch I060. The next block decides I060 from its own
            ' source alone.
            If active_DatasetRow_T131.IsM030_機械運転_港湾船舶供用ランクNull = False AndAlso active_DatasetRow_T131.M030_機械運転_港湾船舶供用ランク <> "" Then active_DatasetRow_T131.M030_機械運転_港湾船舶供用ランク = ""
        End If

        If activeRow.T031_I060_単価表_歩掛_項目値.HasValue = True Then
            If active_DatasetRow_T131.IsI060_単価表_歩掛_項目値Null = True OrElse active_DatasetRow_T131.I060_単価表_歩掛_項目値 <> activeRow.T031_I060_単価表_歩掛_項目値 Then active_DatasetRow_T131.I060_単価表_歩掛_項目値 = activeRow.T031_I060_単価表_歩掛_項目値
        Else
            ' After this SetNull, I060 is DBNull while M030 may still hold text. Neither block
            ' checks the other, so any agreement between the two has to be ensured before this
            ' method is called.
            active_DatasetRow_T131.SetI060_単価表_歩掛_項目値Null()
        End If

        'M_県別仕様
        If activeRow.T031_A016_県別仕様区分_子設計書基本情報_事業名称 IsNot Nothing Then
            ' The source A016_県別仕様区分_子設計書基本情報_事業名称 is written to A016_予備_子設計書基本情報_事業名称. The
            ' names differ in their second part, so a search on one name will not find the
            ' other.
            If active_DatasetRow_T131.IsA016_予備_子設計書基本情報_事業名称Null = True OrElse active_DatasetRow_T131.A016_予備_子設計書基本情報_事業名称 <> activeRow.T031_A016_県別仕様区分_子設計書基本情報_事業名称 Then active_DatasetRow_T131.A016_予備_子設計書基本情報_事業名称 = activeRow.T031_A016_県別仕様区分_子設計書基本情報_事業名称
        Else
            ' A016, A018, A019 and the earlier A020 all carry 子設計書基本情報 in their names. All four
            ' are copied as plain strings, with no check on their content.
            If active_DatasetRow_T131.IsA016_予備_子設計書基本情報_事業名称Null = False AndAlso active_DatasetRow_T131.A016_予備_子設計書基本情報_事業名称 <> "" Then active_DatasetRow_T131.A016_予備_子設計書基本情報_事業名称 = ""
        End If


        'M_県別仕様
        If activeRow.T031_M900_M_予備8 IsNot Nothing Then
            ' T031_M900_M_予備8 is written to M900_M_予備9. The numbers differ, and this line
            ' alone defines the pairing.
            If active_DatasetRow_T131.IsM900_M_予備9Null = True OrElse active_DatasetRow_T131.M900_M_予備9 <> activeRow.T031_M900_M_予備8 Then active_DatasetRow_T131.M900_M_予備9 = activeRow.T031_M900_M_予備8
        Else
            ' M900 sits between A016 and A018 under the same label. Its place in the sequence
            ' affects only the order in which column events fire.
            If active_DatasetRow_T131.IsM900_M_予備9Null = False AndAlso active_DatasetRow_T131.M900_M_予備9 <> "" Then active_DatasetRow_T131.M900_M_予備9 = ""
        End If

        'M_県別仕様
        If activeRow.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 IsNot Nothing Then
            ' T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 is stored in A018_予備_子設計書基本情報_工事名称2. The
            ' names differ in their second part.
            If active_DatasetRow_T131.IsA018_予備_子設計書基本情報_工事名称2Null = True OrElse active_DatasetRow_T131.A018_予備_子設計書基本情報_工事名称2 <> activeRow.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 Then active_DatasetRow_T131.A018_予備_子設計書基本情報_工事名称2 = activeRow.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2
        Else
            If active_DatasetRow_T131.IsA018_予備_子設計書基本情報_工事名称2Null = False AndAlso active_DatasetRow_T131.A018_予備_子設計書基本情報_工事名称2 <> "" Then active_DatasetRow_T131.A018_予備_子設計書基本情報_工事名称2 = ""
        End If

        'M_県別仕様
        If activeRow.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 IsNot Nothing Then
            ' A019's source and target names are identical. In A016 and A018 just above, the
            ' target puts 予備 in place of the middle part of the source name.
            If active_DatasetRow_T131.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null = True OrElse active_DatasetRow_T131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 <> activeRow.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 Then active_DatasetRow_T131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = activeRow.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
        Else
            If active_DatasetRow_T131.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null = False AndAlso active_DatasetRow_T131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 <> "" Then active_DatasetRow_T131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = ""
        End If



        ' I066 and I056 are nullable and are cleared with SetNull, while M031 after them is a
        ' string column cleared to "".
        If activeRow.T031_I066_諸雑費端数処理.HasValue = True Then
            ' I066 and I085 both carry 諸雑費端数処理 in their source names. They are still separate
            ' source properties, copied into separate target columns by separate blocks.
            If active_DatasetRow_T131.IsI066_諸雑費端数処理Null = True OrElse active_DatasetRow_T131.I066_諸雑費端数処理 <> activeRow.T031_I066_諸雑費端数処理 Then active_DatasetRow_T131.I066_諸雑費端数処理 = activeRow.T031_I066_諸雑費端数処理
        Else
            active_DatasetRow_T131.SetI066_諸雑費端数処理Null()
        End If

        ' I056 is nullable like I066 before it, so an empty source leaves its target I056_I_予備2 as
        ' DBNull rather than "".
        If activeRow.T031_I056_マイナス金額端数処理.HasValue = True Then
            ' T031_I056_マイナス金額端数処理 is stored in I056_I_予備2. This is a different column from
            ' I085_I_予備2 above, despite the shared suffix.
            If active_DatasetRow_T131.IsI056_I_予備2Null = True OrElse active_DatasetRow_T131.I056_I_予備2 <> activeRow.T031_I056_マイナス金額端数処理 Then active_DatasetRow_T131.I056_I_予備2 = activeRow.T031_I056_マイナス金額端数処理
        Else
            active_DatasetRow_T131.SetI056_I_予備2Null()
        End If

        ' This is the last block. Unless an earlier block threw, once it finishes every target
        ' column named in this method reflects activeRow.
        If activeRow.T031_M031_端数処理_集計 IsNot Nothing Then
            ' T031_M031_端数処理_集計 is stored in M031_M_予備6. An empty source clears the target to
            ' "", not DBNull.
            If active_DatasetRow_T131.IsM031_M_予備6Null = True OrElse active_DatasetRow_T131.M031_M_予備6 <> activeRow.T031_M031_端数処理_集計 Then active_DatasetRow_T131.M031_M_予備6 = activeRow.T031_M031_端数処理_集計
        Else
            ' The method ends without calling AcceptChanges or EndEdit. The written values stay as
            ' pending changes on active_DatasetRow_T131 until other code commits or rejects them.
            If active_DatasetRow_T131.IsM031_M_予備6Null = False AndAlso active_DatasetRow_T131.M031_M_予備6 <> "" Then active_DatasetRow_T131.M031_M_予備6 = ""
        End If


    End Sub


End Class
