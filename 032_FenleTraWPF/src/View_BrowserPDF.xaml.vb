''' <summary>
''' One PDF shown in the browser control's PDF reader, opened at DisplayPage. WindowID keys the
''' window in PDFViewerManeger.
''' </summary>
Public Class View_BrowserPDF
    Implements IDisposable

    Public Property WindowID As String
    Public Property DisplayFileFullName As String
    Public Property DisplayPage As Integer
    Public Property WindowTitle As String
    Public Property SubTitle As String

    ''' <summary>Titles the window "WindowTitle - SubTitle - file name" and opens the file at the page.</summary>
    Public Sub SetPDFView()
        Me.Title = String.Join(" - ", {WindowTitle, SubTitle, IO.Path.GetFileName(DisplayFileFullName)}.Where(Function(s) Not String.IsNullOrWhiteSpace(s)))
        Me.WebBrowser1.Navigate(New Uri(New Uri(DisplayFileFullName).AbsoluteUri & "#page=" & DisplayPage))
    End Sub

    Public Sub RefreshPDFView()
        Me.WebBrowser1.Refresh()
    End Sub

    Public Sub ClearPDFView()
        Me.WebBrowser1.Navigate("about:blank")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.WebBrowser1.Dispose()
    End Sub
End Class
