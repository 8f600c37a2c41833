Namespace Windows.Window
Partial Public Class Loading_Window
    Inherits Global.System.Windows.Window
    Implements System.IDisposable

    Private disposedValue As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(disposing:=True)
        System.GC.SuppressFinalize(Me)
    End Sub

End Class
End Namespace
