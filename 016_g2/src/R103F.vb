Option Strict Off
Option Explicit On
''' <summary>
''' ﾌﾟﾛﾊﾟﾃｨ（工程表　月別数量）: R103B fills the controls from the owning R000F's PropertyArray and
''' writes them back on OK. Load sets intCancel -1 and only OK sets 0.
''' </summary>
Friend Class R103F
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Stays -1 from Load unless OK is pressed; cancel and the close box both leave it at -1.
    ''' </summary>
    Public intCancel As Short
    Public intChange As Short
    Public frm As R000F
    Public intKind As Short

    Private Sub Combo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo.SelectedIndexChanged
        ' A combo change counts as an edit only while a combo box is the active control, so values
        ' put in by code while R103B fills the form do not set intChange.
        If TypeOf Me.ActiveControl Is System.Windows.Forms.ComboBox Then intChange = -1
    End Sub

    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        ' Index 0 sets intCancel to 0 before closing; FormClosing then asks R103Fun, and a True
        ' result keeps the form open.
        Select Case Command_Renamed.GetIndex(eventSender)
            Case 0
                intCancel = 0
                Me.Close()
            Case 1
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Controls.Find looks inside containers as well, so a Tag of 105 reaches _ImNumber_105 on any
    ''' panel.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged, CheckBox10.CheckedChanged, CheckBox11.CheckedChanged, CheckBox105.CheckedChanged
        ' The tag names the number field the check box switches.
        For Each c As Control In Me.Controls.Find("_ImNumber_" & sender.Tag, True) : c.Enabled = sender.Checked : Next
        If TypeOf Me.ActiveControl Is System.Windows.Forms.CheckBox Then intChange = -1
    End Sub

    Private Sub ImNumber_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_9.ValueChanged, _ImNumber_10.ValueChanged, _ImNumber_11.ValueChanged, _ImNumber_105.ValueChanged
        If TypeOf Me.ActiveControl Is System.Windows.Forms.NumericUpDown Then intChange = -1
    End Sub

    Private Sub R103F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.Settings.R103F_WindowState = FormWindowState.Normal Then
            ' A default Point (0,0) means no location has been stored yet, so this branch does
            ' nothing; a location that fails Screen_Check is also ignored and the size stays as
            ' designed.
            If My.Settings.R103F_Location = New System.Drawing.Point Then
            ElseIf Screen_Check(My.Settings.R103F_Location.X, My.Settings.R103F_Location.Y) = True Then
                Me.Location = My.Settings.R103F_Location
                Me.Size = My.Settings.R103F_Size
            End If
        End If
        Me.WindowState = My.Settings.R103F_WindowState
        intCancel = -1
        intChange = 0
    End Sub

    Private Sub R103F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        eventArgs.Cancel = R103Fun(Me)
    End Sub

    Private Sub R103F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Only the bounds of a Normal window are stored, while the window state is saved in every
        ' case.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.R103F_Location = Me.Location
            My.Settings.R103F_Size = Me.Size
        End If
        My.Settings.R103F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub
End Class
