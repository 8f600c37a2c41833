Namespace ActiveBarLibrary

''' <summary>
''' A band's pop-up menu. It is shown for a control other than its window, so it remembers that
''' control to find the window whose handlers its items call.
''' </summary>
Public Class abl_ContextMenuStrip
    Inherits ContextMenuStrip

    Public Property contextMenuOwnerControl As Control

End Class

Public Class abl_ToolStripMenuItem
    Inherits ToolStripMenuItem

    Public Property Caption() As String
        Get
            Return Text
        End Get

        Set(ByVal Value As String)
            Text = Value
        End Set
    End Property

    Private Sub abl_ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Me.Click
        ' An item that has drop-down entries only opens its menu; the owning window's
        ' ActiveBar_Click is called only when the list is empty.
        If Me.DropDownItems.Count < 1 Then
            ControlManager.getParentContainerControl(sender).ActiveBar_Click(sender, e)
        End If
    End Sub

    Private Sub abl_ToolStripMenuItem_DropDownOpening(sender As abl_ToolStripMenuItem, e As EventArgs) Handles MyBase.DropDownOpening
        ActiveBar_CommonMethod.DropDownOpening(sender)
    End Sub

End Class

End Namespace
