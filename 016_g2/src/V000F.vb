' Edits a table of control definitions through check boxes, radio buttons, text boxes, spin boxes
' and a date picker. A user change made while this form is active, with that kind of control
' focused, sets intChange. The load handler resets both flags so a caller can read intChange and
' intCancel after the form closes. OK clears intCancel before closing, while the cancel button
' closes with it still True. Closing can be vetoed by V000B.V000Fun, and window location, size and
' state are kept in the user settings.
Option Strict Off
Option Explicit On

Public Class V000F
	Inherits System.Windows.Forms.Form
	'   Replacement of Dll V000B.Dll  Form and Class Modul .
	'=============================================================================================
	'
	'                           コントロール定義テーブルの編集
	'
	'=============================================================================================

	Public intCancel As Short
	''' <summary>
	''' Dirty flag held as Short, so True is stored as -1 and False as 0; in the shown code it is
	''' reset only on load.
	''' </summary>
	Public intChange As Short
	Public frm As Object
	Public bytID As Byte

	'UPGRADE_NOTE: Event Check.CheckStateChanged was upgraded to Check.CheckedChanged. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
	Private Sub Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check.CheckedChanged
		Dim Index As Short = Check.GetIndex(sender)

		' Changes made while another form is active, or while focus is not on a check box, do not
		' count as user edits.
		If System.Windows.Forms.Form.ActiveForm Is Me Then
			If TypeOf Me.ActiveControl Is System.Windows.Forms.CheckBox Then
				intChange = True
			End If
		End If
	End Sub

    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        Dim Index As Integer = Command_Renamed.GetIndex(eventSender)
        Select Case Index
            ' Only OK sets intCancel to 0, and Cancel leaves the -1 set on load, which lets a
            ' caller tell the two apart. Both paths still pass through FormClosing.
            Case 0 '' OK
                intCancel = 0
                Me.Close()
            Case 1 ''ｷｬﾝｾﾙ
                Me.Close()

        End Select
    End Sub

    Private Sub V000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.MySettings.Default.V000F_WindowState = FormWindowState.Normal Then
            Dim wLocation As Point
            ' A saved location equal to the default Point (0,0) means nothing was stored, so the
            ' designer position stays. A stored location is used only when ModuB.Screen_Check
            ' accepts its X and Y, and the size is restored together with it.
            If My.MySettings.Default.V000F_Location = wLocation Then
            ElseIf ModuB.Screen_Check(My.MySettings.Default.V000F_Location.X, My.MySettings.Default.V000F_Location.Y) Then
                Location = My.MySettings.Default.V000F_Location
                Me.Size = My.MySettings.Default.V000F_Size
            End If
        End If
        ' The state is applied even when the position was not, so a form saved maximized reopens
        ' maximized.
        Me.WindowState = My.MySettings.Default.V000F_WindowState

        intCancel = True
        intChange = False
    End Sub

    Private Sub V000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' The result of V000B.V000Fun(Me) replaces the incoming Cancel value, so a True result
        ' keeps the form open whatever the close reason.
        Cancel = V000B.V000Fun(Me)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub V000F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved only for a normal window, so a minimized or maximized window never
        ' overwrites the restore position read on load.
        If Me.WindowState = FormWindowState.Normal Then
            My.MySettings.Default.V000F_Location = Me.Location
            My.MySettings.Default.V000F_Size = Me.Size
        End If
        My.MySettings.Default.V000F_WindowState = Me.WindowState
        My.MySettings.Default.Save()
    End Sub
    '
    Private Sub ImNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_8.GotFocus, _ImNumber_7.GotFocus, _ImNumber_11.GotFocus
        Call Got_Focus(sender)
    End Sub

    Private Sub ImNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_8.LostFocus, _ImNumber_7.LostFocus, _ImNumber_11.LostFocus
        Call Lost_Focus(sender)
    End Sub

    Private Sub ImNumber_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_8.DoubleClick, _ImNumber_7.DoubleClick, _ImNumber_11.DoubleClick
        ' blnNumUD stays True after a value change until the next key or mouse release, so a
        ' double click that only stepped the spin buttons does not also open the calculator.
        If blnNumUD = True Then Exit Sub

        NumUD = sender
        Call Load_Calc(Me, sender)
    End Sub
    '
    Private NumUD As NumericUpDown
    Private blnNumUD As Boolean

    Private Sub _ImNumber_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _ImNumber_8.KeyUp, _ImNumber_7.KeyUp, _ImNumber_11.KeyUp
        blnNumUD = False
        Select Case e.KeyCode
            ' F4 works even right after a value change because blnNumUD was just cleared. NumUD
            ' records which spin box newSSNum_Change writes back to.
            Case Keys.F4
                NumUD = sender
                Call Load_Calc(Me, sender)
        End Select
    End Sub

    Private Sub _ImNumber_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _ImNumber_8.MouseUp, _ImNumber_7.MouseUp, _ImNumber_11.MouseUp
        blnNumUD = False
    End Sub

    Private Sub ImNumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_8.ValueChanged, _ImNumber_7.ValueChanged, _ImNumber_11.ValueChanged
        If TypeOf Me.ActiveControl Is NumericUpDown Then
            intChange = True
        End If
        blnNumUD = True
    End Sub
    '
    '---------------------------------------------------------------------------------
    Private Sub imText_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imText.TextChanged
        Dim Index As Integer = imText.GetIndex(eventSender)
        If System.Windows.Forms.Form.ActiveForm Is Me Then
            If TypeOf Me.ActiveControl Is System.Windows.Forms.TextBox Then
                intChange = True
            End If
        End If
    End Sub
    '
    Private Sub imText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _imText_9.GotFocus, _imText_5.GotFocus, _imText_4.GotFocus, _imText_3.GotFocus, _imText_10.GotFocus
        Dim Index As Integer = imText.GetIndex(sender)
        ' Read-only boxes skip Got_Focus and Lost_Focus, so both calls run in pairs only on
        ' editable boxes.
        If imText(Index).ReadOnly = False Then
            Call Got_Focus(imText(Index))
        End If
    End Sub
    '
    Private Sub imText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _imText_9.LostFocus, _imText_5.LostFocus, _imText_4.LostFocus, _imText_3.LostFocus, _imText_10.LostFocus
        Dim Index As Integer = imText.GetIndex(sender)
        If imText(Index).ReadOnly = False Then
            Call Lost_Focus(imText(Index))
        End If
    End Sub
    '
    '
    '
    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        '
        Dim wValue As Decimal = sender.Sheets(0).GetValue(0, 0)
        ' With Minimum 0 and Maximum 100, a cell value of 150 becomes 100 and -5 becomes 0. NumUD
        ' must already have been set by the double-click or F4 handler.
        NumUD.Value = Math.Min(Math.Max(wValue, NumUD.Minimum), NumUD.Maximum)
        ' Reached only after the value is written. A value outside the spin box range is brought
        ' to its nearest limit first, so the sheet is removed.
        Me.NumUD.Controls.Remove(sender)

    End Sub

    Private Sub RadioButtonArray_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonArray.CheckedChanged
        Dim Index As Integer = RadioButtonArray.GetIndex(eventSender)
        If System.Windows.Forms.Form.ActiveForm Is Me Then
            If TypeOf Me.ActiveControl Is System.Windows.Forms.RadioButton Then
                intChange = True
            End If
        End If
    End Sub
    '
    '---------------------------------------------------------------------------------

    Private Sub DateTimePicker_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.GotFocus
        Call Got_Focus(sender)
    End Sub

    Private Sub DateTimePicker_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.LostFocus
        Call Lost_Focus(sender)
    End Sub

    Private Sub DateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If System.Windows.Forms.Form.ActiveForm Is Me Then
            If TypeOf Me.ActiveControl Is System.Windows.Forms.DateTimePicker Then
                Dim Jc As New System.Globalization.JapaneseCalendar
                Dim dateInfo As New System.Globalization.CultureInfo("ja-JP")
                ' Era formatting applies only when the date format setting contains "gg".
                ' Otherwise only the dirty flag is set.
                If My.MySettings.Default.S100F_date_format.IndexOf("gg") > -1 Then
                    dateInfo.DateTimeFormat.Calendar = Jc
                    dateInfo.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                    Dim da As Date = sender.Value
                    ' The Japanese calendar gives the era name and two-digit era year of the
                    ' picked date. These are put in front of the setting's format from its sixth
                    ' character on, so CustomFormat is rebuilt on each user change.
                    sender.CustomFormat = da.ToString("gg yy", dateInfo) + My.MySettings.Default.S100F_date_format.Substring(5)

                End If
                intChange = True
            End If
        End If
    End Sub

End Class
