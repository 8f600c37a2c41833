' A settings dialog that records whether the user changed anything and how it was closed,
' remembers its window placement between runs, and lets one numeric field be edited through
' Load_Calc. Load restores placement and resets intCancel to -1 and intChange to 0. Edits to combo
' boxes, color labels or the numeric field set intChange to -1, and the first command button
' clears intCancel before closing. On closing, R101Fun decides whether the close is cancelled,
' then FormClosed saves placement. NumUD and blnNumUD are shared between the numeric field's
' handlers and newSSNum_Change.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class R101F
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts at -1 on load and becomes 0 only through command button 0, so -1 means the form
    ''' closed some other way.
    ''' </summary>
    Public intCancel As Short
    Public intChange As Short
    Public frm As R000F
    Public intKind As Short
    Private NumUD As Windows.Forms.NumericUpDown
    ''' <summary>
    ''' True right after the numeric value changes and cleared on key or mouse up, so a double-click
    ''' that also spins the value does not call Load_Calc.
    ''' </summary>
    Private blnNumUD As Boolean
    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        Dim Index As Short = Combo.GetIndex(eventSender)
        ' Counted as a user edit only while a combo box has focus, so selections set by code do
        ' not mark the form changed.
        If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then
            intChange = -1
        End If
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
            ' Button 0 clears intCancel before closing; button 1 closes with it still at -1.
            Case 0
                intCancel = 0
                Me.Close()
            Case 1
                Me.Close()
        End Select
    End Sub

    Private Sub CommandBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandBtn.Click
        Dim Index As Short = CommandBtn.GetIndex(eventSender)
        ' N100F's color dialog is preset to the label's current color; only an OK result changes
        ' the label's border and color and marks the form changed.
        With N100F.ColorDialog1
            .Color = Label(Index).BackColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Label(Index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Label(Index).BackColor = .Color
                intChange = -1
            End If
        End With
    End Sub
    Private Sub R101F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.Settings.R101F_WindowState = FormWindowState.Normal Then
            ' An empty saved point means nothing was stored yet, so default placement stays; a
            ' stored point is used only if Screen_Check accepts it.
            If My.Settings.R101F_Location = New System.Drawing.Point Then
            ElseIf Screen_Check(My.Settings.R101F_Location.X, My.Settings.R101F_Location.Y) = True Then
                Me.Location = My.Settings.R101F_Location
                Me.Size = My.Settings.R101F_Size
            End If
        End If
        ' Applied even when no location was restored, so a saved Maximized state still reopens
        ' maximized.
        Me.WindowState = My.Settings.R101F_WindowState
        intCancel = -1
        intChange = 0
    End Sub

    Private Sub R101F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' R101Fun's result becomes Cancel, so True keeps the form open.
        Cancel = R101Fun(Me)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub R101F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved only in Normal state, so maximized or minimized bounds never replace
        ' the stored normal ones.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.R101F_Location = Me.Location
            My.Settings.R101F_Size = Me.Size
        End If
        My.Settings.R101F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub
    Private Sub ImNumber_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_8.DoubleClick
        If Not blnNumUD Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub

    Private Sub _ImNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _ImNumber_8.KeyUp
        blnNumUD = False
        ' F4 calls Load_Calc whatever blnNumUD holds, since the flag was just cleared.
        If e.KeyCode = Keys.F4 Then
            NumUD = sender
            Load_Calc(Me, sender)
        End If
    End Sub

    Private Sub _ImNumber_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _ImNumber_8.MouseUp
        blnNumUD = False
    End Sub
    Private Sub ImNumber_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_8.ValueChanged
        If TypeOf Me.ActiveControl Is System.Windows.Forms.NumericUpDown Then intChange = -1
        blnNumUD = True
    End Sub

    Private Sub ImNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_8.GotFocus
        Got_Focus(sender)
    End Sub

    Private Sub ImNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_8.LostFocus
        Lost_Focus(sender)
    End Sub

    ''' <summary>
    ''' NumUD must already be set by the double-click or F4 handler; the value in the sender's first
    ''' sheet at cell (0,0) is copied into it, then the sender is removed from NumUD's controls.
    ''' </summary>
    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        ' The checkbox's Tag holds its number; 8 enables or disables _ImNumber_8 to match its
        ' check state.
        Dim Index As Integer = sender.tag
        Select Case Index
            Case 8
                _ImNumber_8.Enabled = sender.Checked
        End Select

    End Sub
End Class
