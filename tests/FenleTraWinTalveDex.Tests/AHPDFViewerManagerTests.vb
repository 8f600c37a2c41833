''' <summary>
''' Tests the PDF viewer manager against a two-page PDF that each test instance writes to its own
''' temp path and deletes on Dispose. Every test that opens a viewer closes it through the manager,
''' using the same path it opened, so that no AHPDFViewer form is left in OpenForms for the next
''' test's Single lookup. The tests cover opening, the busy state and the closed event, the zoom
''' shown after a resize, and page counts and sizes, including what a missing file returns.
''' </summary>
Public Class AHPDFViewerManagerTests
    Implements IDisposable
    Private ReadOnly _pdf As String = Path.Combine(Path.GetTempPath(), "AHPDFViewerTests_" & Guid.NewGuid().ToString("N") & ".pdf")

    Public Sub New()
        ' These two page sizes are read back as (200,100) and (100,300) in the page-size test.
        WritePdf(_pdf, New Size(200, 100), New Size(100, 300))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(_pdf)
    End Sub

    <Fact>
    Public Sub ShowWebPDF_opens_a_window_that_Close_shuts_with_the_closed_event()
        Dim manager As New AHPDFViewerManager
        Dim closed As New List(Of String)
        ' The event's WindowID is collected to show that it equals the path later handed to Close.
        AddHandler manager.PDFViewerWindowClosed, Sub(sender, e) closed.Add(e.WindowID)
        Dim strErr As String = ""

        Assert.True(manager.ShowWebPDF(_pdf, 2, strErr))
        Dim viewer = Windows.Forms.Application.OpenForms.OfType(Of AHPDFViewer).Single()
        Assert.Equal(Path.GetFileName(_pdf), viewer.WindowTitle)
        Assert.True(manager.IsBusy())

        ' Close is keyed by the path that ShowWebPDF was given.
        manager.Close(_pdf)

        Assert.Equal({_pdf}, closed)
        Assert.False(manager.IsBusy())
        Assert.Empty(Windows.Forms.Application.OpenForms.OfType(Of AHPDFViewer))
    End Sub

    <Fact>
    Public Sub Shrinking_the_window_below_a_fitted_zoom_of_10_shows_zoom_10()
        Dim manager As New AHPDFViewerManager
        Dim strErr As String = ""
        Assert.True(manager.ShowWebPDF(_pdf, 1, strErr))
        Dim viewer = Windows.Forms.Application.OpenForms.OfType(Of AHPDFViewer).Single()
        Try
            Dim split = CType(viewer.Controls.Find("SplitContainerPDFViewer", True).Single(), Windows.Forms.SplitContainer)
            Dim view = split.Panel2.Controls.OfType(Of AvsDotNetGuiCtl.PDFPageViewCtrl).Single()
            ' The zoom the renderer fits the page to in a very small window.
            view.ZoomRatio = 5

            ' The resize makes the viewer refit the page, and its zoom box is expected to read 10,
            ' not the 5 the view holds.
            viewer.Size = New Size(viewer.Width - 100, viewer.Height - 100)

            Assert.Equal(10D, CType(viewer.Controls.Find("NumericUpDownZoom", True).Single(), Windows.Forms.NumericUpDown).Value)
        Finally
            ' The window is closed even when the lookups or the assert fail, so the next test
            ' still finds a single viewer.
            manager.Close(_pdf)
        End Try
    End Sub

    <Fact>
    Public Sub Page_count_and_sizes_come_from_the_PDF_and_a_missing_file_has_none()
        Dim manager As New AHPDFViewerManager
        ' ChangeExtension yields a sibling file name that is never written.
        Dim missing = Path.ChangeExtension(_pdf, ".missing.pdf")
        Dim strErr As String = ""

        Assert.Equal(2, manager.GetPageCount(_pdf))
        ' The pairs are ordered by key so the sizes compare in page order, with width as X and
        ' height as Y.
        Assert.Equal({New Point(200, 100), New Point(100, 300)}, manager.GetPageSizeAll(_pdf).OrderBy(Function(p) p.Key).Select(Function(p) p.Value))
        Assert.Equal(0, manager.GetPageCount(missing))
        Assert.Empty(manager.GetPageSizeAll(missing))
        ' A missing file is refused with an error text that names its path.
        Assert.False(manager.ShowWebPDF(missing, 1, strErr))
        Assert.Contains(missing, strErr)
    End Sub
End Class
