''' <summary>
''' AHPDFViewer\FenleTra.Win.TalveDex.exe の AHPDFViewerManager を読み込み、PDFの頁数・頁サイズ取得と画像変換を任せる
''' </summary>
Public Class TalveDex
    ''' <summary>
    ''' New sets this once and Dispose clears it. The pass-through methods below dereference it
    ''' without a check, so they throw NullReferenceException after Dispose.
    ''' </summary>
    Private _skAHPDFView As Interface_TalveDex.IAHPDFViewerManager

    Public Sub New()
        ' The exe is looked up under the running program's base directory, not the current
        ' directory.
        Dim strExePath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AHPDFViewer", "FenleTra.Win.TalveDex.exe")
        If Not IO.File.Exists(strExePath) Then
            Throw New ApplicationException(strExePath & "がありません。メンテナンスが適切に行われているか確認してください。")
        End If
        ' The exe is loaded as an assembly and its AHPDFViewerManager is created. DirectCast
        ' throws InvalidCastException if that type does not implement IAHPDFViewerManager.
        _skAHPDFView = DirectCast(Activator.CreateInstanceFrom(strExePath, "FenleTra.Win.TalveDex.AHPDFViewerManager").Unwrap(), Interface_TalveDex.IAHPDFViewerManager)
    End Sub

    Public Function GetPageSizeAll(PDFFilePath As String) As Dictionary(Of Integer, Point)
        Return _skAHPDFView.GetPageSizeAll(PDFFilePath)
    End Function

    Public Function GetPageCount(PDFFilePath As String) As Integer
        Return _skAHPDFView.GetPageCount(PDFFilePath)
    End Function

    Public Function ToJpegFromPDF(PDFFilePath As String, OutputPath As String, DPI As Integer) As Boolean
        Return _skAHPDFView.ToJpegFromPDF(PDFFilePath, OutputPath, DPI)
    End Function

    Public Sub Dispose()
        ' A repeated call returns here, because the first call already cleared the field.
        If _skAHPDFView Is Nothing Then Exit Sub
        _skAHPDFView.Dispose()
        _skAHPDFView = Nothing
    End Sub
End Class
