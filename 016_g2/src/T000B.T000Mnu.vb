' Runs one menu command, addressed by a path of up to five index levels, against a tree-and-list
' form passed in as a late-bound Object. The first level picks a group. Group 0 closes the form
' with result flags, prints or previews through Excel, or updates the output time. Group 1 runs
' edit commands (cut, copy, paste, delete, rename, add, drag-and-drop, template import), routed by
' which pane is marked active. Group 2 toggles panels and list view modes, and group 5 is handed
' to menu_Events. Paths with no handler of their own are saved to My.Settings, and the form is
' closed with intCancel set to -2. The outcome goes back to the form's owner through the form's
' intCancel and intChange fields.
Partial Module T000B

    ''' <summary>
    ''' Because frm is typed Object, every member used below (TreeView, ListView, intData, bytKub,
    ''' lngRec, SplitContainer2, VSIT, drg fields, actFrm and others) is bound at run time, so a
    ''' form lacking one fails only when that branch runs. The ByRef parameters are only read or
    ''' forwarded here, never assigned.
    ''' </summary>
    Public Sub T000Mnu(ByRef frm As Object, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)

        Dim cnt As Integer

        Dim cRs As New ADODB_Processing.Recordset
        ' A one-element array so that element 0 can serve as the recordset slot handed to cRs.Open
        ' and later to cRs.Close.
        Dim adoRs() As ADODB.Recordset = {Nothing}

        Dim intSelect As Short

        ' These stay 0 unless the print-setup path passes them to Set_Printer; they are then
        ' copied to the preview form.
        Dim intFr_Pg, intTo_Pg, intCopy As Short
        Dim intPrintFlg As Boolean

        Dim strSQL, strVl As String
        ' Both controls are taken from index 0 of the form's TreeView and ListView members, and
        ' all later tree and list work in this method uses these two references.
        Dim trvRoot As TreeView = frm.TreeView(0)
        Dim lstData As ListView = frm.ListView(0)
        Dim strMin As String = ""
        Dim strMsg As String = ""
        Select Case mn0
            Case 0
                Select Case mn1
                    Case 0
                        ' intData 0 zeroes both bytKub(0) and lngRec(0). intData 1 derives
                        ' bytKub(0) from N100F.intMode minus one, so mode 2 gives 1. Any other
                        ' value leaves both unchanged.
                        Select Case frm.intData
                            Case 0
                                frm.bytKub(0) = 0
                                frm.lngRec(0) = 0
                            Case 1
                                frm.bytKub(0) = N100F.intMode - 1
                                frm.lngRec(0) = 0
                        End Select
                        ' Plain close: neither cancel nor change is reported. Case 1 closes and
                        ' reports a change, and Case 2 closes and reports a cancel.
                        frm.intCancel = False
                        frm.intChange = False
                        frm.Close()
                    Case 1
                        frm.intCancel = False
                        frm.intChange = True
                        frm.Close()
                    Case 2
                        frm.intCancel = True
                        frm.intChange = False
                        frm.Close()
                    Case 6 To 7
                        ' Encodes the sub-item in intCancel so the owner can tell which entry
                        ' closed the form, e.g. mn1 = 7 and mn2 = 2 gives 72.
                        frm.intCancel = mn1 * 10 + mn2
                        frm.intChange = False
                        frm.Close()
                    Case 8
                        Call menu_Events(mn0, mn1, mn2, mn3, mn4)
                    Case 9 To 10
                        '// *****************************************************
                        '// 印刷･印刷設定 掃き出し媒体が決定したなら...
                        '// *****************************************************
                        '// 履歴付き掃き出し時、掃き出し媒体を使用するかもしれないから...
                        strMin = "t_0010"
                        ' Checks for at least one t_0010 row for the form's intTool with int000 =
                        ' 0 and int001 = 0. Only the existence of a row is tested, and without one
                        ' the message below asks the user to select a template first.
                        strSQL = SQL_SELECT_FROM(strMin) &
                               " WHERE tin000 = " & frm.intTool & " AND int000 = 0 AND int001 = 0"
                        ' A failed open is logged as a warning with code 2. A failure while
                        ' reading is logged as an error with code 1. The Finally block closes the
                        ' recordset on both the success and error paths once it has opened.
                        If cRs.Open(My.Settings.ADODB_ConnectionClass, adoRs(0), strSQL,
                                    ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                If Not adoRs(0).BOF And Not adoRs(0).EOF Then
                                    intPrintFlg = True
                                End If
                            Catch ex As Exception
                                cnt = 1
                                strMin = ex.Message
                                Call Log(cnt, strMin, EventLogEntryType.Error)
                            Finally
                                cRs.Close(adoRs(0))
                            End Try
                        Else
                            cnt = 2
                            strMin = cRs.Exception
                            Call Log(cnt, strMin, EventLogEntryType.Warning)
                        End If
                        If intPrintFlg Then
                            ' 9 prints via Get_Printer, and 10 goes through print setup, which
                            ' also takes the page range and copy count. If either returns False,
                            ' the command ends with no message.
                            Select Case mn1
                                Case 9
                                    intPrintFlg = Get_Printer()
                                Case 10
                                    intPrintFlg = Set_Printer(0, intFr_Pg, intTo_Pg, intCopy)
                            End Select
                            If intPrintFlg Then
                                ' The form's progress display is driven through T000PBar before
                                ' the Q000F dialog. The same three-call sequence follows whether
                                ' the dialog returns OK or not.
                                Call T000PBar(frm, -1, 3, frm.Text & "一覧 作成中")
                                Call T000PBar(frm, 4, 0, "")
                                ' Q000F is given the calling form and the mode string "T000". Only
                                ' an OK result goes on to the preview.
                                Dim frmSEL As New Q000F
                                frmSEL.Text = frm.Text & "一覧 作成中"
                                frmSEL.strMode = "T000"
                                frmSEL.frm = frm
                                If frmSEL.ShowDialog() = DialogResult.OK Then
                                    Call T000PBar(frm, 4, 0, "")
                                    Call T000PBar(frm, 4, 0, "")
                                    Call T000PBar(frm, 1, 0, "")
                                    Dim frmPRV As New C000F
                                    ' The preview form's intMode is 2 for printing and 3 for print
                                    ' setup. Only the setup path also hands over the page range
                                    ' and copy count.
                                    Select Case mn1
                                        Case 9 : frmPRV.intMode = 2
                                        Case 10 : frmPRV.intMode = 3
                                            frmPRV.intFrPg = intFr_Pg
                                            frmPRV.intToPg = intTo_Pg
                                            frmPRV.intCopy = intCopy
                                    End Select
                                    ' Excel is started by late binding only when the preview form
                                    ' has no application object yet. Only the print path also
                                    ' calls Preview_Create_Object on it, and then the application
                                    ' is made visible.
                                    If frmPRV.cAppExcel Is Nothing Then
                                        '// カレントのアプリケーション変数が実体を伴っていないならば...
                                        frmPRV.cAppExcel = CreateObject("Excel.Application")
                                        Select Case mn1
                                            Case 9
                                                Call Preview_Create_Object(frmPRV.cAppExcel)
                                            Case 10
                                        End Select
                                        frmPRV.cAppExcel.Visible = True
                                    End If
                                    frmPRV.cBooksExcel = frmPRV.cAppExcel.Workbooks
                                    With frmPRV
                                        ' The workbook path is built from the temp path, which
                                        ' ends in a separator, then Manufacturer, then the product
                                        ' name. With a temp path of C:\Temp\ it becomes
                                        ' C:\Temp\<Manufacturer>\<ProductName>\temp.xls.
                                        .cBookExcel = .cBooksExcel.Open(System.IO.Path.GetTempPath &
                                                                        Manufacturer & "\" &
                                                                        My.Application.Info.ProductName & "\temp.xls")
                                    End With
                                    If mn1 = 9 Then
                                        ' Only when printing is the Excel window brought to the
                                        ' front by its caption, before the modal preview opens.
                                        Call AppActivate(frmPRV.cAppExcel.Caption)
                                    End If
                                    ' The preview's result is not used; the reference is dropped
                                    ' afterwards either way.
                                    If frmPRV.ShowDialog() = DialogResult.OK Then
                                    End If
                                    frmPRV = Nothing
                                Else
                                    Call T000PBar(frm, 4, 0, "")
                                    Call T000PBar(frm, 4, 0, "")
                                    Call T000PBar(frm, 1, 0, "")
                                End If
                            End If
                        Else
                            Beep()
                            MessageBox.Show("テンプレートを選択してから実行してください。", "確認",
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Case 11
                        ' The form's current bytKub(0) and lngRec(0) are passed as they stand, and
                        ' the Boolean result is ignored.
                        If T000OutUpd(frm, frm.bytKub(0), frm.lngRec(0)) Then
                        End If
                        '// "掃き出し時間更新"
                    Case Else
                        ' Any other group 0 command stores the whole menu path in settings and
                        ' closes the form with intCancel = -2, the same as the outer Case Else.
                        My.Settings.N100F_Menu0 = mn0
                        My.Settings.N100F_Menu1 = mn1
                        My.Settings.N100F_Menu2 = mn2
                        My.Settings.N100F_Menu3 = mn3
                        My.Settings.N100F_Menu4 = mn4
                        frm.intCancel = -2
                        frm.intChange = False
                        frm.Close()
                End Select
            Case 1
                ' SplitContainer2.Tag marks the active pane: 1 selects the tree (hierarchy)
                ' handlers and 2 selects the list (detail) handlers. An empty Tag leaves intSelect
                ' at 0, which every branch ignores, while a non-numeric Tag makes CType throw.
                If Len(frm.SplitContainer2.Tag) <> 0 Then
                    intSelect = CType(frm.SplitContainer2.Tag, Short)
                End If
                Select Case mn1
                    Case 1
                        Select Case intSelect
                            Case 0                                                                      ' 未選択/未認識は無視
                            Case 1
                                ' Cutting is refused when intData is 1, N100F.intMode is 2 and the
                                ' second character of the selected node's Name is "0". Because And
                                ' does not short-circuit, the node name is read in every case, so
                                ' a tree selection must exist here.
                                If (frm.intData = 1) And (N100F.intMode = 2) And
                                    (Mid(trvRoot.SelectedNode.Name, 2, 1) = "0") Then
                                    Beep()
                                    MessageBox.Show("標準の切り取りはできません。", "確認",
                                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Else
                                    ' Passing Nothing lets the cut handler work on the current
                                    ' selection. The drag branches pass the dragged node or text
                                    ' instead.
                                    If T000KaiCut(frm, Nothing) Then
                                    End If
                                End If
                            Case 2
                                If (frm.intData = 1) And (N100F.intMode = 2) And
                                    (Mid(trvRoot.SelectedNode.Name, 2, 1) = "0") Then
                                    Beep()
                                    MessageBox.Show("標準の切り取りはできません。", "確認",
                                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Else
                                    If T000MeiCut(frm, Nothing) Then
                                    End If
                                End If
                            ' Any Tag value other than 0, 1 or 2 is reported through ErM with code
                            ' 0 and nothing is changed. The same pattern recurs for copy, paste,
                            ' delete and rename.
                            Case Else
                                strMin = "予期しないセレクト条件　=のため Case Else が実行されました。  挿入番号[ 125][t000b][t000get]"
                                cnt = 0
                                Call ErM(strMin, cnt)
                        End Select
                    Case 2
                        Select Case intSelect
                            Case 0                                                                      ' 未選択/未認識は無視
                            Case 1
                                If T000KaiCop(frm, Nothing) Then
                                End If
                            Case 2
                                If T000MeiCop(frm, Nothing) Then
                                End If
                            Case Else
                                strMin = "予期しないセレクト条件　=のため Case Else が実行されました。  挿入番号[ 125][t000b][t000get]"
                                cnt = 0
                                Call ErM(strMin, cnt)
                        End Select
                    Case 3
                        Select Case intSelect
                            Case 0                                                                      ' 未選択/未認識は無視
                            Case 1
                                If T000KaiPst(frm) Then
                                End If
                            Case 2
                                If T000MeiPst(frm) Then
                                End If
                            Case Else
                                strMin = "予期しないセレクト条件　=のため Case Else が実行されました。  挿入番号[ 125][t000b][t000get]"
                                cnt = 0
                                Call ErM(strMin, cnt)
                        End Select
                    Case 6
                        Select Case intSelect
                            Case 0                                                                      ' 未選択/未認識は無視
                            Case 1
                                Call T000KaiDel(frm)
                            Case 2
                                Call T000MeiDel(frm)
                            Case Else
                                strMin = "予期しないセレクト条件　=のため Case Else が実行されました。  挿入番号[ 125][t000b][t000get]"
                                cnt = 0
                                Call ErM(strMin, cnt)
                        End Select
                    Case 8
                        '// "開く" (1)
                        Select Case frm.VSIT(0).SelectedIndex
                            Case 0
                                frm.VSIT(0).SelectTab(1)
                            Case 1
                                Dim frmSEL As New G000F
                                Call G000Sho(frmSEL, frm)
                                frmSEL = Nothing
                        End Select
                    Case 10
                        ' drgMode 1 is a tree node drag, which goes through the Kai handlers.
                        ' drgMode 2 is list text, which goes through the Mei handlers. Both act on
                        ' frm.actFrm, and paste runs only if the copy succeeded.
                        Select Case frm.drgMode
                            Case 1
                                Dim strF As String = frm.drgNodeT.Name
                                Dim strT As String = frm.drgNodeT.Name
                                Dim trnNodes As TreeNodeCollection = frm.drgNodeF.Nodes
                                ' A True result from T000TreSub blocks the drop with a message, so
                                ' the copy and paste run only when it returns False.
                                If Not T000TreSub(strF, strT, trnNodes, Nothing) Then
                                    '栄転元と転属先が同じ組織、孫ではないなら
                                    If T000KaiCop(frm.actFrm, frm.drgNodeF) Then
                                        If T000KaiPst(frm.actFrm) Then
                                        End If
                                    End If
                                Else
                                    Beep()
                                    MessageBox.Show("ここへはコピーできません。", "確認",
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            Case 2
                                If T000MeiCop(frm.actFrm, frm.drgText) Then
                                    If T000MeiPst(frm.actFrm) Then
                                    End If
                                End If
                        End Select


                    Case 11
                        ' Same as Case 10 but cut then paste, so the item is moved; a True result
                        ' from T000TreSub blocks the move.
                        Select Case frm.drgMode
                            Case 1
                                Dim strF As String = frm.drgNodeT.Name
                                Dim strT As String = frm.drgNodeT.Name
                                Dim trnNodes As TreeNodeCollection = frm.drgNodeF.Nodes
                                If Not T000TreSub(strF, strT, trnNodes, Nothing) Then
                                    '栄転元と転属先が同じ組織、孫ではないなら
                                    If T000KaiCut(frm.actFrm, frm.drgNodeF) Then
                                        If T000KaiPst(frm.actFrm) Then
                                        End If
                                    End If
                                Else
                                    Beep()
                                    MessageBox.Show("ここへは移動できません。", "確認",
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            Case 2
                                If T000MeiCut(frm.actFrm, frm.drgText) Then
                                    If T000MeiPst(frm.actFrm) Then
                                    End If
                                End If
                        End Select
                    Case 12
                        '// "マウス動作値設定ダイアログ" (1)
                    Case 20
                        ' Only on success is the list cleared and reloaded for the selected tree
                        ' node, and the form is marked as changed so the owner sees the edit.
                        If T000Kei(frm) Then
                            lstData.Items.Clear()
                            Call T000Lst(frm, 0, trvRoot.SelectedNode.Name)
                            frm.intChange = True
                        End If
                    Case 30
                        ' Imports one or more template workbooks. The .xlsx pattern is offered
                        ' only when Excel_Version is 12 or above, and the last-used folder is
                        ' restored only if it is set and still exists.
                        With N100F.OpenFileDialog1
                            .Title = "テンプレートファイル"
                            .DefaultExt = "xls"
                            .FileName = ""
                            If Excel_Version >= 12 Then
                                .Filter = "エクセル (*.xls;*.xlsx)|*.xls;*.xlsx"
                            Else
                                .Filter = "エクセル (*.xls)|*.xls"
                            End If
                            ' Comparing a String to Nothing is also True for an empty string, so
                            ' an unset or empty setting leaves InitialDirectory alone.
                            If My.Settings.OpenFileDialog_Directory = Nothing Then
                            ElseIf System.IO.Directory.Exists(My.Settings.OpenFileDialog_Directory) Then
                                .InitialDirectory = My.Settings.OpenFileDialog_Directory
                            End If
                            .Multiselect = True
                            .RestoreDirectory = True
                            .CheckFileExists = True
                            .CheckPathExists = True
                            .ReadOnlyChecked = True
                            Dim blnTrans As Boolean = False
                            Try
                                If .ShowDialog() = DialogResult.OK Then
                                    Dim fli As System.IO.FileInfo
                                    ' The remembered folder comes from FileName, the first
                                    ' selection, while all selected files in FileNames are passed
                                    ' to O000Ins.
                                    fli = New System.IO.FileInfo(.FileName)
                                    My.Settings.OpenFileDialog_Directory = fli.DirectoryName
                                    ' The transaction opens only after the dialog returns OK, so
                                    ' cancelling never starts one. blnTrans records that it is
                                    ' open so the Catch block rolls back only a transaction that
                                    ' was begun and not yet committed or rolled back.
                                    My.Settings.ADODB_ConnectionClass.BeginTrans()
                                    blnTrans = True
                                    ' The frm argument must really be a T000F here, or the cast
                                    ' throws and the Catch block rolls back. On success the list
                                    ' is reloaded for the selected node after the commit.
                                    If O000B.O000Ins(CType(frm, T000F), .FileNames, strMsg) Then
                                        My.Settings.ADODB_ConnectionClass.CommitTrans()
                                        blnTrans = False
                                        frm.ListView(0).Items.Clear()
                                        Call T000Lst(frm, 0, frm.TreeView(0).SelectedNode.Name)
                                        MessageBox.Show("ユーザーファイルを追加しました。", "確認",
                                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Else
                                        My.Settings.ADODB_ConnectionClass.RollbackTrans()
                                        blnTrans = False
                                        Beep()
                                        ' strMsg, passed to O000Ins beforehand, is shown ahead of
                                        ' the failure text.
                                        MessageBox.Show(strMsg & "　ユーザーファイルを追加できませんでした。", "確認",
                                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    End If
                                End If
                            Catch ex As Exception
                                ' Errors are logged with code 3 and shown to the user before any
                                ' open transaction is rolled back.
                                cnt = 3
                                strMin = ex.Message
                                Call Log(cnt, strMin, EventLogEntryType.Error)
                                Beep()
                                MessageBox.Show(ex.Message & "　ユーザーファイルを追加できません。", "確認",
                                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                If blnTrans Then
                                    blnTrans = False
                                    My.Settings.ADODB_ConnectionClass.RollbackTrans()
                                End If
                            Finally
                            End Try
                        End With
                    Case 40
                        '// "名称設定" (1)
                        Select Case intSelect
                            Case 0                                                                      ' 未選択/未認識は無視
                            Case 1
                                ' Rename starts in-place label editing on the tree node or on the
                                ' first selected list item. If nothing is selected, the user gets
                                ' a message instead.
                                If trvRoot.SelectedNode Is Nothing Then
                                    Beep()
                                    MessageBox.Show("対象の階層が選択されていません。", "確認",
                                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Else
                                    trvRoot.SelectedNode.BeginEdit()
                                End If
                            Case 2
                                If lstData.SelectedItems.Count = 0 Then
                                    Beep()
                                    MessageBox.Show("対象の明細が選択されていません。", "確認",
                                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Else
                                    lstData.SelectedItems(0).BeginEdit()
                                End If
                            Case Else
                                strMin = "予期しないセレクト条件　=のため Case Else が実行されました。  挿入番号[ 125][t000b][t000get]"
                                cnt = 0
                                Call ErM(strMin, cnt)
                        End Select
                    Case 60
                        '// "新規入力" (1)
                        Call T000KaiAdd(frm)
                End Select
            Case 2
                Select Case mn1
                    Case 0
                        '// "コマンドパネルの表示" (2)
                        If Not My.Settings.T000F_ToolStripPanel_Visible Then
                            My.Settings.T000F_ToolStripPanel_Visible = True
                        Else
                            My.Settings.T000F_ToolStripPanel_Visible = False
                        End If
                        Call T000Aba(frm)
                    Case 1
                        '// "ステータスパネルの表示" (2)
                        If Not My.Settings.T000F_StatusBar_Visible Then
                            My.Settings.T000F_StatusBar_Visible = True
                        Else
                            My.Settings.T000F_StatusBar_Visible = False
                        End If
                        frm.StatusBar.Visible = My.Settings.T000F_StatusBar_Visible
                    Case 10
                        '// "並び順の切替" (3)
                        Select Case lstData.View
                            Case View.LargeIcon : lstData.View = View.Details
                            Case View.SmallIcon : lstData.View = View.LargeIcon
                            Case View.List : lstData.View = View.SmallIcon
                            Case View.Details : lstData.View = View.List
                        End Select
                    Case 11 : lstData.View = View.LargeIcon
                    Case 12 : lstData.View = View.SmallIcon
                    Case 13 : lstData.View = View.List
                    Case 14 : lstData.View = View.Details
                    Case 31
                        '                       "ヘルプ" (1)
                    Case Else
                        ' Unknown group 2 items are reported through ErM with the offending mn1
                        ' value.
                        strMin = "予期しないセレクト条件　mn1=" & mn1 & "のため Case Else が実行されました。  挿入番号[ 370][t000b][t000mnu]"
                        cnt = 0
                        Call ErM(strMin, cnt)
                End Select
            Case 5
                ' Group 5 is forwarded unchanged to menu_Events, as item 8 of group 0 is.
                Call menu_Events(mn0, mn1, mn2, mn3, mn4)
            Case Else
                ' Any unhandled group saves the full path in settings and closes with intCancel =
                ' -2, exactly as the group 0 Case Else does.
                My.Settings.N100F_Menu0 = mn0
                My.Settings.N100F_Menu1 = mn1
                My.Settings.N100F_Menu2 = mn2
                My.Settings.N100F_Menu3 = mn3
                My.Settings.N100F_Menu4 = mn4
                frm.intCancel = -2
                frm.intChange = False
                frm.Close()
        End Select
    End Sub

End Module
