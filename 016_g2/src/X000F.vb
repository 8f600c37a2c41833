' Password-entry dialog: the caller sets Lab0 to choose a mode, fills Tx0, Tx1 and Tx2 with
' accepted values where needed, shows the form, then reads Cancel and Txt (and Tx0 in mode 2).
' Load marks the dialog as cancelled, and only a successful OK press clears Cancel to 0 before
' closing. The mode decides which field is editable, how OK validates, and whether keyboard
' navigation and the confirmation box are active.
Option Strict Off
Option Explicit On
Friend Class X000F
	Inherits System.Windows.Forms.Form
    '
    'Public 外部より使用
	Public Cancel As Short
	Public Tx1 As String
    Private vLab0 As Short
	Public Tx2 As String
    Public Txt As String
    Public Tx0 As String

    ''' <summary>
    ''' The setter touches TextBox and VSE controls, so the form's controls must already exist when
    ''' Lab0 is assigned. Values outside -2 to 2 only report through ErM.
    ''' </summary>
    Public Property Lab0() As Short
        Get
            Lab0 = vLab0
        End Get
        Set(ByVal vNewValue As Short)
            vLab0 = vNewValue
            Select Case vLab0
                Case -2 'Hidden Password
                    TextBox(0).MaxLength = 20
                    TextBox(1).MaxLength = 20
                ' TextBox(0) is made read-only and given VSE(10)'s background colour so it looks
                ' disabled.
                Case -1, 0 '追加緊急励磁等 Disableにする
                    TextBox(0).ReadOnly = True
                    TextBox(0).BackColor = VSE(10).BackColor
                Case 1 'ALL Disableにする
                    TextBox(0).ReadOnly = True
                    TextBox(0).BackColor = VSE(10).BackColor
                Case 2
                    TextBox(0).MaxLength = 20
                    TextBox(1).MaxLength = 20
                Case Else
                    Call ErM("予期しないセレクト条件　vlab0=" & vLab0 & "のため Case Else が実行されました。  挿入番号[ 0][n100f][]", 0)
            End Select
        End Set
    End Property

    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)
        Select Case Index
            Case 0 'OK

                Select Case Lab0
                    Case -2 'ﾊﾟｽﾜｰﾄﾞフォーム用 何もしなくて良い
                    Case -1, 0 '追加緊急励磁等 等価個所は無いと考える
                        ' The entry is accepted if it is non-blank and equals any one of Tx0, Tx1
                        ' or Tx2. For example, with Tx1 = "abc", typing "abc" succeeds even when
                        ' Tx0 and Tx2 differ.
                        If (Len(Trim(TextBox(1).Text)) = 0 _
                          Or (TextBox(1).Text <> Tx0 _
                            And TextBox(1).Text <> Tx1 _
                            And TextBox(1).Text <> Tx2)) Then 'パスワード１ OR パスワード２ OR パスワード３
                            Call Beep()
                            MessageBox.Show("パスワードが違います。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else 'パスワード１ OR パスワード２ OR パスワード３
                            Txt = TextBox(1).Text
                            Cancel = 0
                            Me.Close()
                        End If
                    Case 1 'パスワード等用
                        ' The confirmation is compared only while TextBox(2) is visible. It
                        ' becomes visible once TextBox(1) is edited, so an unedited password
                        ' passes straight through.
                        If TextBox(1).Text <> TextBox(2).Text _
                            And TextBox(2).Visible Then
                            Call Beep()
                            MessageBox.Show("パスワードが違います。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Txt = TextBox(1).Text
                            Cancel = 0
                            Me.Close()
                        End If
                    Case 2 'パスワード変更等用

                        If TextBox(1).Text <> TextBox(2).Text _
                            And TextBox(2).Visible Then
                            Call Beep()
                            MessageBox.Show("パスワードが違います。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' Mode 2 also hands back the first field through Tx0, overwriting
                            ' whatever the caller put there.
                            Tx0 = TextBox(0).Text
                            Txt = TextBox(1).Text
                            Cancel = 0
                            Me.Close()
                        End If

                End Select


            ' Closes without touching Cancel, so it keeps the non-zero value set in Load.
            Case 1
                Me.Close()
            Case Else
                Call ErM("予期しないセレクト条件　index=" & Index & "のため Case Else が実行されました。  挿入番号[ 0][x000f][vsebtn_mouseup]", 0)
        End Select
    End Sub

    Private Sub X000F_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Dividing KeyData by &H10000 leaves only the modifier bits, so 0 means no Shift, Ctrl or
        ' Alt is held.
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Only modes -2 and -1 get arrow and Enter navigation.
        If Lab0 > -1 Then Exit Sub
        Select Case Shift
            Case 0 ' No SHIFT keys are pressed.
                Select Case KeyCode
                    Case System.Windows.Forms.Keys.Return ' ENTERキーが押された(13)
                        ' Enter is left alone on a button so that it can still press that button
                        ' instead of moving focus.
                        If TypeOf Me.ActiveControl Is System.Windows.Forms.Button Then Exit Sub

                        System.Windows.Forms.SendKeys.Send("{TAB}")
                        KeyCode = 0

                    Case System.Windows.Forms.Keys.Left ' LEFT ARROWキーが押された(37)

                    Case System.Windows.Forms.Keys.Up ' UP ARROWキーが押された(38)
                        System.Windows.Forms.SendKeys.Send("+{TAB}")
                        KeyCode = 0

                    Case System.Windows.Forms.Keys.Right ' RIGHT ARROWキーが押された(39)

                    Case System.Windows.Forms.Keys.Down ' DOWN ARROWキーが押された(40)
                        System.Windows.Forms.SendKeys.Send("{TAB}")
                        KeyCode = 0

                    Case System.Windows.Forms.Keys.End ' ENDキーが押された(35)

                    Case System.Windows.Forms.Keys.PageUp ' PAGE UPキーが押された(33)

                    Case System.Windows.Forms.Keys.PageDown
                        ' PAGE DOWNキーが押された(34)

                End Select
        End Select
    End Sub
	
    Private Sub X000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Initial cancel status to 'cancelled'
        Cancel = True
	End Sub

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.TextChanged
        Dim Index As Short = TextBox.GetIndex(sender)
        Select Case Index

            Case 0
            Case 1
                ' The checks on the active form and focused control ensure that only typing by the
                ' user reveals the confirmation field, not text set in code.
                If Form.ActiveForm Is Me AndAlso TypeOf Me.ActiveControl Is System.Windows.Forms.TextBox _
                AndAlso (Lab0 = 1 Or Lab0 = 2) Then
                    Label(2).Visible = True
                    TextBox(2).Visible = True
                End If
            Case 2
            Case Else
                Call ErM("予期しないセレクト条件　index=" & Index & "のため Case Else が実行されました。  挿入番号[ 0][x000f][vsebtn_mouseup]", 0)
        End Select
    End Sub

    Private Sub X000F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Once the dialog has appeared, it stops being forced above other windows.
        TopMost = False
    End Sub
End Class
