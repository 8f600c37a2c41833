' Manages a checkable list of templates on a form. The user can check or clear the highlighted
' rows and reorder rows by drag-and-drop through P100Cha. The update button runs P100Upd inside an
' ADODB transaction, and another button opens the report-settings form. The shared flags blnShown,
' intChange and intCancel record whether the user has edited anything and whether an update was
' confirmed. The option groups and Label1–Label3 tags together decide whether the update button
' (index 4) is enabled. Window placement is restored on load and saved on close.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Partial Friend Class P100F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are typed Object, so every member access on them is late-bound, which Option Strict
    ''' Off permits.
    ''' </summary>
    Public tAppExcel As Object
    Public tBooksExcel As Object
    Public tBookExcel As Object
    Public tSheetExcel As Object
    Public cAppExcel As Object
    Public cBooksExcel As Object
    Public cBookExcel As Object
    Public cSheetExcel As Object

    Public intTool As Short

    Public lngUID As Integer
    Public lngMID As Integer

    ''' <summary>
    ''' Picks the tab page of frm and the suffix of the control names used in ListView_DragDrop; for
    ''' example, 2 selects SplitContainer2 and GistView2.
    ''' </summary>
    Public intInd As Short '画面明細index
    Public strFile As String

    Public intChk As Short '印刷命令　エラーチェック
    Public PrintOut As Short
    Public PrintMode As Short

    ''' <summary>
    ''' When the report settings are accepted, this form receives PrintOut, PrintMode and intChange
    ''' = -1.
    ''' </summary>
    Public frm As E000F '目次フォーム
    ''' <summary>
    ''' Holds -1 from Load until the user confirms an update, when it becomes 0.
    ''' </summary>
    Public intCancel As Short
    ''' <summary>
    ''' Holds -1 once the user has edited something; handlers set it only after blnShown is True, so
    ''' populating the controls during load does not count.
    ''' </summary>
    Public intChange As Short
    Public blnShown As Boolean

    ''' <summary>
    ''' The control whose calculator was last opened; newSSNum_Change writes the chosen value back
    ''' into it.
    ''' </summary>
    Private NumUD As NumericUpDown '数値upダウン項目
    ''' <summary>
    ''' Set by ValueChanged and cleared by KeyUp/MouseUp, so a double-click that merely spins the
    ''' value does not also open the calculator.
    ''' </summary>
    Dim blnNumUD As Boolean
    Public GridArray() As Grid_Parameter '明細欄配列
    Public ComboArray() As Combo_Parameter
    ''' <summary>
    ''' Resizes to intInd + 1 elements and keeps existing entries; a smaller index drops the tail.
    ''' </summary>
    Public Sub ComboArray_ReDim(ByVal intInd As Short)
        ReDim Preserve ComboArray(intInd)
    End Sub
    ''' <summary>
    ''' intInd must already be within bounds from ComboArray_ReDim, or an IndexOutOfRangeException
    ''' is raised.
    ''' </summary>
    Public Sub ComboArray_Set(ByVal intInd As Short, ByRef CP As Combo_Parameter)
        ComboArray(intInd) = CP
    End Sub
    Public Sub ComboArray_Get(ByVal intInd As Short, ByRef CP As Combo_Parameter)
        CP = ComboArray(intInd)
    End Sub
    ''' <summary>
    ''' Returns the element count, which is the upper bound + 1; before the first ReDim the array is
    ''' Nothing and this call fails.
    ''' </summary>
    Public Function ComboArray_Count() As Integer
        ComboArray_Count = ComboArray.Count
    End Function
    ''' <summary>
    ''' The outer ReDim must come first so that element intInd exists; then only that element's
    ''' Column array is resized to intColumn + 1 entries.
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
        GridArray_Count = GridArray.Count
    End Function
    ''' <summary>
    ''' Counts the columns of a single entry; other entries may have different sizes.
    ''' </summary>
    Public Function GridArray_Column_Count(ByVal intInd As Short) As Integer
        GridArray_Column_Count = GridArray(intInd).Column.Count
    End Function
    '' ｺﾏﾝﾄﾞﾎﾞﾀﾝクリック処理
    Private Sub Command_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command_Renamed.Click
        ' Tells which button of the control array raised the click and selects the branch below.
        Dim Index As Short = Command_Renamed.GetIndex(eventSender)

        Dim blnChk As Short
        Dim eAr As System.Windows.Forms.ListView
        Dim eAri As System.Windows.Forms.ListViewItem
        Dim strErr As String = ""

        Select Case Index
            ' OK and Cancel only close the form; whether the close goes ahead is decided in
            ' FormClosing by P100Fun.
            Case 0 '　 OK 

                Me.Close()

            Case 1 '　 ｷｬﾝｾﾙ  
                Me.Close()


            ' Acts only on highlighted rows; each Checked change raises ListView_ItemCheck, which
            ' forwards it to P100Chk once the form is shown.
            Case 2 ' 設定
                eAr = ListView(0)
                For Each eAri In eAr.Items
                    If eAri.Selected = True Then
                        eAri.Checked = True
                    End If
                Next

            Case 3 ' 解除
                eAr = ListView(0)
                For Each eAri In eAr.Items
                    If eAri.Selected = True Then
                        eAri.Checked = False
                    End If
                Next

            Case 4 '更新
                ' Becomes -1 at the first checked row, and the loop stops there; the update is
                ' refused when no row is checked.
                blnChk = 0
                eAr = ListView(0)
                For Each eAri In eAr.Items
                    If eAri.Checked = True Then
                        blnChk = -1
                        Exit For
                    End If
                Next eAri

                If blnChk = 0 Then
                    Beep()
                    MessageBox.Show("テンプレートを選択してから実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Beep()
                If MessageBox.Show("更新実行後は、ｷｬﾝｾﾙできません。更新実行しますか 。", "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.OK Then
                    intCancel = 0

                    ' P100Upd's writes are committed or rolled back as one unit. On success the
                    ' list is reloaded by P100Set and Cancel is disabled, because the committed
                    ' update cannot be undone.
                    My.MySettings.Default.ADODB_ConnectionClass.BeginTrans()
                    If P100Upd(Me, strErr) Then
                        My.MySettings.Default.ADODB_ConnectionClass.CommitTrans()
                        P100Set(Me)
                        Command_Renamed(1).Enabled = False
                    Else
                        My.MySettings.Default.ADODB_ConnectionClass.RollbackTrans()
                        ' When this setting is True, the failure is reported as a halt and strErr
                        ' is not shown.
                        If My.MySettings.Default.Q000F_CyuShi = False Then
                            Beep()
                            MessageBox.Show(strErr & "　更新できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            Beep()
                            MessageBox.Show("更新を中止しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                End If

            ' Opens the settings form with frm as context. Only when its intCancel is 0 are the
            ' print values copied to both this form and frm, frm marked as changed, and the page
            ' reloaded by P100GetPage.
            Case 10 ' 帳票設定
                Dim obj_P000F As New P000F
                Call P000Sho(obj_P000F, frm)

                If obj_P000F.intCancel = 0 Then
                    PrintOut = obj_P000F.PrintOut
                    PrintMode = obj_P000F.PrintMode
                    frm.PrintOut = obj_P000F.PrintOut
                    frm.PrintMode = obj_P000F.PrintMode
                    frm.intChange = -1
                    P100GetPage(Me)
                End If

                obj_P000F = Nothing

        End Select

    End Sub
    Private Sub P100F_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The saved bounds are applied only when the saved state was Normal, a location exists,
        ' and Screen_Check accepts its X/Y; otherwise the default placement stays. The saved
        ' WindowState is applied in every case.
        If My.MySettings.Default.P100F_WindowState = FormWindowState.Normal Then
            If My.MySettings.Default.P100F_Location <> Nothing Then
                If Screen_Check(My.MySettings.Default.P100F_Location.X, My.MySettings.Default.P100F_Location.Y) Then
                    Me.Location = My.MySettings.Default.P100F_Location
                    Me.Size = My.MySettings.Default.P100F_Size
                End If
            End If
        End If
        Me.WindowState = My.MySettings.Default.P100F_WindowState

        intCancel = -1
        intChange = 0

    End Sub

    Private Sub P100F_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A True result from P100Fun cancels the close, so this covers OK, Cancel and the window's
        ' close box alike.
        eventArgs.Cancel = P100Fun(Me)

    End Sub

    Private Sub P100F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Bounds are saved only in the Normal state, so a maximized or minimized size never
        ' overwrites the restorable size.
        If Me.WindowState = FormWindowState.Normal Then
            My.MySettings.Default.P100F_Location = Me.Location
            My.MySettings.Default.P100F_Size = Me.Size
        End If
        My.MySettings.Default.P100F_WindowState = Me.WindowState
        My.MySettings.Default.Save()

    End Sub
    Private Sub ImNumber_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ImNumber_0.DoubleClick, _ImNumber_1.DoubleClick
        ' The calculator opens only when the last interaction was not a value change (see
        ' blnNumUD).
        If blnNumUD = False Then
            NumUD = sender
            Call Load_Calc(Me, sender)
        End If
    End Sub
    Private Sub _ImNumber_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _ImNumber_0.KeyUp, _ImNumber_1.KeyUp
        blnNumUD = False
        ' F4 opens the calculator regardless of blnNumUD.
        If e.KeyCode = System.Windows.Forms.Keys.F4 Then
            NumUD = sender
            Call Load_Calc(Me, sender)
        End If
    End Sub

    Private Sub _ImNumber_MouseUp(sender As Object, e As MouseEventArgs) Handles _ImNumber_0.MouseUp, _ImNumber_1.MouseUp
        blnNumUD = False
    End Sub

    Private Sub ImNumber_ValueChanged(sender As Object, e As System.EventArgs) Handles _ImNumber_0.ValueChanged, _ImNumber_1.ValueChanged

        If blnShown = True Then intChange = -1
        blnNumUD = True

    End Sub
    Private Sub ListView_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles ListView.ColumnClick
        ' Passes the clicked column's index to the shared sort/click routine.
        Dim Index As Short = eventSender.Columns(eventArgs.Column).Index
        Call ListView_Column_Click(eventSender, Index)
    End Sub
    '======================================================================================
    '機能      : ドラッグドロップ
    '======================================================================================

    Private Sub ListView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragDrop
        Dim clientPoint As System.Drawing.Point
        Dim HitListViewItem As System.Windows.Forms.ListViewItem
        Dim strSql As String = ""
        Dim SC As SplitContainer
        Dim ListV As ListView
        ' Builds the row filter passed to P100Cha. When Panel1 is collapsed, only the sin003
        ' condition applies. Otherwise rows are also limited to the focused GistView item's text,
        ' with single quotes doubled so that ab'c becomes 'ab''c'.
        SC = frm.TabControl1.TabPages(intInd).Controls("SplitContainer" & intInd.ToString)
        If SC.Panel1Collapsed Then
            strSql = " AND sin003 <> -1"
        Else
            ListV = SC.Panel1.Controls("GistView" & intInd.ToString)
            strSql = " AND sin003 <> -1 AND vch012 = '" & Replace(ListV.FocusedItem.Text, "'", "''") & "'"
        End If


        ' DragEventArgs carries screen coordinates, and GetItemAt needs client coordinates.
        clientPoint = sender.PointToClient(New System.Drawing.Point(e.X, e.Y))  'コントロールのクライアント座標系に変換
        HitListViewItem = sender.GetItemAt(clientPoint.X, clientPoint.Y) 'ドロップ位置のListViewItemのオブジェクトを取得

        ' A drop outside any item does nothing.
        If HitListViewItem Is Nothing Then Exit Sub

        ' The payload type follows ListView_ItemDrag: a single ListViewItem when one row is
        ' dragged, and the selected collection when more than one is.
        If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then
            Dim HeldListViewItem As System.Windows.Forms.ListViewItem
            HeldListViewItem = e.Data.GetData(GetType(System.Windows.Forms.ListViewItem))
            P100Cha(Me, intInd, HeldListViewItem.Name, HitListViewItem.Name, strSql, True)
            P100Set(Me)
            ' Resetting the tags to "0" makes the Option handlers' all-"1" test fail, so choosing
            ' "しない" can no longer disable the update button after a reorder.
            Label1.Tag = "0"
            Label2.Tag = "0"
            Label3.Tag = "0"
            Command_Renamed.Item(4).Enabled = True
        ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) Then
            Dim HeldListViewItem As _
                System.Windows.Forms.ListView.SelectedListViewItemCollection
            HeldListViewItem = e.Data.GetData(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection))
            Dim ui As Integer
            ' Each dragged row is moved against the same drop target in selection order, and the
            ' list is refreshed once afterwards.
            For ui = 0 To HeldListViewItem.Count - 1
                P100Cha(Me, intInd, HeldListViewItem.Item(ui).Name, HitListViewItem.Name, strSql, True)
            Next ui
            P100Set(Me)
            Label1.Tag = "0"
            Label2.Tag = "0"
            Label3.Tag = "0"
            Command_Renamed.Item(4).Enabled = True
        End If
    End Sub

    Private Sub ListView_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView.DragLeave
        ' An index of -1 hides the insertion mark once the pointer leaves.
        sender.InsertionMark.Index = -1
    End Sub

    Private Sub ListView_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragEnter
        'ドラッグ中
    End Sub

    Private Sub ListView_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView.DragOver
        Dim ReorderMarkLeft As Integer
        Dim clientPoint As System.Drawing.Point
        ' Both payloads that ListView_ItemDrag can send are accepted as moves, and any other data
        ' is refused.
        If e.Data.GetDataPresent(GetType(System.Windows.Forms.ListViewItem)) Then
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        ElseIf e.Data.GetDataPresent(GetType(System.Windows.Forms.ListView.SelectedListViewItemCollection)) Then
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        Else
            e.Effect = System.Windows.Forms.DragDropEffects.None
        End If
        clientPoint = sender.PointToClient(New System.Drawing.Point(e.X, e.Y))
        With sender.InsertionMark
            ' NearestIndex returns -1 when no item is near; assigning -1 to .Index below then
            ' hides the mark.
            ReorderMarkLeft = .NearestIndex(clientPoint)
            If ReorderMarkLeft > -1 Then
                Dim itemBounds As System.Drawing.Rectangle
                itemBounds = sender.GetItemRect(ReorderMarkLeft)
                ' The mark goes after the item when the pointer is past its horizontal midpoint.
                ' For example, with Left 100 and Width 80, the midpoint is 140, so X 150 places it
                ' after.
                If clientPoint.X > itemBounds.Left + (itemBounds.Width / 2) Then
                    .AppearsAfterItem = True
                Else
                    .AppearsAfterItem = False
                End If
            End If
            .Index = ReorderMarkLeft
        End With
    End Sub

    Private Sub ListView_ItemCheck(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ItemCheckEventArgs) Handles ListView.ItemCheck
        Dim Item As System.Windows.Forms.ListViewItem = eventSender.Items(eventArgs.Index)
        ' Runs only after Shown and while the ListView's Tag is empty; a non-empty Tag suppresses
        ' the call. CBool maps Unchecked (0) to False and Checked (1) or Indeterminate (2) to
        ' True.
        If blnShown And Len(eventSender.tag) = 0 Then
            Call P100Chk(Me, Item.Name, CBool(eventArgs.NewValue))
        End If
    End Sub

    Private Sub ListView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView.ItemDrag

        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Dragging starts only with the left button and when column 1 carries the "l1" image
            ' key.
            If sender.Columns(1).ImageKey = "l1" Then
                Dim ListV As ListView = sender
                If ListV.SelectedItems.Count > 1 Then
                    Me.DoDragDrop(ListV.SelectedItems, DragDropEffects.Move)
                Else
                    Me.DoDragDrop(e.Item, DragDropEffects.Move)
                End If
            End If
        End If
    End Sub

    Private Sub Option0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option0.CheckedChanged
        Dim Index As Short = Option0.GetIndex(eventSender)
        Dim blnEnb As Short
        Dim lngColor As Integer

        ' Acts only on the button becoming checked; the one being unchecked in the same group also
        ' raises this event and is ignored.
        If eventSender.Checked Then

            If blnShown = True Then intChange = -1
            Select Case Index

                Case 0 'する
                    blnEnb = -1
                    ' The two OLE colour values passed to FromOle below distinguish enabled labels
                    ' from disabled ones.
                    lngColor = &H80000012
                    Command_Renamed.Item(4).Enabled = True
                Case 1 'しない
                    blnEnb = 0
                    lngColor = &H80000011
                    ' The update button is disabled only when both other groups also report 1 and
                    ' all three label tags are "1"; otherwise its state is left unchanged.
                    If (Option_Value_Get(Option1) = 1) And (Option_Value_Get(Option2) = 1) _
                       And ((Label1.Tag = "1") And (Label2.Tag = "1") And (Label3.Tag = "1")) _
                       Then

                        Command_Renamed.Item(4).Enabled = False
                    End If
            End Select

            ' CBool turns -1 into True and 0 into False.
            _ImNumber_0.Enabled = CBool(blnEnb)
            Command_Renamed.Item(10).Enabled = CBool(blnEnb)

            Label.Item(0).ForeColor = System.Drawing.ColorTranslator.FromOle(lngColor)
            Label.Item(1).ForeColor = System.Drawing.ColorTranslator.FromOle(lngColor)
            Label.Item(2).ForeColor = System.Drawing.ColorTranslator.FromOle(lngColor)
        End If
    End Sub
    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        Dim Index As Short = Option1.GetIndex(eventSender)
        Dim blnEnb As Short
        Dim lngColor As Integer

        If eventSender.Checked Then
            If blnShown = True Then intChange = -1
            Select Case Index

                Case 0 'する
                    blnEnb = -1
                    lngColor = &H80000012
                    Command_Renamed.Item(4).Enabled = True
                Case 1 'しない
                    blnEnb = 0
                    lngColor = &H80000011
                    ' Same rule as in Option0: disabling requires both other groups at 1 and every
                    ' label tag "1".
                    If (Option_Value_Get(Option0) = 1) And (Option_Value_Get(Option2) = 1) _
                       And ((Label1.Tag = "1") And (Label2.Tag = "1") And (Label3.Tag = "1")) _
                       Then
                        Command_Renamed.Item(4).Enabled = False
                    End If
            End Select

            _ImNumber_1.Enabled = CBool(blnEnb)

            Label.Item(3).ForeColor = System.Drawing.ColorTranslator.FromOle(lngColor)
        End If

    End Sub
    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        Dim Index As Short = Option2.GetIndex(eventSender)
        Dim blnEnb As Short
        Dim lngColor As Integer

        If eventSender.Checked Then

            If blnShown = True Then intChange = -1
            Select Case Index

                Case 0 'する
                    blnEnb = -1
                    lngColor = &H80000012
                    Command_Renamed.Item(4).Enabled = True
                Case 1 'しない
                    blnEnb = 0
                    lngColor = &H80000011
                    ' Same rule as the other groups, here checking Option0 and Option1.
                    If (Option_Value_Get(Option0) = 1) And (Option_Value_Get(Option1) = 1) _
                         And ((Label1.Tag = "1") And (Label2.Tag = "1") And (Label3.Tag = "1")) _
                         Then
                        Command_Renamed.Item(4).Enabled = False
                    End If
            End Select

            ' Disables the combo and text input together with their labels for the "しない" choice.
            Combo.Item(0).Enabled = CBool(blnEnb)
            ImText.Item(0).Enabled = CBool(blnEnb)

            Label.Item(4).ForeColor = System.Drawing.ColorTranslator.FromOle(lngColor)
            Label.Item(5).ForeColor = System.Drawing.ColorTranslator.FromOle(lngColor)
        End If

    End Sub

    Private Sub P100F_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' From here on, edits count toward intChange; events raised while the form loads do not.
        blnShown = True
    End Sub

    Private Sub ImText_TextChanged(sender As Object, e As System.EventArgs) Handles ImText.TextChanged
        If blnShown Then intChange = -1
    End Sub

    Private Sub Combo_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Combo.SelectedIndexChanged
        If blnShown Then intChange = -1
    End Sub


    Public Sub newSSNum_Change(sender As Object, e As FarPoint.Win.Spread.ChangeEventArgs)
        ' Copies cell (0,0) of the first sheet into the control whose calculator was opened, then
        ' removes the spread control from it. With no Handles clause, this runs only when attached
        ' with AddHandler.
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)
        NumUD.Controls.Remove(sender)
    End Sub
End Class
