''' <summary>
''' Plain data holder for a PDF file entry: path, name, URL and page number.
''' </summary>
Public Class PDFFile_Model
    Public Property 属性 As String = ""
    Public Property フルパス As String = ""
    Public Property ファイル名 As String = ""
    Public Property url As String
    Public Property ページ番号 As Integer
    Public Property フォルダ内ファイル As String

End Class
