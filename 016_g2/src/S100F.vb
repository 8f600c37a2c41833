' Handles change events for this form's indexed check box and combo box groups, and sets the
' shared intChange flag whenever any of them changes. For combo entries 11 and 12 it also shows
' today's date in the matching Label1 element. The combo text is used as a .NET custom date format
' string.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Globalization

Partial Friend Class S100F
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	Public WithEvents _Command_13 As System.Windows.Forms.Button
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents _Command_12 As System.Windows.Forms.Button
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents _Command_11 As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents _NumericUpDown_55 As System.Windows.Forms.NumericUpDown
	Public WithEvents _TextBox_102 As System.Windows.Forms.TextBox
	Public WithEvents _Check_44 As System.Windows.Forms.CheckBox
	Public WithEvents _Check_56 As System.Windows.Forms.CheckBox

#End Region


	''' <summary>
	''' Every box in the Check group sets intChange the same way, whichever element raised the
	''' event.
	''' </summary>
	Private Sub Check_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Check.CheckedChanged
		Dim Index As Short = Check.GetIndex(eventSender)
		intChange = True
	End Sub


	''' <summary>
	''' Check30, Check31 and Check32 follow the same rule: any change marks intChange.
	''' </summary>
	Private Sub Check30_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Check30.CheckedChanged
		Dim Index As Short = Check30.GetIndex(eventSender)
		intChange = True
	End Sub


	Private Sub Check31_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Check31.CheckedChanged
		Dim Index As Short = Check31.GetIndex(eventSender)
		intChange = True
	End Sub


	Private Sub Check32_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Check32.CheckedChanged
		Dim Index As Short = Check32.GetIndex(eventSender)
		intChange = True
	End Sub


	Private Sub Combo_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Combo.SelectedIndexChanged
		Dim Index As Short = Combo.GetIndex(eventSender)

		' The calendar and the ja-JP culture are created again on each selection, and only the era
		' branch below uses them.
		Dim x1 As JapaneseCalendar
        x1 = New JapaneseCalendar

		Dim objJpnDtFmt As CultureInfo
        objJpnDtFmt = New CultureInfo("ja-JP")


		Select Case Index
			Case 11
				' "gg" is the era specifier, so once the Japanese calendar is set, a format like
				' "gg yy" shows the era name and the year within that era.
				If Combo(Index).Text.IndexOf("gg") > -1 Then
					objJpnDtFmt.DateTimeFormat.Calendar = x1
					objJpnDtFmt.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
					Label1(Index).Text = VB.Today.ToString(Combo(Index).Text, objJpnDtFmt)
				Else
					' With no era specifier, the format uses the current culture, so "yyyy/MM/dd"
					' gives today's Gregorian date.
					Label1(Index).Text = VB.Today.ToString(Combo(Index).Text)
				End If
			Case 12
				' Entry 12 never switches calendars.
				Label1(Index).Text = VB.Today.ToString(Combo(Index).Text)
		End Select

		' The flag is set after the preview, so selecting any combo index, not only 11 or 12,
		' marks a change.
		intChange = True

	End Sub

End Class
