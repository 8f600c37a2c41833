Imports System.Net

''' <summary>
''' Brings a PDF into a local folder and opens it in Acrobat at a page. A URL is downloaded (into
''' the folder's temp subfolder first, so a half-loaded file never stands under its name); a local
''' name is taken from the folder as it is.
''' </summary>
Public Class DownLoad_SecurityPDF

    ''' <summary>Returns "" when the PDF was opened, else the message to show.</summary>
    ''' <param name="strPDF">URL of the PDF, or with blnLocalFile its file name in destDirectory</param>
    Public Function run(ByVal strPDF As String, ByVal destDirectory As String, ByVal intPage As Integer, ByVal blnLocalFile As Boolean) As String
        Dim strFilePath As String
        If blnLocalFile Then
            strFilePath = IO.Path.Combine(destDirectory, strPDF)
        Else
            Dim uri As New Uri(strPDF)
            Dim strFileName = Uri.UnescapeDataString(IO.Path.GetFileName(uri.LocalPath))
            strFilePath = IO.Path.Combine(destDirectory, strFileName)
            If Not IO.File.Exists(strFilePath) Then
                Dim strTempPath = IO.Path.Combine(destDirectory, "temp", strFileName)
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strTempPath))
                Try
                    Using wc As New WebClient
                        wc.DownloadFile(uri, strTempPath)
                    End Using
                    IO.File.Move(strTempPath, strFilePath)
                Catch ex As Exception
                    If IO.File.Exists(strTempPath) Then IO.File.Delete(strTempPath)
                    Return strFileName & " をダウンロードできませんでした。" & ex.Message
                End Try
            End If
        End If
        Return New sin_search().Disp_File(strFilePath, intPage)
    End Function
End Class
