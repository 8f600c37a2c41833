' Reacts to radio-button changes by calling E900Btn or mode_change with this form unless a Tag
' blocks it, and sets blnShown once the form is shown.
Partial Friend Class E900F
	Inherits System.Windows.Forms.Form

	Private Sub RadioButtonArray_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButtonArray.CheckedChanged
        ' Any object in ComboBox0.Tag suppresses the call.
        If ComboBox0.Tag Is Nothing Then E900Btn(Me)
	End Sub
	
	Private Sub OptionButton_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Option_1.CheckedChanged, _Option_0.CheckedChanged
        ' Both the unchecked and the checked option raise this, so only the newly checked one goes
        ' on.
        If eventSender.Checked = True Then
            Dim Index As Short = Option_Renamed.GetIndex(eventSender)
            ' A non-empty Tag on the chosen option skips mode_change.
            If Len(Option_Renamed(Index).Tag) = 0 Then mode_change(Me)
        End If
	End Sub
	
	Private Sub E900F_Shown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Shown
		blnShown = True
	End Sub
End Class
