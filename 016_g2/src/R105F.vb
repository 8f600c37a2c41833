Option Strict Off
Option Explicit On
''' <summary>
''' ﾌﾟﾛﾊﾟﾃｨ（工程表　合計グラフ）: R105B fills the controls from the owning R000F's PropertyArray and
''' writes them back on OK. Load sets intCancel -1 and only OK sets 0.
''' </summary>
Friend Class R105F
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' -1 after Load and 0 only after OK, so closing any other way is treated as cancel.
    ''' </summary>
    Public intCancel As Short
    ''' <summary>
    ''' Set to -1 when the user edits a value; 0 after Load.
    ''' </summary>
    Public intChange As Short
    Public frm As R000F
    Public intKind As Short
    ''' <summary>
    ''' One Property_Parameter per tab page, keeping each tab's values while the shared controls
    ''' show another tab.
    ''' </summary>
    Public TabArray() As Property_Parameter

    ''' <summary>
    ''' ReDim without Preserve discards earlier entries; intInd 1 gives two slots, indexes 0 and 1.
    ''' </summary>
    Public Sub TabArray_ReDim(ByVal intInd As Integer)
        ReDim TabArray(intInd)
    End Sub

    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        ' Counts a combo change as an edit only while a combo box has focus, so filling the form
        ' in code leaves intChange at 0.
        If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then intChange = -1
    End Sub

    Private Sub Check_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check.CheckedChanged
        If TypeOf Me.ActiveControl Is System.Windows.Forms.CheckBox Then intChange = -1
    End Sub

    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        ' Index 0 is OK and index 1 is cancel; both close through FormClosing, where R105Fun
        ' returning True keeps the form open.
        Select Case Command_Renamed.GetIndex(eventSender)
            Case 0
                intCancel = 0
                Me.Close()
            Case 1
                Me.Close()
        End Select
    End Sub

    Private Sub CommandBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CommandBtn.Click
        ' The ColorDialog1 of N100F opens on the label's colour; on OK the label with this
        ' button's index takes the new colour and the edit is recorded.
        Dim Index As Short = CommandBtn.GetIndex(eventSender)
        With N100F.ColorDialog1
            .Color = Label(Index).BackColor
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Label(Index).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Label(Index).BackColor = .Color
                intChange = -1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Find searches nested containers, so a check box with Tag 104 enables _ImNumber_104 when
    ''' ticked and disables it when cleared.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged, CheckBox68.CheckedChanged, CheckBox104.CheckedChanged
        ' The tag names the number field the check box switches.
        For Each c As Control In Me.Controls.Find("_ImNumber_" & sender.Tag, True) : c.Enabled = sender.Checked : Next
        If TypeOf Me.ActiveControl Is System.Windows.Forms.CheckBox Then intChange = -1
    End Sub

    Private Sub ImNumber_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_17.ValueChanged, _ImNumber_68.ValueChanged, _ImNumber_104.ValueChanged
        If TypeOf Me.ActiveControl Is System.Windows.Forms.NumericUpDown Then intChange = -1
    End Sub

    ''' <summary>
    ''' The tab pages share one set of controls: the shown tab's values are kept in TabArray before
    ''' the next tab's are loaded.
    ''' </summary>
    Private Sub VSIT_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles VSIT.Selecting
        ' While Selecting runs, SelectedIndex still names the tab being left, so its values reach
        ' TabArray before the next tab is loaded over the same controls.
        Dim intTab As Short = VSIT(0).SelectedIndex
        If intTab >= 0 Then R105B.R105PutTab(Me, intTab)
    End Sub

    Private Sub VSIT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSIT.SelectedIndexChanged
        Dim intTab As Short = VSIT(0).SelectedIndex
        ' SelectedIndex now names the new tab; -1, with no tab selected, is skipped.
        If intTab >= 0 Then R105B.R105GetTab(Me, intTab)
    End Sub

    Private Sub R105F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Restores the saved bounds only for a Normal window whose saved location is not the
        ' default Point (0,0) and passes Screen_Check.
        If My.Settings.R105F_WindowState = FormWindowState.Normal Then
            If My.Settings.R105F_Location = New System.Drawing.Point Then
            ElseIf Screen_Check(My.Settings.R105F_Location.X, My.Settings.R105F_Location.Y) = True Then
                Me.Location = My.Settings.R105F_Location
                Me.Size = My.Settings.R105F_Size
            End If
        End If
        Me.WindowState = My.Settings.R105F_WindowState
        intCancel = -1
        intChange = 0
    End Sub

    Private Sub R105F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        eventArgs.Cancel = R105Fun(Me)
    End Sub

    Private Sub R105F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Only a Normal window's bounds are stored, and the state is saved in every case.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.R105F_Location = Me.Location
            My.Settings.R105F_Size = Me.Size
        End If
        My.Settings.R105F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub
End Class
