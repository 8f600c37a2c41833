''' <summary>
''' Where the PDF folders of each authority (発注者) lie: one folder per authority under the PDF
''' root that the web server publishes.
''' </summary>
Public Class Model_フォルダ構造
    ''' <summary>The published PDF root; the host program may point it elsewhere.</summary>
    Public Shared PDFルートパス As String = "C:\inetpub\wwwroot\hk\PDF\"

    ''' <summary>The authority's folder; a blank or combined ("A/B") authority gives the root itself.</summary>
    Public Function get発注者_フォルダパス(ByVal 発注者 As String) As String
        If String.IsNullOrWhiteSpace(発注者) OrElse 発注者.Contains("/") Then
            Return PDFルートパス.TrimEnd("\"c)
        End If
        Return PDFルートパス & 発注者
    End Function
End Class
