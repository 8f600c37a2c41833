Option Strict Off
Option Explicit On

Partial Module E000B

    ''' <summary>
    ''' E000F（書類）のメニュー処理。mn0, mn1 はメニュー名 mNNmNNNN の番号で、作業領域は
    ''' tin000 = intTool + 10。書類に係わらない項目は menu_Events に渡す。
    ''' </summary>
    Public Sub E000Mnu(ByRef frm As Object, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        Dim strMsg As String = ""
        Dim i As Integer
        Dim lngNID As Integer

        ' mn0 selects the top menu, and each inner Select uses mn1; any number not handled here
        ' goes to menu_Events with all five numbers unchanged.
        Select Case mn0
            Case 0 'ファイル
                Select Case mn1
                    Case 2 '閉じる
                        frm.Close()
                    Case 3 '上書き保存
                        ' intChange is reset to 0 only when the save succeeds, so a cancelled or
                        ' failed save leaves the form marked as changed.
                        If E000MnuSav(frm) Then frm.intChange = 0
                    Case 6 'ｴｸｽﾎﾟｰﾄ
                        Call T200Out(mn2, frm.intTool, 0)
                    Case 7 'ｲﾝﾎﾟｰﾄ
                        ' Import passes mn2 shifted by 10 while export passes mn2 as it is: mn2 =
                        ' 1 gives 11 here, kept as Short by CShort.
                        Call T200Ins(CShort(mn2 + 10), frm.intTool, 0)
                    Case 9, 10 'ﾌﾟﾚﾋﾞｭｰ / 印刷
                        ' mn1 is passed on so that E000MnuOut can tell preview (9) from print
                        ' (10).
                        Call E000MnuOut(frm, mn1)
                    Case Else
                        Call menu_Events(mn0, mn1, mn2, mn3, mn4)
                End Select

            Case 1 '編集
                Select Case mn1
                    Case 2 'ｺﾋﾟｰ
                        Call E000MnuCop(frm)
                    Case 3 '貼り付け（新しい int001 は使用中の最大値の次から）
                        ' E000Mei mode 2 runs only when E000MID succeeds, but E000MnuSet runs
                        ' either way, so the list is refreshed and marked changed even when
                        ' nothing was pasted.
                        If E000MID(frm, lngNID) Then Call E000Mei(frm, 2, 0, 0, lngNID)
                        Call E000MnuSet(frm)
                    Case 5 '追加
                        Dim t000 As New T000F
                        Dim dat As New Common.Data
                        ' The records chosen in T000F come back in t000.bytKub and t000.lngRec,
                        ' which are read as parallel arrays by index.
                        Call T000Sho(t000, 3, 1, frm.intTool, 0, Nothing)
                        If t000.intCancel = 0 Then
                            ' Unlike paste, the result of E000MID is not checked here; lngNID is
                            ' used as it comes back.
                            Call E000MID(frm, lngNID)
                            ' The loop ends at UBound - 1, so the last slot of lngRec is not
                            ' added: with UBound 3 the indexes 0 to 2 are used.
                            For i = 0 To UBound(t000.lngRec) - 1
                                Call E000Mei(frm, 0, t000.bytKub(i), t000.lngRec(i), lngNID)
                                ' Each record's row in t_1010 is unlocked by kind and record
                                ' number right after it is added; a failed unlock is only logged,
                                ' and the loop goes on.
                                If dat.UnLock(My.Settings.ADODB_ConnectionClass, "t_1010", t000.bytKub(i), t000.lngRec(i)) = False Then
                                    Log(1, dat.Exception, EventLogEntryType.Warning)
                                End If
                            Next
                            Call E000MnuSet(frm)
                        End If
                    Case 6 '削除
                        ' The default button is No (Button2), so pressing Enter does not delete.
                        If MessageBox.Show("選択したﾃﾝﾌﾟﾚｰﾄを削除します。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            Call E000Mei(frm, 1, 0, 0, 0)
                            Call E000MnuSet(frm)
                        End If
                    Case 10 '入力編集
                        Call E000MnuSho(frm, 0)
                    Case 11 'ﾃﾝﾌﾟﾚｰﾄの編集
                        Call E000MnuSho(frm, 1)
                    Case 12 '項目選択
                        Dim t100 As New T100F
                        Call T100Sho(t100, frm)
                    Case 13 'ﾊﾟﾀｰﾝ選択
                        Dim h000 As New H000F
                        Call H000Sho(h000, 0, frm.intTool, -1, -1)
                        If h000.intCancel = 0 AndAlso Len(h000.int000(0)) > 0 Then
                            If E000Pat(frm, 1, 10, h000.int000(0)) Then Call E000MnuSet(frm)
                        End If
                    Case 14 'ﾍﾟｰｼﾞ順の付替
                        Dim p100 As New P100F
                        Call P100Sho(p100, frm, 0)
                    Case 16, 17, 18 'ﾃﾝﾌﾟﾚｰﾄの読込 / ﾃﾝﾌﾟﾚｰﾄに更新 / ﾃﾝﾌﾟﾚｰﾄの保存
                        ' mn1 16, 17 and 18 become E000Mei modes 3, 4 and 5.
                        Call E000Mei(frm, CShort(mn1 - 13), 0, 0, 0)
                        Call E000MnuSet(frm)
                    Case 30 'ﾕｰｻﾞｰﾌｧｲﾙの追加
                        ' The dialog belongs to N100F; Multiselect is set back to False
                        ' afterwards, whether or not files were chosen.
                        With N100F.OpenFileDialog1
                            .Title = "ﾕｰｻﾞｰﾌｧｲﾙの追加"
                            .Filter = "すべてのファイル (*.*)|*.*"
                            .FileName = ""
                            .Multiselect = True
                            If .ShowDialog() = DialogResult.OK Then
                                ' All files from one selection are inserted in one transaction, so
                                ' a failure in E000Ins rolls back every file of that batch.
                                My.Settings.ADODB_ConnectionClass.BeginTrans()
                                If E000Ins(frm, .FileNames, strMsg) Then
                                    My.Settings.ADODB_ConnectionClass.CommitTrans()
                                    Call E000MnuSet(frm)
                                Else
                                    My.Settings.ADODB_ConnectionClass.RollbackTrans()
                                    MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End If
                            End If
                            .Multiselect = False
                        End With
                    Case 60 '提出準備
                        Dim e060 As New E060F
                        Call E060Sho(e060, frm, "提出準備")
                    Case 90 'ﾌｧｲﾙ書出
                        ' The warning appears only when export fails and leaves a message; a
                        ' failure with an empty message stays silent.
                        If Not E000Export(frm, strMsg) AndAlso Len(strMsg) > 0 Then
                            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    Case 91 '書出設定
                        Dim p000 As New P000F
                        Call P000Sho(p000, frm)
                    Case Else
                        Call menu_Events(mn0, mn1, mn2, mn3, mn4)
                End Select

            Case 2 '表示
                Select Case mn1
                    Case 11 To 14 '大きいｱｲｺﾝ / 小さいｱｲｺﾝ / 一覧 / 詳細
                        ' Choose is 1-based: mn1 = 11 gives index 1 (LargeIcon), and mn1 = 14
                        ' gives index 4 (Details).
                        E000MnuLsv(frm).View = Choose(mn1 - 10, View.LargeIcon, View.SmallIcon, View.List, View.Details)
                    Case 3 'ﾌﾟﾛﾊﾟﾃｨ（選択したｸﾞﾙｰﾌﾟ。V010Get が作業領域 tin000 = intTool + 10 を読む）
                        ' Control names are built from the selected tab index: index 2 finds
                        ' SplitContainer2 and GistView2 in Panel1, while the template list sits in
                        ' Panel2.
                        Dim i0 As Short = frm.VSIT(0).SelectedIndex
                        Dim gis As ListView = frm.TabControl1.TabPages(i0).Controls("SplitContainer" & i0.ToString).Panel1.Controls("GistView" & i0.ToString)
                        ' The properties dialog opens only when a group is selected in the group
                        ' view.
                        If gis IsNot Nothing AndAlso gis.SelectedItems.Count > 0 Then
                            Dim v010 As New V010F
                            Call V010Sho(v010, frm, 10, 0)
                            If v010.intCancel = 0 Then Call E000MnuSet(frm)
                        End If
                    Case 40 'ﾌﾟﾛﾊﾟﾃｨ一括設定
                        Dim r010 As New R010F
                        Call R010Sho(r010, frm)
                        If r010.intCancel = 0 Then Call E000MnuSet(frm)
                    Case 51, 52 '書類作成 / 提出管理
                        ' mn1 = 51 gives intDisp 0 and mn1 = 52 gives 1; then tabs, display and
                        ' list are rebuilt for work area 10, in that order, before E000Aba.
                        frm.intDisp = mn1 - 51
                        Call E000Tab(frm, 10)
                        Call E000Dsp(frm, 10)
                        Call E000Set(frm, 10)
                        Call E000Aba(frm)
                    Case Else
                        Call menu_Events(mn0, mn1, mn2, mn3, mn4)
                End Select

            Case Else
                Call menu_Events(mn0, mn1, mn2, mn3, mn4)
        End Select
    End Sub

    ''' <summary>
    ''' The list view of the tab shown in frm.
    ''' </summary>
    Private Function E000MnuLsv(ByVal frm As Object) As ListView
        ' This uses the same naming as the group view: tab index 1 gives SplitContainer1 and
        ' ListView1 in its Panel2.
        Dim i As Short = frm.VSIT(0).SelectedIndex
        Dim spc As SplitContainer = frm.TabControl1.TabPages(i).Controls("SplitContainer" & i.ToString)
        Return spc.Panel2.Controls("ListView" & i.ToString)
    End Function

    ''' <summary>
    ''' Reloads the list from work area 10 and sets intChange to -1, the value VB gives True, so the
    ''' form counts as changed.
    ''' </summary>
    Private Sub E000MnuSet(ByVal frm As Object)
        Call E000Set(frm, 10)
        frm.intChange = -1
    End Sub

    ''' <summary>
    ''' Saves the work area (intTool + 10) as the document, as E000Fun does on closing, and keeps
    ''' the work area for further editing. A new document is first named in T000F.
    ''' </summary>
    Private Function E000MnuSav(ByVal frm As Object) As Boolean
        Dim t000 As T000F

        ' The Finally block closes the progress bar with PBar(1) on every path, including a cancel
        ' in T000F.
        PBar(-1, 4, frm.Text & " 保存中")
        Try
            ' In modes 0 and 2 a name is asked first, and a cancel returns False before anything
            ' is written.
            If frm.intMode = 0 Or frm.intMode = 2 Then
                t000 = New T000F
                T000Sho(t000, 1, 0, frm.intTool, frm.lngUID, Nothing)
                If t000.intCancel <> 0 Then Return False
            End If
            PBar(4)
            ' AndAlso keeps the order: E000Del runs only if E000PutKey succeeds, and E000Put only
            ' if E000Del succeeds.
            If E000PutKey(frm, 10, 0) AndAlso E000Del(frm, 10, 0) AndAlso E000Put(frm, 10, 0) Then
                ' After the first save the mode is 1, so later saves skip the naming dialog.
                If frm.intMode = 0 Or frm.intMode = 2 Then frm.intMode = 1
                Return True
            End If
            Beep()
            MessageBox.Show("書類を保存できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Finally
            PBar(1)
        End Try
    End Function

    ''' <summary>
    ''' ｺﾋﾟｰ: the selected templates go to this machine's work area (intTool + Work_ID), where
    ''' E000Mei mode 2 pastes them from.
    ''' </summary>
    Private Sub E000MnuCop(ByVal frm As Object)
        Dim cmd As New ADODB_Processing.Command
        Dim lngMID As Integer = frm.lngMID
        Dim i As Integer

        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        ' Clears t_0010 to t_0013 for this machine's work area first; with intTool 5 and Work_ID
        ' 100, rows with tin000 = 105 are deleted.
        For i = 10 To 13
            cmd.CommandText = "DELETE FROM t_" & Format(i, "0000") & " WHERE tin000 = ?"
            If Not cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, New Object() {frm.intTool + My.Settings.Work_ID}) Then Log(1, cmd.Exception, EventLogEntryType.Warning)
        Next
        ' frm.lngMID is switched to each selected item's id, read from its name after the first
        ' character ("M123" gives 123); the first failure stops the copy.
        For Each itm As ListViewItem In E000MnuLsv(frm).SelectedItems
            frm.lngMID = CInt(Mid(itm.Name, 2))
            If Not E000MnuSub(frm, 10, My.Settings.Work_ID) Then Exit For
        Next
        ' The original lngMID is restored even when the loop ended early.
        frm.lngMID = lngMID
    End Sub

    ''' <summary>
    ''' Opens the editor of the selected templates' kind, as E000Sho does for a reopened document:
    ''' one kind at a time, cards (0, -2) mixing with any other kind.
    ''' </summary>
    Private Sub E000MnuSho(ByVal frm As Object, ByVal intMode As Short)
        Dim intKind As Short = 0
        Dim intCnt As Integer
        Dim blnSho As Boolean

        ' Each item's kind is read from sub-item 8 through Kind_Put; -1 rejects the whole
        ' selection.
        For Each itm As ListViewItem In E000MnuLsv(frm).SelectedItems
            Dim k As Short = Kind_Put(itm.SubItems(8).Text)
            ' Kinds 0 and -2 pass with any kind, but two other kinds that differ stop the edit: 1
            ' then 2 is rejected, 0 then 3 passes.
            If k = -1 Or (k <> intKind And intKind <> 0 And intKind <> -2 And k <> 0 And k <> -2) Then
                Beep()
                MessageBox.Show("種類の異なるﾃﾝﾌﾟﾚｰﾄは同時に編集できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Another kind replaces a card kind, while a card kind is only taken from the first
            ' item: 0 then -2 keeps 0, and 0 then 3 gives 3.
            If k <> 0 And k <> -2 Then intKind = k Else If intCnt = 0 Then intKind = k
            intCnt += 1
        Next
        If intCnt = 0 Then Exit Sub
        ' A kind not listed, such as 4, opens no editor, and blnSho stays False.
        Select Case intKind
            Case 0, -2 '一般
                blnSho = E200Sho(New E200F, frm, intMode, intKind)
            Case 1, 10 To 19 '図面
                blnSho = E300Sho(New E300F, frm, intMode)
            Case 2 '調査
                blnSho = E400Sho(New E400F, frm, intMode)
            Case 3 '打合せ
                blnSho = E500Sho(New E500F, frm, intMode)
            Case 100 To 105 '製本
                blnSho = F100Sho(New F100F, frm, intMode)
        End Select
        ' The main window is hidden only when an editor actually opened.
        If blnSho Then My.Forms.N100F.Visible = False
    End Sub

    ''' <summary>
    ''' ﾌﾟﾚﾋﾞｭｰ (9) / 印刷 (10): the selected templates are written to temp.xls through Q000F
    ''' (E000Out), and C000F previews or prints the workbook.
    ''' </summary>
    Private Sub E000MnuOut(ByVal frm As Object, ByVal intMnu As Short)
        Dim intFrPage As Short, intToPage As Short, intCopies As Short
        Dim q000 As New Q000F

        ' Print asks for page range and copies through Set_Printer, while preview only checks
        ' Get_Printer; either returning False aborts.
        If intMnu = 10 Then
            If Set_Printer(0, intFrPage, intToPage, intCopies) = False Then Exit Sub
        ElseIf Get_Printer() = False Then
            Exit Sub
        End If
        q000.Text = frm.Text & " 作成中"
        q000.strMode = "E000"
        q000.frm = frm
        If q000.ShowDialog() = DialogResult.OK Then
            Dim c000 As New C000F
            ' intMnu 9 gives intMode 2 (preview), and 10 gives 3 (print).
            c000.intMode = intMnu - 7
            c000.intFrPg = intFrPage
            c000.intToPg = intToPage
            c000.intCopy = intCopies
            c000.cAppExcel = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
            c000.cAppExcel.Visible = True
            c000.cBooksExcel = c000.cAppExcel.Workbooks
            ' Opens temp.xls in the temp folder under Manufacturer and the product name, the path
            ' where the workbook is read from after Q000F.
            c000.cBookExcel = c000.cBooksExcel.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\temp.xls")
            c000.ShowDialog()
        ElseIf Len(q000.strException) <> 0 Then
            Beep()
            MessageBox.Show(q000.strException & "　作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Module
