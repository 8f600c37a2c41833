' A Windows form that shows a tree of hierarchy nodes beside a list view of entries for the
' selected node, and passes renames, expansions, selections and moves to the T000 routines. The
' selected tree node drives the list: AfterSelect clears ListView(0) and refills it through
' T000Lst. Drags start in ItemDrag, which records the mouse button. DragOver selects the node
' under the cursor, and DragDrop either cuts and pastes at once (left drag) or hands the payload
' to frm and shows frm.p03 (right drag). The splitter position and list column layout are saved to
' My.Settings on close and restored on load, under an XML branch named from intTool and intData.
' Label edits are allowed through only in modes 0 and 1.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Friend Class T200F
    Inherits System.Windows.Forms.Form

    Public intCancel As Short       '   カンセル
    ''' <summary>
    ''' Set to True after each T200Set call. Under Option Strict Off this stores -1 in the Short;
    ''' Load clears it to False.
    ''' </summary>
    Public intChange As Short       '   変更
    ''' <summary>
    ''' The handlers branch on 0 and 1 (editable) and on 10 and 11 (edits cancelled). Any other
    ''' value makes most handlers do nothing.
    ''' </summary>
    Public intMode As Short         '   動作モード
    ''' <summary>
    ''' Together with intData, this value forms the element names SplitContainer-tool-data and
    ''' ListView-tool-data in settings, so both must be set before Load runs. Otherwise the layout
    ''' is read from, and saved to, a different branch.
    ''' </summary>
    Public intTool As Short         '   ツール区分
    Public intData As Short         '   外部データ
    Public lngUID As Integer        '   ユーザーＩＤ
    Public lngKaiID As Integer      '   階層表示中ID
    Public lngMeiID As Integer      '   選択中の明細ID
    Public lngCou As Integer        '   カウント
    Public strFileName As String    '   ファイル名(フルパス)
    ''' <summary>
    ''' Receives the drag state (actFrm, drgMode, drgText, drgNodeF, drgNodeT) for a right drag, and
    ''' supplies p03, which is shown at the cursor.
    ''' </summary>
    Public frm As T000F

    ''' <summary>
    ''' Written by both ItemDrag handlers and read in TreeView_DragDrop to choose between the
    ''' immediate move and the right-drag path. It keeps its last value until the next drag starts.
    ''' </summary>
    Dim drgButton As System.Windows.Forms.MouseButtons       '   ドラッグ中かどうかを示す値

    'ツールバー＆メニュー
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        ' Buttons 2 to 5 map to T200Set modes 0 to 3; for example, index 4 calls T200Set(Me, 2).
        ' Other indexes do nothing and leave intChange unchanged.
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)

        Select Case Index
            Case 2 To 5
                Call T200Set(Me, Index - 2)
                intChange = True
        End Select

    End Sub

    Private Sub T200F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' A missing or malformed splitter entry is only logged, so the form still opens with its
        ' designer splitter position.
        Try
            ' 直前に実行されていた時のSplitContainerの状態があれば設定を復元する
            Dim xmlRoot As Xml.XmlDocument
            ' The expected shape is T200F / SplitContainer-tool-data / SplitContainer /
            ' SplitContainer2, with the distance as inner text.
            xmlRoot = My.Settings.T200F_SplitContainer2_SplitterDistance
            If Not IsNothing(xmlRoot) Then
                For Each xmlGeneration1 As Xml.XmlNode In xmlRoot.ChildNodes
                    If xmlGeneration1.Name = "T200F" Then
                        For Each xmlGeneration2 As Xml.XmlNode In xmlGeneration1.ChildNodes
                            ' Each Exit For stops at the first matching element on each level, so
                            ' a later duplicate branch is never read.
                            If xmlGeneration2.Name = "SplitContainer-" & intTool.ToString & "-" & intData.ToString Then
                                For Each xmlGeneration3 As Xml.XmlNode In xmlGeneration2.ChildNodes
                                    If xmlGeneration3.Name = "SplitContainer" Then
                                        For Each xmlGeneration4 As Xml.XmlNode In xmlGeneration3.ChildNodes
                                            Select Case xmlGeneration4.Name
                                                Case "SplitContainer2"
                                                    SplitContainer2.SplitterDistance = CInt(xmlGeneration4.InnerText)
                                            End Select
                                        Next
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            ' Log receives level 1 and the exception message as an error entry; the column restore
            ' below still runs.
            Call Log(1, ex.Message, EventLogEntryType.Error)
        End Try

        '   直前に実行されていた時点の列幅状態があれば復元する
        Dim xmlDoc As Xml.XmlDocument
        ' Unlike the splitter restore, this block has no Try, so a stored column number beyond the
        ' current column count, or non-numeric text, raises out of Load.
        xmlDoc = My.Settings.T200F_ListView_Columns
        If Not IsNothing(xmlDoc) Then
            For Each xmlGeneration1 As Xml.XmlNode In xmlDoc.ChildNodes
                If xmlGeneration1.Name = "T200F" Then
                    For Each xmlGeneration2 As Xml.XmlNode In xmlGeneration1.ChildNodes
                        If xmlGeneration2.Name = "ListView-" & intTool.ToString & "-" & intData.ToString Then
                            For Each xmlGeneration3 As Xml.XmlNode In xmlGeneration2.ChildNodes
                                If xmlGeneration3.Name = "ListView" Then
                                    For Each xmlGeneration4 As Xml.XmlNode In xmlGeneration3.ChildNodes
                                        Dim intNum As Integer       '   列番号
                                        ' The first letter picks the kind of entry: W for WidthN
                                        ' and D for DisplayIndexN. Names starting with any other
                                        ' letter are skipped.
                                        Select Case xmlGeneration4.Name.Substring(0, 1)
                                            Case "W"        '   幅
                                                ' Substring(5) drops the five letters of "Width", so
                                                ' "Width3" gives column 3.
                                                intNum = CInt(xmlGeneration4.Name.Substring(5))
                                                ListView(0).Columns(intNum).Width = CInt(xmlGeneration4.InnerText)
                                            Case "D"        '   表示順
                                                ' Substring(12) drops the twelve letters of
                                                ' "DisplayIndex", so "DisplayIndex3" gives column 3.
                                                intNum = CInt(xmlGeneration4.Name.Substring(12))
                                                ListView(0).Columns(intNum).DisplayIndex = CInt(xmlGeneration4.InnerText)
                                        End Select
                                    Next
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
        End If

        ' These run after the layout restore. The -1 ID values mean nothing is shown or selected
        ' yet, and intChange starts False so only later T200Set calls mark a change.
        intCancel = True
        intChange = False
        lngKaiID = -1
        lngMeiID = -1

    End Sub

    ''' <summary>
    ''' The form writes the splitter and column layout back into the same XML shape that Load reads,
    ''' then persists all settings once at the end.
    ''' </summary>
    Private Sub T200F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim flgSet As Boolean         '   中に書き込み済みかどうかを保持する値

        '   SplitContainer2.SplitterDistanceを保存する
        Dim xmlRoot As Xml.XmlDocument
        Dim xmlRoot2 As Xml.XmlDocument
        ' If no document exists yet, a new one with a declaration and a T200F root is built and
        ' assigned to the setting. If one exists, it is edited in place and not reassigned.
        xmlRoot2 = My.Settings.T200F_SplitContainer2_SplitterDistance
        If IsNothing(xmlRoot2) Then
            xmlRoot = New Xml.XmlDocument
            Dim xmlDec As Xml.XmlDeclaration = xmlRoot.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlRoot.AppendChild(xmlDec)
            Dim xmlGeneration1 As Xml.XmlElement = xmlRoot.CreateElement("T200F")
            xmlRoot.AppendChild(xmlGeneration1)
            Dim xmlGeneration2 As Xml.XmlNode   '   tool-data
            xmlGeneration2 = xmlRoot.CreateElement("SplitContainer-" & intTool.ToString & "-" & intData.ToString)
            xmlGeneration1.AppendChild(xmlGeneration2)
            Dim xmlGeneration3 As Xml.XmlNode
            xmlGeneration3 = xmlRoot.CreateElement("SplitContainer")
            xmlGeneration2.AppendChild(xmlGeneration3)
            Dim xmlGeneration4 As Xml.XmlNode
            xmlGeneration4 = xmlRoot.CreateElement("SplitContainer2")
            xmlGeneration3.AppendChild(xmlGeneration4)
            xmlGeneration4.InnerText = Me.SplitContainer2.SplitterDistance.ToString
            My.Settings.T200F_SplitContainer2_SplitterDistance = xmlRoot
        Else
            ' The search mirrors Load. flgSet turns True only when the inner SplitContainer
            ' element is found, so a matching branch without it still leads to the append below.
            For Each xmlGeneration1 As Xml.XmlNode In xmlRoot2.ChildNodes
                If xmlGeneration1.Name = "T200F" Then
                    For Each xmlGeneration2 As Xml.XmlNode In xmlGeneration1.ChildNodes
                        If xmlGeneration2.Name = "SplitContainer-" & intTool.ToString & "-" & intData.ToString Then
                            For Each xmlGeneration3 As Xml.XmlNode In xmlGeneration2.ChildNodes
                                If xmlGeneration3.Name = "SplitContainer" Then
                                    For Each xmlGeneration4 As Xml.XmlNode In xmlGeneration3.ChildNodes
                                        Select Case xmlGeneration4.Name
                                            Case "SplitContainer2"
                                                xmlGeneration4.InnerText = Me.SplitContainer2.SplitterDistance.ToString
                                        End Select
                                    Next
                                    flgSet = True
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            ' The append goes under DocumentElement, the T200F root. Each tool/data pair therefore
            ' gets its own sibling branch in one document.
            If flgSet = False Then  '   該当するものがなかった場合追加する
                Dim xmlNod As Xml.XmlNode
                Dim xmlEle4 As Xml.XmlElement
                Dim xmlEle3 As Xml.XmlElement
                Dim xmlEle2 As Xml.XmlElement
                xmlNod = xmlRoot2.DocumentElement
                xmlEle2 = xmlRoot2.CreateElement("SplitContainer-" & intTool.ToString & "-" & intData.ToString)
                xmlNod.AppendChild(xmlEle2)
                xmlEle3 = xmlRoot2.CreateElement("SplitContainer")
                xmlEle2.AppendChild(xmlEle3)
                xmlEle4 = xmlRoot2.CreateElement("SplitContainer2")
                xmlEle3.AppendChild(xmlEle4)
                xmlEle4.InnerText = Me.SplitContainer2.SplitterDistance.ToString
            End If
        End If
        ' flgSet is reused for the column section, so it must be cleared here. Otherwise a found
        ' splitter branch would suppress appending a missing ListView branch.
        flgSet = False

        '   ListViewの列幅を保存する
        Dim xmlDoc As Xml.XmlDocument
        ' The column entries are written by Index and not by display order, so WidthN and
        ' DisplayIndexN always refer to column N of ListView(0).
        xmlDoc = My.Settings.T200F_ListView_Columns
        If IsNothing(xmlDoc) Then
            Dim xmlRt As Xml.XmlDocument = New Xml.XmlDocument
            Dim xmlDec As Xml.XmlDeclaration = xmlRt.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlRt.AppendChild(xmlDec)
            Dim xmlGeneration1 As Xml.XmlElement = xmlRt.CreateElement("T200F")
            xmlRt.AppendChild(xmlGeneration1)
            Dim xmlGeneration2 As Xml.XmlElement
            xmlGeneration2 = xmlRt.CreateElement("ListView-" & intTool.ToString & "-" & intData.ToString)
            xmlGeneration1.AppendChild(xmlGeneration2)

            Dim xmlGeneration3 As Xml.XmlElement
            xmlGeneration3 = xmlRt.CreateElement("ListView")
            xmlGeneration2.AppendChild(xmlGeneration3)

            ' Each column adds two elements. For example, a column with Index 2 writes Width2 and
            ' DisplayIndex2.
            For Each lvwCol As System.Windows.Forms.ColumnHeader In ListView(0).Columns
                Dim xmlGeneration4 As Xml.XmlElement
                xmlGeneration4 = xmlRt.CreateElement("Width" & lvwCol.Index)
                xmlGeneration3.AppendChild(xmlGeneration4)
                xmlGeneration4.InnerText = lvwCol.Width.ToString
                xmlGeneration4 = xmlRt.CreateElement("DisplayIndex" & lvwCol.Index)
                xmlGeneration3.AppendChild(xmlGeneration4)
                xmlGeneration4.InnerText = lvwCol.DisplayIndex.ToString
            Next

            My.Settings.T200F_ListView_Columns = xmlRt
        Else
            ' This branch updates only the entries already stored. A column added since the last
            ' save gets no entry here, because only the not-found case writes every column.
            For Each xmlGeneration1 As Xml.XmlNode In xmlDoc.ChildNodes
                If xmlGeneration1.Name = "T200F" Then
                    For Each xmlGeneration2 As Xml.XmlNode In xmlGeneration1.ChildNodes
                        If xmlGeneration2.Name = "ListView-" & intTool.ToString & "-" & intData.ToString Then
                            For Each xmlGeneration3 As Xml.XmlNode In xmlGeneration2.ChildNodes
                                If xmlGeneration3.Name = "ListView" Then
                                    For Each xmlGeneration4 As Xml.XmlNode In xmlGeneration3.ChildNodes
                                        Dim intNum As Integer       '   列番号
                                        Select Case xmlGeneration4.Name.Substring(0, 1)
                                            Case "W"        '   幅
                                                ' The same offsets as in Load recover the column
                                                ' number from the element name, so the naming in the
                                                ' write branches must stay "Width" and
                                                ' "DisplayIndex".
                                                intNum = CInt(xmlGeneration4.Name.Substring(5))
                                                xmlGeneration4.InnerText = ListView(0).Columns(intNum).Width.ToString
                                            Case "D"        '   表示順
                                                intNum = CInt(xmlGeneration4.Name.Substring(12))
                                                xmlGeneration4.InnerText = ListView(0).Columns(intNum).DisplayIndex.ToString
                                        End Select
                                    Next
                                    flgSet = True
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next
            If flgSet = False Then  '   該当するものがなかった場合追加する
                Dim xmlNod As Xml.XmlNode
                Dim xmlEle2 As Xml.XmlElement
                Dim xmlEle3 As Xml.XmlElement
                Dim xmlEle4 As Xml.XmlElement
                xmlNod = xmlDoc.DocumentElement
                xmlEle2 = xmlDoc.CreateElement("ListView-" & intTool.ToString & "-" & intData.ToString)
                xmlNod.AppendChild(xmlEle2)
                xmlEle3 = xmlDoc.CreateElement("ListView")
                xmlEle2.AppendChild(xmlEle3)
                For Each lvwCol As System.Windows.Forms.ColumnHeader In ListView(0).Columns
                    xmlEle4 = xmlDoc.CreateElement("Width" & lvwCol.Index)
                    xmlEle3.AppendChild(xmlEle4)
                    xmlEle4.InnerText = lvwCol.Width.ToString
                    xmlEle4 = xmlDoc.CreateElement("DisplayIndex" & lvwCol.Index)
                    xmlEle3.AppendChild(xmlEle4)
                    xmlEle4.InnerText = lvwCol.DisplayIndex.ToString
                Next
            End If
        End If
        ' A single Save covers both settings changed above.
        My.Settings.Save()      '   保存する
    End Sub

    ''' <summary>
    ''' eventArgs.Label is Nothing when the user ends the edit without changing the text; strTitle
    ''' is passed on as it is.
    ''' </summary>
    Private Sub ListView_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles ListView.AfterLabelEdit
        Dim strTitle As String
        strTitle = eventArgs.Label

        Select Case intMode
            Case 0, 1
                ' T000MeiNamCha gets the focused item's Name and the new text, and its Boolean
                ' result becomes CancelEdit. True keeps the old label.
                Dim Cancel As Boolean = T000MeiNamCha(Me, eventSender.FocusedItem.Name, strTitle)
                eventArgs.CancelEdit = Cancel
            ' In modes 10 and 11 every rename is rejected, so the list shows items without letting
            ' them change.
            Case 10, 11
                eventArgs.CancelEdit = True

        End Select
    End Sub

    Private Sub ListView_BeforeLabelEdit(ByVal eventsender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles ListView.BeforeLabelEdit
        ' The focused item's name is read only when intData is 1 and N100F is in mode 2; its second
        ' character must then be a digit.
        If intData = 1 AndAlso N100F.intMode = 2 AndAlso CInt(Mid(eventsender.FocusedItem.Name, 2, 1)) = 0 Then      '   項目かつ移動の場合かつフォルダの場合
            Beep()
            eventArgs.CancelEdit = True
        End If
    End Sub

    ''' <summary>
    ''' The header index is forwarded with the sender so ListView_Column_Click can sort that list.
    ''' </summary>
    Private Sub ListView_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListView.ColumnClick
        Dim objCol As System.Windows.Forms.ColumnHeader     '   列ヘッダオブジェクト

        '   クリックした列を取得する
        objCol = eventSender.Columns(eventArgs.Column)
        '   並べ替え処理
        Call ListView_Column_Click(eventSender, objCol.Index)

    End Sub

    Private Sub ListView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListView.DoubleClick
        Dim Index As Short = ListView.GetIndex(eventSender)

        Dim objItm As System.Windows.Forms.ListViewItem      '   リストアイテムオブジェクト
        ' SelectedItems(0) is taken without checking the count first.
        objItm = ListView(Index).SelectedItems(0)
        If Not objItm Is Nothing Then    '   1件以上選択中
            Select Case intMode
                Case 0, 1
                    Call T200Set(Me, intMode)
                ' Modes 10 and 11 are mapped down to 0 and 1 before T200Set, so mode 11 calls
                ' T200Set(Me, 1).
                Case 10, 11
                    Call T200Set(Me, intMode - 10)
            End Select
            ' This is reached in any mode once an item exists, even if intMode matched neither
            ' case.
            intChange = True
        End If
    End Sub

    Private Sub ListView_DragLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView.DragLeave

    End Sub

    Private Sub ListView_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragEnter

    End Sub

    Private Sub ListView_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragOver
        ' These match the two payloads ListView_ItemDrag creates: a single ListViewItem, or a
        ' String array for several items.
        If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        ElseIf e.Data.GetDataPresent("System.String[]") Then
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        Else
            e.Effect = System.Windows.Forms.DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' These focus handlers are bound only to the first list and tree controls. SplitContainer2.Tag
    ''' records which pane last gained focus: 2 for the list, 1 for the tree.
    ''' </summary>
    Private Sub ListView_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ListView_0.GotFocus
        Call Got_Focus(sender)
        SplitContainer2.Tag = 2

    End Sub

    Private Sub ListView_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ListView_0.LostFocus
        Call Lost_Focus(sender)

    End Sub

    Private Sub ListView_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView.ItemSelectionChanged
        ' Selection changes that happen while another form is active are ignored.
        If ActiveForm Is Me Then
            Select Case intMode
                Case 0, 1
                    If Not TreeView(0).SelectedNode Is Nothing Then
                        ' This runs for both selecting and deselecting an item, since e.IsSelected
                        ' is not checked. It needs a selected tree node, whose Name is passed with
                        ' the item's Name.
                        Call T000LstGak(Me, TreeView(0).SelectedNode.Name, e.Item.Name)
                    End If
                Case 10
                Case 11
            End Select
        End If
    End Sub

    ''' <summary>
    ''' drgButton must be saved before DoDragDrop, because DoDragDrop blocks until the drop ends and
    ''' TreeView_DragDrop reads the button during that call.
    ''' </summary>
    Private Sub ListView_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView.ItemDrag
        drgButton = e.Button          '   ドラッグボタンを保存する

        Dim lsv As System.Windows.Forms.ListView = sender
        Dim lngCount As Int16                           '   ループカウント
        Dim strTxt() As String                          '   ドラッグ対象文字列
        Dim objIte As Object                            '   リストアイテムオブジェクト
        ' With two or more selected items, only their Name strings are dragged, in SelectedItems
        ' order. For example, three items fill strTxt(0) to strTxt(2).
        If lsv.SelectedItems.Count > 1 Then             '   複数件選択されている場合
            ReDim strTxt(lsv.SelectedItems.Count - 1)
            For Each objIte In lsv.SelectedItems
                strTxt(lngCount) = objIte.Name
                lngCount = lngCount + 1
            Next
            lsv.DoDragDrop(strTxt, System.Windows.Forms.DragDropEffects.Move)
        Else
            ' With one or no other selection, the dragged ListViewItem object itself is the
            ' payload.
            lsv.DoDragDrop(e.Item, System.Windows.Forms.DragDropEffects.Move)
        End If

    End Sub

    Private Sub ListView_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListView.MouseUp
        ' Integer division maps MouseButtons to small numbers: Left (&H100000) gives 1, Right
        ' (&H200000) gives 2, Middle gives 4.
        Dim intMouse As Short = eventArgs.Button \ &H100000                                 '   押されたマウスボタン
        Dim Index As Short
        ' ModifierKeys divided by &H10000 gives Shift 1, Control 2, Alt 4, so Ctrl+Shift gives 3.
        Dim intModifierKeys As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000   '   CtrlShift同時押し
        Index = ListView.GetIndex(eventSender)
        Select Case intMouse
            Case 1
            Case 2
                Select Case intMode
                    Case 0, 1
                        frm.actFrm = Me
                    ' In the list, a right-button release sets frm.actFrm in all four modes; the
                    ' tree does this only in modes 0 and 1.
                    Case 10, 11
                        frm.actFrm = Me
                End Select
        End Select
    End Sub

    Private Sub TreeView_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeView.AfterLabelEdit
        Dim strTitle As String                      '   ラベルテキスト
        strTitle = eventArgs.Label
        Select Case intMode
            Case 0, 1
                ' The Boolean from T000KaiNamCha, given the node Name and new text, decides
                ' whether the rename is rejected.
                eventArgs.CancelEdit = T000KaiNamCha(Me, eventArgs.Node.Name, strTitle)
            Case 10, 11
                eventArgs.CancelEdit = True
        End Select

    End Sub

    Private Sub TreeView_BeforeLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeView.BeforeLabelEdit
        ' And, not AndAlso, evaluates all three tests every time. Mid and CInt therefore run on
        ' every node name, which must have a numeric second character even when intData is not 1.
        If intData = 1 And N100F.intMode = 2 And CInt(Mid(eventArgs.Node.Name, 2, 1)) = 0 Then    ' 10）の場合で、かつ移動選択の場合でかつ「移動先」がフォルダの時
            Beep()
            eventArgs.CancelEdit = True
        End If
    End Sub

    Private Sub TreeView_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterCollapse
        Dim objNod As System.Windows.Forms.TreeNode         '   ノードオブジェクト

        objNod = eventArgs.Node
        ' The third argument tells T000TreGak the event: 0 here for collapse, 1 for expand, 2 for
        ' select.
        Call T000TreGak(Me, objNod.Name, 0)

    End Sub

    ''' <summary>
    ''' The drop target is the node under the cursor. TreeView_DragOver has already made it the
    ''' selected node, which reloaded the list through TreeView_AfterSelect.
    ''' </summary>
    Private Sub TreeView_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView.DragDrop
        Dim objNde As System.Windows.Forms.TreeNode             '   ターゲットアイテムオブジェクト
        Dim tre As System.Windows.Forms.TreeView = sender

        ' e.X and e.Y are screen coordinates, so they are converted to tree-client coordinates
        ' before the hit test. A drop on empty space finds Nothing and is ignored.
        objNde = tre.GetNodeAt(tre.PointToClient(New Point(e.X, e.Y)))  '   ドロップ位置のTreeNodeオブジェクト取得

        If Not objNde Is Nothing Then
            If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then   '   リストアイテムをドロップされた場合
                Dim objTxt As System.Windows.Forms.ListViewItem     '   リストアイテムオブジェクト
                objTxt = e.Data.GetData(GetType(System.Windows.Forms.ListViewItem))    '   ドラッグ元オブジェクト
                Dim strTxt(0) As String                             '   ドラッグ元文字列
                strTxt(0) = objTxt.Name                             '   ドラッグ元文字列取得
                ' A right drag performs no move here. It copies the item names into frm with
                ' drgMode 2 and shows frm.p03 at the cursor, leaving the action to whatever p03
                ' runs.
                If drgButton = System.Windows.Forms.MouseButtons.Right Then      '   右ドラッグ時
                    frm.actFrm = Me
                    frm.drgMode = 2           '   「明細を移動」
                    ReDim frm.drgText(0)
                    frm.drgText(0) = strTxt(0)
                    frm.p03.Show(sender, sender.PointToClient(System.Windows.Forms.Cursor.Position))
                Else
                    ' The paste is attempted only if the cut returned True. A single item is
                    ' passed as a one-element name array, the same shape as a multi-item drag.
                    If T000MeiCut(Me, strTxt) Then
                        If T000MeiPst(Me) Then
                            ''   成功時
                        End If
                    End If
                End If
            ElseIf e.Data.GetDataPresent("System.String[]") Then    '   リストアイテムから複数ドロップされた場合
                Dim strTxt() As String                              '   ドラッグ元文字列
                strTxt = e.Data.GetData("System.String[]")          '   ドラッグ元文字列取得
                If drgButton = System.Windows.Forms.MouseButtons.Right Then      '   右ドラッグ時
                    frm.actFrm = Me
                    frm.drgMode = 2           '   「明細を移動」
                    ' ReDim sizes frm.drgText to the dragged count before copying, replacing any
                    ' earlier drag text.
                    ReDim frm.drgText(strTxt.Length - 1)
                    For lngIdx As Integer = 0 To strTxt.Length - 1
                        frm.drgText(lngIdx) = strTxt(lngIdx)
                    Next
                    frm.p03.Show(sender, sender.PointToClient(System.Windows.Forms.Cursor.Position))
                Else
                    If T000MeiCut(Me, strTxt) Then
                        If T000MeiPst(Me) Then
                            ''   成功時
                        End If
                    End If
                End If
            ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.TreeNode)) Then    '   カットしたノードをドロップされた場合
                Dim objNodF As System.Windows.Forms.TreeNode        '   移動元ノードオブジェクト
                objNodF = e.Data.GetData(GetType(System.Windows.Forms.TreeNode))
                ' A right-dragged node stores both the source node and the target node in frm with
                ' drgMode 1.
                If drgButton = System.Windows.Forms.MouseButtons.Right Then      '   右ドラッグ時
                    frm.actFrm = Me
                    frm.drgMode = 1           '   「階層を移動」
                    frm.drgNodeF = objNodF
                    frm.drgNodeT = objNde
                    frm.p03.Show(sender, sender.PointToClient(System.Windows.Forms.Cursor.Position))
                Else
                    ' Mid from position 3 takes the rest of the name. A target whose remaining
                    ' text converts to 1 ends the drop silently.
                    If CInt(Mid(objNde.Name, 3)) = 1 Then      '   移動先がフォルダの時
                        Exit Sub
                    End If
                    ' A True result from T000TreSub, checked against the target name and the
                    ' dragged node's children, stops the move with a beep and a message.
                    If Not T000TreSub(objNde.Name, objNde.Name, objNodF.Nodes, Nothing) Then    '   自分とその配下以外の時
                        If T000KaiCut(Me, objNodF) Then
                            If T000KaiPst(Me) Then
                                ''   成功時
                            End If
                        Else
                            ''   失敗時
                        End If
                    Else
                        Beep()
                        MessageBox.Show("ここへは移動できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub TreeView_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView.DragEnter

    End Sub

    Private Sub TreeView_DragLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeView.DragLeave

    End Sub

    ''' <summary>
    ''' The Move effect is offered for exactly the three payload kinds that TreeView_DragDrop
    ''' handles.
    ''' </summary>
    Private Sub TreeView_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView.DragOver
        If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then   '   リストアイテムをドロップされた場合
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        ElseIf e.Data.GetDataPresent("System.String[]") Then    '   リストアイテムから複数ドロップされた場合
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.TreeNode)) Then    '   カットしたノードをドロップされた場合
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        Else
            e.Effect = System.Windows.Forms.DragDropEffects.None
        End If

        If e.Effect <> System.Windows.Forms.DragDropEffects.None Then           '   ドロップ出来る形式の場合
            '   ドロップ位置にカーソルがある階層がある場合は選択状態にする
            Dim tre As System.Windows.Forms.TreeView = sender
            Dim objNde As System.Windows.Forms.TreeNode     '   TreeNodeオブジェクト
            ' The hit test uses the converted cursor position, as in DragDrop.
            objNde = tre.GetNodeAt(tre.PointToClient(New Point(e.X, e.Y)))
            If Not objNde Is Nothing Then
                If Not objNde.IsSelected Then
                    ' Selecting while hovering raises AfterSelect, so the list is cleared and
                    ' reloaded for each new node the drag passes over.
                    tre.SelectedNode = objNde
                End If
            Else                                           '   ドロップ位置にカーソルがないすべてのドロップを無効化
                ' Over empty tree space the effect is reset, so a drop can only land on a node.
                e.Effect = System.Windows.Forms.DragDropEffects.None
            End If
        End If

    End Sub

    ''' <summary>
    ''' The TreeNode object itself is the payload, which the third branch of TreeView_DragDrop
    ''' expects.
    ''' </summary>
    Private Sub TreeView_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles TreeView.ItemDrag
        drgButton = e.Button          '   ドラッグボタンを保存する

        Dim tre As System.Windows.Forms.TreeView = sender
        tre.DoDragDrop(e.Item, System.Windows.Forms.DragDropEffects.Move)

    End Sub

    Private Sub TreeView_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterExpand
        Dim objNod As System.Windows.Forms.TreeNode                 '   ノードオブジェクト
        Dim intNod As Short                                         '   ノードインデックス

        objNod = eventArgs.Node
        intNod = TreeView.GetIndex(eventSender)                     '   ノードインデックス取得

        Select Case intMode
            Case 0, 1
                ' The expansion is reported only in modes 0 and 1, but T000Tre below runs in every
                ' mode for the expanded node.
                Call T000TreGak(Me, objNod.Name, 1)
            Case 10
            Case 11
        End Select

        Call T000Tre(Me, 0, objNod.Name)

    End Sub

    Private Sub TreeView_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TreeView_0.GotFocus
        Call Got_Focus(sender)
        SplitContainer2.Tag = 1

    End Sub

    Private Sub TreeView_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TreeView_0.LostFocus
        Call Lost_Focus(sender)

    End Sub

    Private Sub TreeView_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TreeView.MouseUp
        Dim intMouse As Short = eventArgs.Button \ &H100000                                 '   押されたマウスボタン
        Dim Index As Short
        Dim intModifierKeys As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000   '   CtrlShift同時押し
        Index = TreeView.GetIndex(eventSender)
        Select Case intMouse
            Case 1
            Case 2
                ' Right-button release on the tree records this form in frm.actFrm only in the
                ' editable modes.
                Select Case intMode
                    Case 0, 1
                        frm.actFrm = Me
                    Case 10
                    Case 11
                End Select
        End Select
    End Sub

    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Dim objNod As System.Windows.Forms.TreeNode                 '   ノードオブジェクト
        Dim intNod As Short                                         '   ノードインデックス

        objNod = e.Node
        intNod = TreeView.GetIndex(sender)                          '   ノードインデックス取得

        ' T000TreGak gets code 2 for any mode before the list is rebuilt. A selection change made
        ' in code, as in DragOver, also lands here.
        Call T000TreGak(Me, objNod.Name, 2)

        ' The list is emptied first, so T000Lst fills it only with entries for the new node.
        ListView(0).Items.Clear()       '   リストを空にする

        Call T000Lst(Me, 0, objNod.Name)

    End Sub

    Private Sub VSIT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSIT.SelectedIndexChanged
        Select Case sender.SelectedIndex
            Case 0
                ' Index 0 moves ListView(0) back into Panel2, then rebuilds the tree and list for
                ' the current node. This needs TreeView(0) to have a selected node.
                ListView(0).Parent = SplitContainer2.Panel2
                Call T000Tre(Me, 0, TreeView(0).SelectedNode.Name)
                ListView(0).Items.Clear()       '   リストを空にする
                Call T000Lst(Me, 0, TreeView(0).SelectedNode.Name)
            Case 1
                ' Index 1 creates a new G000F, passes it with this form to G000Sho, then drops the
                ' local reference.
                Dim SubFrm As New G000F
                Call G000Sho(SubFrm, Me)
                SubFrm = Nothing
        End Select
    End Sub

End Class
