' Stand-in for the WPFTaskbarNotifier library's TaskbarNotifier, which no registry serves: the
' pop-up window its callers derive from, here a plain borderless top-most window.
Public Class TaskbarNotifier
    Inherits System.Windows.Window

    Public Sub New()
        WindowStyle = System.Windows.WindowStyle.None
        ShowInTaskbar = False
        Topmost = True
    End Sub
End Class
