Imports System.Windows.Threading

''' <summary>
''' FenleTra.Win.TalveDexMain.exe の起動。指示ファイルの監視を始め、表示中のPDFが全て閉じられるか
''' dispose の指示で終了する。
''' </summary>
Module TalveDexMain
    <STAThread>
    Sub Main()
        Dim manager As New TalveDexMainManager
        AddHandler manager.PDFViewerWindowClosed, Sub(sender, e) Dispatcher.CurrentDispatcher.InvokeShutdown()
        manager.StartExe()
        Dim pump As New DispatcherTimer(TimeSpan.FromMilliseconds(50), DispatcherPriority.Background, Sub() Application.DoEvents(), Dispatcher.CurrentDispatcher)
        pump.Start()
        Dispatcher.Run()
    End Sub
End Module
