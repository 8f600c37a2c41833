''' <summary>C000F: waits while Excel has the workbook and closes when Excel closes it, saving an edit.</summary>
Public Class ExcelWaitTests
    Inherits G2Session

    <Fact>
    Public Sub ExcelWait_ExcelClosesTheWorkbook_SavesTheEditAndCloses()
        Dim file As String = Path.Combine(G2Fixture.Folder, "c000.xls")
        Dim app As New Microsoft.Office.Interop.Excel.Application
        Dim book As Object = app.Workbooks.Add()
        book.SaveAs(file)
        ' C000F has no title of its own: the test names it to find it among the open windows
        Dim frm As New C000F With {.cAppExcel = app, .cBooksExcel = app.Workbooks, .cBookExcel = book, .intMode = 0, .Text = "C000F"}
        Dim user = G2Fixture.OnForm(frm.Text,
            Sub(f)
                book.Worksheets(1).Cells(1, 1).Value = "工事名"
                app.Quit()
            End Sub)
        Assert.Equal(DialogResult.OK, frm.ShowDialog())
        Assert.NotNull(user.Result)
        Dim saved As Object = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(file)
        Assert.Equal("工事名", CStr(saved.Worksheets(1).Cells(1, 1).Value))
    End Sub

End Class
