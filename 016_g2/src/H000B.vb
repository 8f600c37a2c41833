' Drives a form that lists patterns from table t_1020 in a TreeView and, for the selected pattern,
' shows its t_1021 detail rows, resolved against t_1010 templates, in one ListView per tab page.
' H000Sho sets up and opens the form, H000Pat fills the tree and H000Set fills the tabs. H000Mnu
' routes menu commands to the write helpers, then reconnects through S000B and reloads. Rows are
' grouped by tin000 = intTool + bytID: selection mode reads bytID 0, maintenance mode and
' H000Mnu's edits use 20. For rows numbered below frm.lngUser, a NULL or 0 tin001 becomes 1 on
' change or 2 on deletion instead of the row being removed.
Imports Microsoft.VisualBasic.Compatibility.VB6

Module H000B
    ''' <summary>
    ''' Prepares the pattern form and shows it modally. intTool picks the title prefix through
    ''' Choose (0 gives 入札ﾊﾟﾀｰﾝ, 1 gives 発注者書類ﾊﾟﾀｰﾝ). intMode picks the data: 0 (選択) loads with
    ''' bytID 0, and 1 (保守) loads with bytID 20 and turns on tree checkboxes. intKub and lngMID,
    ''' when both are zero or more, become the one preset template that menu item 5 inserts directly
    ''' instead of opening the picker. Any other intMode reaches no Case, so the form is configured
    ''' but never shown.
    ''' </summary>
    Public Sub H000Sho(ByRef H000F As H000F, ByRef intMode As Short, ByRef intTool As Short, ByRef intKub As Short, ByRef lngMID As Integer)

        Dim Rs As New ADODB_Processing.Recordset
        Const intColN As Short = 7
        Dim intCol As Short = -1

        ' Choose is 1-based, hence the +1; an intTool or intMode outside 0–1 makes Choose return
        ' Nothing, which concatenates as an empty string. PBar receives intCol ByRef, so intCol is
        ' set again (to 4, and to 1 just before the form opens) before each later call instead of
        ' relying on what PBar leaves in it.
        ModuB.PBar(intCol, intColN, Choose(intTool + 1, "入札ﾊﾟﾀｰﾝ ", "発注者書類ﾊﾟﾀｰﾝ ") & Choose(intMode + 1, "選択", "保守") & " 起動中")

        'ウィンドウサイズ設定
        intCol = 4
        ModuB.PBar(intCol, 0, "")
        'メニュー状態指定
        If My.Settings.H000F_Location = New System.Drawing.Point Then
            H000F.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        End If
        H000F.Icon = My.Resources.ico1001
        Font_Size(H000F)
        intCol = 4
        ModuB.PBar(intCol, 0, "")

        'ウィンドウタイトル
        H000F.Text = Choose(intTool + 1, "入札ﾊﾟﾀｰﾝ ", "発注者書類ﾊﾟﾀｰﾝ ") & Choose(intMode + 1, "選択", "保守")

        ' H000Fun, H000Pat, H000Set and the write helpers read these two values back from the
        ' form, so they must be set before any data is loaded; intTool is the base to which bytID
        ' is added to form the tin000 key.
        H000F.intTool = intTool
        H000F.intMode = intMode

        'テンプレート(intMods表示用)
        ReDim H000F.int000(0)
        ReDim H000F.intKub(0)
        ReDim H000F.lngMID(0)
        ' Each array has just been resized to one slot. Slot 0 of intKub and lngMID holds the
        ' preset template, and 0/0 means none; H000Mnu item 5 and H000Fun both test that pair. A
        ' negative value in either argument, such as intKub = -1, falls back to 0/0, so a
        ' half-given template is never stored.
        If intKub > -1 And lngMID > -1 Then
            H000F.intKub(0) = intKub
            H000F.lngMID(0) = lngMID
        Else
            H000F.intKub(0) = 0
            H000F.lngMID(0) = 0
        End If
        intCol = 4
        ModuB.PBar(intCol, 0, "")
        '「●選択」画面レイアウト
        If intMode = 1 Then
            ' Checkboxes appear only in maintenance mode; their states come from t_1020.sin010 in
            ' H000Pat and are written back by H000Chk.
            H000F.TDBGrid.CheckBoxes = True
        End If
        intCol = 4
        ModuB.PBar(intCol, 0, "")
        intCol = 4
        ModuB.PBar(intCol, 0, "")
        intCol = 4
        ModuB.PBar(intCol, 0, "")

        Select Case intMode
            Case 0  '選択
                'メニューチェック
                H000F.Option_Renamed(intMode).Checked = True
                'データセット
                H000Pat(H000F, 0)
                ' H000Pat has just selected the previously selected node or else the first node.
                ' Node names are "T" plus int000, so Substring(1) recovers the pattern number,
                ' e.g. "T12" gives 12; with no patterns, pattern number 0 is passed instead.
                ' intClr -1 makes H000Set rebuild the tabs and columns before loading items.
                If IsNothing(H000F.TDBGrid.SelectedNode) Then
                    H000Set(H000F, 0, 0, -1)
                Else
                    H000Set(H000F, 0, CInt(H000F.TDBGrid.SelectedNode.Name.Substring(1)), -1)
                End If
                intCol = 4
                ModuB.PBar(intCol, 0, "")

                intCol = 1
                ModuB.PBar(intCol, 0, "")
                ' ShowDialog blocks until the form closes, so this Sub returns only after the user
                ' has finished with the form.
                H000F.ShowDialog()

            Case 1  '保守
                'メニューチェック
                H000F.Option_Renamed(intMode).Checked = True
                ' Checked is read back right after being set; if it did not stay True, the form is
                ' not shown: the user is told another machine is editing, the progress display is
                ' reset and the form is closed.
                If H000F.Option_Renamed(intMode).Checked = False Then
                    Beep()
                    MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    intCol = 4
                    ModuB.PBar(intCol, 0, "")
                    intCol = 1
                    ModuB.PBar(intCol, 0, "")
                    H000F.Close()
                Else
                    'データセット
                    H000Pat(H000F, 20)
                    ' Same load as selection mode but with bytID 20, so patterns and details come
                    ' from partition intTool + 20, the partition that every edit in H000Mnu writes
                    ' to.
                    If IsNothing(H000F.TDBGrid.SelectedNode) Then
                        H000Set(H000F, 20, 0, -1)
                    Else
                        H000Set(H000F, 20, CInt(H000F.TDBGrid.SelectedNode.Name.Substring(1)), -1)
                    End If
                    intCol = 4
                    ModuB.PBar(intCol, 0, "")

                    intCol = 1
                    ModuB.PBar(intCol, 0, "")

                    H000F.ShowDialog()
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Decides what happens when the form is leaving, and acts only when frm.intLoc is -1;
    ''' otherwise it does nothing and returns False. It returns True only when the user answers No
    ''' to one of the confirmations below. In every other acting path it checks Option_Renamed(0)
    ''' and returns False, the function's default value.
    ''' </summary>
    Public Function H000Fun(ByRef frm As H000F) As Boolean

        If frm.intLoc = -1 Then
            ' intCancel = 0 is the non-cancel path. A preset template of 0/0 means none was passed
            ' in, so nothing is asked. Otherwise intMeiCha = 0 means H000Mnu item 5 never inserted
            ' the preset template (it sets intMeiCha to -1 on success), and the user is asked to
            ' confirm leaving without it.
            If frm.intCancel = 0 Then
                'ｷｬﾝｾﾙ以外    
                If frm.intKub(0) = 0 And frm.lngMID(0) = 0 Then
                    frm.Option_Renamed(0).Checked = True
                ElseIf frm.intMeiCha = 0 Then
                    ' The answer is kept in My.Settings.Q000F_Action and compared with
                    ' MsgBoxResult values; DialogResult and MsgBoxResult share the numbers for Yes
                    ' (6) and No (7), so the comparison holds. Button2 makes No the default
                    ' answer.
                    My.Settings.Q000F_Action = MessageBox.Show("テンプレートは追加されていません。よろしいですか。" & vbCr & _
                                            "追加をする場合は'" & "いいえ'をクリックし、パターン保守画面の追加ボタンをクリックしてください。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Select Case My.Settings.Q000F_Action
                        Case MsgBoxResult.Yes
                            frm.Option_Renamed(0).Checked = True
                        Case MsgBoxResult.No
                            H000Fun = True
                    End Select
                Else
                    frm.Option_Renamed(0).Checked = True
                End If
            ElseIf frm.intChange = -1 Then
                ' Asked only on a cancel while intChange is -1, which every successful edit in
                ' this module sets. Yes clears intChange and lets the form go; No returns True.
                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        frm.intChange = 0
                        frm.Option_Renamed(0).Checked = True
                    Case MsgBoxResult.No
                        H000Fun = True
                End Select
            ElseIf frm.intKub(0) = 0 And frm.lngMID(0) = 0 Then
                ' After a cancel with no unsaved changes, the same preset-template checks as in
                ' the non-cancel path are applied.
                frm.Option_Renamed(0).Checked = True
            ElseIf frm.intMeiCha = 0 Then
                My.Settings.Q000F_Action = MessageBox.Show("テンプレートは追加されていません。よろしいですか。" & vbCr & _
                                       "追加をする場合は'" & "いいえ'をクリックし、パターン保守画面の追加ボタンをクリックしてください。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        frm.Option_Renamed(0).Checked = True
                    Case MsgBoxResult.No
                        H000Fun = True
                End Select
            Else
                frm.Option_Renamed(0).Checked = True
            End If
        End If

    End Function
    ''' <summary>
    ''' Rebuilds the pattern tree from t_1020 for partition intTool + bytID, skipping int000 = 0 and
    ''' rows whose tin001 is 2, in int000 order. The selection is carried across the rebuild by node
    ''' name: the name selected before clearing is reselected if it still exists, else the first
    ''' node is selected. Returns False when the query cannot be opened or a row cannot be read;
    ''' callers in this module ignore the result and test SelectedNode for Nothing instead.
    ''' </summary>
    Public Function H000Pat(ByRef frm As H000F, ByRef bytID As Byte) As Boolean

        Dim Com As ADODB_Processing.Command
        Dim Rs As New ADODB_Processing.Recordset
        Dim blnSelected As Boolean

        Dim rstTEMPL(0) As ADODB.Recordset
        Dim strTEMPL As String = ""

        Dim strSelectedName, strSQL As String
        Dim Nod As System.Windows.Forms.TreeNode
        ' A TreeView has at most one selected node, so the first IsSelected match is the
        ' selection. strSelectedName stays Nothing when none is selected, and Len(Nothing) is 0 in
        ' the test further down.
        For Each Nod In frm.TDBGrid.Nodes
            If Nod.IsSelected = True Then
                strSelectedName = Nod.Name
                Exit For
            End If
        Next
        frm.TDBGrid.Nodes.Clear()

        ' + binds tighter than &, so the key is added before it is concatenated: intTool 1 with
        ' bytID 20 yields "tin000 = 21", not "tin000 = 120".
        strSQL = ModuB.SQL_SELECT_FROM("t_1020") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 <> 0 AND (tin001 Is Null OR tin001 <> 2) ORDER BY int000"
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If Rs.MoveFirst(rstTEMPL(0)) = True Then
                    Do Until rstTEMPL(0).EOF = True
                        'ノードオブジェクト変数の生成
                        Nod = New System.Windows.Forms.TreeNode
                        'ノード追加時の初期設定
                        Nod.Checked = rstTEMPL(0)("sin010").Value
                        ' Checked comes from sin010, which H000Chk writes. The name "T" & int000,
                        ' e.g. "T7", is the key that every other method strips with Substring(1)
                        ' or Mid(..., 2) to get the pattern number back.
                        Nod.Name = "T" & rstTEMPL(0)("int000").Value.ToString
                        Nod.Text = rstTEMPL(0)("vch010").Value
                        'ノード追加処理(コレクションオブジェクトへの追加)
                        frm.TDBGrid.Nodes.Add(Nod)
                        rstTEMPL(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                ' On an exception the tree keeps the nodes added before the failing row, and no
                ' selection is restored because the method returns here.
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Finally closes the recordset both on the normal path and after the Return False
                ' in Catch.
                Rs.Close(rstTEMPL(0))
            End Try
        Else
            Log(2, Rs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' If the remembered pattern no longer exists, for example after H000Del removed it,
        ' selection falls back to the first node; an empty tree leaves SelectedNode as Nothing.
        If Len(strSelectedName) > 0 Then
            For Each Nod In frm.TDBGrid.Nodes
                If strSelectedName = Nod.Name Then
                    frm.TDBGrid.SelectedNode = Nod
                    blnSelected = True
                    Exit For
                End If
            Next
            If blnSelected = False Then
                If frm.TDBGrid.Nodes.Count > 0 Then
                    frm.TDBGrid.SelectedNode = frm.TDBGrid.Nodes.Item(0)
                End If
            End If
        Else
            If frm.TDBGrid.Nodes.Count > 0 Then
                frm.TDBGrid.SelectedNode = frm.TDBGrid.Nodes.Item(0)
            End If
        End If

        Return True

    End Function
    ''' <summary>
    ''' Fills the tab ListViews with the detail rows of pattern lng000 in partition intTool + bytID.
    ''' intClr = -1 means a full rebuild: tabs and columns are recreated through H000Tab and
    ''' H000LVC, saved column widths and orders are applied, and intClr is replaced by the index of
    ''' the tab whose Tag equals the pattern's sin002. Any other intClr keeps the tabs, reloads only
    ''' the items and selects tab intClr when it is in range. The selected item of each ListView is
    ''' remembered by name and restored after the reload.
    ''' </summary>
    Public Function H000Set(ByRef frm As H000F, ByRef bytID As Byte, ByRef lng000 As Integer, ByRef intClr As Short) As Boolean

        Dim Rs As New ADODB_Processing.Recordset
        Dim bytKub As Byte

        Dim rstTEMPL(1) As ADODB.Recordset
        Dim lngMID As Integer

        Dim strKey, strText As String
        Dim blnSelected As Boolean
        Dim dat010 As Date
        Dim Lvi As System.Windows.Forms.ListViewItem
        Dim LV As System.Windows.Forms.ListView
        Dim strSelectedName(), strSQL As String
        Dim J As Short

        Dim i, intMeiCntMax As Short
        Dim intTool As Short

        Dim objJpCalender As New System.Globalization.JapaneseCalendar '和暦→西暦の変換の為
        Dim objCultureInfo As New System.Globalization.CultureInfo("ja-JP")  '日付名称設定の為

        intTool = frm.intTool

        ' blnListView stays False from here until the saved column layout of every tab has been
        ' applied below.
        If intClr = -1 Then
            frm.blnListView = False
            H000Tab(frm, bytID, lng000)
            H000LVC(frm)
            For i = 0 To frm.TabControl1.TabPages.Count - 1
                ' Each tab page is expected to hold a ListView named "ListView" plus its page
                ' index (page 2 holds ListView2), whose Tag is the tab number that layout rows
                ' store in sin020.
                LV = frm.TabControl1.TabPages(CInt(i)).Controls("ListView" & i.ToString)
                J = LV.Tag
                ' Layout rows are the ones with sin002 = -2: sin020 names the tab, sin021 the
                ' column index, int010 the width and tin010 the display index, as H000LVCCha
                ' writes them.
                strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & intTool + bytID & " AND int000 = " & lng000.ToString & " AND sin002 = -2 AND sin020 = " & J.ToString & " ORDER BY sin021"
                If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                    Try
                        If Rs.MoveFirst(rstTEMPL(1)) = True Then
                            Do Until rstTEMPL(1).EOF = True
                                ' J is reused here for the column index; a sin021 outside 0–8, the
                                ' nine columns H000LVC adds, throws and makes the method return
                                ' False.
                                J = rstTEMPL(1)("sin021").Value
                                LV.Columns(J).Width = rstTEMPL(1)("int010").Value
                                LV.Columns(J).DisplayIndex = rstTEMPL(1)("tin010").Value
                                rstTEMPL(1).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Log(7, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Rs.Close(rstTEMPL(1))
                    End Try
                Else
                    ' A failed open of one tab's layout is only logged; the loop goes on, and that
                    ' tab keeps the default widths from H000LVC.
                    Log(8, Rs.Exception, EventLogEntryType.Warning)
                End If
                ModuB.ListView_Column_Click(LV, 1)
            Next
            frm.blnListView = True
            strSQL = ModuB.SQL_SELECT_FROM("t_1020") & " WHERE tin000 = " & intTool + bytID & " AND int000 = " & lng000.ToString
            If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    ' The pattern header's sin002 holds the Tag of its default tab, which
                    ' H000TabGak writes; NULL counts as tab 0. With tab Tags 0, 3, 5 and sin002 =
                    ' 5, intClr becomes 2. If no Tag matches, intClr stays -1 and no tab is
                    ' selected at the end.
                    If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                        If IsDBNull(rstTEMPL(0)("sin002").Value) = True Then
                            J = 0
                        Else
                            J = rstTEMPL(0)("sin002").Value
                        End If
                        For i = 0 To frm.TabControl1.TabPages.Count - 1
                            If frm.TabControl1.TabPages(CInt(i)).Tag = J Then
                                intClr = i
                                Exit For
                            End If
                        Next
                    End If
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    Rs.Close(rstTEMPL(0))
                End Try
            Else
                Log(2, Rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        End If

        ' One remembered name per tab, namely the first selected item of each ListView by its "T"
        ' & int001 key. Items are then cleared so the reload starts from empty lists.
        ReDim strSelectedName(frm.TabControl1.TabPages.Count - 1)
        For i = 0 To frm.TabControl1.TabPages.Count - 1
            LV = frm.TabControl1.TabPages(CInt(i)).Controls("ListView" & i.ToString)
            For Each Lvi In LV.Items
                If Lvi.Selected = True Then
                    strSelectedName(i) = Lvi.Name
                    Exit For
                End If
            Next
            LV.Items.Clear()
        Next

        ' Detail rows have sin002 > -1, which leaves out tab headers (-1) and layout rows (-2).
        ' sin002 is the Tag of the tab the detail belongs to, and tin010/int010 are the
        ' tin000/int000 key of the referenced t_1010 record. Ordering by int001 sets the item
        ' order inside each ListView.
        strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & intTool + bytID & " AND int000 = " & lng000.ToString & " AND sin002 > -1 AND (tin001 Is Null OR tin001 <> 2) ORDER BY int001"
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If Rs.MoveFirst(rstTEMPL(0)) = True Then
                    Do Until rstTEMPL(0).EOF = True
                        J = rstTEMPL(0)("sin002").Value
                        bytKub = rstTEMPL(0)("tin010").Value
                        lngMID = rstTEMPL(0)("int010").Value
                        ' A second query per detail looks up the referenced template; the shared
                        ' Rs helper opens rstTEMPL(1) while rstTEMPL(0) stays open and positioned.
                        strSQL = ModuB.SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & bytKub & " AND int000 = " & Format(lngMID)
                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                            Try
                                If rstTEMPL(1).BOF = False And rstTEMPL(1).EOF = False Then
                                    ' Tab lookup by Tag: when no Tag matches, the For loop ends
                                    ' with i equal to the page count (3 pages give i = 3), and the
                                    ' test below then drops the row without any message.
                                    For i = 0 To frm.TabControl1.TabPages.Count - 1
                                        If frm.TabControl1.TabPages(CInt(i)).Tag = J Then
                                            Exit For
                                        End If
                                    Next
                                    If i < frm.TabControl1.TabPages.Count Then
                                        LV = frm.TabControl1.TabPages(CInt(i)).Controls("ListView" & i.ToString)
                                        ' Item Name is "T" & int001, the detail number that
                                        ' H000Del, H000Cha and H000UpdTmp take back with Mid(Name,
                                        ' 2). Sub-items follow H000LVC's nine columns in order:
                                        ' page order, group, version (blank here), remarks, memo,
                                        ' updated date, template and kind.
                                        strKey = "T" & rstTEMPL(0)("int001").Value
                                        strText = rstTEMPL(1)("vch010").Value
                                        Lvi = New System.Windows.Forms.ListViewItem
                                        Lvi.Name = strKey
                                        Lvi.Text = strText
                                        If IsDBNull(rstTEMPL(0)("sin020").Value) = False Then
                                            strText = rstTEMPL(0)("sin020").Value
                                        Else
                                            strText = ""
                                        End If
                                        ' Page order (sin020) is right-aligned to four characters
                                        ' by padding with spaces and keeping the last four: 7
                                        ' becomes "   7", while a five-digit value such as 12345
                                        ' keeps only "2345".
                                        Lvi.SubItems.Add(Microsoft.VisualBasic.Right("    " & strText, 4))
                                        If IsDBNull(rstTEMPL(1)("vch012").Value) = False Then
                                            strText = rstTEMPL(1)("vch012").Value
                                        Else
                                            strText = ""
                                        End If
                                        Lvi.SubItems.Add(strText)
                                        strText = ""
                                        Lvi.SubItems.Add(strText)
                                        ' Unlike vch012 and tex010, the fields vch011, dat010 and
                                        ' vch000 are read without a DBNull test, so a NULL in any
                                        ' of them lands in the Catch and the whole load returns
                                        ' False.
                                        strText = rstTEMPL(1)("vch011").Value
                                        Lvi.SubItems.Add(strText)
                                        If IsDBNull(rstTEMPL(1)("tex010").Value) = False Then
                                            strText = rstTEMPL(1)("tex010").Value
                                        Else
                                            strText = ""
                                        End If
                                        Lvi.SubItems.Add(strText)
                                        dat010 = rstTEMPL(1)("dat010").Value
                                        ' A date format containing "gg" (era) is rendered with a
                                        ' ja-JP culture whose calendar is switched to the Japanese
                                        ' calendar, so the era name and era year appear; any other
                                        ' format uses the current culture and Gregorian years.
                                        If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                            objCultureInfo.DateTimeFormat.Calendar = objJpCalender
                                            objCultureInfo.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                            Lvi.SubItems.Add(dat010.ToString(My.Settings.S100F_date_format, objCultureInfo))
                                        Else
                                            Lvi.SubItems.Add(dat010.ToString(My.Settings.S100F_date_format))
                                        End If
                                        strText = rstTEMPL(1)("vch000").Value
                                        Lvi.SubItems.Add(strText)
                                        strText = Kind_Get(rstTEMPL(1)("sin001").Value)
                                        Lvi.SubItems.Add(strText)
                                        ' Image keys follow the template's tin000: 0 shows "o1", 1
                                        ' shows "o2", and any other value sets no image key.
                                        Select Case bytKub
                                            Case 0
                                                Lvi.ImageKey = "o1"
                                            Case 1
                                                Lvi.ImageKey = "o2"
                                        End Select
                                        LV.Items.Add(Lvi)
                                    End If
                                Else
                                    For i = 0 To frm.TabControl1.TabPages.Count - 1
                                        If frm.TabControl1.TabPages(CInt(i)).Tag = J Then
                                            Exit For
                                        End If
                                    Next
                                    If i < frm.TabControl1.TabPages.Count Then
                                        LV = frm.TabControl1.TabPages(CInt(i)).Controls("ListView" & i.ToString)
                                        strKey = "T" & rstTEMPL(0)("int001").Value
                                        ' A detail whose template record is missing still gets an
                                        ' item: name 明細無し, the pair tin010-int010 in the remarks
                                        ' column (1 and 305 give "1-305"), the current date and
                                        ' time, 未 as template and Kind_Get(-100) as kind.
                                        strText = "明細無し"
                                        Lvi = New System.Windows.Forms.ListViewItem
                                        Lvi.Name = strKey
                                        Lvi.Text = strText
                                        strText = ""
                                        Lvi.SubItems.Add(Microsoft.VisualBasic.Right("    " & strText, 4))
                                        strText = ""
                                        Lvi.SubItems.Add(strText)
                                        strText = ""
                                        Lvi.SubItems.Add(strText)
                                        strText = bytKub.ToString & "-" & lngMID.ToString
                                        Lvi.SubItems.Add(strText)
                                        strText = ""
                                        Lvi.SubItems.Add(strText)
                                        dat010 = Now
                                        If My.Settings.S100F_date_format.IndexOf("gg") > -1 Then
                                            objCultureInfo.DateTimeFormat.Calendar = objJpCalender
                                            objCultureInfo.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                                            Lvi.SubItems.Add(dat010.ToString(My.Settings.S100F_date_format, objCultureInfo))
                                        Else
                                            Lvi.SubItems.Add(dat010.ToString(My.Settings.S100F_date_format))
                                        End If
                                        strText = "未"
                                        Lvi.SubItems.Add(strText)
                                        strText = Kind_Get(-100)
                                        Lvi.SubItems.Add(strText)
                                        Select Case bytKub
                                            Case 0
                                                Lvi.ImageKey = "o1"
                                            Case 1
                                                Lvi.ImageKey = "o2"
                                        End Select
                                        LV.Items.Add(Lvi)
                                    End If
                                End If
                            Catch ex As Exception
                                Log(3, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                Rs.Close(rstTEMPL(1))
                            End Try
                        Else
                            ' Failure to open a template query ends the whole load with False;
                            ' items added so far stay in the ListViews, and the outer Finally
                            ' still closes rstTEMPL(0).
                            Log(4, Rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                        rstTEMPL(0).MoveNext()

                    Loop
                End If

            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Rs.Close(rstTEMPL(0))
            End Try
        Else
            Log(6, Rs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' Selection is restored only where a name was remembered: the item with that name is
        ' selected and any other selected item is cleared.
        For i = 0 To frm.TabControl1.TabPages.Count - 1
            LV = frm.TabControl1.TabPages(CInt(i)).Controls("ListView" & i.ToString)
            If Len(strSelectedName(i)) > 0 Then
                For Each Lvi In LV.Items
                    If strSelectedName(i) = Lvi.Name Then
                        Lvi.Selected = True
                    ElseIf Lvi.Selected = True Then
                        Lvi.Selected = False
                    End If
                Next
            End If
        Next
        ' intClr is either the caller's tab index or the default tab found during a rebuild;
        ' values out of range, including -1, leave the current tab as it is. The tab is selected
        ' through VSIT(0), while items were located through TabControl1.TabPages.
        If intClr > -1 And intClr < frm.TabControl1.TabPages.Count Then
            frm.VSIT(0).SelectTab(intClr)
        End If
        Return True

    End Function
    ''' <summary>
    ''' Appends the nine standard columns to the ListView of every tab page and lets the user drag
    ''' them into a new order. Column indexes 0–8 are what H000Set's sub-items, the saved layout
    ''' rows (sin021) and H000LVCCha rely on, so each ListView must have no columns before this
    ''' runs; H000Set calls it right after H000Tab.
    ''' </summary>
    Public Sub H000LVC(ByRef frm As H000F)

        Dim LV As System.Windows.Forms.ListView
        Dim i As Short

        For i = 0 To frm.TabControl1.TabPages.Count - 1
            'ListView取得
            LV = frm.TabControl1.TabPages(CInt(i)).Controls("ListView" & i.ToString)
            'ヘッダカラム移動可能
            LV.AllowColumnReorder = True
            ' 2000 twips is about 1.39 inches (1440 twips per inch); at 96 DPI
            ' Support.TwipsToPixelsX gives about 133 pixels, the starting width of every column
            ' before H000Set applies saved widths.
            LV.Columns.Add("名称", CInt(Support.TwipsToPixelsX(2000)))
            ' Page order (column 1) and version (column 3) are right-aligned, and the updated date
            ' (column 6) is centred.
            LV.Columns.Add("ページ順", CInt(Support.TwipsToPixelsX(2000))) : LV.Columns(1).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            LV.Columns.Add("グループ", CInt(Support.TwipsToPixelsX(2000)))
            LV.Columns.Add("版", CInt(Support.TwipsToPixelsX(2000))) : LV.Columns(3).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            LV.Columns.Add("備考", CInt(Support.TwipsToPixelsX(2000)))
            LV.Columns.Add("メモ", CInt(Support.TwipsToPixelsX(2000)))
            LV.Columns.Add("更新日", CInt(Support.TwipsToPixelsX(2000))) : LV.Columns(6).TextAlign = System.Windows.Forms.HorizontalAlignment.Center

            LV.Columns.Add("テンプレート", CInt(Support.TwipsToPixelsX(2000)))
            LV.Columns.Add("種類", CInt(Support.TwipsToPixelsX(2000)))

        Next

    End Sub
    ''' <summary>
    ''' Dispatches menu commands: mn0 is the menu (0 file, 1 edit, 2 view), mn1 the item, and mn2 is
    ''' passed on to the print and selection routines. Successful writes set intChange to -1, then
    ''' S000B.S000Cls and S000B.S000Opn are called and, only if both return True, the tree and/or
    ''' the current pattern's details are reloaded from partition intTool + 20. View items not
    ''' handled here are forwarded to menu_Events; any other mn0 does nothing.
    ''' </summary>
    Public Sub H000Mnu(ByRef frm As H000F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)

        Dim Dat As New Common.Data

        Dim i, i0, i1, i11 As Short
        Dim Lvi As System.Windows.Forms.ListViewItem
        Dim lngID As Integer
        Dim LV As System.Windows.Forms.ListView
        Dim Nod As System.Windows.Forms.TreeNode
        Dim strTxt As String = ""
        Dim blnData As Boolean
        Dim intCnt As Integer

        Dim TreSelect As System.Windows.Forms.TreeView
        Dim frmSel As T000F
        Dim frmPat As V000F

        Dim bytID As Byte

        Dim i20, i21 As Integer


        Select Case mn0
            Case 0 'ファイル
                ' i1 = 1000 and i11 = intTool are handed to the T200B routines together with mn2;
                ' for item 7, mn2 is offset by 10 first. The print call's result is not used.
                i1 = 1000
                i11 = frm.intTool
                Select Case mn1
                    Case 6   '印刷
                        If T200B.T200Out(mn2, i11, i1) Then
                            'データセット
                        End If
                    Case 7   '選択
                        i0 = mn2 + 10
                        If T200B.T200Ins(i0, i11, i1) = True Then
                            'データセット
                            frm.intChange = -1
                            ' The connection is closed and reopened through S000B before
                            ' reloading; the reload runs only when both calls return True,
                            ' otherwise the views keep showing the data from before the write.
                            If S000B.S000Cls = True Then
                                If S000B.S000Opn(Nothing) = True Then
                                    H000Pat(frm, 20)
                                    If IsNothing(frm.TDBGrid.SelectedNode) Then
                                        H000Set(frm, 20, 0, -1)
                                    Else
                                        H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), -1)
                                    End If
                                End If
                            End If
                        End If
                End Select
            Case 1 '編集
                Select Case mn1
                    Case 0   '選択（追加）
                        ' H000Add with -1 appends a new pattern named 新規パターン; the reload then
                        ' reselects the previously selected pattern by name, not the new one.
                        If H000Add(frm, 20, -1) = True Then
                            'データセット
                            frm.intChange = -1
                            If S000B.S000Cls = True Then
                                If S000B.S000Opn(Nothing) = True Then
                                    H000Pat(frm, 20)
                                    If IsNothing(frm.TDBGrid.SelectedNode) Then
                                        H000Set(frm, 20, 0, -1)
                                    Else
                                        H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), -1)
                                    End If
                                End If
                            End If
                        End If
                    Case 1   '削除
                        ' The tree has at most one selected node, so this loop only confirms that
                        ' some pattern is selected before asking; H000Del(-1) then handles that
                        ' pattern and its t_1021 rows.
                        TreSelect = frm.TDBGrid
                        For Each Nod In TreSelect.Nodes
                            If Nod.IsSelected = True Then
                                blnData = True
                                Exit For
                            End If
                        Next
                        If blnData = True Then
                            Beep()
                            My.Settings.Q000F_Action = MessageBox.Show("これらのパターンを削除してもよろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            Select Case My.Settings.Q000F_Action
                                Case MsgBoxResult.Yes
                                    If H000Del(frm, -1) = True Then
                                        'データセット
                                        frm.intChange = -1
                                        If S000B.S000Cls = True Then
                                            If S000B.S000Opn(Nothing) = True Then
                                                H000Pat(frm, 20)
                                                If IsNothing(frm.TDBGrid.SelectedNode) Then
                                                    H000Set(frm, 20, 0, -1)
                                                Else
                                                    H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), -1)
                                                End If
                                            End If
                                        End If
                                    End If
                            End Select
                        End If
                    Case 2   'タブ追加
                        ' Adding a tab needs a selected pattern. After the insert only the details
                        ' are reloaded, since the tree is unchanged, and then the last tab page is
                        ' selected.
                        If IsNothing(frm.TDBGrid.SelectedNode) Then
                            Beep()
                            MessageBox.Show("パターンがありません、追加できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ElseIf H000Add(frm, 20, -2) = True Then
                            'データセット
                            frm.intChange = -1
                            If S000B.S000Cls = True Then
                                If S000B.S000Opn(Nothing) = True Then
                                    If IsNothing(frm.TDBGrid.SelectedNode) Then
                                        H000Set(frm, 20, 0, -1)
                                    Else
                                        H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), -1)
                                    End If
                                    frm.VSIT(0).SelectTab(frm.VSIT(0).TabPages.Count - 1)
                                End If
                            End If
                        End If
                    Case 3   'タブ削除
                        If IsNothing(frm.TDBGrid.SelectedNode) Then
                            Beep()
                            MessageBox.Show("パターンがありません、削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            Beep()
                            ' The confirmation names the current page of TabControl1; H000Del(-2)
                            ' removes the header row whose sin020 equals that page's Tag and the
                            ' detail rows whose sin002 equals it.
                            My.Settings.Q000F_Action = MessageBox.Show(frm.TabControl1.TabPages(frm.TabControl1.SelectedIndex).Text & " タブを削除してもよろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            Select Case My.Settings.Q000F_Action
                                Case MsgBoxResult.Yes
                                    If H000Del(frm, -2) = True Then
                                        'データセット
                                        frm.intChange = -1
                                        If S000B.S000Cls = True Then
                                            If S000B.S000Opn(Nothing) = True Then
                                                If IsNothing(frm.TDBGrid.SelectedNode) Then
                                                    H000Set(frm, 20, 0, -1)
                                                Else
                                                    H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), -1)
                                                End If
                                            End If
                                        End If
                                    End If
                            End Select
                        End If
                    Case 5   '追加
                        If IsNothing(frm.TDBGrid.SelectedNode) Then
                            Beep()
                            MessageBox.Show("パターンがありません、追加できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            ' i20 is the index of the current tab page; H000Ins gives the new
                            ' detail rows that page's Tag as sin002.
                            i20 = frm.VSIT(0).SelectedIndex
                            ' With no preset template (0/0) the user picks templates in T000F.
                            ' Otherwise the preset template from H000Sho is inserted directly and
                            ' intMeiCha is set to -1, which stops H000Fun's template-not-added
                            ' question.
                            If frm.intKub(0) = 0 And frm.lngMID(0) = 0 Then
                                frmSel = New T000F
                                T000B.T000Sho(frmSel, 3, 1, 0, 0, Nothing)
                                If frmSel.intCancel = 0 Then
                                    ' Picks are read from index 0 through UBound - 1 of lngRec and
                                    ' bytKub; the slot at UBound itself is not read. Each picked
                                    ' t_1010 record is unlocked with Dat.UnLock whether or not its
                                    ' insert succeeded, and a failed unlock is only logged.
                                    For i0 = 0 To UBound(frmSel.lngRec) - 1
                                        i11 = frmSel.bytKub(i0)
                                        i21 = frmSel.lngRec(i0)
                                        If H000Ins(frm, i20, i11, i21) = True Then
                                            'データセット
                                            frm.intChange = -1
                                        End If
                                        If Dat.UnLock(My.Settings.ADODB_ConnectionClass, "t_1010", i11, i21) = False Then
                                            Log(1, Dat.Exception(), EventLogEntryType.Warning)
                                        End If
                                    Next
                                    ' The details are reloaded once after all inserts, passing i20
                                    ' so the current tab stays selected.
                                    If S000B.S000Cls = True Then
                                        If S000B.S000Opn(Nothing) = True Then
                                            H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), i20)
                                        End If
                                    End If
                                End If
                                frmSel = Nothing
                            Else
                                If H000Ins(frm, i20, frm.intKub(0), frm.lngMID(0)) = True Then
                                    'データセット
                                    frm.intChange = -1
                                    If S000B.S000Cls = True Then
                                        If S000B.S000Opn(Nothing) = True Then
                                            H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), i20)
                                            frm.intMeiCha = -1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case 6   '削除
                        ' Counts the selected items in the current tab's ListView, and the count
                        ' goes into the confirmation text; with none selected the user is told to
                        ' select details first.
                        i20 = frm.VSIT(0).SelectedIndex
                        LV = frm.TabControl1.TabPages(CInt(i20)).Controls("ListView" & i20.ToString)
                        For Each Lvi In LV.Items
                            If Lvi.Selected = True Then
                                intCnt = intCnt + 1
                            End If
                        Next
                        If intCnt > 0 Then
                            Beep()
                            My.Settings.Q000F_Action = MessageBox.Show("これらの " & Format(intCnt) & "個の明細を削除してもよろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            Select Case My.Settings.Q000F_Action
                                Case MsgBoxResult.Yes
                                    ' A tab index of 0 or more makes H000Del handle the selected
                                    ' detail rows of that tab's ListView.
                                    If H000Del(frm, i20) = True Then
                                        'データセット
                                        frm.intChange = -1
                                        If S000B.S000Cls = True Then
                                            If S000B.S000Opn(Nothing) = True Then
                                                H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), i20)
                                            End If
                                        End If
                                    End If
                                Case MsgBoxResult.No
                            End Select
                        Else
                            Beep()
                            MessageBox.Show("テンプレートの明細を選択して実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Case 7   'すべて選択
                        i20 = frm.VSIT(0).SelectedIndex
                        LV = frm.TabControl1.TabPages(CInt(i20)).Controls("ListView" & i20.ToString)

                        ' Selects every item of the current tab only; the ListViews of other tabs
                        ' are untouched.
                        For Each Lvi In LV.Items
                            Lvi.Selected = True
                        Next
                    Case 10  '明細変更
                        i20 = frm.VSIT(0).SelectedIndex
                        LV = frm.TabControl1.TabPages(CInt(i20)).Controls("ListView" & i20.ToString)
                        ' lngID ends up as the int001 of the last selected item, taken from its
                        ' "T" & int001 name; the command goes on only when exactly one item is
                        ' selected.
                        For Each Lvi In LV.Items
                            If Lvi.Selected = True Then
                                lngID = CLng(Mid(Lvi.Name, 2))
                                strTxt = Lvi.Text
                                intCnt = intCnt + 1
                            End If
                        Next
                        If intCnt = 1 Then
                            frmSel = New T000F
                            ' The picker is opened with 2 rather than 3 as second argument, and
                            ' only its first pick (index 0) becomes the replacement template.
                            T000B.T000Sho(frmSel, 2, 1, 0, 0, Nothing)
                            If frmSel.intCancel = 0 Then
                                i11 = frmSel.bytKub(0)
                                i21 = frmSel.lngRec(0)
                                If H000UpdTmp(frm, lngID, strTxt, i11, i21) Then
                                    'データセット
                                    frm.intChange = -1
                                End If
                                ' The picked record is unlocked even when H000UpdTmp returned
                                ' False, for example after the user answered No.
                                If Dat.UnLock(My.Settings.ADODB_ConnectionClass, "t_1010", i11, i21) = False Then
                                    Log(2, Dat.Exception(), EventLogEntryType.Warning)
                                End If
                                If S000B.S000Cls = True Then
                                    If S000B.S000Opn(Nothing) = True Then
                                        H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), i20)
                                    End If
                                End If
                            End If
                            frmSel = Nothing
                        Else
                            Beep()
                            MessageBox.Show("テンプレートの明細を１つ選択して実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                End Select

            Case 2 '表示
                Select Case mn1
                    Case 3
                        ' Opens V000F for the first selected item only (Exit For). When that form
                        ' is not cancelled, its intChange is copied to this form and the details
                        ' are reloaded without closing and reopening the connection.
                        i20 = frm.VSIT(0).SelectedIndex
                        LV = frm.TabControl1.TabPages(CInt(i20)).Controls("ListView" & i20.ToString)
                        For Each Lvi In LV.Items
                            If Lvi.Selected = True Then
                                frmPat = New V000F
                                V000B.V000Sho(frmPat, frm, 20)
                                'データセット
                                If frmPat.intCancel = 0 Then
                                    frm.intChange = frmPat.intChange
                                    H000Set(frm, 20, CInt(frm.TDBGrid.SelectedNode.Name.Substring(1)), i20)
                                End If
                                frmPat = Nothing
                                Exit For
                            End If
                        Next
                    Case 10

                        For i20 = 0 To frm.TabControl1.TabPages.Count - 1
                            LV = frm.TabControl1.TabPages(CInt(i20)).Controls("ListView" & i20.ToString)
                            ' Each call moves every ListView one step along LargeIcon → Details →
                            ' List → SmallIcon → LargeIcon; any other view, such as Tile, is left
                            ' unchanged.
                            Select Case LV.View
                                Case System.Windows.Forms.View.LargeIcon
                                    LV.View = System.Windows.Forms.View.Details
                                Case System.Windows.Forms.View.SmallIcon
                                    LV.View = System.Windows.Forms.View.LargeIcon
                                Case System.Windows.Forms.View.List
                                    LV.View = System.Windows.Forms.View.SmallIcon
                                Case System.Windows.Forms.View.Details
                                    LV.View = System.Windows.Forms.View.List
                            End Select
                        Next
                    Case 11
                        For i20 = 0 To frm.TabControl1.TabPages.Count - 1
                            LV = frm.TabControl1.TabPages(CInt(i20)).Controls("ListView" & i20.ToString)
                            LV.View = System.Windows.Forms.View.LargeIcon
                        Next
                    Case 12
                        For i20 = 0 To frm.TabControl1.TabPages.Count - 1
                            LV = frm.TabControl1.TabPages(CInt(i20)).Controls("ListView" & i20.ToString)
                            LV.View = System.Windows.Forms.View.SmallIcon
                        Next
                    Case 13
                        For i20 = 0 To frm.TabControl1.TabPages.Count - 1
                            LV = frm.TabControl1.TabPages(CInt(i20)).Controls("ListView" & i20.ToString)
                            LV.View = System.Windows.Forms.View.List
                        Next
                    Case 14
                        For i20 = 0 To frm.TabControl1.TabPages.Count - 1
                            LV = frm.TabControl1.TabPages(CInt(i20)).Controls("ListView" & i20.ToString)
                            LV.View = System.Windows.Forms.View.Details
                        Next
                    Case Else

                        ' Other view items go to menu_Events with the original five arguments, and
                        ' the Sub ends there.
                        menu_Events(mn0, mn1, mn2, mn3, mn4)

                        Exit Sub

                End Select
            Case Else
                ' Menus other than 0–2 are ignored.
                Exit Sub
        End Select

    End Sub
    ''' <summary>
    ''' Writes the tree's checkbox states to t_1020.sin010 in partition intTool + 20, after making
    ''' sure at most one pattern is checked. Nodes are written in tree order, and the first missing
    ''' row, failed update or exception ends the method with False, leaving the nodes already
    ''' written changed.
    ''' </summary>
    Public Function H000Chk(ByRef frm As H000F, ByRef intInd As Short) As Boolean

        Dim Rs As New ADODB_Processing.Recordset
        Dim intCnt As Short

        Dim rstTEMPL(0) As ADODB.Recordset
        Dim strTEMPL As String

        Dim Nod As System.Windows.Forms.TreeNode

        ' Counting stops at the second checked node, which is enough to reject the request; no
        ' checked node is allowed.
        For Each Nod In frm.TDBGrid.Nodes
            If Nod.Checked = True Then
                intCnt = intCnt + 1
                If intCnt > 1 Then
                    Exit For
                End If
            End If
        Next
        If intCnt > 1 Then
            Beep()
            MessageBox.Show("複数パターンを初期値に設定することはできません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        For Each Nod In frm.TDBGrid.Nodes
            'SQL文作成
            strTEMPL = ModuB.SQL_SELECT_FROM("t_1020") & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 <> 0 AND (tin001 Is Null OR tin001 <> 2) AND int000 = " & Nod.Name.Substring(1)
            ' A pattern flagged tin001 = 2 or with int000 = 0 matches no row, which makes the
            ' method return False at the BOF/EOF test below.
            If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strTEMPL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                        rstTEMPL(0)("sin010").Value = Nod.Checked
                        If Rs.Update(rstTEMPL(0)) = False Then
                            Log(1, Rs.Exception(), EventLogEntryType.Warning)
                            Rs.CancelUpdate(rstTEMPL(0))
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Catch ex As Exception
                    Log(2, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    Rs.Close(rstTEMPL(0))
                End Try
            Else
                Log(3, Rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True

    End Function
    ''' <summary>
    ''' Deletes every row of partition intTool + bytToID, first from t_1020 and then from t_1021.
    ''' frm is late-bound (Object), so any form exposing intTool can be passed. A failure on t_1021
    ''' returns False after t_1020's rows are already gone.
    ''' </summary>
    Public Function H000DelDat(ByVal frm As Object, ByRef bytToID As Byte) As Boolean

        Dim Com As New ADODB_Processing.Command
        Dim i, i0 As Short

        For i = 1 To 2
            i0 = Choose(i, 0, 1)
            Com.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' Choose(i, 0, 1) maps i = 1, 2 to offsets 0, 1, and Format(1020 + 0, "0000") gives
            ' "1020", so the statements target t_1020 and then t_1021.
            Com.CommandText = "DELETE FROM t_" & Format(1020 + i0, "0000") & " WHERE tin000 = " & frm.intTool + bytToID
            If Com.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                Log(1, Com.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        Return True

    End Function
    ''' <summary>
    ''' Copies every row of partition intTool + bytFromID into partition intTool + bytToID, t_1020
    ''' in int000 order and then t_1021 in int001 order. Rows already in the target partition are
    ''' left in place; H000DelDat is the method that clears one. After the t_1020 pass,
    ''' t_1020_int000_Count is set to the larger of the last copied int000 and lngUser.
    ''' </summary>
    Public Function H000GetDat(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean

        Dim Rs As New ADODB_Processing.Recordset
        Dim i, i0, i1 As Short
        Dim rstTEMPL(1) As ADODB.Recordset
        Dim strSQL As String
        Dim Fie As ADODB.Field
        Dim lng000, lngMax As Integer

        For i = 1 To 2
            i0 = Choose(i, 0, 1)
            strSQL = ModuB.SQL_SELECT_FROM("t_" & Format(1020 + i0, "0000"))
            ' The unfiltered select is opened dynamic and optimistic only as the target for
            ' AddNew; the filtered source query below is read forward-only.
            If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    Select Case i0
                        Case 0
                            strSQL = ModuB.SQL_SELECT_FROM("t_" & Format(1020 + i0, "0000")) & " WHERE tin000 = " & frm.intTool + bytFromID & " ORDER BY int000"
                        Case 1
                            strSQL = ModuB.SQL_SELECT_FROM("t_" & Format(1020 + i0, "0000")) & " WHERE tin000 = " & frm.intTool + bytFromID & " ORDER BY int001"
                    End Select
                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If Rs.MoveFirst(rstTEMPL(1)) = True Then
                                Do Until rstTEMPL(1).EOF
                                    If Rs.AddNew(rstTEMPL(0)) = True Then
                                        For Each Fie In rstTEMPL(1).Fields
                                            ' Every source field is copied by name, including
                                            ' int000/int001 and tin001, so numbers and change
                                            ' flags travel with the rows; only tin000 is then
                                            ' replaced by the target key.
                                            rstTEMPL(0).Fields(Fie.Name).Value = rstTEMPL(1).Fields(Fie.Name).Value
                                        Next
                                        rstTEMPL(0).Fields("tin000").Value = frm.intTool + bytToID
                                        Select Case i0
                                            Case 0
                                                ' Because t_1020 rows arrive in int000 order, lng000
                                                ' ends as the highest copied number; with no rows it
                                                ' stays 0.
                                                lng000 = rstTEMPL(1).Fields("int000").Value
                                        End Select
                                        If Rs.Update(rstTEMPL(0)) = False Then
                                            Log(1, Rs.Exception(), EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rstTEMPL(0))
                                            Return False
                                        End If
                                    Else
                                        Log(2, Rs.Exception(), EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    rstTEMPL(1).MoveNext()
                                Loop
                            End If
                            Select Case i0
                                Case 0
                                    ' The counter that H000Add increments for a new pattern is set
                                    ' to at least lngUser: copied numbers 1, 2, 5 with lngUser
                                    ' 1000 give 1000 (next pattern 1001), while with lngUser 3
                                    ' they give 5 (next pattern 6).
                                    If lng000 > frm.lngUser Then
                                        frm.t_1020_int000_Count = lng000
                                    Else
                                        frm.t_1020_int000_Count = frm.lngUser
                                    End If
                            End Select

                        Catch ex As Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            Rs.Close(rstTEMPL(1))
                        End Try
                    Else
                        Log(4, Rs.Exception(), EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Log(5, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    Rs.Close(rstTEMPL(0))
                End Try
            Else
                Log(6, Rs.Exception(), EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Copies partition intTool + bytFromID into partition intTool + bytToID for t_1020 and then
    ''' t_1021, like H000GetDat but without ordering and without touching t_1020_int000_Count. A
    ''' failure part way returns False with the rows added so far left in the target partition.
    ''' </summary>
    Public Function H000PutDat(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean

        Dim Rs As New ADODB_Processing.Recordset
        Dim i, i0 As Short
        Dim rstTEMPL(1) As ADODB.Recordset
        Dim strSQL As String
        Dim Fie As ADODB.Field

        For i = 1 To 2
            i0 = Choose(i, 0, 1)
            strSQL = ModuB.SQL_SELECT_FROM("t_" & Format(1020 + i0, "0000"))
            If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    strSQL = ModuB.SQL_SELECT_FROM("t_" & Format(1020 + i0, "0000")) & " WHERE tin000 = " & frm.intTool + bytFromID
                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If Rs.MoveFirst(rstTEMPL(1)) = True Then
                                Do Until rstTEMPL(1).EOF
                                    If Rs.AddNew(rstTEMPL(0)) = True Then
                                        For Each Fie In rstTEMPL(1).Fields
                                            rstTEMPL(0).Fields(Fie.Name).Value = rstTEMPL(1).Fields(Fie.Name).Value
                                        Next
                                        rstTEMPL(0).Fields("tin000").Value = frm.intTool + bytToID
                                        If Rs.Update(rstTEMPL(0)) = False Then
                                            Log(1, Rs.Exception(), EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rstTEMPL(0))
                                            Return False
                                        End If
                                    Else
                                        Log(2, Rs.Exception(), EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    rstTEMPL(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            Rs.Close(rstTEMPL(1))
                        End Try
                    Else
                        Log(4, Rs.Exception(), EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Log(5, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    Rs.Close(rstTEMPL(0))
                End Try
            Else
                Log(6, Rs.Exception(), EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True

    End Function
    ''' <summary>
    ''' Deletes in partition intTool + 20, chosen by intInd: -1 the selected pattern with its t_1021
    ''' rows, -2 the current tab's header and details, 0 or more the selected items of that tab's
    ''' ListView. Each row follows one rule: if its number (int000 for headers, int001 for t_1021
    ''' rows) is below frm.lngUser, a NULL or 0 tin001 is set to 2 and any other tin001 is left as
    ''' it is; otherwise the row is deleted. The first failure returns False.
    ''' </summary>
    Public Function H000Del(ByRef frm As H000F, ByRef intInd As Short) As Boolean

        Dim Rs As New ADODB_Processing.Recordset
        Dim i, lng000 As Integer
        Dim LV As System.Windows.Forms.ListView
        Dim Tre As System.Windows.Forms.TreeView
        Dim Nod As Object
        Dim Lvi As Object

        Dim rstTEMPL(1) As ADODB.Recordset
        Dim strSQL As String

        Select Case intInd

            Case -1  'パターン削除
                ' Nod is declared Object, so isSelected and Name are resolved late-bound at run
                ' time.
                For Each Nod In frm.TDBGrid.Nodes
                    If Nod.isSelected = True Then
                        'パターン更新
                        strSQL = "SELECT int000, tin001 FROM t_1020 WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & Mid(Nod.Name, 2) & " AND (tin001 Is Null OR tin001 <> 2)"
                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                            Try
                                If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                                    ' The pattern's t_1021 rows are read with no sin002 filter, so
                                    ' details, tab headers and column-layout rows all go through
                                    ' the same flag-or-delete rule.
                                    strSQL = "SELECT int000, int001, tin001 FROM t_1021 WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & Mid(Nod.Name, 2) & " AND (tin001 Is Null OR tin001 <> 2)  ORDER BY int001"
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                        Try
                                            If Rs.MoveFirst(rstTEMPL(1)) = True Then
                                                Do Until rstTEMPL(1).EOF
                                                    ' With lngUser 1000, detail 12 is flagged (tin001 2)
                                                    ' and stays in the table, while detail 1003 is
                                                    ' deleted.
                                                    If rstTEMPL(1).Fields("int001").Value < frm.lngUser Then
                                                        If IsDBNull(rstTEMPL(1).Fields("tin001").Value) = True Then
                                                            rstTEMPL(1).Fields("tin001").Value = 2
                                                            If Rs.Update(rstTEMPL(1)) = False Then
                                                                Log(1, Rs.Exception(), EventLogEntryType.Warning)
                                                                Rs.CancelUpdate(rstTEMPL(1))
                                                                Return False
                                                            End If
                                                        ElseIf rstTEMPL(1).Fields("tin001").Value = 0 Then
                                                            rstTEMPL(1).Fields("tin001").Value = 2
                                                            If Rs.Update(rstTEMPL(1)) = False Then
                                                                Log(2, Rs.Exception(), EventLogEntryType.Warning)
                                                                Rs.CancelUpdate(rstTEMPL(1))
                                                                Return False
                                                            End If
                                                        End If
                                                    Else
                                                        If Rs.Delete(rstTEMPL(1), ADODB.AffectEnum.adAffectCurrent) = False Then
                                                            Log(3, Rs.Exception(), EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                    End If
                                                    rstTEMPL(1).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            Log(4, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            Rs.Close(rstTEMPL(1))
                                        End Try
                                    Else
                                        Log(5, Rs.Exception(), EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    ' The pattern header is handled after its t_1021 rows, with
                                    ' the same rule applied to int000.
                                    If rstTEMPL(0).Fields("int000").Value < frm.lngUser Then
                                        If IsDBNull(rstTEMPL(0).Fields("tin001").Value) = True Then
                                            rstTEMPL(0).Fields("tin001").Value = 2
                                            If Rs.Update(rstTEMPL(0)) = False Then
                                                Log(6, Rs.Exception(), EventLogEntryType.Warning)
                                                Rs.CancelUpdate(rstTEMPL(0))
                                                Return False
                                            End If
                                        ElseIf rstTEMPL(0).Fields("tin001").Value = 0 Then
                                            rstTEMPL(0).Fields("tin001").Value = 2
                                            If Rs.Update(rstTEMPL(0)) = False Then
                                                Log(7, Rs.Exception(), EventLogEntryType.Warning)
                                                Rs.CancelUpdate(rstTEMPL(0))
                                                Return False
                                            End If
                                        End If
                                    Else
                                        If Rs.Delete(rstTEMPL(0), ADODB.AffectEnum.adAffectCurrent) = False Then
                                            Log(8, Rs.Exception(), EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    End If
                                End If
                            Catch ex As Exception
                                Log(9, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                Rs.Close(rstTEMPL(0))
                            End Try
                        Else
                            Log(10, Rs.Exception(), EventLogEntryType.Warning)
                            Return False
                        End If
                    End If
                Next

            Case -2  '項目削除


                ' The pattern comes from the selected tree node and the tab from TabControl1's
                ' selected page, whose Tag is matched against the header row's sin020.
                lng000 = CInt(frm.TDBGrid.SelectedNode.Name.Substring(1))
                'テンプレート更新
                strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & lng000.ToString & " AND sin002 = -1 AND (tin001 Is Null OR tin001 <> 2) AND sin020 = " & frm.TabControl1.TabPages(frm.TabControl1.SelectedIndex).Tag
                If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If rstTEMPL(1).BOF = False And rstTEMPL(1).EOF = False Then
                            If rstTEMPL(1).Fields("int001").Value < frm.lngUser Then
                                If IsDBNull(rstTEMPL(1).Fields("tin001").Value) = True Then
                                    rstTEMPL(1).Fields("tin001").Value = 2
                                    If Rs.Update(rstTEMPL(1)) = False Then
                                        Log(11, Rs.Exception(), EventLogEntryType.Warning)
                                        Rs.CancelUpdate(rstTEMPL(1))
                                        Return False
                                    End If
                                ElseIf rstTEMPL(1).Fields("tin001").Value = 0 Then
                                    rstTEMPL(1).Fields("tin001").Value = 2
                                    If Rs.Update(rstTEMPL(1)) = False Then
                                        Log(12, Rs.Exception(), EventLogEntryType.Warning)
                                        Rs.CancelUpdate(rstTEMPL(1))
                                        Return False
                                    End If
                                End If
                            Else
                                If Rs.Delete(rstTEMPL(1), ADODB.AffectEnum.adAffectCurrent) = False Then
                                    Log(13, Rs.Exception(), EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Else
                            ' With no header row for the tab, the method returns True here without
                            ' touching any detail row.
                            Return True
                        End If

                    Catch ex As Exception
                        Log(14, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Rs.Close(rstTEMPL(1))
                    End Try
                Else
                    Log(15, Rs.Exception(), EventLogEntryType.Warning)
                    Return False
                End If
                'テンプレート明細更新
                strSQL = "SELECT int000, int001, tin001 FROM t_1021 WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & lng000.ToString & " AND (tin001 Is Null OR tin001 <> 2) " & " AND sin002 = " & frm.TabControl1.TabPages(frm.TabControl1.SelectedIndex).Tag & " ORDER BY int001"
                ' Every detail row whose sin002 equals the tab's Tag then goes through the same
                ' flag-or-delete rule.
                If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If Rs.MoveFirst(rstTEMPL(1)) = True Then
                            Do Until rstTEMPL(1).EOF
                                If rstTEMPL(1).Fields("int001").Value < frm.lngUser Then
                                    If IsDBNull(rstTEMPL(1).Fields("tin001").Value) = True Then
                                        rstTEMPL(1).Fields("tin001").Value = 2
                                        If Rs.Update(rstTEMPL(1)) = False Then
                                            Log(16, Rs.Exception(), EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rstTEMPL(1))
                                            Return False
                                        End If
                                    ElseIf rstTEMPL(1).Fields("tin001").Value = 0 Then
                                        rstTEMPL(1).Fields("tin001").Value = 2
                                        If Rs.Update(rstTEMPL(1)) = False Then
                                            Log(17, Rs.Exception(), EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rstTEMPL(1))
                                            Return False
                                        End If
                                    End If
                                Else
                                    If Rs.Delete(rstTEMPL(1), ADODB.AffectEnum.adAffectCurrent) = False Then
                                        Log(18, Rs.Exception(), EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End If
                                rstTEMPL(1).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Log(19, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Rs.Close(rstTEMPL(1))
                    End Try
                Else
                    Log(20, Rs.Exception(), EventLogEntryType.Warning)
                    Return False
                End If


            Case Else
                Tre = frm.TDBGrid
                ' Here intInd is a tab index; each selected item's "T" & int001 name picks one
                ' detail row, so several selected items mean one query each.
                lng000 = CInt(Tre.SelectedNode.Name.Substring(1))
                LV = frm.TabControl1.TabPages(CInt(intInd)).Controls("ListView" & intInd.ToString)
                For Each Lvi In LV.Items
                    If Lvi.Selected = True Then
                        'テンプレート明細更新
                        strSQL = "SELECT int000, int001, tin001 FROM t_1021 WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & lng000 & " AND int001 = " & Mid(Lvi.Name, 2) & " AND (tin001 Is Null OR tin001 <> 2)"
                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                            Try
                                If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                                    If rstTEMPL(0).Fields("int001").Value < frm.lngUser Then
                                        If IsDBNull(rstTEMPL(0).Fields("tin001").Value) = True Then
                                            rstTEMPL(0).Fields("tin001").Value = 2
                                            If Rs.Update(rstTEMPL(0)) = False Then
                                                Log(21, Rs.Exception(), EventLogEntryType.Warning)
                                                Rs.CancelUpdate(rstTEMPL(0))
                                                Return False
                                            End If
                                        ElseIf rstTEMPL(0).Fields("tin001").Value = 0 Then
                                            rstTEMPL(0).Fields("tin001").Value = 2
                                            If Rs.Update(rstTEMPL(0)) = False Then
                                                Log(22, Rs.Exception(), EventLogEntryType.Warning)
                                                Rs.CancelUpdate(rstTEMPL(0))
                                                Return False
                                            End If
                                        End If
                                    Else
                                        If Rs.Delete(rstTEMPL(0), ADODB.AffectEnum.adAffectCurrent) = False Then
                                            Log(23, Rs.Exception(), EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    End If
                                End If
                            Catch ex As Exception
                                Log(24, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                Rs.Close(rstTEMPL(0))
                            End Try
                        Else
                            Log(25, Rs.Exception(), EventLogEntryType.Warning)
                            Return False
                        End If
                    End If
                Next
        End Select

        Return True

    End Function
    ''' <summary>
    ''' Adds one detail row for template (intKub, lngMID) to the selected pattern, on tab page
    ''' intInd, in partition intTool + 20. Returns False when H000MID fails or the row cannot be
    ''' written.
    ''' </summary>
    Public Function H000Ins(ByRef frm As H000F, ByRef intInd As Short, ByRef intKub As Short, ByRef lngMID As Integer) As Boolean

        Dim Rs As New ADODB_Processing.Recordset
        Dim blnSelected As Boolean
        Dim rstTEMPL(1) As ADODB.Recordset
        Dim strSQL As String

        Dim lng000 As Integer

        Dim intMeiCnt As Integer

        ' The pattern number comes from the selected node, so a pattern must be selected; H000Mnu
        ' checks this before calling.
        lng000 = CInt(frm.TDBGrid.SelectedNode.Name.Substring(1))
        If H000MID(frm, 20, lng000, intMeiCnt) = True Then
            strSQL = ModuB.SQL_SELECT_FROM("t_1021")
            If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    'AddNewに対応したレコードセットを開く.
                    If Rs.AddNew(rstTEMPL(0)) = True Then
                        rstTEMPL(0).Fields("tin000").Value = frm.intTool + 20
                        rstTEMPL(0).Fields("int000").Value = lng000
                        ' H000MID returned the highest int001 in use, floored at lngUser when
                        ' N100F.intMode is 2; the new row takes the next number, e.g. 12 in use
                        ' and mode not 2 give 13. Page order sin020 starts at 0 and sin021 at 1.
                        intMeiCnt = intMeiCnt + 1
                        rstTEMPL(0).Fields("int001").Value = intMeiCnt
                        rstTEMPL(0).Fields("sin002").Value = frm.TabControl1.TabPages(CInt(intInd)).Tag
                        rstTEMPL(0).Fields("tin010").Value = intKub
                        rstTEMPL(0).Fields("int010").Value = lngMID
                        rstTEMPL(0).Fields("sin020").Value = 0
                        rstTEMPL(0).Fields("sin021").Value = 1
                        rstTEMPL(0).Fields("vch021").Value = " - "
                        If Rs.Update(rstTEMPL(0)) = False Then
                            Log(1, Rs.Exception(), EventLogEntryType.Warning)
                            Rs.CancelUpdate(rstTEMPL(0))
                            Return False
                        End If
                    Else
                        Log(2, Rs.Exception(), EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Log(3, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    Rs.Close(rstTEMPL(0))
                End Try
            Else
                Log(4, Rs.Exception(), EventLogEntryType.Warning)
                Return False
            End If
        Else
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Renames pattern strName ("T" &amp; int000) in partition intTool + bytID to strText. The
    ''' result is False after a successful update, which also sets intChange to -1, and when the
    ''' query cannot be opened; it is True for empty text, a missing or deleted pattern, a failed
    ''' update and an exception.
    ''' </summary>
    Public Function H000Upd(ByRef frm As H000F, ByRef bytID As Byte, ByRef strName As String, ByRef strText As String) As Boolean

        Dim Rs As New ADODB_Processing.Recordset

        Dim rstTEMPL(0) As ADODB.Recordset
        Dim strSQL As String

        ' vbNullString compares equal to "" in VB, so an empty new name leaves the pattern
        ' unchanged.
        If strText = vbNullString Then
            Return True
        End If

        strSQL = ModuB.SQL_SELECT_FROM("t_1020") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 <> 0 AND (tin001 Is Null OR tin001 <> 2) AND int000 = " & strName.Substring(1)
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                    ' Patterns numbered below lngUser get their NULL or 0 tin001 set to 1; other
                    ' flag values and higher numbers are left as they are.
                    If rstTEMPL(0).Fields("int000").Value < frm.lngUser Then
                        If IsDBNull(rstTEMPL(0).Fields("tin001").Value) = True Then
                            rstTEMPL(0).Fields("tin001").Value = 1
                        ElseIf rstTEMPL(0).Fields("tin001").Value = 0 Then
                            rstTEMPL(0).Fields("tin001").Value = 1
                        End If
                    End If
                    ' The text passes through Lenstr with the column's DefinedSize before it is
                    ' stored in vch010.
                    strText = Lenstr(strText, rstTEMPL(0).Fields("vch010").DefinedSize, 0, -1, "パターン名")
                    rstTEMPL(0).Fields("vch010").Value = strText
                    If Rs.Update(rstTEMPL(0)) = True Then
                        frm.intChange = -1
                    Else
                        Log(1, Rs.Exception(), EventLogEntryType.Warning)
                        Rs.CancelUpdate(rstTEMPL(0))
                        Return True
                    End If
                Else
                    Return True
                End If
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)
                Return True
            Finally
                Rs.Close(rstTEMPL(0))
            End Try
        Else
            Log(3, Rs.Exception(), EventLogEntryType.Warning)
            Return False
        End If
        Return False

    End Function
    ''' <summary>
    ''' Adds a pattern (intInd -1) or a tab header row for the selected pattern (intInd -2) in
    ''' partition intTool + bytID. Other intInd values do nothing and return True.
    ''' </summary>
    Public Function H000Add(ByRef frm As H000F, ByRef bytID As Byte, ByRef intInd As Short) As Boolean

        Dim Rs As New ADODB_Processing.Recordset
        Dim rstTEMPL(1) As ADODB.Recordset
        Dim strSQL, strText As String
        Dim i, lngMID As Integer
        Dim sin020 As Short

        Select Case intInd
            Case -1  'パターン追加

                strSQL = ModuB.SQL_SELECT_FROM("t_1020")
                If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        'AddNewに対応したレコードセットを開く.
                        If Rs.AddNew(rstTEMPL(0)) = True Then
                            rstTEMPL(0).Fields("tin000").Value = frm.intTool + bytID
                            ' The counter is incremented before the row is written and stays
                            ' incremented if the write fails; after H000GetDat left it at 1000,
                            ' the new pattern gets int000 1001.
                            frm.t_1020_int000_Count = frm.t_1020_int000_Count + 1
                            rstTEMPL(0).Fields("int000").Value = frm.t_1020_int000_Count
                            rstTEMPL(0).Fields("tin001").Value = Nothing
                            ' sin002 0 makes tab 0 the default tab that H000Set selects, and
                            ' sin010 0 leaves the new pattern unchecked in the tree.
                            rstTEMPL(0).Fields("sin002").Value = 0
                            rstTEMPL(0).Fields("sin010").Value = 0
                            rstTEMPL(0).Fields("vch010").Value = "新規パターン"
                            If Rs.Update(rstTEMPL(0)) = False Then
                                Log(1, Rs.Exception(), EventLogEntryType.Warning)
                                Rs.CancelUpdate(rstTEMPL(0))
                                Return False
                            End If
                        Else
                            Log(2, Rs.Exception(), EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        Log(3, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Rs.Close(rstTEMPL(0))
                    End Try
                Else
                    Log(4, Rs.Exception(), EventLogEntryType.Warning)
                    Return False
                End If
            Case -2  'タブ追加

                strText = "新規タブ"
                ' InputBox returns an empty string when the user cancels or clears the text; then
                ' nothing is added and False is returned.
                strText = InputBox(strText, "新規タブ作成", strText)
                If Len(strText) > 0 Then
                    i = CInt(frm.TDBGrid.SelectedNode.Name.Substring(1))
                    ' H000MID yields the highest int001 in use for the pattern, and the new header
                    ' row takes the next one.
                    If H000MID(frm, bytID, i, lngMID) = True Then
                        strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 = " & i.ToString & " AND sin002 = -1 AND (tin001 Is Null OR tin001 <> 2) ORDER BY sin020"
                        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                            Try
                                ' Tab headers are read in sin020 order, so the last row holds the
                                ' highest tab number and the new tab gets one more (tabs 1, 2, 4
                                ' give 5). When there is no row to move to, sin020 stays 0 and the
                                ' first tab is numbered 1.
                                If Rs.MoveLast(rstTEMPL(1)) = True Then
                                    sin020 = rstTEMPL(1)("sin020").Value
                                End If
                                'AddNewに対応したレコードセットを開く.
                                If Rs.AddNew(rstTEMPL(1)) = True Then
                                    rstTEMPL(1).Fields("tin000").Value = frm.intTool + bytID
                                    rstTEMPL(1).Fields("int000").Value = i
                                    lngMID = lngMID + 1
                                    rstTEMPL(1).Fields("int001").Value = lngMID
                                    ' sin002 -1 marks the row as a tab header; it references no
                                    ' template (tin010 and int010 are 0), and vch021 holds the
                                    ' caption typed by the user.
                                    rstTEMPL(1).Fields("sin002").Value = -1
                                    rstTEMPL(1).Fields("tin010").Value = 0
                                    rstTEMPL(1).Fields("int010").Value = 0
                                    sin020 = sin020 + 1
                                    rstTEMPL(1).Fields("sin020").Value = sin020
                                    rstTEMPL(1).Fields("sin021").Value = 1
                                    rstTEMPL(1).Fields("vch021").Value = strText
                                    If Rs.Update(rstTEMPL(1)) = False Then
                                        Log(5, Rs.Exception(), EventLogEntryType.Warning)
                                        Rs.CancelUpdate(rstTEMPL(1))
                                        Return False
                                    End If
                                Else
                                    Log(6, Rs.Exception(), EventLogEntryType.Warning)
                                    Return False
                                End If
                            Catch ex As Exception
                                Log(7, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                Rs.Close(rstTEMPL(1))
                            End Try
                        Else
                            Log(8, Rs.Exception(), EventLogEntryType.Warning)
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
        End Select
        Return True

    End Function
    ''' <summary>
    ''' Returns, through lngMID, the highest int001 used by pattern lng000 in partition intTool +
    ''' bytID, counting every row whatever its sin002 or tin001, so numbers of flagged rows are not
    ''' handed out again. The Boolean result only reports whether the query could be read.
    ''' </summary>
    Public Function H000MID(ByRef frm As Object, ByRef bytID As Byte, ByRef lng000 As Integer, ByRef lngMID As Integer) As Boolean

        Dim Rs As New ADODB_Processing.Recordset
        Dim rstTEMPL(1) As ADODB.Recordset
        Dim strSQL As String

        ' The floor is frm.lngUser when N100F.intMode is 2 and 0 otherwise; the result is never
        ' below it.
        Select Case My.Forms.N100F.intMode
            Case 2
                lngMID = frm.lngUser
            Case Else
                lngMID = 0
        End Select

        strSQL = "SELECT int001 FROM t_1021 WHERE tin000 = " & frm.intTool + bytID & " AND int000 = " & lng000.ToString & " ORDER BY int001"
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If Rs.MoveLast(rstTEMPL(0)) = True Then
                    ' With lngUser 1000 and N100F.intMode 2, existing int001 values 3 and 7 give
                    ' 1000, so callers number the next row 1001; in any other mode they give 7.
                    If rstTEMPL(0).Fields("int001").Value > lngMID Then
                        lngMID = rstTEMPL(0).Fields("int001").Value
                    End If
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Rs.Close(rstTEMPL(0))
            End Try
        Else
            Log(2, Rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Renames the current tab: finds the header row (sin002 -1) of pattern lng000 whose sin020
    ''' equals the selected page's Tag, and stores strText in vch021 and on the tab page. The result
    ''' is False after a successful rename and when Lenstr leaves intI nonzero; it is True for empty
    ''' text, a missing row, a failed update, an exception and a failed open.
    ''' </summary>
    Public Function H000TabNamCha(ByRef frm As H000F, ByRef bytID As Byte, ByRef lng000 As Integer, ByRef strText As String) As Boolean

        Dim Rs As New ADODB_Processing.Recordset

        Dim rstTEMPL(0) As ADODB.Recordset
        Dim strSQL As String

        Dim intI As Integer

        If strText = vbNullString Then
            Return True
        End If

        strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + bytID & _
                                                  " AND int000 = " & lng000.ToString & _
                                                  " AND sin002 = -1" & _
                                                  " AND (tin001 Is Null OR tin001 <> 2) AND sin020 = " & frm.TabControl1.TabPages(frm.TabControl1.SelectedIndex).Tag
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then

                    strText = Lenstr(strText, rstTEMPL(0).Fields("vch021").DefinedSize, intI, -1, "テンプレート名")
                    ' Lenstr receives intI ByRef; the name is written only when intI is still 0
                    ' after the call.
                    If intI = 0 Then
                        If rstTEMPL(0).Fields("int001").Value < frm.lngUser Then
                            If IsDBNull(rstTEMPL(0).Fields("tin001").Value) = True Then
                                rstTEMPL(0).Fields("tin001").Value = 1
                            ElseIf rstTEMPL(0).Fields("tin001").Value = 0 Then
                                rstTEMPL(0).Fields("tin001").Value = 1
                            End If
                        End If
                        rstTEMPL(0).Fields("vch021").Value = strText
                        If Rs.Update(rstTEMPL(0)) = True Then
                            ' The tab page caption is changed only after the row update succeeded,
                            ' so screen and table agree.
                            frm.TabControl1.TabPages(frm.TabControl1.SelectedIndex).Text = strText
                            frm.intChange = -1
                        Else
                            Log(1, Rs.Exception(), EventLogEntryType.Warning)
                            Rs.CancelUpdate(rstTEMPL(0))
                            Return True
                        End If
                    End If
                Else
                    Return True
                End If
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)
                Return True
            Finally
                Rs.Close(rstTEMPL(0))
            End Try
        Else
            Log(3, Rs.Exception, EventLogEntryType.Warning)
            Return True
        End If
        Return False

    End Function
    ''' <summary>
    ''' Stores the Tag of tab page intInd in the pattern header's sin002, which H000Set reads to
    ''' pick the tab it selects when it rebuilds this pattern's view. Returns True only when the
    ''' header row exists and the update succeeds, and then sets intChange to -1.
    ''' </summary>
    Public Function H000TabGak(ByRef frm As H000F, ByRef bytID As Byte, ByRef lng000 As Integer, ByRef intInd As Integer) As Boolean

        Dim Rs As New ADODB_Processing.Recordset

        Dim rstTEMPL(0) As ADODB.Recordset
        Dim strSQL As String

        strSQL = ModuB.SQL_SELECT_FROM("t_1020") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 = " & lng000.ToString
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                    rstTEMPL(0).Fields("sin002").Value = frm.TabControl1.TabPages(intInd).Tag
                    If Rs.Update(rstTEMPL(0)) = True Then
                        frm.intChange = -1
                    Else
                        Log(1, Rs.Exception(), EventLogEntryType.Warning)
                        Rs.CancelUpdate(rstTEMPL(0))
                        Return False
                    End If
                Else
                    Return False
                End If
            Catch ex As Exception
                Log(2, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Rs.Close(rstTEMPL(0))
            End Try
        Else
            Log(3, Rs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Moves detail strFrom to the place of detail strTo within one tab by rewriting the page-order
    ''' values (sin020) of that tab's rows. Both names are "T" &amp; int001 keys, and intInd is
    ''' compared with sin002, so it must be a tab Tag. Errors are only logged, and intChange is set
    ''' to -1 even when nothing was written.
    ''' </summary>
    Public Sub H000Cha(ByRef frm As H000F, ByRef bytID As Byte, ByRef lng000 As Integer, ByRef intInd As Short, ByRef strFrom As String, ByRef strTo As String)

        Dim Rs As New ADODB_Processing.Recordset

        Dim rstTEMPL(0) As ADODB.Recordset
        Dim strSQL As String

        Dim sin020F, sin020T, sin020C, sin020X, sin020M As Short


        strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 = " & lng000.ToString & " AND int001 = " & strFrom.Substring(1)
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                    ' The current sin020 of From and To are read first; a missing row, a NULL
                    ' value or a failed read leaves 0, and the comparison below then picks the
                    ' branch.
                    If IsDBNull(rstTEMPL(0).Fields("sin020").Value) = False Then
                        'From順番取得
                        sin020F = rstTEMPL(0).Fields("sin020").Value
                    End If
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                Rs.Close(rstTEMPL(0))
            End Try
        Else
            Log(2, Rs.Exception, EventLogEntryType.Warning)
        End If

        strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 = " & lng000.ToString & " AND int001 = " & strTo.Substring(1)
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                    If IsDBNull(rstTEMPL(0).Fields("sin020").Value) = False Then
                        'To順番取得
                        sin020T = rstTEMPL(0).Fields("sin020").Value
                    End If
                End If
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
            Finally
                Rs.Close(rstTEMPL(0))
            End Try
        Else
            Log(4, Rs.Exception, EventLogEntryType.Warning)
        End If

        Dim sin020 As Short
        'フローの場合
        If sin020F = sin020T Then
            ' Same sin020: rows below it stay; inside that group, rows whose int001 is at or above
            ' either key, except From, and all later rows are numbered on from sin020 + 1. Details
            ' 1–4 at 3, 3, 3, 5, moving 2 onto 3, end as 3, 3, 4, 5.
            sin020M = sin020T
            strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 = " & lng000.ToString & " AND sin002 = " & intInd & " AND (tin001 Is Null OR tin001 <> 2) ORDER BY sin020, int001"
            If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    If Rs.MoveFirst(rstTEMPL(0)) Then
                        Do Until rstTEMPL(0).EOF
                            If IsDBNull(rstTEMPL(0).Fields("sin020").Value) = False Then
                                If rstTEMPL(0).Fields("sin020").Value < sin020F Then
                                    'Fromより上
                                Else
                                    If rstTEMPL(0).Fields("sin020").Value = sin020F Then
                                        'From以降
                                        If rstTEMPL(0).Fields("int001").Value >= CInt(Mid(strFrom, 2)) Or rstTEMPL(0).Fields("int001").Value >= CInt(Mid(strTo, 2)) Then
                                            If rstTEMPL(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                                'Fromと同じ場合
                                            Else
                                                sin020M = sin020M + 1
                                                rstTEMPL(0).Fields("sin020").Value = sin020M
                                                If Rs.Update(rstTEMPL(0)) = False Then
                                                    Log(5, Rs.Exception(), EventLogEntryType.Warning)
                                                    Rs.CancelUpdate(rstTEMPL(0))
                                                End If
                                            End If
                                        End If
                                    ElseIf rstTEMPL(0).Fields("sin020").Value > sin020F Then
                                        'Fromより下
                                        sin020M = sin020M + 1
                                        rstTEMPL(0).Fields("sin020").Value = sin020M
                                        If Rs.Update(rstTEMPL(0)) = False Then
                                            Log(6, Rs.Exception(), EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rstTEMPL(0))
                                        End If
                                    End If
                                End If
                            End If
                            rstTEMPL(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    Log(7, ex.Message, EventLogEntryType.Error)
                Finally
                    Rs.Close(rstTEMPL(0))
                End Try
            Else
                Log(8, Rs.Exception, EventLogEntryType.Warning)
            End If
        ElseIf sin020F < sin020T Then
            ' From above To: every row from From's value on, except From, is numbered again
            ' starting at that value, and one number right after To is kept in sin020C. Details
            ' 1–4 at 1–4, moving 2 onto 3: 3 gets 2, 4 gets 4, and 2 later gets 3, giving page
            ' order 1, 3, 2, 4.
            sin020M = sin020F
            strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 = " & lng000.ToString & " AND sin002 = " & intInd & " AND (tin001 Is Null OR tin001 <> 2) ORDER BY sin020, int001"
            If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    If Rs.MoveFirst(rstTEMPL(0)) Then
                        Do Until rstTEMPL(0).EOF
                            If IsDBNull(rstTEMPL(0).Fields("sin020").Value) = False Then
                                If rstTEMPL(0).Fields("sin020").Value < sin020F Then
                                    'Fromより上
                                ElseIf rstTEMPL(0).Fields("sin020").Value >= sin020F Then
                                    If rstTEMPL(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                        'Fromと同じ場合
                                    Else
                                        rstTEMPL(0).Fields("sin020").Value = sin020M
                                        If rstTEMPL(0).Fields("int001").Value = CInt(Mid(strTo, 2)) Then
                                            sin020M = sin020M + 1
                                            sin020C = sin020M
                                        End If
                                        sin020M = sin020M + 1
                                        If Rs.Update(rstTEMPL(0)) = False Then
                                            Log(9, Rs.Exception(), EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rstTEMPL(0))
                                        End If
                                    End If
                                End If
                            End If
                            rstTEMPL(0).MoveNext()
                        Loop
                    End If
                    ' Second pass: the From row is found again by its int001 and given the number
                    ' held in sin020C; Exit Do stops at that row.
                    If Rs.MoveFirst(rstTEMPL(0)) Then
                        Do Until rstTEMPL(0).EOF
                            If IsDBNull(rstTEMPL(0).Fields("sin020").Value) = False Then
                                If rstTEMPL(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                    rstTEMPL(0).Fields("sin020").Value = sin020C
                                    If Rs.Update(rstTEMPL(0)) = False Then
                                        Log(10, Rs.Exception(), EventLogEntryType.Warning)
                                        Rs.CancelUpdate(rstTEMPL(0))
                                    End If
                                    Exit Do
                                End If
                            End If
                            rstTEMPL(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    Log(11, ex.Message, EventLogEntryType.Error)
                Finally
                    Rs.Close(rstTEMPL(0))
                End Try
            Else
                Log(12, Rs.Exception, EventLogEntryType.Warning)
            End If

        ElseIf sin020F > sin020T Then
            ' From below To: numbering restarts at To's value, To itself is pushed one place down,
            ' and To's old value is kept in sin020C for From. Details 1–4 at 1–4, moving 4 onto 2:
            ' 2 gets 3, 3 gets 4, and 4 later gets 2, giving page order 1, 4, 2, 3.
            sin020M = sin020T
            strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 = " & lng000.ToString & " AND sin002 = " & intInd & " AND (tin001 Is Null OR tin001 <> 2) ORDER BY sin020, int001"
            If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    If Rs.MoveFirst(rstTEMPL(0)) Then
                        Do Until rstTEMPL(0).EOF
                            If IsDBNull(rstTEMPL(0).Fields("sin020").Value) = False Then
                                ' sin020X holds the previous row's sin020, so sin020 is -1 for a
                                ' row sharing that value; such a row is numbered again only when
                                ' its int001 is above To's, while the first row of each value
                                ' always is.
                                If rstTEMPL(0).Fields("sin020").Value = sin020X Then
                                    sin020 = -1
                                Else
                                    sin020 = 0
                                    sin020X = rstTEMPL(0).Fields("sin020").Value
                                End If
                                If rstTEMPL(0).Fields("sin020").Value < sin020T Then
                                    'Toより上
                                ElseIf rstTEMPL(0).Fields("sin020").Value >= sin020T Then
                                    'To以降
                                    If rstTEMPL(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                        'Fromと同じ場合
                                    ElseIf rstTEMPL(0).Fields("int001").Value = CInt(Mid(strTo, 2)) Then
                                        'Toと同じ場合
                                        sin020C = sin020M
                                        sin020M = sin020M + 1
                                        rstTEMPL(0).Fields("sin020").Value = sin020M
                                        sin020M = sin020M + 1
                                        If Rs.Update(rstTEMPL(0)) = False Then
                                            Log(13, Rs.Exception(), EventLogEntryType.Warning)
                                            Rs.CancelUpdate(rstTEMPL(0))
                                        End If
                                    Else
                                        Select Case sin020
                                            Case -1
                                                If rstTEMPL(0).Fields("int001").Value > CInt(Mid(strTo, 2)) Then
                                                    rstTEMPL(0).Fields("sin020").Value = sin020M
                                                    sin020M = sin020M + 1
                                                    If Rs.Update(rstTEMPL(0)) = False Then
                                                        Log(14, Rs.Exception(), EventLogEntryType.Warning)
                                                        Rs.CancelUpdate(rstTEMPL(0))
                                                    End If
                                                End If
                                            Case 0
                                                'それ以外
                                                rstTEMPL(0).Fields("sin020").Value = sin020M
                                                sin020M = sin020M + 1
                                                If Rs.Update(rstTEMPL(0)) = False Then
                                                    Log(15, Rs.Exception(), EventLogEntryType.Warning)
                                                    Rs.CancelUpdate(rstTEMPL(0))
                                                End If
                                        End Select
                                    End If
                                End If
                            End If
                            rstTEMPL(0).MoveNext()
                        Loop
                    End If
                    ' Second pass as in the downward branch: the From row receives sin020C, the
                    ' place To had before the move.
                    If Rs.MoveFirst(rstTEMPL(0)) Then
                        Do Until rstTEMPL(0).EOF
                            If IsDBNull(rstTEMPL(0).Fields("sin020").Value) = False Then
                                If rstTEMPL(0).Fields("int001").Value = CInt(Mid(strFrom, 2)) Then
                                    rstTEMPL(0).Fields("sin020").Value = sin020C
                                    If Rs.Update(rstTEMPL(0)) = False Then
                                        Log(16, Rs.Exception(), EventLogEntryType.Warning)
                                        Rs.CancelUpdate(rstTEMPL(0))
                                    End If
                                    Exit Do
                                End If
                            End If
                            rstTEMPL(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    Log(17, ex.Message, EventLogEntryType.Error)
                Finally
                    Rs.Close(rstTEMPL(0))
                End Try
            Else
                Log(18, Rs.Exception, EventLogEntryType.Warning)
            End If
        End If
        ' Set on every path, including when the reads or updates above failed and were only
        ' logged.
        frm.intChange = -1

    End Sub
    ''' <summary>
    ''' Saves the width and display position of every column of LV as layout rows (sin002 -2, sin020
    ''' = LV.Tag, sin021 = column index) for pattern lng000, updating an existing row or adding one
    ''' numbered after H000MID's result. Returns True also when H000MID fails, in which case nothing
    ''' is saved; any failed row returns False at once.
    ''' </summary>
    Public Function H000LVCCha(ByRef frm As H000F, ByRef bytID As Byte, ByRef lng000 As Integer, ByRef LV As System.Windows.Forms.ListView, ByRef intN As Integer, ByRef intO As Integer) As Boolean

        Dim Rs As New ADODB_Processing.Recordset

        Dim rstTEMPL(1) As ADODB.Recordset
        Dim strSQL As String

        Dim LVC As System.Windows.Forms.ColumnHeader
        Dim intInd As Short
        Dim intMeiCnt As Integer

        If H000MID(frm, bytID, lng000, intMeiCnt) = True Then
            ' LV.Tag is the tab number that H000Set uses to find these layout rows again.
            intInd = LV.Tag
            For Each LVC In LV.Columns
                strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + bytID & " AND int000 = " & lng000.ToString & " AND sin002 = -2 AND sin020 = " & intInd.ToString & " AND sin021 = " & LVC.Index.ToString
                If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If rstTEMPL(1).BOF = False And rstTEMPL(1).EOF = False Then
                            If rstTEMPL(1).Fields("int001").Value < frm.lngUser Then
                                If IsDBNull(rstTEMPL(1).Fields("tin001").Value) = True Then
                                    rstTEMPL(1).Fields("tin001").Value = 1
                                ElseIf rstTEMPL(1).Fields("tin001").Value = 0 Then
                                    rstTEMPL(1).Fields("tin001").Value = 1
                                End If
                            End If
                            rstTEMPL(1).Fields("int010").Value = LVC.Width
                            ' intO and intN are the old and new display index of a moved column:
                            ' with intO 2 and intN 5, the column shown at 2 is saved as 5, the one
                            ' at 5 as 2, and the rest as they are. Equal values, as after a plain
                            ' resize, save DisplayIndex unchanged.
                            If intN = intO Then
                                rstTEMPL(1).Fields("tin010").Value = LVC.DisplayIndex
                            Else
                                If LVC.DisplayIndex = intO Then
                                    rstTEMPL(1).Fields("tin010").Value = intN
                                ElseIf LVC.DisplayIndex = intN Then
                                    rstTEMPL(1).Fields("tin010").Value = intO
                                Else
                                    rstTEMPL(1).Fields("tin010").Value = LVC.DisplayIndex
                                End If
                            End If
                            If Rs.Update(rstTEMPL(1)) = False Then
                                Log(1, Rs.Exception(), EventLogEntryType.Warning)
                                Rs.CancelUpdate(rstTEMPL(1))
                                Return False
                            End If
                        Else
                            ' No layout row yet for this column, so one is added with tin001 NULL
                            ' and an empty vch021.
                            If Rs.AddNew(rstTEMPL(1)) = True Then
                                rstTEMPL(1).Fields("tin000").Value = frm.intTool + bytID
                                rstTEMPL(1).Fields("int000").Value = lng000.ToString
                                ' intMeiCnt is raised per added row, so several new layout rows in
                                ' one call get consecutive int001 numbers after the highest in
                                ' use.
                                intMeiCnt = intMeiCnt + 1
                                rstTEMPL(1).Fields("int001").Value = intMeiCnt
                                rstTEMPL(1).Fields("tin001").Value = System.DBNull.Value
                                rstTEMPL(1).Fields("sin002").Value = -2
                                rstTEMPL(1).Fields("int010").Value = LVC.Width
                                If intN = intO Then
                                    rstTEMPL(1).Fields("tin010").Value = LVC.DisplayIndex
                                Else
                                    If LVC.DisplayIndex = intO Then
                                        rstTEMPL(1).Fields("tin010").Value = intN
                                    ElseIf LVC.DisplayIndex = intN Then
                                        rstTEMPL(1).Fields("tin010").Value = intO
                                    Else
                                        rstTEMPL(1).Fields("tin010").Value = LVC.DisplayIndex
                                    End If
                                End If
                                rstTEMPL(1).Fields("sin020").Value = intInd
                                rstTEMPL(1).Fields("sin021").Value = LVC.Index
                                rstTEMPL(1).Fields("vch021").Value = ""
                                If Rs.Update(rstTEMPL(1)) = False Then
                                    Log(2, Rs.Exception(), EventLogEntryType.Warning)
                                    Rs.CancelUpdate(rstTEMPL(1))
                                    Return False
                                End If
                            Else
                                Log(3, Rs.Exception(), EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                    Catch ex As Exception
                        Log(4, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Rs.Close(rstTEMPL(1))
                    End Try
                Else
                    Log(5, Rs.Exception(), EventLogEntryType.Warning)
                    Return False
                End If
            Next
        End If

        Return True

    End Function
    ''' <summary>
    ''' Points detail row lngMID (its int001) of the selected pattern in partition intTool + 20 at
    ''' another t_1010 record (byt010, lng010) after the user confirms. Returns True only after Yes
    ''' and a successful write; No returns False.
    ''' </summary>
    Public Function H000UpdTmp(ByRef frm As H000F, ByRef lngMID As Integer, ByRef strTxt As String, ByRef byt010 As Byte, ByRef lng010 As Integer) As Boolean

        Dim Rs As New ADODB_Processing.Recordset

        Dim rstTEMPL(0) As ADODB.Recordset
        Dim strSQL, strTE1 As String
        Dim i As Integer

        strTE1 = ""
        ' The pattern number comes from the selected tree node, so a pattern must be selected
        ' before this is called.
        i = CInt(frm.TDBGrid.SelectedNode.Name.Substring(1))

        strSQL = ModuB.SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & byt010.ToString & " AND int000 = " & lng010.ToString
        If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                    ' The new template's vch010 is read only for the question text; if the record
                    ' is missing it stays empty and the question is still asked.
                    strTE1 = rstTEMPL(0).Fields("vch010").Value
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Rs.Close(rstTEMPL(0))
            End Try
        Else
            Log(2, Rs.Exception(), EventLogEntryType.Warning)
            Return False
        End If

        Beep()
        My.Settings.Q000F_Action = MessageBox.Show("テンプレート 「" & strTxt & "」を「" & strTE1 & "」に置き換えます、よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        Select Case My.Settings.Q000F_Action
            Case MsgBoxResult.Yes
                strSQL = ModuB.SQL_SELECT_FROM("t_1021") & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & i.ToString & " AND int001 = " & lngMID.ToString
                If Rs.Open(My.Settings.ADODB_ConnectionClass, rstTEMPL(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If rstTEMPL(0).BOF = False And rstTEMPL(0).EOF = False Then
                            ' Here the flag rule uses the detail number: if lngMID is below
                            ' lngUser, a NULL or 0 tin001 becomes 1; tin010 and int010 then take
                            ' the new template's key pair.
                            If lngMID < frm.lngUser Then
                                If IsDBNull(rstTEMPL(0).Fields("tin001").Value) = True Then
                                    rstTEMPL(0).Fields("tin001").Value = 1
                                ElseIf rstTEMPL(0).Fields("tin001").Value = 0 Then
                                    rstTEMPL(0).Fields("tin001").Value = 1
                                End If
                            End If
                            rstTEMPL(0).Fields("tin010").Value = byt010
                            rstTEMPL(0).Fields("int010").Value = lng010
                            If Rs.Update(rstTEMPL(0)) = False Then
                                Log(3, Rs.Exception(), EventLogEntryType.Warning)
                                Rs.CancelUpdate(rstTEMPL(0))
                                Return False
                            End If
                        Else
                            Log(4, Rs.Exception(), EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        Log(5, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Rs.Close(rstTEMPL(0))
                    End Try
                Else
                    Log(6, Rs.Exception(), EventLogEntryType.Warning)
                    Return False
                End If
            ' No leaves the row as it was and reports False, so H000Mnu does not set intChange.
            Case MsgBoxResult.No
                Return False
        End Select

        Return True

    End Function

End Module
