''' <summary>
''' 別プロセス FenleTra.Win.TalveDexMain.exe でPDFを表示する。指示ファイル
''' temp\H2ProgressView\[起動モード_]SKAKPDFViewer.txt に指示を書き、TalveDexMain が動いていなければ起動する。
''' </summary>
Public Class DalvoNor_TalveDex
    ''' <summary>
    ''' This value is written as HyojiSettei= in each show order; Close and Dispose do not send it.
    ''' </summary>
    Public Property HyojiSettei As String
    Public Property ProKubun As String
    ''' <summary>
    ''' This prefixes the order file name: "A" writes A_SKAKPDFViewer.txt, and a blank value writes
    ''' SKAKPDFViewer.txt.
    ''' </summary>
    Public Property KidoMode As String = ""

    ''' <summary>
    ''' This is the viewer process this instance started. ExecutePDFViewer starts another one only
    ''' when this is Nothing or the process has exited.
    ''' </summary>
    Private _pPDFViewerMain As Process

    ''' <summary> 指定のPDFファイル指定のページを開き、キーワード検索を行う。 </summary>
    Public Function ShowWebPDFWithKeyWord(strFileName As String, intPageNo As Integer, strKeyWord As String, ByRef strErrorMessage As String) As Boolean
        ' The path is checked before any order is written, so a missing file leaves the order file
        ' untouched.
        If Not IO.File.Exists(strFileName) Then
            strErrorMessage = "指定のファイル:" & strFileName & " がありません。"
            Return False
        End If
        ' windowID is the full path, and the window title is the file name only.
        UpdatePDFViewerOrderText("PDFPath=" & strFileName, "PDFPage=" & intPageNo, "PDFKeyWord=" & strKeyWord, "windowID=" & strFileName,
                                 "PDFWindowTitle=" & IO.Path.GetFileName(strFileName), "HyojiSettei=" & HyojiSettei, "show")
        ExecutePDFViewer()
        Return True
    End Function

    ''' <summary> 指定のPDFファイル（| [,] カンマ区切りで複数可）の表示を閉じる </summary>
    Public Sub Close(strPDFPath As String)
        ' Close only writes the order; it does not start the viewer.
        UpdatePDFViewerOrderText("PDFPath=" & strPDFPath, "close")
    End Sub

    ''' <summary> 全ての表示を閉じ、TalveDexMain を終了させる </summary>
    Public Sub Dispose()
        UpdatePDFViewerOrderText("dispose")
        ' Only the handle is dropped here. Ending the process is left to the viewer acting on the
        ' dispose order.
        _pPDFViewerMain = Nothing
    End Sub

    Private Sub UpdatePDFViewerOrderText(ParamArray lines As String())
        Dim strFolder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "temp", "H2ProgressView")
        IO.Directory.CreateDirectory(strFolder)
        Dim strFileName As String = If(String.IsNullOrWhiteSpace(KidoMode), "", KidoMode & "_") & "SKAKPDFViewer.txt"
        ' WriteAllText replaces the whole file, so each order overwrites the previous one instead
        ' of queuing after it.
        IO.File.WriteAllText(IO.Path.Combine(strFolder, strFileName), String.Join(vbNewLine, lines) & vbNewLine)
    End Sub

    Private Sub ExecutePDFViewer()
        If _pPDFViewerMain IsNot Nothing AndAlso Not _pPDFViewerMain.HasExited Then Exit Sub
        Dim strExePath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FenleTra.Win.TalveDexMain.exe")
        ' UseShellExecute False starts the exe directly, with this process's current directory as
        ' its working directory.
        _pPDFViewerMain = Process.Start(New ProcessStartInfo(strExePath) With {.UseShellExecute = False})
    End Sub
End Class
