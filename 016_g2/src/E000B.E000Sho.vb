' Opens the document control form (E000F) in one of four modes and, in modes 2 and 3, opens a
' follow-up form chosen from the kind of the selected list items; E000PutKey copies one key row of
' t_0020 onto another. E000Sho keeps to a fixed order: progress display, form setup, then
' mode-specific work. Mode 0 adds keys, rebuilds working data, and runs the E100F and H100F forms;
' mode 1 rebuilds working data and loads it; modes 2 and 3 rebuild tabs and reselect the items
' saved in t_0010. The helpers share state only through the E000F instance: intMode, intTool,
' intDisp, lngUID, intChange and blnListView.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module E000B
    '------------------------------------------------------------------------------=  
    '技術＝ 機能：コントロールマネージャー
    '         ：
    'Create：2013/11/29
    '------------------------------------------------------------------------------=  
    Public Sub E000Sho(ByRef intMode As Short, ByRef intTool As Short, ByRef lngUID As Integer, ByVal bytFromID As Byte, ByRef lngKID As Integer, Optional ByRef intDisp As Short = 0)
        Dim intTopLoop As Short
        ' Holds the tab index taken from the last t_0010 row read. If no row is read it stays 0,
        ' so the final tab selection falls back to the first tab.
        Dim intTabIndex As Short

        Dim strVSITKey As String
        Dim R000rs As New ADODB_Processing.Recordset
        Dim strSelect As String
        Dim recPath(0) As ADODB.Recordset
        Dim E000frm As New E000F
        Dim TabControl As System.Windows.Forms.SplitContainer
        Dim GistView As System.Windows.Forms.ListView
        Dim ListView As System.Windows.Forms.ListView
        Dim objListViewItem As System.Windows.Forms.ListViewItem

        ' Starts at 0, which the selection scan treats like a general kind. A value of -1 means a
        ' printing or mixed selection was found, and no follow-up form is opened.
        Dim intKindBef As Short
        ' Counts the selected items on the chosen tab. A follow-up form opens only when this is
        ' above zero.
        Dim intSelCnt As Integer

        Dim E100frm As E100F
        Dim H100frm As H100F
        Dim E200frm As E200F
        Dim E300frm As E300F
        Dim E400frm As E400F
        Dim E500frm As E500F
        Dim F100frm As F100F
        ' Stays False unless the whole working-data chain for mode 0 or mode 1 succeeds. It then
        ' decides whether the form is shown or closed.
        Dim E001Ok As Boolean
        Dim Index As Short
        '-------------------------------------------------====================
        Index = -1
        ' VB.Choose is 1-based, so intTool 0 or 1 picks the first or second label, and intMode 0
        ' to 3 picks one of the four mode words.
        Call PBar(Index, 5, VB.Choose((intTool + 1), "入札書類 ", "工事書類 ") & VB.Choose((intMode + 1), "新規", "変更", "新規", "変更") & "中")
        '-------------------------------------------------
        Index = 4
        ' Index is reassigned to 4 before each PBar call instead of reusing whatever value it last
        ' held. The same call is repeated between setup stages.
        Call PBar(Index, 0, "")
        '-------------------------------------------------====================
        E000frm.Icon = My.Resources.ico1001
        Call Font_Size(E000frm)
        '-------------------------------------------------
        Index = 4
        Call PBar(Index, 0, "")
        '-------------------------------------------------====================
        E000frm.intMode = intMode
        E000frm.intTool = intTool
        E000frm.intDisp = intDisp
        '-------------------------------------------------
        Index = 4
        Call PBar(Index, 0, "")
        '-------------------------------------------------
        Call E000Aba(E000frm)
        Select Case intMode
            Case 0 '新規モード------------------------------------------------
                ' lngUID is passed by reference, so the value stored on the form is whatever
                ' E100AddKey leaves in it. If E100AddKey fails, nothing below runs and the form is
                ' closed.
                If E100AddKey(E000frm, lngUID, lngKID) = True Then
                    '-------------------------------------------------====================
                    E000frm.lngUID = lngUID
                    '-------------------------------------------------
                    If E000DelKey(E000frm, 10, 0, -1) = True Then
                        If E000GetKey(E000frm, 0, 10) = True Then
                            If E000Del(E000frm, 0, 10) = True Then
                                E001Ok = True
                            End If
                        Else
                            ' Before the warning, cleanup runs with slot 0 in place of slot 10.
                            ' The other failure path below does the same.
                            Call E000DelKey(E000frm, 0, 0, -1)
                            Call Beep()
                            Call MessageBox.Show(
                                "書類　作業用データを作成できません。", "確認",
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        End If
                    Else
                        Call E000DelKey(E000frm, 0, 0, -1)
                        Call Beep()
                        Call MessageBox.Show(
                            "書類　作業用データを削除できません。", "確認",
                            MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                End If

                ' Only a complete preparation chain shows the form. Otherwise the else branch
                ' aborts and closes it.
                If E001Ok = True Then
                    '-------------------------------------------------====================
                    E000frm.Show()
                    Call N100Vis(My.Forms.N100F)
                    ' -1 is the Visual Basic True value. This marks the form as changed.
                    E000frm.intChange = -1
                    '-------------------------------------------------
                    If lngKID <> 0 Then
                        Call E100Add(E000frm, bytFromID, 10, lngKID)
                    End If
                    '-------------------------------------------------====================
                    E100frm = New E100F
                    ' N100F is hidden only after E100Sho succeeds. If E100Sho fails, the else
                    ' branch removes the keys and working data and closes the form.
                    If E100Sho(E100frm, E000frm, 0) = True Then
                        My.Forms.N100F.Visible = False
                        If lngKID = 0 Then
                            '-------------------------------------------------
                            If K000_GI(E100frm, True, "") = True Then
                                ' The E100F form is flagged as changed whenever K000_GI succeeds,
                                ' whether or not K000_GIKouDat then succeeds.
                                E100frm.intChange = -1
                                '-------------------------------------------------
                                If K000_GIKouDat(E100frm) = True Then
                                End If
                            End If
                        End If
                        '-------------------------------------------------
                        If E000PatSet(E000frm, 0, 10) = True Then
                            ' A successful E000PatSet also flags E100F as changed.
                            E100frm.intChange = -1
                        End If
                        '-------------------------------------------------====================
                        H100frm = New H100F
                        If H100Sho(H100frm, E000frm, 0) = True Then
                            ' intCancel 0 means the H100F dialog was accepted. H100Upd, then
                            ' H100KouDat, then H100KouCon run. Any other value runs only
                            ' H100KouAdd.
                            If H100frm.intCancel = 0 Then
                                '-------------------------------------------------
                                If H100Upd(H100frm) = True Then
                                    E100frm.intChange = -1
                                End If
                                '-------------------------------------------------
                                If H100KouDat(H100frm) = True Then
                                    If H100KouCon(H100frm, E100frm) = True Then
                                    End If
                                End If
                            Else
                                If H100KouAdd(H100frm) = True Then
                                End If
                            End If
                        End If
                        ' The H100F reference is dropped once its results have been applied.
                        H100frm = Nothing
                        '-------------------------------------------------
                        Call E000Tab(E000frm, 10)
                        '-------------------------------------------------
                        If E000LVC(E000frm) = True Then
                            ' Each tab page n must hold controls named SplitContainer n, GistView
                            ' n and ListView n. For example, tab 2 looks up SplitContainer2,
                            ' GistView2 and ListView2. Both lists get the column-1 click handling,
                            ' and blnListView is set only after every tab is done.
                            For intTopLoop = 0 To E000frm.TabControl1.TabPages.Count - 1
                                TabControl = DirectCast(E000frm.TabControl1.TabPages.Item(intTopLoop).Controls.Item("SplitContainer" & intTopLoop.ToString), System.Windows.Forms.SplitContainer)
                                GistView = DirectCast(TabControl.Panel1.Controls.Item("GistView" & intTopLoop.ToString), System.Windows.Forms.ListView)
                                Call ListView_Column_Click(GistView, 1)
                                ListView = DirectCast(TabControl.Panel2.Controls.Item("ListView" & intTopLoop.ToString), System.Windows.Forms.ListView)
                                Call ListView_Column_Click(ListView, 1)
                            Next
                            E000frm.blnListView = True
                        End If
                        '-------------------------------------------------
                        Call E000Dsp(E000frm, 10)
                        '-------------------------------------------------
                        Call E000Set(E000frm, 10, 0, Nothing)
                    Else
                        ' Undo path: the keys and working data in slot 0 are removed, and N100Aba
                        ' runs. If timer 0 of N100F carries no tag, the form handle is stored in
                        ' the tag and the timer is enabled, before the form closes.
                        Call E000DelKey(E000frm, 0, 0, -1)
                        Call E000Del(E000frm, 0, 0)
                        Call N100Aba(E000frm)
                        ' Len of an empty or unset tag is 0. So the handle is written only when no
                        ' other handle is already waiting in that tag.
                        If Len(My.Forms.N100F.Timer_Renamed(0).Tag) = 0 Then
                            My.Forms.N100F.Timer_Renamed(0).Tag = E000frm.Handle.ToInt32
                            My.Forms.N100F.Timer_Renamed(0).Enabled = True
                        End If
                        E000frm.Close()
                        E000frm = Nothing
                    End If
                Else
                    Call N100Aba(E000frm)
                    E000frm.Close()
                    E000frm = Nothing
                End If
            ' Change mode adds E000Get as a fourth step after the same three-step chain. Unlike
            ' mode 0, failures here make no cleanup call, and E000Del or E000Get failures show no
            ' message.
            Case 1 '変更モード------------------------------------------------
                '-------------------------------------------------====================
                E000frm.lngUID = lngUID
                '-------------------------------------------------
                If E000DelKey(E000frm, 10, 0, -1) = True Then
                    If E000GetKey(E000frm, 0, 10) = True Then
                        If E000Del(E000frm, 0, 10) = True Then
                            If E000Get(E000frm, 0, 10) = True Then
                                '-------------------------------------------------
                                Call E000Tab(E000frm, 10)
                                '-------------------------------------------------
                                If E000LVC(E000frm) = True Then
                                    For intTopLoop = 0 To E000frm.TabControl1.TabPages.Count - 1
                                        TabControl = DirectCast(E000frm.TabControl1.TabPages.Item(intTopLoop).Controls.Item("SplitContainer" & intTopLoop.ToString), System.Windows.Forms.SplitContainer)
                                        GistView = DirectCast(TabControl.Panel1.Controls.Item("GistView" & intTopLoop.ToString), System.Windows.Forms.ListView)
                                        Call ListView_Column_Click(GistView, 1)
                                        ListView = DirectCast(TabControl.Panel2.Controls.Item("ListView" & intTopLoop.ToString), System.Windows.Forms.ListView)
                                        Call ListView_Column_Click(ListView, 1)
                                    Next
                                    E000frm.blnListView = True
                                End If
                                '-------------------------------------------------
                                Call E000Dsp(E000frm, 10)
                                '-------------------------------------------------
                                Call E000Set(E000frm, 10, 0, Nothing)
                                '-------------------------------------------------
                                Index = 4
                                ' The tab and list setup runs before E001Ok is set, so a failure
                                ' in the chain leaves the form unbuilt, and it is then closed
                                ' below.
                                Call PBar(Index, 0, "")
                                '-------------------------------------------------
                                E001Ok = True
                            End If
                        End If
                    Else
                        Call Beep()
                        Call MessageBox.Show(
                        "書類　作業用データを作成できません。", "確認",
                        MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                Else
                    Call Beep()
                    Call MessageBox.Show(
                    "書類　作業用データを削除できません。", "確認",
                    MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If


                If E001Ok = True Then
                    '-------------------------------------------------====================
                    E000frm.Show()
                    Call N100Vis(My.Forms.N100F)
                Else
                    Call N100Aba(E000frm)
                    E000frm.Close()
                    E000frm = Nothing
                End If
            ' Modes 2 and 3 skip the working-data chain and build tabs straight from the existing
            ' data.
            Case 2, 3 '一般---------------------------------------------------
                '-------------------------------------------------====================
                E000frm.lngUID = lngUID
                '-------------------------------------------------
                Call E000Tab(E000frm, 10)
                '-------------------------------------------------
                If E000LVC(E000frm) = True Then
                    For intTopLoop = 0 To E000frm.TabControl1.TabPages.Count - 1
                        TabControl = DirectCast(E000frm.TabControl1.TabPages.Item(intTopLoop).Controls.Item("SplitContainer" & intTopLoop.ToString), System.Windows.Forms.SplitContainer)
                        GistView = DirectCast(TabControl.Panel1.Controls.Item("GistView" & intTopLoop.ToString), System.Windows.Forms.ListView)
                        Call ListView_Column_Click(GistView, 1)
                        ListView = DirectCast(TabControl.Panel2.Controls.Item("ListView" & intTopLoop.ToString), System.Windows.Forms.ListView)
                        Call ListView_Column_Click(ListView, 1)
                    Next
                    E000frm.blnListView = True
                End If
                '-------------------------------------------------
                Call PBar(4, 0, "")
                '-------------------------------------------------
                Call E000Dsp(E000frm, 10)
                '-------------------------------------------------
                Call E000Set(E000frm, 10, 0, Nothing)
                '-------------------------------------------------
                Call PBar(4, 0, "")
                '-------------------------------------------------====================
                strSelect = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & CStr(intTool + 20) & " AND int000 = " & lngUID & " ORDER BY int001"

                ' The cursor is forward-only and read-only, because rows are only read once to
                ' restore the saved selection.
                If R000rs.Open(My.Settings.ADODB_ConnectionClass, _
                        recPath(0), _
                        strSelect, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                    Try
                        If R000rs.MoveFirst(recPath(0)) = True Then
                            ' For each row, sin002 picks the tab and int001 with a "T" prefix
                            ' names the item. For example, int001 57 selects the item named T57.
                            ' intTabIndex ends as the last row's tab.
                            While recPath(0).EOF = False
                                intTabIndex = recPath(0).Fields("sin002").Value
                                TabControl = DirectCast(E000frm.TabControl1.TabPages.Item(intTabIndex).Controls.Item("SplitContainer" & intTabIndex.ToString), System.Windows.Forms.SplitContainer)
                                ListView = DirectCast(TabControl.Panel2.Controls.Item("ListView" & intTabIndex.ToString), System.Windows.Forms.ListView)
                                strVSITKey = "T" & recPath(0).Fields("int001").Value
                                For Each objListViewItem In ListView.Items
                                    If objListViewItem.Name = strVSITKey Then
                                        objListViewItem.Selected = True
                                    End If
                                Next
                                recPath(0).MoveNext()
                            End While
                        End If
                    Catch ex As Exception
                        '-------------------------------------------------
                        Call Log(1, ex.Message, EventLogEntryType.Error)
                    Finally
                        ' The recordset is closed whether the loop finishes or throws. Exceptions
                        ' are logged and do not stop the form from opening.
                        Call R000rs.Close(recPath(0))
                    End Try
                Else
                    '-------------------------------------------------
                    Call Log(2, R000rs.Exception, EventLogEntryType.Warning)
                End If

                '-------------------------------------------------
                Call E000frm.Show()
                Call N100Vis(My.Forms.N100F)
                '-------------------------------------------------
                E000frm.intChange = -1
                '-------------------------------------------------
                E000frm.VSIT(0).SelectedIndex = intTabIndex
                TabControl = DirectCast(E000frm.TabControl1.TabPages.Item(intTabIndex).Controls.Item("SplitContainer" & intTabIndex.ToString), System.Windows.Forms.SplitContainer)
                ListView = DirectCast(TabControl.Panel2.Controls.Item("ListView" & intTabIndex.ToString), System.Windows.Forms.ListView)
                For Each objListViewItem In ListView.Items
                    If objListViewItem.Selected = True Then

                        ' The kind comes from sub-item 8 through Kind_Put, and is checked only
                        ' when it differs from the previous kind. Kind -1 stops the scan. Kinds 0
                        ' and -2 are always taken. Any other kind is taken only if the previous
                        ' kind was 0 or -2, including the starting 0; otherwise the result becomes
                        ' -1. Example: kinds 3, 3 give 3 and the E500F form. Kinds 3, 2 give -1
                        ' and no form. Kinds 3, 0 give 0.
                        If intKindBef <> Kind_Put(objListViewItem.SubItems(8).Text) Then

                            Select Case Kind_Put(objListViewItem.SubItems(8).Text)
                                Case -1
                                    '工種 印刷 追加なので
                                    intKindBef = -1
                                    Exit For
                                Case 0, -2
                                    '工種 一般 追加なので
                                    intKindBef = Kind_Put(objListViewItem.SubItems(8).Text)
                                Case Else
                                    Select Case intKindBef
                                        Case 0, -2
                                            '工種 一般 追加なので
                                            intKindBef = Kind_Put(objListViewItem.SubItems(8).Text)
                                        Case Else
                                            '工種 印刷 追加なので
                                            intKindBef = -1
                                            Exit For
                                    End Select
                            End Select

                        End If
                        ' Each selected item is counted, including ones whose kind matched the
                        ' previous one and was not rechecked.
                        intSelCnt = intSelCnt + 1
                    End If
                Next

                ' The final kind picks the form. 0 or -2 opens E200F, which is also passed the
                ' kind. 1 or 10 to 19 opens E300F, 2 opens E400F, 3 opens E500F and 100 opens
                ' F100F. Kind 200 and any other value open nothing. N100F is hidden only when the
                ' chosen form's Sho call succeeds.
                If intKindBef <> -1 Then
                    If intSelCnt > 0 Then
                        Select Case intKindBef
                            Case 0, -2
                                '一般
                                E200frm = New E200F
                                If E200Sho(E200frm, E000frm, intMode, intKindBef) = True Then
                                    My.Forms.N100F.Visible = False
                                End If
                            Case 1, 10 To 19
                                '図面
                                E300frm = New E300F
                                If E300Sho(E300frm, E000frm, intMode) = True Then
                                    My.Forms.N100F.Visible = False
                                End If

                            Case 2
                                '調査
                                E400frm = New E400F
                                If E400Sho(E400frm, E000frm, intMode) = True Then
                                    My.Forms.N100F.Visible = False
                                End If
                            Case 3
                                '打合せ
                                E500frm = New E500F
                                If E500Sho(E500frm, E000frm, intMode) = True Then
                                    My.Forms.N100F.Visible = False
                                End If

                            Case 100
                                '製本
                                F100frm = New F100F
                                If F100Sho(F100frm, E000frm, intMode) = True Then
                                    My.Forms.N100F.Visible = False
                                End If

                            ' Kind 200 opens no form, just like unmatched kinds.
                            Case 200
                            Case Else
                        End Select
                    End If
                End If
        End Select

        '-------------------------------------------------
        Call PBar(4, 0, "")
        '-------------------------------------------------
        Call PBar(1, 0, "")
        '-------------------------------------------------
    End Sub

    '------------------------------------------------------------------------------=  
    '技術＝ 機能：書類データの作成(複数データ可)
    '         ：フォームデータに対象データの書類キーと工程コントロールデータのを作成します。
    'build：2013/11/18
    '------------------------------------------------------------------------------=  
    Public Function E000PutKey(ByRef frm As E000F, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean

        ' E000PutKey succeeds only when both rows already exist; it never inserts. The destination
        ' is the t_0020 row with tin000 equal to intTool plus bytToID, and the source is the row
        ' with intTool plus bytFromID, both for the form's lngUID. For example, intTool 1 and
        ' bytToID 10 give tin000 11.
        Dim R000rs As New ADODB_Processing.Recordset
        Dim recPath(2) As ADODB.Recordset
        Dim recField As ADODB.Field
        Dim strKey As String
        '-------------------------------------------------====================
        strKey = SQL_SELECT_FROM("t_0020")
        strKey = strKey & " WHERE tin000 = " & CStr(frm.intTool + bytToID)
        strKey = strKey & " AND int000 = " & CStr(frm.lngUID)

        ' The destination is opened with a dynamic cursor and optimistic locking so that it can be
        ' written. The source below is opened forward-only and read-only.
        If R000rs.Open(My.Settings.ADODB_ConnectionClass,
                recPath(0),
                strKey,
                ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                ' An empty destination result returns False right away. The Finally block still
                ' closes the recordset.
                If recPath(0).BOF = False And recPath(0).EOF = False Then
                    strKey = SQL_SELECT_FROM("t_0020")
                    strKey = strKey & " WHERE tin000 = " & CStr(frm.intTool + bytFromID)
                    strKey = strKey & " AND int000 = " & CStr(frm.lngUID)

                    If R000rs.Open(My.Settings.ADODB_ConnectionClass,
                            recPath(1),
                            strKey,
                            ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If recPath(1).BOF = False And recPath(1).EOF = False Then
                                '-------------------------------------------------
                                For Each recField In recPath(1).Fields
                                    recPath(0).Fields(recField.Name).Value = recPath(1).Fields(recField.Name).Value
                                Next
                                recPath(0).Fields("tin000").Value = frm.intTool + bytToID
                                ' sin002 takes the Tag of the currently selected tab page of
                                ' VSIT(0), so a tab must be selected when this runs. tin010 takes
                                ' the form's intDisp.
                                recPath(0).Fields("sin002").Value = frm.VSIT(0).TabPages(frm.VSIT(0).SelectedIndex).Tag
                                recPath(0).Fields("tin010").Value = frm.intDisp
                                ' If the update fails, it is logged, the pending edit is cancelled
                                ' so the recordset is not left mid-edit, and False is returned.
                                If R000rs.Update(recPath(0)) = True Then
                                Else
                                    '-------------------------------------------------
                                    Call Log(1, R000rs.Exception, EventLogEntryType.Warning)
                                    R000rs.CancelUpdate(recPath(0))
                                    Return False
                                End If
                            Else
                                Return False
                            End If
                        Catch ex As Exception
                            '-------------------------------------------------
                            Call Log(2, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' Finally runs even after a Return inside the Try, so both recordsets
                            ' are closed on every path. Log codes 1 to 5 tell the failure points
                            ' apart.
                            Call R000rs.Close(recPath(1))
                        End Try
                    Else
                        '-------------------------------------------------
                        Call Log(3, R000rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                Else
                    Return False
                End If

            Catch ex As Exception
                '-------------------------------------------------
                Call Log(4, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Call R000rs.Close(recPath(0))
            End Try
        Else
            '-------------------------------------------------
            Call Log(5, R000rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        '-------------------------------------------------
        Return True
    End Function

End Module
