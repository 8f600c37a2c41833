''' <summary>Job 3: T000F open/save of documents.</summary>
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

End Class
