''' <summary>
''' MainWindow.xaml の相互作用ロジック
''' </summary>
Partial Public Class MainWindow
    Inherits System.Windows.Window


End Class
