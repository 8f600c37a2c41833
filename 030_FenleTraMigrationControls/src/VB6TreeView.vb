' Extends the WinForms TreeView with a VB6-style interface: a string indexer, Nodes_Add with
' numeric relationship codes, and helpers that remove, expand and list nodes by key. Most WinForms
' events are handed to ControlManager.汎用メソッド呼び出し under a VB6-style name such as "NodeClick" or
' "DblClick". Many of the handlers first ask ControlManager.クラス内メソッドの存在 about the parent
' container, but the mouse and drag handlers skip that check. For label editing, BeforeLabelEdit
' stores the old text in nodeLabel変更前. AfterLabelEdit compares against it and then either forwards
' AfterLabelEdit or raises LabelEditNoChangeEnd, which this class also handles and forwards.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.Windows.Forms
Imports FenleTra.VB6_Common.Migration.Support.VBClasses
Imports FenleTra.SkStringValue.SkUtil
Imports FenleTra.GMain
Imports FenleTra.Migration.Functions
''' <summary>
'''  ツリービュー
''' </summary>
Public Class VB6TreeView
    Inherits TreeView

    Friend parentForm_UserControl As Object
    '親ノード追加時の使用フラグ
    ''' <summary>
    ''' 移動用これ以外の用途には使わない
    ''' </summary>
    ''' <remarks></remarks>
    Public Property oldSelectedNodeParent As TreeNode
    ''' <summary>
    ''' ドラッグアンドドロップ用　選択していない場合NULL
    ''' </summary>
    ''' <remarks></remarks>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property DropHighlight() As TreeNode

    ''' <summary>
    ''' Raised only from AfterLabelEdit when the text ends up equal to the text saved before
    ''' editing. The class's own handler forwards it, and outside subscribers receive it as well.
    ''' </summary>
    Public Event LabelEditNoChangeEnd(sender As Object, e As NodeLabelEditEventArgs)

    Private ItemDrag_MouseButton As System.Windows.Forms.MouseButtons

    Public Sub New()
        ' Label editing is enabled for every node, which lets the Before/AfterLabelEdit handlers
        ' fire. StartLabelEdit's BeginEdit also depends on this setting.
        LabelEdit = True
    End Sub

    ''' <summary>
    ''' ツリーノードコレクションにアクセス
    ''' </summary>
    ''' <value>ノード名かインデックスNo.</value>
    ''' <returns>引数に一致するノード
    '''  一致するノードがない場合NULLが返る</returns>
    ''' <remarks></remarks>
    Public Shadows ReadOnly Property Nodes(ByVal key As String) As TreeNode
        Get
            Try
                Dim i As Integer
                ' A key that parses as an integer is treated as a top-level index and never as a
                ' name. For example, "2" with five roots returns the third root, and "7" returns
                ' Nothing. Any other key searches every level by name and returns the first match.
                If Integer.TryParse(key, i) Then
                    If i < 0 OrElse i >= MyBase.Nodes.Count Then Return Nothing
                    Return MyBase.Nodes(i)
                Else
                    Dim found() As TreeNode = MyBase.Nodes.Find(key, True)
                    If found.Length = 0 Then Return Nothing
                    Return found(0)
                End If
            Catch ex As Exception
                ' An index outside the collection or an unmatched key returns Nothing above. Any
                ' other error ends here: it is shown in a message box and the property returns Nothing.
                MessageBox.Show(ex.ToString())
            End Try
        End Get
    End Property

    ''' <summary>
    ''' ノードコレクション
    ''' </summary>
    ''' <value>ノードコレクション</value>
    ''' <returns>ノードコレクション</returns>
    ''' <remarks></remarks>
    Public Shadows ReadOnly Property Nodes() As TreeNodeCollection
        Get
            ' Returns the base collection unchanged, so callers who don't use a key still reach
            ' the normal TreeNodeCollection.
            Return CType(MyBase.Nodes, TreeNodeCollection)
        End Get
    End Property

    ''' <summary>
    ''' ノードを追加
    ''' </summary>
    ''' <param name="argRelative">参照オブジェクトのキー。
    ''' 配置方向がスタートのとき無指定NULLまたは空" "にする。</param>
    ''' <param name="relationship">Treeview.add関数の引数仕様を参照。
    ''' <para>ノード配置(コレクションに追加)</para>
    ''' <para> 0: 最初の子ノード</para>
    ''' <para> 1: 子ノード</para>
    ''' <para> 2: 次の同階層に挿入</para>
    ''' <para> 3: 前の同階層に挿入</para>
    ''' <para> 4:トップへ挿入</para>
    ''' </param>
    ''' <param name="key">ノードキー</param>
    ''' <param name="text">ノードテキスト</param>
    ''' <param name="imageName"></param>
    ''' <param name="selectedImageName"></param>
    ''' <returns>追加したノード</returns>
    ''' <remarks></remarks>
    Public Function Nodes_Add(argRelative As String, relative元txt As String, relativeの差 As Integer, relationship As Integer, key As String, text As String, imageName As String, selectedImageName As String) As TreeNode
        Dim newnode As TreeNode = Nothing
        Dim relative As String
        '結合フォームのノードの移動対応
        If String.IsNullOrEmpty(argRelative) Then
            ' With no explicit relative key, one is built from the first character of relative元txt
            ' plus its numeric remainder shifted by relativeの差. For example, "G12" with a shift of
            ' 3 becomes "G15".
            relative = Strings.Left(relative元txt, 1) & Functions.VB6Function.VB6_Format(Val(Mid(relative元txt, 2)) + relativeの差, "#0")
        Else
            relative = argRelative
        End If
        Dim c As TreeNodeCollection
        ' The search covers all levels. With no match, the node is appended at the root, because
        ' relationship is forced to 1; Case 4 therefore always has N(0). With a match, c is the
        ' collection that holds relative, either the roots or the children of relative's parent.
        Dim N() As TreeNode = Me.Nodes.Find(relative, True)
        If N.Count < 1 Then
            c = Me.Nodes
            relationship = 1
        ElseIf N(0).Parent Is Nothing Then
            c = Me.Nodes
        Else
            c = N(0).Parent.Nodes
        End If
        Dim n2 As Integer
        Select Case relationship
            Case 0
                n2 = 0
                ' Inserts at the head of c, which is relative's own level, not under relative.
                newnode = c.Insert(n2, key, text, imageName, selectedImageName) ' コレクションの先頭位置
            Case 1
                ' Appends at the end of c, relative's level, or at the root level when relative
                ' was not found.
                newnode = c.Add(key, text, imageName, selectedImageName) '子ノードを追加
            Case 2
                ' Because c is relative's own collection, IndexOfKey finds it there. With siblings
                ' A, B, C and relative B (index 1), the new node goes in at 2, between B and C.
                n2 = c.IndexOfKey(relative) + 1
                newnode = c.Insert(n2, key, text, imageName, selectedImageName) ' コレクションに追加した後に挿入
            Case 3
                ' Inserting at relative's own index places the new node just before it. With A, B,
                ' C and relative B, the new node takes index 1 and B moves to 2.
                n2 = c.IndexOfKey(relative)
                newnode = c.Insert(n2, key, text, imageName, selectedImageName) ' コレクションに追加した後に挿入
            'この場合の　relative は親ノードのキーになる
            Case 4
                ' This is the only code that puts the new node under relative, as its last child.
                newnode = N(0).Nodes.Add(key, text, imageName, selectedImageName) 'リレーティブに子ノード挿入（一番下に追加）
        End Select
        ' Add and Insert return the node they create, so the branch below runs only when
        ' relationship matched none of the cases 0 to 4.
        If newnode IsNot Nothing Then
            Return newnode
        Else
            ' relative のコントロールがある場合
            If Me.Nodes.ContainsKey(relative) Then
                Select Case relationship
                    Case 0, 1, 3, 4
                    Case 2 ' コレクションに追加した後に挿入
                        n2 = Me.Nodes.IndexOfKey(relative)
                        newnode = Me.Nodes.Insert(n2, key, text, imageName, selectedImageName)
                End Select
            Else

                Dim parentKey As String
                Dim childFlg As Boolean = False
                If String.IsNullOrEmpty(argRelative) Then
                    ' The parent key is rebuilt with the same first-character-plus-shifted-number
                    ' rule used for relative.
                    parentKey = Strings.Left(relative元txt, 1) & Functions.VB6Function.VB6_Format(Val(Mid(relative元txt, 2)) + relativeの差, "#0")
                Else
                    Select Case relationship
                        Case 2 ' コレクションに追加した後に挿入
                            ' Takes the name of relative's parent, which requires relative to
                            ' exist and to have a parent.
                            parentKey = Me.Nodes.Find(relative, True)(0).Parent.Name
                            childFlg = True
                        Case Else
                            ' 子りレーティブの場合親ノードで再検索（親の親でもう一度挿入）
                            parentKey = relative
                    End Select
                End If
                ' If no node carries parentKey, newnode stays Nothing and the function returns
                ' Nothing.
                If Me.Nodes.Find(parentKey, True).Count > 0 Then
                    If childFlg Then
                        newnode = Me.Nodes.Find(parentKey, True)(0).Nodes.Add(key, text, imageName, selectedImageName)
                    Else
                        '末端のノードを取得
                        newnode = Me.Nodes.Find(parentKey, True)(0).TreeView.Nodes.Add(key, text, imageName, selectedImageName)
                    End If
                End If
            End If
            Return newnode
        End If
    End Function
    ''' <summary>
    ''' 該当ノードを削除する
    ''' </summary>
    ''' <param name="Key">削除するノードのキー</param>
    ''' <returns>常にTRUE</returns>
    ''' <remarks></remarks>
    Public Function Nodes_Remove(ByVal Key As String) As Boolean
        Dim tn() As TreeNode
        tn = Me.Nodes.Find(Key, True)
        Dim rnNext As TreeNode = Nothing
        If tn.Count > 0 Then
            ' 削除するノードがselectednodeならnextnodeを選択
            If Me.SelectedNode IsNot Nothing AndAlso Me.SelectedNode.Name = tn(0).Name Then
                If tn(0).NextNode Is Nothing Then
                    rnNext = tn(0).Parent
                Else
                    rnNext = tn(0).NextNode
                End If
                ' 削除するノードがselectednodeではなく最後の子ノードなら親ノードを選択
            ElseIf tn(0).Parent IsNot Nothing AndAlso tn(0).Parent.Nodes.Count = 1 AndAlso Me.SelectedNode Is Nothing Then
                rnNext = tn(0).Parent
            End If
            tn(0).Remove()
            If rnNext IsNot Nothing Then
                Me.SelectedNode = rnNext
            End If
        End If
        ' True is returned even when no node has the key.
        Return True
    End Function
    ''' <summary>
    ''' 指定したノードを展開する
    ''' </summary>
    ''' <param name="key">ノードキー</param>
    ''' <returns>常にTRUE</returns>
    ''' <remarks></remarks>
    Public Function Nodes_Expand(ByVal key As String) As Boolean
        ' key で指定されたノードを展開
        Dim tn() As TreeNode
        tn = Me.Nodes.Find(key, True)
        ' Only the direct parent is expanded besides the node itself; ancestors above the parent
        ' are left as they are.
        If tn IsNot Nothing AndAlso tn.Length > 0 Then
            If tn(0).Parent IsNot Nothing Then tn(0).Parent.Expand()
            tn(0).Expand()
        End If
        Return True
    End Function

    ''' <summary>
    ''' ノードをすべて取得する（１階層のみ対応）
    ''' </summary>
    ''' <returns>すべてのノードのList</returns>
    ''' <remarks></remarks>
    Public Function GetTopLevel_AllNodes() As List(Of TreeNode)
        ' GetAllNodes recurses through every depth and lists nodes in pre-order. For roots A (with
        ' children A1, A2) and B, the list is A, A1, A2, B.
        Return GetAllNodes(Me.Nodes)
    End Function

    ''' <summary>
    ''' 指定されたノードコレクションにあるノードをすべて取得する
    ''' </summary>
    ''' <param name="Nodes">ノードのコレクション</param>
    ''' <returns>すべてのノードのList</returns>
    ''' <remarks></remarks>
    Private Function GetAllNodes(Nodes As TreeNodeCollection) As List(Of TreeNode)
        Dim List As New List(Of TreeNode)
        Dim Node As TreeNode
        For Each Node In Nodes
            List.Add(Node)
            ' GetNodeCount(False) counts direct children only and is used just to skip recursion
            ' into empty collections.
            If Node.GetNodeCount(False) > 0 Then
                List.AddRange(GetAllNodes(Node.Nodes))
            End If
        Next Node
        Return List
    End Function
    ''' <summary>
    ''' ラベル編集モード
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StartLabelEdit()
        ' Needs a selected node, because SelectedNode is used without a Nothing check.
        Me.SelectedNode.BeginEdit()
    End Sub
    ''' <summary>
    ''' ノード選択シフトアップ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub VB6TreeView_AfterSelect(ByVal sender As System.Windows.Forms.Control, e As System.Windows.Forms.TreeViewEventArgs) Handles Me.AfterSelect
        Dim c As ControlManager = New ControlManager()
        ' "NodeClick" is forwarded only when ControlManager reports it for the parent container;
        ' Me and the WinForms args are passed on.
        If c.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "NodeClick") Then
            Call c.汎用メソッド呼び出し(Me, "NodeClick", Me, e)
        End If
    End Sub
    Private Sub VB6TreeView_BeforeCollapse(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles Me.BeforeCollapse

    End Sub
    Public Sub VB6TreeView_AfterCollapse(ByVal sender As System.Windows.Forms.Control, e As System.Windows.Forms.TreeViewEventArgs) Handles Me.AfterCollapse
        Dim c As ControlManager = New ControlManager
        ' Same existence check as NodeClick, under the name "Collapse".
        If c.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "Collapse") Then
            Call c.汎用メソッド呼び出し(Me, "Collapse", Me, e)
        End If
    End Sub
    Private Sub VB6TreeView_AfterExpand(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles Me.AfterExpand

        Dim c As ControlManager = New ControlManager

        If c.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "Expand") Then
            ' Unlike the other forwarders, Expand receives an index from
            ' ControlManager.GetControlIndex(Me.Name) instead of the control itself.
            Dim Index As Integer = ControlManager.GetControlIndex(Me.Name)

            Call c.汎用メソッド呼び出し(Me, "Expand", Index, e)
        End If
    End Sub
    ''' <summary>
    ''' ノードのラベル編集が終わった
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub VB6TreeView_AfterLabelEdit(ByVal sender As System.Windows.Forms.Control, e As System.Windows.Forms.NodeLabelEditEventArgs) Handles Me.AfterLabelEdit
        'ラベル編集の流れ
        '１　BeforeLabelEdit
        '２　AfterLabelEdit　しないとエラーになる
        '３　LostFocus（フォーカスが外れたらここでeditLabelが更新される）
        If e.Node IsNot Nothing Then
            ' e.Label is Nothing when the user cancels the edit or leaves it untouched. In that
            ' case the node keeps its text, and the comparison below falls into the no-change
            ' path.
            If e.Label IsNot Nothing Then
                e.Node.Text = e.Label
            End If
            '編集終了時にラベルが変更前と異なっている場合
            If nodeLabel変更前 <> e.Node.Text Then
                Dim c As ControlManager = New ControlManager
                If c.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "AfterLabelEdit") Then
                    Call c.汎用メソッド呼び出し(Me, "AfterLabelEdit", Me, e)
                End If
            Else
                ' ラベルが変更されないままLableEditモードが終わった場合
                RaiseEvent LabelEditNoChangeEnd(Me, e)
            End If
        End If
    End Sub
    'ノードのラベル編集に入る前に現在のテキストをコピーする
    Private nodeLabel変更前 As String
    Public Sub VB6TreeView_BeforeLabelEdit(ByVal sender As System.Windows.Forms.Control, e As System.Windows.Forms.NodeLabelEditEventArgs) Handles Me.BeforeLabelEdit
        ' The old text is saved before forwarding, so a forwarded BeforeLabelEdit that changes the
        ' node text does not alter the baseline.
        nodeLabel変更前 = e.Node.Text
        Dim c As ControlManager = New ControlManager
        If c.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "BeforeLabelEdit") Then
            Call c.汎用メソッド呼び出し(Me, "BeforeLabelEdit", Me, e)
        End If
    End Sub
    ''' <summary>
    ''' ラベル編集終了時にラベル変更が無かった場合の処理用　isCancelフラグ条件追加
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VB6TreeView_LabelEditNoChangeEnd(sender As Object, e As System.Windows.Forms.NodeLabelEditEventArgs) Handles Me.LabelEditNoChangeEnd
        Try
            Dim cm As New ControlManager
            ' Runs on this class's own LabelEditNoChangeEnd and forwards it under the same name;
            ' any exception is rethrown unchanged.
            If cm.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "LabelEditNoChangeEnd") Then
                cm.汎用メソッド呼び出し(Me, "LabelEditNoChangeEnd", Me, e)
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
    Public Sub VB6TreeView_DoubleClick(ByVal sender As System.Windows.Forms.Control, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Dim c As ControlManager = New ControlManager
        ' The WinForms DoubleClick is forwarded under the VB6 name "DblClick".
        If c.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "DblClick") Then
            Call c.汎用メソッド呼び出し(Me, "DblClick", Me, e)
        End If
    End Sub
    ''' <summary>
    ''' ノードで右クリックした場合　選択ノードをノードの最上位(Group:1 Item:100 とか)に設定する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub VB6TreeView_MouseDown(ByVal sender As System.Windows.Forms.Control, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        'VB6:右クリック>　While Button And 3　のみProcess
        '　　　While フラグ　Mean=Btn2 =2  Btn1=1 Btn1&Btn2=3
        'VB.Net:右クリック>　If e.Button = Windows.Forms.MouseButtons.Right Then
        'VB.Net:左クリック>　If e.Button = Windows.Forms.MouseButtons.Left Then
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' On a right-click, the node under the pointer becomes selected before MouseDown is
            ' forwarded. Over empty space, GetNodeAt returns Nothing.
            Me.SelectedNode = Me.GetNodeAt(e.X, e.Y)
        End If
            ' MouseDown is forwarded for every button with no existence check, and the converted
            ' args carry VB6 button numbers.
            Dim cm As New ControlManager
            'PilotForm > GroupTree でマウスダウンを一度も判定しないと
            'MouseUpでエラー発生。原因はdragnode=nothing　解消用メソッドを追加
            Call cm.汎用メソッド呼び出し(Me, "MouseDown", sender, conv_MouseEventArgs(e))
    End Sub
    ''' <summary>
    ''' マウス移動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub VB6TreeView_MouseMove(ByVal sender As System.Windows.Forms.Control, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Try
            Dim cm As New ControlManager
            ' This fires on each pointer move, and any error produces the same fixed message box.
            Call cm.汎用メソッド呼び出し(Me, "MouseMove", sender, conv_MouseEventArgs(e))
        Catch ex As Exception
            MessageBox.Show("FenleTra.Migration.Controls.VB6TreeView.VB6TreeView_MouseMove Error")
        End Try
    End Sub
    ''' <summary>
    ''' マウスボタン押上
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub VB6TreeView_MouseUp(ByVal sender As System.Windows.Forms.Control, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        Dim c As ControlManager = New ControlManager
        ' There is no existence check and no error handling here, so an exception from the call
        ' reaches the caller of the event.
        Call c.汎用メソッド呼び出し(Me, "MouseUp", sender, conv_MouseEventArgs(e))
    End Sub

    ''' <summary>
    ''' ドラッグドロップ対応
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VB6TreeView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles Me.ItemDrag
        Dim c As ControlManager = New ControlManager
        Try
                ' The drag handlers pass an argument array with an explicit list of parameter
                ' types, unlike the mouse handlers, which pass sender and args directly.
                Call c.汎用メソッド呼び出し(Me, "ItemDrag", New Object() {sender, e}, New Type() {GetType(Object), GetType(ItemDragEventArgs)})

        Catch ex As Exception
            ' The error is written to Trace with the method name and then rethrown.
            Trace.WriteLine(String.Format("[{0}]エラー：{1}", System.Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString))
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ドラッグオーバー対応
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VB6TreeView_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragOver
        Dim c As ControlManager = New ControlManager
        Try
            c.汎用メソッド呼び出し(Me, "DragOver", New Object() {sender, e}, New Type() {GetType(Object), GetType(DragEventArgs)})
        Catch ex As Exception
            Trace.WriteLine(String.Format("[{0}]エラー：{1}", System.Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString))
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' ドラッグドロップ対応
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VB6TreeView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim c As ControlManager = New ControlManager

        ' DropHighlight is cleared only after DragDrop is forwarded without error. If the call
        ' throws, the highlight node is kept.
        Try
            '終了処理
            c.汎用メソッド呼び出し(Me, "DragDrop", New Object() {sender, e}, New Type() {GetType(Object), GetType(DragEventArgs)})

            '後工程でハイライト復元し、DragOverやDragDropが実施される場合があるため
            'クリアする
            DropHighlight = Nothing

        Catch ex As Exception
            Trace.WriteLine(String.Format("[{0}]エラー：{1}", System.Reflection.MethodBase.GetCurrentMethod().Name, ex.ToString))
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' 親ノードの配下に子孫ノードが存在するか確認する
    ''' </summary>
    ''' <param name="parentNode">親ノード
    ''' </param>
    ''' <param name="childNode">子ノード
    ''' </param>
    ''' <returns>TRUE　子孫ノード、FALSE　子孫ではない</returns>
    ''' <remarks></remarks>
    Private Shared Function IsChildNode(ByVal parentNode As TreeNode, ByVal childNode As TreeNode) As Boolean
        '再帰処理で全ノードを判定する
        If childNode.Parent Is parentNode Then
            ' Walks up the ancestors of childNode one Parent at a time. For A > B > C,
            ' IsChildNode(A, C) checks B, then A, and returns True. A root node, or the same node
            ' passed twice, gives False.
            Return True
        ElseIf childNode.Parent IsNot Nothing Then
            '親ノードが存在する場合、親ノードの判定をさせる
            Return IsChildNode(parentNode, childNode.Parent)
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' マウスイベント引数を変換する（設計）
    ''' </summary>
    ''' <param name="e"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function conv_MouseEventArgs(e As MouseEventArgs) As MouseEventArgs
        'Verのｅは1確定
        Dim ee As Integer

        ' Left (1048576) becomes 1 and Right (2097152) becomes 2. Any other value, such as Middle,
        ' is cast through unchanged. A receiver therefore sees VB6 numbers stored in MouseButtons,
        ' and comparing them with MouseButtons.Left does not match. Clicks, X, Y and Delta are
        ' copied as they are.
        Select Case e.Button
            Case MouseButtons.Left
                ee = 1
            Case MouseButtons.Right
                ee = 2
            Case Else
                ee = e.Button
        End Select
        Return New MouseEventArgs(CType(ee, Windows.Forms.MouseButtons), e.Clicks, e.X, e.Y, e.Delta)
    End Function
    ''' <summary>
    ''' ドラッグエンター対応
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VB6TreeView_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        Dim c As ControlManager = New ControlManager
        Try
            c.汎用メソッド呼び出し(Me, "DragEnter", New Object() {sender, e}, New Type() {GetType(Object), GetType(DragEventArgs)})
        Catch ex As Exception
            ' Unlike DragOver and DragDrop, a DragEnter error is only traced and is not rethrown.
            Trace.Write("[VB6TreeView_DragEnter]エラー：" & ex.ToString)
        End Try
    End Sub

    Private Sub VB6TreeView_DragLeave(sender As Object, e As EventArgs) Handles Me.DragLeave
        Dim c As ControlManager = New ControlManager
        ' DragLeave passes sender and e directly, and its errors are traced without being
        ' rethrown.
        Try
            '終了処理
            c.汎用メソッド呼び出し(Me, "DragLeave", sender, e)
        Catch ex As Exception
            Trace.Write("[VB6TreeView_DragLeave]エラー：" & ex.ToString)
        End Try
    End Sub

    Private Sub VB6TreeView_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel

    End Sub


    ''' <summary>
    ''' マウスカーソルが入った時にフォーカスをセットする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VB6TreeView_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' Focus moves to the tree as soon as the pointer enters it, without a click.
        Me.Select()
    End Sub

End Class
