' Presents tabbed pairs of list views (a GistView and a ListView per page) and hands the user's
' choice back to the caller through public fields. On load it fills two image lists with keyed
' bitmaps. Once the form is shown, blnShown lets list, column and splitter events mark intChange,
' and the combo box rebuilds the pages through the E000 routines. The accept button gathers the
' selected item names from the active view into SelectedID, sets intCancel and intChange, and
' closes the form; the cancel button sets them the other way. Every close runs E000DelKey and then
' E000Del.
Option Strict Off
Option Explicit On
Friend Class T500F
	Inherits System.Windows.Forms.Form
	'テンプレート選択画面
    Public tAppExcel As Object
    Public tBooksExcel As Object
    Public tBookExcel As Object
    Public tSheetExcel As Object
    Public cAppExcel As Object
    Public cBooksExcel As Object
    Public cBookExcel As Object
    Public cSheetExcel As Object

    ''' <summary>
    ''' The caller reads this after the form closes: button 0 leaves it 0 after a successful export,
    ''' and button 1 leaves it -1.
    ''' </summary>
    Public intCancel As Short 'cancel=-1, accept=0
    Public intChange As Short 'change=-1, not change=0
    '２００８／０６／０７ MDIの子供　ページによって構成方法が異なる   ↓↓↓
    Public SelectedID As String = ""
    Public intTool As Short
    '２００８／０６／０７ MDIの子供　ページによって構成方法が異なる   ↑↑↑
    Public intMode As Short 'greater than 0 : gird data edit, 0 : view only
    Public intDisp As Short
    Public lngUID As Integer
    Public lngMID As Integer
    Public intChk As Short 'greater than 0 : more data checking
    Public PrintOut As Short
    Public PrintMode As Short
    Public intInd As Short
    Public blnShown As Boolean
    Public blnListView As Boolean
    Public strFile As String
    Public strPath As String = ""

    Public GridArray() As Grid_Parameter
    Protected hs_CompanyInfo As System.Collections.Hashtable
    ''' <summary>
    ''' Without Preserve, ReDim discards every existing entry. Only the last slot gets a Column
    ''' array. For example, (2, 5) leaves three entries, where entry 2 has six columns and entries 0
    ''' and 1 have none.
    ''' </summary>
    Public Sub GridArray_Dim(ByVal intInd As Short, ByVal intColumn As Integer)
        ReDim GridArray(intInd)
        ReDim GridArray(intInd).Column(intColumn)
    End Sub
    ''' <summary>
    ''' Same sizing as GridArray_Dim, but existing entries and columns are kept, so a grid can be
    ''' appended or widened without losing settings already stored.
    ''' </summary>
    Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
        ReDim Preserve GridArray(intInd)
        ReDim Preserve GridArray(intInd).Column(intColumn)
    End Sub
    Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GridArray(intInd).Column(intColumn) = GCP
    End Sub
    Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        GCP = GridArray(intInd).Column(intColumn)
    End Sub
    Public Function GridArray_Count() As Integer
        ' The element count is the upper bound plus one, so after GridArray_Dim(2, n) this returns
        ' 3.
        GridArray_Count = GridArray.Count
    End Function
    Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
        GridArray_Column_Count = GridArray(intInd).Column.Count
    End Function
    Public Sub ListView_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs)
        Dim Label As String = eventArgs.Label
    End Sub
    Public Sub ListView_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs)
        ' The event gives only a column position, so the header is looked up to pass its Index on
        ' to ListView_Column_Click.
        Dim Column As System.Windows.Forms.ColumnHeader = eventSender.Columns(eventArgs.Column)
        Call ListView_Column_Click(eventSender, Column.Index)
    End Sub
    ''' <summary>
    ''' Column changes count as user edits only after Shown, so layout work during loading does not
    ''' mark the form as changed.
    ''' </summary>
    Public Sub ListView_ColumnReordered(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnReorderedEventArgs)
        If blnShown Then
            intChange = -1
        End If
    End Sub
    Public Sub ListView_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs)
        ' blnListView is False while ComboBox1 re-sorts the views, so width changes caused by that
        ' sorting are not recorded as user changes.
        If blnShown Then
            If blnListView Then
                If blnSelect Then

                Else
                    intChange = -1
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Pointer position saved by ListView_MouseDown so that ListView_DoubleClick can find the item
    ''' under the last click.
    ''' </summary>
    Private sngListViewX As Single
    Private sngListViewY As Single
    Private blnSelect As Boolean
    Public Sub ListView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim temp As System.Windows.Forms.ListViewItem = eventSender.GetItemAt(sngListViewX, sngListViewY)
        If temp Is Nothing Then
        Else
        End If
    End Sub
    Public Sub ListView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

        End If
    End Sub
    ''' <summary>
    ''' Index -1 hides the insertion mark once the drag leaves the list.
    ''' </summary>
    Public Sub ListView_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.InsertionMark.Index = -1
    End Sub
    Public Sub ListView_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim strFile() As String
        Dim intFile As Integer
        Dim intInd As Integer
        Dim pt As Point
        Dim rect As Rectangle
        ' For a file drop, every dropped path must exist. The first missing one exits the handler
        ' before Copy is granted, and the insertion mark is only moved for item drags.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            strFile = CType(e.Data.GetData(DataFormats.FileDrop), String())
            For intFile = 0 To strFile.Length - 1
                If System.IO.File.Exists(strFile(intFile)) = False Then
                    Exit Sub
                End If
            Next
            e.Effect = DragDropEffects.Copy
        Else
            ' ListView_ItemDrag sends a SelectedListViewItemCollection when several items are
            ' selected and a single ListViewItem otherwise, so both formats are accepted as a
            ' move.
            If e.Data.GetDataPresent(GetType(ListViewItem)) Then
                e.Effect = DragDropEffects.Move
            ElseIf e.Data.GetDataPresent(GetType(ListView.SelectedListViewItemCollection)) Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
            pt = sender.PointToClient(New Point(e.X, e.Y))
            intInd = sender.InsertionMark.NearestIndex(pt)
            ' The mark goes after the nearest item when the pointer is past its horizontal middle.
            ' For example, with Left 100 and Width 80 the middle is 140, so X 150 places it after.
            ' NearestIndex -1 hides the mark.
            If intInd > -1 Then
                rect = sender.GetItemRect(intInd)
                If pt.X > rect.Left + (rect.Width / 2) Then
                    sender.InsertionMark.AppearsAfterItem = True
                Else
                    sender.InsertionMark.AppearsAfterItem = False
                End If
            End If
            sender.InsertionMark.Index = intInd
        End If
    End Sub
    Public Sub ListView_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Records which of the page's two views last had focus: 1 for a GistView and 0 for a
        ' ListView. Button 0 reads this Tag. Control names must be at least eight characters long,
        ' or Substring throws.
        Select Case sender.Name.SubString(0, 8)
            Case "GistView"
                TabControl1.Tag = 1
            Case "ListView"
                TabControl1.Tag = 0
        End Select
    End Sub
    Public Sub ListView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs)
        Dim objListView As System.Windows.Forms.ListView
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' A drag starts only while column 1 shows the "l1" image, one of the keys loaded into
            ' ImageList(1).
            If sender.Columns(1).ImageKey = "l1" Then
                objListView = CType(sender, System.Windows.Forms.ListView)
                If objListView.SelectedItems.Count > 1 Then
                    DoDragDrop(objListView.SelectedItems, DragDropEffects.Move)
                Else
                    DoDragDrop(e.Item, DragDropEffects.Move)
                End If
            End If
        End If
    End Sub
    Public Sub ListView_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        If blnShown Then
            If blnSelect Then

            Else
                Call E000Set(Me, 10, 1, Nothing)
            End If
        End If
    End Sub
    Public Sub ListView_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        sngListViewX = eventArgs.X
        sngListViewY = eventArgs.Y
    End Sub
    Public Sub SplitContainer_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs)
        If blnShown Then
            If blnListView Then
                intChange = -1
            End If
        End If
    End Sub

    Private Sub VSIT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSIT.Click
        ' -1 tells button 0 to pick whichever view is visible, instead of the one that last had
        ' focus.
        TabControl1.Tag = -1
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim SplitContainer As System.Windows.Forms.SplitContainer
        Dim ListView As System.Windows.Forms.ListView
        Dim intInd0 As Integer
        If blnShown Then
            ' blnShown is cleared for the whole update. Setting SelectedIndex below fires this
            ' handler again, and other handlers would otherwise record changes made while the
            ' pages are rebuilt.
            blnShown = False

            intDisp = sender.SelectedIndex
            If E000TeisyutuKanri(Me, 10) Then
                blnListView = False
                Call E000Tab(Me, 10)
                If E000LVC(Me) Then
                    ' Each page's controls are found by name, with the page index as suffix
                    ' (SplitContainer0, GistView0, ListView0). Both views are re-sorted on column
                    ' 1 while blnListView is False.
                    For intInd0 = 0 To TabControl1.TabPages.Count - 1
                        SplitContainer = TabControl1.TabPages.Item(intInd0).Controls("SplitContainer" & intInd0.ToString)

                        ListView = SplitContainer.Panel1.Controls("GistView" & intInd0.ToString)
                        Call ListView_Column_Click(ListView, 1)

                        ListView = SplitContainer.Panel2.Controls("ListView" & intInd0.ToString)
                        Call ListView_Column_Click(ListView, 1)
                    Next
                    blnListView = True
                End If
                Call E000Dsp(Me, 10)
                Call E000Set(Me, 10, 0, Nothing)
            Else
                ' If E000TeisyutuKanri refuses the change, the selection flips between indexes 0
                ' and 1. With blnShown False, the re-raised event does nothing.
                If intDisp = 0 Then
                    intDisp = 1
                    sender.SelectedIndex = 1
                Else
                    intDisp = 0
                    sender.SelectedIndex = 0
                End If
            End If

            blnShown = True
        End If
    End Sub
    Private Sub Command_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command_Renamed.Click
        Dim eventSender As System.Windows.Forms.Button = CType(sender, System.Windows.Forms.Button)
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)
        Dim p1 As System.Windows.Forms.ListViewItem
        Dim listview1 As System.Windows.Forms.ListView = Nothing
        Dim splitcontainer1 As System.Windows.Forms.SplitContainer
        Select Case Index
            Case 0
                Dim str1 As String = ""
                ' intInd holds the selected page index of VSIT(0), and the same index names that
                ' page's split container and views.
                If E000Export(Me, str1) Then
                    intInd = VSIT.Item(0).SelectedIndex
                    splitcontainer1 = TabControl1.TabPages.Item(intInd).Controls("SplitContainer" & intInd.ToString)
                    Select Case CType(TabControl1.Tag, Short)
                        Case -1
                            ' With Tag -1, the GistView is used when its panel is showing;
                            ' otherwise the ListView in Panel2 is used.
                            If splitcontainer1.Panel1Collapsed = False Then
                                listview1 = splitcontainer1.Panel1.Controls("GistView" & intInd.ToString)
                            Else
                                listview1 = splitcontainer1.Panel2.Controls("ListView" & intInd.ToString)
                            End If
                        Case 1
                            listview1 = splitcontainer1.Panel1.Controls("GistView" & intInd.ToString)
                        Case 0
                            listview1 = splitcontainer1.Panel2.Controls("ListView" & intInd.ToString)
                    End Select
                    ' Only selected items are added, in list order, with ";" between them and the
                    ' first character of each name dropped by Mid(…, 2).
                    For Each p1 In listview1.Items
                        If p1.Selected Then
                            If (SelectedID.Length = 0) Then
                                SelectedID = Mid(p1.Name, 2)
                            Else
                                SelectedID = SelectedID + ";" + Mid(p1.Name, 2)
                            End If

                        End If
                    Next
                    intCancel = 0
                    intChange = -1
                    Me.Close()
                ElseIf str1.Length > 0 Then
                    Beep()
                    MessageBox.Show(str1, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Case 1
                intCancel = -1
                intChange = 0
                Me.Close()
        End Select
    End Sub
    Private Sub T500F_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs on every close, whether from either button or from the window frame, calling the
        ' key removal before E000Del.
        Call E000DelKey(Me, 10, 0, -1)
        Call E000Del(Me, 0, 10)
    End Sub
    ''' <summary>
    ''' T500F load from form
    ''' </summary>
    Private Sub T500F_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ImageList(1) also has r2 and the l0–l2 keys, which ImageList(2) lacks. ListView_ItemDrag
        ' tests the column image key "l1".
        With ImageList(1).Images
            .Add("e1", My.Resources.Resources.bmp1201)
            .Add("e2", My.Resources.Resources.bmp1202)
            .Add("e3", My.Resources.Resources.bmp1203)
            .Add("e4", My.Resources.Resources.bmp1204)
            .Add("e5", My.Resources.Resources.bmp1205)
            .Add("e6", My.Resources.Resources.bmp1206)

            .Add("t1", My.Resources.Resources.bmp1301)
            .Add("t2", My.Resources.Resources.bmp1302)
            .Add("t5", My.Resources.Resources.bmp1305)

            .Add("o1", My.Resources.Resources.bmp1311)
            .Add("o2", My.Resources.Resources.bmp1312)

            .Add("r1", My.Resources.Resources.bmp1321)
            .Add("r2", My.Resources.Resources.bmp1322)

            .Add("l0", My.Resources.Resources.bmp1150)
            .Add("l1", My.Resources.Resources.bmp1151)
            .Add("l2", My.Resources.Resources.bmp1152)

        End With
        With ImageList(2).Images
            .Add("e1", My.Resources.Resources.bmp1601)
            .Add("e2", My.Resources.Resources.bmp1602)
            .Add("e3", My.Resources.Resources.bmp1603)
            .Add("e4", My.Resources.Resources.bmp1604)
            .Add("e5", My.Resources.Resources.bmp1605)
            .Add("e6", My.Resources.Resources.bmp1606)

            .Add("t1", My.Resources.Resources.bmp1701)
            .Add("t2", My.Resources.Resources.bmp1702)
            .Add("t5", My.Resources.Resources.bmp1705)

            .Add("o1", My.Resources.Resources.bmp1711)
            .Add("o2", My.Resources.Resources.bmp1712)

            .Add("r1", My.Resources.Resources.bmp1721)
        End With
    End Sub
    Private Sub T500F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Set only here, after the first display, so events raised while the form is built are
        ' ignored by the change-tracking handlers.
        blnShown = True
    End Sub


End Class
