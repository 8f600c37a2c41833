Option Strict Off
Option Explicit On
''' <summary>
''' グループ プロパティ / 新規作成. V010B reads and writes the group row of the parent (E000F or
''' H000F); a new group's values are handed back in the str / int / dat fields.
''' </summary>
Friend Class V010F
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to -1 on load and to 0 only by the command with index 0. It therefore stays -1 when the
    ''' form is closed by the other command or by the window's close box.
    ''' </summary>
    Public intCancel As Short
    ''' <summary>
    ''' Reset to 0 on load and set to -1 by Value_Changed once the user edits any of the handled
    ''' controls.
    ''' </summary>
    Public intChange As Short
    Public intMode As Short
    Public bytID As Byte
    Public frm As Object
    Public str010 As String
    Public str011 As String
    Public str012 As String
    Public str021 As String
    Public int021 As Short
    Public dat010 As Date

    ''' <summary>
    ''' GetIndex picks the button. Index 0 clears intCancel and then closes; index 1 closes with
    ''' intCancel left at -1. Either close still passes through V010F_FormClosing.
    ''' </summary>
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Select Case Command_Renamed.GetIndex(eventSender)
            Case 0
                intCancel = 0
                Me.Close()
            Case 1
                Me.Close()
        End Select
    End Sub

    Private Sub Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _imText_0.TextChanged, ComboBox1.TextChanged, ComboBox2.TextChanged, ComboBox3.TextChanged, RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, DateTimePicker1.ValueChanged, _ImNumber_7.ValueChanged, RadioButtonArray.CheckedChanged
        ' Only changes the user makes count; values set while loading do not.
        If Me.Visible Then intChange = -1
    End Sub

    Private Sub V010F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A saved location of (0,0) keeps the default placement. Any other saved point is applied,
        ' with the saved size, only when the saved state was Normal and Screen_Check returns True
        ' for that point.
        If My.Settings.V010F_WindowState = FormWindowState.Normal Then
            If My.Settings.V010F_Location = New System.Drawing.Point Then
            ElseIf Screen_Check(My.Settings.V010F_Location.X, My.Settings.V010F_Location.Y) = True Then
                Me.Location = My.Settings.V010F_Location
                Me.Size = My.Settings.V010F_Size
            End If
        End If
        ' The saved window state is applied even when the saved location was skipped.
        Me.WindowState = My.Settings.V010F_WindowState
        intCancel = -1
        intChange = 0
    End Sub

    Private Sub V010F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A True result from V010Fun cancels the close and keeps the form open.
        eventArgs.Cancel = V010Fun(Me)
    End Sub

    Private Sub V010F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Location and size are stored only in the Normal state, so a maximised or minimised
        ' window does not overwrite them. The state itself is stored in every case.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.V010F_Location = Me.Location
            My.Settings.V010F_Size = Me.Size
        End If
        My.Settings.V010F_WindowState = Me.WindowState
        My.Settings.Save()
    End Sub
End Class
