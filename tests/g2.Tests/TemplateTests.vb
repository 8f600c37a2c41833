''' <summary>Patterns (H000F, V000F) and narrowing (H100F), template maintenance (O000F with U000F and T100Upd) and item properties (R000F).</summary>
Public Class TemplateTests
    Inherits G2Session

    ''' <summary>A template (t_1010) as the maintenance screens list it.</summary>
    Private Shared Sub AddTemplate(ByVal intKub As Short, ByVal lngMID As Integer, ByVal strName As String)
        EditorTests.Exec(Nothing, "INSERT INTO t_1010 (tin000, int000, vch000, sin001, dat010, vch010, vch011, vch012) VALUES (" & intKub & ", " & lngMID & ", 'ﾃﾝﾌﾟﾚｰﾄ', 0, '2024-04-01 00:00:00', '" & strName & "', '', '')")
    End Sub

    ''' <summary>
    ''' The first half of O000Sho's new-template path (mode 0): the key row, the working copy (tin000 30) and the blank
    ''' workbook that Excel saves and U000Add stores.
    ''' </summary>
    Private Shared Function WorkTemplate() As O000F
        ' O000F's constructor shows the main window, whose Shown reports the unpassed licence type.
        Dim first = If(Global.g2.My.MyProject.Forms.N100F.IsHandleCreated, Nothing, G2Fixture.Answer("確認"))
        Dim frm As New O000F With {.intTool = 0, .intMode = MODE.MODE_NEW}
        If first IsNot Nothing Then first.Wait()
        frm.TabPageArray_ReDim(0) : frm.TmpItemArray_ReDim(0) : frm.SheetColumnArray_ReDim(0, 0) : frm.SheetRowArray_ReDim(0, 0)
        Dim lngUID As Integer = 0
        Assert.True(U000AddKey(frm, lngUID))
        frm.lngUID = lngUID
        Assert.True(O000DelKey(frm, 30, 0, -1) AndAlso O000GetKey(frm, 0, 30) AndAlso O000New(frm) AndAlso O000Del(frm, 30))
        Assert.True(U000Add(frm, lngUID))
        Return frm
    End Function

    ''' <summary>The rest of the new-template path without its modal dialogs, then O000Fun's save to tin000 0.</summary>
    <Fact>
    Public Sub O000_NewTemplate_SavesTemplateRowAndWorkbook()
        Dim frm = WorkTemplate()
        Dim wizard As New U000F With {.frm = frm}
        U000Ini(wizard)
        wizard.ImText(0).Text = "見積書"
        wizard.intCancel = 0
        U000Fun(wizard)
        frm.Text = wizard.strCap
        Assert.True(T100Upd(frm, ""))
        Assert.True(O000PutKey(frm, 30, 0) AndAlso O000DelKey(frm, 30, 0, -1) AndAlso O000Del(frm, 0) AndAlso O000Put(frm, 30, 0) AndAlso O000Del(frm, 30))
        Dim rows = G2Fixture.Rows("SELECT tin000, vch010, vch000 FROM t_1010 WHERE int000 = " & frm.lngUID)
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("見積書", rows.Rows(0)("vch010"))
        Assert.Equal(0, CInt(rows.Rows(0)("tin000")))
        rows = G2Fixture.Rows("SELECT tin000, ima010 FROM t_1011 WHERE int000 = " & frm.lngUID)
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(0, CInt(rows.Rows(0)("tin000")))
        Using book As New NPOI.HSSF.UserModel.HSSFWorkbook(New MemoryStream(CType(rows.Rows(0)("ima010"), Byte())))
            Assert.Equal(1, book.NumberOfSheets)
        End Using
    End Sub

    ''' <summary>R000F on one item of the working template: the item list (O000Set), R000Get, then R000Put of a new kind and item.</summary>
    <Fact>
    Public Sub R000_ItemProperty_StoresKindAndItem()
        Dim frm = WorkTemplate()
        EditorTests.Exec(Nothing, "INSERT INTO s_0001 (tin000, int000, sin000, int001, int002, int003, vch010, vch020) VALUES (0, 1, 0, 1, 1, 0, '工事名', 'imtext');" &
                    "INSERT INTO t_1012 (tin000, int000, sin000, int001, int002, int005, tin010, tin020, sin010, sin011, sin020, sin021, sin023, int010, int011, int012, int013, int020, int021, int022, int023, vch010, vch022) " &
                    "VALUES (30, " & frm.lngUID & ", 0, 1, 0, 0, 0, 1, 1, 0, 0, 0, 11, 1, 1, 1, 1, 10, 10, 100, 20, '工事名', 'MS Gothic');" &
                    "WITH RECURSIVE n(i) AS (SELECT 0 UNION ALL SELECT i + 1 FROM n WHERE i < 45) INSERT INTO t_1013 (tin000, int000, int001, int002, int003, int010) SELECT 30, " & frm.lngUID & ", 1, i, 0, 0 FROM n")
        O000Set(frm, 30)
        frm.ListView(0).Items(0).Selected = True
        Dim r000 As New R000F With {.frm = frm}
        r000.PropertyArray_ReDim(0)
        Assert.True(R000Get(r000))
        R000Ini(r000)
        r000.Combo(11).SelectedIndex = 1
        r000.CheckBox13.Checked = True
        r000._ImNumber_13.Value = 3
        Assert.True(R000Put(r000))
        Dim rows = G2Fixture.Rows("SELECT sin011, int013 FROM t_1012 WHERE tin000 = 30 AND int000 = " & frm.lngUID)
        Assert.Equal(1, CInt(rows.Rows(0)("sin011")))
        Assert.Equal(3, CInt(rows.Rows(0)("int013")))
    End Sub

    ''' <summary>O000Rep's check of one commented cell (item 1 of the working template, then a bad entry): the comment keeps item 1.</summary>
    <Fact>
    Public Sub O000RepSub_DropsTheBadEntryAndKeepsTheItemBeforeIt()
        Dim frm = WorkTemplate()
        EditorTests.Exec(Nothing,
            "INSERT INTO s_0001 (tin000, int000, sin000, int001, int002, int003, vch010, vch020) VALUES (0, 1, 0, 1, 1, 0, '工事名', 'imtext')",
            "INSERT INTO t_1012 (tin000, int000, sin000, int001, int002, int005, tin010, tin020, sin010, sin011, sin020, sin021, sin023, int010, int011, int012, int013, int020, int021, int022, int023, vch010, vch022) " &
            "VALUES (30, " & frm.lngUID & ", 0, 1, 0, 0, 0, 1, 1, 0, 0, 0, 11, 1, 1, 1, 1, 10, 10, 100, 20, '工事名', 'MS Gothic')")
        Dim sheet As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add().Worksheets(1)
        Dim cell As Object = sheet.Range("B2")
        cell.AddComment("1:X")
        Dim strLog As String = ""
        Assert.True(O000RepSub(frm, 0S, sheet, cell, strLog))
        Assert.NotNull(cell.Comment)
        Assert.Equal("1", CStr(cell.Comment.Text()))
        Assert.Contains("削除しました", strLog)
    End Sub

    ''' <summary>
    ''' O000PutMasSub replacing the patterns of standard template 5 by user template 9 (Yes to its question): the
    ''' pattern row of user template 5 stays as it was.
    ''' </summary>
    <Fact>
    Public Sub O000PutMasSub_MovesOnlyThePatternsOfTheTemplateItReplaces()
        EditorTests.Exec(Nothing,
            "INSERT INTO t_1021 (tin000, int000, tin001, int001, tin010, int010) VALUES (0, 1, 0, 1, 0, 5)",
            "INSERT INTO t_1021 (tin000, int000, tin001, int001, tin010, int010) VALUES (0, 1, 0, 2, 1, 5)")
        Dim yes = G2Fixture.Answer("確認", DialogResult.Yes)
        Assert.True(O000PutMasSub(Nothing, -1S, 0S, 5, CByte(1), 9))
        Assert.NotNull(yes.Result)
        Dim rows = G2Fixture.Rows("SELECT int001, tin010, int010 FROM t_1021 ORDER BY int001")
        Assert.Equal({1, 9}, {CInt(rows.Rows(0)("tin010")), CInt(rows.Rows(0)("int010"))})
        Assert.Equal({1, 5}, {CInt(rows.Rows(1)("tin010")), CInt(rows.Rows(1)("int010"))})
    End Sub

    ''' <summary>H100F's narrowing of a new document: entries with a condition (tex011) that does not match the document's values go.</summary>
    <Fact>
    Public Sub H100Upd_DropsEntriesWhoseConditionDoesNotMatch()
        ' Item 6010 (vch010) of records 1 and 2 in t_0036 holds the document's 工事名 and 路線名; entry 1 asks for 橋梁, entry 2 for トンネル,
        ' entry 4 for 橋梁 and 県道, entry 5 for 橋梁 and 国道1号.
        EditorTests.Exec(Nothing, "INSERT INTO t_0036 (tin000, int000, tin001, int001, vch010) VALUES (10, 1, 0, 1, '橋梁'), (10, 1, 0, 2, '国道1号');" &
                    "INSERT INTO t_0010 (tin000, int000, int001, sin002, sin020, vch021) VALUES (10, 1, 0, -1, 0, 'タブ');" &
                    "INSERT INTO t_0010 (tin000, int000, int001, sin002, tex011) VALUES (10, 1, 1, 0, '0.36.1.6010.橋梁:'), (10, 1, 2, 0, '0.36.1.6010.トンネル:'), (10, 1, 3, 0, NULL)," &
                    " (10, 1, 4, 0, '0.36.1.6010.橋梁:0.36.2.6010.県道:'), (10, 1, 5, 0, '0.36.1.6010.橋梁:0.36.2.6010.国道1号:')")
        Assert.True(H100Upd(New H100F With {.intTool = 0, .lngUID = 1}))
        Dim rows = G2Fixture.Rows("SELECT int001 FROM t_0010 WHERE tin000 = 10 AND int000 = 1 AND sin002 = 0 ORDER BY int001")
        Assert.Equal({1, 3, 5}, rows.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
    End Sub

    ''' <summary>H000F's maintenance set (tin000 20): a pattern, a tab through its InputBox, a template entry and its V000F property.</summary>
    <Fact>
    Public Sub H000_PatternMaintenance_AddsPatternTabAndTemplate()
        AddTemplate(1, 5, "内訳書")
        Dim frm As New H000F With {.intTool = 0}
        Assert.True(H000Add(frm, 20, -1))
        Assert.True(H000Pat(frm, 20))
        Assert.Equal("新規パターン", frm.TDBGrid.SelectedNode.Text)
        Dim box = G2Fixture.Answer("新規タブ作成")
        Assert.True(H000Add(frm, 20, -2))
        Assert.Equal("新規タブ作成", box.Result)
        Dim lng000 As Integer = CInt(frm.TDBGrid.SelectedNode.Name.Substring(1))
        Assert.True(H000Set(frm, 20, lng000, -1))
        Assert.Equal("新規タブ", frm.TabControl1.TabPages(0).Text)
        Assert.True(H000Ins(frm, 0, 1, 5))
        Assert.True(H000Set(frm, 20, lng000, 0))
        Dim lv As ListView = frm.TabControl1.TabPages(0).Controls("ListView0")
        Assert.Equal("内訳書", lv.Items(0).Text)
        ' The entry's property (V000F, from the pattern screen): page order and note.
        lv.Items(0).Selected = True
        Dim v000 As New V000F With {.frm = frm, .bytID = 20}
        Assert.True(V000Get(v000))
        v000._ImNumber_7.Value = 3
        v000.imText(9).Text = "別紙"
        Assert.True(V000Put(v000))
        Dim rows = G2Fixture.Rows("SELECT tin010, int010, sin020, vch021 FROM t_1021 WHERE tin000 = 20 AND sin002 >= 0")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(5, CInt(rows.Rows(0)("int010")))
        Assert.Equal(3, CInt(rows.Rows(0)("sin020")))
        Assert.Equal("別紙", rows.Rows(0)("vch021"))
    End Sub

End Class
