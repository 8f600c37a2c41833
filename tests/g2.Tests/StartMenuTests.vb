''' <summary>Job 2, the start menu B000F: 新規 goes on to File>New, the 開く保存 screen T000F (書類を開く).</summary>
Public Class StartMenuTests
    Inherits G2Session

    <Fact>
    Public Sub StartMenu_New_OpensTheOpenSaveScreen()
        Global.g2.My.MyProject.Forms.N100F.intMode = 2
        Dim menu = G2Fixture.OnForm("ｽﾀｰﾄﾒﾆｭｰ", Sub(f) CType(f, B000F).Command_Renamed(1).PerformClick())
        Dim openSave = G2Fixture.Answer("書類を開く", DialogResult.Cancel)
        ModuB.mainNext(False)
        Assert.NotNull(menu.Result)
        Assert.NotNull(openSave.Result)
        Assert.Equal(1, CInt(Global.g2.My.Settings.N100F_Menu1))
    End Sub

End Class
