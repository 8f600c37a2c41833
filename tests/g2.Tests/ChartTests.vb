''' <summary>F100F 工程表 (chart item, bar, monthly quantities and their output; links F102F, F103F, F104F, F110F); T100F item select.</summary>
Public Class ChartTests
    Inherits G2Session

    ''' <summary>
    ''' Template 5 of document 1 as a process chart: item 2 is the chart (table 101, kub 0) whose grid columns
    ''' s_0001 defines (":col=N:" rows of table 101); item 1 the monthly quantities (table 103, mon010, months 1
    ''' to 3) that the template's B2 names. The period is April to June 2024 (t_0032); work item 10001 (掘削工,
    ''' 120 m3) under 直接工事費 has its bar (t_0102), linked after the bar of 10002 (t_0104, grid 104's columns from
    ''' s_0001), and an April quantity of 40 (t_0103).
    ''' </summary>
    Private Shared Function Chart() As F100F
        Dim sql As New List(Of String) From {
            "INSERT INTO s_0001 (tin000, int000, sin000, int001, int002, vch010, vch020) VALUES (0, 101, 0, 0, 0, '工程表', 'command')",
            "INSERT INTO s_0001 (tin000, int000, sin000, int001, int002, vch010, vch020, tex010) VALUES " &
                "(0, 101, 0, 0, 6010, '工種', 'imtext', ':col=0:width=100:'), (0, 101, 0, 0, 1010, '数量', 'imnumber', ':col=1:width=60:'), " &
                "(0, 101, 0, 0, 6013, '単位', 'imtext', ':col=2:width=40:'), (0, 101, 0, 0, 4001, 'ｺｰﾄﾞ', 'imnumber', ':col=3:width=0:'), " &
                "(0, 101, 0, 0, 3010, '区分', 'imnumber', ':col=4:width=0:')",
            "INSERT INTO s_0001 (tin000, int000, sin000, int001, int002, vch010, vch020, tex010) VALUES " &
                "(0, 104, 0, 0, 0, '', 'imnumber', ':col=0:width=0:'), (0, 104, 0, 0, 4000, '', 'imnumber', ':col=1:width=0:'), (0, 104, 0, 0, 1, '', 'imnumber', ':col=2:width=0:'), " &
                "(0, 104, 0, 0, 4001, '', 'imnumber', ':col=3:width=0:'), (0, 104, 0, 0, 4002, '', 'imnumber', ':col=4:width=0:'), (0, 104, 0, 0, 4003, '先行タスク', 'combo', ':col=5:width=200:'), " &
                "(0, 104, 0, 0, 6010, '備考', 'imtext', ':col=6:width=100:')",
            "INSERT INTO t_0012 (tin000, int000, int001, int002, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES " &
                "(11, 1, 5, 1, 1, 0, 103, 0, 1010, 1, 0, 0, 0, '月別数量', 'MS UI Gothic', 9, 10, 10, 100, 20), (11, 1, 5, 2, 2, 0, 101, 0, 0, 1, 0, 0, 0, '工程表', 'MS UI Gothic', 9, 10, 40, 100, 20)",
            "WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 110) INSERT INTO t_0013 (tin000, int000, int001, int002, int003, int010) " &
                "SELECT 11, 1, 5, k, i, CASE WHEN k = 1 AND i IN (4, 7, 9, 11) THEN 1 WHEN k = 1 AND i = 10 THEN 3 ELSE 0 END FROM n, (SELECT 1 AS k UNION SELECT 2)",
            "INSERT INTO t_0032 (tin000, int000, tin001, int001, dat010) VALUES (11, 1, 0, 2, '2024-04-01 00:00:00'), (11, 1, 0, 3, '2024-06-30 00:00:00')",
            "INSERT INTO t_0100 (tin000, int000, int001, int002, int003) VALUES (11, 1, 10, 0, 1), (11, 1, 30, 2, 1), (11, 1, 10001, 10, 1), (11, 1, 10002, 10, 2)",
            "INSERT INTO t_0102 (tin000, int000, tin001, int001, int002, dat010, dat011) VALUES (11, 1, 0, 1, 10001, '2024-04-11 00:00:00', '2024-04-20 00:00:00'), (11, 1, 0, 2, 10002, '2024-04-01 00:00:00', '2024-04-08 00:00:00')",
            "INSERT INTO t_0104 (tin000, int000, tin001, int001, int002, int003, sin020, sin021, vch010) VALUES (11, 1, 0, 1, 1, 2, 0, 0, '床掘後')",
            "INSERT INTO t_0103 (tin000, int000, tin001, int001, int002, mon010, dat010) VALUES (11, 1, 0, 0, 10001, 40, '2024-04-01 00:00:00')"}
        For t As Integer = 0 To 2
            sql.Add("INSERT INTO t_0101 (tin000, int000, tin001, int001, sin010, sin020, mon010, mon011, mon012, rea010, vch010, vch011, vch012, vch013, tex010) VALUES " &
                    "(11, 1, " & t & ", -1, 0, 0, 0, 0, 0, 20, '', '', '', '', ''), (11, 1, " & t & ", 10, 0, 0, 1, 0, 0, 0, '直接工事費', '', '', '式', ''), " &
                    "(11, 1, " & t & ", 30, 0, 0, 1, 0, 0, 0, '経費', '', '', '式', ''), (11, 1, " & t & ", 10001, -1, 0, 120, 0, 0, 0, '掘削工', '', '', 'm3', ''), " &
                    "(11, 1, " & t & ", 10002, -1, 0, 50, 0, 0, 0, '床掘工', '', '', 'm3', '')")
        Next
        EditorTests.Exec(Nothing, sql.ToArray())
        Dim doc = EditorTests.DocumentWith("工程表", 100)
        Dim frm As New F100F
        Assert.True(F100Sho(frm, doc, 1))
        Return frm
    End Function

    ''' <summary>The grid lists the work items under their headings (tree node T10 chosen); the bar spans its ten days on its row.</summary>
    <Fact>
    Public Sub F100_ChartItem_ListsWorkItemWithItsBar()
        Dim frm = Chart()
        Assert.Equal("T10", frm.TreeView(0).SelectedNode.Name)
        Dim grid = frm.FpSpread1.Sheets(0)
        Assert.Equal({"直接工事費", "掘削工", "床掘工", "経費"}, Enumerable.Range(0, 4).Select(Function(r) grid.Cells(r, 0).Text).ToArray())
        Dim bar = frm.FpSpread4.Sheets(0).GetShape("Activity1")
        Dim w = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
        Assert.Equal(10 * w, bar.Left)
        Assert.Equal(10 * w, bar.Width)
        Assert.Equal(24, bar.Top)
    End Sub

    ''' <summary>E000Out through F100Out: the comment of B2 names item 1, whose April quantity goes into B2.</summary>
    <Fact>
    Public Sub F100_MonthlyQuantity_WrittenIntoOutputWorkbook()
        Dim frm = Chart()
        Dim strEx As String = ""
        Assert.True(E000Out(New Q000F With {.strMode = "F100", .frm = frm}, frm.frm, 1, strEx), strEx)
        Using st = File.OpenRead(Path.Combine(Path.GetTempPath(), "CalvaNor", "g2", "temp.xls"))
            Dim row = New NPOI.HSSF.UserModel.HSSFWorkbook(st).GetSheet("工程表").GetRow(1)
            Assert.Equal(40, row.GetCell(1).NumericCellValue)
        End Using
    End Sub

    ''' <summary>
    ''' The item catalogue: group 1 (工事概要) under kub 0's root with item 工事名, group 2 (工期) under group 1 with
    ''' item 着手日. T100Sho on a new template's working copy (as O000F's 書換え does): the tree lists the groups, choosing
    ''' group 1 lists its item, ▽ adds it and OK stores it with the template (t_1012, tin000 30).
    ''' </summary>
    <Fact>
    Public Sub T100_ItemSelect_ListsCatalogueAndStoresChosenItem()
        EditorTests.Exec(Nothing, "INSERT INTO s_0000 (tin000, int000, int001, int002, vch010) VALUES (0, 1, 0, 1, '工事概要'), (0, 2, 1, 1, '工期')",
            "INSERT INTO s_0001 (tin000, int000, sin000, int001, int002, int003, vch010, vch020) VALUES (0, 36, 0, 1, 6010, 1, '工事名', 'imtext'), (0, 32, 0, 2, 2010, 2, '着手日', 'imdate')")
        Dim first = If(Global.g2.My.MyProject.Forms.N100F.IsHandleCreated, Nothing, G2Fixture.Answer("確認"))
        Dim frm As New O000F With {.intTool = 0, .intMode = MODE.MODE_NEW}
        If first IsNot Nothing Then first.Wait()
        Dim lngUID As Integer = 0
        Assert.True(U000AddKey(frm, lngUID))
        frm.lngUID = lngUID
        Dim tree As String = Nothing, listed As String = Nothing
        Dim t100 As New T100F
        Dim shown = G2Fixture.OnForm("項目選択",
            Sub(f)
                Dim tv = t100.TreeView(0)
                tree = String.Join(",", tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name & "=" & n.Text & "(" & String.Join(",", n.Nodes.Cast(Of TreeNode).Select(Function(c) c.Text)) & ")"))
                tv.SelectedNode = tv.Nodes("T01")
                listed = String.Join(",", t100.ListView(0).Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                t100.ListView(0).Items(0).Selected = True
                t100.Command_Renamed(2).PerformClick()
                t100.Command_Renamed(0).PerformClick()
            End Sub)
        T100Sho(t100, frm)
        Assert.Equal("項目選択", shown.Result)
        Assert.Equal("T01=工事概要(工期)", tree)
        Assert.Equal("工事名", listed)
        Assert.Equal(0, t100.intCancel)
        Dim rows = G2Fixture.Rows("SELECT vch010, tin010, int010, int011, int012 FROM t_1012 WHERE tin000 = 30 AND int000 = " & lngUID)
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("工事名", rows.Rows(0)("vch010"))
        Assert.Equal({0, 36, 1, 6010}, {"tin010", "int010", "int011", "int012"}.Select(Function(c) CInt(rows.Rows(0)(c))).ToArray())
    End Sub

    ''' <summary>
    ''' The template tree (T1..) remembers the group last chosen on this machine in one s_0009 row (tin000 0, int000 -1),
    ''' the row T100F's start reads to select it again: choosing group 2, then group 3 leaves that one row on group 3.
    ''' </summary>
    <Fact>
    Public Sub T100_ChosenGroup_RememberedInTheRowTheStartReads()
        T100TreGak(Nothing, "T12", CShort(2))
        T100TreGak(Nothing, "T13", CShort(2))
        Dim rows = G2Fixture.Rows("SELECT sin010, int010 FROM s_0009 WHERE tin000 = 0 AND int000 = -1 AND vch000 = '" & Environment.MachineName & "'")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal({1, 3}, {CInt(rows.Rows(0)("sin010")), CInt(rows.Rows(0)("int010"))})
    End Sub

    ''' <summary>
    ''' The chart's small dialogs, each closed with OK as the user does: F110F (rate decimals) stores its choice in the
    ''' chart's settings row (t_0101 int001 -1), F103F (quantity update) and F104F (copy settings) their check boxes.
    ''' </summary>
    <Fact>
    Public Sub F103_F104_F110_ChartDialogs_StoreTheirChoices()
        Dim frm = Chart()
        Dim f110 As New F110F
        Dim shown = G2Fixture.OnForm("換算率の小数桁設定", Sub(f)
            f110.Combo(0).SelectedIndex = 1
            f110.Command_Renamed(0).PerformClick()
        End Sub)
        F110Sho(f110, frm)
        Assert.NotNull(shown.Result)
        Assert.Equal(2, CInt(G2Fixture.Rows("SELECT sin020 FROM t_0101 WHERE tin000 = 21 AND int000 = 1 AND tin001 = 0 AND int001 = -1").Rows(0)(0)))
        Dim f103 As New F103F
        shown = G2Fixture.OnForm("施工数量更新", Sub(f)
            f103.Check(0).Checked = Not f103.Check(0).Checked
            f103.Command_Renamed(0).PerformClick()
        End Sub)
        F103Sho(f103, frm)
        Assert.NotNull(shown.Result)
        Assert.True(Global.g2.My.Settings.F100F_SekouSuu_ShowForm)
        Dim f104 As New F104F
        shown = G2Fixture.OnForm("複写設定", Sub(f)
            f104.Check(0).Checked = True
            f104.Check(1).Checked = False
            f104.Command_Renamed(0).PerformClick()
        End Sub)
        F104Sho(f104, frm, "掘削工", 0)
        Assert.NotNull(shown.Result)
        Assert.Equal("掘削工", f104.Label1.Text)
        Assert.True(frm.blnCopVer)
        Assert.False(frm.blnCopSuu)
    End Sub

    ''' <summary>
    ''' F102F on bar 1 (as its context menu's プロパティ): the other bar is offered as predecessor, the bar's link is listed,
    ''' and OK saves the edited note with the link (t_0104).
    ''' </summary>
    <Fact>
    Public Sub F102_Links_ListsPredecessorAndSavesLink()
        Dim frm = Chart()
        frm.lngMID = 1
        frm.intInd = 1
        Dim f102 As New F102F
        Dim choices As String() = Nothing
        Dim shown = G2Fixture.OnForm("ﾘﾝｸ設定", Sub(f)
            Dim sheet = f102.FpSpread4.Sheets(0)
            choices = CType(sheet.Columns(5).CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType).ItemData
            sheet.SetActiveCell(0, 6)
            f102.FpSpread4.EditMode = True
            f102.FpSpread4.EditingControl.Text = "床掘完了後"
            f102.FpSpread4.EditMode = False
            f102.Command_Renamed(0).PerformClick()
        End Sub)
        F102Sho(f102, frm)
        Assert.NotNull(shown.Result)
        Assert.Equal({"2"}, choices)
        Assert.Equal(0, f102.intCancel)
        Dim rows = G2Fixture.Rows("SELECT int001, int003, vch010 FROM t_0104 WHERE tin000 = 21 AND int000 = 1 AND tin001 = 0 AND int002 = 1")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(2, CInt(rows.Rows(0)("int003")))
        Assert.Equal("床掘完了後", rows.Rows(0)("vch010"))
    End Sub

    ''' <summary>
    ''' A command button of table 105 (備考へ, field 6010) on the input tab: pressing it shows the third tab and puts the
    ''' cursor of its grid (grid 5, FpSpread5) on the 備考 column; the work-item grid (FpSpread1) keeps its cursor.
    ''' </summary>
    <Fact>
    Public Sub F100_Table105Button_MovesTheCursorOfGrid5()
        EditorTests.Exec(Nothing, "INSERT INTO s_0001 (tin000, int000, sin000, int001, int002, vch010, vch020, tex010) VALUES " &
                "(0, 105, 0, 0, 4001, '', 'imnumber', ':col=0:width=0:'), (0, 105, 0, 0, 6010, '備考', 'imtext', ':col=1:width=100:'), (0, 105, 0, 1, 6010, '備考へ', 'command', NULL)",
            "INSERT INTO t_0012 (tin000, int000, int001, int002, int013, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, vch010, vch022, sin023, int020, int021, int022, int023) VALUES " &
                "(11, 1, 5, 3, 3, 0, 105, 1, 6010, 1, 0, 0, 0, '備考へ', 'MS UI Gothic', 9, 10, 70, 100, 20)")
        Dim frm = Chart()
        Dim btn = frm.TabControl2.TabPages.Cast(Of TabPage).SelectMany(Function(p) p.Controls.OfType(Of Button)()).Single(Function(b) b.Text = "備考へ")
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(btn, {EventArgs.Empty})
        Assert.Equal(2, frm.TabControl1.SelectedIndex)
        Assert.Equal(1, frm.FpSpread5.Sheets(0).ActiveColumnIndex)
        Assert.Equal(0, frm.FpSpread1.Sheets(0).ActiveColumnIndex)
    End Sub

    ''' <summary>
    ''' Bar 2 (床掘工) starts on 28 March, before the chart's first day (1 April), and ends on 8 April: redrawn (tree
    ''' node T10, F100Mei), it starts at the chart's left edge and spans the eight visible days.
    ''' </summary>
    <Fact>
    Public Sub F100_BarStartingBeforeChart_StartsAtLeftEdge()
        Dim frm = Chart()
        EditorTests.Exec(Nothing, "UPDATE t_0102 SET dat010 = '2024-03-28 00:00:00' WHERE tin000 = 21 AND int000 = 1 AND int001 = 2")
        Assert.True(F100Mei(frm, 0, "T10"))
        Dim bar = frm.FpSpread4.Sheets(0).GetShape("Activity2")
        Dim w = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
        Assert.Equal(0, bar.Left)
        Assert.Equal(8 * w, bar.Width)
    End Sub

    ''' <summary>
    ''' Bar 2 ends on 25 March, before the chart's first day; bar 1 follows it from 11 April: the link line starts at the
    ''' chart's left edge and ends in the middle of bar 1's first day (where the line drops to its row), in the work-item view (F100Mei) and in the all-items view (F100All).
    ''' </summary>
    <Fact>
    Public Sub F100_LinkFromBarBeforeChart_EndsAtItsSuccessor()
        Dim frm = Chart()
        EditorTests.Exec(Nothing, "UPDATE t_0102 SET dat010 = '2024-03-20 00:00:00', dat011 = '2024-03-25 00:00:00' WHERE tin000 = 21 AND int000 = 1 AND int001 = 2")
        Dim w = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
        Assert.True(F100Mei(frm, 0, "T10"))
        Dim line = frm.FpSpread4.Sheets(0).GetShape("EventX1")
        Assert.Equal(0, line.Left)
        Assert.Equal(10 * w + w / 2, line.Left + line.Width)
        Assert.True(F100All(frm, 2))
        line = frm.FpSpread4.Sheets(0).GetShape("EventX1")
        Assert.Equal(0, line.Left)
        Assert.Equal(10 * w + w / 2, line.Left + line.Width)
    End Sub

    ''' <summary>
    ''' Bar 2 (1 to 8 April) moved onto 掘削工's row, before bar 1 (from 11 April): redrawing bar 2's links (F100BarLin, as
    ''' after the bar is moved) runs its link along the row from the end of 8 April to the start of 11 April, with no drop.
    ''' </summary>
    <Fact>
    Public Sub F100_LinkOnOneRow_RedrawnFromItsPredecessor_EndsAtSuccessorStart()
        Dim frm = Chart()
        EditorTests.Exec(Nothing, "UPDATE t_0102 SET int002 = 10001 WHERE tin000 = 21 AND int000 = 1 AND int001 = 2")
        Assert.True(F100Mei(frm, 0, "T10"))
        Assert.True(F100BarLin(frm, 2))
        Dim w = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
        Dim line = frm.FpSpread4.Sheets(0).GetShape("EventX1")
        Assert.Equal(8 * w, line.Left)
        Assert.Equal(10 * w, line.Left + line.Width)
        Assert.InRange(frm.FpSpread4.Sheets(0).GetShape("EventY1").Height, -1, 1)
    End Sub

    ''' <summary>
    ''' The bar list (FpSpread2, grid 102's columns from s_0001) of 掘削工 with two more bars: its first two rows,
    ''' selected as one range, are deleted (F100ProDel, as the list's 削除): both go from the list and from t_0102.
    ''' </summary>
    <Fact>
    Public Sub F100_BarList_DeletesEveryRowOfSelectedRange()
        EditorTests.Exec(Nothing, "INSERT INTO s_0001 (tin000, int000, sin000, int001, int002, vch010, vch020, tex010) VALUES " &
                "(0, 102, 0, 0, 0, '', 'imnumber', ':col=0:width=0:'), (0, 102, 0, 0, 4000, '', 'imnumber', ':col=1:width=0:'), (0, 102, 0, 0, 1, '', 'imnumber', ':col=2:width=0:'), " &
                "(0, 102, 0, 0, 4001, '', 'imnumber', ':col=3:width=0:'), (0, 102, 0, 0, 4002, '', 'imnumber', ':col=4:width=0:')",
            "INSERT INTO t_0102 (tin000, int000, tin001, int001, int002, dat010, dat011) VALUES (11, 1, 0, 3, 10001, '2024-05-01 00:00:00', '2024-05-10 00:00:00'), (11, 1, 0, 4, 10001, '2024-05-20 00:00:00', '2024-05-31 00:00:00')")
        Dim frm = Chart()
        F100ProGet(frm, 1)
        Dim sheet = frm.FpSpread2.Sheets(0)
        Assert.Equal({1, 3, 4}, Enumerable.Range(0, sheet.RowCount - 1).Select(Function(r) CInt(sheet.GetValue(r, 3))).ToArray())
        frm.intInd = 2
        sheet.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        sheet.AddSelection(0, 0, 2, 1)
        Assert.True(F100ProDel(frm))
        Assert.Equal(2, sheet.RowCount)
        Assert.Equal(4, CInt(sheet.GetValue(0, 3)))
        Dim rows = G2Fixture.Rows("SELECT int001 FROM t_0102 WHERE tin000 = 21 AND int000 = 1 AND tin001 = 0 AND int002 = 10001")
        Assert.Equal({4}, rows.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
    End Sub

    ''' <summary>
    ''' The chart's tooltip (FpSpread4's MouseMove): on April 6 of 掘削工's row (no bar) it shows that day; one row
    ''' down, the same column lies on 床掘工's bar (April 1 to 8), and the tooltip shows that bar's dates.
    ''' </summary>
    <Fact>
    Public Sub F100_ChartTooltip_FollowsTheRowUnderTheMouse()
        Dim frm = Chart()
        Dim spread = frm.FpSpread4
        Dim move = Sub(row As Integer)
                       Dim r = spread.GetCellRectangle(0, 0, row, 5)
                       GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(spread, {New MouseEventArgs(MouseButtons.None, 0, r.X + 2, r.Y + 2, 0)})
                   End Sub
        Dim strF As String = "yyyy/MM/dd"
        Global.g2.My.Settings.S100F_date_format = strF
        move(1)
        Assert.Equal(#4/6/2024#.ToString(strF), frm.ToolTip.GetToolTip(spread))
        move(2)
        Assert.Equal(#4/1/2024#.ToString(strF) & " - " & #4/8/2024#.ToString(strF), frm.ToolTip.GetToolTip(spread))
    End Sub

    ''' <summary>
    ''' The holiday item (F100OutKyu, item -6) per day, laid out down the rows from B2, for April 2024: the days fill
    ''' B2:B31, and the 31st slot's row (32) is hidden, not the column 31 to the right of B.
    ''' </summary>
    <Fact>
    Public Sub F100_HolidaysPerDayDownRows_HideTheUnusedDayRow()
        Dim frm = Chart()
        Dim sheet As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add().Worksheets(1)
        ReDim PropertyArray(13)
        PropertyArray(1).lngDat = 0     ' down the rows
        PropertyArray(2).lngDat = 1
        PropertyArray(3).lngDat = 1
        PropertyArray(4).lngDat = 1
        PropertyArray(6).lngDat = 1     ' a cell per day
        Dim strEx As String = ""
        Assert.True(F100OutKyu(Nothing, frm, sheet, Nothing, 0, 0, 0, 0, 0, #4/1/2024#, #4/30/2024#, 2, 2, 0, 0, strEx), strEx)
        Assert.Equal(0.0, CDbl(sheet.Rows(32).RowHeight))
        Assert.NotEqual(0.0, CDbl(sheet.Columns(32).ColumnWidth))
    End Sub

    ''' <summary>
    ''' The year item (F100OutNen) as period dates (PropertyArray(6) 2) down the rows (PropertyArray(1) 0), rows 1 to 10
    ''' of the merged B2:B11 (rows of 15 points), 1 to 30 April 2024 in 10-day steps: the box of 11 April sits a third
    ''' of B2:B11's height (50) below its top, and that of 21 April two thirds.
    ''' </summary>
    <Fact>
    Public Sub F100_PeriodDatesDownRows_SitAtTheirShareOfTheHeight()
        Dim frm = Chart()
        Dim sheet As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add().Worksheets(1)
        sheet.Rows("1:11").RowHeight = 15
        sheet.Range("B2:B11").Merge()
        ReDim PropertyArray(13)
        PropertyArray(1).lngDat = 0     ' down the rows
        PropertyArray(2).lngDat = 1
        PropertyArray(3).lngDat = 10
        PropertyArray(6).lngDat = 2     ' period dates
        PropertyArray(8).lngDat = 9
        PropertyArray(13).lngDat = 1    ' every 10 days
        Dim strEx As String = ""
        Assert.True(F100OutNen(Nothing, frm, sheet, Nothing, 0, 0, 0, 0, 0, #4/1/2024#, #4/30/2024#, 2, 2, 0, 0, strEx), strEx)
        Dim area = sheet.Range("B2:B11")
        Assert.Equal(CSng(area.Top + area.Height / 3), CSng(sheet.Shapes(2).Top))
        Assert.Equal(CSng(area.Top + area.Height * 2 / 3), CSng(sheet.Shapes(3).Top))
    End Sub

    ''' <summary>
    ''' The bar item (F100OutBar) in month columns drawn by the day, one column a month from C2, April and May shown:
    ''' 掘削工's bar from 1 May to 10 June runs past the window, and starts at the left edge of May's column and fills it.
    ''' </summary>
    <Fact>
    Public Sub F100_BarFromFirstOfMonthPastWindow_StartsAtItsMonthsLeftEdge()
        Dim frm = Chart()
        EditorTests.Exec(Nothing, "UPDATE t_0102 SET dat010 = '2024-05-01 00:00:00', dat011 = '2024-06-10 00:00:00' WHERE tin000 = 21 AND int000 = 1 AND int002 = 10001")
        Dim sheet As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add().Worksheets(1)
        ReDim PropertyArray(120)
        For i = 0 To 120
            PropertyArray(i).lngDat = 0
        Next
        PropertyArray(7).lngDat = 1     ' no stop record
        PropertyArray(9).lngDat = 1     ' months 1 to 2 shown
        PropertyArray(10).lngDat = 2
        PropertyArray(11).lngDat = 1    ' one column a month
        Dim strEx As String = ""
        Assert.True(F100OutBar(Nothing, frm, sheet, Nothing, 0, 0, 102, 0, 0, #4/1/2024#, #6/30/2024#, 2, 2, 0, 0, 0, 0, 1, strEx), strEx)
        Dim bar = sheet.Shapes(1)
        Assert.Equal(CSng(sheet.Cells(2, 3).Left), CSng(bar.Left))
        Assert.Equal(CSng(sheet.Cells(2, 3).Width), CSng(bar.Width))
    End Sub

    ''' <summary>
    ''' A date marker (F100OutBarSen) drawn as a line (PropertyArray(18) 0), a column per day (PropertyArray(6) 1) from
    ''' B2, for the period's start date (key 200022010: t_0032, record 2, dat010, 1 April 2024): the line stands at
    ''' B's left edge in the colour PropertyArray(14) holds.
    ''' </summary>
    <Fact>
    Public Sub F100_DateMarkerLine_TakesItsColour()
        Dim frm = Chart()
        Dim sheet As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add().Worksheets(1)
        ReDim PropertyArray(21)
        PropertyArray(2).lngDat = 1
        PropertyArray(3).lngDat = 1
        PropertyArray(4).lngDat = 1
        PropertyArray(6).lngDat = 1         ' a column per day
        PropertyArray(10).lngDat = 200022010
        PropertyArray(11).lngDat = 1
        PropertyArray(12).lngDat = 3
        PropertyArray(14).lngDat = 255      ' red
        PropertyArray(17).lngDat = 1
        PropertyArray(18).lngDat = 0        ' a line
        Dim strEx As String = ""
        Assert.True(F100OutBarSen(Nothing, frm, sheet, Nothing, 0, 0, 0, 0, 0, #4/1/2024#, #6/30/2024#, 2, 2, 0, 0, 0, strEx), strEx)
        Dim line = sheet.Shapes(1)
        Assert.Equal(CSng(sheet.Cells(2, 2).Left), CSng(line.Left))
        Assert.Equal(255, CInt(line.Line.ForeColor.RGB))
    End Sub

End Class
