' Runs an MDI child form of N100F that holds tabbed list views, two per tab in a SplitContainer (a
' "GistView" pane and a "ListView" pane). It restores and saves its window placement through
' My.Settings. It keeps a resizable jagged GridArray of column parameters. The public list view
' handlers share blnShown, blnListView and blnSelect to ignore events raised while the form is
' loading or switching tabs, and set intChange to -1 when a change is recorded. Drag and drop
' either adds dropped files inside an ADODB transaction or moves dragged items through P100Cha,
' and then rebuilds the view with E000Set. A timer started after Shown walks every tab and selects
' qualifying items one at a time, calling E000Mnu for each.
Imports ADODB
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility
Imports SpreadJ
Imports System.Diagnostics
Imports System.Resources
Imports System.Threading
Friend Class E000F
    '*** 定数宣言 ***
    '*** グローバル変数宣言(クラス内共通) ***
    Public tAppExcel As Object
    Public tBooksExcel As Object
    Public tBookExcel As Object
    Public tSheetExcel As Object
    Public cAppExcel As Object
    Public cBooksExcel As Object
    Public cBookExcel As Object
    Public cSheetExcel As Object
    ''' <summary>
    ''' Set to -1 on load.
    ''' </summary>
    Public intCancel As Short
    ''' <summary>
    ''' Reset to 0 on load and set to -1 whenever a column layout, splitter position or file import
    ''' is recorded.
    ''' </summary>
    Public intChange As Short
    Public intTool As Short
    Public intMode As Short
    Public intDisp As Short
    Public lngUID As Integer
    Public lngMID As Integer
    Public intChk As Short
    Public PrintOut As Short
    Public PrintMode As Short
    Public intInd As Short
    ''' <summary>
    ''' Becomes True only in Shown, so handlers that test it ignore events raised while the form is
    ''' being built and its placement restored.
    ''' </summary>
    Public blnShown As Boolean
    ''' <summary>
    ''' Not assigned in this class; it gates the column-width and splitter handlers.
    ''' </summary>
    Public blnListView As Boolean
    Public strFile As String
    Public strPath As String
    Public GridArray() As Grid_Parameter
    '*** グローバル変数宣言(クラス内-Friend) ***
    '*** グローバル変数宣言(クラス内-Private) ***
    Private sngListViewX As Single
    ''' <summary>
    ''' Together with sngListViewX, holds the last mouse-down point from ListView_MouseDown, which
    ''' ListView_DoubleClick uses to find the clicked item, because DoubleClick supplies no
    ''' coordinates.
    ''' </summary>
    Private sngListViewY As Single
    ''' <summary>
    ''' True between VSIT's Selecting and SelectedIndexChanged events, which suppresses width-change
    ''' and selection handling while the tab is switching.
    ''' </summary>
    Private blnSelect As Boolean
    '*** グローバル変数宣言(クラス内-イベント) ***
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Creating this form also attaches it to N100F and shows that parent.
        Me.MdiParent = My.Forms.N100F
        My.Forms.N100F.Show()
    End Sub
    '*** 関数 ***
    '***********************************************************************************
    '*　機能： 指定の行数でInd行のGridArrayを再定義
    '*　戻値： （なし）
    '*　備考： （なし）
    '***********************************************************************************
    Public Sub GridArray_Dim(ByVal intInd As Short, ByVal intColumn As Integer)
        ' ReDim without Preserve discards every row held before; only row intInd is given a Column
        ' array here, with upper bound intColumn (intColumn + 1 entries).
        ReDim GridArray(intInd)
        ReDim GridArray(intInd).Column(intColumn)
    End Sub
    '***********************************************************************************
    '*　機能： 指定の行数で既定行数の一番大きいIndex以降を再定義
    '*　戻値： （なし）
    '*　備考： （なし）
    '***********************************************************************************
    Public Sub GridArray_ReDim(ByVal intInd As Short, ByVal intColumn As Integer)
        ' Preserve keeps the earlier rows and this row's existing columns; for example, with rows
        ' 0..2 present, a call with (3, 5) adds row 3 holding six columns.
        ReDim Preserve GridArray(intInd)
        ReDim Preserve GridArray(intInd).Column(intColumn)
    End Sub
    '***********************************************************************************
    '*　機能： GridArrayに値を設定する
    '*　戻値： （なし）
    '*　備考： （なし）
    '***********************************************************************************
    Public Sub GridArray_Set(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        ' Writes straight into the arrays, so an index beyond the current bounds raises
        ' IndexOutOfRangeException.
        GridArray(intInd).Column(intColumn) = GCP
    End Sub
    '***********************************************************************************
    '*　機能： GridArrayの値を取得する
    '*　戻値： （なし）
    '*　備考： （なし）
    '***********************************************************************************
    Public Sub GridArray_Get(ByVal intInd As Short, ByVal intColumn As Integer, ByRef GCP As GridColumn_Parameter)
        ' The value is returned through the ByRef argument rather than as a function result.
        GCP = GridArray(intInd).Column(intColumn)
    End Sub
    '***********************************************************************************
    '*　機能： GridArrayの行数を返す
    '*　戻値： intInd － GridArrayの行数
    '*　備考： （なし）
    '***********************************************************************************
    Public Function GridArray_Count() As Integer
        ' Count is the element count, i.e. upper bound + 1; after GridArray_Dim(2, …) this returns
        ' 3.
        GridArray_Count = GridArray.Count
    End Function
    '***********************************************************************************
    '*　機能： GridArrayの列数を返す
    '*　戻値： intInd － GridArrayの列数
    '*　備考： （なし）
    '***********************************************************************************
    Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
        ' Likewise upper bound + 1 of that row's Column array.
        GridArray_Column_Count = GridArray(intInd).Column.Count
    End Function
    '***********************************************************************************
    '*　機能： メニューの変更
    '*　戻値： （なし）
    '*　備考： （なし）
    '***********************************************************************************
    Public Sub Fmnu(ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        ' Forwards the five values unchanged, together with this form, to E000Mnu.
        Call E000Mnu(Me, mn0, mn1, mn2, mn3, mn4)
    End Sub
    Private Sub E000F_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Call E000Aba(Me)
    End Sub
    Private Sub E000F_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        '*** フォームの位置、大きさを復元 ***
        If My.Settings.E000F_WindowState = FormWindowState.Normal Then
            ' Location and Size are restored only when the saved state is Normal; WindowState is
            ' applied afterwards, so a maximized form keeps its previous normal bounds.
            Me.Location = My.Settings.E000F_Location
            Me.Size = My.Settings.E000F_Size
        End If
        Me.WindowState = My.Settings.E000F_WindowState
        ' The form starts with no pending change.
        intCancel = -1
        intChange = 0
    End Sub
    Private Sub E000F_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A True result from E000Fun cancels the close.
        eventArgs.Cancel = E000Fun(Me)
    End Sub
    Private Sub E000F_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        '*** フォームの位置、大きさを保存 ***
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.E000F_Location = Me.Location
            My.Settings.E000F_Size = Me.Size
        End If
        My.Settings.E000F_WindowState = Me.WindowState
        My.Settings.Save()
        Call N100Aba(Me)
        ' N100F's Timer(1) receives this form's handle in its Tag and is enabled only when the Tag
        ' is empty, so a handle already waiting there is not overwritten.
        If Len(My.Forms.N100F.Timer_Renamed(1).Tag) = 0 Then
            My.Forms.N100F.Timer_Renamed(1).Tag = Me.Handle.ToInt32
            My.Forms.N100F.Timer_Renamed(1).Enabled = True
        End If
    End Sub
    Public Sub ListView_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs)
        ' E000MeiNamCha receives the edited item's Name and the new label text, and its result
        ' decides whether the edit is rejected; Label is Nothing when the user cancels the edit.
        eventArgs.CancelEdit = E000MeiNamCha(Me, eventSender.FocusedItem.Name, eventArgs.Label)
    End Sub
    Public Sub ListView_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs)
        ' The clicked column number is resolved through the Columns collection to its ColumnHeader
        ' index before being passed on.
        Call ListView_Column_Click(eventSender, CType(eventSender.Columns(eventArgs.Column), System.Windows.Forms.ColumnHeader).Index)
    End Sub
    Public Sub ListView_ColumnReordered(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnReorderedEventArgs)
        ' Reordering counts as a change only after Shown, and only when E000LVCCha returns True.
        If blnShown _
        AndAlso E000LVCCha(Me, 10) Then
            intChange = -1
        End If
    End Sub
    Public Sub ListView_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs)
        ' Width changes also need blnListView, and are ignored while a tab switch is under way.
        If blnShown _
        AndAlso blnListView _
        AndAlso Not blnSelect _
        AndAlso E000LVCCha(Me, 10) Then
            intChange = -1
        End If
    End Sub
    Public Sub ListView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Node As System.Windows.Forms.ListViewItem
        Node = eventSender.GetItemAt(sngListViewX, sngListViewY)
        If Not Node Is Nothing Then
            ' The first eight characters of the control name tell the panes apart; controls carry
            ' the tab index as a suffix, as in "ListView0".
            Select Case eventSender.Name.SubString(0, 8)
                Case "GistView"
                    '備考的な場合最大化
                    My.Settings.N100F_Menu0 = 2
                    My.Settings.N100F_Menu1 = 3
                    My.Settings.N100F_Menu2 = 0
                    My.Settings.N100F_Menu3 = 0
                    My.Settings.N100F_Menu4 = 0
                    Call E000Mnu(Me, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
                Case "ListView"
                    '明細行的な場合縮小
                    My.Settings.N100F_Menu0 = 1
                    My.Settings.N100F_Menu1 = 10
                    My.Settings.N100F_Menu2 = 0
                    My.Settings.N100F_Menu3 = 0
                    My.Settings.N100F_Menu4 = 0
                    Call E000Mnu(Me, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
            End Select
        End If
    End Sub
    Public Sub ListView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim MsgBoxResult As MsgBoxResult
        ' A file drop imports files, and any other drop moves list items.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Select Case sender.Name.SubString(0, 8)
                Case "GistView"
                ' Files dropped on a GistView pane are ignored.
                Case "ListView"
                    '対象ファイル
                    Dim i As Integer
                    Dim arrData() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
                    Dim strMsg As String = ""
                    ' The transaction means a failing E000Ins leaves no partial inserts; only on
                    ' success is the view rebuilt and intChange flagged.
                    My.Settings.ADODB_ConnectionClass.BeginTrans()
                    If E000Ins(Me, arrData, strMsg) = True Then
                        My.Settings.ADODB_ConnectionClass.CommitTrans()
                        Call E000Set(Me, 10)
                        intChange = -1
                        MessageBox.Show("ユーザーファイルを追加しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Else
                        My.Settings.ADODB_ConnectionClass.RollbackTrans()
                        Beep()
                        MessageBox.Show(strMsg & "　ユーザーファイルを追加できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
            End Select
        Else
            ' VSIT's selected tab index locates the matching "SplitContainer{n}" on TabControl1's
            ' page of the same index.
            Dim intTab As Integer = VSIT(0).SelectedIndex
            Dim strSnt As String = ""
            Dim SC As SplitContainer = CType(TabControl1.TabPages(intTab).Controls("SplitContainer" & intTab.ToString), System.Windows.Forms.SplitContainer)
            Select Case sender.Name.SubString(0, 8)
                ' strSnt is an extra SQL condition for P100Cha: gist rows have sin003 = -1, and
                ' line rows are the others.
                Case "GistView" : strSnt = " AND sin003 = -1"
                Case "ListView"
                    ' With the gist pane collapsed, every line row is in scope; otherwise rows are
                    ' narrowed to the current gist's vch012 text.
                    If SC.Panel1Collapsed = True Then
                        strSnt = " AND sin003 <> -1"
                    Else
                        Dim LV1 As ListView = CType(SC.Panel1.Controls("GistView" & intTab.ToString), ListView)
                        ' With no gist item focused yet, the selected one (whose lines the list
                        ' shows) is taken.
                        Dim Gist As ListViewItem = If(LV1.FocusedItem, If(LV1.SelectedItems.Count > 0, LV1.SelectedItems(0), Nothing))
                        If Gist Is Nothing Then
                            strSnt = " AND sin003 <> -1"
                        Else
                            ' Single quotes in the gist text are doubled so the text can sit
                            ' inside the SQL literal.
                            strSnt = " AND sin003 <> -1 AND vch012 = '" & Replace(Gist.Text, "'", "''") & "'"
                        End If
                    End If
            End Select
            Dim blnTabPlan As Boolean
            ' A tab whose title contains "施工計画" sets blnTabPlan, which is passed on to P100Cha.
            If TabControl1.TabPages(intTab).Text.IndexOf("施工計画") > -1 Then
                blnTabPlan = True
            End If
            ' The screen coordinates are converted to client coordinates before the hit test; a
            ' drop on empty space does nothing.
            Dim pos As System.Drawing.Point = sender.PointToClient(New System.Drawing.Point(e.X, e.Y))
            Dim Node As System.Windows.Forms.ListViewItem
            Node = sender.GetItemAt(pos.X, pos.Y)
            If Not Node Is Nothing Then
                ' ItemDrag sends a single item or the whole selection, and each shape has its own
                ' branch; either way every dragged item is moved onto the target item's Name.
                If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) = True Then
                    Dim NodeDragV As System.Windows.Forms.ListViewItem = CType(e.Data.GetData(GetType(System.Windows.Forms.ListViewItem)), System.Windows.Forms.ListViewItem)
                    Call P100Cha(Me, sender.Tag, NodeDragV.Name, Node.Name, strSnt, blnTabPlan)
                    Select Case sender.Name.SubString(0, 8)
                        ' The third argument passed to E000Set is 0 after a gist move and 1 after
                        ' a line move.
                        Case "GistView" : Call E000Set(Me, 10, 0)
                        Case "ListView" : Call E000Set(Me, 10, 1)
                    End Select
                ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) = True Then
                    Dim NodeDragV As System.Windows.Forms.ListView.SelectedListViewItemCollection = CType(e.Data.GetData(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)), System.Windows.Forms.ListView.SelectedListViewItemCollection)
                    Dim i As Integer
                    For i = 0 To NodeDragV.Count - 1
                        Dim NodeDrag As System.Windows.Forms.ListViewItem = CType(NodeDragV(i), System.Windows.Forms.ListViewItem)
                        Call P100Cha(Me, sender.Tag, NodeDrag.Name, Node.Name, strSnt, blnTabPlan)
                    Next
                    Select Case sender.Name.SubString(0, 8)
                        Case "GistView" : Call E000Set(Me, 10, 0)
                        Case "ListView" : Call E000Set(Me, 10, 1)
                    End Select
                End If
            End If
        End If
    End Sub
    Public Sub ListView_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Index -1 hides the insertion mark once the drag leaves the control.
        sender.InsertionMark.Index = -1
    End Sub
    Public Sub ListView_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim arrData() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' If any dropped path is not an existing file (a folder, for example), the handler
            ' leaves without setting Effect, so the drop is refused.
            For i As Integer = 0 To arrData.Length - 1
                If System.IO.File.Exists(arrData(i)) = False Then
                    Exit Sub
                End If
            Next
            e.Effect = System.Windows.Forms.DragDropEffects.Copy

        Else
            If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) = True Then
                ' Only list view items or a selection collection are accepted for moving.
                e.Effect = DragDropEffects.Move
            ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) = True Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
            Dim pos As System.Drawing.Point = sender.PointToClient(New System.Drawing.Point(e.X, e.Y))
            ' NearestIndex gives -1 when there is no item to mark, and that value then hides the
            ' mark.
            Dim nearit As Integer = sender.InsertionMark.NearestIndex(pos)
            If nearit > -1 Then
                Dim targetR As Rectangle = sender.GetItemRect(nearit)
                ' Past the item's horizontal middle, the mark goes after it; for example, with
                ' Left 100 and Width 80 the middle is 140, so X = 150 marks after the item.
                If pos.X > targetR.Left + targetR.Width / 2 Then
                    sender.InsertionMark.AppearsAfterItem = True
                Else
                    sender.InsertionMark.AppearsAfterItem = False
                End If
            End If
            sender.InsertionMark.Index = nearit

        End If
    End Sub
    Public Sub ListView_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case sender.Name.SubString(0, 8)
            ' TabControl1.Tag records the pane that last took focus: 1 for the gist pane, 0 for
            ' the list pane, and -1 is set by VSIT_Click.
            Case "GistView" : TabControl1.Tag = 1
            Case "ListView" : TabControl1.Tag = 0
        End Select
    End Sub
    Public Sub ListView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs)
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Dragging starts only when column 1 shows the "l1" image key; with several items
            ' selected, the whole collection is dragged.
            if sender.Columns(1).ImageKey = "l1" then
                Dim Dest As ListView
                Dest = sender
                If Dest.SelectedItems.Count > 1 Then
                    Me.DoDragDrop(Dest.SelectedItems, DragDropEffects.Move)
                Else
                    Me.DoDragDrop(e.Item, DragDropEffects.Move)
                End If
            End If
        End If
    End Sub
    Public Sub ListView_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        ' Selection changes rebuild the view with E000Set only after Shown and outside a tab
        ' switch.
        If blnShown _
        AndAlso Not blnSelect Then
            Call E000Set(Me, 10, 1)
        End If
    End Sub
    Public Sub ListView_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        sngListViewX = eventArgs.X
        sngListViewY = eventArgs.Y
    End Sub
    Public Sub SplitContainer_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs)
        If blnShown _
        AndAlso blnListView _
        AndAlso E000LVCCha(Me, 10) Then
            intChange = -1
        End If
    End Sub
    Private Sub VSIT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VSIT.Click
        ' Marks that neither pane holds focus.
        TabControl1.Tag = -1
    End Sub
    Private Sub VSIT_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VSIT.MouseDoubleClick
        ' Uses the same menu values as a double-click on a GistView item.
        My.Settings.N100F_Menu0 = 2
        My.Settings.N100F_Menu1 = 3
        My.Settings.N100F_Menu2 = 0
        My.Settings.N100F_Menu3 = 0
        My.Settings.N100F_Menu4 = 0
        Call E000Mnu(Me, My.Settings.N100F_Menu0, My.Settings.N100F_Menu1, My.Settings.N100F_Menu2, My.Settings.N100F_Menu3, My.Settings.N100F_Menu4)
    End Sub
    Private Sub E000F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.blnShown = True
        ' The automatic walk in Timer1_Tick runs only when Data_Update_100 is non-zero.
        If Data_Update_100 <> 0 Then
            Me.Timer1.Enabled = True
        End If
    End Sub
    Private Sub VSIT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSIT.SelectedIndexChanged
        ' Closes the bracket opened in VSIT_Selecting.
        blnSelect = False
    End Sub
    Private Sub VSIT_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles VSIT.Selecting
        blnSelect = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first, so the walk runs once; its Thread.Sleep calls block the UI
        ' thread for two seconds each.
        Timer1.Enabled = False
        Dim Rs As New ADODB_Processing.Recordset
        Dim blnSelected As Boolean
        ' This local shadows the class field of the same name, so setting it here does not affect
        ' the handlers that test the field.
        Dim blnSelect As Boolean
        Dim Rs1(1) As ADODB.Recordset
        Dim sngNow As Integer
        Dim Node As System.Windows.Forms.ListViewItem
        Dim LV As System.Windows.Forms.ListView

        Thread.Sleep(2000)
        blnSelected = False
        blnSelect = False
        sngNow = 0

        Dim intTab As Integer
        For intTab = 0 To TabControl1.TabPages.Count - 1
            ' Each tab is selected in turn, with a two-second pause, before its "ListView{n}" pane
            ' is scanned.
            TabControl1.SelectTab(intTab)
            System.Threading.Thread.Sleep(2000)
            Dim sngOld As Integer = 0
            Dim SC As SplitContainer = CType(TabControl1.TabPages(intTab).Controls("SplitContainer" & intTab.ToString), System.Windows.Forms.SplitContainer)
            LV = CType(SC.Panel2.Controls("ListView" & intTab.ToString), System.Windows.Forms.ListView)

            ' Each pass selects at most one new qualifying item past sngOld and clears all others,
            ' and passes repeat until one selects nothing; for example, with items 2 and 4
            ' qualifying, pass 1 selects item 2, pass 2 selects item 4, and pass 3 ends the loop.
            Do
                blnSelect = False
                sngNow = 0
                For Each Node In LV.Items
                    sngNow = sngNow + 1
                    ' Once an item is chosen in this pass, every later item is deselected.
                    If blnSelect Then
                        Node.Selected = False
                    ElseIf 100 <= Kind_Put(Node.SubItems(8).Text) And Kind_Put(Node.SubItems(8).Text) <= 105 Then
                        If sngNow > sngOld Then

                            ' Mid drops the first character of the item Name, and the rest is
                            ' converted to the integer lngMID.
                            lngMID = Mid(Node.Name, 2)
                            blnSelected = False

                            Dim strSentence As String
                            ' The item is chosen only if t_0011 holds a row for the current
                            ' intTool, lngUID and lngMID.
                            strSentence = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & intTool & " AND int000 = " & lngUID & " AND int001 = " & lngMID
                            With Rs
                                If .Open(My.Settings.ADODB_ConnectionClass, Rs1(0), strSentence) = True Then
                                    Try
                                        ' A recordset that is neither at BOF nor at EOF holds at
                                        ' least one row.
                                        If Not Rs1(0).BOF And Not Rs1(0).EOF Then
                                            blnSelected = True
                                        End If
                                    Catch ex As Exception
                                        Call Log(1, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        ' Finally closes the recordset even after an exception has
                                        ' been logged.
                                        .Close(Rs1(0))
                                    End Try
                                Else
                                    ' A failed open is logged as a warning and treated as no row.
                                    Call Log(2, Rs.Exception, EventLogEntryType.Warning)
                                End If
                            End With
                            If blnSelected = True Then
                                sngOld = sngNow
                                blnSelect = True
                                Node.Selected = True
                            Else
                                Node.Selected = False
                            End If
                        Else
                            Node.Selected = False
                        End If
                    Else
                        If Node.Selected = True Then
                            Node.Selected = False
                        End If
                    End If
                Next

                ' After each pass that chose an item, the form waits and then calls E000Mnu with 1
                ' and 11.
                If blnSelect = True Then
                    System.Threading.Thread.Sleep(2000)
                    Call E000Mnu(Me, 1, 11, 0, 0, 0)
                End If
            Loop Until blnSelect = False
        Next
        ' Once every tab has been walked, E000Mnu is called with 0 and 2.
        Call E000Mnu(Me, 0, 2, 0, 0, 0)
    End Sub
End Class
