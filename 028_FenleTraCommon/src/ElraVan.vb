''' <summary>
''' Opens PDF files in Adobe Reader or Acrobat at a page, and Excel files in their own program.
''' </summary>
Public Class ElraVan
    Public Function GetPDFReaderPath() As String
        Return New Configuration.Install.Adobe_Reader_Acrobat().checkInstall(32)
    End Function

    ''' <summary>
    ''' 開いたファイルは OpenPDFInfo に返す。開けない時は ErrMessage に理由を入れて False
    ''' </summary>
    Public Function ShowPDF(ByVal FilePath As String, ByVal PageNo As Integer, ByVal HyojiSettei As String, ByRef OpenPDFInfo As String, ByRef ErrMessage As String) As Boolean
        Try
            If IO.Path.GetExtension(FilePath).ToLower.Contains(".xls") Then
                Process.Start(FilePath)
            Else
                Dim strReader As String = GetPDFReaderPath()
                If strReader = "" Then
                    ErrMessage = "Adobe ReaderまたはAcrobatがインストールされていないため、PDFを表示できません。"
                    Return False
                End If
                Process.Start(strReader, "/n /A ""page=" & PageNo & """ """ & FilePath & """")
            End If
            OpenPDFInfo = FilePath
            Return True
        Catch ex As Exception
            ErrMessage = ex.Message
            Return False
        End Try
    End Function
End Class
