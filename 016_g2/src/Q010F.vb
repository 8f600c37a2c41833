''' <summary>
''' Stop dialog shown by Q000F.Thread_Show: the button closes it by user request, and a timer closes
''' it once the shared stop flag is already True.
''' </summary>
Public Class Q010F

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This close makes ShowDialog return Cancel, which Thread_Show turns into Q000F_CyuShi =
        ' True.
        Me.Close()
    End Sub

    Private Sub Q010F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '起動位置設定
        Me.Top = (SystemInformation.WorkingArea.Height / 2) - (Me.Height / 2) - 120
        ' Sits 120 above centre against Q000F's 150, so the dialog appears 30 pixels lower.
        Me.Left = (SystemInformation.WorkingArea.Width / 2) - (Me.Width / 2)

    End Sub

    ''' <summary>
    ''' 処理取得
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        '中止処理フラグがTrue
        If My.Settings.Q000F_CyuShi Then
            ' Closing here also returns Cancel, so Thread_Show sets the already-True flag again.
            Me.Close()
        End If

    End Sub

    Private Sub Q010F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'Threadから呼び出されるとエラーになる
        TopMost = False

    End Sub
End Class
