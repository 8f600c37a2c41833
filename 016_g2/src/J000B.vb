''' <summary>
''' Loads a stored spreadsheet template into the J000F editing dialog, saves or discards edits when
''' the dialog closes, handles its menu commands, and renders a selected worksheet inside the
''' dialog's tabs. J000Sho prepares the form, clears its staged arrays, runs a chain of pre-load
''' calls that ends with J000Get, and shows the dialog only if every link of that chain succeeds.
''' J000Get reads the template header from t_0010, the detail data through E000GetSub/E000GetDat,
''' and the workbook blob from t_0011, which it writes to a temp file. J000Tmp and J000TmpCha reopen
''' that temp file through late-bound Excel, adjust the sheet display, save it, and load it into the
''' tab's framer control. The form fields intTool, lngUID, lngMID, bytFromID and strFile carry the
''' keys and file name between these steps, and the temp folder is built the same way in every
''' method.
''' </summary>
Module J000B
    ''' <summary>
    ''' Fills J000F from the caller form frm and shows it modally. frm is late-bound, so it must
    ''' expose intTool and VSIT at run time. An intEdit of -1 opens the template with bytFromID set
    ''' to 10 and two command buttons disabled; any other value leaves bytFromID as the form already
    ''' holds it.
    ''' </summary>
    Public Sub J000Sho(ByRef J000F As J000F, ByRef frm As Object, ByRef intEdit As Short, ByRef lngUID As Integer, ByRef lngMID As Integer)
        ' Despite its name, this is True only when every load step succeeded, and it decides
        ' whether the dialog is shown.
        Dim intCancel As Boolean
        Dim i As Short
        'PBar表示、PBar(一連番,全体値,見出し(全体値=0なら省略))
        PBar(-1, 6, "テンプレート 変更中")
        PBar(4, 0, "")
        'ウィンドウ初期化
        If My.Settings.J000F_Location = Nothing Then
            J000F.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        End If
        J000F.Icon = My.Resources.ico1001
        Font_Size(J000F)
        PBar(4, 0, "")
        J000F.frm = frm
        ' bytFromID shifts the tin000 key used for the template tables. For example, with intTool
        ' = 1, the header filter becomes 1 + 10 + 10 = 21 instead of 11.
        If intEdit = -1 Then
            J000F.bytFromID = 10
        End If
        J000F.intTool = frm.intTool
        J000F.intMode = 1
        J000F.lngUID = lngUID
        J000F.lngMID = lngMID
        ' The icons come from the image lists on the default instance of N100F, so that form's
        ' lists must already be populated.
        J000F.ListView(0).SmallImageList = My.Forms.N100F.ImageList(1)
        J000F.ListView(0).LargeImageList = My.Forms.N100F.ImageList(2)
        J000F.ListView(0).View = System.Windows.Forms.View.Details
        ' The tab, item, column and row arrays are reset to a single empty slot so the following
        ' loads start clean. J000Tmp later regrows the column and row arrays for each tab index.
        J000F.TabPageArray_ReDim(0)
        J000F.TmpItemArray_ReDim(0)
        J000F.SheetColumnArray_ReDim(0, 0)
        J000F.SheetRowArray_ReDim(0, 0)
        J000F.selectItem.Clear()
        PBar(4, 0, "")
        O000LVC(J000F)
        ListView_Column_Click(J000F.ListView(0), 4)
        PBar(4, 0, "")
        ' LoadArray is shared outside this module and is emptied before the template is loaded.
        ReDim LoadArray(0)
        ' The caller's current VSIT(0) selection is passed to J000Get as intTab and forwarded from
        ' there to E000GetSub.
        i = frm.VSIT(0).SelectedIndex
        ' Each call runs only if the previous one returned True. The results of O000Tab, O000Set
        ' and O000Itm are not checked, so they cannot stop the dialog from opening.
        If O000DelKey(J000F, 30, 0, -1) Then
            If O000Del(J000F, 30) Then
                If J000Get(J000F, i) Then
                    PBar(4, 0, "")
                    O000Tab(J000F)
                    O000Set(J000F, 30)
                    O000Itm(J000F, 30)
                    PBar(4, 0, "")
                    PBar(1, 0, "")
                    ' The same buttons are disabled only in the intEdit = -1 mode, after the tabs
                    ' and items exist.
                    If intEdit = -1 Then
                        J000F.Command_Renamed(2).Enabled = False
                        J000F.Command_Renamed(6).Enabled = False
                    End If
                    ' The dialog opens with its second tab selected.
                    J000F.TabControl1.SelectTab(1)
                    intCancel = True
                End If
            End If
        End If
        ' ShowDialog blocks until the user closes the form. On failure, the form is closed without
        ' ever being shown, and the progress display is finished.
        If intCancel Then
            J000F.ShowDialog()
        Else
            PBar(4, 0, "")
            J000F.Close()
            PBar(4, 0, "")
            PBar(1, 0, "")
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when it reaches the end; every failure sets False and exits early. Because
    ''' each Exit Function sits inside Try blocks, the Finally clauses still close every recordset
    ''' opened so far. The header query filters tin000 = intTool + 10 + bytFromID, whereas the
    ''' workbook and count queries use intTool + 30. For example, with intTool = 2 and bytFromID =
    ''' 0, the filters are 12 and 32.
    ''' </summary>
    Public Function J000Get(ByRef frm As J000F, ByRef intTab As Short) As Boolean
        ' The wrapper opens and closes raw ADODB recordsets. Slot 0 holds the header, slot 2 holds
        ' the workbook, and slot 1 is reused one query at a time, each use closed in its own
        ' Finally before the next Open.
        Dim Recordset As New ADODB_Processing.Recordset
        Dim bytComFlg As Byte
        Dim intTool As Short
        Dim int000 As Integer
        Dim int001 As Integer
        Dim int010 As Integer
        Dim Stream As ADODB.Stream
        Dim ADODB_Recordset(2) As ADODB.Recordset
        Dim SQL As String
        Dim strExcel_File As String
        'ツール種類
        intTool = frm.intTool
        'シーケンスID
        int000 = frm.lngUID
        'メニューID
        int001 = frm.lngMID
        'テンプレート
        SQL = SQL_SELECT_FROM("t_0010") & _
              " WHERE tin000 = " & intTool + 10 + frm.bytFromID & _
              " AND int000 = " & int000 & _
              " AND int001 = " & int001
        ' The header is read forward-only and read-only. An open failure is logged with the
        ' wrapper's Exception text.
        If Recordset.Open(My.Settings.ADODB_ConnectionClass, ADODB_Recordset(0), SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                ' An empty header result returns False without writing a log entry.
                If Not ADODB_Recordset(0).BOF And Not ADODB_Recordset(0).EOF Then
                    ' tin010 and int010 from the header are passed to E000GetSub when the detail
                    ' data is loaded.
                    bytComFlg = ADODB_Recordset(0).Fields("tin010").Value
                    int010 = ADODB_Recordset(0).Fields("int010").Value
                    frm.ImText(10).Text = ADODB_Recordset(0).Fields("vch000").Value
                    ' ImText(11) shows the text returned by Kind_Get but keeps the raw sin001 code
                    ' in its Tag. ImText(10) gets a Tag of 0.
                    frm.ImText(10).Tag = 0
                    frm.ImText(11).Text = Kind_Get(ADODB_Recordset(0).Fields("sin001").Value)
                    frm.ImText(11).Tag = ADODB_Recordset(0).Fields("sin001").Value
                    ' Nullable columns are checked with IsDBNull; when a value is null, the
                    ' control keeps its previous text. vch010 also becomes the window caption.
                    If IsDBNull(ADODB_Recordset(0).Fields("vch010").Value) = False Then
                        frm.ImText.Item(0).Text = ADODB_Recordset(0).Fields("vch010").Value
                        frm.Text = ADODB_Recordset(0).Fields("vch010").Value
                    End If
                    If IsDBNull(ADODB_Recordset(0).Fields("vch011").Value) = False Then
                        frm.ImText.Item(1).Text = ADODB_Recordset(0).Fields("vch011").Value
                    End If
                    If IsDBNull(ADODB_Recordset(0).Fields("tex010").Value) = False Then
                        frm.ImText.Item(2).Text = ADODB_Recordset(0).Fields("tex010").Value
                    End If
                    ' Label9.Tag holds the full tex011 text, while its caption shows only whether
                    ' the text is non-empty. Both null and an empty string show 無.
                    If IsDBNull(ADODB_Recordset(0).Fields("tex011").Value) = False Then
                        'コメント
                        frm.Label9.Tag = ADODB_Recordset(0).Fields("tex011").Value
                        If ADODB_Recordset(0).Fields("tex011").Value.ToString.Length > 0 Then
                            frm.Label9.Text = "条件：有"
                        Else
                            frm.Label9.Text = "条件：無"
                        End If
                    Else
                        frm.Label9.Text = "条件：無"
                    End If
                    If IsDBNull(ADODB_Recordset(0).Fields("vch012").Value) = False Then
                        frm.ImText.Item(3).Text = ADODB_Recordset(0).Fields("vch012").Value
                    End If
                    If IsDBNull(ADODB_Recordset(0).Fields("dat010").Value) = False Then
                        frm._ImDate_0.Value = ADODB_Recordset(0).Fields("dat010").Value
                    End If
                    ' Whether t_0011 has a row for this key decides the source argument passed to
                    ' E000GetSub and E000GetDat: 10 + bytFromID if a row exists, otherwise 0. For
                    ' example, with bytFromID = 10, the values are 20 or 0.
                    SQL = SQL_SELECT_FROM("t_0011") & _
                          " WHERE tin000 = " & intTool + 10 + frm.bytFromID & _
                          " AND int000 = " & frm.lngUID & _
                          " AND int001 = " & frm.lngMID
                    If Recordset.Open(My.Settings.ADODB_ConnectionClass, ADODB_Recordset(1), SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If Not ADODB_Recordset(1).BOF And Not ADODB_Recordset(1).EOF Then
                                If E000GetSub(frm, 10 + frm.bytFromID, 30, intTab, bytComFlg, int010) Then
                                    If E000GetDat(frm, 10 + frm.bytFromID, 30) Then
                                    Else
                                        J000Get = False
                                        Exit Function
                                    End If
                                Else
                                    J000Get = False
                                    Exit Function
                                End If
                            Else
                                If E000GetSub(frm, 0, 30, intTab, bytComFlg, int010) Then
                                    If E000GetDat(frm, 0, 30) Then
                                    Else
                                        J000Get = False
                                        Exit Function
                                    End If
                                Else
                                    J000Get = False
                                    Exit Function
                                End If
                            End If
                            ' The workbook blob is always read with intTool + 30, regardless of
                            ' bytFromID.
                            SQL = SQL_SELECT_FROM("t_0011") & _
                                  " WHERE tin000 = " & intTool + 30 & _
                                  " AND int000 = " & int000 & _
                                  " AND int001 = " & int001
                            If Recordset.Open(My.Settings.ADODB_ConnectionClass, ADODB_Recordset(2), SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                Try
                                    ' A missing workbook row fails the whole load, because the
                                    ' editor has no file to display.
                                    If Not ADODB_Recordset(2).BOF And Not ADODB_Recordset(2).EOF Then
                                        ' The file name is built from the row's keys, so int000 =
                                        ' 5 and int001 = 3 give "5-3.xls". The file is written
                                        ' under the temp path, then Manufacturer, then the product
                                        ' name, and an existing file is overwritten.
                                        strExcel_File = ADODB_Recordset(2).Fields("int000").Value.ToString & "-" & ADODB_Recordset(2).Fields("int001").Value.ToString & ".xls"
                                        Stream = New ADODB.Stream
                                        Stream.Type = ADODB.StreamTypeEnum.adTypeBinary
                                        Stream.Open()
                                        Stream.Write(ADODB_Recordset(2).Fields("ima010").Value)
                                        Stream.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strExcel_File, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                        Stream.Close()
                                        Stream = Nothing
                                        ' Only the file name is kept; J000Tmp and J000TmpCha
                                        ' rebuild the full temp path from it.
                                        frm.strFile = strExcel_File
                                    Else
                                        J000Get = False
                                        Exit Function
                                    End If
                                Catch ex As Exception
                                    Log(1, ex.Message, EventLogEntryType.Error)
                                    J000Get = False
                                    Exit Function
                                Finally
                                    Recordset.Close(ADODB_Recordset(2))
                                End Try
                            Else
                                Log(2, Recordset.Exception, EventLogEntryType.Warning)
                                J000Get = False
                                Exit Function
                            End If
                        Catch ex As Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                            J000Get = False
                            Exit Function
                        Finally
                            Recordset.Close(ADODB_Recordset(1))
                        End Try
                    Else
                        Log(4, Recordset.Exception, EventLogEntryType.Warning)
                        J000Get = False
                        Exit Function
                    End If
                    ' Rows are sorted by int002, so MoveLast lands on the largest value. For
                    ' example, values 1, 2 and 5 give a count of 5. If MoveLast reports failure,
                    ' the count is left unchanged.
                    SQL = SQL_SELECT_FROM("t_0012") & _
                          " WHERE tin000 = " & intTool + 30 & _
                          " AND int000 = " & int000 & _
                          " AND int001 = " & int001 & _
                          " ORDER BY int002"
                    If Recordset.Open(My.Settings.ADODB_ConnectionClass, ADODB_Recordset(1), SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If Recordset.MoveLast(ADODB_Recordset(1)) Then
                                frm.t_0012_int002_Count = ADODB_Recordset(1).Fields("int002").Value
                            End If
                        Catch ex As Exception
                            Log(5, ex.Message, EventLogEntryType.Error)
                            J000Get = False
                            Exit Function
                        Finally
                            Recordset.Close(ADODB_Recordset(1))
                        End Try
                    Else
                        Log(6, Recordset.Exception, EventLogEntryType.Warning)
                        J000Get = False
                        Exit Function
                    End If
                    ' This is the same approach for int013: the highest int013 for the key is
                    ' stored as t_0012_int013_Count.
                    SQL = SQL_SELECT_FROM("t_0012") & _
                          " WHERE tin000 = " & intTool + 30 & _
                          " AND int000 = " & int000 & _
                          " AND int001 = " & int001 & _
                          " ORDER BY int013"
                    If Recordset.Open(My.Settings.ADODB_ConnectionClass, ADODB_Recordset(1), SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If Recordset.MoveLast(ADODB_Recordset(1)) Then
                                frm.t_0012_int013_Count = ADODB_Recordset(1).Fields("int013").Value
                            End If
                        Catch ex As Exception
                            Log(7, ex.Message, EventLogEntryType.Error)
                            J000Get = False
                            Exit Function
                        Finally
                            Recordset.Close(ADODB_Recordset(1))
                        End Try
                    Else
                        Log(8, Recordset.Exception, EventLogEntryType.Warning)
                        J000Get = False
                        Exit Function
                    End If
                Else
                    J000Get = False
                    Exit Function
                End If
            Catch ex As Exception
                Log(13, ex.Message, EventLogEntryType.Error)
                J000Get = False
                Exit Function
            Finally
                Recordset.Close(ADODB_Recordset(0))
            End Try
        Else
            Log(14, Recordset.Exception, EventLogEntryType.Warning)
            J000Get = False
            Exit Function
        End If
        ' This point is reached only when every query and load step above succeeded.
        J000Get = True
    End Function
    ''' <summary>
    ''' Handles closing the dialog. It returns True only when the save chain fails or the user
    ''' answers No to the discard prompt; every other path returns the default False. intCancel = 0
    ''' with intChange = -1 saves, while any other combination discards, asking first if there are
    ''' changes.
    ''' </summary>
    Public Function J000Fun(ByRef frm As J000F) As Boolean
        If frm.intCancel = 0 Then
            If frm.intChange = -1 Then
                ' Each save step runs only if the one before it returned True. A failure of any
                ' step shows a message and sets intCancel to -1.
                If O000PutKey(frm, 30, 10 + frm.bytFromID) Then
                    If O000DelKey(frm, 30, 0, -1) Then
                        PBar(4, 0, "")
                        If O000Del(frm, 10 + frm.bytFromID) Then
                            PBar(4, 0, "")
                            If O000Put(frm, 30, 10 + frm.bytFromID) Then
                                If O000Del(frm, 30) Then
                                    'マスタファイルを更新する
                                    O000PutMas(frm)
                                    ' A successful save exits with False after the master file is
                                    ' updated, skipping the failure message below.
                                    Exit Function
                                End If
                            End If
                        End If
                    End If
                End If
                Beep()
                MessageBox.Show("ﾃﾝﾌﾟﾚｰﾄを保存できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Setting intCancel to -1 means the next call takes the cancel branch, which asks
                ' before discarding if intChange is still -1.
                frm.intCancel = -1
                J000Fun = True
            Else
                ' Discarding repeats the same O000DelKey and O000Del(…, 30) clean-up that J000Sho
                ' runs before loading. Their results are ignored.
                PBar(-1, 4, frm.Text & " 終了中") : PBar(4, 0, "")
                O000DelKey(frm, 30, 0, -1)
                PBar(4, 0, "")
                O000Del(frm, 30)
                PBar(4, 0, "")
                PBar(4, 0, "")
                PBar(1, 0, "")
            End If
        Else
            If frm.intChange = -1 Then
                ' The answer is kept in My.Settings.Q000F_Action. The default button is No, and 6
                ' and 7 are the numeric values of DialogResult.Yes and No.
                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case 6 'はい
                        PBar(-1, 4, frm.Text & " 終了中") : PBar(4, 0, "")
                        O000DelKey(frm, 30, 0, -1)
                        PBar(4, 0, "")
                        O000Del(frm, 30)
                        PBar(4, 0, "")
                        PBar(4, 0, "")
                        PBar(1, 0, "")
                    Case 7 'いいえ
                        J000Fun = True
                        Exit Function
                End Select
            Else
                PBar(-1, 4, frm.Text & " 終了中") : PBar(4, 0, "")
                O000DelKey(frm, 30, 0, -1)
                PBar(4, 0, "")
                O000Del(frm, 30)
                PBar(4, 0, "")
                PBar(4, 0, "")
                PBar(1, 0, "")
            End If
        End If
    End Function
    ''' <summary>
    ''' Dispatches menu commands by the pair mn0/mn1. Commands shared with other screens go to
    ''' O000Mnu with zeros for mn2 to mn4, and anything not handled here goes to menu_Events with
    ''' all five values.
    ''' </summary>
    Public Sub J000Mnu(ByRef frm As J000F, ByRef mn0 As Short, ByRef mn1 As Short, Optional ByRef mn2 As Short = 0, Optional ByRef mn3 As Short = 0, Optional ByRef mn4 As Short = 0)
        Dim LVW_Mei As System.Windows.Forms.ListView
        Dim LVI_Mei As System.Windows.Forms.ListViewItem
        Select Case mn0
            Case 1
                Select Case mn1
                    Case 7 '1007=編集(編集)の下位メニュー すべて選択
                        LVW_Mei = frm.ListView(0)
                        ' Selects every item in the first list view.
                        For Each LVI_Mei In LVW_Mei.Items
                            LVI_Mei.Selected = True
                        Next
                    Case 11 '1011=表示　　　の下位メニュー
                        O000Mnu(frm, mn0, mn1, 0, 0, 0)
                    Case 40 '1040=編集(編集)の下位メニュー 入力モード
                        LVW_Mei = frm.ListView(0)
                        ' Label editing starts on the first selected item only.
                        If LVW_Mei.SelectedItems.Count = 0 Then
                            Beep()
                            MessageBox.Show("対象の項目が選択されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            LVW_Mei.SelectedItems(0).BeginEdit()
                        End If
                    Case 60, 61
                        'レポートとの共用メニュー
                        O000Mnu(frm, mn0, mn1, 0, 0, 0)
                    Case Else
                        menu_Events(mn0, mn1, mn2, mn3, mn4)
                End Select
            Case 2 '2=表示メニュー
                Select Case mn1
                    Case 3 '2003=表示(表示変更)の下位メニュー
                        O000Mnu(frm, mn0, mn1, 0, 0, 0)
                    Case 10 '2010=表示(アイコン)の下位メニュー
                        LVW_Mei = frm.ListView(0)
                        ' Each call steps the view Details → List → SmallIcon → LargeIcon →
                        ' Details. Any other view is left as it is.
                        Select Case LVW_Mei.View
                            Case System.Windows.Forms.View.LargeIcon '大アイコン
                                LVW_Mei.View = System.Windows.Forms.View.Details
                            Case System.Windows.Forms.View.SmallIcon '小アイコン
                                LVW_Mei.View = System.Windows.Forms.View.LargeIcon
                            Case System.Windows.Forms.View.List '一覧
                                LVW_Mei.View = System.Windows.Forms.View.SmallIcon
                            Case System.Windows.Forms.View.Details '詳細
                                LVW_Mei.View = System.Windows.Forms.View.List
                        End Select
                    Case 11 '2011=表示(アイコン大)
                        LVW_Mei = frm.ListView(0)
                        LVW_Mei.View = System.Windows.Forms.View.LargeIcon
                    Case 12 '2012=表示(アイコン小)
                        LVW_Mei = frm.ListView(0)
                        LVW_Mei.View = System.Windows.Forms.View.SmallIcon
                    Case 13 '2013=表示(一覧)
                        LVW_Mei = frm.ListView(0)
                        LVW_Mei.View = System.Windows.Forms.View.List
                    Case 14 '2014=表示(詳細)
                        LVW_Mei = frm.ListView(0)
                        LVW_Mei.View = System.Windows.Forms.View.Details
                    ' This case does nothing, but it keeps the command from reaching menu_Events.
                    Case 31 '並べ替え
                    Case 40 '2040=表示(編集対象シート選択)の下位メニュー
                        O000Mnu(frm, mn0, mn1, 0, 0, 0)
                    Case Else
                        menu_Events(mn0, mn1, mn2, mn3, mn4)
                End Select
            Case Else
                menu_Events(mn0, mn1, mn2, mn3, mn4)
        End Select
    End Sub
    ''' <summary>
    ''' Opens the selected tab's temp workbook in a new late-bound Excel instance and shows the
    ''' target sheet. It works out the display size, records cumulative column and row offsets for
    ''' the tab, and saves the file. It then releases Excel and loads the file into that tab's
    ''' framer control, sizing the panel and scroll area. Returns False if any step throws.
    ''' </summary>
    Public Function J000Tmp(ByRef frm As J000F) As Boolean
        '指定シートをイメージコントロールに表示
        Dim bytUpd As Short 'Workbookの再計算
        Dim bytDis As Short 'シートの表示
        Dim Office As Object
        Dim Workbooks As Object
        Dim WorkSheets As Object
        Dim lngHei As Integer '高さ
        Dim lngWid As Integer '幅
        Office = Nothing
        WorkSheets = Nothing
        Workbooks = Nothing
        ' These are the starting height and width. The area helpers below receive them, and the
        ' final values size the panel, the framer and the scroll area.
        lngHei = 600
        lngWid = 400
        Dim TabPage_Array As TabPage_Parameter = Nothing
        Dim i As Short 'タブの選択項目
        Dim int000 As Short 'シートインデックス
        Dim lngCol1 As Integer 'Columnの索引
        Dim lngRow1 As Integer 'Rowの索引
        Try
            i = frm.TabControl2.SelectedIndex
            ' The tab's stored parameters supply a 0-based sheet index, which is why every Sheets
            ' call adds 1 for Excel's 1-based collection. They also supply the file name and the
            ' minimum sizes lngHor and lngVer.
            frm.TabPageArray_Get(i, TabPage_Array)
            int000 = TabPage_Array.intSheet
            frm.strFile = TabPage_Array.strFile
            ' Office is always Nothing here, so every call starts a new Excel instance.
            If Office Is Nothing Then Office = CreateObject("Excel.Application")
            Office.DisplayFormulaBar = False
            Workbooks = Office.Workbooks
            WorkSheets = Workbooks.Open(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
            ' The current alert setting is kept so it can be restored after saving. Alerts are
            ' turned off so the save raises no prompts.
            bytUpd = WorkSheets.Application.DisplayAlerts
            WorkSheets.Application.DisplayAlerts = False
            If Not WorkSheets Is Nothing Then '再計算不要
                WorkSheets.Windows(1).Visible = True
                WorkSheets.Sheets(int000 + 1).Visible = True
                WorkSheets.Sheets(int000 + 1).Select(True)
                WorkSheets.Sheets(int000 + 1).Range("A1").Select()
                WorkSheets.Windows(1).DisplayGridlines = True
                WorkSheets.Windows(1).DisplayHeadings = False
                ' When Get_PrintArea returns False, the visible-area size is used instead and
                ' raised to the tab's minimum. For example, a visible width of 350 with lngHor =
                ' 500 becomes 500.
                If Get_PrintArea(WorkSheets, lngHei, lngWid) = False Then
                    'ワークシートの最大幅
                    Get_VisibleArea(WorkSheets, CType(int000 + 1, Short), lngHei, lngWid)
                    If lngWid < TabPage_Array.lngHor Then
                        lngWid = TabPage_Array.lngHor
                    End If
                    If lngHei < TabPage_Array.lngVer Then
                        lngHei = TabPage_Array.lngVer
                    End If
                End If
                '列
                lngCol1 = 0
                ' Entry 0 is 0, and entry n adds column n's width times 4/3 to entry n-1. The loop
                ' stops at the first entry that reaches lngWid. For example, columns of width 75
                ' add 100 each, so for lngWid = 400 the entries are 0, 100, 200, 300 and 400.
                frm.SheetColumnArray_ReDim(i, lngCol1)
                frm.SheetColumnArray(i).Column(lngCol1).lngDat = 0
                Do While frm.SheetColumnArray(i).Column(lngCol1).lngDat < lngWid
                    lngCol1 = lngCol1 + 1
                    frm.SheetColumnArray_ReDim(i, lngCol1)
                    With frm.SheetColumnArray(i).Column(lngCol1)
                        .lngDat = frm.SheetColumnArray(i).Column(lngCol1 - 1).lngDat + (WorkSheets.Sheets(int000 + 1).Columns(lngCol1).width * 1.3333333333333333)
                    End With
                Loop
                '行
                lngRow1 = 0
                ' Rows work the same way. For example, rows of height 15 add 20 each, so lngHei =
                ' 600 needs 30 entries after the zero entry.
                frm.SheetRowArray_ReDim(i, lngRow1)
                frm.SheetRowArray(i).Row(lngRow1).lngDat = 0
                Do While frm.SheetRowArray(i).Row(lngRow1).lngDat < lngHei
                    lngRow1 = lngRow1 + 1
                    frm.SheetRowArray_ReDim(i, lngRow1)
                    With frm.SheetRowArray(i).Row(lngRow1)
                        .lngDat = frm.SheetRowArray(i).Row(lngRow1 - 1).lngDat + (WorkSheets.Sheets(int000 + 1).Rows(lngRow1).height * 1.3333333333333333)
                    End With
                Loop
                ' The selection, visibility and gridline settings are saved into the temp file so
                ' the framer opens it showing the target sheet.
                WorkSheets.Save()
            End If
            WorkSheets.Application.DisplayAlerts = bytUpd
            ' The workbook, the workbook collection and the application are closed in that order.
            ' Each is in its own Try, so a failure is logged and the COM reference is still
            ' released through MRComObject.
            If Not WorkSheets Is Nothing Then
                Try
                    WorkSheets.Close(False)
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(WorkSheets)
                End Try
            End If
            If Not Workbooks Is Nothing Then
                Try
                    Workbooks.Close()
                Catch ex As Exception
                    Log(2, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(Workbooks)
                End Try
            End If
            If Not Office Is Nothing Then
                Try
                    Office.Quit()
                Catch ex As Exception
                    Log(3, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(Office)
                End Try
            End If
            ' The panel and framer are found by name using the tab index, so tab 2 needs controls
            ' named "Panel2" and "AxFramer2". If one is missing, the exception handler below
            ' returns False.
            Dim Pan As Panel = frm.TabControl2.TabPages(i).Controls("Panel" & i)
            Pan.Enabled = False
            Dim AFR As AxDSOFramer.AxFramerControl = Pan.Controls("AxFramer" & i)
            AFR.Open(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile, True, "Excel.Sheet", "", "")
            AFR.Titlebar = False
            AFR.Toolbars = False
            AFR.BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
            ' The framer is 20 larger than the panel in each direction, and the panel is sent to
            ' the back.
            AFR.Width = lngWid + 20
            AFR.Height = lngHei + 20
            AFR = Nothing
            Pan.Width = lngWid
            Pan.Height = lngHei
            Pan.SendToBack()
            Pan = Nothing
            ' AutoScrollMinSize lets the tab page scroll over the whole computed sheet area,
            ' starting from the top-left corner.
            With frm.TabControl2.TabPages(i)
                .AutoScroll = True
                .AutoScrollPosition = New System.Drawing.Point(0, 0)
                .AutoScrollMinSize = New System.Drawing.Size(lngWid, lngHei)
            End With
            Return True
        Catch ex As Exception
            Log(4, ex.Message, EventLogEntryType.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Uses the same Excel open, save and release sequence as J000Tmp, but only switches row and
    ''' column headings on or off for the selected tab's workbook. It then reopens the file in the
    ''' existing framer without resizing anything, so the sizes set by J000Tmp remain.
    ''' </summary>
    Public Function J000TmpCha(ByRef frm As J000F, ByRef blnDisplayHeadings As Boolean) As Boolean
        '指定シートをイメージコントロールに表示
        Dim bytUpd As Short 'Workbookの再計算
        Dim bytDis As Short 'シートの表示
        Dim Office As Object
        Dim Workbooks As Object
        Dim WorkSheets As Object
        Office = Nothing
        WorkSheets = Nothing
        Workbooks = Nothing
        Dim TabPage_Array As TabPage_Parameter = Nothing
        Dim i As Short 'タブの選択項目
        Dim int000 As Short 'シートインデックス
        Dim p As Integer
        Try
            i = frm.TabControl2.SelectedIndex
            frm.TabPageArray_Get(i, TabPage_Array)
            int000 = TabPage_Array.intSheet
            frm.strFile = TabPage_Array.strFile
            If Office Is Nothing Then Office = CreateObject("Excel.Application")
            Office.DisplayFormulaBar = False
            Workbooks = Office.Workbooks
            WorkSheets = Workbooks.Open(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
            bytUpd = WorkSheets.Application.DisplayAlerts
            WorkSheets.Application.DisplayAlerts = False
            If Not WorkSheets Is Nothing Then '再計算不要
                WorkSheets.Windows(1).Visible = True
                If blnDisplayHeadings Then
                    ' Turning headings on walks the worksheets from last to first, activating each
                    ' one, because heading and gridline display belong to the window's active
                    ' sheet. For example, with three worksheets the loop visits Sheets(3),
                    ' Sheets(2) and Sheets(1).
                    For p = WorkSheets.WorkSheets.Count - 1 To 0 Step -1
                        WorkSheets.Sheets(p + 1).Visible = True
                        WorkSheets.Sheets(p + 1).Select(True)
                        WorkSheets.Windows(1).DisplayGridlines = True
                        WorkSheets.Windows(1).DisplayHeadings = blnDisplayHeadings
                    Next
                    ' The target sheet is selected again so it is the active sheet when the file
                    ' is saved and reopened.
                    WorkSheets.Sheets(int000 + 1).Select(True)
                Else
                    ' Turning headings off changes only the target sheet and moves its selection
                    ' to A1.
                    WorkSheets.Sheets(int000 + 1).Visible = True
                    WorkSheets.Sheets(int000 + 1).Select(True)
                    WorkSheets.Sheets(int000 + 1).Range("A1").Select()
                    WorkSheets.Windows(1).DisplayGridlines = True
                    WorkSheets.Windows(1).DisplayHeadings = blnDisplayHeadings
                End If
                WorkSheets.Save()
            End If
            WorkSheets.Application.DisplayAlerts = bytUpd
            If Not WorkSheets Is Nothing Then
                Try
                    WorkSheets.Close(False)
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(WorkSheets)
                End Try
            End If
            If Not Workbooks Is Nothing Then
                Try
                    Workbooks.Close()
                Catch ex As Exception
                    Log(2, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(Workbooks)
                End Try
            End If
            If Not Office Is Nothing Then
                Try
                    Office.Quit()
                Catch ex As Exception
                    Log(3, ex.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(Office)
                End Try
            End If
            ' The framer reloads the saved file from the same temp path so the heading change
            ' appears in the tab.
            Dim Pan As Panel = frm.TabControl2.TabPages(i).Controls("Panel" & i)
            Dim AFR As AxDSOFramer.AxFramerControl = Pan.Controls("AxFramer" & i)
            AFR.Open(System.IO.Path.GetTempPath() & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile, True, "Excel.Sheet", "", "")
            AFR = Nothing
            Pan = Nothing
            Return True
        Catch ex As Exception
            Log(4, ex.Message, EventLogEntryType.Error)
            Return False
        End Try
    End Function
End Module
