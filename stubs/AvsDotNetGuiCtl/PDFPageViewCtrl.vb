' Stand-in for the AvsDotNetGuiCtl PDF viewer controls (PDFPageViewCtrl, PDFThumbnailCtrl), a Windows PDF engine
' that is not to be had here. The controls hold the document, page, zoom and view settings their callers set, and
' raise DocumentOpened and PageTurned when those change. Page count and page sizes (in points) are read, and pages
' rendered to JPEG or BMP files, through PDFtoImage (PDFium). Text search and selection, printing and copying are
' not done: Search finds nothing, CanPrint and CanCopy are False. The control paints the current page's number only.
Imports PDFtoImage

Public Enum AvsCtrlStyle
    AvsCtrlStyleHideAnnotations = &H1
    AvsCtrlStyleHideTextAnnotations = &H2
End Enum

Public Enum AvsViewMode
    AvsViewModeFitPage
    AvsViewModeFitWidth
End Enum

Public Enum AvsPageLayout
    AvsPageLayoutSingle
End Enum

Public Enum AvsImageColor
    AvsImageColor24BPP
End Enum

Public Enum AvsPrintOrientation
    AvsPrintOrientationAuto
End Enum

Public Enum AvsPrintPageScaleMode
    AvsPrintPageScaleModeNone
End Enum

''' <summary>The page view; also the base of the thumbnail control.</summary>
Public Class PDFPageViewCtrl
    Inherits Control

    ' Open documents by handle, so a second control can attach to the document the first one opened.
    Private Shared _documents As New Dictionary(Of Integer, String)
    Private Shared _lastHandle As Integer
    Private _bytes As Byte()
    Private _currentPage As Integer

    Public Event DocumentOpened(hPDFDocument As Integer)
    Public Event PageTurned(pageNumber As Integer)
    Public Event KeyDownC(nChar As Integer)

    Public ReadOnly Property DocumentPath As String = ""
    Public ReadOnly Property PageCount As Integer
    Public Property ZoomRatio As Single = 100
    Public Property ViewMode As AvsViewMode
    Public Property PageLayout As AvsPageLayout
    Public Property CtrlStyle As AvsCtrlStyle
    Public Property SearchStartPage As Integer
    Public Property TextSelectedColor As Color
    Public ReadOnly Property IsSearched As Boolean
    Public ReadOnly Property CanPrint As Boolean
    Public ReadOnly Property CanCopy As Boolean
    ''' <summary>Rotation of each page in degrees, as RotatePages set it.</summary>
    Public ReadOnly Property PageRotation As New Dictionary(Of Integer, Integer)

    Public ReadOnly Property CurrentPageNumber As Integer
        Get
            Return _currentPage
        End Get
    End Property

    ''' <summary>Opens the file; 0 when it is a PDF that PDFium reads, else -1.</summary>
    Public Function OpenDocument(strFilePath As String, Optional strPassword As String = "") As Integer
        Try
            Load(IO.File.ReadAllBytes(strFilePath), strFilePath)
        Catch ex As Exception
            Return -1
        End Try
        _lastHandle += 1
        _documents(_lastHandle) = strFilePath
        RaiseEvent DocumentOpened(_lastHandle)
        Return 0
    End Function

    Public Sub AttachPDFDocument(hPDFDocument As Integer)
        If _documents.ContainsKey(hPDFDocument) AndAlso _documents(hPDFDocument) <> DocumentPath Then
            Load(IO.File.ReadAllBytes(_documents(hPDFDocument)), _documents(hPDFDocument))
        End If
    End Sub

    Private Sub Load(bytes As Byte(), strFilePath As String)
        Dim count As Integer = Conversion.GetPageCount(bytes)
        _bytes = bytes
        _PageCount = count
        _DocumentPath = strFilePath
        _currentPage = 1
        PageRotation.Clear()
        Invalidate()
    End Sub

    Public Sub CloseDocument()
        _bytes = Nothing
        _PageCount = 0
        _DocumentPath = ""
        _currentPage = 0
        Invalidate()
    End Sub

    ''' <summary>Page height in points (1/72 inch); pages count from 1.</summary>
    Public Function GetPageHeight(intPage As Integer) As Double
        Return Conversion.GetPageSize(_bytes, intPage - 1).Height
    End Function

    Public Function GetPageWidth(intPage As Integer) As Double
        Return Conversion.GetPageSize(_bytes, intPage - 1).Width
    End Function

    Public Sub GotoPage(pageNumber As Integer)
        If pageNumber < 1 OrElse pageNumber > PageCount OrElse pageNumber = _currentPage Then Exit Sub
        _currentPage = pageNumber
        Invalidate()
        RaiseEvent PageTurned(pageNumber)
    End Sub

    Public Sub GotoFirstPage()
        GotoPage(1)
    End Sub

    Public Sub GotoLastPage()
        GotoPage(PageCount)
    End Sub

    Public Sub GotoNextPage()
        GotoPage(_currentPage + 1)
    End Sub

    Public Sub GotoPreviousPage()
        GotoPage(_currentPage - 1)
    End Sub

    ''' <summary>Turns one page (or all with -1) by the angle in degrees.</summary>
    Public Sub RotatePages(intPage As Integer, intAngle As Integer)
        For i As Integer = 1 To PageCount
            If intPage = -1 OrElse intPage = i Then
                PageRotation(i) = ((If(PageRotation.ContainsKey(i), PageRotation(i), 0) + intAngle) Mod 360 + 360) Mod 360
            End If
        Next
        Invalidate()
    End Sub

    Public Function Search(strWord As String, blnMatchCase As Boolean, blnHighlight As Boolean, blnReverse As Boolean, blnMultiWord As Boolean) As Boolean
        Return False
    End Function

    Public Function SearchNext() As Boolean
        Return False
    End Function

    Public Function SearchPrevious() As Boolean
        Return False
    End Function

    Public Sub ClearSelect()
    End Sub

    Public Sub Copy()
    End Sub

    Public Function PrintDocument(Optional blnShowDialog As Boolean = False, Optional strPrinter As String = "", Optional nFrom As Integer = 0, Optional nTo As Integer = 0,
                                  Optional nLeft As Integer = 0, Optional nTop As Integer = 0, Optional nCopies As Integer = 0,
                                  Optional orientation As AvsPrintOrientation = AvsPrintOrientation.AvsPrintOrientationAuto,
                                  Optional scaleMode As AvsPrintPageScaleMode = AvsPrintPageScaleMode.AvsPrintPageScaleModeNone,
                                  Optional blnAutoRotate As Boolean = True, Optional nZoom As Integer = 1, Optional blnAnnotations As Boolean = True,
                                  Optional printRange As Object = Nothing, Optional nFlags As Integer = 0) As Boolean
        Return False
    End Function

    ''' <summary>Writes the page (from 1) as a JPEG at the resolution in dpi with the quality given.</summary>
    Public Function MakeJpegPage(intPage As Integer, intResolution As Integer, strZoom As String, intMaxSize As Integer, imageColor As AvsImageColor,
                                 nQuality As Integer, pageRect As Rectangle, strOutputPath As String) As Boolean
        Using page = Conversion.ToImage(_bytes, intPage - 1, Nothing, Options(intPage, intResolution)), data = page.Encode(SkiaSharp.SKEncodedImageFormat.Jpeg, nQuality),
              fs = IO.File.Create(strOutputPath)
            data.SaveTo(fs)
        End Using
        Return True
    End Function

    ''' <summary>Writes the page (from 1) as a 24-bit BMP at the resolution in dpi.</summary>
    Public Function MakeBmpPage(intPage As Integer, intResolution As Integer, strZoom As String, intMaxSize As Integer, imageColor As AvsImageColor,
                                pageRect As Rectangle, strOutputPath As String) As Boolean
        Using ms As New IO.MemoryStream
            Conversion.SavePng(ms, _bytes, intPage - 1, Nothing, Options(intPage, intResolution))
            ms.Position = 0
            Using png As New Bitmap(ms), bmp As New Bitmap(png.Width, png.Height, Imaging.PixelFormat.Format24bppRgb)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    g.DrawImage(png, 0, 0, png.Width, png.Height)
                End Using
                bmp.Save(strOutputPath, Imaging.ImageFormat.Bmp)
            End Using
        End Using
        Return True
    End Function

    Private Function Options(intPage As Integer, intResolution As Integer) As RenderOptions
        Dim angle As Integer = If(PageRotation.ContainsKey(intPage), PageRotation(intPage), 0)
        Return New RenderOptions(Dpi:=intResolution, Rotation:=CType(angle \ 90, PdfRotation), WithAnnotations:=(CtrlStyle And AvsCtrlStyle.AvsCtrlStyleHideAnnotations) = 0,
                                 BackgroundColor:=SkiaSharp.SKColors.White)
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If _currentPage > 0 Then TextRenderer.DrawText(e.Graphics, _currentPage & " / " & PageCount, Font, ClientRectangle, ForeColor)
    End Sub
End Class

Public Class PDFThumbnailCtrl
    Inherits PDFPageViewCtrl
End Class
