''' <summary>
''' Test form. Button1 lets the user pick a PDF, creates one shared manager the first time, applies
''' the subtitle and the CheckBox1 print-button setting, and opens the file at the NumericUpDown1
''' page.
''' </summary>
Public Class Form1

    Private WithEvents frmAHPDFView As AHPDFViewer
    Private WithEvents pdfmanger As AHPDFViewerManager


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim PDFPath As String = ""
        Dim fd As New OpenFileDialog
        fd.Filter = "(*.pdf)|*.pdf"

        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            If pdfmanger Is Nothing Then pdfmanger = New AHPDFViewerManager
            pdfmanger.PDFWindowSubTitle = "テストPDF閲覧"
            pdfmanger.PrintButtonVisible = CheckBox1.Checked
            ' PDFPath is passed as the ByRef error argument, so it holds the manager's failure
            ' text.
            If pdfmanger.ShowWebPDF(fd.FileName, Int(NumericUpDown1.Value), PDFPath) = False Then
                MessageBox.Show(PDFPath)
            End If
        End If
    End Sub

    Private Sub frmAHPDFView_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles frmAHPDFView.FormClosed
        frmAHPDFView.Dispose()
        frmAHPDFView = Nothing
    End Sub

End Class
