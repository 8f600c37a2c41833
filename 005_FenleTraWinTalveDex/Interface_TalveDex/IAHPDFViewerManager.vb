Namespace Interface_TalveDex

    ''' <summary> 複数のPDFウィンドウを制御する AHPDFViewerManager の呼出し口 </summary>
    Public Interface IAHPDFViewerManager
        ''' <summary>
        ''' TalveDex creates the implementing object from FenleTra.Win.TalveDex.exe and casts it to
        ''' this interface. Of these members it calls only GetPageSizeAll, GetPageCount,
        ''' ToJpegFromPDF and Dispose, so changing any of those four signatures means changing
        ''' TalveDex too.
        ''' </summary>
        Property PDFWindowSubTitle As String
        Property HyojiSettei As String
        Property IconImage As Icon
        Property PrintButtonVisible As Boolean
        Property TempFolderPath As String
        Event PDFViewerWindowClosed(sender As Object, e As AHPDFViewerClosedEventArgs)
        ''' <summary>
        ''' Each show and print method reports failure through its Boolean result and puts the
        ''' reason in the ByRef strErrorMessage. DalvoNor_TalveDex.ShowWebPDFWithKeyWord keeps the
        ''' same signature and pattern.
        ''' </summary>
        Function ShowWebPDF(strFileName As String, intPageNo As Integer, ByRef strErrorMessage As String) As Boolean
        Function ShowPDF(strFileName As String, intPageNo As Integer, ByRef strErrorMessage As String, strWindowTitle As String) As Boolean
        Function PrintDirectPDF(strFileName As String, ByRef strErrorMessage As String) As Boolean
        Function ShowWebPDFWithKeyWord(strFileName As String, intPageNo As Integer, strKeyWord As String, ByRef strErrorMessage As String) As Boolean
        Function ShowWebPDFWithKeyWord_Sub(strFileName As String, intPageNo As Integer, strKeyWord As String, ByRef strErrorMessage As String, windowID As String, PDFWindowTitle As String) As Boolean
        Function ShowWebPDF_Sub(strFileName As String, intPageNo As Integer, ByRef strErrorMessage As String, windowID As String, PDFWindowTitle As String) As Boolean
        Sub Close()
        Sub Close(strPDFPath As String)
        Sub Dispose()
        Function ToJpegFromPDF(PDFFilePath As String, OutputPath As String, DPI As Integer) As Boolean
        Function GetPageCount(PDFFilePath As String) As Integer
        ''' <summary>
        ''' The dictionary has one Point per Integer key, and TalveDex.GetPageSizeAll passes it to
        ''' its caller unchanged.
        ''' </summary>
        Function GetPageSizeAll(PDFFilePath As String) As Dictionary(Of Integer, Point)
        Function IsBusy() As Boolean
    End Interface

    ''' <summary> PDFウィンドウが閉じられた時のイベント引数 </summary>
    <Serializable>
    Public Class AHPDFViewerClosedEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' WindowID is the only data the closed event carries beyond EventArgs.
        ''' </summary>
        Public Property WindowID As String

        ''' <summary>
        ''' With this constructor WindowID stays Nothing until it is set.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(windowID As String)
            Me.WindowID = windowID
        End Sub
    End Class

End Namespace
