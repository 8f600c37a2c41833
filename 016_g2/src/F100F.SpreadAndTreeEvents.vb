' Handles the form's grid, tree and Excel workbook events, routing each to module routines. Grids
' are told apart by their Tag value 1 to 5, and the focus and right-click handlers copy that tag
' into intInd so later code knows which grid is current, while the tree sets it to -1. Row moves,
' scrolling and row heights are mirrored between the grid tagged 1 and FpSpread4. Edits in a grid
' or in the workbook set intChange to -1 and call Change_End.
Imports Microsoft.Office.Core
Partial Friend Class F100F
    Inherits System.Windows.Forms.Form

    '列幅検出
    Private Sub FpSpread_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.ColumnWidthChangedEventArgs) Handles FpSpread4.ColumnWidthChanged
        Dim aColre As FarPoint.Win.Spread.ColumnWidthChangeExtents
        Dim iCol, aColMin, aColMax As Integer
        Dim enu As System.Collections.IEnumerator
        enu = e.ColumnList.GetEnumerator

        ' Walks every changed column range; the inner loop exits on its first pass, so iCol ends
        ' as the FirstColumn of the last range, e.g. ranges 2-4 then 7-7 leave iCol = 7, and an
        ' empty list leaves it 0.
        While enu.MoveNext
            aColre = CType(enu.Current, FarPoint.Win.Spread.ColumnWidthChangeExtents)
            aColMin = aColre.FirstColumn
            aColMax = aColre.LastColumn
            For iCol = aColMin To aColMax
                Exit For
            Next
        End While
        ' Both arrays are resized to 0 and the sheet's shapes removed before the new width is
        ' handed to F100Col and then F100Ver with mode 2.
        BarArray_ReDim(0)                                      'ボタンをReDimする
        LinkArray_ReDim(0)                                     'ボタンをReDimする
        sender.Sheets(0).ClearShapes()
        ' Only the width of column iCol is read, so when several columns change together just that
        ' one width is passed on.
        sngCol = sender.Sheets(0).Columns(iCol).Width          '列幅を取り出す
        Call F100Col(Me, sngCol)

        Call F100Ver(Me, 2)
    End Sub

    Private Sub FpSpread_EditChange(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles FpSpread1.EditChange, FpSpread2.EditChange, FpSpread3.EditChange, FpSpread5.EditChange
        ' A keystroke edit in grids 1, 2, 3 or 5 sets intChange to -1 and calls Change_End with 0
        ' as the last argument, where the workbook handler passes lngMID.
        intChange = -1
        If Change_End(Me, intTool, lngUID, 0) Then

        End If
    End Sub

    Private Sub FpSpread_EditModeOn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FpSpread1.EditModeOn, FpSpread2.EditModeOn, FpSpread3.EditModeOn, FpSpread5.EditModeOn, FpSpread4.EditModeOn
        Dim lngI As Integer
        ' Tag is read late-bound and must convert to Integer; its value picks the per-grid
        ' behaviour below.
        lngI = sender.Tag
        Select Case lngI
            Case 1
                Dim vntAppComName As ModuB.GridColumn_Parameter = New ModuB.GridColumn_Parameter
                ' GridArray_Get fills the parameters of the active column of this grid, and strCon
                ' decides whether its editor is captured.
                Call GridArray_Get(lngI, sender.ActiveSheet.ActiveColumnIndex, vntAppComName)
                Select Case vntAppComName.strCon
                    Case "imtext_command", "imtext_multi_command"
                        ' Storing the editing control in ec attaches ec_DropDown to it, and Spread
                        ' lets that handler find this grid again.
                        Spread = sender
                        ec = sender.EditingControl()
                    Case "ole_command"
                End Select
            Case 2
            Case 3
            Case 4
                ' Grid 4 is read-only in practice: edit mode is switched off as soon as it starts.
                sender.EditMode = False
            Case 5
        End Select
    End Sub

    Private Sub ec_DropDown(ByVal sender As Object, ByVal e As FarPoint.Win.DropDownEventArgs) Handles ec.DropDown
        ' Depends on Spread having been set in FpSpread_EditModeOn, and re-reads the parameters
        ' for the grid's current active column.
        Dim lngI As Integer = Spread.Tag
        Dim vntAppComName As ModuB.GridColumn_Parameter = New ModuB.GridColumn_Parameter
        Call GridArray_Get(lngI, Spread.ActiveSheet.ActiveColumnIndex, vntAppComName)
        Dim frm As Object
        Dim frmM As Object
        Select Case vntAppComName.strCon
            Case "imtext_command", "imtext_multi_command"
                ' Master_Get gets code 101 plus the grid tag and column to load the details of the
                ' chosen entry.
                Call Master_Get(Me, 101, lngI, Spread.ActiveSheet.ActiveColumnIndex)          '選択番号から詳細データ呼び出し
                ' If E900F is open and its second radio button is already checked, M500F is
                ' activated; otherwise that button is checked. Nothing happens when E900F is not
                ' open.
                For Each frm In My.Application.OpenForms()
                    If frm.Name = "E900F" Then
                        If frm.RadioButtonArray(1).Checked = True Then
                            For Each frmM In My.Application.OpenForms()
                                If frmM.Name = "M500F" Then
                                    frmM.Activate()
                                    Exit For
                                End If
                            Next
                        Else
                            frm.RadioButtonArray(1).Checked = True
                        End If
                        Exit For
                    End If
                Next
                ' Edit mode is ended once the drop-down has been handled.
                Spread.EditMode = False
        End Select
    End Sub

    Private Sub FpSpread_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles FpSpread1.GotFocus, FpSpread2.GotFocus, FpSpread3.GotFocus, FpSpread5.GotFocus, FpSpread4.GotFocus
        Call Got_Focus(sender)
        ' intInd and SplitContainer1.Tag both record the focused grid's tag; the tree sets both to
        ' -1.
        intInd = sender.Tag
        Me.SplitContainer1.Tag = sender.tag

        Dim frm As Object
        ' E900Btn is run on E900F only when that form is open.
        For Each frm In My.Application.OpenForms()
            If frm.Name = "E900F" Then
                Call E900Btn(frm)
                Exit For
            End If
        Next
    End Sub

    Private Sub FpSpread_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FpSpread1.LostFocus, FpSpread2.LostFocus, FpSpread3.LostFocus, FpSpread5.LostFocus, FpSpread4.LostFocus
        Call Lost_Focus(sender)
    End Sub

    Private Sub FpSpread_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FpSpread1.MouseDown, FpSpread2.MouseDown, FpSpread3.MouseDown, FpSpread5.MouseDown
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
            Case System.Windows.Forms.MouseButtons.Right
                ' A right click records this grid's tag in intInd and this form in N100F.actFrm.
                intInd = sender.tag
                N100F.actFrm = Me
            Case Else
        End Select
    End Sub

    Private Sub FpSpread_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FpSpread1.MouseMove
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.None
                ' Runs only with no button pressed; GetCellFromPixel returns row -1 outside the
                ' cells.
                Dim range As FarPoint.Win.Spread.Model.CellRange = sender.GetCellFromPixel(0, 0, e.X, e.Y)
                If range.Row = -1 Then
                    oldRow = range.Row
                Else
                    ' oldRow makes F100ToolTip run once per row entered rather than on every move:
                    ' moving within row 3 calls it once, and leaving the cells sets oldRow to -1
                    ' so re-entering row 3 calls it again.
                    If range.Row <> oldRow Then
                        oldRow = range.Row
                        Call F100ToolTip(Me, range.Row)
                    End If
                End If
            Case Else
        End Select
    End Sub

    Private Sub FpSpread_LeaveCell(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles FpSpread1.LeaveCell, FpSpread2.LeaveCell, FpSpread3.LeaveCell, FpSpread4.LeaveCell, FpSpread5.LeaveCell
        Dim lngI As Integer
        lngI = sender.tag
        ' Only row changes are handled; moving to another column in the same row does nothing.
        If e.NewRow <> e.Row Then
            Select Case lngI
                Case 1
                    ' In grid 1 the new row updates the tool strip, and on the second tab also
                    ' F100ProGet, before FpSpread4 is moved to that row while keeping its own
                    ' column.
                    Call F100ToolStrip(Me, e.NewRow)
                    Select Case Me.TabControl4.SelectedIndex
                        Case 0
                        Case 1
                            Call F100ProGet(Me, e.NewRow)
                    End Select
                    'Spread4のＳeｔActiveCell
                    FpSpread4.Sheets(0).SetActiveCell(e.NewRow, FpSpread4.Sheets(0).ActiveColumnIndex)

                Case 2
                Case 3
                Case 4
                    ' Grid 4 moves FpSpread1 to the same row, the reverse of case 1.
                    FpSpread1.Sheets(0).SetActiveCell(e.NewRow, FpSpread1.Sheets(0).ActiveColumnIndex)
                Case 5
            End Select
        End If
    End Sub

    '行高検出
    Private Sub FpSpread_RowHeightChanged(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.RowHeightChangedEventArgs) Handles FpSpread1.RowHeightChanged, FpSpread4.RowHeightChanged
        Dim aRowre As FarPoint.Win.Spread.RowHeightChangeExtents
        Dim iRow, aRowMin, aRowMax As Integer
        Dim enu As System.Collections.IEnumerator
        enu = e.RowList.GetEnumerator
        ' Same scan as for columns: iRow ends as the FirstRow of the last range, or 0 for an empty
        ' list.
        While enu.MoveNext
            aRowre = CType(enu.Current, FarPoint.Win.Spread.RowHeightChangeExtents)
            aRowMin = aRowre.FirstRow
            aRowMax = aRowre.LastRow
            For iRow = aRowMin To aRowMax
                Exit For
            Next
        End While
        BarArray_ReDim(0)                                      'ボタンをReDimする
        LinkArray_ReDim(0)                                     'ボタンをReDimする
        FpSpread4.Sheets(0).ClearShapes()
        ' The height of row iRow in the sender is copied to every row of FpSpread1, so that grid
        ' gets one uniform row height.
        sngRow = sender.Sheets(0).Rows(iRow).Height          '行高を取り出す
        Dim Row As FarPoint.Win.Spread.Row
        For Each Row In FpSpread1.Sheets(0).Rows
            Row.Height = sngRow
        Next
        Call F100Ver(Me, 2)
    End Sub

    '列位置検出
    Private Sub FpSpread_TopChange(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.TopChangeEventArgs) Handles FpSpread1.TopChange, FpSpread2.TopChange, FpSpread3.TopChange, FpSpread5.TopChange, FpSpread4.TopChange
        ' Scrolling is mirrored: grid 1's new top row is applied to viewport 0 of FpSpread4 and
        ' grid 4's to FpSpread1, keeping the two lists aligned.
        Select Case CInt(sender.tag)
            Case 1
                FpSpread4.SetViewportTopRow(0, e.NewTop)
            Case 2
            Case 3
            Case 4
                FpSpread1.SetViewportTopRow(0, e.NewTop)
            Case 5
        End Select
    End Sub

    'イベント形式のツリーデータ

    Private Sub TreeView_AfterCollapse(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterCollapse
        Dim intIndex As Short
        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
        intIndex = TreeView.GetIndex(eventSender)
        ' F100TreGak gets the node's Name and a mode: 0 on collapse, 1 on expand, 2 on select.
        Call F100TreGak(Me, Node.Name, 0)
    End Sub

    Private Sub TreeView_AfterExpand(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterExpand
        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
        Call F100TreGak(Me, Node.Name, 1)
        ' After the expand is recorded, F100Tre is called with 0 and the node's Name.
        Call F100Tre(Me, 0, Node.Name)
    End Sub

    Private Sub TreeView_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TreeView_0.GotFocus
        Call Got_Focus(sender)
        ' -1 marks that no grid holds focus while the tree does.
        intInd = -1
        Me.SplitContainer1.Tag = -1
    End Sub

    Private Sub TreeView_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TreeView_0.LostFocus
        Call Lost_Focus(sender)
    End Sub


    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Dim Node As System.Windows.Forms.TreeNode
        Node = e.Node()
        Call F100TreGak(Me, Node.Name, 2)

        ' Details are loaded per tab; on the second tab F100ProGet also gets grid 1's active row,
        ' as LeaveCell does.
        Select Case Me.TabControl4.SelectedIndex
            Case 0
                Call F100Mei(Me, 0, Node.Name)
            Case 1
                Call F100Mei(Me, 1, Node.Name)
                Call F100ProGet(Me, FpSpread1.Sheets(0).ActiveRowIndex)
        End Select
    End Sub

    Private Sub F100F_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' blnShown becomes True once the form has first been displayed.
        blnShown = True
    End Sub


    Private Sub tAppExcel_WorkbookActivate(ByVal Wb As Object)
        Dim frm As Object
        For Each frm In My.Application.OpenForms()
            If frm.Name = "E900F" Then
                ' Activating a workbook checks E900F's first radio button, the counterpart of the
                ' second one used in ec_DropDown.
                frm.RadioButtonArray(0).Checked = True
                Exit For
            End If
        Next
    End Sub

    Private Sub tAppExcel_WorkbookBeforeClose(ByVal Wb As Object, ByRef Cancel As Boolean)
        ' Closing a workbook is cancelled unless blnClose is set, so only code that sets it
        ' beforehand can close the workbook.
        If Not blnClose Then
            Cancel = True
        End If
    End Sub


    Private Sub tAppExcel_SheetChange(ByVal Sh As Object, ByVal Target As Microsoft.Office.Interop.Excel.Range)
        intChange = -1
        ' Same as the grid EditChange handler, but lngMID is passed as the last argument.
        If Change_End(Me, intTool, lngUID, lngMID) Then

        End If
    End Sub

    Private Sub tButton_Click(ByVal Ctrl As Microsoft.Office.Core.CommandBarButton, ByRef CancelDefault As Boolean)
        ' Screen updating stays off while the dialog is open and is turned back on at the end on
        ' both the OK and the other path.
        tAppExcel.ScreenUpdating = False        '画面更新をオフにする
        Call PBar(-1, 3, Me.Text & " 幅調整中")
        Call PBar(4, 0, "")
        Dim frmQ As New Q000F                   '行設定画面
        frmQ.Text = Me.Text & " 幅調整中"
        frmQ.strMode = "E900"
        frmQ.frm = Me
        ' Only OK saves: Saved is set True before Save, and intChange is then set to -1.
        If frmQ.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Call PBar(4, 0, "")
            tAppExcel.ActiveWorkbook.Saved = True         '保存をうながすメッセージを消す
            tAppExcel.ActiveWorkbook.Save()               '上書き保存する２４０８
            intChange = -1
        End If
        Call PBar(4, 0, "")
        Call PBar(1, 0, "")
        tAppExcel.ScreenUpdating = True        '画面更新をオンにする
    End Sub

    Public Sub newSSNum_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs)
        ' Cell (0,0) of the temporary grid becomes NumUD's value, and the grid is then removed
        ' from NumUD's controls so it acts once.
        NumUD.Value = sender.Sheets(0).GetValue(0, 0)                   '連番を更新する
        NumUD.Controls.Remove(sender)
    End Sub

End Class
