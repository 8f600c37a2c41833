''' <summary>
''' Event sink of the item controls that Load_Control_Sub (ModuB.Load_Control_Sub.vb) builds at run time: each
''' handler hands the event on to the editor form in frm (E100F to E500F, F100F), to its
''' new<Control>_<Event> handler. A date picker's TextChanged goes to newDateTimePicker_ValueChanged.
''' </summary>
Friend Class ControlEventSink
    ''' <summary>
    ''' frm is typed Object, so every call in this class is late-bound and resolved by name at run
    ''' time. Whatever form is assigned here must expose each new&lt;Control&gt;_&lt;Event&gt;
    ''' method called below, or that call throws MissingMemberException only when its event fires.
    ''' frm must also be set before any wired event is raised, because a call on Nothing throws.
    ''' </summary>
    Public frm As Object

    ''' <summary>
    ''' Command_Click, ImTextCommand_Click, ImTextMultiCommand_Click and OleCommandButton_Click all
    ''' end in the same newButton_Click. The form can tell them apart only through sender, which
    ''' every handler here passes on unchanged.
    ''' </summary>
    Public Sub Command_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newButton_Click(sender, e)
    End Sub

    Public Sub CheckBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newCheckBox_GotFocus(sender, e)
    End Sub

    Public Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newCheckBox_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Focus events from Combo, ComboEdit and DataCombo all reach newComboBox_GotFocus. Combo
    ''' forwards SelectedIndexChanged, while the other two forward TextChanged and
    ''' SelectedValueChanged. A form handling combo changes therefore needs all three methods.
    ''' </summary>
    Public Sub Combo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newComboBox_GotFocus(sender, e)
    End Sub

    Public Sub Combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newComboBox_SelectedIndexChanged(sender, e)
    End Sub

    Public Sub ComboEdit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newComboBox_GotFocus(sender, e)
    End Sub

    Public Sub ComboEdit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newComboBox_TextChanged(sender, e)
    End Sub

    Public Sub ComboEdit_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newComboBox_SelectedValueChanged(sender, e)
    End Sub

    Public Sub DataCombo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newComboBox_GotFocus(sender, e)
    End Sub

    Public Sub DataCombo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newComboBox_TextChanged(sender, e)
    End Sub

    Public Sub DataCombo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newComboBox_SelectedValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' ImDate, ImDateImTimeDate, ImDateImTimeTime and ImTime share the two date picker handlers.
    ''' Their differing control kinds are visible to the form only through sender.
    ''' </summary>
    Public Sub ImDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newDateTimePicker_GotFocus(sender, e)
    End Sub

    Public Sub ImDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newDateTimePicker_ValueChanged(sender, e)
    End Sub

    Public Sub ImDateImTimeDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newDateTimePicker_GotFocus(sender, e)
    End Sub

    Public Sub ImDateImTimeDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newDateTimePicker_ValueChanged(sender, e)
    End Sub

    Public Sub ImDateImTimeTime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newDateTimePicker_GotFocus(sender, e)
    End Sub

    Public Sub ImDateImTimeTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newDateTimePicker_ValueChanged(sender, e)
    End Sub

    Public Sub ImMask_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newMaskedTextBox_GotFocus(sender, e)
    End Sub

    Public Sub ImMask_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newMaskedTextBox_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The numeric control forwards five events, two of them with typed arguments. Because the call
    ''' is late-bound, the form's newNumericUpDown_KeyUp and newNumericUpDown_MouseUp must take
    ''' parameters that accept KeyEventArgs and MouseEventArgs.
    ''' </summary>
    Public Sub ImNumber_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newNumericUpDown_DoubleClick(sender, e)
    End Sub

    Public Sub ImNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newNumericUpDown_GotFocus(sender, e)
    End Sub

    Public Sub ImNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        frm.newNumericUpDown_KeyUp(sender, e)
    End Sub

    Public Sub ImNumber_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        frm.newNumericUpDown_MouseUp(sender, e)
    End Sub

    Public Sub ImNumber_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newNumericUpDown_ValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The check box paired with a number reuses the plain check box handlers, so
    ''' newCheckBox_CheckedChanged also runs for it and must cope with either kind of sender.
    ''' </summary>
    Public Sub ImNumberCheckBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newCheckBox_GotFocus(sender, e)
    End Sub

    Public Sub ImNumberCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newCheckBox_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' ImText, ImTextCommand, ImTextMulti and ImTextMultiCommand all share newTextBox_GotFocus and
    ''' newTextBox_TextChanged. Single-line and multi-line text is therefore not distinguished at
    ''' this level.
    ''' </summary>
    Public Sub ImText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newTextBox_GotFocus(sender, e)
    End Sub

    Public Sub ImText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newTextBox_TextChanged(sender, e)
    End Sub

    Public Sub ImTextCommand_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newTextBox_GotFocus(sender, e)
    End Sub

    Public Sub ImTextCommand_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newTextBox_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The command variants also forward Click to newButton_Click. Events from one text-and-button
    ''' item can therefore reach both the text handlers and the button handler.
    ''' </summary>
    Public Sub ImTextCommand_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newButton_Click(sender, e)
    End Sub

    Public Sub ImTextMulti_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newTextBox_GotFocus(sender, e)
    End Sub

    Public Sub ImTextMulti_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newTextBox_TextChanged(sender, e)
    End Sub

    Public Sub ImTextMultiCommand_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newTextBox_GotFocus(sender, e)
    End Sub

    Public Sub ImTextMultiCommand_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newTextBox_TextChanged(sender, e)
    End Sub

    Public Sub ImTextMultiCommand_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newButton_Click(sender, e)
    End Sub

    Public Sub ImTime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newDateTimePicker_GotFocus(sender, e)
    End Sub

    Public Sub ImTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newDateTimePicker_ValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The label forwards Click, DoubleClick and MouseDown to separate form methods. In Windows
    ''' Forms a press raises MouseDown before Click, and a double click raises Click before
    ''' DoubleClick, so newLabel_Click runs first.
    ''' </summary>
    Public Sub OleCommandLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newLabel_Click(sender, e)
    End Sub

    Public Sub OleCommandLabel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newLabel_DoubleClick(sender, e)
    End Sub

    Public Sub OleCommandLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        frm.newLabel_MouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Like the other button paths, this has no logic of its own. Any behaviour change belongs in
    ''' the form's newButton_Click, not here.
    ''' </summary>
    Public Sub OleCommandButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        frm.newButton_Click(sender, e)
    End Sub
End Class
