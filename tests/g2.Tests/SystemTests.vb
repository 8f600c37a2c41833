''' <summary>S000F system settings: backup, restore, compact, master export/import; the stored choice.</summary>
Public Class SystemTests
    Inherits G2Session

    <Fact>
    Public Sub BackupThenRestore_BringsBackTheSavedRows()
        ' The backup goes to the fixture folder so File.Exists can confirm that S000Bak wrote it.
        Dim backup As String = Path.Combine(G2Fixture.Folder, "backup.accdb")
        ' The file choice and the 確認 answer are set up before S000Bak runs, because the call waits
        ' on those dialogs; their results are checked afterwards to show each dialog appeared.
        Dim chosen = G2Fixture.ChooseFile("ﾃﾞｰﾀのﾊﾞｯｸｱｯﾌﾟ", backup)
        Dim done = G2Fixture.Answer("確認")
        Dim ok = S000Bak(New S000F)
        Assert.NotNull(chosen.Result)
        Assert.NotNull(done.Result)
        Assert.True(ok)
        Assert.True(File.Exists(backup))

        Dim cmd As New ADODB_Processing.Command
        ' Emptying s_0000 makes the restore observable: the count goes from 0 back to 1, the row
        ' the backup held.
        cmd.CommandText = "DELETE FROM s_0000"
        Assert.True(cmd.Execute(Global.g2.My.Settings.ADODB_ConnectionClass))
        Assert.Equal(0, G2Fixture.Rows("SELECT * FROM s_0000").Rows.Count)

        chosen = G2Fixture.ChooseFile("ﾃﾞｰﾀのﾘｽﾄｱ", backup)
        ' Restore asks twice: a Yes on the first 確認, then a plain answer to the next one.
        ' ContinueWith makes the second answer wait until the first is given.
        Dim sure = G2Fixture.Answer("確認", DialogResult.Yes).ContinueWith(Function(t) G2Fixture.Answer("確認").Result)
        Assert.True(S000Res(New S000F))
        Assert.NotNull(sure.Result)
        Assert.Equal(1, G2Fixture.Rows("SELECT * FROM s_0000").Rows.Count)
    End Sub

    <Fact>
    Public Sub MasterExportThenImport_CarriesTheTickedMasters()
        Dim cmd As New ADODB_Processing.Command
        ' Two masters are stored (int000 0 and 1); only the int000 1 row is traced through export
        ' and import.
        cmd.CommandText = "INSERT INTO t_2000 (tin000, int000, int001, vch010) VALUES (0, 0, 1, '0001得意先')"
        Assert.True(cmd.Execute(Global.g2.My.Settings.ADODB_ConnectionClass))
        cmd.CommandText = "INSERT INTO t_2000 (tin000, int000, int001, vch010) VALUES (0, 1, 1, '株式会社テスト')"
        Assert.True(cmd.Execute(Global.g2.My.Settings.ADODB_ConnectionClass))
        Dim export As String = Path.Combine(G2Fixture.Folder, "master.accdb")

        ' The selection form is closed with its first command button; the later assertions show
        ' that this carries t_2000 across.
        Dim ticked = G2Fixture.OnForm("マスター保守データ選択", Sub(f) CType(f, S010F).Command_Renamed(0).PerformClick())
        Dim chosen = G2Fixture.ChooseFile("ﾏｽﾀｰ保守 ｴｸｽﾎﾟｰﾄ", export)
        Dim progress = G2Fixture.Activate("ﾏｽﾀｰ保守 ｴｸｽﾎﾟｰﾄ中")
        Dim done = G2Fixture.Answer("確認")
        Dim ok = S000MasOut(New S000F)
        Assert.NotNull(ticked.Result)
        Assert.NotNull(chosen.Result)
        Assert.NotNull(done.Result)
        Assert.True(ok)
        ' This reads the exported file, not the live database, so it shows the row was copied.
        Dim copied = G2Fixture.Rows("SELECT vch010 FROM t_2000 WHERE int000 = 1", export)
        Assert.Equal("株式会社テスト", CStr(copied.Rows.Cast(Of DataRow)().Single()(0)))

        ' Deleting the row means it can only come back through S000MasIns.
        cmd.CommandText = "DELETE FROM t_2000 WHERE int000 = 1"
        Assert.True(cmd.Execute(Global.g2.My.Settings.ADODB_ConnectionClass))
        ticked = G2Fixture.OnForm("マスター保守データ選択", Sub(f) CType(f, S010F).Command_Renamed(0).PerformClick())
        chosen = G2Fixture.ChooseFile("ﾏｽﾀｰ保守 ｲﾝﾎﾟｰﾄ", export)
        progress = G2Fixture.Activate("ﾏｽﾀｰ保守 ｲﾝﾎﾟｰﾄ中")
        done = G2Fixture.Answer("確認")
        Assert.True(S000MasIns(New S000F))
        Assert.NotNull(done.Result)
        Dim back = G2Fixture.Rows("SELECT vch010 FROM t_2000 WHERE tin000 = 0 AND int000 = 1")
        Assert.Equal("株式会社テスト", CStr(back.Rows.Cast(Of DataRow)().Single()(0)))
    End Sub

    <Fact>
    Public Sub MasterList_WithNoMasters_OkSaysNothingIsTickedAndCancelThenCloses()
        Dim frm As New S010F
        S010Get(frm)
        ' With no masters, the OK path gives a 確認 message and still returns True. The following
        ' call on the same form returns False.
        frm.intCancel = 0 ' OK
        Dim none = G2Fixture.Answer("確認")
        Assert.True(S010Fun(frm))
        Assert.NotNull(none.Result)
        Assert.False(S010Fun(frm)) ' Cancel
    End Sub

    <Fact>
    Public Sub EnvironmentSettings_ListUpdate_GoesOverADocumentWithoutAName()
        ' This t_0020 row has no vch010; after S100Dat, no row may be left with vchlock set.
        EditorTests.Exec(Nothing, "INSERT INTO t_0020 (tin000, int000, sin000, int001, sin001) VALUES (1, 1, 0, 1, 0)")
        Dim frm As New S100F
        S100Ini(frm)
        Assert.True(S100Dat(New Q000F, frm))
        Assert.Equal(0, G2Fixture.Rows("SELECT * FROM t_0020 WHERE vchlock IS NOT NULL").Rows.Count)
    End Sub

    <Fact>
    Public Sub Compact_WithoutTheJetEngine_ReportsAndReopensTheDatabase()
        Dim box = G2Fixture.Answer("確認")
        ' Without the Jet engine the compact fails with a 確認 message. WorkNo returning True
        ' afterwards shows the database was opened again.
        Assert.False(S000CompactDatabase(New S000F))
        Assert.NotNull(box.Result)
        Assert.True(WorkNo())
    End Sub

    <Fact>
    Public Sub EnvironmentSettings_OK_StoresTheKindNames()
        Global.g2.My.MyProject.Forms.N100F.intMode = 2
        Dim ok = G2Fixture.OnForm("環境設定",
            Sub(f)
                Dim frm = CType(f, S100F)
                ' The text of TextBox(500) is what appears under the kind key as value 00 once OK
                ' is pressed.
                frm.TextBox(500).Text = "工種テスト"
                frm.intChange = -1
                frm.Command_Renamed(0).PerformClick()
            End Sub)
        Dim frmS100 As New S100F
        S100B.S100Sho(frmS100)
        Assert.NotNull(ok.Result)
        ' intCancel 0 is the result after the OK button.
        Assert.Equal(0, CInt(frmS100.intCancel))
        Assert.Equal("工種テスト", CStr(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaNor\g2\kind", "00", Nothing)))
    End Sub

End Class
