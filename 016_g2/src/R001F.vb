' Tracks whether the user has edited any check box, combo box, number box or colour label, setting
' intChange to -1 only when the change comes from the focused control, so changes made by code
' don't count. Load sets intCancel to -1, and only the command button at index 0 clears it before
' closing. FormClosing lets R001B.R001Fun decide whether to cancel. Number boxes call
' ModuB.Load_Calc on double-click or F4 and keep the target in NumUD, and newSSNum_Change writes
' the spread value back into it. Window bounds and state are restored from My.Settings and saved
' to it.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class R001F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to -1 on load and to 0 only by command button 0, so it still reads -1 after closing by
    ''' button 1 or the window frame.
    ''' </summary>
    Public intCancel As Short
    ''' <summary>
    ''' Set to -1 by any user edit and reset to 0 on load.
    ''' </summary>
    Public intChange As Short
    Public frm As R000F
    Public intKind As Short

    ''' <summary>
    ''' The number box last handed to ModuB.Load_Calc, which newSSNum_Change writes back into.
    ''' </summary>
    Private NumUD As NumericUpDown
    ''' <summary>
    ''' True after a value change until the next key or mouse release on a number box, and while it
    ''' is true a double-click does not call Load_Calc.
    ''' </summary>
    Private blnNumUD As Boolean

    Private Sub Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check.CheckedChanged
        Dim index As Short = Check.GetIndex(CType(sender, System.Windows.Forms.CheckBox))

        ' The ActiveControl test separates a user click from code setting Checked, but R001Cha
        ' runs in both cases.
        If TypeOf Me.ActiveControl Is System.Windows.Forms.CheckBox Then
            intChange = -1
        End If
        R001B.R001Cha(Me, index)
    End Sub

    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged

        Dim index As Short = Combo.GetIndex(CType(eventSender, System.Windows.Forms.ComboBox))

        If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then
            intChange = -1
        End If

    End Sub


    Private Sub Combo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Enter
        Dim Index As Short = Combo.GetIndex(CType(eventSender, System.Windows.Forms.ComboBox))
        ModuB.Got_Focus(Combo(Index))
    End Sub


    Private Sub Combo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.Leave
        Dim Index As Short = Combo.GetIndex(CType(eventSender, System.Windows.Forms.ComboBox))
        ModuB.Lost_Focus(Combo(Index))
    End Sub


    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim intindex As Short = Command_Renamed.GetIndex(CType(eventSender, System.Windows.Forms.Button))

        ' Index 0 clears intCancel before closing, index 1 closes with intCancel unchanged, and
        ' index 2 does nothing.
        Select Case intindex
            Case 0
                intCancel = 0
                Me.Close()
            Case 1
                Me.Close()
            Case 2
        End Select
    End Sub

    Private Sub CommandBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandBtn.Click
        Dim index As Short = CommandBtn.GetIndex(CType(eventSender, System.Windows.Forms.Button))

        ' Uses the colour dialog owned by N100F, starting from the label's current colour. Only OK
        ' changes the label's colour and border and marks the form as changed.
        With N100F.ColorDialog1
            .Color = Label(index).BackColor
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Label(index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Label(index).BackColor = .Color
                intChange = -1
            End If
        End With

    End Sub
    Private Sub R001F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Saved bounds are used only when the saved state is Normal, a location exists and
        ' Screen_Check accepts it. The saved window state is applied in every case.
        If My.Settings.R001F_WindowState = FormWindowState.Normal Then
            If My.Settings.R001F_Location <> Nothing Then
                If ModuB.Screen_Check(My.Settings.R001F_Location.X, My.Settings.R001F_Location.Y) = True Then
                    Me.Location = My.Settings.R001F_Location
                    Me.Size = My.Settings.R001F_Size
                End If
            End If
        End If
        Me.WindowState = My.Settings.R001F_WindowState

        intCancel = -1
        intChange = 0
    End Sub

    Private Sub R001F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel ' イベント処理で使用するキャンセルフラグのコピーを取得する
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason ' 発生した事象をオリジナル用のUnloadModeに置き換える
        ' R001Fun's result replaces the incoming Cancel flag, so a True return keeps the form
        ' open.
        Cancel = R001B.R001Fun(Me)
        eventArgs.Cancel = Cancel ' 修正されたキャンセルフラグをイベント引数にセットし直す
    End Sub

    Private Sub R001F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved only in the Normal state, so a maximised or minimised size never
        ' overwrites the last normal one.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.R001F_Location = Me.Location
            My.Settings.R001F_Size = Me.Size
        End If
        My.Settings.R001F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub

    Private Sub ImNumber_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_11.DoubleClick, _
        _ImNumber_8.DoubleClick, _
        _ImNumber_17.DoubleClick
        If blnNumUD = False Then
            NumUD = sender
            Call ModuB.Load_Calc(Me, sender)
        End If
    End Sub
    Private Sub _ImNumber_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _ImNumber_17.KeyUp, _
        _ImNumber_8.KeyUp, _
        _ImNumber_11.KeyUp


        ' Clearing the flag before the F4 test means F4 calls Load_Calc even right after a value
        ' change.
        blnNumUD = False
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Call ModuB.Load_Calc(Me, sender)

        End If
    End Sub

    Private Sub _ImNumber_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _ImNumber_11.MouseUp, _
        _ImNumber_8.MouseUp, _
        _ImNumber_17.MouseUp
        blnNumUD = False
    End Sub

    Private Sub ImNumber_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_17.ValueChanged, _
        _ImNumber_8.ValueChanged, _
        _ImNumber_11.ValueChanged
        If TypeOf Me.ActiveControl Is System.Windows.Forms.NumericUpDown Then
            intChange = -1
        End If

        blnNumUD = True
    End Sub
    Private Sub ImNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_17.GotFocus, _
        _ImNumber_8.GotFocus, _
        _ImNumber_11.GotFocus
        Call ModuB.Got_Focus(sender)
    End Sub

    Private Sub ImNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_17.LostFocus, _
        _ImNumber_8.LostFocus, _
        _ImNumber_11.LostFocus
        Call ModuB.Lost_Focus(sender)
    End Sub

    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        ' Late-bound through Option Strict Off, it copies cell (0,0) of the spread control's first
        ' sheet into NumUD, then removes that control from NumUD.
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged, CheckBox11.CheckedChanged, CheckBox17.CheckedChanged
        ' Tag must convert to 8, 11 or 17 to pair each check box with its number box, and a
        ' non-numeric Tag makes CInt throw.
        Select Case CInt(sender.tag)
            Case 8
                _ImNumber_8.Enabled = sender.Checked
            Case 11
                _ImNumber_11.Enabled = sender.Checked
            Case 17
                _ImNumber_17.Enabled = sender.Checked
        End Select
    End Sub
End Class
