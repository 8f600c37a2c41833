Imports System.Reflection
Imports System.Runtime.Serialization
Imports DalvoNor.Model
Imports DalvoNor.ViewModel

''' <summary>
''' The view models read their services from the WPF application object in their constructors,
''' which Mono lacks; these jobs are reached on an instance made without them (the methods under
''' test touch none of those services).
''' </summary>
Public Class ViewModelTests

    ''' <summary>
    ''' GetUninitializedObject builds the instance without running any constructor, so every field
    ''' starts as Nothing or zero; each test must set whatever fields the method under test reads,
    ''' as SetMember and EstimateOnDataset do.
    ''' </summary>
    Private Shared Function Create(Of T)() As T
        Return DirectCast(FormatterServices.GetUninitializedObject(GetType(T)), T)
    End Function

    <Fact>
    Public Sub LabourRateSwitchMonthFollowsTheOrdererRule()
        Dim vm = Create(Of ViewModel_歩掛年月日)()
        ' For 202405 the "国交省" rule gives 4 and the rule text naming 6月 gives 6; no orderer code
        ' is passed.
        Assert.Equal(4, vm.get切り替え月("国交省", 202405, ""))
        Assert.Equal(6, vm.get切り替え月("[単価適用日]が6月以降の場合は同年度、6月より前の場合は前年度", 202405, ""))
        ' Kanagawa (orderer region 14) moved its switch to August for the 2020 fiscal year only.
        Dim 神奈川 = "[単価適用日]が7月以降の場合は同年度、7月より前の場合は前年度_神奈川県"
        ' August needs both the 202010 date and an orderer code beginning V14: the same code with
        ' 202104, or 202010 with V34001, gets the rule's own 7.
        Assert.Equal(8, vm.get切り替え月(神奈川, 202010, "V14001"))
        Assert.Equal(7, vm.get切り替え月(神奈川, 202104, "V14001"))
        Assert.Equal(7, vm.get切り替え月(神奈川, 202010, "V34001"))
        ' With no orderer code, 広島市委託 gives 8 for 201904 and 7 for 201903, so its change falls
        ' between those two months.
        Assert.Equal(8, vm.get切り替え月("広島市委託", 201904, ""))
        Assert.Equal(7, vm.get切り替え月("広島市委託", 201903, ""))
        ' "画面指定" yields 0 rather than a month number.
        Assert.Equal(0, vm.get切り替え月("画面指定", 202405, ""))
    End Sub

    <Fact>
    Public Sub KeywordSearchNarrowsHitsToTheNumericRange()
        Dim vm = Create(Of ViewModel_Kensaku)()
        ' Each name becomes a bare model with only 名称 set; 継手 holds no number and 異径管 φ150×100
        ' holds two.
        Dim hits = {"管 φ100", "管 φ150", "管 φ250", "継手", "異径管 φ150×100"}.Select(Function(n) New KensakuTaisyoMeisai_Model With {.名称 = n}).ToList
        ' Reached by reflection through CallMember. With 100～200, φ100 stays, so the lower bound
        ' is inclusive; φ250 lies above the range and 継手 has no number, leaving three hits in
        ' input order.
        Dim kept = DirectCast(CallMember(vm, "数値範囲検索", hits, "100～200"), List(Of KensakuTaisyoMeisai_Model))
        ' A name holding two numbers in the range is kept once.
        Assert.Equal({"管 φ100", "管 φ150", "異径管 φ150×100"}, kept.Select(Function(m) m.名称))
        ' "-" and "^" separate the bounds as well; no range keeps every hit.
        Assert.Single(DirectCast(CallMember(vm, "数値範囲検索", hits, "200-300"), List(Of KensakuTaisyoMeisai_Model)))
        ' With 200-300 only φ250 remains; an empty range hands back the very list passed in, not a
        ' filtered copy.
        Assert.Same(hits, CallMember(vm, "数値範囲検索", hits, ""))
    End Sub

    ' --- Estimate view models (T031): sub-documents and code replacements, on in-memory datasets ---

    Private Shared Sub SetMember(target As Object, name As String, value As Object)
        ' Each level of the hierarchy is searched with DeclaredOnly, from the runtime type upward,
        ' because GetField on a derived type does not return private fields declared in its base
        ' classes; at each level a field wins over a property of the same name.
        Dim t = target.GetType
        Do While t IsNot Nothing
            Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly
            Dim f = t.GetField(name, flags)
            If f IsNot Nothing Then f.SetValue(target, value) : Return
            Dim p = t.GetProperty(name, flags)
            If p IsNot Nothing Then p.SetValue(target, value) : Return
            t = t.BaseType
        Loop
        ' Reaching the top of the hierarchy with no match throws, so a misspelt member name fails
        ' the test instead of leaving the member unset.
        Throw New MissingMemberException(name)
    End Sub

    Private Shared Function CallMember(target As Object, name As String, ParamArray args() As Object) As Object
        ' The method is found by name alone, so the name must be unique among the type's methods
        ' or GetMethod throws AmbiguousMatchException; the arguments are only matched when Invoke
        ' runs.
        Dim m = target.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            ' Invoke wraps any exception from the called method in TargetInvocationException;
            ' rethrowing the inner one lets a test see the method's own exception type.
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Adds a row with the given column values; other non-null columns get 0 or "".</summary>
    Private Shared Function AddEstimateRow(table As DataTable, ParamArray values() As Object) As DataRow
        Dim row = table.NewRow
        ' values holds name/value pairs, so its length must be even: ("L000_設計書No", 1,
        ' "L001_積算No", 0) sets those two columns.
        For i = 0 To values.Length - 1 Step 2
            row(CStr(values(i))) = values(i + 1)
        Next
        For Each c As DataColumn In table.Columns
            ' Columns that refuse DBNull and got no value receive "" if they hold strings,
            ' otherwise 0 converted to the column's type, so Rows.Add does not reject the row for
            ' a null in a non-null column.
            If Not c.AllowDBNull AndAlso row.IsNull(c) Then row(c) = If(c.DataType Is GetType(String), CObj(""), Convert.ChangeType(0, c.DataType))
        Next
        table.Rows.Add(row)
        Return row
    End Function

    ''' <summary>
    ''' Design document 1 with estimate 0 (levels 10, 20 and 30) as loaded from storage, in the
    ''' Sagyo (U tables) or Sekkeisyo (T tables) dataset, behind a view model made without services.
    ''' </summary>
    Private Shared Function EstimateOnDataset(vm As ViewModel_T031_設計書_積算, ds As DataSet, u As String, dsField As String) As DataSet
        ' u is the table prefix, "U" or "T", so u & "030" names U030 or T030; this row is the
        ' header of design document 1.
        AddEstimateRow(ds.Tables(u & "030"), "L000_設計書No", 1)
        ' Estimate 0 of document 1; every later row repeats both keys.
        AddEstimateRow(ds.Tables(u & "031"), "L000_設計書No", 1, "L001_積算No", 0)
        ' One 040 row and one 000 row per level 10, 20 and 30; the 000 table holds the estimate
        ' and level under its own column names.
        For Each level In {10, 20, 30}
            AddEstimateRow(ds.Tables(u & "040"), "L000_設計書No", 1, "L001_積算No", 0, "L002_階層ID", level, "M900_M_予備2", "")
            AddEstimateRow(ds.Tables(u & "000"), "L000_設計書No", 1, "L001_設計書階層積算No", 0, "L002_設計書階層カウントNo", level)
        Next
        ' Only level 30 gets a 042 row, keyed "k", and a 043 row; SubDocumentRows relies on this
        ' when it counts 042 rows below level 30.
        AddEstimateRow(ds.Tables(u & "042"), "L000_設計書No", 1, "L001_積算No", 0, "L002_階層ID", 30, "A001_Key_変数名_一覧名_規格順序_選択順", "k")
        AddEstimateRow(ds.Tables(u & "043"), "L000_設計書No", 1, "L001_積算No", 0, "L002_階層ID", 30)
        ' AcceptChanges marks every seeded row Unchanged, as rows read from storage are, so a
        ' later delete of one leaves it in the table marked Deleted instead of removing it.
        ds.AcceptChanges()
        ' The dataset is set by field name because the Sagyo and Sekkeisyo view models are given
        ' it under different fields, _dsSagyo and _dsSekkeisyo.
        SetMember(vm, dsField, ds)
        vm.設計書No = "1"
        SetMember(vm, "積算ID", 0)
        For Each name In {"lstT031_複数設計書_表題", "lstT031_複数設計書_明細"}
            ' Each list property gets a new, empty instance of its own declared type, looked up on
            ' the base view model; without this both would still be Nothing after Create.
            SetMember(vm, name, Activator.CreateInstance(GetType(ViewModel_T031_設計書_積算).GetProperty(name).PropertyType))
        Next
        Return ds
    End Function

    Private Shared Function SubDocument() As Row_複数設計書
        ' The expense name holds a title and a spec joined by CrLf, the form the insert is
        ' expected to split.
        Return New Row_複数設計書 With {.経費区分名 = "名称" & vbCrLf & "規格", .工事費名 = "工事"}
    End Function

    Private Shared Function SubDocumentRows(ds As DataSet, u As String) As Integer
        ' Counts the current rows a sub-document can add: rows at estimate number 100000 or above,
        ' where the first sub-document starts, plus 042 rows below level 30, since the seeded 042
        ' row sits at 30. A filtered Select sees only current rows, so Deleted rows are not
        ' counted.
        Return ds.Tables(u & "031").Select("L001_積算No >= 100000").Length +
               ds.Tables(u & "040").Select("L001_積算No >= 100000").Length +
               ds.Tables(u & "000").Select("L001_設計書階層積算No >= 100000").Length +
               ds.Tables(u & "042").Select("L001_積算No >= 100000 OR L002_階層ID < 30").Length +
               ds.Tables(u & "043").Select("L001_積算No >= 100000").Length
    End Function

    <Fact>
    Public Sub SagyoSubDocumentAddedThenRemovedBeforeSavingLeavesNoRows()
        Dim vm = Create(Of ViewModel_T031_設計書_積算_SagyoDS)()
        Dim ds = EstimateOnDataset(vm, New DataSet_Sagyo, "U", "_dsSagyo")
        Assert.True(vm.insert_複数設計書レコード(0, SubDocument()))
        Assert.NotEqual(0, SubDocumentRows(ds, "U"))
        ' The rows just added leave their tables while the delete walks them.
        Assert.True(vm.delete_複数設計書レコード(0))
        Assert.Equal(0, SubDocumentRows(ds, "U"))
    End Sub

    <Fact>
    Public Sub SagyoSubDocumentCanBeAddedAgainAfterASavedOneWasRemoved()
        Dim vm = Create(Of ViewModel_T031_設計書_積算_SagyoDS)()
        Dim ds = EstimateOnDataset(vm, New DataSet_Sagyo, "U", "_dsSagyo")
        Assert.True(vm.insert_複数設計書レコード(0, SubDocument()))
        ' AcceptChanges plays the part of a save, turning the inserted rows from Added to
        ' Unchanged.
        ds.AcceptChanges()
        ' The removed rows stay in their tables, marked Deleted, until the next save.
        Assert.True(vm.delete_複数設計書レコード(0))
        Assert.True(vm.insert_複数設計書レコード(0, SubDocument()))
        ' Select counts only current rows, so the Deleted rows of the first sub-document are not
        ' among the expected 2; the second insert has to succeed while they still sit in the
        ' table.
        Assert.Equal(2, ds.Tables("U031").Select("L001_積算No >= 100000").Length)
    End Sub

    <Fact>
    Public Sub SagyoSubDocumentNameSplitsIntoTitleAndSpecOnCrLf()
        Dim vm = Create(Of ViewModel_T031_設計書_積算_SagyoDS)()
        Dim ds = EstimateOnDataset(vm, New DataSet_Sagyo, "U", "_dsSagyo")
        Assert.True(vm.insert_複数設計書レコード(0, SubDocument()))
        ' The first sub-document takes estimate number 100000, and exactly one U031 row carries
        ' it, as Single requires.
        Dim row = ds.Tables("U031").Select("L001_積算No = 100000").Single
        ' The text before CrLf lands in the A011 title column and the text after it in the A012
        ' spec column.
        Assert.Equal("名称", row("A011_経費区分名称_子設計書基本情報_事業名称タイトル"))
        Assert.Equal("規格", row("A012_経費区分規格_子設計書基本情報_工事名称タイトル"))
    End Sub

    <Fact>
    Public Sub SekkeisyoSubDocumentAddedThenRemovedBeforeSavingLeavesNoRows()
        ' The same add-and-remove run on the Sekkeisyo view model and the T tables; only the
        ' prefix and the dataset field change.
        Dim vm = Create(Of ViewModel_T031_設計書_積算_SekkeisyoDS)()
        Dim ds = EstimateOnDataset(vm, New DataSet_Sekkeisyo, "T", "_dsSekkeisyo")
        Assert.True(vm.insert_複数設計書レコード(0, SubDocument()))
        Assert.NotEqual(0, SubDocumentRows(ds, "T"))
        Assert.True(vm.delete_複数設計書レコード(0))
        Assert.Equal(0, SubDocumentRows(ds, "T"))
    End Sub

    <Fact>
    Public Sub SekkeisyoSubDocumentCanBeAddedAgainAfterASavedOneWasRemoved()
        Dim vm = Create(Of ViewModel_T031_設計書_積算_SekkeisyoDS)()
        Dim ds = EstimateOnDataset(vm, New DataSet_Sekkeisyo, "T", "_dsSekkeisyo")
        Assert.True(vm.insert_複数設計書レコード(0, SubDocument()))
        ds.AcceptChanges()
        Assert.True(vm.delete_複数設計書レコード(0))
        Assert.True(vm.insert_複数設計書レコード(0, SubDocument()))
        Assert.Equal(2, ds.Tables("T031").Select("L001_積算No >= 100000").Length)
    End Sub

    ''' <summary>
    ''' Runs the code-replacement steps as the estimate screen does: the rules are checked, the
    ''' stored rules deleted and new ones inserted, then cleared.
    ''' </summary>
    Private Shared Sub ReplaceAndClearCodeReplacementRules(vm As ViewModel_T031_設計書_積算, rules As DataTable)
        ' With only the seeded rule, whose M900_M_予備1 holds 計算設定_ID=K1, the check answers
        ' 全て_計算設定_ID有り.
        Assert.Equal("全て_計算設定_ID有り", CallMember(vm, "T041_コード置き換え_Check"))
        ' The rules are entered again: the old ones go and the new ones come in their place.
        CallMember(vm, "T041_コード置き換え_Delete")
        ' A and B mirror the seeded row's A001_Key1 and A011_データ1 values, with K2 as the new ID;
        ' the select below shows that B lands in A011_データ1.
        CallMember(vm, "T041_コード置き換え_Insert", 0, "A", "B", "K2", Nothing)
        Assert.Equal("全て_計算設定_ID有り", CallMember(vm, "T041_コード置き換え_Check"))
        ' Only current rows are selected, so the seeded rule, now Deleted, is left out and the
        ' single row left must be the new one holding B rather than C.
        Assert.Equal("B", rules.Select("", "", DataViewRowState.CurrentRows).Single()("A011_データ1"))
        ' The list is emptied: the rules are only deleted, and none are left to check.
        CallMember(vm, "T041_コード置き換え_Delete")
        ' Once no current rule remains, the check answers "T041無し" instead.
        Assert.Equal("T041無し", CallMember(vm, "T041_コード置き換え_Check"))
        Assert.Empty(rules.Select("", "", DataViewRowState.CurrentRows))
    End Sub

    <Fact>
    Public Sub SagyoCodeReplacementRulesCanBeReplacedAndCleared()
        Dim vm = Create(Of ViewModel_T031_設計書_積算_SagyoDS)()
        Dim ds = EstimateOnDataset(vm, New DataSet_Sagyo, "U", "_dsSagyo")
        ' One stored rule at level 10 with key A, data C and 計算設定_ID=K1; in U041 the column given
        ' 7 is named I000_区分_1_明細_5_共通基礎単価_6_共通損料単価.
        AddEstimateRow(ds.Tables("U041"), "L000_設計書No", 1, "L001_積算No", 0, "L002_階層ID", 10, "I000_区分_1_明細_5_共通基礎単価_6_共通損料単価", 7,
               "L004_区分行", 0, "A001_Key1", "A", "A011_データ1", "C", "M900_M_予備1", "計算設定_ID=K1;")
        ' Accepted like the other seeded rows, so the rule counts as stored and its delete leaves
        ' it in the table marked Deleted.
        ds.AcceptChanges()
        ReplaceAndClearCodeReplacementRules(vm, ds.Tables("U041"))
    End Sub

    <Fact>
    Public Sub SekkeisyoCodeReplacementRulesCanBeReplacedAndCleared()
        Dim vm = Create(Of ViewModel_T031_設計書_積算_SekkeisyoDS)()
        Dim ds = EstimateOnDataset(vm, New DataSet_Sekkeisyo, "T", "_dsSekkeisyo")
        ' Same rule as in the Sagyo test; T041 names the column given 7
        ' I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価.
        AddEstimateRow(ds.Tables("T041"), "L000_設計書No", 1, "L001_積算No", 0, "L002_階層ID", 10, "I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価", 7,
               "L004_区分行", 0, "A001_Key1", "A", "A011_データ1", "C", "M900_M_予備1", "計算設定_ID=K1;")
        ds.AcceptChanges()
        ReplaceAndClearCodeReplacementRules(vm, ds.Tables("T041"))
    End Sub

    <Fact>
    Public Sub FormulaBracketsOfACallInsideASumCloseInStep()
        Dim vm = Create(Of ViewModel_Calc)()
        ' Tx1 to Tx4, Msg, Erc and Dsp carry state from token to token: the lambda closes over
        ' these locals, so what one call writes into them is what the next call reads.
        Dim Tx1 = "", Tx2 = "", Tx3 = "", Tx4 = "", Msg = ""
        Dim Erc As Long = 0
        Dim Dsp As Integer = 0
        ' Tokens of "合算(a+f(b))": each function name leaves kind "H", and 合算 also leaves its "G" mark.
        Dim Token = Sub(text As String)
                        Assert.True(vm.Calc_KigouSub(0, 0, 0, 0, 0, 0, 0, "", 0, Date.Today, -1, text, Tx1, Tx2, Tx3, Tx4, Erc, Dsp, Msg))
                    End Sub
        ' Setting Tx1 to "H" before each "(" stands in for the function-name token that precedes
        ' the bracket.
        Tx1 = "H" : Tx4 = "G"
        Token("(")
        Tx1 = "H"
        Token("(")
        ' Inside the inner call the 合算 mark has become "G3".
        Assert.Equal("G3", Tx4)
        Token(")")
        Token(")")
        ' After both closing brackets Tx3 and Tx4 are empty again and Erc is still 0, so each ")"
        ' closed the bracket it belongs to.
        Assert.Equal("", Tx3)
        Assert.Equal("", Tx4)
        Assert.Equal(0L, Erc)
    End Sub

    <Fact>
    Public Sub FormulaValueStoredAfterADeleteGetsItsOwnRow()
        Dim vm = Create(Of ViewModel_Calc)()
        ' Create ran no constructor, so the dataset and the index dictionary would otherwise be
        ' Nothing; both start empty here.
        vm._dsSekkeisyo = New DataSet_Sekkeisyo
        vm._dicIndex_T042_L001_L002_I000_A001 = New Dictionary(Of String, Integer)
        ' a=1 and b=2 are stored under the same four keys (1, 1, 1, 0) and then accepted, so both
        ' count as saved.
        vm.Put_Data(1, 1, 1, 0, "a", "1", "", "", "", 0D, 0, "", "", 0L, 0, "")
        vm.Put_Data(1, 1, 1, 0, "b", "2", "", "", "", 0D, 0, "", "", 0L, 0, "")
        vm._dsSekkeisyo.AcceptChanges()
        ' a was accepted before this delete, the case where a removed row stays in its table until
        ' the next save.
        vm.Delete_Data(1, 1, 1, 0, "a", "", "", "", "", 0D, 0, "", "", 0L, 0, "")
        ' c is stored after the delete; reading back b as 2 and c as 3 shows c got a row of its
        ' own rather than taking b's.
        vm.Put_Data(1, 1, 1, 0, "c", "3", "", "", "", 0D, 0, "", "", 0L, 0, "")
        Dim Value = Function(name As String) As String
                        Dim A010 = "", A011 = "", A012 = "", A013 = "", m010 = "", M011 = "", Msg = ""
                        Dim C010 As Decimal, I010 As Integer, Dsp As Integer, Erc As Long
                        ' Get_Data returns the stored value through its ByRef arguments; only A010
                        ' is read.
                        vm.Get_Data(1, 1, 1, 0, name, A010, A011, A012, A013, C010, I010, m010, M011, Erc, Dsp, Msg)
                        Return A010
                    End Function
        Assert.Equal("2", Value("b"))
        Assert.Equal("3", Value("c"))
    End Sub

    <Fact>
    Public Sub EditedLinePropertiesAreWrittenUnderTheirNames()
        Dim vm = Create(Of ViewModel_PropertyData_明細)()
        Dim row = DirectCast(New DataSet_Sekkeisyo().Tables("T040").NewRow(), DataSet_Sekkeisyo.T040Row)
        ' The edits are keyed by property names, not column names: 損料優先順位 must land in
        ' M150_最優先損料単価 and 労務費一括割増 in M033_労務費一括割増.
        Dim edits As New Dictionary(Of String, Object) From {{"損料優先順位", "3"}, {"労務費一括割増", "1"}}
        ' The row is new and never added to its table; Nothing goes in as the first argument and
        ' the T041 list is empty.
        vm.UpdatePropertyData(Nothing, row, New List(Of DataSet_Sekkeisyo.T041Row), edits)
        Assert.Equal("3", row.M150_最優先損料単価)
        Assert.Equal("1", row.M033_労務費一括割増)
    End Sub

    <Fact>
    Public Sub BasePriceResultShowsTheStoredPriceCode()
        Dim vm = Create(Of ViewModel_マスター検索_基礎単価)()
        ' M900 holds name=value pairs ended by ";"; the price code is its コード entry, KT0101, not
        ' A010.
        Dim model As New KensakuTaisyoMeisai_Model With {.A010 = "1001", .M900 = "階層=土木;コード=KT0101;単位=m"}
        Dim result = vm.KensakuTaisyoMeisai_Model_To_Row_Select_検索結果(model)
        Assert.Equal("KT0101", result.単価コード)
    End Sub

    <Fact>
    Public Sub LabourYearDropdownKeepsOlderYearsAfterASharedDate()
        Dim vm = Create(Of ViewModel_歩掛年月日)()
        ' A filled full list keeps getItemsSource from reading the tables again.
        vm.lst歩掛年月日全て = New List(Of Row_歩掛年月日) From {New Row_歩掛年月日 With {.歩掛年月日 = #3/24/2024#}}
        vm.lst歩掛年度_履歴 = New List(Of Row_歩掛年月日)
        ' The 広島市委託 copy of an edition shares its date under another year label.
        vm.lst歩掛年度のみ = New List(Of Row_歩掛年月日) From {
            New Row_歩掛年月日 With {.歩掛年度 = "令和05年度 (令和06年5月改訂)", .歩掛年月日 = #3/24/2024#, .DispLabel = "令和05年度 (令和06年5月改訂)"},
            New Row_歩掛年月日 With {.歩掛年度 = "令和05年度", .歩掛年月日 = #3/24/2024#, .DispLabel = "令和05年度"},
            New Row_歩掛年月日 With {.歩掛年度 = "令和04年度 (令和05年5月改訂)", .歩掛年月日 = #3/24/2023#, .DispLabel = "令和04年度 (令和05年5月改訂)"}}
        ' The two entries dated 3/24/2024 share one key holding the first one's label, the
        ' 令和06年5月改訂 revision, and the 2023 edition after them still gets a key of its own, in list
        ' order.
        Dim dict = vm.getlst歩掛年度と履歴()
        Assert.Equal({#3/24/2024#, #3/24/2023#}, dict.Keys)
        Assert.Equal("令和05年度 (令和06年5月改訂)", dict(#3/24/2024#))
    End Sub

#Region "Search (ViewModel_Kensaku)"

    ''' <summary>A search view model with the text helpers and Global_Variable its fields hold, made without the WPF services.</summary>
    Private Shared Function CreateKensaku() As ViewModel_Kensaku
        Dim vm = Create(Of ViewModel_Kensaku)()
        SetMember(vm, "skData", New FenleTra.Common.ObraNex.DalviLin)
        SetMember(vm, "skDic", New FenleTra.Common.Dictionary)
        ' Global_Variable is also made by Create, so its own fields start empty too.
        SetMember(vm, "Global_Variable", Create(Of Global_Variable)())
        Return vm
    End Function

    <Fact>
    Public Sub KeywordConversionKeepsHeightAndLengthInOtherWords()
        Dim vm = CreateKensaku()
        ' With マスター区分 D and an empty options dictionary, the converted keyword still holds both 高圧
        ' and 延長.
        Dim keyword = vm.検索キーワード_変換("高圧洗浄機 延長", New Dictionary(Of String, Object), New Row_Select_検索キーワード With {.マスター区分 = "D"})
        Assert.Contains("高圧", keyword)
        Assert.Contains("延長", keyword)
    End Sub

    <Fact>
    Public Sub UnitExtractionTakesTheLongerUnit()
        Dim vm = CreateKensaku()
        Dim unit As String = ""
        ' The number comes back as full-width digits followed by "_", and the unit gets the whole
        ' 円／個所, with a full-width slash, rather than a shorter unit.
        Assert.Equal("１００_", vm.MojiSeiri_Itigenka_単位("100円/個所", unit))
        Assert.Equal("円／個所", unit)
    End Sub

    <Fact>
    Public Sub RequiredWordCheckReadsRecycledFromTheRMark()
        ' An orderer value with "r" (recycled) meets a master name with 再生.
        Dim vm = CreateKensaku()
        ' The value is given as a half-width r with full-width digits in each of the three orderer
        ' slots.
        Assert.True(vm.GetHacyuJyokenValue_sub_判定_必須文字("ｒ４０", "ｒ４０", "ｒ４０", "再生クラッシャーラン", "再生クラッシャーラン", "種別"))
    End Sub

    <Fact>
    Public Sub ListDefinitionCodeExclusionIgnoresDoubleSpaces()
        Dim vm = CreateKensaku()
        Dim hits = {"B100", "D100"}.Select(Function(c) New KensakuTaisyoMeisai_Model With {.A010 = c, .M900 = ""}).ToList
        ' Reached by reflection. D100 is dropped by the code D1 and B100 is kept, so the empty
        ' piece between the two spaces excludes nothing.
        Dim kept = DirectCast(CallMember(vm, "検索結果に対する除外", "除外コード=D1  D2", hits), List(Of KensakuTaisyoMeisai_Model))
        Assert.Equal({"B100"}, kept.Select(Function(m) m.A010))
    End Sub

    <Fact>
    Public Sub ResultTextKeepsRowsAfterASkippedRow()
        ' The first row has no usable code and is skipped; the second must still be listed.
        Dim vm = CreateKensaku()
        Dim rows = New List(Of KensakuTaisyoMeisai_Model) From {
            New KensakuTaisyoMeisai_Model With {.A001 = "X", .A006 = "Z", .M900 = "", .名称 = "杭"},
            New KensakuTaisyoMeisai_Model With {.A001 = "D0001", .M900 = "", .名称 = "砂"}}
        ' The result is text of name=value pairs each ended by ";", so "A001=D0001;" in it means
        ' that row was listed.
        Dim text = vm.lstTankahyoItiran_Hyoji_To_文字列("", New Dictionary(Of String, Object) From {{"モード", "自動積み上げ"}}, rows)
        Assert.Contains("A001=D0001;", text)
        Assert.DoesNotContain("A001=X;", text)
    End Sub

    <Fact>
    Public Sub ResultTextListsRowsWithoutACategoryLetter()
        ' A code outside B, D, I and J with no A6_7_8 leaves A006 blank; the row is listed with the others.
        Dim vm = CreateKensaku()
        Dim rows = New List(Of KensakuTaisyoMeisai_Model) From {
            New KensakuTaisyoMeisai_Model With {.A001 = "D0001", .M900 = "", .名称 = "砂"},
            New KensakuTaisyoMeisai_Model With {.A001 = "E0001", .M900 = "", .名称 = "杭"}}
        Dim text = vm.lstTankahyoItiran_Hyoji_To_文字列("", New Dictionary(Of String, Object) From {{"モード", "自動積み上げ"}}, rows)
        Assert.Contains("A001=D0001;", text)
        Assert.Contains("A001=E0001;", text)
    End Sub

#End Region

End Class
