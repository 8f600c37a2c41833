' Stand-in for the control arrays of Microsoft.VisualBasic.Compatibility.VB6 (PanelArray, ButtonArray, ...):
' each array raises, with the member control as sender, the events that the forms handle through it.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' PanelArray, like PictureBoxArray, HScrollBarArray and VScrollBarArray, declares no events,
    ''' so no handler receives its members' events through the array; the library's arrays also
    ''' raise their members' events, such as Click, or Scroll for the scroll bars.
    ''' </summary>
    Public Class PanelArray
        Inherits BaseControlArray(Of Panel)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    ''' <summary>
    ''' Only Click is passed on here; the library's ButtonArray also raises its buttons' other
    ''' events, such as Enter, Leave and the key and mouse events.
    ''' </summary>
    Public Class ButtonArray
        Inherits BaseControlArray(Of Button)
        Public Event Click As EventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As Button)
            AddHandler o.Click, Sub(sender, e) RaiseEvent Click(sender, e)
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseMove As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As Label)
            AddHandler o.Click, Sub(sender, e) RaiseEvent Click(sender, e)
            AddHandler o.DoubleClick, Sub(sender, e) RaiseEvent DoubleClick(sender, e)
            AddHandler o.MouseDown, Sub(sender, e) RaiseEvent MouseDown(sender, e)
            AddHandler o.MouseMove, Sub(sender, e) RaiseEvent MouseMove(sender, e)
            AddHandler o.MouseUp, Sub(sender, e) RaiseEvent MouseUp(sender, e)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray(Of RadioButton)
        Public Event CheckedChanged As EventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)
        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As CheckBox)
            AddHandler o.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
            AddHandler o.CheckStateChanged, Sub(sender, e) RaiseEvent CheckStateChanged(sender, e)
        End Sub
    End Class

    Public Class ComboBoxArray
        Inherits BaseControlArray(Of ComboBox)
        Public Event SelectedIndexChanged As EventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event TextChanged As EventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As ComboBox)
            AddHandler o.SelectedIndexChanged, Sub(sender, e) RaiseEvent SelectedIndexChanged(sender, e)
            AddHandler o.Enter, Sub(sender, e) RaiseEvent Enter(sender, e)
            AddHandler o.Leave, Sub(sender, e) RaiseEvent Leave(sender, e)
            AddHandler o.TextChanged, Sub(sender, e) RaiseEvent TextChanged(sender, e)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits BaseControlArray(Of PictureBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    ''' <summary>
    ''' Only TextChanged is passed on here; the library's TextBoxArray also raises its text boxes'
    ''' focus, key and mouse events.
    ''' </summary>
    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Event TextChanged As EventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As TextBox)
            AddHandler o.TextChanged, Sub(sender, e) RaiseEvent TextChanged(sender, e)
        End Sub
    End Class

    Public Class TabControlArray
        Inherits BaseControlArray(Of TabControl)
        Public Event Click As EventHandler
        Public Event MouseDoubleClick As MouseEventHandler
        Public Event SelectedIndexChanged As EventHandler
        Public Event Selecting As TabControlCancelEventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As TabControl)
            AddHandler o.Click, Sub(sender, e) RaiseEvent Click(sender, e)
            AddHandler o.MouseDoubleClick, Sub(sender, e) RaiseEvent MouseDoubleClick(sender, e)
            AddHandler o.SelectedIndexChanged, Sub(sender, e) RaiseEvent SelectedIndexChanged(sender, e)
            AddHandler o.Selecting, Sub(sender, e) RaiseEvent Selecting(sender, e)
        End Sub
    End Class

    Public Class TreeViewArray
        Inherits BaseControlArray(Of TreeView)
        Public Event AfterCollapse As TreeViewEventHandler
        Public Event AfterExpand As TreeViewEventHandler
        Public Event AfterSelect As TreeViewEventHandler
        Public Event BeforeLabelEdit As NodeLabelEditEventHandler
        Public Event AfterLabelEdit As NodeLabelEditEventHandler
        Public Event DragDrop As DragEventHandler
        Public Event DragEnter As DragEventHandler
        Public Event DragOver As DragEventHandler
        Public Event DragLeave As EventHandler
        Public Event ItemDrag As ItemDragEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As TreeView)
            AddHandler o.AfterCollapse, Sub(sender, e) RaiseEvent AfterCollapse(sender, e)
            AddHandler o.AfterExpand, Sub(sender, e) RaiseEvent AfterExpand(sender, e)
            AddHandler o.AfterSelect, Sub(sender, e) RaiseEvent AfterSelect(sender, e)
            AddHandler o.BeforeLabelEdit, Sub(sender, e) RaiseEvent BeforeLabelEdit(sender, e)
            AddHandler o.AfterLabelEdit, Sub(sender, e) RaiseEvent AfterLabelEdit(sender, e)
            AddHandler o.DragDrop, Sub(sender, e) RaiseEvent DragDrop(sender, e)
            AddHandler o.DragEnter, Sub(sender, e) RaiseEvent DragEnter(sender, e)
            AddHandler o.DragOver, Sub(sender, e) RaiseEvent DragOver(sender, e)
            AddHandler o.DragLeave, Sub(sender, e) RaiseEvent DragLeave(sender, e)
            AddHandler o.ItemDrag, Sub(sender, e) RaiseEvent ItemDrag(sender, e)
            AddHandler o.MouseUp, Sub(sender, e) RaiseEvent MouseUp(sender, e)
        End Sub
    End Class

    Public Class ListViewArray
        Inherits BaseControlArray(Of ListView)
        Public Event AfterLabelEdit As LabelEditEventHandler
        Public Event BeforeLabelEdit As LabelEditEventHandler
        Public Event ColumnClick As ColumnClickEventHandler
        Public Event DoubleClick As EventHandler
        Public Event DragDrop As DragEventHandler
        Public Event DragEnter As DragEventHandler
        Public Event DragOver As DragEventHandler
        Public Event DragLeave As EventHandler
        Public Event ItemDrag As ItemDragEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Event ItemSelectionChanged As ListViewItemSelectionChangedEventHandler
        Public Event ItemCheck As ItemCheckEventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As ListView)
            AddHandler o.AfterLabelEdit, Sub(sender, e) RaiseEvent AfterLabelEdit(sender, e)
            AddHandler o.BeforeLabelEdit, Sub(sender, e) RaiseEvent BeforeLabelEdit(sender, e)
            AddHandler o.ColumnClick, Sub(sender, e) RaiseEvent ColumnClick(sender, e)
            AddHandler o.DoubleClick, Sub(sender, e) RaiseEvent DoubleClick(sender, e)
            AddHandler o.DragDrop, Sub(sender, e) RaiseEvent DragDrop(sender, e)
            AddHandler o.DragEnter, Sub(sender, e) RaiseEvent DragEnter(sender, e)
            AddHandler o.DragOver, Sub(sender, e) RaiseEvent DragOver(sender, e)
            AddHandler o.DragLeave, Sub(sender, e) RaiseEvent DragLeave(sender, e)
            AddHandler o.ItemDrag, Sub(sender, e) RaiseEvent ItemDrag(sender, e)
            AddHandler o.MouseDown, Sub(sender, e) RaiseEvent MouseDown(sender, e)
            AddHandler o.MouseUp, Sub(sender, e) RaiseEvent MouseUp(sender, e)
            AddHandler o.ItemSelectionChanged, Sub(sender, e) RaiseEvent ItemSelectionChanged(sender, e)
            AddHandler o.ItemCheck, Sub(sender, e) RaiseEvent ItemCheck(sender, e)
        End Sub
    End Class

    Public Class TimerArray
        Inherits BaseControlArray(Of System.Windows.Forms.Timer)
        Public Event Tick As EventHandler
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
        Protected Overrides Sub HookUpControlEvents(ByVal o As System.Windows.Forms.Timer)
            AddHandler o.Tick, Sub(sender, e) RaiseEvent Tick(sender, e)
        End Sub
    End Class

    Public Class ImageListArray
        Inherits BaseControlArray(Of ImageList)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class HScrollBarArray
        Inherits BaseControlArray(Of HScrollBar)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class VScrollBarArray
        Inherits BaseControlArray(Of VScrollBar)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

End Namespace
