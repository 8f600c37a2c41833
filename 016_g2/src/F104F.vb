' A dialog that records whether it was closed through button 0 and whether any check box was
' toggled. It keeps this in intCancel and intChange for the closing logic to read. Load restores
' the saved window placement and starts intCancel at -1. FormClosing passes the form to F104Fun,
' and a True result keeps the form open. Once the form has actually closed, its placement and
' window state are written back to user settings.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class F104F
	Inherits System.Windows.Forms.Form
	
	'中止確認ﾌﾗｸﾞ(0:中止,-1:続行)
	Public intCancel As Short
	'更新ﾌﾗｸﾞ
	Public intChange As Short
	
	Public frm As F100F
	
	
    Private Sub Check_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check.CheckedChanged
        Dim Index As Short = Check.GetIndex(eventSender)

        ' A toggle of any box in the Check array sets the change flag, so switching a box and
        ' switching it back still counts as a change.
        intChange = True

    End Sub
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)

        ' Button 0 sets intCancel to 0 before closing. Button 1 closes with the -1 set in Load,
        ' which lets FormClosing tell the two exits apart.
        Select Case Index

            Case 0
                intCancel = 0
                Me.Close()

            Case 1 'いいえ
                Me.Close()

        End Select

    End Sub
    Private Sub F104F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        If My.MySettings.Default.F104F_WindowState = FormWindowState.Normal Then
            ' Comparing a Point with Nothing compares it with the default Point, so a saved
            ' location of (0, 0) counts as none and the form keeps its designer position.
            If My.MySettings.Default.F104F_Location <> Nothing Then
                ' Saved placement is applied only when ModuB.Screen_Check accepts the stored X and
                ' Y.
                If ModuB.Screen_Check(My.MySettings.Default.F104F_Location.X, My.MySettings.Default.F104F_Location.Y) Then
                    Me.Location = My.MySettings.Default.F104F_Location
                    Me.Size = My.MySettings.Default.F104F_Size
                End If
            End If
        End If

        Me.WindowState = My.MySettings.Default.F104F_WindowState


        '中止確認ﾌﾗｸﾞ(0:中止,-1:続行)
        intCancel = -1

        '更新ﾌﾗｸﾞ
        intChange = -1


    End Sub
    Private Sub F104F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' When F104Fun returns True, the close is cancelled and the form stays open.
        eventArgs.Cancel = F104Fun(Me)

    End Sub
    Private Sub F104F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' 最小化・最大化されていなければ、位置・大きさを記録する
        If Me.WindowState = FormWindowState.Normal Then
            My.MySettings.Default.F104F_Location = Me.Location
            My.MySettings.Default.F104F_Size = Me.Size
        End If

        ' ウィンドウの状態を記録する
        My.MySettings.Default.F104F_WindowState = Me.WindowState
        ' すべての設定項目を記録する
        My.MySettings.Default.Save()

    End Sub
End Class
