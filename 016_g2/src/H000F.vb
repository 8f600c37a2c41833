' Drives a form that lets the user either pick a document pattern from a tree or, after taking a
' lock on table t_1020, edit patterns, their tabs and list columns. The two option buttons switch
' between these modes: intLoc = -1 marks edit mode with the lock held, and most handlers then pass
' 20 rather than 0 as the location code to the H000 helper routines. intChange = -1 records
' unsaved edits, and blnShown keeps handlers idle until the form has been shown.
' SplitContainer1.Tag records which pane last had focus, so the Add, Delete and Replace buttons
' can pick their menu codes from it.
Imports ADODB
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.Compatibility
Friend Class H000F
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set to -1 on load and to 0 only when OK succeeds, so a caller can tell a confirmed close
	''' from a cancelled one.
	''' </summary>
	Public intCancel As Short
	''' <summary>
	''' Becomes -1 after any checkbox, column or order edit, and is reset to 0 once edit mode is
	''' left. Leaving edit mode writes data back only while this is -1.
	''' </summary>
	Public intChange As Short
	''' <summary>
	''' Is -1 only while the t_1020 lock is held in edit mode, and 0 otherwise.
	''' </summary>
	Public intLoc As Short
	Public intTool As Short
	Public intMode As Short
	''' <summary>
	''' Holds the tab index of the list that was right-clicked, or -1 for the tree.
	''' </summary>
	Public intInd As Short
	''' <summary>
	''' The OK button writes the chosen pattern number into element 0, so the array must already
	''' hold at least one element when the form is used.
	''' </summary>
	Public int000() As Integer
	Public lngMID() As Integer
	Public intKub() As Short
	Public intMeiCha As Short
	Public intFind As Short
	Public lngUser As Integer = 1000000000
	Public blnShown As Boolean
    Public blnListView As Boolean
    Public blnTab As Boolean
    ''' <summary>
    ''' The fields below are the pointer position saved on mouse-down for the double-click hit test,
    ''' and a flag that is true while TabControl1 is switching tabs.
    ''' </summary>
    Dim nodX As Object
    Dim sngListViewX As Single
    Dim sngListViewY As Single
    Dim blnSelect As Boolean
    Dim _t_1020_int000_Count As Integer
    ''' <summary>
    ''' Plain backing-field property with no checks of its own.
    ''' </summary>
    Public Property t_1020_int000_Count As Integer
        Get
            Return _t_1020_int000_Count
        End Get
        Set(value As Integer)
            _t_1020_int000_Count = value
        End Set
    End Property
    '-------------------
    'メニュー
    '-------------------
    Public Sub Fmnu(ByRef mn0 As Short,
                    ByRef mn1 As Short,
                    ByRef mn2 As Short,
                    ByRef mn3 As Short,
                    ByRef mn4 As Short)
        H000Mnu(Me, mn0, mn1, mn2, mn3, mn4)
    End Sub
    '-----------
    'コマンドボタン
    '-----------
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        ' The buttons form an index-keyed control array. Indexes 0, 1, 4, 5, 10, 15 and 16 are
        ' handled, and any other index does nothing.
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)

        Select Case Index
            '----------
            '確定
            '----------
            Case 0
                ' In selection mode (intMode 0), OK needs a selected tree node. In edit mode, the
                ' form closes only when H000Chk accepts.
                Select Case intMode
                    '選択
                    Case 0
                        If IsNothing(TDBGrid.SelectedNode) Then
                            Beep()
                            MessageBox.Show("パターンが選択されていません。 選択してから実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            '選択パターン配列
                            int000(0) = CInt(TDBGrid.SelectedNode.Name.Substring(1))
                            intCancel = 0
                            Me.Close()
                        End If
                    '編集
                    Case 1
                        If H000Chk(Me, 0) Then
                            intCancel = 0
                            Me.Close()
                        End If
                End Select

                '-----------
                'キャンセル
                '-----------
            Case 1
                ' intCancel is left as it is here, so a cancel after load still reports -1.
                Me.Close()

                '------
                '追加
                '------
            Case 4
                ' Tag -1 means the tree had focus and -2 means the tab strip was clicked. Any
                ' other value is a list tab index, so each case sends a different second menu
                ' code.
                Select Case CShort(SplitContainer1.Tag)
                    Case -1
                        H000Mnu(Me, 1, 0, 0, 0, 0)

                    Case -2
                        H000Mnu(Me, 1, 2, 0, 0, 0)

                    Case Else
                        H000Mnu(Me, 1, 5, 0, 0, 0)
                End Select

                '------
                '削除
                '------
            Case 5
                Select Case CShort(SplitContainer1.Tag)
                    Case -1
                        H000Mnu(Me, 1, 1, 0, 0, 0)

                    Case -2
                        H000Mnu(Me, 1, 3, 0, 0, 0)

                    Case Else
                        H000Mnu(Me, 1, 6, 0, 0, 0)
                End Select

                '置き換え
            Case 10
                ' Replacing works only on list rows. When the tree or tab strip was last active,
                ' the user is just told to pick a row first.
                Select Case CShort(SplitContainer1.Tag)
                    Case -1
                        'テンプレートの明細を選択
                        MessageBox.Show("テンプレートの明細を選択して実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case -2
                        'テンプレートの明細を選択
                        MessageBox.Show("テンプレートの明細を選択して実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case Else
                        H000Mnu(Me, 1, 10, 0, 0, 0)
                End Select

                '----------
                'エクスポート
                '----------
            Case 15
                ' The export and import menu actions are given this form as the active form before
                ' they run.
                N100F.actFrm = Me
                H000Mnu(Me, 0, 6, 0, 0, 0)

                '--------
                'インポート
                '--------
            Case 16
                N100F.actFrm = Me
                H000Mnu(Me, 0, 7, 0, 0, 0)

        End Select
    End Sub

    Private Sub H000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The saved bounds are restored only for a normal window state with a usable saved
        ' position. Because Location is a Point, comparing it to Nothing matches (0,0), so a saved
        ' position of (0,0) counts as not saved.
        If My.Settings.H000F_WindowState = FormWindowState.Normal Then
            If My.Settings.H000F_Location = Nothing Then
            Else
                '座標が保存されていたとき
                If Screen_Check(My.Settings.H000F_Location.X, My.Settings.H000F_Location.Y) Then
                    Me.Location = My.Settings.H000F_Location
                    Me.Size = My.Settings.H000F_Size
                End If
            End If
        End If
        Me.WindowState = My.Settings.H000F_WindowState
        If SplitContainer1.Panel2Collapsed = False Then
            ' The saved splitter distance is applied only while the second panel is visible.
            SplitContainer1.SplitterDistance = My.Settings.H000F_SplitContainer1_SplitterDistance
        End If
        ' These are the starting flags: not confirmed, no changes, and intFind at -1.
        intCancel = -1
        intChange = 0
        intMeiCha = 0
        intFind = -1
    End Sub

    Private Sub H000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' When H000Fun returns True, the form stays open.
        Cancel = H000Fun(Me)

        eventArgs.Cancel = Cancel

    End Sub

    Private Sub H000F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Position and size are stored only in normal state, so a maximized close keeps the last
        ' normal bounds.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.H000F_Location = Me.Location
            My.Settings.H000F_Size = Me.Size
        End If
        My.Settings.H000F_WindowState = Me.WindowState
        If SplitContainer1.Panel2Collapsed = False Then
            My.Settings.H000F_SplitContainer1_SplitterDistance = SplitContainer1.SplitterDistance
        End If
        ' The checkbox state is kept separately per mode: Check0 for selection mode and Check1 for
        ' edit mode. It is stored under whichever option is active at close.
        Select Case Option_Value_Get(Option_Renamed)
            Case 0
                My.Settings.H000F_Check0 = CheckBox1.Checked
            Case 1
                My.Settings.H000F_Check1 = CheckBox1.Checked
        End Select
        My.Settings.Save()
        '子画面が0個なら
        If N100F.MdiChildren.Count = 0 Then
            N100F.Timer_Renamed(1).Tag = Me.Handle.ToInt32
            N100F.Timer_Renamed(1).Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' This routine has no Handles clause, like the other ListView routines here, so it runs only
    ''' once attached with AddHandler. The sender is used late-bound to read its column.
    ''' </summary>
    Public Sub ListView_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs)
        Dim Item As System.Windows.Forms.ColumnHeader = eventSender.Columns(eventArgs.Column)
        ListView_Column_Click(eventSender, Item.Index)
    End Sub

    Public Sub ListView_ColumnReordered(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnReorderedEventArgs)
        ' Column moves are recorded only in edit mode after the form is shown. H000LVCCha
        ' returning True marks the pattern as changed.
        If intLoc = -1 Then
            If blnShown Then
                If H000LVCCha(Me, 20, CInt(TDBGrid.SelectedNode.Name.Substring(1)), sender, e.NewDisplayIndex, e.OldDisplayIndex) Then
                    intChange = -1
                End If
            End If
        End If
    End Sub

    Public Sub ListView_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs)
        If intLoc = -1 Then
            If blnShown Then
                If blnListView = True Then
                    ' Width changes that fire while TabControl1 is switching tabs (blnSelect
                    ' true), or with no pattern selected, are ignored, so layout changes are not
                    ' counted as user edits.
                    If Not blnSelect AndAlso Not IsNothing(TDBGrid.SelectedNode) Then
                        If H000LVCCha(Me, 20, CInt(TDBGrid.SelectedNode.Name.Substring(1)), sender, -1, -1) Then
                            intChange = -1
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub ListView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' DoubleClick gives no position, so the hit test uses the coordinates saved by
        ' ListView_MouseDown.
        Dim ListItem As System.Windows.Forms.ListViewItem = eventSender.GetItemAt(sngListViewX, sngListViewY)

        If Not ListItem Is Nothing Then
            Select Case intMode
                '選択
                Case 0
                Case 1
                    H000Mnu(Me, 2, 3, 0, 0, 0)
            End Select
        End If
    End Sub

    Public Sub ListView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' The drop point arrives in screen coordinates and is converted to list coordinates before
        ' the item under it is found.
        Dim point As Point = DirectCast(sender.PointToClient(New Point(e.X, e.Y)), Point)

        Dim Dest As System.Windows.Forms.ListViewItem = DirectCast(sender.GetItemAt(point.X, point.Y), System.Windows.Forms.ListViewItem)
        If Not Dest Is Nothing Then
            Dim mySingle As System.Windows.Forms.ListViewItem

            ' A single dragged item and a multi-item selection both arrive here, matching the two
            ' payloads ListView_ItemDrag can start.
            If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then
                'ドロップされたデータがListViewItem型か調べる
                'ListViewItemの取得
                mySingle = DirectCast(e.Data.GetData(GetType(System.Windows.Forms.ListViewItem)), System.Windows.Forms.ListViewItem)

                '交換
                H000Cha(Me, 20, CInt(TDBGrid.SelectedNode.Name.Substring(1)), VSIT.Item(0).SelectedIndex, mySingle.Name, Dest.Name)

                ' The view is refreshed once, after the exchange.
                H000Set(Me, 20, CInt(TDBGrid.SelectedNode.Name.Substring(1)), VSIT.Item(0).SelectedIndex)

            ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) Then
                Dim ItemsCollection As System.Windows.Forms.ListView.SelectedListViewItemCollection = DirectCast(e.Data.GetData(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)), System.Windows.Forms.ListView.SelectedListViewItemCollection)
                Dim iLoopCnt As Integer
                ' Each selected item is exchanged with the drop target in selection order, and the
                ' view is refreshed once after the loop.
                For iLoopCnt = 0 To ItemsCollection.Count - 1
                    mySingle = ItemsCollection(iLoopCnt)

                    '交換
                    H000Cha(Me, 20, CInt(TDBGrid.SelectedNode.Name.Substring(1)), VSIT.Item(0).SelectedIndex, mySingle.Name, Dest.Name)
                Next

                H000Set(Me, 20, CInt(TDBGrid.SelectedNode.Name.Substring(1)), VSIT.Item(0).SelectedIndex)

            End If
        End If
    End Sub

    Public Sub ListView_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Index -1 hides the insertion mark when the drag leaves the list.
        sender.InsertionMark.Index = -1
    End Sub

    Public Sub ListView_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Only list items are accepted as a move. Any other payload shows the no-drop cursor.
        If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) Then
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        Else
            e.Effect = System.Windows.Forms.DragDropEffects.None
        End If

        '挿入先候補のListViewItemの位置を取得
        Dim point As Point = DirectCast(sender.PointToClient(New Point(e.X, e.Y)), Point)

        Dim myIndex As Integer = sender.InsertionMark.NearestIndex(point)

        ' The mark goes after the nearest item when the pointer is past the item's middle. For
        ' example, with Left 100 and Width 60, X 131 is past 130, so AppearsAfterItem is True.
        ' NearestIndex -1 leaves the mark hidden.
        If myIndex > -1 Then
            Dim myRectangle As Rectangle = sender.GetItemRect(myIndex)

            If point.X > myRectangle.Left + myRectangle.Width / 2 Then

                '挿入位置を示すマークが挿入候補の右側に表示されるようにする

                sender.InsertionMark.AppearsAfterItem = True
            Else

                '挿入位置を示すマークが挿入候補の左側に表示されるようにする

                sender.InsertionMark.AppearsAfterItem = False
            End If
        End If

        '挿入先候補の位置を保存
        sender.InsertionMark.Index = myIndex
    End Sub

    Public Sub ListView_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Records the active tab index as the pane tag, which the Add, Delete and Replace buttons
        ' read.
        Dim Index As Short = CShort(TabControl1.SelectedIndex)
        SplitContainer1.Tag = Index
    End Sub

    Public Sub ListView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Got_Focus(sender)
    End Sub

    Public Sub ListView_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Lost_Focus(sender)
    End Sub

    Public Sub ListView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs)
        If intLoc = -1 Then
            Dim Button As System.Windows.Forms.MouseButtons = e.Button

            ' Dragging starts only in edit mode, with the left button, and when column 1 shows the
            ' "l1" image key. Several selected items are dragged as a whole collection, and one
            ' item is dragged by itself.
            If Button = System.Windows.Forms.MouseButtons.Left Then

                If sender.Columns(1).ImageKey = "l1" Then

                    Dim myListView As System.Windows.Forms.ListView

                    myListView = DirectCast(sender, System.Windows.Forms.ListView)
                    If myListView.SelectedItems.Count > 1 Then
                        Me.DoDragDrop(myListView.SelectedItems, System.Windows.Forms.DragDropEffects.Move)
                    Else
                        Me.DoDragDrop(e.Item, System.Windows.Forms.DragDropEffects.Move)
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub ListView_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        ' In selection mode every newly selected list item is deselected at once, so list rows
        ' cannot stay selected.
        If Option_Value_Get(Option_Renamed) = 0 Then e.Item.Selected = False
    End Sub

    Public Sub ListView_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        sngListViewX = eventArgs.X
        sngListViewY = eventArgs.Y
    End Sub

    ''' <summary>
    ''' A right click records the current tab and makes this form the active form before any context
    ''' menu acts.
    ''' </summary>
    Public Sub ListView_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        Dim Index As Short = CShort(TabControl1.SelectedIndex)
        Select Case eventArgs.Button
            Case System.Windows.Forms.MouseButtons.Left
            Case System.Windows.Forms.MouseButtons.Right
                '現在のタブを記録する
                intInd = Index
                N100F.actFrm = Me
        End Select
    End Sub

    Private Sub Option_Renamed_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option_Renamed.CheckedChanged
        ' CheckedChanged also fires for the button being unchecked. Only the newly checked one is
        ' handled.
        If eventSender.Checked Then
            Dim Index As Short = Option_Renamed.GetIndex(eventSender)
            Dim aclsTool As New Common.Tool
            Select Case Option_Value_Get(Option_Renamed)
                Case 0

                    ' The steps below run only if edit mode was active. With changes pending, each
                    ' step runs only when the one before it returned True. Without changes, only
                    ' the location-20 data is removed. The lock is released either way, and a
                    ' failed release is logged rather than stopping the switch.
                    If intLoc = -1 Then
                        If intChange = -1 Then
                            If H000DelDat(Me, 0) Then
                                If H000PutDat(Me, 20, 0) Then
                                    If H000DelDat(Me, 20) Then
                                        If S000Cls() Then
                                            If S000Opn(Nothing) Then
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            H000DelDat(Me, 20)
                        End If
                        If aclsTool.UnLock(My.Settings.ADODB_ConnectionClass, "t_1020", intTool) Then
                        Else
                            Log(1, aclsTool.Exception, Diagnostics.EventLogEntryType.Warning)
                        End If

                        intChange = 0
                        intLoc = 0
                    End If
                    ' Selection mode hides the edit buttons, tree checkboxes and context menu, and
                    ' restores that mode's saved checkbox and splitter layout.
                    Command_Renamed(4).Visible = False
                    Command_Renamed(5).Visible = False
                    Command_Renamed(10).Visible = False
                    Command_Renamed(15).Visible = False
                    Command_Renamed(16).Visible = False
                    TDBGrid.CheckBoxes = False
                    TDBGrid.ContextMenuStrip = Nothing
                    CheckBox1.Checked = My.Settings.H000F_Check0
                    If CheckBox1.Checked Then
                        SplitContainer1.Panel2Collapsed = False
                        SplitContainer1.SplitterDistance = My.Settings.H000F_SplitContainer1_SplitterDistance
                    Else
                        SplitContainer1.Panel2Collapsed = True
                    End If
                    Label1.Visible = True
                    Label1.Text = "　作成する書類のパターンを選択して、OKをクリックします。"
                Case 1

                    ' Edit mode is entered only when the t_1020 lock is obtained. intLoc is set
                    ' before the data calls so they see edit mode.
                    If aclsTool.Lock(My.Settings.ADODB_ConnectionClass, "t_1020", intTool) Then
                        intLoc = -1
                        If H000DelDat(Me, 20) Then
                            If H000GetDat(Me, 0, 20) Then
                                If S000Cls() Then
                                    If S000Opn(Nothing) Then
                                    End If
                                End If
                            End If
                        End If
                        Command_Renamed(4).Visible = True
                        Command_Renamed(5).Visible = True
                        Command_Renamed(10).Visible = True
                        Command_Renamed(15).Visible = True
                        Command_Renamed(16).Visible = True
                        TDBGrid.CheckBoxes = True
                        TDBGrid.ContextMenuStrip = N100F.p03
                        CheckBox1.Checked = My.Settings.H000F_Check1
                        If CheckBox1.Checked Then
                            SplitContainer1.Panel2Collapsed = False
                            SplitContainer1.SplitterDistance = My.Settings.H000F_SplitContainer1_SplitterDistance
                        Else
                            SplitContainer1.Panel2Collapsed = True
                        End If
                        Label1.Visible = False
                    Else
                        ' If the lock fails, selection mode is re-checked. That runs this handler
                        ' again with case 0, and since intLoc is still 0 it does not try to
                        ' unlock.
                        Log(2, aclsTool.Exception, Diagnostics.EventLogEntryType.Warning)
                        Option_Renamed(0).Checked = True
                    End If
            End Select
            If blnShown Then
                Dim loc As Short
                ' Once shown, the tree and lists are redrawn for the active location. Pattern 0 is
                ' used when no node is selected.
                If intLoc = -1 Then
                    loc = 20
                Else
                    loc = 0
                End If
                '----------
                '表示
                '----------
                H000Pat(Me, loc)

                If IsNothing(TDBGrid.SelectedNode) Then
                    H000Set(Me, loc, 0, -1)
                Else
                    H000Set(Me, loc, CInt(TDBGrid.SelectedNode.Name.Substring(1)), -1)
                End If
            End If
        End If
    End Sub

    '------------------
    '　TreeView
    '------------------
    Private Sub TDBGrid_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TDBGrid.AfterCheck
        'チェック状態が変更されたとき
        intChange = -1
    End Sub

    Private Sub TDBGrid_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TDBGrid.AfterLabelEdit
        ' A True result from H000Upd rejects the new label. WinForms passes Nothing as the label
        ' when the edit was left unchanged.
        e.CancelEdit = H000Upd(Me, 20, e.Node.Name, e.Label)
    End Sub

    Private Sub TDBGrid_BeforeCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TDBGrid.BeforeCheck
        'チェックボックスが変更されそうなとき
        If Option_Value_Get(Option_Renamed) = 0 Then
            Beep()
            e.Cancel = True
        End If
    End Sub

    Private Sub TDBGrid_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TDBGrid.BeforeLabelEdit
        If Option_Value_Get(Option_Renamed) = 0 Then
            Beep()
            e.CancelEdit = True
        End If
    End Sub

    Private Sub TDBGrid_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TDBGrid.DoubleClick
        If Option_Value_Get(Option_Renamed) = 0 Then
            ' In selection mode, double-clicking a node acts the same as pressing OK.
            Command_Renamed_Click(Command_Renamed(0), New System.EventArgs())
        End If
    End Sub

    Private Sub TDBGrid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGrid.GotFocus
        Got_Focus(sender)
        'SplitContainer1(SplitContainer1のPanel1）のタグは -1
        SplitContainer1.Tag = -1
    End Sub

    Private Sub TDBGrid_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDBGrid.LostFocus
        Lost_Focus(sender)
    End Sub

    Private Sub TDBGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TDBGrid.MouseDown

        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
            Case System.Windows.Forms.MouseButtons.Right
                '現在のタブを記録する
                intInd = -1
                N100F.actFrm = Me
        End Select
    End Sub

    Private Sub TDBGrid_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TDBGrid.AfterSelect
        Dim node As System.Windows.Forms.TreeNode = e.Node
        Dim Loc As Short
        ' Selecting a node reloads its contents from the store matching the current mode. The -1
        ' is the same last argument used in the other redraw calls.
        If intLoc = -1 Then
            Loc = 20
        Else
            Loc = 0
        End If
        H000Set(Me, Loc, CInt(node.Name.Substring(1)), -1)
    End Sub

    Private Sub H000F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' This marks the form as shown. From here on the guarded handlers react, since the events
        ' raised during load and first layout happen earlier.
        blnShown = True
    End Sub

    '--------
    'タブ作成
    '--------
    Private Sub VSIT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSIT.Click
        'SplitContainer1(SplitContainer1のPanel2）のタグは -2
        SplitContainer1.Tag = -2
    End Sub

    Private Sub VSIT_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VSIT.MouseDoubleClick
        ' Tab renaming is allowed only in edit mode with a pattern selected. InputBox returns an
        ' empty string on cancel, so a cancelled or cleared name changes nothing.
        If intLoc = -1 AndAlso Not IsNothing(TDBGrid.SelectedNode) Then
            'クリックされたタブのタブ名を変える。
            Dim myTabPage As Object

            myTabPage = sender.TabPages(sender.SelectedIndex)
            Dim myText As String = myTabPage.Text
            myText = InputBox(myText, "タブ名変更", myText)
            If Len(myText) > 0 Then
                H000TabNamCha(Me, 20, CInt(TDBGrid.SelectedNode.Name.Substring(1)), myText)
            End If
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Before the form is shown, the panel layout is set by the mode switch instead.
        If blnShown Then
            If sender.Checked = True Then
                SplitContainer1.Panel2Collapsed = False
                SplitContainer1.SplitterDistance = My.Settings.H000F_SplitContainer1_SplitterDistance
            Else
                SplitContainer1.Panel2Collapsed = True
            End If
        End If
    End Sub

    Private Sub VSIT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSIT.SelectedIndexChanged
        If intLoc = -1 Then
            ' blnTab suppresses this while it is set, and only edit mode with a selected pattern
            ' records the chosen tab.
            If Not blnTab Then
                If Not IsNothing(TDBGrid.SelectedNode) Then
                    H000TabGak(Me, 20, CInt(TDBGrid.SelectedNode.Name.Substring(1)), sender.SelectedIndex)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    '''  タブコントロールでのタブを選択時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Clears the flag set in TabControl1_Selecting once the switch completes, so width changes
        ' count again.
        blnSelect = False
    End Sub

    Private Sub TabControl1_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        blnSelect = True
    End Sub
End Class
