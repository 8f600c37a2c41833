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
