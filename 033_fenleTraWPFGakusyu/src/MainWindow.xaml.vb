Partial Public Class MainWindow

End Class
