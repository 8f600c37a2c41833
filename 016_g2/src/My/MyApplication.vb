' Configures the Visual Basic application framework with one instance, visual styles, settings
' saved on exit, and shutdown when the main form closes. ModuB.Application_Initialize runs in
' OnInitialize before the base call, then ModuB.Application_Startup runs in the Startup event. If
' either returns False, End stops the process at once. A later launch reaches the running
' instance, which beeps and shows a warning.
Option Explicit On
Option Strict On

Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.N100F
        End Sub

        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = My.Forms.A000F
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If Not ModuB.Application_Startup() Then
                End
            End If
        End Sub

        Protected Overrides Function OnInitialize(commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            If Not ModuB.Application_Initialize() Then
                End
            End If
            ' The check sits before the base call, so a failed initialization ends the process
            ' before the framework's own initialization, which shows the splash screen.
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        Private Sub MyApplication_StartupNextInstance(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            Beep()
            MessageBox.Show("すでに『" & My.Application.Info.Title & "』は起動しています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Sub

    End Class

End Namespace
