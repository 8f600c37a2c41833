Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.DrawingSpace
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.Drawing.Color
Imports ADODB
Imports Microsoft.Office.Interop


Partial Module F100B

    ''' <summary>
    ''' This routes a menu command. mn0 picks the menu and mn1 the item; the tab selections and
    ''' frm.intInd pick the table it applies to. Menus 3 and 6 are passed to menu_Events unchanged.
    ''' </summary>
    Public Sub F100Mnu(ByRef frm As F100F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)

        ' R1(0) is the single recordset slot that e.Open fills and e.Close releases. It is reused
        ' for every query in a loop.
        Dim e As New ADODB_Processing.Recordset
        Dim R1(0) As ADODB.Recordset
        ' ent00 and intRowNo start at 0 on every call. In the insert loop they carry the previous
        ' record's group and sequence from one selected range to the next.
        Dim ent00 As Integer
        Dim intRowNo As Integer

        ' Menus 1 and 2 run their own code here, menus 3 and 6 are handed on, and any other mn0
        ' value falls through, so the method returns having done nothing.
        Select Case mn0

            ' The edit menu branches first on TabControl1's page. Page 0 handles the graph's
            ' embedded workbook, page 1 handles detail rows, bars and the schedule tables, and
            ' page 2 has no code.
            Case 1      '編集メニュー

                Select Case frm.TabControl1.SelectedIndex

                    ' On the graph page only items 70 to 73 do anything. Any other mn1 matches no
                    ' Case and returns without effect.
                    Case 0      'グラフ

                        ' Inside this branch the tab index is always 0, so each Case 0 below
                        ' always matches.
                        Dim intTab As Short = CShort(frm.TabControl1.SelectedIndex)

                        Select Case mn1

                            ' Partial-detail insert opens the workbook through OLE_File first and
                            ' moves on to OLE_Edit for the same intInd only when that call returns
                            ' True.
                            Case 70    '部分詳細の挿入

                                Select Case intTab
                                    Case 0
                                        Dim FileNam As String
                                        Dim Ole As Label

                                        FileNam = "temp" & CStr(frm.intInd) & ".xls"

                                        ' The label "ole_label" plus intInd must exist on the
                                        ' selected TabControl2 page. With intInd 2, the file is
                                        ' temp2.xls and the label is ole_label2.
                                        Ole = DirectCast(frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls.Item("ole_label" & CStr(frm.intInd)), Label)

                                        ' The label is hidden only after OLE_File reports the
                                        ' workbook as opened.
                                        If OLE_File(frm, FileNam, Ole.Visible) Then

                                            'ブックを開いたので可視を不可視に。
                                            Ole.Visible = False

                                            ' OLE_Edit's result is not acted on. Both outcomes go
                                            ' on to drop the local label reference.
                                            If OLE_Edit(frm, frm.intInd) Then
                                            End If
                                        End If

                                        ' Setting Ole to Nothing only drops this local reference.
                                        ' The label control itself stays on its tab page, hidden
                                        ' or not.
                                        Ole = Nothing
                                End Select

                            ' Unlike items 70, 72 and 73, no workbook is opened here and no label
                            ' is looked up or hidden. Only OLE_Edit runs for the current intInd.
                            Case 71    'データの変更

                                Select Case intTab
                                    Case 0
                                        If OLE_Edit(frm, frm.intInd) Then
                                        End If
                                End Select


                            ' Insert and replace share one path and differ only in the flag passed
                            ' to OLE_File_FJ. The file name and label lookup follow the same
                            ' intInd rule as item 70.
                            Case 72, 73 '72:OLEファイルの挿入, 73:OLEファイルの差し替え

                                Select Case intTab
                                    Case 0
                                        Dim FileNam As String
                                        Dim Ole As Label

                                        FileNam = "temp" & CStr(frm.intInd) & ".xls"

                                        Ole = DirectCast(frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls.Item("ole_label" & CStr(frm.intInd)), Label)

                                        ' The second argument is True for replace (73) and False
                                        ' for insert (72).
                                        If OLE_File_FJ(frm, mn1 = 73, FileNam, Ole.Visible) Then

                                            'ブックを開いたので可視を不可視に。
                                            Ole.Visible = False

                                            ' As with item 70, OLE_Edit runs only after the
                                            ' workbook call succeeded, and its own result changes
                                            ' nothing that follows.
                                            If OLE_Edit(frm, frm.intInd) Then
                                            End If
                                        End If

                                        Ole = Nothing
                                End Select

                        End Select

                    ' Page 1 holds row cut, copy, paste, insert and delete on the detail grid,
                    ' plus items 50 and 51 that colour a bar. For insert and delete, frm.intInd
                    ' picks which table is the target.
                    Case 1  '詳細

                        Select Case mn1

                            ' If F100MeiCopDel or F100MeiCop returns False, no row is deleted and
                            ' neither the tree nor the grid is rebuilt.
                            Case 1  '行カット

                                With frm.FpSpread1

                                    ' While a cell is being edited, every row command only beeps.
                                    If .EditMode = False Then

                                        ' This branch copies the selection (F100MeiCopDel, then
                                        ' F100MeiCop) and then calls F100Del on each selected row
                                        ' whose id is above 99. It finishes by rebuilding the
                                        ' view.
                                        If F100MeiCopDel(frm.intTool,
                                                         frm.lngUID) Then

                                            If F100MeiCop(frm) Then
                                                Dim intSelRow As Integer    '選択行保存
                                                Dim intSelCol As Integer    '選択列保存
                                                Dim TmpRange As CellRange

                                                ' The active row and column are saved on both paths,
                                                ' but the active row is acted on only when the sheet
                                                ' is not in extended-select mode.
                                                intSelRow = .Sheets(0).ActiveRowIndex
                                                intSelCol = .Sheets(0).ActiveColumnIndex

                                                ' ExtendedSelect allows several separate ranges, so
                                                ' each range is visited in turn. Any other operation
                                                ' mode acts on the active row alone.
                                                If (.Sheets(0).OperationMode = OperationMode.ExtendedSelect) Then
                                                    For Each TmpRange In .Sheets(0).GetSelections()

                                                        ' The sheet's last row is never acted on. Each
                                                        ' selected range contributes only its first row, so
                                                        ' a multi-row range is handled once.
                                                        If TmpRange.Row < .Sheets(0).RowCount - 1 Then

                                                            ' Column 3 holds the detail id. frm.lngMID is
                                                            ' overwritten for each row because F100Del and
                                                            ' F100Ins read it from frm.
                                                            frm.lngMID = CInt(.Sheets(0).GetValue(TmpRange.Row, 3))

                                                            ' Ids 0 to 99 are refused for delete and insert
                                                            ' everywhere in this method. Each refused row shows
                                                            ' the message, so a selection with several refused
                                                            ' rows shows it several times.
                                                            If frm.lngMID > 99 Then
                                                                ' F100Del's result is not checked. The loop moves to
                                                                ' the next range whether the delete succeeded or
                                                                ' not.
                                                                If F100Del(frm) Then
                                                                End If
                                                            Else
                                                                Beep()
                                                                MessageBox.Show("削除できない明細が選択されています。" & vbCr &
                                                                                "実行できません。", "確認",
                                                                                MessageBoxButtons.OK,
                                                                                MessageBoxIcon.Information)
                                                            End If
                                                        End If
                                                    Next
                                                Else
                                                    ' The single-row path applies the same last-row
                                                    ' guard and the same id rule as the range loop, but
                                                    ' to the active row only.
                                                    If intSelRow < .Sheets(0).RowCount - 1 Then

                                                        frm.lngMID = CInt(.Sheets(0).GetValue(intSelRow, 3))

                                                        If frm.lngMID > 99 Then
                                                            If F100Del(frm) Then
                                                            End If
                                                        Else
                                                            Beep()
                                                            MessageBox.Show("削除できない明細が選択されています。" & vbCr &
                                                                            "実行できません。", "確認",
                                                                            MessageBoxButtons.OK,
                                                                            MessageBoxIcon.Information)

                                                        End If
                                                    End If
                                                End If

                                                ' The tree is cleared and rebuilt as T0, T1, T2,
                                                ' then F100TreSel restores a selection. This must
                                                ' come before F100Mei, which reads
                                                ' SelectedNode.Name. Tab index 1 reloads the full
                                                ' view instead.
                                                Select Case frm.TabControl3.SelectedIndex
                                                    Case 0
                                                        frm.TreeView(0).Nodes.Clear()
                                                        F100Tre(frm, 0, "T0")
                                                        F100Tre(frm, 0, "T1")
                                                        F100Tre(frm, 0, "T2")
                                                        F100TreSel(frm)
                                                        F100Mei(frm, 0, frm.TreeView(0).SelectedNode.Name)
                                                    Case 1
                                                        ' Both rebuild calls after a row edit pass 0 as the
                                                        ' second argument. The property dialog under menu 2
                                                        ' passes 2 instead.
                                                        F100All(frm, 0)

                                                End Select
                                            End If

                                        End If
                                    Else
                                        ' During edit mode the beep is the only feedback. No
                                        ' message box is shown and nothing is copied or deleted.
                                        Beep()
                                    End If
                                End With

                            ' This branch only copies; no row is removed here.
                            Case 2  '行コピー

                                With frm.FpSpread1

                                    If .EditMode = False Then
                                        ' Copy makes the same two calls as cut, in the same order,
                                        ' and F100MeiCop runs only after F100MeiCopDel returns
                                        ' True.
                                        If F100MeiCopDel(frm.intTool,
                                                         frm.lngUID) Then

                                            ' Nothing follows a successful copy. The tree and grid
                                            ' are not rebuilt and the form is not marked changed.
                                            If F100MeiCop(frm) Then
                                            End If

                                        End If
                                    Else
                                        Beep()
                                    End If
                                End With

                            ' Unlike cut and the grid insert and delete paths, paste sets
                            ' intChange and calls Change_End and F100SyuFlg after rebuilding the
                            ' view.
                            Case 3  '行貼り付け

                                With frm.FpSpread1

                                    ' While a cell is being edited, paste does nothing at all.
                                    ' There is no Else here, so not even a beep sounds.
                                    If .EditMode = False Then
                                        ' If F100MeiPst returns False, the view is not rebuilt,
                                        ' intChange stays as it was and Change_End is not called.
                                        If F100MeiPst(frm) Then

                                            Select Case frm.TabControl3.SelectedIndex

                                                Case 0
                                                    frm.TreeView(0).Nodes.Clear()
                                                    F100Tre(frm, 0, "T0")
                                                    F100Tre(frm, 0, "T1")
                                                    F100Tre(frm, 0, "T2")
                                                    F100TreSel(frm)
                                                    F100Mei(frm, 0, frm.TreeView(0).SelectedNode.Name)
                                                Case 1
                                                    F100All(frm, 0)
                                            End Select

                                            ' Paste marks the form changed (-1) and calls
                                            ' Change_End before F100SyuFlg, the same order used
                                            ' after the property dialog.
                                            frm.intChange = -1
                                            If Change_End(frm,
                                                          frm.intTool,
                                                          frm.lngUID, 0) Then
                                            End If

                                            ' F100SyuFlg runs whether Change_End returned True or
                                            ' False.
                                            F100SyuFlg(frm, 1, 0)
                                        End If
                                    End If
                                End With


                            ' Row insert dispatches on intInd. -1 is the tree context, 1 the
                            ' detail grid, 2 refuses with a message, 3 spreads the quantity over
                            ' the schedule months, and 4 and 5 have no code.
                            Case 8  '行挿入

                                ' Any intInd value other than -1, 1, 2 and 3 leaves this item
                                ' without effect, because Cases 4 and 5 are empty and there is no
                                ' Case Else.
                                If IsNumeric(frm.intInd) Then
                                    Select Case frm.intInd

                                        Case 5  '工程行のコンテキストの行挿入

                                        Case -1   'ノード行挿入
                                            ' Node names carry a one-character prefix before the
                                            ' id, so Mid from position 2 yields the id. Ids of 99
                                            ' or less do nothing here, with no message.
                                            If CInt(Mid(frm.TreeView(0).SelectedNode.Name, 2)) > 99 Then

                                                ' Progress is shown with PBar(-1, 2, text), then
                                                ' PBar(4, ...) before and after F100Ins, and closed
                                                ' with PBar(1, ...). The tree delete under item 9
                                                ' wraps F100Del in the same four calls.
                                                PBar(-1, 2, "行挿入 実行中")
                                                PBar(4, 0, "")
                                                ' The parent node's name carries the same
                                                ' one-character prefix, so Mid from position 2 gives
                                                ' the parent's id as well.
                                                ent00 = CInt(Mid(frm.TreeView(0).SelectedNode.Parent.Name, 2))

                                                frm.lngMID = CInt(Mid(frm.TreeView(0).SelectedNode.Name, 2))
                                                ' F100Ins's result does not change what follows. The
                                                ' selection move, F100TreGak and the tree rebuild
                                                ' all run in every case.
                                                If F100Ins(frm) Then
                                                End If

                                                PBar(4, 0, "")
                                                PBar(1, 0, "")

                                                ' The selection moves to the parent before
                                                ' F100TreGak, so it is the parent's name that
                                                ' F100TreGak receives.
                                                frm.TreeView(0).SelectedNode = frm.TreeView(0).SelectedNode.Parent

                                                F100TreGak(frm,
                                                           frm.TreeView(0).SelectedNode.Name,
                                                           2)
                                                ' The tree is cleared only after F100TreGak has been
                                                ' given the parent's name. The rebuild from T0, T1
                                                ' and T2 then follows, as after a cut.
                                                frm.TreeView(0).Nodes.Clear()

                                                F100Tre(frm,
                                                         0,
                                                         "T0")
                                                F100Tre(frm,
                                                        0,
                                                        "T1")
                                                F100Tre(frm,
                                                        0,
                                                        "T2")
                                                F100TreSel(frm)
                                                F100Mei(frm,
                                                        0,
                                                        frm.TreeView(0).SelectedNode.Name)
                                            End If

                                        ' Grid insert walks the selection like cut does. For each
                                        ' range it first looks up the row's t_0100 record, which
                                        ' decides whether lngMID moves to this row's id.
                                        Case 1
                                            With frm.FpSpread1
                                                If .EditMode = False Then

                                                    Dim intSelRow As Integer    '選択行保存
                                                    Dim intSelCol As Integer    '選択列保存
                                                    Dim TmpRange As CellRange

                                                    intSelRow = .Sheets(0).ActiveRowIndex
                                                    intSelCol = .Sheets(0).ActiveColumnIndex

                                                    If (.Sheets(0).OperationMode = OperationMode.ExtendedSelect) Then
                                                        For Each TmpRange In .Sheets(0).GetSelections()
                                                            If TmpRange.Row < .Sheets(0).RowCount - 1 Then

                                                                ' Column 3's id is kept in intNo rather than written
                                                                ' straight into lngMID, because the record lookup
                                                                ' below decides whether lngMID takes it.
                                                                Dim intNo As Integer = CInt(.Sheets(0).GetValue(TmpRange.Row, 3))
                                                                ' The seven parts are the table select followed by
                                                                ' three name-and-value pairs, for tin000, int000 and
                                                                ' int001.
                                                                Dim strSQLt(6) As String
                                                                strSQLt(0) = SQL_SELECT_FROM("t_0100")
                                                                strSQLt(1) = " WHERE tin000 = "
                                                                ' tin000 is the tool number plus 20, so tool 3
                                                                ' queries 23. All three values are integers turned
                                                                ' into text and concatenated into the WHERE clause.
                                                                strSQLt(2) = CStr(frm.intTool + 20)
                                                                strSQLt(3) = " AND int000 = "
                                                                strSQLt(4) = CStr(frm.lngUID)
                                                                strSQLt(5) = " AND int001 = "
                                                                strSQLt(6) = CStr(intNo)

                                                                ' String.Concat joins the parts in index order with
                                                                ' no separators, so each fragment carries its own
                                                                ' spaces. Tool 3, user id 17 and id 120 give "...
                                                                ' WHERE tin000 = 23 AND int000 = 17 AND int001 =
                                                                ' 120".
                                                                Dim strSQL_rst00 As String = String.Concat(strSQLt)

                                                                ' When the query fails or finds no record, lngMID
                                                                ' keeps whatever value it already held, and the > 99
                                                                ' check below uses that value.
                                                                If e.Open(
                                                                            My.Settings.ADODB_ConnectionClass, R1(0), strSQL_rst00,
                                                                            ADODB.CursorTypeEnum.adOpenForwardOnly,
                                                                            ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                                    Try
                                                                        ' Only the first record is read. BOF and EOF both
                                                                        ' False means the query returned at least one row.
                                                                        If (R1(0).BOF = False And R1(0).EOF = False) = True Then
                                                                            ' ent00 starts at 0, so the first record read takes
                                                                            ' this branch only when its int002 is 0. Otherwise
                                                                            ' the Else below sets lngMID to this row's id
                                                                            ' directly.
                                                                            If ent00 = R1(0).Fields("int002").Value Then
                                                                                ' Within the same int002 group, a row whose int003
                                                                                ' is exactly 2 above the previous record's (previous
                                                                                ' 4, this 6) does not update lngMID. F100Ins then
                                                                                ' runs with the id left from the earlier row. The
                                                                                ' first record read (intRowNo 0) always updates it.
                                                                                If intRowNo = 0 Or
                                                                                        (intRowNo + 2) <> R1(0).Fields("int003").Value Then
                                                                                    frm.lngMID = intNo
                                                                                End If
                                                                            Else
                                                                                '生データにはない明細なので挿入行ではない。
                                                                                frm.lngMID = intNo

                                                                            End If

                                                                            ' The group and sequence are carried to the next
                                                                            ' selected range, so each comparison is against the
                                                                            ' record read just before it.
                                                                            ent00 = CInt(R1(0).Fields("int002").Value)
                                                                            intRowNo = CInt(R1(0).Fields("int003").Value)
                                                                        End If

                                                                    Catch ex As System.Exception
                                                                        ' A failure while reading fields is logged at level
                                                                        ' 1. The row still goes on to the > 99 check with
                                                                        ' lngMID as it stood before the failure.
                                                                        Log(1, ex.Message, EventLogEntryType.Error)
                                                                    Finally
                                                                        ' The recordset is closed whether or not reading the
                                                                        ' fields threw.
                                                                        e.Close(R1(0))
                                                                    End Try

                                                                Else
                                                                    ' A failed open is logged as a warning from
                                                                    ' e.Exception. ent00 and intRowNo are not updated,
                                                                    ' so the next range is compared with the last record
                                                                    ' that was read.
                                                                    Log(2, e.Exception, EventLogEntryType.Warning)
                                                                End If

                                                                ' A refused row only beeps and shows the message.
                                                                ' The loop still moves on to the next selected
                                                                ' range.
                                                                If frm.lngMID > 99 Then
                                                                    If F100Ins(frm) Then
                                                                    End If
                                                                Else
                                                                    Beep()
                                                                    MessageBox.Show("挿入できない明細が選択されています。" & vbCr &
                                                                                    "実行できません。", "確認",
                                                                                    MessageBoxButtons.OK,
                                                                                    MessageBoxIcon.Information)
                                                                End If
                                                            End If
                                                        Next
                                                    Else
                                                        ' Without extended selection there is no t_0100
                                                        ' lookup, and the active row's column 3 id goes
                                                        ' straight into lngMID.
                                                        If intSelRow < .Sheets(0).RowCount - 1 Then

                                                            frm.lngMID = CInt(.Sheets(0).GetValue(intSelRow, 3))

                                                            If frm.lngMID > 99 Then
                                                                If F100Ins(frm) Then
                                                                End If
                                                            Else
                                                                Beep()
                                                                MessageBox.Show("挿入できない明細が選択されています。" & vbCr &
                                                                                "実行できません。", "確認",
                                                                                MessageBoxButtons.OK,
                                                                                MessageBoxIcon.Information)

                                                            End If
                                                        End If
                                                    End If

                                                    ' The view is rebuilt once, after all ranges have
                                                    ' been processed, not after each insert.
                                                    Select Case frm.TabControl3.SelectedIndex
                                                        Case 0
                                                            frm.TreeView(0).Nodes.Clear()
                                                            F100Tre(frm,
                                                                     0,
                                                                    "T0")
                                                            F100Tre(frm, 0, "T1")
                                                            F100Tre(frm, 0, "T2")
                                                            F100TreSel(frm)
                                                            F100Mei(frm, 0, frm.TreeView(0).SelectedNode.Name)
                                                        Case 1
                                                            F100All(frm, 0)
                                                    End Select
                                                Else
                                                    Beep()
                                                End If
                                            End With
                                        ' The construction-period table refuses row insert
                                        ' outright. Nothing is read or changed.
                                        Case 2
                                            Beep()
                                            MessageBox.Show("施工期間の表に、行挿入はできません。", "確認",
                                                            MessageBoxButtons.OK,
                                                            MessageBoxIcon.Information)
                                        ' The quantity spread sets Q000F_Action to 6 and drops it
                                        ' to 0 if any month already has a quantity. It may then
                                        ' ask through F103F, and only at 6 are columns 6 to 10 of
                                        ' SpreadDT3 filled from the active grid row.
                                        Case 3       'グラフ率で施工数量の一部を
                                            ' The setting is reset to 6 at the start of every run,
                                            ' so a 0 left by an earlier run cannot carry over into
                                            ' this one.
                                            My.Settings.Q000F_Action = 6

                                            '数量を入れたことがあるかどうか
                                            For ii As Integer = 0 To frm.SpreadDT3.Rows.Count - 1
                                                ' The first nonzero quantity in column 6 switches
                                                ' the action to 0, which means an earlier spread
                                                ' exists and must be confirmed. If every row is 0,
                                                ' the action stays 6 and the spread runs at once.
                                                If frm.SpreadDT3.Rows(ii).Item(6) <> 0 Then
                                                    My.Settings.Q000F_Action = 0

                                                    Exit For

                                                End If
                                            Next ii

                                            If My.Settings.Q000F_Action = 0 Then '0:数量を変更しようとしている
                                                ' When F100F_SekouSuu_ShowForm is True, the
                                                ' confirmation dialog is skipped and existing
                                                ' quantities are always overwritten.
                                                If My.Settings.F100F_SekouSuu_ShowForm = False Then
                                                    ' F103Sho receives both the new dialog and this
                                                    ' form. Its intCancel is read right after F103Sho
                                                    ' returns.
                                                    Dim FE103 As New F103F
                                                    F103B.F103Sho(FE103, frm)

                                                    ' Only intCancel 0 turns the action back to 6. Any
                                                    ' other value leaves it at 0, and nothing below
                                                    ' runs.
                                                    If FE103.intCancel = 0 Then
                                                        My.Settings.Q000F_Action = 6 '数量の変更に変えて処理をする
                                                    End If

                                                    FE103 = Nothing
                                                Else
                                                    My.Settings.Q000F_Action = 6 '数量の変更に変えて処理をする

                                                End If
                                            End If

                                            ' The setting can still be 0 here only when the dialog
                                            ' was shown and intCancel was not 0. In that case
                                            ' SpreadDT3 keeps every value it had.
                                            If My.Settings.Q000F_Action = 6 Then

                                                Const X_COL08 As Integer = 8
                                                Const X_COL12 As Integer = 12

                                                With frm.FpSpread1

                                                    ' Quantity comes from column 8 and budget from
                                                    ' column 12 of sheet 0's active row, read through
                                                    ' ActiveSheet. Both reads refer to the same row only
                                                    ' while sheet 0 is the active sheet.
                                                    Dim dblSuryo As Decimal = CDec(.ActiveSheet.GetValue(.Sheets(0).ActiveRowIndex, X_COL08))      '施工数量（選択した行）
                                                    ' The budget amount is held as Single, so the column
                                                    ' 7 amounts are computed at Single precision before
                                                    ' the half-up rounding to two places.
                                                    Dim SglKoujiGaku As Single = CSng(.ActiveSheet.GetValue(.Sheets(0).ActiveRowIndex, X_COL12))    '実行予算価格
                                                    Dim sglGraph As Single

                                                    Dim intSage As Integer

                                                    intSage = 0
                                                    ' intSage is the denominator of the spread: the sum
                                                    ' of F100DayCou over every schedule row in SpreadDT2
                                                    ' (column 5 start, column 6 end). Each month then
                                                    ' gets dblSuryo × its own count / intSage. For
                                                    ' example, quantity 120, rows counting 40 and 20
                                                    ' (intSage 60), and a month counting 15 gives that
                                                    ' month 120 × 15 / 60 = 30.
                                                    For ii As Integer = 0 To frm.SpreadDT2.Rows.Count - 1
                                                        ' intSage is computed once, before any month is
                                                        ' filled, so every month piece of every schedule row
                                                        ' is divided by the same total.
                                                        intSage = intSage + F100DayCou(frm,
                                                                                       frm.SpreadDT2.Rows(ii).Item(5),
                                                                                       frm.SpreadDT2.Rows(ii).Item(6))
                                                    Next ii
                                                    ' Column 6 is zeroed before the spread because every
                                                    ' month below is filled by adding to it. Skipping
                                                    ' this would stack a second spread on top of the
                                                    ' first.
                                                    For ii As Integer = 0 To frm.SpreadDT3.Rows.Count - 1
                                                        frm.SpreadDT3.Rows(ii).Item(6) = 0
                                                    Next ii
                                                    ' Each schedule row is cut into calendar months, and
                                                    ' each month piece is added to the SpreadDT3 row for
                                                    ' that month.
                                                    For ii As Integer = 0 To frm.SpreadDT2.Rows.Count - 1

                                                        ' The start and end are taken from columns 5 and 6
                                                        ' of the schedule row and converted to Date on
                                                        ' assignment.
                                                        Dim dtmStr As Date = frm.SpreadDT2.Rows(ii).Item(5)
                                                        Dim dtmEnd As Date = frm.SpreadDT2.Rows(ii).Item(6)
                                                        Dim dtmSty As Date   'この行の処理用：開始期間

                                                        'グラフ計算のため月末を取得
                                                        If IsNothing(dtmStr) Or IsNothing(dtmEnd) Then
                                                            Continue For
                                                        End If

                                                        'でーたを月単位で処理をする。
                                                        dtmSty = DateSerial(Year(dtmStr), Month(dtmStr), 1)
                                                        ' dtmSty starts on the 1st of the start month and
                                                        ' steps one month at a time. The loop ends after the
                                                        ' month that contains dtmEnd, so every month the row
                                                        ' touches is visited once.
                                                        Do Until dtmSty.Date > dtmEnd.Date

                                                            ' There are four spans per month. If the start and
                                                            ' end fall in the same month, the span is start to
                                                            ' end. In the start month it is start to month end.
                                                            ' In the end month it is the 1st to the end. Any
                                                            ' middle month is counted whole. DateSerial with day
                                                            ' 0 of the next month gives the last day of this
                                                            ' month.
                                                            If DateDiff(DateInterval.Month, dtmStr, dtmSty) = 0 Then
                                                                '開始月
                                                                If DateDiff(DateInterval.Month, dtmEnd, dtmSty) = 0 Then
                                                                    '開始月＝終了月
                                                                    For kk As Integer = 0 To frm.SpreadDT3.Rows.Count - 1
                                                                        ' A month's share lands only on the SpreadDT3 row
                                                                        ' whose column 5 equals that month's 1st day. If no
                                                                        ' such row exists, the share is not stored anywhere.
                                                                        ' Exit For means only the first matching row
                                                                        ' receives it.
                                                                        If (frm.SpreadDT3.Rows(kk).Item(5) = dtmSty) Then
                                                                            frm.SpreadDT3.Rows(kk).Item(6) =
                                                                                frm.SpreadDT3.Rows(kk).Item(6) + (dblSuryo * (F100DayCou(frm, dtmStr, dtmEnd) / intSage))
                                                                            'グラフ率配分後
                                                                            sglGraph = CDbl(frm.SpreadDT3.Rows(kk).Item(6)) / dblSuryo
                                                                            ' Column 7 is recomputed from the accumulated column
                                                                            ' 6 of this month, not added to. A month fed by
                                                                            ' several schedule rows therefore ends with the
                                                                            ' amount for its full share. Rounding is half-up to
                                                                            ' 2 places: 1234.5 × 0.25 = 308.625 becomes 308.63.
                                                                            frm.SpreadDT3.Rows(kk).Item(7) = Int(SglKoujiGaku * sglGraph * 100 + 0.5F) / 100    '実行額
                                                                            Exit For
                                                                        End If
                                                                    Next kk
                                                                Else
                                                                    '開始月＜＞終了月
                                                                    For kk As Integer = 0 To frm.SpreadDT3.Rows.Count - 1
                                                                        If (frm.SpreadDT3.Rows(kk).Item(5) = dtmSty) Then
                                                                            ' For a row running from the 20th of one month to
                                                                            ' the 10th two months later, the loop visits three
                                                                            ' months. It counts the 20th to the first month's
                                                                            ' end, then the whole middle month, then the 1st to
                                                                            ' the 10th.
                                                                            frm.SpreadDT3.Rows(kk).Item(6) =
                                                                                frm.SpreadDT3.Rows(kk).Item(6) + (dblSuryo *
                                                                                (F100DayCou(frm, dtmStr, DateSerial(Year(dtmSty), Month(dtmSty) + 1, 0)) / intSage))
                                                                            'グラフ率配分後
                                                                            sglGraph = CDbl(frm.SpreadDT3.Rows(kk).Item(6)) / dblSuryo
                                                                            frm.SpreadDT3.Rows(kk).Item(7) = Int(SglKoujiGaku * sglGraph * 100 + 0.5F) / 100    '実行額
                                                                            Exit For
                                                                        End If
                                                                    Next kk
                                                                End If
                                                            Else
                                                                If DateDiff(DateInterval.Month, dtmEnd, dtmSty) = 0 Then
                                                                    '終了月
                                                                    For kk As Integer = 0 To frm.SpreadDT3.Rows.Count - 1
                                                                        If (frm.SpreadDT3.Rows(kk).Item(5) = dtmSty) Then
                                                                            ' In the end month dtmSty is already the 1st, so the
                                                                            ' piece runs from the 1st to dtmEnd.
                                                                            frm.SpreadDT3.Rows(kk).Item(6) =
                                                                                frm.SpreadDT3.Rows(kk).Item(6) + (dblSuryo * (F100DayCou(frm, dtmSty, dtmEnd) / intSage))
                                                                            'グラフ率配分後
                                                                            sglGraph = CDbl(frm.SpreadDT3.Rows(kk).Item(6)) / dblSuryo
                                                                            frm.SpreadDT3.Rows(kk).Item(7) = Int(SglKoujiGaku * sglGraph * 100 + 0.5F) / 100    '実行額
                                                                            Exit For
                                                                        End If
                                                                    Next kk
                                                                Else
                                                                    For kk As Integer = 0 To frm.SpreadDT3.Rows.Count - 1
                                                                        If (frm.SpreadDT3.Rows(kk).Item(5) = dtmSty) Then
                                                                            ' The middle-month piece runs from the 1st to the
                                                                            ' last day of dtmSty's month, and the day-1
                                                                            ' DateSerial is equal to dtmSty itself.
                                                                            frm.SpreadDT3.Rows(kk).Item(6) = frm.SpreadDT3.Rows(kk).Item(6) + (dblSuryo * (F100DayCou(frm, DateSerial(Year(dtmSty), Month(dtmSty), 1), DateSerial(Year(dtmSty), Month(dtmSty) + 1, 0)) / intSage))
                                                                            'グラフ率配分後
                                                                            sglGraph = CDbl(frm.SpreadDT3.Rows(kk).Item(6)) / dblSuryo
                                                                            frm.SpreadDT3.Rows(kk).Item(7) = Int(SglKoujiGaku * sglGraph * 100 + 0.5F) / 100    '実行額
                                                                            Exit For
                                                                        End If
                                                                    Next kk
                                                                End If
                                                            End If

                                                            ' DateSerial rolls month 13 into January of the next
                                                            ' year, so the loop crosses year ends.
                                                            dtmSty = DateSerial(Year(dtmSty), Month(dtmSty) + 1, 1)
                                                        Loop

                                                    Next ii

                                                    '施工期間高の累計
                                                    Dim dblCou5 As Decimal
                                                    ' The three running totals are locals of this
                                                    ' branch, so they start at 0 on every run. dblCou5
                                                    ' sums quantities, sglCou3 shares and sglCou4
                                                    ' amounts.
                                                    Dim sglCou3 As Single
                                                    Dim sglCou4 As Single
                                                    ' Totals build in the table's row order, so
                                                    ' SpreadDT3 rows are expected in month order. Column
                                                    ' 8 is the running quantity, column 9 the running
                                                    ' share, and column 10 the running column 7 amount.
                                                    ' Column 7 must hold a number in every row, because
                                                    ' CDbl on DBNull throws.
                                                    For ii As Integer = 0 To frm.SpreadDT3.Rows.Count - 1
                                                        ' A DBNull quantity leaves dblCou5 unchanged, so
                                                        ' column 8 on that row repeats the previous running
                                                        ' total.
                                                        If Not IsDBNull(frm.SpreadDT3.Rows(ii).Item(6)) Then
                                                            dblCou5 = dblCou5 + CDbl(frm.SpreadDT3.Rows(ii).Item(6))
                                                        End If
                                                        frm.SpreadDT3.Rows(ii).Item(8) = dblCou5

                                                        If dblSuryo > 0 Then
                                                            If Not IsDBNull(frm.SpreadDT3.Rows(ii).Item(6)) Then
                                                                If CDbl(frm.SpreadDT3.Rows(ii).Item(6)) > 0 Then
                                                                    ' Each month's share is rounded to 2 places before
                                                                    ' it is added. Quantity 120 split 40/40/40 gives
                                                                    ' 0.33 three times, so column 9 ends at 0.99 rather
                                                                    ' than 1. Rows that are zero, negative or DBNull,
                                                                    ' and any quantity of 0 or less, add nothing here.
                                                                    ' This also keeps the division away from a zero
                                                                    ' quantity.
                                                                    sglCou3 = sglCou3 + Int(CDbl(frm.SpreadDT3.Rows(ii).Item(6)) / dblSuryo * 100 + 0.5) / 100
                                                                End If
                                                            End If
                                                        End If

                                                        ' Column 9 is written on every row, repeating the
                                                        ' last total wherever a row added nothing.
                                                        frm.SpreadDT3.Rows(ii).Item(9) = sglCou3     '進捗グラフ率累計

                                                        ' Rows that received no month piece keep the column
                                                        ' 7 amount they had before, and that amount still
                                                        ' enters the running total in column 10.
                                                        sglCou4 = sglCou4 + CDbl(frm.SpreadDT3.Rows(ii).Item(7))
                                                        frm.SpreadDT3.Rows(ii).Item(10) = sglCou4   '実行額累計
                                                    Next ii

                                                    ' Runs only after columns 6 to 10 are fully
                                                    ' recomputed.
                                                    F100ProPut(frm, 1)

                                                    ' The changed flag and F100SyuFlg follow F100ProPut.
                                                    ' Unlike paste and the property dialog, this path
                                                    ' does not call Change_End.
                                                    frm.intChange = -1
                                                    F100SyuFlg(frm, 1, 0)
                                                End With
                                            End If

                                        Case 4

                                    End Select
                                End If

                            ' Row delete dispatches on intInd like insert. -1 is the tree node, 1
                            ' the detail grid, 2 the resource description, 3 clears the quantity
                            ' spread, 4 deletes the highlighted bar and 5 refuses.
                            Case 9  '行削除

                                If IsNumeric(frm.intInd) Then
                                    Select Case frm.intInd

                                        Case -1

                                            '工程行のコンテキストの行削除
                                            frm.lngMID = CInt(Mid(frm.TreeView(0).SelectedNode.Name, 2))

                                            ' Unlike the tree insert, a tree delete refused by the
                                            ' id rule shows the cannot-delete message.
                                            If frm.lngMID > 99 Then

                                                PBar(-1, 2, "行削除 実行中")
                                                PBar(4, 0, "")

                                                If F100Del(frm) Then
                                                End If

                                                PBar(4, 0, "")
                                                PBar(1, 0, "")

                                                ' As with insert, the selection moves to the parent
                                                ' before F100TreGak, so only the parent's name is
                                                ' used after F100Del.
                                                frm.TreeView(0).SelectedNode = frm.TreeView(0).SelectedNode.Parent
                                                F100TreGak(frm,
                                                           frm.TreeView(0).SelectedNode.Name,
                                                           2)
                                                frm.TreeView(0).Nodes.Clear()
                                                F100Tre(frm,
                                                        0,
                                                        "T0")
                                                F100Tre(frm,
                                                        0,
                                                        "T1")
                                                F100Tre(frm,
                                                        0,
                                                        "T2")
                                                F100TreSel(frm)
                                                F100Mei(frm,
                                                        0,
                                                        frm.TreeView(0).SelectedNode.Name)
                                            Else
                                                Beep()
                                                MessageBox.Show("削除できない明細が選択されています。" & vbCr &
                                                                "実行できません。", "確認",
                                                                MessageBoxButtons.OK,
                                                                MessageBoxIcon.Information)

                                            End If
                                        ' Grid delete walks the selection the same way as cut, but
                                        ' without copying first and without the t_0100 lookup that
                                        ' insert does.
                                        Case 1
                                            With frm.FpSpread1
                                                If .EditMode = False Then
                                                    Dim intSelRow As Integer    '選択行保存
                                                    Dim intSelCol As Integer    '選択列保存
                                                    Dim TmpRange As CellRange

                                                    intSelRow = .Sheets(0).ActiveRowIndex
                                                    intSelCol = .Sheets(0).ActiveColumnIndex

                                                    If (.Sheets(0).OperationMode = OperationMode.ExtendedSelect) Then
                                                        For Each TmpRange In .Sheets(0).GetSelections()
                                                            If TmpRange.Row < .Sheets(0).RowCount - 1 Then

                                                                frm.lngMID = CInt(.Sheets(0).GetValue(TmpRange.Row, 3))

                                                                If frm.lngMID > 99 Then
                                                                    If F100Del(frm) Then
                                                                    End If
                                                                Else
                                                                    Beep()
                                                                    MessageBox.Show("削除できない明細が選択されています。" & vbCr &
                                                                                    "実行できません。", "確認",
                                                                                    MessageBoxButtons.OK,
                                                                                    MessageBoxIcon.Information)
                                                                End If
                                                            End If
                                                        Next
                                                    Else
                                                        If intSelRow < .Sheets(0).RowCount - 1 Then

                                                            frm.lngMID = CInt(.Sheets(0).GetValue(intSelRow, 3))

                                                            If frm.lngMID > 99 Then
                                                                If F100Del(frm) Then
                                                                End If
                                                            Else
                                                                Beep()
                                                                MessageBox.Show("削除できない明細が選択されています。" & vbCr &
                                                                                "実行できません。", "確認",
                                                                                MessageBoxButtons.OK,
                                                                                MessageBoxIcon.Information)

                                                            End If
                                                        End If

                                                    End If
                                                    Select Case frm.TabControl3.SelectedIndex
                                                        Case 0
                                                            frm.TreeView(0).Nodes.Clear()
                                                            F100Tre(frm,
                                                                     0,
                                                                    "T0")
                                                            F100Tre(frm,
                                                                     0,
                                                                    "T1")
                                                            F100Tre(frm,
                                                                     0,
                                                                    "T2")
                                                            F100TreSel(frm)
                                                            F100Mei(frm,
                                                                    0,
                                                                    frm.TreeView(0).SelectedNode.Name)
                                                        Case 1
                                                            F100All(frm, 0)
                                                    End Select
                                                Else
                                                    Beep()
                                                End If
                                            End With
                                        ' Only FpSpread2's edit state is checked here. F100ProDel
                                        ' runs whatever state FpSpread1 is in, and its result is
                                        ' ignored.
                                        Case 2  '資源の説明を削除

                                            If frm.FpSpread2.EditMode = False Then
                                                If F100ProDel(frm) Then
                                                End If
                                            Else
                                                Beep()
                                            End If

                                        ' The beep sounds before the confirmation question. A No
                                        ' answer leaves every SpreadDT3 value as it was.
                                        Case 3  '施工期間の数量を削除

                                            Beep()

                                            If MessageBox.Show("施工数量の指定をクリアします。よろしいですか？", "確認",
                                                               MessageBoxButtons.YesNo,
                                                               MessageBoxIcon.Information) = DialogResult.Yes Then

                                                ' This is the same quantity column 8 used by the
                                                ' spread.
                                                Const X_COL08 As Integer = 8

                                                With frm.FpSpread1

                                                    ' The quantity is read from the active grid row in
                                                    ' the same way as in the spread, and it serves only
                                                    ' the guard in the totals loop.
                                                    Dim dblSuryo As Decimal = CDec(.ActiveSheet.GetValue(.Sheets(0).ActiveRowIndex, X_COL08))

                                                    ' Only column 6 is cleared; column 7 keeps its
                                                    ' amounts. The column 10 total below therefore still
                                                    ' sums the existing amounts.
                                                    For ii As Integer = 0 To frm.SpreadDT3.Rows.Count - 1
                                                        frm.SpreadDT3.Rows(ii).Item(6) = 0
                                                    Next ii

                                                    '施工期間高の累計
                                                    Dim dblCou5 As Decimal
                                                    Dim sglCou3 As Single
                                                    Dim sglCou4 As Single
                                                    For ii As Integer = 0 To frm.SpreadDT3.Rows.Count - 1
                                                        If Not IsDBNull(frm.SpreadDT3.Rows(ii).Item(6)) Then
                                                            dblCou5 = dblCou5 + CDbl(frm.SpreadDT3.Rows(ii).Item(6))
                                                        End If
                                                        frm.SpreadDT3.Rows(ii).Item(8) = dblCou5

                                                        ' Column 6 has just been zeroed, so column 8 is 0 in
                                                        ' every row. Column 9 adds nothing, because this
                                                        ' branch adds only positive values.
                                                        If dblSuryo > 0 Then
                                                            If Not IsDBNull(frm.SpreadDT3.Rows(ii).Item(6)) Then
                                                                If CDbl(frm.SpreadDT3.Rows(ii).Item(6)) > 0 Then
                                                                    sglCou3 = sglCou3 + Int(CDbl(frm.SpreadDT3.Rows(ii).Item(6)) / dblSuryo * 100 + 0.5) / 100
                                                                End If

                                                            End If
                                                        End If
                                                        frm.SpreadDT3.Rows(ii).Item(9) = sglCou3    '進捗グラフ率累計
                                                        sglCou4 = sglCou4 + CDbl(frm.SpreadDT3.Rows(ii).Item(7))
                                                        frm.SpreadDT3.Rows(ii).Item(10) = sglCou4       '実行額累計

                                                    Next ii
                                                    ' F100ProPut, the changed flag and F100SyuFlg follow
                                                    ' in the same order as after a spread, again without
                                                    ' Change_End.
                                                    F100ProPut(frm, 1)

                                                    frm.intChange = -1
                                                    F100SyuFlg(frm, 1, 0)
                                                End With
                                            End If

                                        Case 4
                                            ' Only the first bar coloured LightYellow is deleted.
                                            ' Its Tag holds the detail id, and F100Ver(frm, 2)
                                            ' runs only when F100Del succeeds.
                                            For Each Ole As Object In frm.FpSpread4.Sheets(0).DrawingContainer.ContainedObjects
                                                ' The shape is looked up on ActiveSheet by the name
                                                ' of an object found on sheet 0, so the two lookups
                                                ' refer to the same shape only while sheet 0 is
                                                ' active.
                                                Dim Bar As PSShape = frm.FpSpread4.ActiveSheet.GetShape(DirectCast(Ole, PSShape).Name)
                                                If Bar.BackColor = System.Drawing.Color.LightYellow Then
                                                    frm.lngMID = CInt(DirectCast(Bar, PSObject).Tag)
                                                    If F100Del(frm) Then
                                                        F100Ver(frm, 2)

                                                    End If
                                                    ' Exit For sits outside the success check, so a
                                                    ' failed F100Del still ends the search, and F100Ver
                                                    ' is not called.
                                                    Exit For
                                                End If

                                            Next

                                        ' The graph-rate table refuses row delete with a message
                                        ' and changes nothing.
                                        Case 5
                                            Beep()
                                            MessageBox.Show("グラフ率の表で、行削除はできません。", "確認",
                                                            MessageBoxButtons.OK,
                                                            MessageBoxIcon.Information)

                                        ' Any other intInd value leaves the delete item without
                                        ' effect.
                                        Case Else
                                    End Select
                                End If

                            Case 50

                                frm.strLin = "+"
                                ' strLin is set to "+" even when no bar matches. Bars are named
                                ' "Activity" followed by the id, and only ids below BarArray_Count
                                ' are searched.
                                If frm.lngMID < frm.BarArray_Count() Then
                                    For Each Ole As Object In frm.FpSpread4.Sheets(0).DrawingContainer.ContainedObjects
                                        Dim Bar As PSShape = frm.FpSpread4.ActiveSheet.GetShape(DirectCast(Ole, PSShape).Name)
                                        ' The name comparison is exact, so lngMID 12 matches
                                        ' "Activity12" and not "Activity120".
                                        If Bar.Name = "Activity" & frm.lngMID.ToString() Then
                                            Bar.BackColor = System.Drawing.Color.LightPink
                                            ' Only the first bar with a matching name is coloured.
                                            ' Bars coloured earlier keep their colour.
                                            Exit For
                                        End If
                                    Next
                                End If

                            Case 51

                                ' Same as item 50 but sets "-". The matched bar is coloured
                                ' LightPink in both cases.
                                frm.strLin = "-"
                                If frm.lngMID < frm.BarArray_Count() Then
                                    For Each Ole As Object In frm.FpSpread4.Sheets(0).DrawingContainer.ContainedObjects
                                        Dim Bar As PSShape = frm.FpSpread4.ActiveSheet.GetShape(DirectCast(Ole, PSShape).Name)
                                        If Bar.Name = "Activity" & frm.lngMID.ToString() Then
                                            Bar.BackColor = System.Drawing.Color.LightPink
                                            Exit For
                                        End If
                                    Next
                                End If

                            Case Else
                        End Select
                    Case 2

                End Select

            Case 2
                ' The index is narrowed to Short here and passed to BarArray_Get.
                Dim intInd As Short = frm.intInd

                ' Only item 3 has code. Items 30 to 33 are listed but do nothing.
                Select Case mn1

                    Case 3  '行アイテムのコンテキストのプロパティー

                        ' The property dialog is offered only on TabControl1 page 1. Pages 0 and 2
                        ' have empty branches.
                        Select Case frm.TabControl1.SelectedIndex

                            Case 0

                            Case 1
                                Dim f As Bar_Parameter
                                ' Only f.lngRow is read after BarArray_Get, to find the bar's row
                                ' in the detail grid.
                                frm.BarArray_Get(intInd, f)
                                ' The property dialog opens only when column 4 of the bar's row is
                                ' True. Any other value shows the child-detail message.
                                If frm.FpSpread1.ActiveSheet.GetValue(f.lngRow, 4) = True Then

                                    Dim FG102 As New F102F

                                    F102B.F102Sho(FG102, frm)

                                    If FG102.intCancel = 0 Then

                                        ' The three values are copied only on intCancel 0, and
                                        ' before the redraw, so the rebuilt view is drawn with
                                        ' them already in frm.
                                        frm.lng1040 = FG102.lng1040
                                        frm.lng1041 = FG102.lng1041
                                        frm.lng1042 = FG102.lng1042

                                        ' This rebuild passes 2 as its second argument, while the
                                        ' row commands under menu 1 pass 0.
                                        Select Case frm.TabControl3.SelectedIndex
                                            Case 0  'フェーズ別
                                                F100Mei(frm, 2, frm.TreeView(0).SelectedNode.Name)
                                            Case 1  '全体表示
                                                F100All(frm, 2)
                                        End Select

                                        frm.intChange = -1
                                        If Change_End(frm, frm.intTool, frm.lngUID, 0) Then
                                        End If

                                        F100SyuFlg(frm, 1, 0)

                                    End If

                                    ' The dialog reference is dropped whether the dialog was
                                    ' confirmed or cancelled.
                                    FG102 = Nothing

                                Else
                                    Beep()
                                    MessageBox.Show("この明細には子明細があります。" & vbCr &
                                                    "プロパティは設定できません。", "確認",
                                                    MessageBoxButtons.OK,
                                                    MessageBoxIcon.Information)
                                End If
                            Case 2

                        End Select

                    Case 30
                    Case 31
                    Case 32
                    Case 33
                End Select


            ' mn2, mn3 and mn4 are used nowhere else in this method. Only the window and help
            ' menus hand them on.
            Case 3          'ウインドウ

                menu_Events(mn0, mn1, mn2, mn3, mn4)

            Case 6          'ヘルプ

                menu_Events(mn0, mn1, mn2, mn3, mn4)

        End Select

    End Sub

End Module
