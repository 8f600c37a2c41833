' A settings dialog that sets intChange to -1 when the user edits its check boxes, combo boxes,
' colour labels or numeric fields. intCancel is -1 on load and is set to False only by command
' button 0. Closing asks R107Fun whether to cancel. Window position, size and state are restored
' from My.Settings on load and saved back on close. Numeric fields open a calculator on
' double-click or F4, and its spread control returns a value through newSSNum_Change into the
' field remembered in NumUD.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports ADODB

Friend Class R107F
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set to -1 on load and to False by command button 0, so closing with button 1 or the window
	''' frame leaves it at -1.
	''' </summary>
	Public intCancel As Short
	''' <summary>
	''' -1 marks a user edit; load resets it to 0.
	''' </summary>
	Public intChange As Short
	
	Public frm As R000F
	Public intKind As Short
	
	''' <summary>
	''' The numeric field that opened the calculator, which newSSNum_Change later writes the result
	''' into.
	''' </summary>
	Dim NumUD As NumericUpDown
	''' <summary>
	''' Set on every value change and cleared on key-up or mouse-up; double-click opens the
	''' calculator only while it is False.
	''' </summary>
	Dim blnNumUD As Boolean
	
	Private Sub Check_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check.CheckedChanged
		Dim Index As Short = Check.GetIndex(eventSender)
		' Only changes made while a check box has focus count as edits, so changes made in code do
		' not set intChange. R107Cha still runs either way.
		If TypeOf Me.ActiveControl Is System.Windows.Forms.CheckBox Then
			intChange = -1
		End If
		Call R107Cha(Me, Index)
	End Sub
	
	Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
		Dim Index As Short = Combo.GetIndex(eventSender)
		' Same focus test as the check boxes, so only a user selection marks the form changed.
		If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then
			intChange = -1
		End If
	End Sub
	Private Sub Combo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Enter
		Dim Index As Short = Combo.GetIndex(eventSender)
		Call Got_Focus(Combo.Item(Index))
	End Sub
	Private Sub Combo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Leave
		Dim Index As Short = Combo.GetIndex(eventSender)
		Call Lost_Focus(Combo.Item(Index))
	End Sub
	Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
		Dim Index As Short = Command_Renamed.GetIndex(eventSender)
		Select Case Index
			Case 0
				' Button 0 clears intCancel before closing; button 1 closes with it unchanged.
				intCancel = False
				Me.Close()
			Case 1
				Me.Close()
		End Select
	End Sub
	
	Private Sub CommandBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandBtn.Click
		Dim Index As Short = CommandBtn.GetIndex(eventSender)
		With N100F.ColorDialog1
			' The dialog opens on the label's current colour. Only OK changes the label, gives it
			' a 3D border and marks the form changed.
			.Color = Label(Index).BackColor
			If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
				Label(Index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
				Label(Index).BackColor = .Color
				intChange = -1
			End If
		End With
	End Sub
	
	Private Sub R107F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		With My.Settings
			If .R107F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
				' An empty Point means no location was saved. Position and size are applied only
				' if Screen_Check accepts the saved point, but the saved window state is always
				' applied.
				If .R107F_Location <> New Point Then
					If Screen_Check(.R107F_Location.X, .R107F_Location.Y) Then
						Me.Location = .R107F_Location
						Me.Size = .R107F_Size
					End If
				End If
			End If
			Me.WindowState = .R107F_WindowState
		End With
		
		intCancel = -1
		intChange = 0
	End Sub
	
	Private Sub R107F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		' R107Fun's result becomes Cancel, so a True result keeps the form open.
		Cancel = R107Fun(Me)
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub R107F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		With My.Settings
			' Bounds are stored only in Normal state, so maximized or minimized bounds never
			' replace the saved normal ones.
			If Me.WindowState = FormWindowState.Normal Then
				.R107F_Location = Me.Location
				.R107F_Size = Me.Size
			End If
			.R107F_WindowState = Me.WindowState
			.Save()
		End With
	End Sub
	
	Private Sub ImNumber_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_21.DoubleClick, _ImNumber_17.DoubleClick, _ImNumber_13.DoubleClick, _ImNumber_12.DoubleClick, _ImNumber_11.DoubleClick
		If blnNumUD = False Then
			NumUD = sender
			Load_Calc(Me, sender)
		End If
	End Sub
	
	Private Sub _ImNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _ImNumber_21.KeyUp, _ImNumber_17.KeyUp, _ImNumber_13.KeyUp, _ImNumber_12.KeyUp, _ImNumber_11.KeyUp
		blnNumUD = False
		' F4 opens the calculator whatever blnNumUD holds.
		If e.KeyCode = Keys.F4 Then
			NumUD = sender
			Load_Calc(Me, sender)
		End If
	End Sub
	
	Private Sub _ImNumber_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _ImNumber_21.MouseUp, _ImNumber_17.MouseUp, _ImNumber_13.MouseUp, _ImNumber_12.MouseUp, _ImNumber_11.MouseUp
		blnNumUD = False
	End Sub
	
	Private Sub ImNumber_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_21.ValueChanged, _ImNumber_17.ValueChanged, _ImNumber_13.ValueChanged, _ImNumber_12.ValueChanged, _ImNumber_11.ValueChanged
		If TypeOf Me.ActiveControl Is System.Windows.Forms.NumericUpDown Then
			intChange = -1
		End If
		blnNumUD = True
	End Sub
	
	Private Sub ImNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_21.GotFocus, _ImNumber_17.GotFocus, _ImNumber_13.GotFocus, _ImNumber_12.GotFocus, _ImNumber_11.GotFocus
		Call Got_Focus(sender)
	End Sub
	
	Private Sub ImNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_21.LostFocus, _ImNumber_17.LostFocus, _ImNumber_13.LostFocus, _ImNumber_12.LostFocus, _ImNumber_11.LostFocus
		Call Lost_Focus(sender)
	End Sub
	
	Public Sub newSSNum_Change(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
		' Reads cell (0,0) of the sender's first sheet late-bound, which Option Strict Off
		' permits. It then removes the sender from NumUD's controls.
		NumUD.Value = sender.Sheets(0).GetValue(0, 0)
		NumUD.Controls.Remove(sender)
	End Sub
	
	Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged, CheckBox12.CheckedChanged, CheckBox13.CheckedChanged, CheckBox17.CheckedChanged, CheckBox21.CheckedChanged
		' The tag selects which numeric field the check box enables. A tag other than 11, 12, 13,
		' 17 or 21 matches no case and changes nothing.
		Select Case CInt(sender.tag)
			Case 11
				_ImNumber_11.Enabled = sender.Checked
			Case 12
				_ImNumber_12.Enabled = sender.Checked
			Case 13
				_ImNumber_13.Enabled = sender.Checked
			Case 17
				_ImNumber_17.Enabled = sender.Checked
			Case 21
				_ImNumber_21.Enabled = sender.Checked
				
		End Select
	End Sub
End Class
