' A dialog form that reports through public flags: intCancel tells the caller whether OK was
' pressed, and intChange whether the user edited anything. Window placement is restored on load
' and saved on close. Closing is vetoed whenever R003B.R003Fun returns True. Two numeric up-downs
' are each enabled by a paired check box. A double-click or F4 on an up-down records it in NumUD
' and calls Load_Calc, and newSSNum_Change later writes a spread's first cell back into that
' recorded control.
Imports Microsoft.Office.Interop
Imports FarPoint.Win

Friend Class R003F
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' intCancel is -1 from Load and becomes 0 only through OK. intChange becomes -1 only when a
    ''' control that has focus changes, so values set by code while another control is active don't
    ''' count as edits.
    ''' </summary>
    Public intCancel As Short, intChange As Short
    Public frm As R000F, intKind As Short

#Region "フォームイベント"
    ''' <summary>
    ''' R003Cha runs for every check change, but only a change made while a check box is active
    ''' marks the form as changed.
    ''' </summary>
    Private Sub Check_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Check.CheckedChanged
        Dim Index As Short = Check.GetIndex(sender)

        If (TypeOf Me.ActiveControl Is CheckBox) Then
            intChange = -1
        End If
        R003B.R003Cha((Me), Index)
    End Sub
    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Combo.SelectedIndexChanged
        Dim Index As Short = Combo.GetIndex(eventSender)

        If (TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox) Then
            intChange = -1
        End If
    End Sub
    Private Sub Combo_Enter(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Combo.Enter
    Dim Index As Short = Combo.GetIndex(eventSender)

        Got_Focus(Combo.Item(Index))
    End Sub
    Private Sub Combo_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Combo.Leave
    Dim Index As Short = Combo.GetIndex(eventSender)

        Lost_Focus(Combo.Item(Index))
    End Sub
    ''' <summary>
    ''' intCancel is cleared before Close so it is already 0 when FormClosing runs.
    ''' </summary>
    Private Sub Command_Renamed_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Command_Renamed.Click
    Dim Index As Short = Command_Renamed.GetIndex(eventSender)

        Select Case Index
            Case 0   'ＯＫ
                intCancel = 0
                Me.Close()
            Case 1   'キャンセル
                Me.Close()
            Case 2
        End Select
    End Sub
    ''' <summary>
    ''' The saved bounds are used only when the last state was Normal and Screen_Check accepts the
    ''' saved point. The saved window state is applied either way.
    ''' </summary>
    Private Sub R003F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        If My.Settings.R003F_WindowState = FormWindowState.Normal Then
            ' A Point compared with Nothing is tested against (0,0), so a location saved exactly
            ' at (0,0) counts as unset.
            If My.Settings.R003F_Location <> Nothing Then
                If ModuB.Screen_Check(My.Settings.R003F_Location.X, My.Settings.R003F_Location.Y) = True Then
                    Me.Location = My.Settings.R003F_Location
                    Me.Size = My.Settings.R003F_Size
                End If
            End If
        End If
        Me.WindowState = My.Settings.R003F_WindowState

        intCancel = -1
        intChange = 0
    End Sub
    Private Sub R003F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A True result from R003Fun keeps the form open.
        eventArgs.Cancel = R003B.R003Fun((Me))
    End Sub
    Private Sub R003F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are stored only in Normal state, and Minimized is never stored, so the next open
        ' does not start minimized.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.R003F_Location = Me.Location
            My.Settings.R003F_Size = Me.Size
        End If
        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.R003F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub

#End Region

#Region "数分"
    ''' <summary>
    ''' NumUD is the up-down that newSSNum_Change writes to. ValueChanged sets blnNumUD, and KeyUp
    ''' or MouseUp clears it.
    ''' </summary>
    Dim NumUD As NumericUpDown, blnNumUD As Boolean
    Private Sub ImNumber_DoubleClick(sender As Object, e As EventArgs) Handles _ImNumber_32.DoubleClick, _ImNumber_31.DoubleClick
        ' In a double-click on the spin arrows, the second MouseDown changes the value before
        ' DoubleClick fires. MouseUp has not yet cleared the flag, so no calculator opens.
        If blnNumUD = True Then Exit Sub
        NumUD = CType(sender, NumericUpDown)
        Load_Calc(Me, CType(sender, NumericUpDown))
    End Sub

    Private Sub _ImNumber_KeyUp(sender As Object, e As KeyEventArgs) Handles _ImNumber_31.KeyUp, _ImNumber_32.KeyUp
        blnNumUD = False

        If e.KeyCode = Keys.F4 Then
            NumUD = CType(sender, NumericUpDown)
            Load_Calc(Me, CType(sender, NumericUpDown))
        End If
    End Sub

    Private Sub _ImNumber_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _ImNumber_31.MouseUp, _ImNumber_32.MouseUp
        blnNumUD = False
    End Sub

    Private Sub ImNumber_ValueChanged(sender As Object, e As EventArgs) Handles _ImNumber_31.ValueChanged, _ImNumber_32.ValueChanged
        If (TypeOf Me.ActiveControl Is NumericUpDown) Then
            intChange = -1
        End If

        blnNumUD = True
    End Sub

    Private Sub ImNumber_GotFocus(sender As Object, e As EventArgs) Handles _ImNumber_31.GotFocus, _ImNumber_32.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub ImNumber_LostFocus(sender As Object, e As EventArgs) Handles _ImNumber_31.LostFocus, _ImNumber_32.LostFocus
        Lost_Focus(sender)
    End Sub

    ''' <summary>
    ''' NumUD must already be set. sender is late-bound, and its sheet 0, cell (0,0) supplies the
    ''' new value.
    ''' </summary>
    Public Sub newSSNum_Change(sender As Object, e As Spread.ChangeEventArgs)
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub
#End Region

    ''' <summary>
    ''' The Tag must be 31 or 32 to pick the up-down. Any other number does nothing, and a
    ''' non-numeric Tag makes CInt throw.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox32.CheckedChanged, CheckBox31.CheckedChanged
        Select Case CInt(sender.tag)
            Case 31
                _ImNumber_31.Enabled = sender.Checked
            Case 32
                _ImNumber_32.Enabled = sender.Checked
        End Select

    End Sub
End Class
