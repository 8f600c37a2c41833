' Plays an animated GIF inside an Image: all frames are decoded from the GIFSource URI and stepped
' through on a thread-pool timer. Changing GIFSource disposes the old timer, builds a new decoder
' and restarts at frame 0; setting it to Nothing stops playback. Each tick posts OnFrameChanged to
' the dispatcher, which swaps Source on the UI thread and advances the index. _ShowingFrame, set
' under _FrameLock, causes ticks to be dropped while an update is still queued. Unloading the
' control stops the timer.
Imports System.Windows
Imports System.Windows.Media.Imaging
Imports System.Threading

Namespace Windows.Controls.Images

Public Class AnimatedGIFViewer
    Inherits System.Windows.Controls.Image

#Region "Properties"
    Private _GIFDecoder As GifBitmapDecoder
    Private _FrameTimer As Timer
    Private _ShowingFrame As Boolean = False
    Private ReadOnly _FrameLock As New Object()
    Private _FrameIndex As Integer
    Public Shared ReadOnly GIFSourceProperty As DependencyProperty =
       DependencyProperty.Register("GIFSource", GetType(Uri), GetType(AnimatedGIFViewer),
       New FrameworkPropertyMetadata(Nothing, AddressOf GIFSource_Changed))
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    Private Sub GIFSourceSet()
        KillCurrentTimer()
        If IsNothing(GIFSource) Then
            _GIFDecoder = Nothing
            Exit Sub
        End If
        _GIFDecoder = New GifBitmapDecoder(GIFSource,
        BitmapCreateOptions.PreservePixelFormat,
        BitmapCacheOption.Default)
        _FrameIndex = 0
        ' Both the due time and the period are 100 ms, so the first frame appears after 100 ms and
        ' every frame is shown for the same interval, whatever delays the GIF holds.
        _FrameTimer = New Timer(AddressOf ShowFrame, Nothing, 100, 100)
    End Sub
    Private Sub ShowFrame(ByVal State As Object)
        ' Skips a tick while the previous frame update is still queued on the UI thread, so ticks do not
        ' pile up on the UI thread.
        Dim Enter As Boolean
        SyncLock _FrameLock
            Enter = Not _ShowingFrame
            _ShowingFrame = True
        End SyncLock
        If Enter Then
            Dispatcher.BeginInvoke(System.Windows.Threading.DispatcherPriority.Normal, New Action(AddressOf OnFrameChanged))
        End If
    End Sub
    Private Sub OnFrameChanged()
        _ShowingFrame = False
        If IsNothing(_GIFDecoder) Then Exit Sub
        Me.Source = _GIFDecoder.Frames(_FrameIndex)
        _FrameIndex += 1
        ' Wrap-around example: with 4 frames the index runs 0, 1, 2, 3 and is reset to 0 right
        ' after frame 3 is shown.
        If _FrameIndex = _GIFDecoder.Frames.Count Then
            _FrameIndex = 0
        End If
    End Sub

    Private Sub KillCurrentTimer()
        If Not IsNothing(_FrameTimer) Then
            Dim WaitHandle As New AutoResetEvent(False)
            _FrameTimer.Dispose(WaitHandle)
            ' Waits up to one second for a callback that is still running to finish before
            ' playback state is cleared.
            If WaitHandle.WaitOne(1000) Then WaitHandle.Dispose()
            _ShowingFrame = False
            _FrameTimer = Nothing
        End If
    End Sub
    Private Shared Sub GIFSource_Changed(ByVal sender As DependencyObject, ByVal e As DependencyPropertyChangedEventArgs)
        CType(sender, AnimatedGIFViewer).GIFSourceSet()
    End Sub

    Private Sub AnimatedGIFViewer_Unloaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Unloaded
        KillCurrentTimer()
    End Sub

#Region "DependencyProperty Wrappers"

    Public Property GIFSource As Uri
        Get
            Return CType(GetValue(GIFSourceProperty), Uri)
        End Get
        Set(ByVal value As Uri)
            SetValue(GIFSourceProperty, value)
        End Set
    End Property

#End Region

End Class


End Namespace
