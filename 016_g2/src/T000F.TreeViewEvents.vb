' Handles the tree view events of form T000F and the start-up work done once the form is shown.
' Expanding, collapsing and selecting a node pass its name to T000TreGak, T000Tre and T000Lst, and
' a selection reloads ListView(0). Dropping list items, string arrays or tree nodes onto a node
' either cuts and pastes them at once or, for a right-button drag, stores them in the shared drag
' fields and shows p03. T000F_Shown selects a node whose key comes from a database row for this
' machine, then sets blnShown, which gates the selection and view-switch handlers. Timer1 can then
' pick a list row by position and close the form.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Class T000F
    Inherits System.Windows.Forms.Form

    Private Sub TreeView_BeforeLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeView.BeforeLabelEdit
        ' Editing is refused with a beep when intData is 1, N100F.intMode is 2 and the second
        ' character of the node name converts to 0; a name such as "T0..." gives 0 and cancels the
        ' edit.
        If intData = 1 And N100F.intMode = 2 And CInt(Mid(eventArgs.Node.Name, 2, 1)) = 0 Then '20201103 Upd '20201031 Upd
            Beep()
            eventArgs.CancelEdit = True
        End If
    End Sub
    Private Sub TreeView_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterCollapse
        Dim Node As System.Windows.Forms.TreeNode
        Dim Index As Short = TreeView.GetIndex(eventSender)
        Node = eventArgs.Node

        If Me.Visible Then
            ' Collapsing passes code 0 to T000TreGak, expanding passes 1 and selecting passes 2,
            ' but only while the form is visible.
            T000TreGak(Me, (Node.Name), 0)
        End If

    End Sub
    Private Sub TreeView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
        Handles TreeView.DragDrop

        Dim ToNode As System.Windows.Forms.TreeNode

        With CType(sender, System.Windows.Forms.TreeView)
            ' The drop target is the node under the cursor, found by converting the event's screen
            ' coordinates to the tree's client coordinates; dropping on empty space does nothing.
            ToNode = .GetNodeAt(.PointToClient(New System.Drawing.Point(e.X, e.Y)))
        End With
        If ToNode Is Nothing Then Exit Sub

        ' Formats are tested in the same order as in TreeView_DragOver, so a payload accepted
        ' there reaches exactly one branch here.
        If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then

            Dim LvItem As System.Windows.Forms.ListViewItem
            Dim StrAry(0) As String
            LvItem = e.Data.GetData(GetType(System.Windows.Forms.ListViewItem))
            StrAry(0) = LvItem.Name

            ' A right-button drag moves nothing: it stores the item name in drgText, with drgMode
            ' 2 and actFrm, then shows p03 at the cursor. A left drag pastes with T000MeiPst only
            ' after T000MeiCut succeeds.
            If drgButton = System.Windows.Forms.MouseButtons.Right Then '20201201 Add
                actFrm = Me
                drgMode = 2
                ReDim drgText(0)
                drgText(0) = StrAry(0)
                p03.Show(sender, sender.PointToClient(System.Windows.Forms.Cursor.Position))
            Else
                If T000MeiCut(Me, StrAry) Then
                    If T000MeiPst(Me) Then
                    End If
                End If
            End If

        ElseIf e.Data.GetDataPresent("System.String[]") Then

            Dim StrAry() As String
            StrAry = e.Data.GetData("System.String[]")

            If drgButton = System.Windows.Forms.MouseButtons.Right Then '20201201 Add
                actFrm = Me
                drgMode = 2 '2=明細
                ' drgText is resized to the dragged array, so three names fill drgText(0) to
                ' drgText(2).
                ReDim drgText(StrAry.Length - 1)
                For intCnt As Integer = 0 To StrAry.Length - 1
                    drgText(intCnt) = StrAry(intCnt)
                Next
                p03.Show(sender, sender.PointToClient(System.Windows.Forms.Cursor.Position))
            Else

                If T000MeiCut(Me, StrAry) Then
                    If T000MeiPst(Me) Then
                    End If
                End If

            End If

        ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.TreeNode)) Then

            Dim FrNode As System.Windows.Forms.TreeNode
            FrNode = e.Data.GetData(GetType(System.Windows.Forms.TreeNode))
            ' Dropping a node onto a node with the same name is ignored.
            If FrNode.Name = ToNode.Name Then Exit Sub

            If drgButton = System.Windows.Forms.MouseButtons.Right Then '20201201 Add
                actFrm = Me
                ' A right-button drag stores the source and target nodes with drgMode 1 instead of
                ' moving anything.
                drgMode = 1 '1=階層
                drgNodeF = FrNode
                drgNodeT = ToNode
                p03.Show(sender, sender.PointToClient(System.Windows.Forms.Cursor.Position))
            Else

                ' A target whose name, from the third character on, converts to 1 is skipped; for
                ' example "T01" gives "1".
                If CInt(Mid(ToNode.Name, 3)) = 1 Then '20210104 Add
                    GoTo LabelEnd
                End If

                '-------------------------------------------------------------------- '20201104 Add
                If T000TreSub(ToNode.Name, ToNode.Name, FrNode.Nodes, Nothing) Then
                    Beep()
                    MessageBox.Show("ここへは移動できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    GoTo LabelEnd
                End If
                '--------------------------------------------------------------------

                If T000KaiCut(Me, FrNode) Then
                    If T000KaiPst(Me) Then
                    End If
                End If

            End If

        End If

LabelEnd:

    End Sub

    Private Sub TreeView_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
        Handles TreeView.DragEnter

    End Sub

    Private Sub TreeView_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TreeView.DragLeave

    End Sub

    Private Sub TreeView_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
        Handles TreeView.DragOver

        If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then

            e.Effect = System.Windows.Forms.DragDropEffects.Move

        ElseIf e.Data.GetDataPresent("System.String[]") Then

            e.Effect = System.Windows.Forms.DragDropEffects.Move

        ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.TreeNode)) Then

            e.Effect = System.Windows.Forms.DragDropEffects.Move

        Else

            e.Effect = System.Windows.Forms.DragDropEffects.None

        End If

        ' While a drop is allowed, the node under the cursor is selected to mark the target.
        ' Setting SelectedNode raises AfterSelect, which reloads ListView(0) for that node. Over
        ' empty space the effect falls back to None.
        If e.Effect <> System.Windows.Forms.DragDropEffects.None Then

            Dim NodeAt As System.Windows.Forms.TreeNode

            With CType(sender, System.Windows.Forms.TreeView)
                NodeAt = .GetNodeAt(.PointToClient(New System.Drawing.Point(e.X, e.Y)))
                If Not NodeAt Is Nothing Then
                    If Not NodeAt.IsSelected Then
                        .SelectedNode = NodeAt
                    End If
                Else
                    e.Effect = System.Windows.Forms.DragDropEffects.None
                End If
            End With

        End If

    End Sub

    Private Sub TreeView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) _
        Handles TreeView.ItemDrag

        ' The button is kept for TreeView_DragDrop, which uses it to choose between showing p03
        ' and moving at once.
        drgButton = e.Button '20201201 Add

        Dim w1TreeView As System.Windows.Forms.TreeView
        w1TreeView = CType(sender, System.Windows.Forms.TreeView)
        ' e.Item is the dragged TreeNode, so a drop on this tree takes the TreeNode branch of
        ' TreeView_DragDrop; DoDragDrop returns only when the drag ends.
        w1TreeView.DoDragDrop(e.Item, System.Windows.Forms.DragDropEffects.Move)

    End Sub

    Private Sub TreeView_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterExpand
        Dim Node As System.Windows.Forms.TreeNode
        Dim Index As Short = TreeView.GetIndex(eventSender)
        Node = eventArgs.Node

        If Me.Visible Then
            T000TreGak(Me, (Node.Name), 1)
        End If

        ' T000Tre runs on every expand, even while the form is hidden.
        T000Tre(Me, 0, (Node.Name))

    End Sub

    Private Sub TreeView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TreeView_0.GotFocus
        ' These focus handlers are attached only to _TreeView_0; focusing it also sets
        ' SplitContainer2.Tag to 1.
        Got_Focus(sender)
        SplitContainer2.Tag = 1
    End Sub

    Private Sub TreeView_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TreeView_0.LostFocus
        Lost_Focus(sender)
    End Sub
    Private Sub TreeView_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TreeView.MouseUp

        ' MouseButtons.Left is &H100000 and Right is &H200000, so the integer division gives 1 or
        ' 2. Only a right click sets actFrm to this form.
        Select Case eventArgs.Button \ &H100000

            Case 1
            Case 2
                actFrm = Me
        End Select

    End Sub

    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Dim Index As Short = TreeView.GetIndex(sender)
        Dim Node As System.Windows.Forms.TreeNode
        Node = e.Node

        ' blnShown stays False until the end of T000F_Shown. The selection made there therefore
        ' skips T000TreGak, but the list is still reloaded.
        If Me.Visible And blnShown Then
            T000TreGak(Me, (Node.Name), 2)
        End If

        ListView(0).Items.Clear()
        T000Lst(Me, 0, (Node.Name))

    End Sub

    Private Sub VSIT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSIT.SelectedIndexChanged
        Dim f As G000F

        If Me.Visible And blnShown Then
            ' Index 0 puts ListView(0) back into SplitContainer2.Panel2 and reloads the tree and
            ' list for the selected node; index 1 opens a new G000F through G000Sho.
            Select Case sender.SelectedIndex
                Case 0
                    ListView(0).Parent = SplitContainer2.Panel2
                    If Not IsNothing(TreeView(0).SelectedNode) Then
                        T000Tre(Me, 0, TreeView(0).SelectedNode.Name)
                        ListView(0).Items.Clear()
                        T000Lst(Me, 0, TreeView(0).SelectedNode.Name)
                    End If
                Case 1
                    f = New G000F
                    G000Sho(f, Me)
                    f = Nothing
            End Select
        End If

    End Sub

    Private Sub T000F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim adoRS(2) As ADODB.Recordset
        Dim vchRcd As String = ""
        Dim adoRcdSet As New ADODB_Processing.Recordset
        Dim str04 As String
        Dim str05 As String
        Dim nodeX As System.Windows.Forms.TreeNode

        ' Any intData other than 0 or 1 leaves vchRcd empty.
        Select Case intData
            Case 0 : vchRcd = "t_0009"
            Case 1 : vchRcd = "t_1009"
        End Select

        '-----------------------------------------------------------------------------
Retry_Top: '2002/02/16

        ' Single quotes in the machine name are doubled; the row must match this machine, intTool
        ' and int000 = -1.
        str05 = SQL_SELECT_FROM(vchRcd) & _
            " WHERE vch000 = '" & Replace(Environment.MachineName, "'", "''") & _
            "' AND tin000 = " & CStr(intTool) & _
            " AND int000 = -1"

        If adoRcdSet.Open(My.Settings.ADODB_ConnectionClass, adoRS(2), str05, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then

            ';20151105 Add
            Try
                ' Only when a row exists is the key "T" & sin010 & int010 built. T000TreSub
                ' searches the tree for it and returns the found node in nodeX. Selecting that
                ' node raises AfterSelect.
                If adoRS(2).BOF = False And adoRS(2).EOF = False Then
                    str04 = "T" & CType(adoRS(2).Fields("sin010").Value, Object).ToString & CType(adoRS(2).Fields("int010").Value, Object).ToString
                    '-------------------------------------------------- '20210902 Add
                    nodeX = Nothing
                    If T000TreSub(str04, str04, TreeView(0).Nodes, nodeX) Then
                        If Not IsNothing(nodeX) Then
                            TreeView(0).SelectedNode = nodeX
                        End If
                    End If
                    '--------------------------------------------------
                End If
            Catch ex As Exception
                ' Errors while reading are logged, and Finally closes the recordset on both paths.
                Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                adoRcdSet.Close(adoRS(2))
            End Try
            ';20151105 Add
        Else
            ' A failed open is logged as a warning and start-up continues.
            Log(2, adoRcdSet.Exception, EventLogEntryType.Warning) '20202001 Add
        End If

        N100AbaMas(Me)

        blnShown = True 'All Inits Complete

        '-----------------------------------------------------------------------------
        If Data_Update_100 <> 0 Then
            Timer1.Enabled = True
        End If

    End Sub

    Function N100_Mode() As Boolean
        ' Mode 1 or 2 is shown in status bar panel 3; any other value is reported through ErM.
        Select Case My.Forms.N100F.intMode
            Case 1 : _StatusBar_Panel3.Text = "社内ﾓｰﾄﾞ" '20201201 Updt
            Case 2 : _StatusBar_Panel3.Text = "SYSTEM.INN.KOKUSAI"
            Case Else : Call ErM("予期しないセレクト条件　vlab2=のため Case Else が実行されました。  挿入番号[ 1][n100f][]", 0)
        End Select
    End Function
    Private Sub _VSE_1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles _VSE_1.MouseUp

        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left

                ' ModifierKeys must match exactly, so Control means Ctrl alone. &H60000 is Control
                ' (&H20000) plus Alt (&H40000).
                Select Case sender.ModifierKeys
                    Case System.Windows.Forms.Keys.Shift

                    Case System.Windows.Forms.Keys.Control

                        ' Needs bit &H8 of Pro_Mode; for example &HC has it. The toggle turns 1
                        ' into 2 and any other value into 1, then refreshes the status text.
                        If Pro_Mode And &H8 Then '20201228 Add

                            If My.Forms.N100F.intMode = 1 Then
                                My.Forms.N100F.intMode = 2
                            Else
                                My.Forms.N100F.intMode = 1
                            End If

                            Call N100_Mode()

                        End If

                    Case System.Windows.Forms.Keys.Alt

                    Case &H60000

                End Select
            Case System.Windows.Forms.MouseButtons.Right

        End Select

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Disabling first makes each enabling produce one tick; the thread then pauses two
        ' seconds.
        Timer1.Enabled = False
        System.Threading.Thread.Sleep(2000)

        Dim blnSelect As Boolean = False
        Dim intCnt As Integer = 0
        ' Positions are counted from 1. Only the item at position Data_Update_100 ends up
        ' selected, and every other item is deselected.
        For Each lvwItem As System.Windows.Forms.ListViewItem In ListView(0).Items
            intCnt += 1
            If intCnt = Data_Update_100 Then
                blnSelect = True
                lvwItem.Selected = True
            Else
                If lvwItem.Selected Then
                    lvwItem.Selected = False
                End If
            End If
        Next

        ' If Data_Update_100 is 3 and the list has at least three items, the third is selected,
        ' the counter becomes 4, intCancel is 0, intChange is -1 and the form closes. With fewer
        ' items the counter resets to 0, so T000F_Shown no longer enables Timer1.
        If blnSelect Then
            Data_Update_100 += 1
            intCancel = 0
            intChange = -1
            Me.Close()
        Else
            Data_Update_100 = 0
        End If

    End Sub
End Class
