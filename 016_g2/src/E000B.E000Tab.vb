' Rebuilds a form's tab strip from tab rows stored in t_0010. E000Tab empties the form's
' TabControl, then reads the rows for the form's tool offset by bytToID, its user and its display,
' in sin020 order. It builds one page per row, and each page holds a SplitContainer with two
' ListViews wired to the form's ListView_* handlers. When no row exists and intDisp is not 1, it
' builds up to ten default pages from registry names or built-in names and inserts a row for each,
' so that the next call takes the stored path. A failed open, a failed insert or any exception is
' logged and gives False.
Partial Module E000B
    ''' <summary>
    ''' frm is late-bound. It must expose TabControl1, intTool, lngUID, intDisp, Name, ImageList and
    ''' every ListView_* handler used below, or the call fails at run time. The tool value written
    ''' and queried is frm.intTool plus bytToID, so tool 1 with bytToID 2 selects tin000 = 3.
    ''' </summary>
    Public Function E000Tab(ByRef frm As Object, ByRef bytToID As Byte) As Boolean
        ' Counts the pages built so far, starting from 0. It names the controls in both paths, and
        ' in the default path it is also the Tag and the sin020 of each new tab.
        Dim sinCnt As Short
        ' Local counter, separate from frm.lngUID. It is raised before each default row is
        ' inserted and supplies that row's int001.
        Dim lngUID As Integer
        Dim fcl_Misc As New ADODB_Processing.Recordset
        ' Only element 1 of this array is ever used.
        Dim adoTmp(1) As ADODB.Recordset
        Dim sinTabNo As Short
        Dim strTabName As String
        Dim strKey As String
        Dim strSQL As String
        '入力画面上部をクリア
        For intOld As Integer = frm.TabControl1.TabPages.Count - 1 To 0 Step -1
            frm.TabControl1.TabPages(intOld).Dispose()
        Next
        frm.TabControl1.TabPages.Clear()
        ' Keeps only rows with sin002 = -1 for this tool, user and display, ordered by sin020 so
        ' the pages appear in that order. The values are numbers turned to text with CStr.
        strSQL = SQL_SELECT_FROM("t_0010") _
               & " WHERE tin000 = " & CStr(frm.intTool + bytToID) _
               & " AND int000 = " & CStr(frm.lngUID) _
               & " AND sin000 = " & CStr(frm.intDisp) _
               & " AND sin002 = -1 ORDER BY sin020"
        With fcl_Misc
            ' The recordset is dynamic and optimistic because the default path adds rows through
            ' this same recordset. If the open fails, the function logs code 4 and returns False
            ' without touching the emptied tab strip.
            If .Open(My.Settings.ADODB_ConnectionClass, adoTmp(1), strSQL, _
                     ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    'Tab作成
                    If .MoveFirst(adoTmp(1)) Then
                        Do While (adoTmp(1).EOF = False)
                            ' Each row gets a fresh page, splitter and pair of views, so no
                            ' control is shared between tabs.
                            Dim tbTMP2 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage
                            Dim splitContainer As System.Windows.Forms.SplitContainer = New System.Windows.Forms.SplitContainer
                            Dim gistView As System.Windows.Forms.ListView = New System.Windows.Forms.ListView
                            Dim LView As System.Windows.Forms.ListView = New System.Windows.Forms.ListView
                            ' The suffix comes from sinCnt, not from the row, so names run 0, 1, 2
                            ' in display order even when the stored sin020 values have gaps.
                            tbTMP2.Name = "TabPage" & sinCnt.ToString
                            tbTMP2.Text = CStr(adoTmp(1).Fields("vch021").Value)
                            ' The page and both views carry the row's sin020, which ties later
                            ' handler work back to the stored tab.
                            tbTMP2.Tag = adoTmp(1).Fields("sin020").Value
                            'TabPage作成
                            frm.TabControl1.TabPages.Add(tbTMP2)
                            'SplitContainer作成
                            tbTMP2.Controls.Add(splitContainer)
                            '定義を追加
                            AddHandler splitContainer.SplitterMoved, AddressOf frm.ListView_SplitterMoved
                            splitContainer.Name = "SplitContainer" & sinCnt.ToString
                            splitContainer.Dock = DockStyle.Fill
                            ' A fixed Panel1 keeps its size when the form resizes, so the stored
                            ' splitter distance is kept.
                            splitContainer.FixedPanel = FixedPanel.Panel1
                            splitContainer.Visible = True
                            'GistView作成
                            splitContainer.Panel1.Controls.Add(gistView)
                            '定義を追加
                            AddHandler gistView.AfterLabelEdit, AddressOf frm.ListView_AfterLabelEdit
                            AddHandler gistView.ColumnClick, AddressOf frm.ListView_ColumnClick
                            AddHandler gistView.ColumnReordered, AddressOf frm.ListView_ColumnReordered
                            AddHandler gistView.ColumnWidthChanged, AddressOf frm.ListView_ColumnWidthChanged
                            AddHandler gistView.DoubleClick, AddressOf frm.ListView_DoubleClick
                            AddHandler gistView.DragDrop, AddressOf frm.ListView_DragDrop
                            AddHandler gistView.DragLeave, AddressOf frm.ListView_DragLeave
                            AddHandler gistView.DragOver, AddressOf frm.ListView_DragOver
                            AddHandler gistView.Enter, AddressOf frm.ListView_Enter
                            AddHandler gistView.ItemDrag, AddressOf frm.ListView_ItemDrag
                            ' ItemSelectionChanged is wired only for this upper view. The lower
                            ' view below gets every other handler but not this one.
                            AddHandler gistView.ItemSelectionChanged, AddressOf frm.ListView_ItemSelectionChanged
                            AddHandler gistView.MouseDown, AddressOf frm.ListView_MouseDown
                            gistView.Tag = adoTmp(1).Fields("sin020").Value
                            gistView.Name = "GistView" & sinCnt.ToString
                            gistView.AllowDrop = True
                            gistView.LabelEdit = True
                            gistView.Dock = DockStyle.Fill
                            gistView.Visible = True
                            ' A form named T500F supplies its own image lists (indexes 1 and 2).
                            ' Any other form borrows N100F's.
                            If frm.Name = "T500F" Then
                                gistView.SmallImageList = frm.ImageList(1)
                                gistView.LargeImageList = frm.ImageList(2)
                            Else
                                gistView.SmallImageList = N100F.ImageList(1)
                                gistView.LargeImageList = N100F.ImageList(2)
                            End If
                            gistView.View = View.Details
                            gistView.FullRowSelect = True
                            gistView.HideSelection = False
                            ' Only forms other than T500F get N100F's p01 context menu. T500F's
                            ' views have none.
                            If frm.Name <> "T500F" Then gistView.ContextMenuStrip = N100F.p01
                            'ListView作成
                            splitContainer.Panel2.Controls.Add(LView)
                            '定義を追加
                            AddHandler LView.AfterLabelEdit, AddressOf frm.ListView_AfterLabelEdit
                            AddHandler LView.ColumnClick, AddressOf frm.ListView_ColumnClick
                            AddHandler LView.ColumnReordered, AddressOf frm.ListView_ColumnReordered
                            AddHandler LView.ColumnWidthChanged, AddressOf frm.ListView_ColumnWidthChanged
                            AddHandler LView.DoubleClick, AddressOf frm.ListView_DoubleClick
                            AddHandler LView.DragDrop, AddressOf frm.ListView_DragDrop
                            AddHandler LView.DragLeave, AddressOf frm.ListView_DragLeave
                            AddHandler LView.DragOver, AddressOf frm.ListView_DragOver
                            AddHandler LView.Enter, AddressOf frm.ListView_Enter
                            AddHandler LView.ItemDrag, AddressOf frm.ListView_ItemDrag
                            AddHandler LView.MouseDown, AddressOf frm.ListView_MouseDown
                            LView.Tag = adoTmp(1).Fields("sin020").Value
                            LView.Name = "ListView" & sinCnt.ToString
                            LView.AllowDrop = True
                            LView.LabelEdit = True
                            LView.Dock = DockStyle.Fill
                            LView.Visible = True
                            If frm.Name = "T500F" Then
                                LView.SmallImageList = frm.ImageList(1)
                                LView.LargeImageList = frm.ImageList(2)
                            Else
                                LView.SmallImageList = N100F.ImageList(1)
                                LView.LargeImageList = N100F.ImageList(2)
                            End If
                            LView.View = View.Details
                            LView.FullRowSelect = True
                            LView.HideSelection = False
                            If frm.Name <> "T500F" Then LView.ContextMenuStrip = N100F.p01
                            'Tagプロパティにユニークキーをセット
                            splitContainer.Tag = adoTmp(1).Fields("sin021").Value
                            ' A stored sin003 of 0 hides the upper view, and any other value shows
                            ' it.
                            splitContainer.Panel1Collapsed = (adoTmp(1).Fields("sin003").Value = 0)
                            ' The stored int010 is applied only when it is positive. A value of 0
                            ' or less keeps the splitter's default position.
                            If adoTmp(1).Fields("int010").Value > 0 Then splitContainer.SplitterDistance = adoTmp(1).Fields("int010").Value
                            sinCnt += 1
                            ' Without MoveNext the loop would never reach EOF.
                            adoTmp(1).MoveNext()
                        Loop
                    Else
                        ' Display 1 never gets default tabs. Exit Try still runs the Finally
                        ' close, and the function returns True with an empty tab strip.
                        If frm.intDisp = 1 Then Exit Try
                        '初期表示
                        If E000MID(frm, lngUID) Then
                            ' Up to ten slots are tried. Each is looked up by its own registry
                            ' value name.
                            For sinTabNo = 0 To 9
                                ' The value name is the tool digit followed by the slot digit. For
                                ' example, intTool 1 and slot 3 give "13".
                                strKey = CStr(frm.intTool) & CStr(sinTabNo)
                                'ユーザ定義から取得
                                strTabName = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" _
                                       & My.Application.Info.ProductName & System_Id & "\kind", strKey, Nothing)
                                ' Len of Nothing is 0, so a missing value and an empty one both
                                ' take the defaults, which are then written back when the user may
                                ' write to that key. For intTool
                                ' other than 0 and 1 no default name is assigned.
                                If Len(strTabName) = 0 Then
                                    'ユーザ定義がなかったら
                                    Select Case frm.intTool
                                        ' For tool 0, only slot 0 has a real name. Every other
                                        ' slot becomes "-", which is skipped below.
                                        Case 0
                                            Select Case sinTabNo
                                                Case 0 : strTabName = "入札前"
                                                Case Else : strTabName = "-"
                                            End Select
                                        ' For tool 1, slots 0 to 5 are named and slots 6 to 9
                                        ' become "-". So with an empty registry, six tabs are
                                        ' created.
                                        Case 1
                                            Select Case sinTabNo
                                                Case 0 : strTabName = "入札前"
                                                Case 1 : strTabName = "入札後"
                                                Case 2 : strTabName = "施工計画"
                                                Case 3 : strTabName = "施工中"
                                                Case 4 : strTabName = "施工後"
                                                Case 5 : strTabName = "数量計算"
                                                Case Else : strTabName = "-"
                                            End Select
                                    End Select
                                    'レジストリに書き込む
                                    Try
                                        ' A write refused for access or security reasons is
                                        ' ignored. The default name is still used this time, and
                                        ' it is worked out again on the next run.
                                        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\" & Manufacturer & "\" _
                                           & My.Application.Info.ProductName & System_Id & "\kind", strKey, strTabName)
                                    Catch exReg As UnauthorizedAccessException
                                        'NOP
                                    Catch exSec As System.Security.SecurityException
                                        'NOP
                                    End Try
                                End If
                                ' "-", whether it comes from the defaults or from the registry,
                                ' marks a slot with no tab.
                                If strTabName = "-" Then strTabName = ""
                                ' Because skipped slots do not raise sinCnt, tags stay dense. For
                                ' tool 1, if slot 3 is "-", slots 4 and 5 get tags 3 and 4.
                                If Len(strTabName) > 0 Then
                                    Dim tbTMP2 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage
                                    Dim splitContainer As System.Windows.Forms.SplitContainer = New System.Windows.Forms.SplitContainer
                                    Dim gistView As System.Windows.Forms.ListView = New System.Windows.Forms.ListView
                                    Dim LView As System.Windows.Forms.ListView = New System.Windows.Forms.ListView
                                    tbTMP2.Name = "TabPage" & sinCnt.ToString
                                    tbTMP2.Text = strTabName
                                    ' In this path the Tag is the running count, not the slot
                                    ' number, and it matches the sin020 written below.
                                    tbTMP2.Tag = sinCnt
                                    'TabPage作成
                                    frm.TabControl1.TabPages.Add(tbTMP2)
                                    'SplitContainer作成
                                    tbTMP2.Controls.Add(splitContainer)
                                    '定義を追加
                                    AddHandler splitContainer.SplitterMoved, AddressOf frm.ListView_SplitterMoved
                                    splitContainer.Name = "SplitContainer" & sinCnt.ToString
                                    splitContainer.Dock = DockStyle.Fill
                                    splitContainer.FixedPanel = FixedPanel.Panel1
                                    splitContainer.Visible = True
                                    'GistView作成
                                    splitContainer.Panel1.Controls.Add(gistView)
                                    '定義を追加
                                    AddHandler gistView.AfterLabelEdit, AddressOf frm.ListView_AfterLabelEdit
                                    AddHandler gistView.ColumnClick, AddressOf frm.ListView_ColumnClick
                                    AddHandler gistView.ColumnReordered, AddressOf frm.ListView_ColumnReordered
                                    AddHandler gistView.ColumnWidthChanged, AddressOf frm.ListView_ColumnWidthChanged
                                    AddHandler gistView.DoubleClick, AddressOf frm.ListView_DoubleClick
                                    AddHandler gistView.DragDrop, AddressOf frm.ListView_DragDrop
                                    AddHandler gistView.DragLeave, AddressOf frm.ListView_DragLeave
                                    AddHandler gistView.DragOver, AddressOf frm.ListView_DragOver
                                    AddHandler gistView.Enter, AddressOf frm.ListView_Enter
                                    AddHandler gistView.ItemDrag, AddressOf frm.ListView_ItemDrag
                                    AddHandler gistView.ItemSelectionChanged, AddressOf frm.ListView_ItemSelectionChanged
                                    AddHandler gistView.MouseDown, AddressOf frm.ListView_MouseDown
                                    gistView.Tag = sinCnt
                                    gistView.Name = "GistView" & sinCnt.ToString
                                    gistView.AllowDrop = True
                                    gistView.LabelEdit = True
                                    gistView.Dock = DockStyle.Fill
                                    gistView.Visible = True
                                    If frm.Name = "T500F" Then
                                        gistView.SmallImageList = frm.ImageList(1)
                                        gistView.LargeImageList = frm.ImageList(2)
                                    Else
                                        gistView.SmallImageList = N100F.ImageList(1)
                                        gistView.LargeImageList = N100F.ImageList(2)
                                    End If
                                    gistView.View = View.Details
                                    gistView.FullRowSelect = True
                                    gistView.HideSelection = False
                                    If frm.Name <> "T500F" Then gistView.ContextMenuStrip = N100F.p01
                                    'ListView作成
                                    splitContainer.Panel2.Controls.Add(LView)
                                    '定義を追加
                                    AddHandler LView.AfterLabelEdit, AddressOf frm.ListView_AfterLabelEdit
                                    AddHandler LView.ColumnClick, AddressOf frm.ListView_ColumnClick
                                    AddHandler LView.ColumnReordered, AddressOf frm.ListView_ColumnReordered
                                    AddHandler LView.ColumnWidthChanged, AddressOf frm.ListView_ColumnWidthChanged
                                    AddHandler LView.DoubleClick, AddressOf frm.ListView_DoubleClick
                                    AddHandler LView.DragDrop, AddressOf frm.ListView_DragDrop
                                    AddHandler LView.DragLeave, AddressOf frm.ListView_DragLeave
                                    AddHandler LView.DragOver, AddressOf frm.ListView_DragOver
                                    AddHandler LView.Enter, AddressOf frm.ListView_Enter
                                    AddHandler LView.ItemDrag, AddressOf frm.ListView_ItemDrag
                                    AddHandler LView.MouseDown, AddressOf frm.ListView_MouseDown
                                    LView.Tag = sinCnt
                                    LView.Name = "ListView" & sinCnt.ToString
                                    LView.AllowDrop = True
                                    LView.LabelEdit = True
                                    LView.Dock = DockStyle.Fill
                                    LView.Visible = True
                                    If frm.Name = "T500F" Then
                                        LView.SmallImageList = frm.ImageList(1)
                                        LView.LargeImageList = frm.ImageList(2)
                                    Else
                                        LView.SmallImageList = N100F.ImageList(1)
                                        LView.LargeImageList = N100F.ImageList(2)
                                    End If
                                    LView.View = View.Details
                                    LView.FullRowSelect = True
                                    LView.HideSelection = False
                                    If frm.Name <> "T500F" Then LView.ContextMenuStrip = N100F.p01
                                    'Tagプロパティにユニークキーをセット
                                    splitContainer.Tag = 0
                                    ' The upper view starts hidden, in keeping with sin003 being
                                    ' written as False below.
                                    splitContainer.Panel1Collapsed = True
                                    ' The row goes into the recordset opened for the query, so it
                                    ' carries the same tool and user keys that the next query
                                    ' filters on.
                                    If fcl_Misc.AddNew(adoTmp(1)) Then
                                        adoTmp(1).Fields("tin000").Value = frm.intTool + bytToID
                                        adoTmp(1).Fields("int000").Value = frm.lngUID
                                        ' Raised before use, so the first row gets one more than
                                        ' lngUID's value at this point.
                                        lngUID += 1
                                        adoTmp(1).Fields("int001").Value = lngUID
                                        ' sin002 is written as -1 so the row passes the next
                                        ' query's sin002 filter.
                                        adoTmp(1).Fields("sin000").Value = 0
                                        adoTmp(1).Fields("vch000").Value = ""
                                        adoTmp(1).Fields("sin001").Value = 0
                                        adoTmp(1).Fields("sin002").Value = -1
                                        adoTmp(1).Fields("sin003").Value = False
                                        adoTmp(1).Fields("sin004").Value = True
                                        adoTmp(1).Fields("sin010").Value = False
                                        adoTmp(1).Fields("sin011").Value = 0
                                        adoTmp(1).Fields("tin010").Value = 0
                                        ' Because 235 is positive, the next load applies it as the
                                        ' splitter distance.
                                        adoTmp(1).Fields("int010").Value = 235
                                        adoTmp(1).Fields("int011").Value = 0
                                        adoTmp(1).Fields("int012").Value = 0
                                        adoTmp(1).Fields("vch010").Value = "タブ"
                                        adoTmp(1).Fields("vch011").Value = ""
                                        adoTmp(1).Fields("vch012").Value = ""
                                        adoTmp(1).Fields("tex010").Value = ""
                                        adoTmp(1).Fields("tex011").Value = ""
                                        adoTmp(1).Fields("dat010").Value = Today
                                        adoTmp(1).Fields("dat020").Value = System.DBNull.Value
                                        ' sin020 equals this tab's Tag, so the stored order and
                                        ' the tags agree on reload.
                                        adoTmp(1).Fields("sin020").Value = sinCnt
                                        adoTmp(1).Fields("sin021").Value = 0
                                        adoTmp(1).Fields("sin022").Value = 0
                                        ' vch021 holds the page text that the stored path reads
                                        ' back.
                                        adoTmp(1).Fields("vch021").Value = strTabName
                                        ' Update writes each row as soon as it is built, so rows
                                        ' for earlier tabs are already written if a later one
                                        ' fails.
                                        If .Update(adoTmp(1)) Then
                                            'NOP
                                        Else
                                            Call Log(1, .Exception, EventLogEntryType.Warning)
                                            ' On a failed Update the pending row is dropped and
                                            ' False is returned. The pages already added stay on
                                            ' the form, and Finally still closes the recordset.
                                            .CancelUpdate(adoTmp(1))
                                            Return False
                                        End If
                                    Else
                                        ' If AddNew fails, code 2 is logged and the function
                                        ' returns False. Tabs built up to this point remain on the
                                        ' form.
                                        Call Log(2, .Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    ' Raised only after a page and its row were both made, so
                                    ' sin020 values stay consecutive.
                                    sinCnt += 1
                                End If
                            Next
                        End If
                    End If
                Catch exp As Exception
                    ' Any exception from building controls or reading fields ends the whole build
                    ' and returns False. Pages already added remain on the form.
                    Call Log(3, exp.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ' Runs on every exit from the Try, including Exit Try and each Return, so the
                    ' recordset is always closed.
                    .Close(adoTmp(1))
                End Try
            Else
                ' The open failed, so Finally is not reached and there is nothing to close.
                Call Log(4, .Exception, EventLogEntryType.Warning)
                Return False
            End If
        End With
        ' True is also returned when no tab was built: the display-1 exit, or E000MID returning
        ' False.
        Return True
    End Function
End Module
