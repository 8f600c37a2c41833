''' <summary>The masters (保守>ﾏｽﾀｰ menus from t_2000…t_2060, M000F's edit mode copying a master into the work area).</summary>
Public Class MasterTests
    Inherits G2Session

    <Fact>
    Public Sub N100AbaMas_BuildsMasterMenusFromHeaderRows()
        EditorTests.Exec(Nothing, "INSERT INTO t_2000 (tin000, int000, int001, vch010) VALUES (0, 0, 1, '0001顧客');" &
                                 "INSERT INTO t_2060 (tin000, int000, int001, vch010) VALUES (0, 0, 1, '0102Pｸﾞﾙｰﾌﾟ')")
        Dim n100 = Global.g2.My.MyProject.Forms.N100F
        Assert.True(N100AbaMas(n100))
        Dim masters As ToolStripMenuItem = CType(n100.menuStrip.Items("m03"), ToolStripMenuItem).DropDownItems("m03m0301")
        ' Row 00 of t_2000 goes under the first submenu, row 01 of t_2060 under the second, named by table and record.
        Assert.Equal("顧客", CType(masters.DropDownItems("m03m0310"), ToolStripMenuItem).DropDownItems("m03m030000").Text)
        Assert.Equal("Pｸﾞﾙｰﾌﾟ", CType(masters.DropDownItems("m03m0311"), ToolStripMenuItem).DropDownItems("m03m036000").Text)
    End Sub

    <Fact>
    Public Sub M000_EditMode_LocksMasterAndCopiesItToWorkArea()
        EditorTests.Exec(Nothing, "INSERT INTO t_2000 (tin000, int000, int001, vch010) VALUES (0, 0, 1, '0001顧客');" &
                                 "INSERT INTO t_2000 (tin000, int000, int001, vch010, vch011) VALUES (0, 1, 1, '山田建設', 'ﾔﾏﾀﾞ'), (0, 1, 2, '鈴木工務店', 'ｽｽﾞｷ')")
        Dim frm As New M000F With {.bytKub = 0, .lngTbl = 2000, .lngRec = 1, .intMode = 1}
        frm.Option_Renamed(1).Checked = True
        Assert.Equal(-1, frm.intLoc)
        Assert.Equal(Environment.MachineName, G2Fixture.Rows("SELECT vchlock FROM t_2000 WHERE int000 = 0 AND int001 = 1").Rows(0)(0))
        Dim work = G2Fixture.Rows("SELECT vch010 FROM t_2000 WHERE tin000 = 20 AND int000 = 1 ORDER BY int001")
        Assert.Equal({"山田建設", "鈴木工務店"}, work.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
    End Sub

End Class
