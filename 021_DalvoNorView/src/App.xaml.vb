' Runs the progress viewer as its own process: startup reads the command-line switches, and with
' /Auto it opens a minimized View_ProgressAnime that follows the info file under
' temp\H2ProgressView beside the executable. Closing that window shuts the application down. On
' exit the info file is deleted, so a later run does not pick up an old command.
Imports System.Windows

Class Application
    Dim viewProgressAnime As View_ProgressAnime
    ''' <summary>
    ''' Set only in /Auto mode, so Application_Exit deletes a file only after an auto start.
    ''' </summary>
    Dim _FilePath As String

    Private Sub Application_Exit(sender As Object, e As ExitEventArgs) Handles Me.Exit

        If Not (String.IsNullOrWhiteSpace(_FilePath)) Then
            Dim flfilepath As New IO.FileInfo(_FilePath)

            If (flfilepath.Exists) Then
                flfilepath.Delete()
            End If
        End If

    End Sub

    Private Sub Application_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup
        ' These defaults stay when a switch is absent or its number does not parse: no auto start,
        ' no test mode, ProMode 2 and ProKubu 0.
        Dim AutoMode As Boolean = False
        Dim TestMode As Boolean = False
        Dim ProMode As Integer = 2
        Dim ProKubu As Integer = 0

        If e.Args.Length > 0 Then
            Dim StringValue As String

            For i = 0 To e.Args.Length - 1
                ' /Auto and /Test must match exactly, including case. The /prokubu= and /promode=
                ' prefixes are compared after lower-casing, so "/ProKubu=1" as built by
                ' H2ProgressViewManager.ExeStart is recognized.
                Select Case e.Args(i)
                    Case "/Auto"
                        AutoMode = True
                        Continue For
                    Case "/Test"
                        TestMode = True
                        Continue For
                End Select

                If (String.IsNullOrEmpty(e.Args(i))) Then
                    '何もしない
                ElseIf (e.Args(i).ToLower.StartsWith("/prokubu=")) Then
                    StringValue = e.Args(i).Substring("/prokubu=".Length)

                    If (Not Integer.TryParse(StringValue, ProKubu)) Then
                        ProKubu = 0
                    End If
                ElseIf (e.Args(i).ToLower.StartsWith("/promode=")) Then
                    StringValue = e.Args(i).Substring("/promode=".Length)

                    If (Not Integer.TryParse(StringValue, ProMode)) Then
                        ProMode = 2
                    End If
                Else
                    '知らないパラメーター
                End If
            Next

            ' Example: "/Auto /ProMode=2 /ProKubu=1" leaves TestMode False after the loop, and
            ' this step turns it on before the window is configured.
            If (ProKubu = 1) AndAlso (Not TestMode) Then
                'SQL抽出は設計書素早く作成した場合のと同じ処理
                'SQL抽出完了後は常にホームページ作成
                TestMode = True
            End If


            If (AutoMode) Then
                Dim viewdirectory As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)

                _FilePath = IO.Path.Combine(viewdirectory, "temp", "H2ProgressView", "H2ProgressViewInfo.txt")

                ' A window left from an earlier start is unhooked first, so its closing no longer
                ' ends the application.
                If (viewProgressAnime IsNot Nothing) Then
                    RemoveHandler viewProgressAnime.Closed, AddressOf viewProgressAnime_Closed

                    If (viewProgressAnime.IsProgressBusy) Then
                        viewProgressAnime.Close()
                        viewProgressAnime = Nothing
                    End If
                End If

                viewProgressAnime = New View_ProgressAnime
                viewProgressAnime.WindowState = WindowState.Minimized
                AddHandler viewProgressAnime.Closed, AddressOf viewProgressAnime_Closed
                viewProgressAnime.TestMode = TestMode
                viewProgressAnime.Show()

                viewProgressAnime.ShowScreenCenter()

                ' The path matches the one H2ProgressViewManager's constructor builds when both
                ' run from the same folder, so commands written there reach this window.
                viewProgressAnime.Start(_FilePath, "", False, "設計書自動読込実行中")
            End If
        End If
    End Sub

    Private Sub viewProgressAnime_Closed(sender As Object, e As EventArgs)
        ' Ends the process once the progress window closes, which then runs Application_Exit.
        Shutdown()
    End Sub

    Friend ReadOnly Property Info As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        <DebuggerHidden>
        Get
            ' A new AssemblyInfo is built from the running assembly on each access.
            Return New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(Reflection.Assembly.GetExecutingAssembly())
        End Get
    End Property
End Class
