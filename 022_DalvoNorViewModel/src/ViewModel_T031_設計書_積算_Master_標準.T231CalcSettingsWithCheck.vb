Option Strict Off
Option Explicit On

Partial Public Class ViewModel_T031_設計書_積算_Master_標準
    Inherits ViewModel_T031_設計書_積算
    Implements System.ComponentModel.INotifyPropertyChanged

#Region "T231_計算設定データ"
    '############################################################################################################################################
    '２５　計算設定データ
    '############################################################################################################################################
    Protected Sub PropertyChange_T231_計算設定データWithCheck(activeRow As Model.Row_T031_設計書_積算)

        ' Copies each calculation setting of the estimate row into active_DatasetRow_U231, one
        ' block per column. Both rows must be non-null; touching either one when it is Nothing
        ' throws a NullReferenceException. Numeric settings all follow one pattern. A value
        ' present on activeRow is written only when the target column is DBNull or holds a
        ' different value. A missing value clears the column to DBNull. Equal values are never
        ' reassigned, so an unchanged setting causes no assignment and no column-change events
        ' on the typed row. No block reads a value that another block writes. Nothing wraps
        ' the blocks in BeginEdit/CancelEdit, so an exception from one assignment leaves every
        ' column above it already updated.
        If activeRow.T031_S010_率掛処理_Percent.HasValue Then
            ' The IsXNull test must stay on the left of OrElse. On a typed DataSet row,
            ' reading a column that holds DBNull throws StrongTypingException, and OrElse
            ' skips that read when the column is null. Swapping the operands would make the
            ' first copy into an empty settings row throw.
            If active_DatasetRow_U231.IsS010_率掛処理_PercentNull OrElse active_DatasetRow_U231.S010_率掛処理_Percent <> activeRow.T031_S010_率掛処理_Percent.Value Then active_DatasetRow_U231.S010_率掛処理_Percent = activeRow.T031_S010_率掛処理_Percent.Value
        Else
            ' SetXNull runs even when the column is already DBNull. Unlike the present-value
            ' branch, clearing does not check for a change first.
            active_DatasetRow_U231.SetS010_率掛処理_PercentNull()
        End If
        ' I052 sits among the S-prefixed settings but follows the same numeric rule. A source
        ' value of 0 counts as present, because HasValue is True, so 0 is written into a DBNull
        ' column instead of clearing it.
        If activeRow.T031_I052_率掛処理区分.HasValue Then
            ' Trace: source 2 with target DBNull makes the null test True, so 2 is stored. Called
            ' again with 2, the test is False and 2 <> 2 is False, so nothing is written. With
            ' source 5, 2 <> 5 is True and 5 replaces 2.
            If active_DatasetRow_U231.IsI052_率掛処理区分Null OrElse active_DatasetRow_U231.I052_率掛処理区分 <> activeRow.T031_I052_率掛処理区分.Value Then active_DatasetRow_U231.I052_率掛処理区分 = activeRow.T031_I052_率掛処理区分.Value
        Else
            ' Any earlier value in I052 is dropped here. The settings row keeps nothing from
            ' earlier copies, so an empty source after a filled one always ends with DBNull.
            active_DatasetRow_U231.SetI052_率掛処理区分Null()
        End If
        ' S030 to S035 are six independent settings and none reads another. Any of them can be
        ' present while its siblings are cleared, so the row may end with a mix of values and
        ' DBNull.
        If activeRow.T031_S030_率掛処理_材料.HasValue Then
            ' .Value is read only inside the HasValue branch, so it cannot throw
            ' InvalidOperationException here. Moving this read outside the If would throw for an
            ' empty source.
            If active_DatasetRow_U231.IsS030_率掛処理_材料Null OrElse active_DatasetRow_U231.S030_率掛処理_材料 <> activeRow.T031_S030_率掛処理_材料.Value Then active_DatasetRow_U231.S030_率掛処理_材料 = activeRow.T031_S030_率掛処理_材料.Value
        Else
            ' If the typed property is a value type, assigning Nothing to it stores that type's
            ' default, such as 0, not DBNull. The SetXNull helper is what stores DBNull.
            active_DatasetRow_U231.SetS030_率掛処理_材料Null()
        End If
        ' S031 follows the S030 rule. Source 10 against a target of 10 writes nothing, source 10
        ' against 12 stores 10, and an empty source clears S031 even if S030 above was just
        ' filled.
        If activeRow.T031_S031_率掛処理_労務費.HasValue Then
            If active_DatasetRow_U231.IsS031_率掛処理_労務費Null OrElse active_DatasetRow_U231.S031_率掛処理_労務費 <> activeRow.T031_S031_率掛処理_労務費.Value Then active_DatasetRow_U231.S031_率掛処理_労務費 = activeRow.T031_S031_率掛処理_労務費.Value
        Else
            active_DatasetRow_U231.SetS031_率掛処理_労務費Null()
        End If
        ' S032 does not depend on S031. A source with S031 set and S032 empty leaves S031 holding
        ' a value and S032 as DBNull.
        If activeRow.T031_S032_率掛処理_経費.HasValue Then
            If active_DatasetRow_U231.IsS032_率掛処理_経費Null OrElse active_DatasetRow_U231.S032_率掛処理_経費 <> activeRow.T031_S032_率掛処理_経費.Value Then active_DatasetRow_U231.S032_率掛処理_経費 = activeRow.T031_S032_率掛処理_経費.Value
        Else
            active_DatasetRow_U231.SetS032_率掛処理_経費Null()
        End If
        ' The test compares only the current source value with the current target. Earlier values,
        ' RowState and the row's original version are never consulted.
        If activeRow.T031_S033_率掛処理_損料.HasValue Then
            If active_DatasetRow_U231.IsS033_率掛処理_損料Null OrElse active_DatasetRow_U231.S033_率掛処理_損料 <> activeRow.T031_S033_率掛処理_損料.Value Then active_DatasetRow_U231.S033_率掛処理_損料 = activeRow.T031_S033_率掛処理_損料.Value
        Else
            active_DatasetRow_U231.SetS033_率掛処理_損料Null()
        End If
        ' S034 follows the same rule. When activeRow and the target already agree on every S03x
        ' column, this run makes no writes at all.
        If activeRow.T031_S034_率掛処理_市場単価.HasValue Then
            If active_DatasetRow_U231.IsS034_率掛処理_市場単価Null OrElse active_DatasetRow_U231.S034_率掛処理_市場単価 <> activeRow.T031_S034_率掛処理_市場単価.Value Then active_DatasetRow_U231.S034_率掛処理_市場単価 = activeRow.T031_S034_率掛処理_市場単価.Value
        Else
            active_DatasetRow_U231.SetS034_率掛処理_市場単価Null()
        End If
        If activeRow.T031_S035_率掛処理_実行単価.HasValue Then
            ' Trace for S035: source 0 with target DBNull stores 0. Source 0 again gives 0 <> 0 as
            ' False, so nothing is written. An empty source sets the column to DBNull.
            If active_DatasetRow_U231.IsS035_率掛処理_実行単価Null OrElse active_DatasetRow_U231.S035_率掛処理_実行単価 <> activeRow.T031_S035_率掛処理_実行単価.Value Then active_DatasetRow_U231.S035_率掛処理_実行単価 = activeRow.T031_S035_率掛処理_実行単価.Value
        Else
            active_DatasetRow_U231.SetS035_率掛処理_実行単価Null()
        End If
        ' Assigned through implicit conversion under Option Strict Off, unlike the L011 layer
        ' count, which converts explicitly.
        If activeRow.T031_L010_明細_直工_内訳表_含右大_N階層_階層数.HasValue Then
            ' Trace: source 4 with target DBNull stores 4, and a later source 4 against a stored 4
            ' writes nothing. Any implicit narrowing happens only at the assignment, after the
            ' comparison has already used the unconverted values.
            If active_DatasetRow_U231.IsL010_明細_直工_内訳表_含右大_N階層_階層数Null OrElse active_DatasetRow_U231.L010_明細_直工_内訳表_含右大_N階層_階層数 <> activeRow.T031_L010_明細_直工_内訳表_含右大_N階層_階層数.Value Then active_DatasetRow_U231.L010_明細_直工_内訳表_含右大_N階層_階層数 = activeRow.T031_L010_明細_直工_内訳表_含右大_N階層_階層数.Value
        Else
            ' Clearing L010 does not clear I010 or I011 below. Each of these columns is cleared
            ' only when its own source is empty.
            active_DatasetRow_U231.SetL010_明細_直工_内訳表_含右大_N階層_階層数Null()
        End If
        ' I010 and I011 are separate columns, and setting one never touches the other. The row can
        ' therefore end with I010 filled and I011 as DBNull.
        If activeRow.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁.HasValue Then
            If active_DatasetRow_U231.IsI010_明細_直工_内訳表_含右大_N階層_丸め桁Null OrElse active_DatasetRow_U231.I010_明細_直工_内訳表_含右大_N階層_丸め桁 <> activeRow.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁.Value Then active_DatasetRow_U231.I010_明細_直工_内訳表_含右大_N階層_丸め桁 = activeRow.T031_I010_明細_直工_内訳表_含右大_N階層_丸め桁.Value
        Else
            active_DatasetRow_U231.SetI010_明細_直工_内訳表_含右大_N階層_丸め桁Null()
        End If
        ' I011 lacks the N階層 segment that I010 and I015 carry in their names. The code handles all
        ' three the same way, so that naming difference changes no behavior here.
        If activeRow.T031_I011_明細_直工_内訳表_含右大_階層_端数処理.HasValue Then
            ' Trace: source I010 = 2 with I011 empty stores 2 in I010 above and DBNull in I011
            ' here.
            If active_DatasetRow_U231.IsI011_明細_直工_内訳表_含右大_階層_端数処理Null OrElse active_DatasetRow_U231.I011_明細_直工_内訳表_含右大_階層_端数処理 <> activeRow.T031_I011_明細_直工_内訳表_含右大_階層_端数処理.Value Then active_DatasetRow_U231.I011_明細_直工_内訳表_含右大_階層_端数処理 = activeRow.T031_I011_明細_直工_内訳表_含右大_階層_端数処理.Value
        Else
            active_DatasetRow_U231.SetI011_明細_直工_内訳表_含右大_階層_端数処理Null()
        End If
        ' I015 and I016 repeat the I010/I011 pattern for the 左大 columns. No check is made that
        ' they agree with the 含右大 values above.
        If activeRow.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁.HasValue Then
            ' I015 is read from its own source property and is not derived from I010, so the two
            ' can hold different values after the copy.
            If active_DatasetRow_U231.IsI015_明細_直工_内訳表_左大_N階層_丸め桁Null OrElse active_DatasetRow_U231.I015_明細_直工_内訳表_左大_N階層_丸め桁 <> activeRow.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁.Value Then active_DatasetRow_U231.I015_明細_直工_内訳表_左大_N階層_丸め桁 = activeRow.T031_I015_明細_直工_内訳表_左大_N階層_丸め桁.Value
        Else
            active_DatasetRow_U231.SetI015_明細_直工_内訳表_左大_N階層_丸め桁Null()
        End If
        If activeRow.T031_I016_明細_直工_内訳表_左大_N階層_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI016_明細_直工_内訳表_左大_N階層_端数処理Null OrElse active_DatasetRow_U231.I016_明細_直工_内訳表_左大_N階層_端数処理 <> activeRow.T031_I016_明細_直工_内訳表_左大_N階層_端数処理.Value Then active_DatasetRow_U231.I016_明細_直工_内訳表_左大_N階層_端数処理 = activeRow.T031_I016_明細_直工_内訳表_左大_N階層_端数処理.Value
        Else
            active_DatasetRow_U231.SetI016_明細_直工_内訳表_左大_N階層_端数処理Null()
        End If
        ' I061 and I062 are copied right after the 明細 columns whose suffix they share. No value
        ' flows between them, because each block reads only its own source property.
        If activeRow.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理.HasValue Then
            ' Trace: target I061 = 1 with source 1 writes nothing, source 2 stores 2, and an empty
            ' source sets DBNull. I062 below behaves the same way.
            If active_DatasetRow_U231.IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null OrElse active_DatasetRow_U231.I061_表題_直工_内訳表_含右大_N階層_端数処理 <> activeRow.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理.Value Then active_DatasetRow_U231.I061_表題_直工_内訳表_含右大_N階層_端数処理 = activeRow.T031_I061_表題_直工_内訳表_含右大_N階層_端数処理.Value
        Else
            active_DatasetRow_U231.SetI061_表題_直工_内訳表_含右大_N階層_端数処理Null()
        End If
        If activeRow.T031_I062_表題_直工_内訳表_左大_N階層_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI062_表題_直工_内訳表_左大_N階層_端数処理Null OrElse active_DatasetRow_U231.I062_表題_直工_内訳表_左大_N階層_端数処理 <> activeRow.T031_I062_表題_直工_内訳表_左大_N階層_端数処理.Value Then active_DatasetRow_U231.I062_表題_直工_内訳表_左大_N階層_端数処理 = activeRow.T031_I062_表題_直工_内訳表_左大_N階層_端数処理.Value
        Else
            active_DatasetRow_U231.SetI062_表題_直工_内訳表_左大_N階層_端数処理Null()
        End If
        If activeRow.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数.HasValue Then
            ' This is the only block that converts with CType(..., Integer); the others rely
            ' on Option Strict Off to convert implicitly. If the source type is wider than
            ' Integer, a value outside the Integer range throws OverflowException here. If the
            ' source type allows fractions, the value is rounded to the nearest integer with
            ' ties to even, so 2.5 becomes 2 and 3.5 becomes 4. The <> test compares the
            ' unconverted source with the stored Integer. A fractional source such as 2.4
            ' therefore differs from a stored 2 on every call and is reassigned every time.
            If active_DatasetRow_U231.IsL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null OrElse active_DatasetRow_U231.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 <> activeRow.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数.Value Then active_DatasetRow_U231.L011_明細_共通仮設費_内訳表_含右大_N階層_階層数 = CType(activeRow.T031_L011_明細_共通仮設費_内訳表_含右大_N階層_階層数.Value, Integer)
        Else
            ' Clearing L011 involves no conversion, so the OverflowException case can only come
            ' from the present-value branch.
            active_DatasetRow_U231.SetL011_明細_共通仮設費_内訳表_含右大_N階層_階層数Null()
        End If
        ' I012/I013 and I017/I018 form the 共通仮設費 group, mirroring I010/I011 and I015/I016 for 直工.
        ' Each column gets the same null-or-different test independently.
        If activeRow.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁.HasValue Then
            ' I012 is compared and assigned without a CType, unlike L011 just above, although both
            ' belong to the 共通仮設費 group.
            If active_DatasetRow_U231.IsI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null OrElse active_DatasetRow_U231.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 <> activeRow.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁.Value Then active_DatasetRow_U231.I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁 = activeRow.T031_I012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁.Value
        Else
            active_DatasetRow_U231.SetI012_明細_共通仮設費_内訳表_含右大_N階層_丸め桁Null()
        End If
        If activeRow.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null OrElse active_DatasetRow_U231.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 <> activeRow.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理.Value Then active_DatasetRow_U231.I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理 = activeRow.T031_I013_明細_共通仮設費_内訳表_含右大_N階層_端数処理.Value
        Else
            active_DatasetRow_U231.SetI013_明細_共通仮設費_内訳表_含右大_N階層_端数処理Null()
        End If
        If activeRow.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁.HasValue Then
            If active_DatasetRow_U231.IsI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null OrElse active_DatasetRow_U231.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 <> activeRow.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁.Value Then active_DatasetRow_U231.I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁 = activeRow.T031_I017_明細_共通仮設費_内訳表_左大_N階層_丸め桁.Value
        Else
            active_DatasetRow_U231.SetI017_明細_共通仮設費_内訳表_左大_N階層_丸め桁Null()
        End If
        If activeRow.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null OrElse active_DatasetRow_U231.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 <> activeRow.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理.Value Then active_DatasetRow_U231.I018_明細_共通仮設費_内訳表_左大_N階層_端数処理 = activeRow.T031_I018_明細_共通仮設費_内訳表_左大_N階層_端数処理.Value
        Else
            active_DatasetRow_U231.SetI018_明細_共通仮設費_内訳表_左大_N階層_端数処理Null()
        End If
        ' I063 and I064 leave out the 内訳表 segment that I061 and I062 carry. The rule is the same
        ' and only the column names differ.
        If activeRow.T031_I063_表題_共通仮設費_含右大_N階層_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI063_表題_共通仮設費_含右大_N階層_端数処理Null OrElse active_DatasetRow_U231.I063_表題_共通仮設費_含右大_N階層_端数処理 <> activeRow.T031_I063_表題_共通仮設費_含右大_N階層_端数処理.Value Then active_DatasetRow_U231.I063_表題_共通仮設費_含右大_N階層_端数処理 = activeRow.T031_I063_表題_共通仮設費_含右大_N階層_端数処理.Value
        Else
            active_DatasetRow_U231.SetI063_表題_共通仮設費_含右大_N階層_端数処理Null()
        End If
        If activeRow.T031_I064_表題_共通仮設費_左大_N階層_端数処理.HasValue Then
            ' I064 is the last 表題 column before the 特別単価表 group. The four columns I061 to I064 are
            ' all handled with identical logic.
            If active_DatasetRow_U231.IsI064_表題_共通仮設費_左大_N階層_端数処理Null OrElse active_DatasetRow_U231.I064_表題_共通仮設費_左大_N階層_端数処理 <> activeRow.T031_I064_表題_共通仮設費_左大_N階層_端数処理.Value Then active_DatasetRow_U231.I064_表題_共通仮設費_左大_N階層_端数処理 = activeRow.T031_I064_表題_共通仮設費_左大_N階層_端数処理.Value
        Else
            active_DatasetRow_U231.SetI064_表題_共通仮設費_左大_N階層_端数処理Null()
        End If
        ' I030 to I033 make up the 特別単価表 group. Like every other numeric setting here, each value
        ' is stored as given with no range check.
        If activeRow.T031_I030_明細_特別単価表_丸め桁.HasValue Then
            If active_DatasetRow_U231.IsI030_明細_特別単価表_丸め桁Null OrElse active_DatasetRow_U231.I030_明細_特別単価表_丸め桁 <> activeRow.T031_I030_明細_特別単価表_丸め桁.Value Then active_DatasetRow_U231.I030_明細_特別単価表_丸め桁 = activeRow.T031_I030_明細_特別単価表_丸め桁.Value
        Else
            active_DatasetRow_U231.SetI030_明細_特別単価表_丸め桁Null()
        End If
        If activeRow.T031_I031_明細_特別単価表_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI031_明細_特別単価表_端数処理Null OrElse active_DatasetRow_U231.I031_明細_特別単価表_端数処理 <> activeRow.T031_I031_明細_特別単価表_端数処理.Value Then active_DatasetRow_U231.I031_明細_特別単価表_端数処理 = activeRow.T031_I031_明細_特別単価表_端数処理.Value
        Else
            active_DatasetRow_U231.SetI031_明細_特別単価表_端数処理Null()
        End If
        If activeRow.T031_I032_表題_特別単価表_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI032_表題_特別単価表_端数処理Null OrElse active_DatasetRow_U231.I032_表題_特別単価表_端数処理 <> activeRow.T031_I032_表題_特別単価表_端数処理.Value Then active_DatasetRow_U231.I032_表題_特別単価表_端数処理 = activeRow.T031_I032_表題_特別単価表_端数処理.Value
        Else
            active_DatasetRow_U231.SetI032_表題_特別単価表_端数処理Null()
        End If
        If activeRow.T031_I033_表題_特別単価表_有効桁数.HasValue Then
            ' Trace: source I033 = 3 against a target of 4 makes 4 <> 3 True, so 3 is stored. A
            ' later empty source sets DBNull no matter what was stored before.
            If active_DatasetRow_U231.IsI033_表題_特別単価表_有効桁数Null OrElse active_DatasetRow_U231.I033_表題_特別単価表_有効桁数 <> activeRow.T031_I033_表題_特別単価表_有効桁数.Value Then active_DatasetRow_U231.I033_表題_特別単価表_有効桁数 = activeRow.T031_I033_表題_特別単価表_有効桁数.Value
        Else
            active_DatasetRow_U231.SetI033_表題_特別単価表_有効桁数Null()
        End If
        ' I070 to I078 are nine settings copied one after another, each on its own. A source with
        ' only I072 set stores I072 and clears the other eight to DBNull in one pass.
        If activeRow.T031_I070_単価表_明細数量端数処理強制_単価表.HasValue Then
            If active_DatasetRow_U231.IsI070_単価表_明細数量端数処理強制_単価表Null OrElse active_DatasetRow_U231.I070_単価表_明細数量端数処理強制_単価表 <> activeRow.T031_I070_単価表_明細数量端数処理強制_単価表.Value Then active_DatasetRow_U231.I070_単価表_明細数量端数処理強制_単価表 = activeRow.T031_I070_単価表_明細数量端数処理強制_単価表.Value
        Else
            active_DatasetRow_U231.SetI070_単価表_明細数量端数処理強制_単価表Null()
        End If
        If activeRow.T031_I071_単価表_明細数量端数処理強制_機械運転.HasValue Then
            ' I071 does not depend on I070 above. One can be present while the other is cleared.
            If active_DatasetRow_U231.IsI071_単価表_明細数量端数処理強制_機械運転Null OrElse active_DatasetRow_U231.I071_単価表_明細数量端数処理強制_機械運転 <> activeRow.T031_I071_単価表_明細数量端数処理強制_機械運転.Value Then active_DatasetRow_U231.I071_単価表_明細数量端数処理強制_機械運転 = activeRow.T031_I071_単価表_明細数量端数処理強制_機械運転.Value
        Else
            active_DatasetRow_U231.SetI071_単価表_明細数量端数処理強制_機械運転Null()
        End If
        If activeRow.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費.HasValue Then
            If active_DatasetRow_U231.IsI072_単価表_明細数量端数処理強制_基礎単価_材料費Null OrElse active_DatasetRow_U231.I072_単価表_明細数量端数処理強制_基礎単価_材料費 <> activeRow.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費.Value Then active_DatasetRow_U231.I072_単価表_明細数量端数処理強制_基礎単価_材料費 = activeRow.T031_I072_単価表_明細数量端数処理強制_基礎単価_材料費.Value
        Else
            active_DatasetRow_U231.SetI072_単価表_明細数量端数処理強制_基礎単価_材料費Null()
        End If
        If activeRow.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費.HasValue Then
            If active_DatasetRow_U231.IsI073_単価表_明細数量端数処理強制_基礎単価_労務費Null OrElse active_DatasetRow_U231.I073_単価表_明細数量端数処理強制_基礎単価_労務費 <> activeRow.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費.Value Then active_DatasetRow_U231.I073_単価表_明細数量端数処理強制_基礎単価_労務費 = activeRow.T031_I073_単価表_明細数量端数処理強制_基礎単価_労務費.Value
        Else
            active_DatasetRow_U231.SetI073_単価表_明細数量端数処理強制_基礎単価_労務費Null()
        End If
        If activeRow.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費.HasValue Then
            If active_DatasetRow_U231.IsI074_単価表_明細数量端数処理強制_基礎単価_経費Null OrElse active_DatasetRow_U231.I074_単価表_明細数量端数処理強制_基礎単価_経費 <> activeRow.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費.Value Then active_DatasetRow_U231.I074_単価表_明細数量端数処理強制_基礎単価_経費 = activeRow.T031_I074_単価表_明細数量端数処理強制_基礎単価_経費.Value
        Else
            active_DatasetRow_U231.SetI074_単価表_明細数量端数処理強制_基礎単価_経費Null()
        End If
        If activeRow.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価.HasValue Then
            If active_DatasetRow_U231.IsI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null OrElse active_DatasetRow_U231.I075_単価表_明細数量端数処理強制_基礎単価_損料単価 <> activeRow.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価.Value Then active_DatasetRow_U231.I075_単価表_明細数量端数処理強制_基礎単価_損料単価 = activeRow.T031_I075_単価表_明細数量端数処理強制_基礎単価_損料単価.Value
        Else
            active_DatasetRow_U231.SetI075_単価表_明細数量端数処理強制_基礎単価_損料単価Null()
        End If
        If activeRow.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価.HasValue Then
            If active_DatasetRow_U231.IsI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null OrElse active_DatasetRow_U231.I076_単価表_明細数量端数処理強制_基礎単価_市場単価 <> activeRow.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価.Value Then active_DatasetRow_U231.I076_単価表_明細数量端数処理強制_基礎単価_市場単価 = activeRow.T031_I076_単価表_明細数量端数処理強制_基礎単価_市場単価.Value
        Else
            active_DatasetRow_U231.SetI076_単価表_明細数量端数処理強制_基礎単価_市場単価Null()
        End If
        If activeRow.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価.HasValue Then
            If active_DatasetRow_U231.IsI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null OrElse active_DatasetRow_U231.I077_単価表_明細数量端数処理強制_基礎単価_実行単価 <> activeRow.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価.Value Then active_DatasetRow_U231.I077_単価表_明細数量端数処理強制_基礎単価_実行単価 = activeRow.T031_I077_単価表_明細数量端数処理強制_基礎単価_実行単価.Value
        Else
            active_DatasetRow_U231.SetI077_単価表_明細数量端数処理強制_基礎単価_実行単価Null()
        End If
        ' I078 is the last numeric setting before the text run that starts at A020, and the next
        ' block uses a different empty test.
        If activeRow.T031_I078_単価表_明細数量端数処理強制_損料単価.HasValue Then
            If active_DatasetRow_U231.IsI078_単価表_明細数量端数処理強制_損料単価Null OrElse active_DatasetRow_U231.I078_単価表_明細数量端数処理強制_損料単価 <> activeRow.T031_I078_単価表_明細数量端数処理強制_損料単価.Value Then active_DatasetRow_U231.I078_単価表_明細数量端数処理強制_損料単価 = activeRow.T031_I078_単価表_明細数量端数処理強制_損料単価.Value
        Else
            active_DatasetRow_U231.SetI078_単価表_明細数量端数処理強制_損料単価Null()
        End If
        ' From here on, text settings are tested with IsNot Nothing instead of HasValue. Text
        ' and numeric blocks alternate below, so check which rule a column follows before
        ' copying a block as a template.
        If activeRow.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 IsNot Nothing Then
            ' Trace: source "abc" with target DBNull stores "abc". Source "abc" again gives "abc"
            ' <> "abc" as False, so nothing is written. Source "" with target DBNull is not
            ' Nothing, so "" is stored and the column stops being DBNull.
            If active_DatasetRow_U231.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null OrElse active_DatasetRow_U231.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 <> activeRow.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 Then active_DatasetRow_U231.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = activeRow.T031_A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2
        Else
            ' Text settings handle a Nothing source differently from numeric ones. The column
            ' is never set to DBNull. It is overwritten with "" only when it currently holds
            ' non-empty text. A DBNull column stays DBNull, and an existing "" is left alone.
            ' Code reading these columns back can therefore find either DBNull or "" for a
            ' missing setting and must treat both alike. The null test comes first for the
            ' same reason as in the numeric blocks: AndAlso skips reading a DBNull column,
            ' which would throw.
            If (Not active_DatasetRow_U231.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null) AndAlso active_DatasetRow_U231.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 <> "" Then active_DatasetRow_U231.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = ""
        End If
        ' A021 to A028 share name segments with I071 to I078 above. No block reads the I07x values
        ' when copying these text columns.
        If activeRow.T031_A021_単価表_明細数量端数処理2_機械運転 IsNot Nothing Then
            ' A string of spaces is neither Nothing nor "", so it is copied as it is. Nothing is
            ' trimmed before the comparison.
            If active_DatasetRow_U231.IsA021_単価表_明細数量端数処理2_機械運転Null OrElse active_DatasetRow_U231.A021_単価表_明細数量端数処理2_機械運転 <> activeRow.T031_A021_単価表_明細数量端数処理2_機械運転 Then active_DatasetRow_U231.A021_単価表_明細数量端数処理2_機械運転 = activeRow.T031_A021_単価表_明細数量端数処理2_機械運転
        Else
            ' Trace with source Nothing: target "x" is not null and "x" <> "" holds, so "" is
            ' stored. Target "" writes nothing. For target DBNull, Not True is False and AndAlso
            ' stops, so nothing is written.
            If (Not active_DatasetRow_U231.IsA021_単価表_明細数量端数処理2_機械運転Null) AndAlso active_DatasetRow_U231.A021_単価表_明細数量端数処理2_機械運転 <> "" Then active_DatasetRow_U231.A021_単価表_明細数量端数処理2_機械運転 = ""
        End If
        If activeRow.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 IsNot Nothing Then
            If active_DatasetRow_U231.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null OrElse active_DatasetRow_U231.A022_単価表_明細数量端数処理3_基礎単価_材料費 <> activeRow.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費 Then active_DatasetRow_U231.A022_単価表_明細数量端数処理3_基礎単価_材料費 = activeRow.T031_A022_単価表_明細数量端数処理3_基礎単価_材料費
        Else
            ' With Nothing from the source, a non-empty A022 becomes "", not DBNull. A later read
            ' of the typed property for this column therefore finds text rather than throwing
            ' StrongTypingException.
            If (Not active_DatasetRow_U231.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null) AndAlso active_DatasetRow_U231.A022_単価表_明細数量端数処理3_基礎単価_材料費 <> "" Then active_DatasetRow_U231.A022_単価表_明細数量端数処理3_基礎単価_材料費 = ""
        End If
        If activeRow.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 IsNot Nothing Then
            ' The string <> follows the project's Option Compare setting, which this file does not
            ' set. Under Option Compare Text, a change only in letter case compares equal and is
            ' not copied.
            If active_DatasetRow_U231.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null OrElse active_DatasetRow_U231.A023_単価表_明細数量端数処理4_基礎単価_労務 <> activeRow.T031_A023_単価表_明細数量端数処理4_基礎単価_労務 Then active_DatasetRow_U231.A023_単価表_明細数量端数処理4_基礎単価_労務 = activeRow.T031_A023_単価表_明細数量端数処理4_基礎単価_労務
        Else
            If (Not active_DatasetRow_U231.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null) AndAlso active_DatasetRow_U231.A023_単価表_明細数量端数処理4_基礎単価_労務 <> "" Then active_DatasetRow_U231.A023_単価表_明細数量端数処理4_基礎単価_労務 = ""
        End If
        If activeRow.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 IsNot Nothing Then
            If active_DatasetRow_U231.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null OrElse active_DatasetRow_U231.A024_単価表_明細数量端数処理5_基礎単価_経費 <> activeRow.T031_A024_単価表_明細数量端数処理5_基礎単価_経費 Then active_DatasetRow_U231.A024_単価表_明細数量端数処理5_基礎単価_経費 = activeRow.T031_A024_単価表_明細数量端数処理5_基礎単価_経費
        Else
            If (Not active_DatasetRow_U231.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null) AndAlso active_DatasetRow_U231.A024_単価表_明細数量端数処理5_基礎単価_経費 <> "" Then active_DatasetRow_U231.A024_単価表_明細数量端数処理5_基礎単価_経費 = ""
        End If
        If activeRow.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 IsNot Nothing Then
            If active_DatasetRow_U231.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null OrElse active_DatasetRow_U231.A025_単価表_明細数量端数処理6_基礎単価_損料単価 <> activeRow.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価 Then active_DatasetRow_U231.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = activeRow.T031_A025_単価表_明細数量端数処理6_基礎単価_損料単価
        Else
            If (Not active_DatasetRow_U231.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null) AndAlso active_DatasetRow_U231.A025_単価表_明細数量端数処理6_基礎単価_損料単価 <> "" Then active_DatasetRow_U231.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = ""
        End If
        If activeRow.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 IsNot Nothing Then
            If active_DatasetRow_U231.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null OrElse active_DatasetRow_U231.A026_単価表_明細数量端数処理7_基礎単価_市場単価 <> activeRow.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価 Then active_DatasetRow_U231.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = activeRow.T031_A026_単価表_明細数量端数処理7_基礎単価_市場単価
        Else
            ' Repeated calls with Nothing settle after one pass. The first call blanks non-empty
            ' text, and later calls find "" and write nothing.
            If (Not active_DatasetRow_U231.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null) AndAlso active_DatasetRow_U231.A026_単価表_明細数量端数処理7_基礎単価_市場単価 <> "" Then active_DatasetRow_U231.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = ""
        End If
        If activeRow.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 IsNot Nothing Then
            If active_DatasetRow_U231.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null OrElse active_DatasetRow_U231.A027_単価表_明細数量端数処理8_基礎単価_実行単価 <> activeRow.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価 Then active_DatasetRow_U231.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = activeRow.T031_A027_単価表_明細数量端数処理8_基礎単価_実行単価
        Else
            If (Not active_DatasetRow_U231.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null) AndAlso active_DatasetRow_U231.A027_単価表_明細数量端数処理8_基礎単価_実行単価 <> "" Then active_DatasetRow_U231.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = ""
        End If
        ' A028 ends the first text run. The numeric 標準単価表 settings I020 to I023 come next and go
        ' back to HasValue and SetXNull.
        If activeRow.T031_A028_単価表_明細数量端数処理9_損料単価 IsNot Nothing Then
            If active_DatasetRow_U231.IsA028_単価表_明細数量端数処理9_損料単価Null OrElse active_DatasetRow_U231.A028_単価表_明細数量端数処理9_損料単価 <> activeRow.T031_A028_単価表_明細数量端数処理9_損料単価 Then active_DatasetRow_U231.A028_単価表_明細数量端数処理9_損料単価 = activeRow.T031_A028_単価表_明細数量端数処理9_損料単価
        Else
            If (Not active_DatasetRow_U231.IsA028_単価表_明細数量端数処理9_損料単価Null) AndAlso active_DatasetRow_U231.A028_単価表_明細数量端数処理9_損料単価 <> "" Then active_DatasetRow_U231.A028_単価表_明細数量端数処理9_損料単価 = ""
        End If
        ' I020 to I023 have the same shape as the 特別単価表 group I030 to I033. The two groups are
        ' copied independently and never checked against each other.
        If activeRow.T031_I020_明細_標準単価表_丸め桁.HasValue Then
            If active_DatasetRow_U231.IsI020_明細_標準単価表_丸め桁Null OrElse active_DatasetRow_U231.I020_明細_標準単価表_丸め桁 <> activeRow.T031_I020_明細_標準単価表_丸め桁.Value Then active_DatasetRow_U231.I020_明細_標準単価表_丸め桁 = activeRow.T031_I020_明細_標準単価表_丸め桁.Value
        Else
            active_DatasetRow_U231.SetI020_明細_標準単価表_丸め桁Null()
        End If
        If activeRow.T031_I021_明細_標準単価表_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI021_明細_標準単価表_端数処理Null OrElse active_DatasetRow_U231.I021_明細_標準単価表_端数処理 <> activeRow.T031_I021_明細_標準単価表_端数処理.Value Then active_DatasetRow_U231.I021_明細_標準単価表_端数処理 = activeRow.T031_I021_明細_標準単価表_端数処理.Value
        Else
            active_DatasetRow_U231.SetI021_明細_標準単価表_端数処理Null()
        End If
        If activeRow.T031_I022_表題_標準単価表_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI022_表題_標準単価表_端数処理Null OrElse active_DatasetRow_U231.I022_表題_標準単価表_端数処理 <> activeRow.T031_I022_表題_標準単価表_端数処理.Value Then active_DatasetRow_U231.I022_表題_標準単価表_端数処理 = activeRow.T031_I022_表題_標準単価表_端数処理.Value
        Else
            active_DatasetRow_U231.SetI022_表題_標準単価表_端数処理Null()
        End If
        If activeRow.T031_I023_表題_標準単価表_有効桁数.HasValue Then
            If active_DatasetRow_U231.IsI023_表題_標準単価表_有効桁数Null OrElse active_DatasetRow_U231.I023_表題_標準単価表_有効桁数 <> activeRow.T031_I023_表題_標準単価表_有効桁数.Value Then active_DatasetRow_U231.I023_表題_標準単価表_有効桁数 = activeRow.T031_I023_表題_標準単価表_有効桁数.Value
        Else
            active_DatasetRow_U231.SetI023_表題_標準単価表_有効桁数Null()
        End If
        ' I040 to I043 repeat the same four-column shape for 機械運転, and each is cleared to DBNull
        ' when its source is empty.
        If activeRow.T031_I040_明細_機械運転_丸め桁.HasValue Then
            If active_DatasetRow_U231.IsI040_明細_機械運転_丸め桁Null OrElse active_DatasetRow_U231.I040_明細_機械運転_丸め桁 <> activeRow.T031_I040_明細_機械運転_丸め桁.Value Then active_DatasetRow_U231.I040_明細_機械運転_丸め桁 = activeRow.T031_I040_明細_機械運転_丸め桁.Value
        Else
            active_DatasetRow_U231.SetI040_明細_機械運転_丸め桁Null()
        End If
        If activeRow.T031_I041_明細_機械運転_端数処理.HasValue Then
            If active_DatasetRow_U231.IsI041_明細_機械運転_端数処理Null OrElse active_DatasetRow_U231.I041_明細_機械運転_端数処理 <> activeRow.T031_I041_明細_機械運転_端数処理.Value Then active_DatasetRow_U231.I041_明細_機械運転_端数処理 = activeRow.T031_I041_明細_機械運転_端数処理.Value
        Else
            active_DatasetRow_U231.SetI041_明細_機械運転_端数処理Null()
        End If
        If activeRow.T031_I042_表題_機械運転_端数処理.HasValue Then
            ' Trace: source I042 = 1 against a target of 1 writes nothing, and against DBNull it
            ' stores 1.
            If active_DatasetRow_U231.IsI042_表題_機械運転_端数処理Null OrElse active_DatasetRow_U231.I042_表題_機械運転_端数処理 <> activeRow.T031_I042_表題_機械運転_端数処理.Value Then active_DatasetRow_U231.I042_表題_機械運転_端数処理 = activeRow.T031_I042_表題_機械運転_端数処理.Value
        Else
            active_DatasetRow_U231.SetI042_表題_機械運転_端数処理Null()
        End If
        If activeRow.T031_I043_表題_機械運転_有効桁数.HasValue Then
            If active_DatasetRow_U231.IsI043_表題_機械運転_有効桁数Null OrElse active_DatasetRow_U231.I043_表題_機械運転_有効桁数 <> activeRow.T031_I043_表題_機械運転_有効桁数.Value Then active_DatasetRow_U231.I043_表題_機械運転_有効桁数 = activeRow.T031_I043_表題_機械運転_有効桁数.Value
        Else
            active_DatasetRow_U231.SetI043_表題_機械運転_有効桁数Null()
        End If
        ' A030 to A034 are five text settings. An empty source blanks each one to "" only if it
        ' currently holds text, so running the method twice with empty sources writes at most once
        ' per column.
        If activeRow.T031_A030_機械運転_明細数量端数処理1_損料 IsNot Nothing Then
            If active_DatasetRow_U231.IsA030_機械運転_明細数量端数処理1_損料Null OrElse active_DatasetRow_U231.A030_機械運転_明細数量端数処理1_損料 <> activeRow.T031_A030_機械運転_明細数量端数処理1_損料 Then active_DatasetRow_U231.A030_機械運転_明細数量端数処理1_損料 = activeRow.T031_A030_機械運転_明細数量端数処理1_損料
        Else
            ' Only an existing non-empty value is overwritten. The literal "" is what gets stored,
            ' and the source's Nothing never reaches the column.
            If (Not active_DatasetRow_U231.IsA030_機械運転_明細数量端数処理1_損料Null) AndAlso active_DatasetRow_U231.A030_機械運転_明細数量端数処理1_損料 <> "" Then active_DatasetRow_U231.A030_機械運転_明細数量端数処理1_損料 = ""
        End If
        If activeRow.T031_A031_機械運転_明細数量端数処理2_燃料 IsNot Nothing Then
            If active_DatasetRow_U231.IsA031_機械運転_明細数量端数処理2_燃料Null OrElse active_DatasetRow_U231.A031_機械運転_明細数量端数処理2_燃料 <> activeRow.T031_A031_機械運転_明細数量端数処理2_燃料 Then active_DatasetRow_U231.A031_機械運転_明細数量端数処理2_燃料 = activeRow.T031_A031_機械運転_明細数量端数処理2_燃料
        Else
            If (Not active_DatasetRow_U231.IsA031_機械運転_明細数量端数処理2_燃料Null) AndAlso active_DatasetRow_U231.A031_機械運転_明細数量端数処理2_燃料 <> "" Then active_DatasetRow_U231.A031_機械運転_明細数量端数処理2_燃料 = ""
        End If
        If activeRow.T031_A032_機械運転_明細数量端数処理3_損耗費 IsNot Nothing Then
            If active_DatasetRow_U231.IsA032_機械運転_明細数量端数処理3_損耗費Null OrElse active_DatasetRow_U231.A032_機械運転_明細数量端数処理3_損耗費 <> activeRow.T031_A032_機械運転_明細数量端数処理3_損耗費 Then active_DatasetRow_U231.A032_機械運転_明細数量端数処理3_損耗費 = activeRow.T031_A032_機械運転_明細数量端数処理3_損耗費
        Else
            If (Not active_DatasetRow_U231.IsA032_機械運転_明細数量端数処理3_損耗費Null) AndAlso active_DatasetRow_U231.A032_機械運転_明細数量端数処理3_損耗費 <> "" Then active_DatasetRow_U231.A032_機械運転_明細数量端数処理3_損耗費 = ""
        End If
        If activeRow.T031_A033_機械運転_明細数量端数処理4_賃料 IsNot Nothing Then
            If active_DatasetRow_U231.IsA033_機械運転_明細数量端数処理4_賃料Null OrElse active_DatasetRow_U231.A033_機械運転_明細数量端数処理4_賃料 <> activeRow.T031_A033_機械運転_明細数量端数処理4_賃料 Then active_DatasetRow_U231.A033_機械運転_明細数量端数処理4_賃料 = activeRow.T031_A033_機械運転_明細数量端数処理4_賃料
        Else
            If (Not active_DatasetRow_U231.IsA033_機械運転_明細数量端数処理4_賃料Null) AndAlso active_DatasetRow_U231.A033_機械運転_明細数量端数処理4_賃料 <> "" Then active_DatasetRow_U231.A033_機械運転_明細数量端数処理4_賃料 = ""
        End If
        If activeRow.T031_A034_機械運転_明細数量端数処理5_労務費 IsNot Nothing Then
            If active_DatasetRow_U231.IsA034_機械運転_明細数量端数処理5_労務費Null OrElse active_DatasetRow_U231.A034_機械運転_明細数量端数処理5_労務費 <> activeRow.T031_A034_機械運転_明細数量端数処理5_労務費 Then active_DatasetRow_U231.A034_機械運転_明細数量端数処理5_労務費 = activeRow.T031_A034_機械運転_明細数量端数処理5_労務費
        Else
            If (Not active_DatasetRow_U231.IsA034_機械運転_明細数量端数処理5_労務費Null) AndAlso active_DatasetRow_U231.A034_機械運転_明細数量端数処理5_労務費 <> "" Then active_DatasetRow_U231.A034_機械運転_明細数量端数処理5_労務費 = ""
        End If
        ' I080 to I084 share name segments with A030 to A034 above, in the same order. Each column
        ' is still copied only from its own source property.
        If activeRow.T031_I080_機械運転_明細数量端数処理強制_損料.HasValue Then
            If active_DatasetRow_U231.IsI080_機械運転_明細数量端数処理強制_損料Null OrElse active_DatasetRow_U231.I080_機械運転_明細数量端数処理強制_損料 <> activeRow.T031_I080_機械運転_明細数量端数処理強制_損料.Value Then active_DatasetRow_U231.I080_機械運転_明細数量端数処理強制_損料 = activeRow.T031_I080_機械運転_明細数量端数処理強制_損料.Value
        Else
            active_DatasetRow_U231.SetI080_機械運転_明細数量端数処理強制_損料Null()
        End If
        If activeRow.T031_I081_機械運転_明細数量端数処理強制_燃料.HasValue Then
            ' I081 to I084 follow the I080 rule. Each source value is read with .Value only after
            ' HasValue confirms it is present.
            If active_DatasetRow_U231.IsI081_機械運転_明細数量端数処理強制_燃料Null OrElse active_DatasetRow_U231.I081_機械運転_明細数量端数処理強制_燃料 <> activeRow.T031_I081_機械運転_明細数量端数処理強制_燃料.Value Then active_DatasetRow_U231.I081_機械運転_明細数量端数処理強制_燃料 = activeRow.T031_I081_機械運転_明細数量端数処理強制_燃料.Value
        Else
            active_DatasetRow_U231.SetI081_機械運転_明細数量端数処理強制_燃料Null()
        End If
        If activeRow.T031_I082_機械運転_明細数量端数処理強制_損耗費.HasValue Then
            If active_DatasetRow_U231.IsI082_機械運転_明細数量端数処理強制_損耗費Null OrElse active_DatasetRow_U231.I082_機械運転_明細数量端数処理強制_損耗費 <> activeRow.T031_I082_機械運転_明細数量端数処理強制_損耗費.Value Then active_DatasetRow_U231.I082_機械運転_明細数量端数処理強制_損耗費 = activeRow.T031_I082_機械運転_明細数量端数処理強制_損耗費.Value
        Else
            active_DatasetRow_U231.SetI082_機械運転_明細数量端数処理強制_損耗費Null()
        End If
        If activeRow.T031_I083_機械運転_明細数量端数処理強制_賃料.HasValue Then
            If active_DatasetRow_U231.IsI083_機械運転_明細数量端数処理強制_賃料Null OrElse active_DatasetRow_U231.I083_機械運転_明細数量端数処理強制_賃料 <> activeRow.T031_I083_機械運転_明細数量端数処理強制_賃料.Value Then active_DatasetRow_U231.I083_機械運転_明細数量端数処理強制_賃料 = activeRow.T031_I083_機械運転_明細数量端数処理強制_賃料.Value
        Else
            active_DatasetRow_U231.SetI083_機械運転_明細数量端数処理強制_賃料Null()
        End If
        If activeRow.T031_I084_機械運転_明細数量端数処理強制_労務費.HasValue Then
            If active_DatasetRow_U231.IsI084_機械運転_明細数量端数処理強制_労務費Null OrElse active_DatasetRow_U231.I084_機械運転_明細数量端数処理強制_労務費 <> activeRow.T031_I084_機械運転_明細数量端数処理強制_労務費.Value Then active_DatasetRow_U231.I084_機械運転_明細数量端数処理強制_労務費 = activeRow.T031_I084_機械運転_明細数量端数処理強制_労務費.Value
        Else
            active_DatasetRow_U231.SetI084_機械運転_明細数量端数処理強制_労務費Null()
        End If
        If activeRow.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に.HasValue Then
            ' Source and target names differ here. T031_I085_諸雑費端数処理_合計金額1円の桁を0円に is stored in
            ' I085_I_予備9. Keep this pairing when renaming either side, because nothing in the
            ' column name ties it to the setting.
            If active_DatasetRow_U231.IsI085_I_予備9Null OrElse active_DatasetRow_U231.I085_I_予備9 <> activeRow.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に.Value Then active_DatasetRow_U231.I085_I_予備9 = activeRow.T031_I085_諸雑費端数処理_合計金額1円の桁を0円に.Value
        Else
            ' Clearing also targets I085_I_予備9, so a missing I085 setting empties that column and
            ' no other.
            active_DatasetRow_U231.SetI085_I_予備9Null()
        End If
        ' M010 to M014 are text settings despite the M prefix. The test is IsNot Nothing, and an
        ' absent value leaves a DBNull column untouched.
        If activeRow.T031_M010_基礎単価_賃料地域補正 IsNot Nothing Then
            ' Trace: source "x" against target "y" makes "y" <> "x" True, so "x" is stored. Source
            ' "x" against "x" writes nothing.
            If active_DatasetRow_U231.IsM010_基礎単価_賃料地域補正Null OrElse active_DatasetRow_U231.M010_基礎単価_賃料地域補正 <> activeRow.T031_M010_基礎単価_賃料地域補正 Then active_DatasetRow_U231.M010_基礎単価_賃料地域補正 = activeRow.T031_M010_基礎単価_賃料地域補正
        Else
            If (Not active_DatasetRow_U231.IsM010_基礎単価_賃料地域補正Null) AndAlso active_DatasetRow_U231.M010_基礎単価_賃料地域補正 <> "" Then active_DatasetRow_U231.M010_基礎単価_賃料地域補正 = ""
        End If
        If activeRow.T031_M011_基礎単価_亜熱帯補正 IsNot Nothing Then
            If active_DatasetRow_U231.IsM011_基礎単価_亜熱帯補正Null OrElse active_DatasetRow_U231.M011_基礎単価_亜熱帯補正 <> activeRow.T031_M011_基礎単価_亜熱帯補正 Then active_DatasetRow_U231.M011_基礎単価_亜熱帯補正 = activeRow.T031_M011_基礎単価_亜熱帯補正
        Else
            If (Not active_DatasetRow_U231.IsM011_基礎単価_亜熱帯補正Null) AndAlso active_DatasetRow_U231.M011_基礎単価_亜熱帯補正 <> "" Then active_DatasetRow_U231.M011_基礎単価_亜熱帯補正 = ""
        End If
        If activeRow.T031_M012_基礎単価_冬期補正 IsNot Nothing Then
            If active_DatasetRow_U231.IsM012_基礎単価_冬期補正Null OrElse active_DatasetRow_U231.M012_基礎単価_冬期補正 <> activeRow.T031_M012_基礎単価_冬期補正 Then active_DatasetRow_U231.M012_基礎単価_冬期補正 = activeRow.T031_M012_基礎単価_冬期補正
        Else
            If (Not active_DatasetRow_U231.IsM012_基礎単価_冬期補正Null) AndAlso active_DatasetRow_U231.M012_基礎単価_冬期補正 <> "" Then active_DatasetRow_U231.M012_基礎単価_冬期補正 = ""
        End If
        If activeRow.T031_M013_基礎単価_通勤補正 IsNot Nothing Then
            If active_DatasetRow_U231.IsM013_基礎単価_通勤補正Null OrElse active_DatasetRow_U231.M013_基礎単価_通勤補正 <> activeRow.T031_M013_基礎単価_通勤補正 Then active_DatasetRow_U231.M013_基礎単価_通勤補正 = activeRow.T031_M013_基礎単価_通勤補正
        Else
            If (Not active_DatasetRow_U231.IsM013_基礎単価_通勤補正Null) AndAlso active_DatasetRow_U231.M013_基礎単価_通勤補正 <> "" Then active_DatasetRow_U231.M013_基礎単価_通勤補正 = ""
        End If
        If activeRow.T031_M014_基礎単価_機械賃貸長期割引 IsNot Nothing Then
            If active_DatasetRow_U231.IsM014_基礎単価_機械賃貸長期割引Null OrElse active_DatasetRow_U231.M014_基礎単価_機械賃貸長期割引 <> activeRow.T031_M014_基礎単価_機械賃貸長期割引 Then active_DatasetRow_U231.M014_基礎単価_機械賃貸長期割引 = activeRow.T031_M014_基礎単価_機械賃貸長期割引
        Else
            If (Not active_DatasetRow_U231.IsM014_基礎単価_機械賃貸長期割引Null) AndAlso active_DatasetRow_U231.M014_基礎単価_機械賃貸長期割引 <> "" Then active_DatasetRow_U231.M014_基礎単価_機械賃貸長期割引 = ""
        End If
        If activeRow.T031_I089_I_予備1.HasValue Then
            ' T031_I089_I_予備1 is stored in I089_I_予備13. The suffix numbers do not match, so
            ' the pairing has to be kept by hand.
            If active_DatasetRow_U231.IsI089_I_予備13Null OrElse active_DatasetRow_U231.I089_I_予備13 <> activeRow.T031_I089_I_予備1.Value Then active_DatasetRow_U231.I089_I_予備13 = activeRow.T031_I089_I_予備1.Value
        Else
            ' Clearing writes DBNull to I089_I_予備13, not to any column with 予備1 in its name.
            active_DatasetRow_U231.SetI089_I_予備13Null()
        End If
        ' No range check is made. Any value the source holds is stored unchanged, not only 0
        ' or 1.
        If activeRow.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない.HasValue Then
            ' Trace: source 0 against a target of 1 makes 1 <> 0 True, so 0 is stored. Source 1
            ' against 1 writes nothing. Source 7 against DBNull stores 7 unchanged.
            If active_DatasetRow_U231.IsI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull OrElse active_DatasetRow_U231.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない <> activeRow.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない.Value Then active_DatasetRow_U231.I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない = activeRow.T031_I067_特殊製品費自動設定_0_自動設定する_1_自動設定しない.Value
        Else
            active_DatasetRow_U231.SetI067_特殊製品費自動設定_0_自動設定する_1_自動設定しないNull()
        End If
        ' M020 to M022 are text settings. M020 and M021 keep their own names in the target, while
        ' M022 is stored under a different column below.
        If activeRow.T031_M020_損料単価_風浪海域補正 IsNot Nothing Then
            If active_DatasetRow_U231.IsM020_損料単価_風浪海域補正Null OrElse active_DatasetRow_U231.M020_損料単価_風浪海域補正 <> activeRow.T031_M020_損料単価_風浪海域補正 Then active_DatasetRow_U231.M020_損料単価_風浪海域補正 = activeRow.T031_M020_損料単価_風浪海域補正
        Else
            If (Not active_DatasetRow_U231.IsM020_損料単価_風浪海域補正Null) AndAlso active_DatasetRow_U231.M020_損料単価_風浪海域補正 <> "" Then active_DatasetRow_U231.M020_損料単価_風浪海域補正 = ""
        End If
        If activeRow.T031_M021_損料単価_豪雪補正 IsNot Nothing Then
            If active_DatasetRow_U231.IsM021_損料単価_豪雪補正Null OrElse active_DatasetRow_U231.M021_損料単価_豪雪補正 <> activeRow.T031_M021_損料単価_豪雪補正 Then active_DatasetRow_U231.M021_損料単価_豪雪補正 = activeRow.T031_M021_損料単価_豪雪補正
        Else
            If (Not active_DatasetRow_U231.IsM021_損料単価_豪雪補正Null) AndAlso active_DatasetRow_U231.M021_損料単価_豪雪補正 <> "" Then active_DatasetRow_U231.M021_損料単価_豪雪補正 = ""
        End If
        If activeRow.T031_M022_損料単価_被災地補正 IsNot Nothing Then
            ' T031_M022_損料単価_被災地補正 is stored in M022_M_予備2, not in a column carrying the
            ' setting's own name.
            If active_DatasetRow_U231.IsM022_M_予備2Null OrElse active_DatasetRow_U231.M022_M_予備2 <> activeRow.T031_M022_損料単価_被災地補正 Then active_DatasetRow_U231.M022_M_予備2 = activeRow.T031_M022_損料単価_被災地補正
        Else
            ' The empty-string clear also goes to M022_M_予備2, so the renamed column follows the
            ' same text rule as the other M columns.
            If (Not active_DatasetRow_U231.IsM022_M_予備2Null) AndAlso active_DatasetRow_U231.M022_M_予備2 <> "" Then active_DatasetRow_U231.M022_M_予備2 = ""
        End If
        ' S020 to S022 are numeric again. They are copied here, apart from S010 and S030 to S035,
        ' and follow the same clear-to-DBNull rule.
        If activeRow.T031_S020_労務補正_時間外.HasValue Then
            If active_DatasetRow_U231.IsS020_労務補正_時間外Null OrElse active_DatasetRow_U231.S020_労務補正_時間外 <> activeRow.T031_S020_労務補正_時間外.Value Then active_DatasetRow_U231.S020_労務補正_時間外 = activeRow.T031_S020_労務補正_時間外.Value
        Else
            active_DatasetRow_U231.SetS020_労務補正_時間外Null()
        End If
        If activeRow.T031_S021_労務補正_深夜.HasValue Then
            ' S021 does not depend on S020. Source S020 = 25 with S021 empty stores 25 in S020 and
            ' clears S021 to DBNull.
            If active_DatasetRow_U231.IsS021_労務補正_深夜Null OrElse active_DatasetRow_U231.S021_労務補正_深夜 <> activeRow.T031_S021_労務補正_深夜.Value Then active_DatasetRow_U231.S021_労務補正_深夜 = activeRow.T031_S021_労務補正_深夜.Value
        Else
            active_DatasetRow_U231.SetS021_労務補正_深夜Null()
        End If
        If activeRow.T031_S022_労務補正_休日.HasValue Then
            If active_DatasetRow_U231.IsS022_労務補正_休日Null OrElse active_DatasetRow_U231.S022_労務補正_休日 <> activeRow.T031_S022_労務補正_休日.Value Then active_DatasetRow_U231.S022_労務補正_休日 = activeRow.T031_S022_労務補正_休日.Value
        Else
            active_DatasetRow_U231.SetS022_労務補正_休日Null()
        End If
        ' M033 sits between numeric blocks but is tested with IsNot Nothing, not HasValue, so the
        ' S022 block above cannot serve as a template for it.
        If activeRow.T031_M033_労務費一括割増 IsNot Nothing Then
            If active_DatasetRow_U231.IsM033_労務費一括割増Null OrElse active_DatasetRow_U231.M033_労務費一括割増 <> activeRow.T031_M033_労務費一括割増 Then active_DatasetRow_U231.M033_労務費一括割増 = activeRow.T031_M033_労務費一括割増
        Else
            ' Trace with source Nothing: target "abc" becomes "". Target "" and target DBNull are
            ' both left as they are.
            If (Not active_DatasetRow_U231.IsM033_労務費一括割増Null) AndAlso active_DatasetRow_U231.M033_労務費一括割増 <> "" Then active_DatasetRow_U231.M033_労務費一括割増 = ""
        End If
        If activeRow.T031_A038_労務補正の端数処理 IsNot Nothing Then
            ' T031_A038_労務補正の端数処理 is stored in A038_A_予備5. Renaming either side must keep this
            ' pairing.
            If active_DatasetRow_U231.IsA038_A_予備5Null OrElse active_DatasetRow_U231.A038_A_予備5 <> activeRow.T031_A038_労務補正の端数処理 Then active_DatasetRow_U231.A038_A_予備5 = activeRow.T031_A038_労務補正の端数処理
        Else
            ' An empty source blanks A038_A_予備5 to "" only when it holds text. DBNull stays
            ' DBNull.
            If (Not active_DatasetRow_U231.IsA038_A_予備5Null) AndAlso active_DatasetRow_U231.A038_A_予備5 <> "" Then active_DatasetRow_U231.A038_A_予備5 = ""
        End If
        ' M030 follows the text rule. A source "" against a DBNull target stores "", turning the
        ' column from DBNull into empty text.
        If activeRow.T031_M030_機械運転_港湾船舶供用ランク IsNot Nothing Then
            If active_DatasetRow_U231.IsM030_機械運転_港湾船舶供用ランクNull OrElse active_DatasetRow_U231.M030_機械運転_港湾船舶供用ランク <> activeRow.T031_M030_機械運転_港湾船舶供用ランク Then active_DatasetRow_U231.M030_機械運転_港湾船舶供用ランク = activeRow.T031_M030_機械運転_港湾船舶供用ランク
        Else
            If (Not active_DatasetRow_U231.IsM030_機械運転_港湾船舶供用ランクNull) AndAlso active_DatasetRow_U231.M030_機械運転_港湾船舶供用ランク <> "" Then active_DatasetRow_U231.M030_機械運転_港湾船舶供用ランク = ""
        End If
        ' I060 is the only numeric setting between M030 and A016. A missing value clears it to
        ' DBNull, unlike its text neighbors on either side.
        If activeRow.T031_I060_単価表_歩掛_項目値.HasValue Then
            If active_DatasetRow_U231.IsI060_単価表_歩掛_項目値Null OrElse active_DatasetRow_U231.I060_単価表_歩掛_項目値 <> activeRow.T031_I060_単価表_歩掛_項目値.Value Then active_DatasetRow_U231.I060_単価表_歩掛_項目値 = activeRow.T031_I060_単価表_歩掛_項目値.Value
        Else
            active_DatasetRow_U231.SetI060_単価表_歩掛_項目値Null()
        End If
        ' A016 is copied near the end although its number is lower than the A02x columns, so block
        ' order here does not follow column numbers.
        If activeRow.T031_A016_県別仕様区分_子設計書基本情報_事業名称 IsNot Nothing Then
            If active_DatasetRow_U231.IsA016_県別仕様区分_子設計書基本情報_事業名称Null OrElse active_DatasetRow_U231.A016_県別仕様区分_子設計書基本情報_事業名称 <> activeRow.T031_A016_県別仕様区分_子設計書基本情報_事業名称 Then active_DatasetRow_U231.A016_県別仕様区分_子設計書基本情報_事業名称 = activeRow.T031_A016_県別仕様区分_子設計書基本情報_事業名称
        Else
            If (Not active_DatasetRow_U231.IsA016_県別仕様区分_子設計書基本情報_事業名称Null) AndAlso active_DatasetRow_U231.A016_県別仕様区分_子設計書基本情報_事業名称 <> "" Then active_DatasetRow_U231.A016_県別仕様区分_子設計書基本情報_事業名称 = ""
        End If
        ' The clearing branch below also targets M900_M_予備9, keeping the same pairing for the
        ' empty case.
        If activeRow.T031_M900_M_予備8 IsNot Nothing Then
            ' T031_M900_M_予備8 is stored in M900_M_予備9. The suffix numbers differ, so the
            ' source and target do not line up by name.
            If active_DatasetRow_U231.IsM900_M_予備9Null OrElse active_DatasetRow_U231.M900_M_予備9 <> activeRow.T031_M900_M_予備8 Then active_DatasetRow_U231.M900_M_予備9 = activeRow.T031_M900_M_予備8
        Else
            If (Not active_DatasetRow_U231.IsM900_M_予備9Null) AndAlso active_DatasetRow_U231.M900_M_予備9 <> "" Then active_DatasetRow_U231.M900_M_予備9 = ""
        End If
        If activeRow.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 IsNot Nothing Then
            ' T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 is stored in A018_予備_子設計書基本情報_工事名称2.
            ' Only the A018 prefix and the tail of the name match.
            If active_DatasetRow_U231.IsA018_予備_子設計書基本情報_工事名称2Null OrElse active_DatasetRow_U231.A018_予備_子設計書基本情報_工事名称2 <> activeRow.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 Then active_DatasetRow_U231.A018_予備_子設計書基本情報_工事名称2 = activeRow.T031_A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2
        Else
            ' An empty source blanks A018_予備_子設計書基本情報_工事名称2 to "" only when it holds text. This
            ' method never writes DBNull to that column.
            If (Not active_DatasetRow_U231.IsA018_予備_子設計書基本情報_工事名称2Null) AndAlso active_DatasetRow_U231.A018_予備_子設計書基本情報_工事名称2 <> "" Then active_DatasetRow_U231.A018_予備_子設計書基本情報_工事名称2 = ""
        End If
        ' A019 has the same name on both sides. In the present branch the source property is read
        ' up to three times: for the Nothing test, for <>, and for the assignment.
        If activeRow.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 IsNot Nothing Then
            If active_DatasetRow_U231.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null OrElse active_DatasetRow_U231.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 <> activeRow.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 Then active_DatasetRow_U231.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = activeRow.T031_A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1
        Else
            If (Not active_DatasetRow_U231.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null) AndAlso active_DatasetRow_U231.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 <> "" Then active_DatasetRow_U231.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = ""
        End If
        ' I066 is numeric and sits between text blocks, so the HasValue test and DBNull clear
        ' apply here rather than the empty-string rule.
        If activeRow.T031_I066_諸雑費端数処理.HasValue Then
            If active_DatasetRow_U231.IsI066_諸雑費端数処理Null OrElse active_DatasetRow_U231.I066_諸雑費端数処理 <> activeRow.T031_I066_諸雑費端数処理.Value Then active_DatasetRow_U231.I066_諸雑費端数処理 = activeRow.T031_I066_諸雑費端数処理.Value
        Else
            ' Trace: source I066 = 0 against DBNull stores 0. An empty source against a stored 0
            ' sets DBNull.
            active_DatasetRow_U231.SetI066_諸雑費端数処理Null()
        End If
        If activeRow.T031_I056_マイナス金額端数処理.HasValue Then
            ' T031_I056_マイナス金額端数処理 is stored in I056_I_予備2, so the target column name says
            ' nothing about the setting it holds.
            If active_DatasetRow_U231.IsI056_I_予備2Null OrElse active_DatasetRow_U231.I056_I_予備2 <> activeRow.T031_I056_マイナス金額端数処理.Value Then active_DatasetRow_U231.I056_I_予備2 = activeRow.T031_I056_マイナス金額端数処理.Value
        Else
            ' Clearing writes DBNull to I056_I_予備2. As with the other numeric columns, it does not
            ' first check that the column held a value.
            active_DatasetRow_U231.SetI056_I_予備2Null()
        End If
        If activeRow.T031_M031_端数処理_集計 IsNot Nothing Then
            ' T031_M031_端数処理_集計 is stored in M031_M_予備6. This is the last column written, and
            ' it follows the same empty-string rule as the other text settings.
            If active_DatasetRow_U231.IsM031_M_予備6Null OrElse active_DatasetRow_U231.M031_M_予備6 <> activeRow.T031_M031_端数処理_集計 Then active_DatasetRow_U231.M031_M_予備6 = activeRow.T031_M031_端数処理_集計
        Else
            ' After this line every column handled here matches activeRow, except text columns
            ' with an absent source. Those keep DBNull or "", whichever they held, unless they
            ' held other text, which is blanked to "".
            If (Not active_DatasetRow_U231.IsM031_M_予備6Null) AndAlso active_DatasetRow_U231.M031_M_予備6 <> "" Then active_DatasetRow_U231.M031_M_予備6 = ""
        End If

    End Sub
#End Region

End Class
