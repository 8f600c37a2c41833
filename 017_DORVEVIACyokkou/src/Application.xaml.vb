Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Windows


''' <summary>
''' Startup always ends the process, so this module cannot run on its own. Its windows are opened by
''' other parts of the suite.
''' </summary>
Class Application

    ' Startup、Exit、DispatcherUnhandledException などのアプリケーション レベルのイベントは、
    ' このファイルで処理できます。

    '**********************************************************************
    ' 処　理　概　要：起動処理
    ' 戻　　り　　値：なし
    '**********************************************************************
    Public Sub Application_Startup(ByVal sender As Object, ByVal e As System.Windows.StartupEventArgs) Handles Me.Startup

        ' If showing the message fails, the Catch still ends the process.
        Try

            Beep()
            ' End stops the process at once, so normal WPF shutdown does not run.
            MessageBox.Show("直接は起動できません。 ", "確認", MessageBoxButton.OK, MessageBoxImage.Warning)
            End

        Catch ex As Exception
            End

        End Try

    End Sub

    '**********************************************************************
    ' 処　理　概　要：アプリケーション終了処理
    ' 戻　　り　　値：なし
    ' 引　　数　　　：
    ' 　　第１引数：(IN)　object　　：イベントトリガーオブジェクト
    ' 　　第２引数：(IN)　eventArgs ：イベントオブジェクト
    '**********************************************************************
    Private Sub Application_Exit(sender As Object, e As ExitEventArgs)

    End Sub

    '**********************************************************************
    ' 処　理　概　要：スレッド例外処理
    ' 戻　　り　　値：なし
    ' 引　　数　　　：
    ' 　　第１引数：(IN)　object　　：イベントトリガーオブジェクト
    ' 　　第２引数：(IN)　eventArgs ：イベントオブジェクト
    ' 処理概要説明　：未処理例外をキャッチしたとき、その例外を処理します。
    '**********************************************************************
    Private Sub Application_DispatcherUnhandledException(ByVal sender As Object, ByVal e As System.Windows.Threading.DispatcherUnhandledExceptionEventArgs) Handles Me.DispatcherUnhandledException

    End Sub


End Class
