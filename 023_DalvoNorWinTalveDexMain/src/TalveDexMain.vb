Imports System.Windows.Threading

''' <summary>
''' FenleTra.Win.TalveDexMain.exe の起動。指示ファイルの監視を始め、表示中のPDFが全て閉じられるか
''' dispose の指示で終了する。
''' </summary>
Module TalveDexMain
    <STAThread>
    Sub Main()
        ' The PDFViewerWindowClosed handler below is the only thing in Main that ends the
        ' dispatcher loop, and it is attached before StartExe is called.
        Dim manager As New TalveDexMainManager
        ' The timer runs Application.DoEvents every 50 ms at background priority, so Windows Forms
        ' messages are still handled while the WPF dispatcher loop owns this thread.
        Dim pump As New DispatcherTimer(TimeSpan.FromMilliseconds(50), DispatcherPriority.Background, Sub() Application.DoEvents(), Dispatcher.CurrentDispatcher)
        AddHandler manager.PDFViewerWindowClosed, Sub(sender, e)
                                                      pump.Stop()
                                                      ' Shutting down the dispatcher makes Dispatcher.Run
                                                      ' return, which ends Main.
                                                      Dispatcher.CurrentDispatcher.InvokeShutdown()
                                                  End Sub
        manager.StartExe()
        pump.Start()
        Dispatcher.Run()
    End Sub
End Module
