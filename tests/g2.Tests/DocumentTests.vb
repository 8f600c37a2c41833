''' <summary>T000F open/save of documents, E000F's document jobs, T200F export/import.</summary>
Public Class DocumentTests
    Inherits G2Session

    <Fact>
    Public Sub T000_SaveDocument_StoresItUnderTheChosenFolder()
        EditorTests.Document()
        EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001, vch010) VALUES (11, 1, 0, 0, 0, '見積')")
        Dim saved = G2Fixture.OnForm("書類を保存",
            Sub(f)
                Dim frm = CType(f, T000F)
                frm.TreeView(0).SelectedNode = frm.TreeView(0).Nodes.Find("T11", True).Single()
                frm.Command_Renamed(0).PerformClick()
            End Sub)
        T000Sho(New T000F, 1, 0, 1, 1)
        Assert.NotNull(saved.Result)
        Assert.Equal(1, CInt(G2Fixture.Rows("SELECT int001 FROM t_0020 WHERE tin000 = 11 AND int000 = 1").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub T000_ChooseTwoDocuments_AsksForOneAndLeavesNoneLocked()
        EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001, vch010) VALUES (1, 1, 0, 1, 0, '見積')",
                         "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001, vch010) VALUES (1, 2, 0, 1, 0, '請求')")
        ' the main window's first Shown says that the licence check gave no user type
        Dim box = If(Global.g2.My.MyProject.Forms.N100F.IsHandleCreated, Nothing, G2Fixture.Answer("確認"))
        Dim one As Threading.Tasks.Task(Of String) = Nothing
        Dim chosen = G2Fixture.OnForm("書類を選択",
            Sub(f)
                Dim frm = CType(f, T000F)
                Try
                    frm.TreeView(0).SelectedNode = frm.TreeView(0).Nodes.Find("T11", True).Single()
                    For Each it As ListViewItem In frm.ListView(0).Items : it.Selected = True : Next
                    Assert.Equal(2, frm.ListView(0).SelectedItems.Count)
                    one = G2Fixture.Answer("確認")
                    frm.Command_Renamed(0).PerformClick()
                Finally
                    frm.Command_Renamed(1).PerformClick()
                End Try
            End Sub)
        Dim t000 As New T000F
        T000Sho(t000, 2, 0, 1, 0)
        box?.Wait()
        Assert.NotNull(chosen.Result)
        Assert.NotNull(one.Result)
        Assert.Equal(-1, CInt(t000.intCancel))
        Assert.Equal(0, G2Fixture.Rows("SELECT * FROM t_0020 WHERE vchlock IS NOT NULL").Rows.Count)
    End Sub

    <Fact>
    Public Sub E000_SaveDocument_CopiesTheWorkAreaToTheSavedDocument()
        ' document 1 saved before (tin000 1) and open in the work area (tin000 11)
        EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001, vch010) VALUES (1, 1, 0, 0, 0, '見積')",
                         "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001, vch010) VALUES (11, 1, 0, 0, 0, '見積')")
        Dim doc = EditorTests.DocumentWith("見積書", 0)
        E000Mnu(doc, 0, 3, 0, 0, 0)
        Assert.Equal(0, CInt(doc.intChange))
        Dim saved = G2Fixture.Rows("SELECT tin000, vch010 FROM t_0010 WHERE int000 = 1 AND int001 = 5 AND tin000 <> 11")
        Assert.Equal("見積書", CStr(saved.Rows.Cast(Of DataRow)().Single()("vch010")))
    End Sub

    ''' <summary>
    ''' The list output of T000F (Q000F's T000 job) for documents 1 to 3 of tool 1, selected in folder T11, on a list
    ''' template whose B2 takes item 1 (t_0036.vch010) for documents 1 to 3 (slots 2 and 3) with 2 added a page
    ''' (slot 5): the first page lists the three from B2 down.
    ''' </summary>
    <Fact>
    Public Sub T000_ListOutput_FirstPageListsTheDocumentsFromTheFirst()
        EditorTests.Exec(EditorTests.Workbook("一覧"),
            "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, sin002, tin010, int010, vch010) VALUES (1, 0, 0, 0, 0, 0, 0, 0, '一覧')",
            "INSERT INTO t_0011 (tin000, int000, int001, sin010, ima010) VALUES (1, 0, 0, 0, @ima)",
            "INSERT INTO t_0012 (tin000, int000, int001, int002, tin010, int010, int011, int012, sin010, sin011, sin020, sin021, sin023, int020, int021, int022, int023, vch010, vch022) VALUES (1, 0, 0, 1, 1, 36, 1, 6010, 1, 0, 0, 0, 9, 0, 0, 0, 0, '工事名', 'MS UI Gothic')")
        For slot = 1 To 9
            EditorTests.Exec(Nothing, "INSERT INTO t_0013 (tin000, int000, int001, int002, int003, int010) VALUES (1, 0, 0, 1, " & slot & ", " & {0, 1, 3, 1, 2, 0, 0, 0, 0}(slot - 1) & ")")
        Next
        For i = 1 To 3
            EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001, vch010) VALUES (1, " & i & ", 0, 1, 0, '書類" & i & "')",
                             "INSERT INTO t_0036 (tin000, int000, tin001, int001, vch010) VALUES (1, " & i & ", 1, 1, '工事" & i & "')")
        Next
        Dim main = Global.g2.My.MyProject.Forms.N100F
        Dim shown As Boolean = main.Visible
        main.intMode = 2
        Dim q As New Q000F, strEx As String = ""
        Dim listed = G2Fixture.OnForm("書類を開く",
            Sub(f)
                Dim frm = CType(f, T000F)
                frm.TreeView(0).SelectedNode = frm.TreeView(0).Nodes.Find("T11", True).Single()
                For Each it As ListViewItem In frm.ListView(0).Items : it.Selected = True : Next
                T000Out(q, frm, strEx)
                frm.Command_Renamed(1).PerformClick()
            End Sub)
        T000Sho(New T000F, 0, 0, 1, 0)
        main.Visible = shown
        Assert.NotNull(listed.Result)
        Assert.Equal(DialogResult.OK, q.DialogResult)
        Using fs = File.OpenRead(Path.Combine(Path.GetTempPath(), "CalvaNor", "g2", "temp.xls"))
            Dim sh = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
            Assert.Equal({"工事1", "工事2", "工事3"}, {1, 2, 3}.Select(Function(r) sh.GetRow(r)?.GetCell(1)?.StringCellValue).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub T200_ExportDocument_WritesItsRowsToTheChosenFile()
        ' document 1 saved in folder 1 (工事書類ﾃﾞｰﾀ of the shipped schema) with template 5
        EditorTests.Document()
        EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001, vch010) VALUES (1, 1, 0, 1, 0, '見積')",
                         "INSERT INTO t_0010 (tin000, int000, int001, sin000, sin001, vch010) VALUES (1, 1, 5, 0, 0, '見積書')")
        Dim export As String = Path.Combine(G2Fixture.Folder, "documents.accdb")
        Dim chosen = G2Fixture.ChooseFile("工事書類 ｴｸｽﾎﾟｰﾄ", export)
        Dim moved = G2Fixture.OnForm("書類をｴｸｽﾎﾟｰﾄ",
            Sub(f)
                Dim frm = CType(f, T000F)
                frm.TreeView(0).SelectedNode = frm.TreeView(0).Nodes.Find("T11", True).Single()
                For Each it As ListViewItem In frm.ListView(0).Items : it.Selected = True : Next
                Dim dst As T200F = frm.frm
                dst.TreeView(0).SelectedNode = dst.TreeView(0).Nodes(0)
                dst.Command_Renamed(2).PerformClick()
                frm.Command_Renamed(0).PerformClick()
            End Sub)
        Dim done = G2Fixture.Answer("確認")
        Dim ok = T200Out(0, 1, 0)
        Assert.NotNull(chosen.Result)
        Assert.NotNull(moved.Result)
        Assert.NotNull(done.Result)
        Assert.True(ok)
        Assert.Equal("見積", CStr(G2Fixture.Rows("SELECT vch010 FROM t_0020 WHERE int000 > 0", export).Rows.Cast(Of DataRow)().Single()(0)))
        Assert.Equal("見積書", CStr(G2Fixture.Rows("SELECT vch010 FROM t_0010 WHERE int000 > 0", export).Rows.Cast(Of DataRow)().Single()(0)))
    End Sub

End Class
