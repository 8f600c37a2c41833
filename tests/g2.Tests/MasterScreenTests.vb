Imports Mono.Data.Sqlite

''' <summary>
''' The masters beyond M000F: M060F (sheet masters t_2060/t_2065) opened from the 保守>ﾏｽﾀｰ menu with its M900F palette, edited
''' and saved through ADODB. L100B: the detail import from GI's XML (as FX writes it) into the process chart.
''' </summary>
Public Class MasterScreenTests
    Inherits G2Session

    Private Shared Sub Execute(ByVal sql As String, ParamArray values As Object())
        Using cn As New SqliteConnection("Data Source=" & G2Fixture.Database)
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = sql
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>A workbook (as its file's bytes) whose first cell holds text.</summary>
    Private Shared Function Book(ByVal text As String) As Byte()
        Dim file As String = Path.Combine(G2Fixture.Folder, "book.xls")
        Dim app As New Microsoft.Office.Interop.Excel.Application
        Dim wb As Object = app.Workbooks.Add()
        wb.Worksheets(1).Cells(1, 1).Value = text
        wb.SaveAs(file)
        app.Quit()
        Return IO.File.ReadAllBytes(file)
    End Function

    <Fact>
    Public Sub M060_MenuEditsSheetMaster_SheetEditIsSavedOnReturnToSelect()
        Execute("INSERT INTO t_2060 (tin000, int000, int001, vch010) VALUES (0, 0, 1, '0001様式');" &
                "INSERT INTO t_2060 (tin000, int000, int001, int002, int003, int004, vch010) VALUES (0, 1, 1, 0, 1, 1, '見積書');" &
                "INSERT INTO t_2065 (tin000, int000, int001, ima010) VALUES (0, 1, 1, @p0)", Book("旧"))
        Global.g2.My.Settings.N100F_Menu1 = 6
        Global.g2.My.Settings.N100F_Menu2 = 0
        menu03()
        Dim frm As M060F = Application.OpenForms.OfType(Of M060F)().Single()
        Assert.Equal(-1, frm.intLoc)
        Assert.NotNull(Application.OpenForms.OfType(Of M900F)().SingleOrDefault())
        frm.TreeView(0).SelectedNode = frm.TreeView(0).Nodes("T1")
        frm.mBookExcel.Worksheets(1).Cells(1, 1).Value = "新"
        frm.Option_Renamed(0).Checked = True

        Dim saved = G2Fixture.Rows("SELECT tin000, ima010 FROM t_2065")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal(0, CInt(saved.Rows(0)("tin000")))
        Dim file As String = Path.Combine(G2Fixture.Folder, "saved.xls")
        IO.File.WriteAllBytes(file, CType(saved.Rows(0)("ima010"), Byte()))
        Dim wb As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(file)
        Assert.Equal("新", CStr(wb.Worksheets(1).Cells(1, 1).Value))
        Assert.True(IsDBNull(G2Fixture.Rows("SELECT vchlock FROM t_2060 WHERE int000 = 0").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub M060_PaletteAttachesWorkbookToLevel_SavedWithItsNames()
        Execute("INSERT INTO t_2060 (tin000, int000, int001, vch010) VALUES (0, 0, 1, '0001様式');" &
                "INSERT INTO t_2060 (tin000, int000, int001, int002, int003, vch010) VALUES (0, 1, 2, 0, 1, '見積書')")
        Dim file As String = Path.Combine(G2Fixture.Folder, "mitsumori.xls")
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook
        book.CreateSheet("見積").CreateRow(0).CreateCell(0).SetCellValue("見積書")
        Dim name = book.CreateName()
        name.NameName = "工事名"
        name.RefersToFormula = "'見積'!$A$1"
        Using st = IO.File.Create(file)
            book.Write(st)
        End Using
        Global.g2.My.Settings.N100F_Menu1 = 6
        Global.g2.My.Settings.N100F_Menu2 = 0
        menu03()
        Dim frm As M060F = Application.OpenForms.OfType(Of M060F)().Single()
        frm.TreeView(0).SelectedNode = frm.TreeView(0).Nodes("T2")
        Dim dialog = G2Fixture.ChooseFile("マスターシートファイル", file)
        Application.OpenForms.OfType(Of M900F)().Single().Command_Renamed(21).PerformClick()
        Assert.NotNull(dialog.Result)
        frm.Option_Renamed(0).Checked = True

        Dim level = G2Fixture.Rows("SELECT tin000, int004, tex010 FROM t_2060 WHERE int000 = 1")
        Assert.Equal({0, "工事名"}, {CInt(level.Rows(0)("tin000")), level.Rows(0)("tex010")})
        Dim sheet = G2Fixture.Rows("SELECT tin000, int001, ima010 FROM t_2065")
        Assert.Equal({0, CInt(level.Rows(0)("int004"))}, {CInt(sheet.Rows(0)("tin000")), CInt(sheet.Rows(0)("int001"))})
        Using ms As New MemoryStream(CType(sheet.Rows(0)("ima010"), Byte()))
            Assert.Equal("見積書", New NPOI.HSSF.UserModel.HSSFWorkbook(ms).GetSheet("見積").GetRow(0).GetCell(0).StringCellValue)
        End Using
    End Sub

    <Fact>
    Public Sub M060_PaletteDeletesCheckedFolder_MarksItsLevelsAndSheets()
        Execute("INSERT INTO t_2060 (tin000, int000, int001, vch010) VALUES (0, 0, 1, '0001様式');" &
                "INSERT INTO t_2060 (tin000, int000, int001, int002, int003, int004, vch010) VALUES (0, 1, 2, 0, 1, 1, '見積書'), (0, 1, 3, 0, 2, NULL, '請求書'), (0, 1, 4, 2, 1, 2, '内訳'), (0, 1, 5, 0, 3, 2, '明細');" &
                "INSERT INTO t_2065 (tin000, int000, int001, ima010) VALUES (0, 1, 1, @p0), (0, 1, 2, @p0)", Book("見積"))
        Global.g2.My.Settings.N100F_Menu1 = 6
        Global.g2.My.Settings.N100F_Menu2 = 0
        menu03()
        Dim frm As M060F = Application.OpenForms.OfType(Of M060F)().Single()
        frm.TreeView(0).SelectedNode = frm.TreeView(0).Nodes("T3")
        frm.TreeView(0).Nodes("T2").Checked = True
        Dim box = G2Fixture.Answer("確認", DialogResult.Yes)
        Application.OpenForms.OfType(Of M900F)().Single().Command_Renamed(23).PerformClick()
        Assert.NotNull(box.Result)
        frm.Option_Renamed(0).Checked = True

        Dim levels = G2Fixture.Rows("SELECT int001 FROM t_2060 WHERE tin000 = 0 AND int000 = 1 AND tin001 = 2 ORDER BY int001")
        Assert.Equal({2, 4}, levels.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray())
        ' 明細, outside the folder, still uses sheet 2, so only sheet 1 is marked.
        Assert.Equal(1, G2Fixture.Rows("SELECT int001 FROM t_2065 WHERE tin000 = 0 AND tin001 = 2").Rows.Count)
    End Sub

    ''' <summary>A 明細情報 record as FX writes it for G2_meisai (GItoG2_meisai), with the 施工日数 and 備考 that the importers also read.</summary>
    Private Shared Function Record(ByVal id As Integer, ByVal parent As Integer, ByVal name As String, ByVal unit As String, ByVal qty As Decimal, ByVal price As Decimal, ByVal days As Integer) As XElement
        Return <明細情報><ID1><%= id %></ID1><ParentID><%= parent %></ParentID><Line>1</Line><区分>D</区分><名称><%= name %></名称>
                   <規格></規格><単位><%= unit %></単位><数量><%= qty %></数量><算定数量><%= qty %></算定数量><単価><%= price %></単価>
                   <金額><%= qty * price %></金額><集計区分>0</集計区分><施工日数><%= days %></施工日数><備考></備考></明細情報>
    End Function

    <Fact>
    Public Sub L100_GI_PutsBreakdownFromXmlIntoProcessChart()
        Dim temp As String = Path.Combine(G2Fixture.Folder, "temp.xml")
        Call (<FX><%= Record(10, 0, "直接工事費", "式", 1, 0, 0) %><%= Record(11, 10, "土工", "m3", 2, 1000, 3) %></FX>).Save(temp)
        Dim ds As New DataSet
        ds.ReadXml(temp)

        Dim doc = EditorTests.DocumentWith("工程表", 100)
        Dim frm As New F100F
        Assert.True(F100Sho(frm, doc, 1))
        Assert.True(L100_GIPut(frm, ds, 5, False, False))
        Dim rows = G2Fixture.Rows("SELECT int001, vch011, mon010, mon012, mon013 FROM t_0101 WHERE tin000 = 21 AND int000 = 1 AND tin001 = 0 AND int001 IN (10, 11) ORDER BY int001")
        Assert.Equal({"直接工事費", "土工"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("vch011"))).ToArray())
        Assert.Equal({2D, 2000D, 3D}, {CDec(rows.Rows(1)("mon010")), CDec(rows.Rows(1)("mon012")), CDec(rows.Rows(1)("mon013"))})
    End Sub

End Class
