''' <summary>
''' A settings dialog that records whether the user edited anything and how it was closed, and
''' remembers its window placement between runs. Edits to check boxes, combo boxes, the two number
''' boxes and the colour labels set intChange to -1, but only while a control of that kind has
''' focus. Load resets both flags, and only command button 0 clears intCancel. Closing asks R002Fun
''' whether to cancel, then saves the window state to My.Settings. A double click or F4 on a number
''' box opens a calculator through Load_Calc, and newSSNum_Change writes its result back to that
''' box.
''' </summary>
Friend Class R002F
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to -1 on every load and changed to 0 only by command button 0 just before closing, so
    ''' closing any other way leaves it at -1.
    ''' </summary>
    Public intCancel As Short
    ''' <summary>
    ''' 0 after load and -1 once any user edit is seen; nothing here sets it back to 0.
    ''' </summary>
    Public intChange As Short
    Public frm As R000F
    Public intKind As Short
    Private NumUD As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' True after a number box value changes and cleared on key or mouse release; while it is True
    ''' a double click does not open the calculator.
    ''' </summary>
    Private blnNumUD As Boolean
    ''' <summary>
    ''' Copies cell (0,0) of the sheet into the number box stored in NumUD, then removes the sheet
    ''' control from that box's children. NumUD must already have been set by the double click or F4
    ''' handler.
    ''' </summary>
    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub
    Private Sub Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check.CheckedChanged
        'UPGRADE_WARNING: イベント Check.CheckedChanged はインデックス '0' を Sender フィールドに持つ場合があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9B3D3ED-1FA0-4A63-A19F-3A2AEC4999AD"' をクリックしてください。
        Dim Index As Short = Check.GetIndex(sender)
        ' The focus test stops changes made by code, with no check box focused, from counting as
        ' edits. R002Cha still runs for every change.
        If TypeOf Me.ActiveControl Is System.Windows.Forms.CheckBox Then
            intChange = -1
        End If
        R002Cha(Me, Index)
    End Sub
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged, CheckBox17.CheckedChanged
        ' The tag number chooses which number box follows the check state; any other tag changes
        ' nothing.
        Select Case CInt(sender.tag)
            Case 11
                _ImNumber_11.Enabled = sender.Checked
            Case 17
                _ImNumber_17.Enabled = sender.Checked
        End Select
    End Sub
    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        'UPGRADE_WARNING: イベント Combo.SelectedIndexChanged はインデックス '0' を Sender フィールドに持つ場合があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9B3D3ED-1FA0-4A63-A19F-3A2AEC4999AD"' をクリックしてください。
        Dim Index As Short = Combo.GetIndex(eventSender)
        If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then
            intChange = -1
        End If
    End Sub
    Private Sub Combo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Enter
        'UPGRADE_WARNING: イベント Combo.Enter はインデックス '0' を Sender フィールドに持つ場合があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9B3D3ED-1FA0-4A63-A19F-3A2AEC4999AD"' をクリックしてください。
        Dim Index As Short = Combo.GetIndex(eventSender)
        Got_Focus(Combo(Index))
    End Sub
    Private Sub Combo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Leave
        'UPGRADE_WARNING: イベント Combo.Leave はインデックス '0' を Sender フィールドに持つ場合があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9B3D3ED-1FA0-4A63-A19F-3A2AEC4999AD"' をクリックしてください。
        Dim Index As Short = Combo.GetIndex(eventSender)
        Lost_Focus(Combo(Index))
    End Sub

    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        'UPGRADE_WARNING: イベント Command_Renamed.Click はインデックス '0' を Sender フィールドに持つ場合があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9B3D3ED-1FA0-4A63-A19F-3A2AEC4999AD"' をクリックしてください。
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)

        ' Index 0 clears intCancel and closes, index 1 closes with intCancel still -1, and index 2
        ' does nothing.
        Select Case Index

            Case 0
                intCancel = 0
                Me.Close()
            Case 1
                Me.Close()
            Case 2

        End Select
    End Sub
    Private Sub CommandBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandBtn.Click
        'UPGRADE_WARNING: イベント CommandBtn.Click はインデックス '0' を Sender フィールドに持つ場合があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9B3D3ED-1FA0-4A63-A19F-3A2AEC4999AD"' をクリックしてください。
        Dim Index As Short = CommandBtn.GetIndex(eventSender)
        Dim MyColor As System.Windows.Forms.ColorDialog
        ' Reuses the colour dialog owned by N100F, preset to the label's current colour, so
        ' cancelling leaves the label unchanged.
        MyColor = N100F.ColorDialog1
        MyColor.Color = Label(Index).BackColor
        If MyColor.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The border changes only after a colour is accepted.
            Label(Index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Label(Index).BackColor = MyColor.Color
            intChange = -1
        End If
        'UPGRADE_NOTE: オブジェクト MyColor を破棄します。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"' をクリックしてください。
        MyColor = Nothing
    End Sub
    Private Sub R002F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.Settings.R002F_WindowState = System.Windows.Forms.FormWindowState.Normal Then
            Dim Buf As System.Drawing.Point
            ' Buf is the default Point (0,0), so a saved location of (0,0) counts as never saved
            ' and the default placement is kept.
            If My.Settings.R002F_Location <> Buf Then
                If Screen_Check(My.Settings.R002F_Location.X, My.Settings.R002F_Location.Y) Then
                    Me.Location = My.Settings.R002F_Location
                    Me.Size = My.Settings.R002F_Size
                End If
            End If
        End If
        ' The saved window state is applied even when the saved bounds were skipped.
        Me.WindowState = My.Settings.R002F_WindowState
        intCancel = -1
        intChange = 0
    End Sub
    Private Sub R002F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' R002Fun's result replaces any incoming Cancel value; True keeps the form open.
        Cancel = R002Fun(Me)
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub R002F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved only in the Normal state, so closing while maximised or minimised keeps
        ' the last normal bounds for the next load.
        If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
            My.Settings.R002F_Location = Me.Location
            My.Settings.R002F_Size = Me.Size
        End If
        My.Settings.R002F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub

    Private Sub ImNumber_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_11.DoubleClick, _ImNumber_17.DoubleClick
        If blnNumUD = False Then
            ' NumUD records which box newSSNum_Change will write the calculator result into.
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub
    Private Sub _ImNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _ImNumber_11.KeyUp, _ImNumber_17.KeyUp
        ' F4 opens the calculator whatever blnNumUD holds.
        blnNumUD = False
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub
    Private Sub _ImNumber_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _ImNumber_11.MouseUp, _ImNumber_17.MouseUp
        blnNumUD = False
    End Sub
    Private Sub ImNumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_11.ValueChanged, _ImNumber_17.ValueChanged

        ' blnNumUD is set even when the change did not come from a focused number box.
        If TypeOf Me.ActiveControl Is System.Windows.Forms.NumericUpDown Then
            intChange = -1
        End If
        blnNumUD = True
    End Sub
    Private Sub ImNumber_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_11.GotFocus, _ImNumber_17.GotFocus
        ' Shares the focus helpers used by the combo boxes.
        Got_Focus(sender)
    End Sub
    Private Sub ImNumber_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_11.LostFocus, _ImNumber_17.LostFocus
        Lost_Focus(sender)
    End Sub
End Class
