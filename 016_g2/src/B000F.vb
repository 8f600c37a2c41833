' Runs a dialog whose image buttons either close it, record a choice in intCancel and intNext for
' the caller to read, or fire a menu event, while its position and checkbox states are kept in
' My.Settings. Load resets intCancel to -1 and restores a saved location that is on screen. Shown
' sets blnShown, so the page checkbox only acts once the form is displayed, and FormClosed saves
' the location. Modifier-key clicks on the form or its image, gated by Pro_Mode, reload
' Data_Update_100 or toggle N100F.intMode, after which N100_Mode rewrites the caption.
Option Strict Off
Option Explicit On
Partial Friend Class B000F

	''' <summary>
	''' Set to -1 on every Load and to 0 only by buttons 1 and 3, so it stays -1 when the form
	''' closes by button 0 or any other way.
	''' </summary>
	Public intCancel As Short '0=キャンセル
	Public intNext As Short
	''' <summary>
	''' False until Shown fires, and CheckBox1's handler does nothing while it is False, so check
	''' changes made before display neither save the setting nor resize the form.
	''' </summary>
	Public blnShown As Boolean

    Private Sub Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check.CheckedChanged
        ' sender is late bound under Option Strict Off, so Checked is resolved at run time.
        My.Settings.B000F_ShowForm = sender.Checked
    End Sub
	
	Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
		Dim Index As Short = Command_Renamed.GetIndex(eventSender)
		
		Select Case Index
			Case 0
				Me.Close()
			' Buttons 1 and 3 both give intCancel 0, and intNext keeps the pressed index so the
			' caller can tell them apart.
			Case 1, 3
				intCancel = 0
				intNext = Index

                Me.Close()
            ' Button 2 leaves the form open; the five menu values are stored first and then read
            ' back into menu_Events.
            Case 2
                'ｼｬｯﾀｰ表示
                My.Settings.N100F_Menu0 = 5
                My.Settings.N100F_Menu1 = 60
                My.Settings.N100F_Menu2 = 0
                My.Settings.N100F_Menu3 = 0
                My.Settings.N100F_Menu4 = 0
                menu_Events(My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
		End Select
	End Sub
	
	Private Sub B000F_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs on every close, whichever button or path closed the form.
        My.Settings.B000F_Location = Me.Location
        My.Settings.Save()
    End Sub
	
	Private Sub B000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        intCancel = -1
        ' A stored location equal to the default Point is skipped, and any other is applied only
        ' if Screen_Check accepts its coordinates.
        If My.Settings.B000F_Location = Nothing Then
        ElseIf Screen_Check(My.Settings.B000F_Location.X, My.Settings.B000F_Location.Y) Then
            Me.Location = My.Settings.B000F_Location
        End If

        Image0.Image = My.Resources.bmp23100

		Command_Renamed.Item(1).Image = My.Resources.bmp23101

		Command_Renamed.Item(2).Image = My.Resources.bmp23104

		Command_Renamed.Item(3).Image = My.Resources.bmp23103

        Command_Renamed.Item(0).Image = My.Resources.bmp23105

    End Sub

    Private Sub B000F_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        ' Left is &H100000 and Right is &H200000, so this gives 1 or 2; Shift, Control and Alt
        ' divide by &H10000 to 1, 2 and 4, so Ctrl+Alt gives 6 and Shift+Ctrl gives 3, which
        ' matches no case.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)

        Select Case Button
            Case System.Windows.Forms.MouseButtons.Left \ &H100000
                Select Case Shift
                    Case 1
                        ' Only the bit of value 8 in Pro_Mode is tested; a zero-length Get_Data
                        ' result makes Data_Update_100 fall back to 1.
                        If Pro_Mode And 8 Then
                            If Len(Get_Data(My.Settings.S100F_Special_Operation, "Data_Update_100")) Then
                                Data_Update_100 = Get_Data(My.Settings.S100F_Special_Operation, "Data_Update_100")
                            Else
                                Data_Update_100 = 1
                            End If
                        End If
                    Case 2
                        If Pro_Mode And 8 Then
                            ' Any mode other than 1 becomes 1, so repeated Ctrl+clicks alternate
                            ' between 1 and 2.
                            If N100F.intMode = 1 Then
                                N100F.intMode = 2
                            Else
                                N100F.intMode = 1
                            End If
                            N100_Mode()
                        End If
                    Case 4
                    Case 6
                End Select
            Case System.Windows.Forms.MouseButtons.Right \ &H100000
        End Select
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If blnShown Then
            My.Settings.B000F_ShowMyPage = sender.Checked
            If sender.Checked = True Then
                ' Keeps the centre fixed: from width 560, Left moves 200 to the left as the width
                ' grows to 960, and the unchecked branch moves it back by the same amount.
                Me.Left -= (960 - Me.Width) / 2
                Me.Width = 960
                Me.Height = 400
                WebBrowser1.Visible = True

                WebBrowser1.Navigate(My.Settings.S100F_MyPage_URL & MyPage(2))

            Else
                Me.Left += (Me.Width - 560) / 2
                Me.Width = 560
                Me.Height = 400
                WebBrowser1.Visible = False
            End If
        End If
    End Sub

    Private Sub B000F_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        blnShown = True
        Me.TopMost = False
    End Sub

    ''' <summary>
    ''' Same logic as B000F_MouseUp, so a change to one must be copied to the other.
    ''' </summary>
    Private Sub Image0_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Image0.MouseUp
        Dim Button As Short = e.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(e.X)
        Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(e.Y)

        Select Case Button
            Case System.Windows.Forms.MouseButtons.Left \ &H100000
                Select Case Shift
                    Case 1
                        If Pro_Mode And 8 Then
                            If Len(Get_Data(My.Settings.S100F_Special_Operation, "Data_Update_100")) Then
                                Data_Update_100 = Get_Data(My.Settings.S100F_Special_Operation, "Data_Update_100")
                            Else
                                Data_Update_100 = 1
                            End If
                        End If
                    Case 2
                        If Pro_Mode And 8 Then
                            If N100F.intMode = 1 Then
                                N100F.intMode = 2
                            Else
                                N100F.intMode = 1
                            End If
                            N100_Mode()
                        End If
                    Case 4
                    Case 6
                End Select
            Case System.Windows.Forms.MouseButtons.Right \ &H100000
        End Select
    End Sub

    Public Function N100_Mode() As Boolean
        ' The caption is rebuilt from Tag each time, so the suffix is never appended twice.
        Select Case N100F.intMode
            Case 1
                Me.Text = Tag & "【社内ﾓｰﾄﾞ】"
            Case 2
                Me.Text = Tag
            Case Else
                ErM("予期しないセレクト条件　vlab2=のため Case Else が実行されました。  挿入番号[ 1][n100f][]", 0)
        End Select
    End Function
End Class
