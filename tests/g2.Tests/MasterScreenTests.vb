Imports Mono.Data.Sqlite

''' <summary>
''' Job 17, the masters beyond M000F: M060F (sheet masters t_2060/t_2065) opened from the 保守>ﾏｽﾀｰ menu, edited
''' and saved through ADODB. M010F-M050F and the M500F selector fill their grids through OleDb TableAdapters.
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

End Class
