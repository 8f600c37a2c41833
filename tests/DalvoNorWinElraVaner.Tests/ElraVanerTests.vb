''' <summary>
''' Checks that ElraVaner.ShowPDF writes its viewer order file before starting the viewer: with a
''' temporary PDF, page 2 and a setting string, the call fails and names ExecutePDFViewer, yet the
''' order file, deleted beforehand so only this call's lines appear, holds seven lines, the keyword
''' taken from the setting's PDF検索文字 entry.
''' </summary>
Public Class ElraVanerTests

    <Fact>
    Public Sub ShowPDF_writes_the_viewer_order_file_then_reports_the_missing_viewer()
        Dim pdf As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
        File.WriteAllText(pdf, "%PDF-1.4")
        Dim order As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "temp", "H2ProgressView", "SKAKPDFViewer.txt")
        If File.Exists(order) Then File.Delete(order)
        Dim setting As String = "PDF検索文字=印刷対象;ProKubu=3"
        Dim openInfo As String = "", errMessage As String = ""

        ' FenleTra.Win.TalveDexMain.exe is not beside the test: starting it fails after the order is written.
        Assert.False(New ElraVaner().ShowPDF(pdf, 2, setting, openInfo, errMessage))

        Assert.Contains("ExecutePDFViewer", errMessage)
        Assert.Equal({"PDFPath=" & pdf, "PDFPage=2", "PDFKeyWord=印刷対象", "windowID=" & pdf, "PDFWindowTitle=" & Path.GetFileName(pdf),
                      "HyojiSettei=" & setting, "show"}, File.ReadAllLines(order))
        File.Delete(pdf)
    End Sub

End Class
