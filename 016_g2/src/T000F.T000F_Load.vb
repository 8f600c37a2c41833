' Restores and saves this form's layout and handles its list and tree events. On load it reads
' window placement, two combo box choices, a splitter position, and list column widths and order
' from application settings. On close it writes them all back and saves. The splitter and column
' layouts are kept in two XML documents in settings. Each document has a T000F root with one
' section per intTool/intData pair, so the form keeps a separate layout for every pair. intMode
' decides how double-click, label edit and closing behave, and intCancel and intChange carry the
' outcome of a double-click selection from the list into FormClosed.
Imports VB = Microsoft.VisualBasic
Imports System.Xml
Partial Friend Class T000F
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Size and location are restored only when the saved state is Normal, and the saved
    ''' WindowState is applied last in every case.
    ''' </summary>
    Private Sub T000F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If My.Settings.T000F_WindowState = FormWindowState.Normal Then
            ' An empty Point means no location has been saved yet, so only the size is applied and
            ' the form keeps its default position.
            If My.Settings.T000F_Location = New Point Then
                Me.Size = My.Settings.T000F_Size
            Else
                ' The saved location is used only when ModuB.Screen_Check accepts its X and Y;
                ' otherwise just the size is restored.
                If ModuB.Screen_Check(My.Settings.T000F_Location.X, My.Settings.T000F_Location.Y) Then
                    Me.Location = My.Settings.T000F_Location
                    Me.Size = My.Settings.T000F_Size
                Else
                    Me.Size = My.Settings.T000F_Size
                End If
            End If
        End If
        Me.WindowState = My.Settings.T000F_WindowState

        ' The saved indexes must be valid for the items the combo boxes hold at this point, or the
        ' assignment throws.
        Me.ComboBox1.SelectedIndex = My.Settings.T000F_ComboBox1
        Me.ComboBox2.SelectedIndex = My.Settings.T000F_ComboBox2

        Dim xmlDocument1 As XmlDocument
        Dim xmlNode1 As XmlNode
        Dim xmlNode2 As XmlNode
        Dim xmlNode3 As XmlNode
        Dim xmlNode4 As XmlNode
        Dim xmlNode5 As XmlNode
        Dim xmlNode6 As XmlNode
        Dim xmlNode7 As XmlNode
        Dim num As Integer

        Try
            ' Walks the stored document: the T000F root, then this pair's section, then its
            ' SplitContainer element. Any SplitContainer2 child found there is applied as the
            ' splitter distance. For intTool 2 and intData 1 the section is named
            ' SplitContainer-2-1. Each Exit For stops at the first matching element on its level.
            xmlDocument1 = My.Settings.T000F_SplitContainer2_SplitterDistance
            If Not IsNothing(xmlDocument1) Then
                For Each xmlNode1 In xmlDocument1.ChildNodes
                    If xmlNode1.Name = "T000F" Then
                        For Each xmlNode2 In xmlNode1.ChildNodes
                            If xmlNode2.Name = "SplitContainer-" & Me.intTool.ToString & "-" & Me.intData.ToString Then
                                For Each xmlNode3 In xmlNode2.ChildNodes
                                    If xmlNode3.Name = "SplitContainer" Then
                                        For Each xmlNode7 In xmlNode3.ChildNodes
                                            Select Case xmlNode7.Name
                                                Case "SplitContainer2"
                                                    Me.SplitContainer2.SplitterDistance = CInt(xmlNode7.InnerText)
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
            ' A non-numeric value or a distance the splitter rejects is only logged, and loading
            ' goes on with the splitter where it already was.
            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
        End Try

        ' Column layout follows the same path in the ListView-{intTool}-{intData} section, and it
        ' is applied to list 0 of the control array.
        xmlDocument1 = My.Settings.T000F_ListView_Columns
        If Not IsNothing(xmlDocument1) Then
            For Each xmlNode4 In xmlDocument1.ChildNodes
                If xmlNode4.Name = "T000F" Then
                    For Each xmlNode5 In xmlNode4.ChildNodes
                        If xmlNode5.Name = "ListView-" & Me.intTool.ToString & "-" & Me.intData.ToString Then
                            For Each xmlNode6 In xmlNode5.ChildNodes
                                If xmlNode6.Name = "ListView" Then
                                    For Each xmlNode7 In xmlNode6.ChildNodes
                                        ' The first letter of the element name picks the property.
                                        ' The digits after the 5-letter "Width" or 12-letter
                                        ' "DisplayIndex" prefix give the column. So Width3 sets
                                        ' the width of column 3, and DisplayIndex3 sets the
                                        ' display position of column 3.
                                        Select Case xmlNode7.Name.Substring(0, 1)
                                            Case "W"
                                                num = CInt(xmlNode7.Name.Substring(5))
                                                Me.ListView.Item(0).Columns(num).Width = CInt(xmlNode7.InnerText)
                                            Case "D"
                                                num = CInt(xmlNode7.Name.Substring(12))
                                                Me.ListView.Item(0).Columns(num).DisplayIndex = CInt(xmlNode7.InnerText)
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

        ' Starting close state: intCancel stays -1 unless a double-click in modes 0 to 3 sets it
        ' to 0 before closing, and FormClosed checks it before starting N100F's timer.
        Me.intCancel = -1
        Me.intChange = 0

    End Sub

    Private Sub T000F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' T000B.T000Fun decides whether closing goes ahead; a True result keeps the form open.
        eventArgs.Cancel = T000B.T000Fun(Me)
    End Sub

    ''' <summary>
    ''' Location and size are saved only in Normal state, so maximized or minimized bounds never
    ''' replace them. Minimized is never stored as the window state, so Load never restores it.
    ''' </summary>
    Private Sub T000F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.T000F_Location = Me.Location
            My.Settings.T000F_Size = Me.Size
        End If

        If Me.WindowState <> FormWindowState.Minimized Then My.Settings.T000F_WindowState = Me.WindowState
        My.Settings.T000F_ComboBox1 = Me.ComboBox1.SelectedIndex
        My.Settings.T000F_ComboBox2 = Me.ComboBox2.SelectedIndex

        Dim flag As Boolean
        Dim xmlDocument1 As XmlDocument
        Dim xmlNode1 As XmlNode
        Dim xmlNode2 As XmlNode
        Dim xmlNode3 As XmlNode
        Dim xmlDeclaration1 As XmlDeclaration
        Dim xmlNode4 As XmlNode
        Dim xmlNode5 As XmlNode
        Dim xmlElement1 As XmlElement
        Dim xmlElement2 As XmlElement
        Dim xmlElement3 As XmlElement
        Dim xmlDocument2 As XmlDocument
        Dim xmlNode6 As XmlNode
        Dim xmlElement4 As XmlElement
        Dim xmlDeclaration2 As XmlDeclaration
        Dim columnHeader1 As ColumnHeader
        Dim xmlNode7 As XmlNode
        Dim xmlNode8 As XmlNode
        Dim xmlNode9 As XmlNode
        Dim xmlNode10 As XmlNode
        Dim xmlElement5 As XmlElement
        Dim xmlElement6 As XmlElement
        Dim xmlNode11 As XmlNode
        Dim columnHeader2 As ColumnHeader
        Dim num As Integer

        ' flag records whether the stored document already had a section for this intTool/intData
        ' pair.
        flag = False
        xmlDocument1 = My.Settings.T000F_SplitContainer2_SplitterDistance
        ' With no stored document yet, a new one is built with an XML declaration, a T000F root
        ' and this pair's section holding the current splitter distance, and then it is put into
        ' settings.
        If IsNothing(xmlDocument1) Then
            xmlDocument2 = New XmlDocument
            xmlDeclaration1 = xmlDocument2.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlDocument2.AppendChild(xmlDeclaration1)

            xmlNode4 = xmlDocument2.CreateElement("T000F")
            xmlDocument2.AppendChild(xmlNode4)

            xmlElement2 = xmlDocument2.CreateElement("SplitContainer-" & Me.intTool.ToString & "-" & Me.intData.ToString)
            xmlNode4.AppendChild(xmlElement2)

            xmlElement1 = xmlDocument2.CreateElement("SplitContainer")
            xmlElement2.AppendChild(xmlElement1)

            xmlElement3 = xmlDocument2.CreateElement("SplitContainer2")
            xmlElement1.AppendChild(xmlElement3)
            xmlElement3.InnerText = Me.SplitContainer2.SplitterDistance.ToString

            My.Settings.T000F_SplitContainer2_SplitterDistance = xmlDocument2
        Else
            ' With an existing document, the SplitContainer2 value is rewritten in place in this
            ' pair's section; flag is set once the SplitContainer element is found.
            For Each xmlNode2 In xmlDocument1.ChildNodes
                If xmlNode2.Name = "T000F" Then
                    For Each xmlNode3 In xmlNode2.ChildNodes
                        If xmlNode3.Name = "SplitContainer-" & Me.intTool.ToString & "-" & Me.intData.ToString Then
                            For Each xmlNode5 In xmlNode3.ChildNodes
                                If xmlNode5.Name = "SplitContainer" Then
                                    For Each xmlNode6 In xmlNode5.ChildNodes
                                        Select Case xmlNode6.Name
                                            Case "SplitContainer2"
                                                xmlNode6.InnerText = Me.SplitContainer2.SplitterDistance.ToString
                                        End Select
                                    Next
                                    flag = True
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next

            ' When the pair has no section yet, one is appended under the existing root, so
            ' sections stored for other pairs are kept beside it.
            If Not flag Then
                xmlNode1 = xmlDocument1.DocumentElement
                xmlElement2 = xmlDocument1.CreateElement("SplitContainer-" & Me.intTool.ToString & "-" & Me.intData.ToString)
                xmlNode1.AppendChild(xmlElement2)

                xmlElement1 = xmlDocument1.CreateElement("SplitContainer")
                xmlElement2.AppendChild(xmlElement1)

                xmlElement3 = xmlDocument1.CreateElement("SplitContainer2")
                xmlElement1.AppendChild(xmlElement3)
                xmlElement3.InnerText = Me.SplitContainer2.SplitterDistance.ToString
            End If
        End If

        flag = False
        xmlDocument1 = My.Settings.T000F_ListView_Columns
        ' Columns use the same create-or-update scheme. Each column n of list 0 gets a Width{n}
        ' and a DisplayIndex{n} element, where n is the column's Index. For three columns this
        ' writes six elements, Width0 to DisplayIndex2.
        If IsNothing(xmlDocument1) Then
            xmlDocument2 = New XmlDocument
            xmlDeclaration2 = xmlDocument2.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlDocument2.AppendChild(xmlDeclaration2)

            xmlNode6 = xmlDocument2.CreateElement("T000F")
            xmlDocument2.AppendChild(xmlNode6)

            xmlElement4 = xmlDocument2.CreateElement("ListView-" & Me.intTool.ToString & "-" & Me.intData.ToString)
            xmlNode6.AppendChild(xmlElement4)

            xmlElement3 = xmlDocument2.CreateElement("ListView")
            xmlElement4.AppendChild(xmlElement3)

            For Each columnHeader1 In Me.ListView.Item(0).Columns()
                xmlElement2 = xmlDocument2.CreateElement("Width" & columnHeader1.Index)
                xmlElement3.AppendChild(xmlElement2)
                xmlElement2.InnerText = columnHeader1.Width.ToString

                xmlElement2 = xmlDocument2.CreateElement("DisplayIndex" & columnHeader1.Index)
                xmlElement3.AppendChild(xmlElement2)
                xmlElement2.InnerText = columnHeader1.DisplayIndex.ToString
            Next

            My.Settings.T000F_ListView_Columns = xmlDocument2
        Else
            For Each xmlNode8 In xmlDocument1.ChildNodes
                If xmlNode8.Name = "T000F" Then
                    For Each xmlNode9 In xmlNode8.ChildNodes
                        If xmlNode9.Name = "ListView-" & Me.intTool.ToString & "-" & Me.intData.ToString Then
                            For Each xmlNode10 In xmlNode9.ChildNodes
                                If xmlNode10.Name = "ListView" Then
                                    ' Only elements already in the section are refreshed, so a
                                    ' column with no stored element gains none on this path.
                                    For Each xmlNode11 In xmlNode10.ChildNodes
                                        Select Case xmlNode11.Name.Substring(0, 1)
                                            Case "W"
                                                num = CInt(xmlNode11.Name.Substring(5))
                                                xmlNode11.InnerText = Me.ListView.Item(0).Columns(num).Width.ToString
                                            Case "D"
                                                num = CInt(xmlNode11.Name.Substring(12))
                                                xmlNode11.InnerText = Me.ListView.Item(0).Columns(num).DisplayIndex.ToString
                                        End Select
                                    Next
                                    flag = True
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next

            ' For a new pair, elements are written for every current column of list 0.
            If Not flag Then
                xmlNode7 = xmlDocument1.DocumentElement
                xmlElement5 = xmlDocument1.CreateElement("ListView-" & Me.intTool.ToString & "-" & Me.intData.ToString)
                xmlNode7.AppendChild(xmlElement5)

                xmlElement6 = xmlDocument1.CreateElement("ListView")
                xmlElement5.AppendChild(xmlElement6)

                For Each columnHeader2 In Me.ListView.Item(0).Columns()
                    xmlElement2 = xmlDocument1.CreateElement("Width" & columnHeader2.Index)
                    xmlElement6.AppendChild(xmlElement2)
                    xmlElement2.InnerText = columnHeader2.Width.ToString

                    xmlElement2 = xmlDocument1.CreateElement("DisplayIndex" & columnHeader2.Index)
                    xmlElement6.AppendChild(xmlElement2)
                    xmlElement2.InnerText = columnHeader2.DisplayIndex.ToString
                Next
            End If
        End If
        ' Persists every setting changed above, including both XML documents.
        My.Settings.Save()

        ' In every mode except 1 to 3, 10, 11 and 101, a close with no double-click selection
        ' (intCancel still -1) gives this form's handle to N100F's first timer through its Tag and
        ' enables that timer. This happens only while the Tag is empty, so a handle already placed
        ' there is not replaced.
        Select Case Me.intMode
            Case 1, 2, 3
            Case 101, 10, 11
            Case Else
                If Len(N100F.Timer_Renamed.Item(0).Tag) = 0 And Me.intCancel = -1 Then
                    N100F.Timer_Renamed.Item(0).Tag = Me.Handle.ToInt32
                    N100F.Timer_Renamed.Item(0).Enabled = True
                End If
        End Select

        ' Only modes 10 and 11 have cleanup here: frm's SplitContainer1 is put back under frm as
        ' its parent when this form closes.
        Select Case Me.intMode
            Case 0 To 3
            Case 10, 11
                Me.frm.SplitContainer1.Parent = Me.frm
            Case 101
        End Select

    End Sub

    Private Sub ListView_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles ListView.AfterLabelEdit
        Dim strNew As String
        Dim cancel As Boolean

        ' Label is Nothing when the edit ends without a change, and it is passed on unchanged.
        strNew = eventArgs.Label
        ' T000B.T000MeiNamCha gets the focused item's Name and the new label, and a True result
        ' rejects the edit.
        cancel = T000B.T000MeiNamCha(Me, eventSender.FocusedItem.Name, strNew)
        eventArgs.CancelEdit = cancel
    End Sub

    Private Sub ListView_BeforeLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles ListView.BeforeLabelEdit
        ' Renaming is refused with a beep when intData is 1, N100F is in mode 2 and the second
        ' character of the focused item's Name is 0. CInt needs that character to be numeric.
        If intData = 1 AndAlso N100F.intMode = 2 _
        AndAlso CInt(Mid(eventSender.FocusedItem.Name, 2, 1)) = 0 Then
            Beep()
            eventArgs.CancelEdit = True
        End If

        ' Mode 101 rejects every rename, whatever the check above decided.
        Select Case Me.intMode
            Case 101
                eventArgs.CancelEdit = True
        End Select
    End Sub

    Private Sub ListView_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListView.ColumnClick
        ' The clicked column's Index is passed together with the list control that raised the
        ' event.
        ModuB.ListView_Column_Click(eventSender, eventSender.Columns(eventArgs.Column).Index)
    End Sub


    Private Sub ListView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListView.DoubleClick
        ' The list belongs to a control array, and GetIndex gives the array index of the list that
        ' was clicked, so the selection is read from that list.
        Dim index As Short = ListView.GetIndex(eventSender)
        Dim item As ListViewItem

        ' Double-clicks are acted on only while this form is the active form.
        If System.Windows.Forms.Form.ActiveForm Is Me Then
            item = ListView.Item(index).SelectedItems.Item(0)
            If Not item Is Nothing Then
                Select Case Me.intMode
                    ' Modes 0 to 3 treat the double-click as a choice and close the form. Because
                    ' intCancel is then 0, FormClosed does not start N100F's timer.
                    Case 0 To 3
                        Me.intCancel = 0
                        Me.intChange = CShort(-1)
                        Me.Close()
                    Case 10, 11
                        ' Modes 10 and 11 keep the form open and pass 0 or 1 (intMode minus 10) to
                        ' T200B.T200Set; mode 101 does nothing.
                        Call T200B.T200Set(Me.frm, CShort(Me.intMode - 10))
                    Case 101
                End Select
            End If
        End If
    End Sub

    Private Sub ListView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragDrop
        Dim strFil() As String
        Dim strMsg As String
        Dim booRet As Boolean

        ' Only a file drop in mode 0 with intData 1 is handled here. A dropped single item or
        ' array of keys falls into the first two branches and does nothing.
        If e.Data.GetDataPresent(GetType(ListViewItem)) Then
        ElseIf e.Data.GetDataPresent("System.String[]") Then
        ElseIf Me.intMode = 0 And Me.intData = 1 Then
            strFil = e.Data.GetData(DataFormats.FileDrop)
            strMsg = ""

            ' The insert runs in one transaction. An exception rolls it back and is rethrown. A
            ' False result rolls back and shows strMsg in a warning. A True result commits, then
            ' clears list 0 and refills it for the selected tree node before showing a
            ' confirmation.
            My.Settings.ADODB_ConnectionClass.BeginTrans()
            Try
                booRet = O000B.O000Ins(Me, strFil, strMsg)
            Catch
                My.Settings.ADODB_ConnectionClass.RollbackTrans()
                Throw
            End Try
            If booRet Then
                My.Settings.ADODB_ConnectionClass.CommitTrans()
                Me.ListView.Item(0).Items.Clear()
                Call T000B.T000Lst(Me, 0, (Me.TreeView(0).SelectedNode.Name))
                MessageBox.Show("ユーザーファイルを追加しました。", _
                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                My.Settings.ADODB_ConnectionClass.RollbackTrans()
                Beep()
                MessageBox.Show(strMsg & "　ユーザーファイルを追加できませんでした。", _
                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub ListView_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView.DragLeave
    End Sub

    Private Sub ListView_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragEnter
    End Sub

    ''' <summary>
    ''' Move is allowed for a single ListViewItem or for an array of keys, as ItemDrag sends them.
    ''' Copy is allowed for a file drop in mode 0 with intData 1. Any other drag gets None.
    ''' </summary>
    Private Sub ListView_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragOver
        Dim strFil() As String

        If e.Data.GetDataPresent(GetType(ListViewItem)) Then
            e.Effect = DragDropEffects.Move
        ElseIf e.Data.GetDataPresent("System.String[]") Then
            e.Effect = DragDropEffects.Move
        ElseIf Me.intMode = 0 And Me.intData = 1 Then
            If Not e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.None
            Else
                strFil = e.Data.GetData(DataFormats.FileDrop)

                ' Every dropped path must be an existing file. One folder or missing path among
                ' them refuses the whole drop.
                For i As Integer = 0 To strFil.Length - 1
                    If Not IO.File.Exists(strFil(i)) Then
                        e.Effect = DragDropEffects.None
                        Exit Sub
                    End If
                Next
                e.Effect = DragDropEffects.Copy
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other list handlers, which take events from the whole ListView array, this one
    ''' and LostFocus are attached only to list 0.
    ''' </summary>
    Private Sub ListView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ListView_0.GotFocus
        ModuB.Got_Focus(sender)
        Me.SplitContainer2.Tag = 2
    End Sub

    Private Sub ListView_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ListView_0.LostFocus
        ModuB.Lost_Focus(sender)
    End Sub

    ''' <summary>
    ''' ItemSelectionChanged fires for both selection and deselection. While this form is active and
    ''' a tree node is selected, each change is passed to T000B.T000LstGak with the node's Name and
    ''' the changed item's Name.
    ''' </summary>
    Private Sub ListView_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView.ItemSelectionChanged
        If System.Windows.Forms.Form.ActiveForm Is Me Then
            If Me.TreeView(0).SelectedNode Is Nothing Then
            Else
                Call T000B.T000LstGak(Me, Me.TreeView(0).SelectedNode.Name, e.Item.Name)
            End If
        End If
    End Sub

    ''' <summary>
    ''' drgButton keeps the mouse button that began the drag.
    ''' </summary>
    Private Sub ListView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView.ItemDrag
        Me.drgButton = e.Button
        Dim objLst1 As System.Windows.Forms.ListView = sender
        Dim intIdxI As Short
        Dim strKey() As String

        ' Several selected items are sent as a string array of their Names, which DragOver
        ' recognises as System.String[]. A single item is sent as the ListViewItem itself. Either
        ' way only Move is offered.
        If objLst1.SelectedItems.Count > 1 Then
            ReDim strKey(objLst1.SelectedItems.Count - 1)
            intIdxI = 0
            For Each objItm As Object In objLst1.SelectedItems
                strKey(intIdxI) = objItm.Name
                intIdxI += 1
            Next
            objLst1.DoDragDrop(strKey, DragDropEffects.Move)
        Else
            objLst1.DoDragDrop(e.Item, DragDropEffects.Move)
        End If
    End Sub

    Private Sub ListView_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListView.MouseUp
        Dim intBtnMs As Short
        Dim intBtnKb As Short
        Dim index As Short

        ' MouseButtons divided by &H100000 gives 1 for Left, 2 for Right and 4 for Middle.
        ' ModifierKeys divided by &H10000 gives 1 for Shift, 2 for Control and 4 for Alt, so Shift
        ' with Control gives 3.
        intBtnMs = eventArgs.Button \ &H100000
        intBtnKb = System.Windows.Forms.Control.ModifierKeys \ &H10000
        index = ListView.GetIndex(eventSender)
        Select Case intBtnMs
            Case 1
            Case 2
                Select Case Me.intMode
                    Case 101
                    Case Else
                        ' Releasing the right button in any mode but 101 sets actFrm to this form.
                        Me.actFrm = Me
                End Select
            Case Else
        End Select
    End Sub

    Private Sub TreeView_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.NodeLabelEditEventArgs) Handles TreeView.AfterLabelEdit
        Dim strNew As String
        Dim cancel As Boolean

        strNew = eventArgs.Label
        ' T000B.T000KaiNamCha gets the node's Name and the new label, and a True result rejects
        ' the rename.
        cancel = T000B.T000KaiNamCha(Me, eventArgs.Node.Name, strNew)
        eventArgs.CancelEdit = cancel
    End Sub

End Class
