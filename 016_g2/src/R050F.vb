' A settings dialog where one combo box turns a group of controls on or off, and each of four
' numeric inputs has a checkbox that enables it. On load it restores the window's saved state, and
' its position and size if Screen_Check accepts the saved point; on close it saves them again.
' intCancel starts at -1 and only button 0 sets it to 0, while intChange becomes -1 once the user
' edits a combo or numeric input. Closing is vetoed whenever R050Fun(Me) returns True.
' Double-click or F4 on a numeric input remembers it in NumUD and calls Load_Calc, and
' newSSNum_Change later writes a spread value back into that input.
Option Strict Off
Option Explicit On
Friend Class R050F
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' -1 until button 0 is pressed, which sets it to 0.
	''' </summary>
	Public intCancel As Short
	''' <summary>
	''' 0 after load and set to -1 by user edits, so it only records that the user changed
	''' something.
	''' </summary>
	Public intChange As Short
	Public frm As R000F
	Public intKind As Short
    ''' <summary>
    ''' Numeric input that newSSNum_Change writes into, set before each Load_Calc call.
    ''' </summary>
    Private NumUD As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' True after any ValueChanged and False after a key or mouse release on an input; while True,
    ''' double-click does not call Load_Calc.
    ''' </summary>
    Private blnNumUD As Boolean

    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        Dim Index As Short = Combo.GetIndex(eventSender)
        Dim wf_Check As Short
        ' Only counts as a user edit when a combo box has focus, so selections made from code
        ' leave intChange alone.
        If TypeOf Me.ActiveControl Is ComboBox Then
            intChange = -1
        End If

        Select Case Index
            Case 0
                ' Only item 1 enables the group. Items 0 and 2, or no selection (-1), leave
                ' wf_Check at 0 and disable it.
                Select Case Combo(Index).SelectedIndex
                    Case 0
                        wf_Check = 0
                    Case 1
                        wf_Check = -1
                    Case 2
                        wf_Check = 0
                End Select
                ' With Option Strict Off the Short converts to Boolean: -1 becomes True and 0
                ' becomes False.
                Combo(1).Enabled = wf_Check
                _ImNumber_2.Enabled = wf_Check
                Me.CheckBox2.Enabled = wf_Check
                _ImNumber_3.Enabled = wf_Check
                Me.CheckBox3.Enabled = wf_Check
                _ImNumber_4.Enabled = wf_Check
                Me.CheckBox4.Enabled = wf_Check
                _ImNumber_5.Enabled = wf_Check
                Me.CheckBox5.Enabled = wf_Check
                Combo(6).Enabled = wf_Check
        End Select
    End Sub

    Private Sub Combo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Enter
        Dim Index As Short = Combo.GetIndex(eventSender)
        Got_Focus(Combo(Index))
    End Sub

    Private Sub Combo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Leave
        Dim Index As Short = Combo.GetIndex(eventSender)
        Lost_Focus(Combo(Index))
    End Sub

    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)
        Select Case Index
            Case 0
                ' Button 1 closes with intCancel still -1, and button 2 does nothing.
                intCancel = 0
                Me.Close()
            Case 1
                Me.Close()
            Case 2
        End Select
    End Sub

    Private Sub R050F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.Settings.R050F_WindowState = FormWindowState.Normal Then
            ' Comparing to Nothing means comparing to Point (0,0), so a saved location at the
            ' origin is not restored.
            If My.Settings.R050F_Location <> Nothing Then
                If Screen_Check(My.Settings.R050F_Location.X, My.Settings.R050F_Location.Y) Then
                    Me.Location = My.Settings.R050F_Location
                    Me.Size = My.Settings.R050F_Size
                End If
            End If
        End If
        ' The saved state is applied even when the saved location was skipped.
        Me.WindowState = My.Settings.R050F_WindowState

        intCancel = -1
        intChange = 0
    End Sub

    Private Sub R050F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        eventArgs.Cancel = R050Fun(Me)
    End Sub

    Private Sub R050F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved only in the Normal state, so maximized bounds never overwrite them. A
        ' minimized state is never stored, so the form does not reopen minimized.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.R050F_Location = Me.Location
            My.Settings.R050F_Size = Me.Size
        End If
        If Me.WindowState <> FormWindowState.Minimized Then
            My.Settings.R050F_WindowState = Me.WindowState
        End If
        My.Settings.Save()
    End Sub

    Private Sub ImNumber_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_2.DoubleClick, _ImNumber_5.DoubleClick, _ImNumber_4.DoubleClick, _ImNumber_3.DoubleClick
        If blnNumUD = True Then Exit Sub
        NumUD = sender
        Load_Calc(Me, sender)
    End Sub

    Private Sub _ImNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _ImNumber_2.KeyUp, _ImNumber_5.KeyUp, _ImNumber_4.KeyUp, _ImNumber_3.KeyUp
        blnNumUD = False
        ' F4 calls Load_Calc whatever the value of blnNumUD.
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub

    Private Sub _ImNumber_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _ImNumber_2.MouseUp, _ImNumber_5.MouseUp, _ImNumber_4.MouseUp, _ImNumber_3.MouseUp
        blnNumUD = False
    End Sub

    Private Sub ImNumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_2.ValueChanged, _ImNumber_5.ValueChanged, _ImNumber_4.ValueChanged, _ImNumber_3.ValueChanged
        If TypeOf Me.ActiveControl Is NumericUpDown Then
            intChange = -1
        End If
        blnNumUD = True
    End Sub

    Private Sub ImNumber_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_2.GotFocus, _ImNumber_5.GotFocus, _ImNumber_4.GotFocus, _ImNumber_3.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub ImNumber_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_2.LostFocus, _ImNumber_5.LostFocus, _ImNumber_4.LostFocus, _ImNumber_3.LostFocus
        Lost_Focus(sender)
    End Sub

    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        ' Reads cell (0,0) of the sender's first sheet through late binding. A value outside
        ' NumUD's Minimum to Maximum makes the NumericUpDown throw.
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged
        ' Each checkbox's Tag picks the numeric input that follows its Checked state. Tags other
        ' than 2 to 5 do nothing.
        Select Case CType(sender.tag, Integer)
            Case 2
                Me._ImNumber_2.Enabled = sender.Checked
            Case 3
                Me._ImNumber_3.Enabled = sender.Checked
            Case 4
                Me._ImNumber_4.Enabled = sender.Checked
            Case 5
                Me._ImNumber_5.Enabled = sender.Checked
        End Select
    End Sub
End Class
