''' <summary>
''' Event sink of the item controls that Load_Control_Sub (ModuB.Load_Control_Sub.vb) builds at run time: each
''' handler hands the event on to the editor form in br (E100F to E500F, F100F), to its
''' new<Control>_<Event> handler. A date picker's TextChanged goes to newDateTimePicker_ValueChanged.
''' </summary>
Friend Class c
    Public br As Object

    Public Sub bs(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newButton_Click(sender, e)
    End Sub

    Public Sub bt(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newCheckBox_GotFocus(sender, e)
    End Sub

    Public Sub bu(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newCheckBox_CheckedChanged(sender, e)
    End Sub

    Public Sub bv(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newComboBox_GotFocus(sender, e)
    End Sub

    Public Sub bw(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newComboBox_SelectedIndexChanged(sender, e)
    End Sub

    Public Sub bx(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newComboBox_GotFocus(sender, e)
    End Sub

    Public Sub bz(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newComboBox_TextChanged(sender, e)
    End Sub

    Public Sub ca(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newComboBox_SelectedValueChanged(sender, e)
    End Sub

    Public Sub cb(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newComboBox_GotFocus(sender, e)
    End Sub

    Public Sub cc(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newComboBox_TextChanged(sender, e)
    End Sub

    Public Sub cd(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newComboBox_SelectedValueChanged(sender, e)
    End Sub

    Public Sub ce(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newDateTimePicker_GotFocus(sender, e)
    End Sub

    Public Sub cf(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newDateTimePicker_ValueChanged(sender, e)
    End Sub

    Public Sub cg(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newDateTimePicker_GotFocus(sender, e)
    End Sub

    Public Sub ch(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newDateTimePicker_ValueChanged(sender, e)
    End Sub

    Public Sub ci(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newDateTimePicker_GotFocus(sender, e)
    End Sub

    Public Sub cj(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newDateTimePicker_ValueChanged(sender, e)
    End Sub

    Public Sub ck(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newMaskedTextBox_GotFocus(sender, e)
    End Sub

    Public Sub cl(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newMaskedTextBox_TextChanged(sender, e)
    End Sub

    Public Sub cm(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newNumericUpDown_DoubleClick(sender, e)
    End Sub

    Public Sub cn(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newNumericUpDown_GotFocus(sender, e)
    End Sub

    Public Sub co(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        br.newNumericUpDown_KeyUp(sender, e)
    End Sub

    Public Sub cp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        br.newNumericUpDown_MouseUp(sender, e)
    End Sub

    Public Sub cq(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newNumericUpDown_ValueChanged(sender, e)
    End Sub

    Public Sub cr(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newCheckBox_GotFocus(sender, e)
    End Sub

    Public Sub cs(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newCheckBox_CheckedChanged(sender, e)
    End Sub

    Public Sub ct(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newTextBox_GotFocus(sender, e)
    End Sub

    Public Sub cu(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newTextBox_TextChanged(sender, e)
    End Sub

    Public Sub cv(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newTextBox_GotFocus(sender, e)
    End Sub

    Public Sub cw(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newTextBox_TextChanged(sender, e)
    End Sub

    Public Sub cx(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newButton_Click(sender, e)
    End Sub

    Public Sub cy(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newTextBox_GotFocus(sender, e)
    End Sub

    Public Sub cz(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newTextBox_TextChanged(sender, e)
    End Sub

    Public Sub da(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newTextBox_GotFocus(sender, e)
    End Sub

    Public Sub db(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newTextBox_TextChanged(sender, e)
    End Sub

    Public Sub dc(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newButton_Click(sender, e)
    End Sub

    Public Sub dd(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newDateTimePicker_GotFocus(sender, e)
    End Sub

    Public Sub de(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newDateTimePicker_ValueChanged(sender, e)
    End Sub

    Public Sub df(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newLabel_Click(sender, e)
    End Sub

    Public Sub dg(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newLabel_DoubleClick(sender, e)
    End Sub

    Public Sub dh(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        br.newLabel_MouseDown(sender, e)
    End Sub

    Public Sub di(ByVal sender As Object, ByVal e As System.EventArgs)
        br.newButton_Click(sender, e)
    End Sub
End Class
