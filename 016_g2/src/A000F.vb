' Shows a startup progress form with a background image, the user name and the product ID, and
' lets other threads close it: ssClose moves the Close call onto the form's UI thread when needed.
' It does nothing once the form is disposed or has no window handle yet.
Option Strict On
Option Explicit On 

Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' 起動経過フォーム
''' </summary>
Friend Class A000F

    ''' <summary>
    ''' フォーム起動
    ''' </summary>
    ''' <param name="eventSender">イベント発生元オブジェクト</param>
    ''' <param name="eventArgs">イベント引数</param>
    Private Sub A000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Image0.BackgroundImage = My.Resources.bmp1001
        Label1.Text = User_Name          '情報：ユーザー名               'V2.0.0
        Label2.Text = "ﾌﾟﾛﾀﾞｸﾄID " & VB6.Format(User_Code) '情報：ﾌﾟﾛﾀﾞｸﾄID         'V2.0.0
    End Sub
    ''' <summary>
    ''' 他スレッドから終了する
    ''' </summary>
    Friend Sub ssClose()
        '2010/02/05
        ' スレッド間のクロス処理を回避

        If (Me.IsDisposed = False) AndAlso (Me.IsHandleCreated = True) Then
            ' Invoke blocks the calling thread until the close has run on the UI thread.
            If Me.InvokeRequired Then
                Me.Invoke(New MethodInvoker(AddressOf ssClosePrivate))
            Else
                Call ssClosePrivate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 自スレッドから終了する
    ''' </summary>
    Private Sub ssClosePrivate()
        Me.Close()
    End Sub
End Class
