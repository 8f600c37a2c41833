' Wraps a TreeView of TreeView_Model items in a user control and passes ItemsSource and
' ItemTemplate straight through to the inner tree. It also exposes the visibility of the checkbox
' panel. When NodeEditMode is on, a node's name enters editing through F2 or a left click on the
' node that is already selected. Editing ends through Enter, through Escape (which first restores
' oldText) or when the editor loses focus. Selection changes are passed on as ConfirmValue and,
' through a second handler, as SelectedItemChanged together with the cached SelectedItem.
#Region " 使用する NameSpace "

Imports System.Windows.Controls
Imports System.Windows
Imports System.Windows.Input
Imports FenleTra.Model.Collections

#End Region

#Region "TreeViewユーザーコントロール"


Namespace Windows.Controls
Partial Public Class ExTreeView
    Inherits UserControl

    Public Property ItemsSource As IEnumerable(Of TreeView_Model)
        Get
            Return CType(TreeView1.ItemsSource, IEnumerable(Of TreeView_Model))
        End Get
        Set(value As IEnumerable(Of TreeView_Model))
            TreeView1.ItemsSource = value
        End Set
    End Property

    Public Property ItemTemplate As DataTemplate
        Get
            Return TreeView1.ItemTemplate
        End Get
        Set(value As DataTemplate)
            TreeView1.ItemTemplate = value
        End Set
    End Property

    ''' <summary>
    ''' While this is False, SetCurrentItemInEditMode does nothing, so no key, click or focus change
    ''' alters IsEditingName.
    ''' </summary>
    Public Property NodeEditMode As Boolean = False

    Public Property Treeview_CheckBox_Visibility As System.Windows.Visibility
        Get
            Return StackPanel_Treeview_CheckBox_Visibility.Visibility
        End Get
        Set(value As System.Windows.Visibility)
            StackPanel_Treeview_CheckBox_Visibility.Visibility = value
        End Set
    End Property

    Public Event textEdited()

    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Public Event ConfirmValue(value As TreeView_Model)

    Public Property _selectedNodeList As SortedList(Of Integer, TreeView_Model)
    Private Sub tv1_SelectedItemChanged(ByVal sender As Object, ByVal e As System.Windows.RoutedPropertyChangedEventArgs(Of System.Object)) Handles TreeView1.SelectedItemChanged
        ' TryCast yields Nothing when there is no new selection or it is not a TreeView_Model, and
        ' ConfirmValue is still raised with that Nothing.
        Dim v = TryCast(e.NewValue, TreeView_Model)
        RaiseEvent ConfirmValue(v)
        ' Set after the event is raised, so tb_MouseUp can tell that the click which changed the
        ' selection should not also open the editor.
        blnSelectedItemChanged = True

    End Sub
    Private Sub tv1_KeyDown(sender As Object, e As System.Windows.Input.KeyEventArgs)
        If e.Key = Key.F2 Then
            SetCurrentItemInEditMode(True)
        End If
    End Sub
    Private blnSelectedItemChanged As Boolean = False
    Private Sub tb_MouseUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)
        ' Editing starts only on a left-button release that did not just change the selection, in
        ' effect a second click on the node already selected.
        If blnSelectedItemChanged = False And e.ChangedButton = Input.MouseButton.Left Then
            SetCurrentItemInEditMode(True)
        End If
        ' Cleared on every mouse-up, so only the single click right after a selection change is
        ' skipped.
        blnSelectedItemChanged = False
    End Sub
    Private Sub etb_KeyDown(sender As Object, e As System.Windows.Input.KeyEventArgs)
        If e.Key = Key.Enter Then
            SetCurrentItemInEditMode(False)
        ElseIf e.Key = Key.Escape Then
            Dim Model = TryCast(TreeView1.SelectedItem, TreeView_Model)
            If Model IsNot Nothing Then
                ' sender is typed as Object, so Text is resolved late and the sender must expose
                ' it; the saved oldText replaces the edit before edit mode ends.
                sender.Text = Model.oldText
            End If
            SetCurrentItemInEditMode(False)

        End If

    End Sub

    Private Sub etb_IsVisibleChanged(sender As Object, e As System.Windows.DependencyPropertyChangedEventArgs)
        Dim tb = CType(sender, TextBox)
        ' Only the change to Visible is acted on; when the editor hides, focus is left alone.
        If tb.Visibility = Visibility.Visible Then
            tb.Focus()                              'テキストボックスにフォーカスを当てる
            tb.Select(tb.Text.Length, 0)            'テキストの最後にキャレットを移す
        End If
    End Sub

    Private Sub etb_LostFocus(sender As Object, e As System.Windows.RoutedEventArgs)
        Try
            ' Losing focus commits the edit by ending edit mode and then raises textEdited; an
            ' exception from either step is shown in a message box and not rethrown.
            SetCurrentItemInEditMode(False)
            RaiseEvent textEdited()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)

        End Try
    End Sub


    ''' <summary>
    ''' Changes IsEditingName only on the model that is currently selected; nothing happens when
    ''' NodeEditMode is off or when the selection is empty or not a TreeView_Model.
    ''' </summary>
    Private Sub SetCurrentItemInEditMode(EditMode As Boolean)
        Try
            If Me.NodeEditMode Then
                Dim Model = TryCast(TreeView1.SelectedItem, TreeView_Model)
                If Model IsNot Nothing Then

                    Model.IsEditingName = EditMode
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A collapsed item is only expanded. Its children are visited only when the item was already
    ''' expanded, so each call goes one level deeper than the last.
    ''' </summary>
    Public Sub ExpandAll(ByVal currentTreeViewItem As TreeViewItem)
        If currentTreeViewItem.IsExpanded = False Then
            currentTreeViewItem.IsExpanded = True
        Else
            For i As Integer = 0 To currentTreeViewItem.Items.Count - 1
                Dim item As TreeViewItem = currentTreeViewItem.ItemContainerGenerator.ContainerFromIndex(i)
                'アイテムが展開されていないときは展開するイベントを発生
                ExpandAll(item)
            Next

        End If
    End Sub

    ''' <summary>
    ''' A plain stored value: setting it does not change the inner tree's selection.
    ''' </summary>
    Public Property SelectedItem() As Object
        Get
            Return _SelectedItem
        End Get
        Set(ByVal value As Object)
            _SelectedItem = value
        End Set
    End Property
    Private _SelectedItem As Object

    Public Event SelectedItemChanged(sender As Object, e As RoutedPropertyChangedEventArgs(Of Object))
    Public Sub TreeView1_SelectedItemChanged(sender As Object, e As RoutedPropertyChangedEventArgs(Of Object))


        ' Caches the inner tree's current selection before the event is re-raised with the
        ' original sender and arguments.
        Me.SelectedItem = TreeView1.SelectedItem

        RaiseEvent SelectedItemChanged(sender, e)
    End Sub

End Class
End Namespace
#End Region
