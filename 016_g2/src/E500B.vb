' Drives a window for editing spreadsheet-based templates and for printing them from Excel through
' COM. E500Sho opens the window for the items selected in the calling form's current list view,
' loading each item's records, template file and control layout through E500Get and E500Set.
' E500Fun ends a session on that window: it saves or discards the edited data and tears down the
' Excel objects. E500Out and E500OutSub copy sheets between workbooks, fill commented cells with
' stored values and set footers and page numbers. E500Mnu dispatches menu commands. The methods
' share module-level arrays (LoadArray, ItemArray, PropertyArray) that are reset with ReDim before
' each pass, the form's lngMID, which every loop sets from the selected item before calling
' helpers, and several My.Settings values that carry flags and counters across calls.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module E500B
    ''' <summary>
    ''' Ends an editing session on frm, choosing the path from intCancel and intChange: save when
    ''' changed, close when unchanged, or cancel with or without a confirmation. Each stage loops
    ''' over the selected list items, sets frm.lngMID from the item name and calls one helper. f is
    ''' cleared for each item and set again only on success, so the first failure stops that loop
    ''' and skips every later stage. The result is True only when a stage failed or a prompt was
    ''' declined (Cancel or an empty name at the save question, No at the cancel question); success
    ''' leaves it False.
    ''' </summary>
    Public Function E500Fun(ByRef frm As E500F) As Boolean
        Dim f As Boolean
        Dim s As Short

        Dim strKey As String
        Dim objItem As ListViewItem
        Dim wListView As ListView
        Dim wSplitContainer As SplitContainer

        ' frm.frm is the E000F that E500Sho stored on this form, and the tab used is the one
        ' selected there now. Its index also names the controls looked up, e.g. index 2 gives
        ' SplitContainer2 and ListView2, so those controls must exist under exactly these names
        ' for wListView to be usable below.
        s = frm.frm.VSIT(0).SelectedIndex
        wSplitContainer = frm.frm.TabControl1.TabPages(s).Controls("SplitContainer" & s.ToString)
        wListView = wSplitContainer.Panel2.Controls("ListView" & s.ToString)

        ' LoadArray is shared module state; it is emptied here and again before the put and second
        ' delete stages, so nothing from an earlier item or call is left in it.
        ReDim LoadArray(0)

        ' strKey goes ByRef into E000PutDat; if it comes back non-empty it becomes the calling
        ' form's caption at the end of the save path.
        strKey = ""

        ' intCancel 0 leads to saving or closing; any other value takes the cancel branch at the
        ' end.
        If frm.intCancel = 0 Then
            ' With changes pending, the save path runs up to four stages in this order: E900TmpUpd
            ' (only for a hidden frm), E000DelDat with 20 and 10, E000PutSub and E000PutDat with
            ' 20 and 10, then E000DelDat with 20 and 20. Each stage runs only if the one before it
            ' left f True.
            If frm.intChange = True Then
                PBar(-1, 2, " 保存中")
                PBar(4, 0, "")
                ' When intChk is True the user gets a Yes/No/Cancel question before anything is
                ' saved; the answer is also kept in My.Settings.Q000F_Action.
                If frm.intChk = True Then
                    Beep()
                    My.Settings.Q000F_Action = MessageBox.Show("このテンプレートはエクセル変換されています。名前を付けて保存しますか。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Select Case My.Settings.Q000F_Action
                        ' Cancel leaves f False, so every stage is skipped and the function
                        ' returns True.
                        Case System.Windows.Forms.DialogResult.Cancel

                        Case System.Windows.Forms.DialogResult.Yes
                            ' InputBox returns an empty string when dismissed, so an empty name
                            ' leaves f False and ends like Cancel; a non-empty name sets intChk to
                            ' 2 and lets the save go on.
                            frm.strNam = InputBox("新しい名称を入力してください。", "名前をつけて保存", frm.Text)
                            If Len(frm.strNam) > 0 Then
                                frm.intChk = 2
                                f = True
                            End If
                        Case System.Windows.Forms.DialogResult.No
                            f = True
                    End Select
                Else
                    f = True
                End If
                ' The Excel teardown and the E900TmpUpd stage run only when frm is hidden; for a
                ' visible frm f stays True and the save continues directly with the delete stage.
                If f = True AndAlso frm.Visible = False Then
                    If frm.tBooksExcel IsNot Nothing Then
                        ' Every teardown step has its own Try, so a failure is logged with a
                        ' distinct first argument to Log (1 to 5 in this block) and the next step
                        ' still runs.
                        Try
                            ' Alerts are turned off first so the close and quit calls below do not
                            ' stop on prompts from Excel.
                            frm.tBooksExcel.Application.DisplayAlerts = False
                        Catch ex As System.Exception
                            Log(1, ex.Message, EventLogEntryType.Error)
                        Finally

                        End Try
                    End If

                    ' The active workbook is marked as saved and then saved; an exception here is
                    ' only logged.
                    If frm.tAppExcel IsNot Nothing Then
                        Try
                            frm.tAppExcel.ActiveWorkbook.Saved = True
                            frm.tAppExcel.ActiveWorkbook.Save()
                        Catch ex As System.Exception
                            Log(2, ex.Message, EventLogEntryType.Error)
                        Finally

                        End Try
                    End If
                    If frm.tBookExcel IsNot Nothing Then
                        Try
                            ' Close(False) closes this book without saving its changes;
                            ' MRComObject in Finally releases the reference even when Close
                            ' throws.
                            frm.tBookExcel.Close(False)
                        Catch ex As System.Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                        Finally
                            MRComObject(frm.tBookExcel)
                        End Try
                    End If
                    ' The books collection is closed after the single book, and the application is
                    ' quit last, after E900DelBtn and Template_Close_Object have been called with
                    ' it.
                    If frm.tBooksExcel IsNot Nothing Then
                        Try
                            frm.tBooksExcel.Close()
                        Catch ex As System.Exception
                            Log(4, ex.Message, EventLogEntryType.Error)
                        Finally
                            MRComObject(frm.tBooksExcel)
                        End Try
                    End If
                    If frm.tAppExcel IsNot Nothing Then
                        Try
                            E900DelBtn(frm)

                            Template_Close_Object(frm.tAppExcel)

                            frm.tAppExcel.Quit()
                            frm.tAppExcel = Nothing
                        Catch ex As System.Exception
                            Log(5, ex.Message, EventLogEntryType.Error)
                        Finally
                            ' MRComID runs with frm.intID in Finally, so it happens whether or not
                            ' Quit succeeded.
                            MRComID(frm.intID)
                        End Try
                    End If

                    ' Stage one: E900TmpUpd for each selected item. If no item is selected, f
                    ' keeps its True value and the next stage still runs.
                    For Each objItem In wListView.Items
                        If objItem.Selected = True Then
                            f = False
                            ' Mid from position 2 drops the first character of the item name and
                            ' the rest is converted on assignment, e.g. a name of one letter
                            ' followed by 57 gives 57. Helpers read the ID from frm.lngMID, not
                            ' from an argument, so it must be set before every call.
                            frm.lngMID = Mid(objItem.Name, 2)
                            If E900TmpUpd(frm) = True Then
                                f = True
                            Else
                                MessageBox.Show("エクセル編集ファイルを更新できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit For
                            End If
                        End If
                    Next
                End If

                ' Stage two: E000DelDat with 20 and 10 for each selected item.
                If f = True Then
                    For Each objItem In wListView.Items
                        If objItem.Selected = True Then
                            f = False
                            frm.lngMID = Mid(objItem.Name, 2)
                            If E000DelDat(frm, 20, 10) = True Then
                                f = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' Stage three: LoadArray is emptied, then each item is written with E000PutSub
                ' followed by E000PutDat.
                If f = True Then
                    ReDim LoadArray(0)
                    For Each objItem In wListView.Items
                        If objItem.Selected = True Then
                            f = False
                            frm.lngMID = Mid(objItem.Name, 2)
                            If E000PutSub(frm, 20, 10) = True Then
                                ' E000PutDat is reached only after E000PutSub succeeded for the
                                ' same item; each failure shows its own message and ends the loop.
                                If E000PutDat(frm, 20, 10, strKey) = True Then
                                    f = True
                                Else
                                    MessageBox.Show("項目データを保存できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit For
                                End If
                            Else
                                MessageBox.Show("作業領域へ保存できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' Stage four: E000DelDat with 20 and 20, the same call the close and cancel paths
                ' use.
                If f = True Then
                    ReDim LoadArray(0)
                    For Each objItem In wListView.Items
                        If objItem.Selected = True Then
                            f = False
                            frm.lngMID = Mid(objItem.Name, 2)
                            If E000DelDat(frm, 20, 20) = True Then
                                f = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' These PBar calls run on both outcomes, before the result is decided.
                PBar(4, 0, "")
                PBar(1, 0, "")
                If f = True Then
                    ' For strings, Nothing compares equal to an empty string in Visual Basic, so
                    ' this holds only when strKey is non-empty.
                    If strKey <> Nothing Then
                        frm.frm.Text = strKey
                    End If
                    ' On success the owning form's intChange is set, while this function keeps its
                    ' default result False.
                    frm.frm.intChange = True
                Else
                    E500Fun = True
                End If
            Else
                ' Unchanged save: only E000DelDat with 20 and 20 runs. f starts False here, so
                ' with no selected item the function returns True and intCancel is not set.
                PBar(-1, 2, " 終了中")
                PBar(4, 0, "")
                For Each objItem In wListView.Items
                    If objItem.Selected = True Then
                        f = False
                        frm.lngMID = Mid(objItem.Name, 2)
                        If E000DelDat(frm, 20, 20) = True Then
                            f = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit For
                        End If
                    End If
                Next
                PBar(4, 0, "")
                PBar(1, 0, "")
                If f = True Then
                    ' intCancel becomes True, a nonzero value, only after the delete succeeded for
                    ' every selected item.
                    frm.intCancel = True
                Else
                    E500Fun = True
                End If
            End If
        Else
            ' Changes would be lost, so the user must confirm; Button2 makes No the default
            ' answer.
            If frm.intChange = True Then
                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case System.Windows.Forms.DialogResult.Yes
                        PBar(-1, 2, " 終了中")
                        PBar(4, 0, "")
                        For Each objItem In wListView.Items
                            If objItem.Selected = True Then
                                f = False
                                frm.lngMID = Mid(objItem.Name, 2)
                                If E000DelDat(frm, 20, 20) = True Then
                                    f = True
                                Else
                                    MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit For
                                End If
                            End If
                        Next
                        PBar(4, 0, "")
                        PBar(1, 0, "")
                        ' The empty success branch leaves the result at its default False.
                        If f = True Then

                        Else
                            E500Fun = True
                        End If
                    ' No skips the delete and returns True.
                    Case System.Windows.Forms.DialogResult.No
                        E500Fun = True
                End Select
            Else
                ' Cancel without changes: the same delete stage runs without a prompt; f starts
                ' False here, so no selection returns True.
                PBar(-1, 2, " 終了中")
                PBar(4, 0, "")
                For Each objItem In wListView.Items
                    If objItem.Selected = True Then
                        f = False
                        frm.lngMID = Mid(objItem.Name, 2)
                        If E000DelDat(frm, 20, 20) = True Then
                            f = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit For
                        End If
                    End If
                Next
                PBar(4, 0, "")
                PBar(1, 0, "")
                If f = True Then

                Else
                    E500Fun = True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Opens E500F for the items selected in frm's current list view and builds its tabs and
    ''' controls. intMode 0 or 1 checks each item's permission, clears with E000DelDat and loads
    ''' through E500Get; 2 or 3 loads through E900GetTmp. All modes then read each item's t_0010 row
    ''' again to build the caption, tabs (E900Tab) and controls (E500Set), call E900Tmp and open a
    ''' companion E900F. Returns True on success; on any failure, or for any other intMode, s stays
    ''' False, E500F is closed and False is returned.
    ''' </summary>
    Public Function E500Sho(ByRef E500F As E500F, ByRef frm As E000F, ByRef intMode As Short) As Boolean
        Dim s As Boolean

        ' This single ADODB_Processing.Recordset object opens and closes every query below in
        ' turn, always through rst(0).
        Dim lng As New ADODB_Processing.Recordset
        Dim byt As Byte
        ' intTab and intInd start at 0 and are passed ByRef to E900Tab and E500Set for every item,
        ' so their values carry from one item to the next.
        Dim intFil, intMax, intInd, intTab As Short
        Dim lngLep, lngRev As Integer
        Dim objItem As ListViewItem
        Dim rst(1) As ADODB.Recordset
        Dim wSplitContainer As SplitContainer
        Dim wListView As ListView
        Dim strSQL, strFil, strFileName, strCap As String
        Dim strNam As String = ""
        Dim Control_Parameter As ModuB.Control_Parameter
        Dim wE900F As E900F

        PBar(-1, 4, "文章 入力編集 読込中")
        PBar(4, 0, "")

        ' The form is shown, owned by N100F, before any loading takes place; every failure path
        ' below closes it again.
        E500F.Show(N100F)

        E500F.Icon = My.Resources.ico1001

        Font_Size(E500F)

        PBar(4, 0, "")
        ' E500F receives what the helpers read from it: intTool and lngUID here and lngMID per
        ' item go into every WHERE clause built below and in E500Get and E500Set.
        E500F.frm = frm

        E500F.intTool = frm.intTool

        E500F.intMode = intMode

        E500F.lngUID = frm.lngUID

        E500F.intTyp = 3

        PBar(4, 0, "")

        strCap = ""
        ' The tab page and control arrays of E500F are reset before E900Tab and E500Set work with
        ' them.
        E500F.TabPageArray_ReDim(0)
        E500F.ControlArray_ReDim(0)

        ' intMax first holds the selected tab index used to find the list view; in the third pass
        ' it is reused to keep a tab index for E500Set.
        intMax = frm.VSIT(0).SelectedIndex
        wSplitContainer = frm.TabControl1.TabPages(intMax).Controls("SplitContainer" & intMax.ToString)
        wListView = wSplitContainer.Panel2.Controls("ListView" & intMax.ToString)

        ' An intMode outside 0 to 3 matches no case and leaves s False.
        Select Case intMode
            Case 0, 1
                ReDim LoadArray(0)

                ' First pass, one query per selected item: the t_0010 row keyed by intTool+10,
                ' lngUID and lngMID gives tin010, int010 and int011 for Check_Temp, and an item
                ' that passes gets E000DelDat(E500F, 10, 20). An item with no matching row leaves
                ' s False without leaving the loop, so a later item can still set it True.
                For Each objItem In wListView.Items
                    If objItem.Selected = True Then
                        s = False
                        E500F.lngMID = Mid(objItem.Name, 2)
                        strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & CStr(E500F.intTool + 10) & " AND int000 = " & CStr(E500F.lngUID) & " AND int001 = " & CStr(E500F.lngMID)
                        ' A False result from lng.Open is logged with lng.Exception and ends the
                        ' loop without a message to the user.
                        If lng.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                            Try
                                If rst(0).BOF = False And rst(0).EOF = False Then
                                    byt = rst(0).Fields("tin010").Value
                                    lngLep = rst(0).Fields("int010").Value
                                    lngRev = rst(0).Fields("int011").Value
                                    If Check_Temp(byt, lngLep, lngRev) = True Then
                                        If E000DelDat(E500F, 10, 20) = True Then
                                            s = True
                                        Else
                                            MessageBox.Show("作業領域を確保できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            Exit For
                                        End If
                                    Else
                                        MessageBox.Show("このテンプレートの使用権限がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit For
                                    End If
                                End If
                            Catch ex As System.Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                                Exit For
                            Finally
                                ' Close in Finally also runs on an Exit For taken inside the Try,
                                ' so the recordset is closed on every path.
                                lng.Close(rst(0))
                            End Try
                        Else
                            Log(2, lng.Exception, EventLogEntryType.Warning)
                            Exit For
                        End If
                    End If
                Next

                ' Second pass: the same row is read again, now with the caption vch010, and
                ' E500Get loads the item's template data and file. strNam is an output here:
                ' E500Get fills it with the error text shown on failure.
                If s = True Then
                    ReDim LoadArray(0)
                    For Each objItem In wListView.Items
                        If objItem.Selected = True Then
                            s = False
                            E500F.lngMID = Mid(objItem.Name, 2)
                            strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & CStr(E500F.intTool + 10) & " AND int000 = " & CStr(E500F.lngUID) & " AND int001 = " & CStr(E500F.lngMID)
                            If lng.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                Try
                                    If rst(0).BOF = False And rst(0).EOF = False Then
                                        byt = rst(0).Fields("tin010").Value
                                        lngLep = rst(0).Fields("int010").Value
                                        lngRev = rst(0).Fields("int011").Value
                                        strFil = rst(0).Fields("vch010").Value
                                        ' E500Get may set lngLep to -1 through its ByRef
                                        ' parameter; the value is not used again in this method.
                                        If E500Get(E500F, intMax, byt, lngLep, lngRev, strFil, strNam) = True Then
                                            s = True
                                        Else
                                            MessageBox.Show(strNam, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            Exit For
                                        End If
                                    Else
                                        ' Unlike the first pass, a missing row here shows a
                                        ' message and stops the loop.
                                        MessageBox.Show("このテンプレートはタイトルがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit For
                                    End If
                                Catch ex As System.Exception
                                    Log(7, ex.Message, EventLogEntryType.Error)
                                    MessageBox.Show("このテンプレートを開けません。" & ControlChars.CrLf & ControlChars.CrLf & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit For
                                Finally
                                    lng.Close(rst(0))
                                End Try
                            Else
                                Log(8, lng.Exception, EventLogEntryType.Warning)
                                MessageBox.Show("このテンプレートを開けません。" & ControlChars.CrLf & ControlChars.CrLf & lng.Exception, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit For
                            End If
                        End If
                    Next
                End If
            ' s reflects the last selected item handled, since the first failure stops this
            ' loop with s False.
            Case 2, 3
                ' Modes 2 and 3 load each selected item through E900GetTmp; a failure stops the
                ' loop with s False and no message.
                For Each objItem In wListView.Items
                    If objItem.Selected = True Then
                        s = False
                        E500F.lngMID = Mid(objItem.Name, 2)
                        If E900GetTmp(E500F) = True Then
                            s = True
                        Else
                            Exit For
                        End If
                    End If
                Next
        End Select
        If s = True Then
            ' Third pass for all modes: ItemArray is emptied, then each selected item's t_0010 row
            ' yields sin010 (passed to E900Tab as intFil) and the caption vch010; E900Tab adds the
            ' item's tabs and E500Set its controls.
            ReDim ItemArray(0)
            For Each objItem In wListView.Items
                If objItem.Selected = True Then
                    s = False
                    E500F.lngMID = Mid(objItem.Name, 2)
                    strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & CStr(E500F.intTool + 10) & " AND int000 = " & CStr(E500F.lngUID) & " AND int001 = " & CStr(E500F.lngMID)
                    If lng.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                        Try
                            If rst(0).BOF = False And rst(0).EOF = False Then
                                intFil = rst(0).Fields("sin010").Value
                                strFil = rst(0).Fields("vch010").Value
                                ' Captions of several items are joined by single spaces, e.g. A
                                ' then B gives "A B", which later becomes E500F.Text.
                                If Len(strCap) = 0 Then
                                    strCap = strFil
                                Else
                                    strCap = strCap & " " & strFil
                                End If
                                ' intMax keeps the value intTab had before E900Tab, which receives
                                ' intTab ByRef; E500Set offsets each control's page number from
                                ' this saved index.
                                intMax = intTab
                                ' Built like the file E500Get writes in modes 0 and 1:
                                ' ValidFileName of the caption plus int000 and int001, which both
                                ' queries pin to lngUID and lngMID, so the names agree. E.g.
                                ' caption Plan with 5 and 12 gives Plan-5-12.xls if ValidFileName
                                ' keeps Plan.
                                strFileName = ValidFileName(strFil) & "-" & rst(0).Fields("int000").Value.ToString() & "-" & rst(0).Fields("int001").Value.ToString() & ".xls"
                                If E900Tab(E500F, strFileName, intTab, intFil) = True Then
                                    ' -1 is the only intLoad value for which E500Set sizes tab
                                    ' pages and loads controls; intInd goes on ByRef to
                                    ' Load_Control.
                                    If E500Set(E500F, -1, intMax, intInd) = True Then
                                        s = True
                                    Else
                                        MessageBox.Show("画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Exit For
                                    End If
                                Else
                                    MessageBox.Show("画面タブを作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit For
                                End If
                            Else
                                MessageBox.Show("画面を作成できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit For
                            End If
                        Catch ex As System.Exception
                            ' After an exception the loop stops, with s False for this item.
                            Log(9, ex.Message, EventLogEntryType.Error)
                            Exit For
                        Finally
                            lng.Close(rst(0))
                        End Try
                    Else
                        Log(10, lng.Exception, EventLogEntryType.Warning)
                        Exit For
                    End If
                End If
            Next
        End If
        If s = True Then
            s = False
            E500F.Text = strCap
            ' E900Tmp runs once, after all items, with the joined caption already set on the form.
            If E900Tmp(E500F) = True Then
                s = True
            Else
                MessageBox.Show("テンプレート画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        If s = True Then
            PBar(4, 0, "")
            PBar(1, 0, "")
            ' The companion E900F is shown through E900Sho with both forms; then each E500F
            ' control whose Control_Parameter.strGet is non-empty gets Master_Get with 3 and its
            ' index.
            wE900F = New E900F
            E900Sho(wE900F, frm, E500F)

            Dim j As Short

            ' Control indexes run from 0 to ControlArray_Count - 1; with a count of 0 the body
            ' never runs.
            For j = 0 To E500F.ControlArray_Count() - 1 Step 1
                E500F.ControlArray_Get(j, Control_Parameter)
                If Len(Control_Parameter.strGet) > 0 Then
                    Master_Get(E500F, 3, j, -1)
                End If
            Next j

            ' blnShown is set before ComboBox0.SelectedIndex changes, so anything that runs on
            ' that index change sees it as True.
            wE900F.blnShown = True

            wE900F.ComboBox0.SelectedIndex = 1

            E500Sho = True
        Else
            PBar(4, 0, "")
            PBar(1, 0, "")
            ' On any failure the form shown at the start is closed and the result stays False.
            E500F.Close()
        End If
    End Function

    ''' <summary>
    ''' Loads one item's template into frm, which is late-bound, so any form with intTool, lngUID,
    ''' lngMID and strFile members works. The first t_0011 query, keyed by intTool+10, picks the
    ''' first argument for E000GetSub: 10 when the item has a row, otherwise 0, and lng010 is then
    ''' set to -1 for the caller. E000GetDat with 10 and 20 runs in both cases. A second query keyed
    ''' by intTool+20 supplies the ima010 bytes, saved as a file in the temp folder. Returns True
    ''' and sets frm.strFile on success, or False with a message in strException.
    ''' </summary>
    Public Function E500Get(ByRef frm As Object, ByRef intTab As Short, ByRef byt010 As Byte, ByRef lng010 As Integer, ByRef lng011 As Integer, ByRef strCap As String, ByRef strException As String) As Boolean
        Dim f As Boolean
        Dim lng As New ADODB_Processing.Recordset
        Dim s As Short
        Dim lngLef, lngTop As Integer
        Dim strNam, strSQL As String
        Dim rst(1) As ADODB.Recordset
        Dim stmTemp As ADODB.Stream

        ' s, lngTop and lngLef only carry the tool, user and item keys into the WHERE clauses;
        ' they hold no positions.
        s = frm.intTool

        lngTop = frm.lngUID

        lngLef = frm.lngMID
        strSQL = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & CStr(s + 10) & " AND int000 = " & CStr(lngTop) & " AND int001 = " & CStr(lngLef)

        If lng.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                ' Only whether this first row exists is used; none of its fields are read.
                If rst(0).BOF = False And rst(0).EOF = False Then
                    If E000GetSub(frm, 10, 20, intTab, byt010, lng010) = True Then
                        If E000GetDat(frm, 10, 20) = True Then
                            f = True
                        Else
                            strException = "項目データを読み込みできません。"
                            Return False
                        End If
                    Else
                        strException = "テンプレートがありません。"
                        Return False
                    End If
                Else
                    If E000GetSub(frm, 0, 20, intTab, byt010, lng010) = True Then
                        If E000GetDat(frm, 10, 20) = True Then
                            ' -1 reaches the caller through the ByRef lng010.
                            lng010 = -1
                            f = True
                        Else
                            strException = "項目データを読み込みできません。"
                            Return False
                        End If
                    Else
                        strException = "テンプレートがありません。"
                        Return False
                    End If
                End If

                ' f is True on both paths that reach this point; every other path has already
                ' returned.
                If f = True Then
                    strSQL = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & CStr(s + 20) & " AND int000 = " & CStr(lngTop) & " AND int001 = " & CStr(lngLef)
                    If lng.Open(My.Settings.ADODB_ConnectionClass, rst(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If rst(1).BOF = False And rst(1).EOF = False Then
                                strNam = ValidFileName(strCap) & "-" & rst(1).Fields("int000").Value.ToString() & "-" & rst(1).Fields("int001").Value.ToString() & ".xls"

                                stmTemp = New ADODB.Stream
                                ' A binary stream writes ima010 as raw bytes to
                                ' TempPath\Manufacturer\ProductName\name; adSaveCreateOverWrite
                                ' replaces an earlier file of that name, and the folder must
                                ' already exist for SaveToFile to succeed.
                                stmTemp.Type = ADODB.StreamTypeEnum.adTypeBinary
                                stmTemp.Open()

                                stmTemp.Write(rst(1).Fields("ima010").Value)
                                stmTemp.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strNam, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                stmTemp.Close()
                                stmTemp = Nothing

                                ' strFile holds only the file name, not the folder.
                                frm.strFile = strNam

                                E500Get = True

                                ' Return inside the Try still runs both Finally blocks, closing
                                ' rst(1) and then rst(0).
                                Return True
                            Else
                                strException = "テンプレートがありません。"
                                Return False
                            End If
                        Catch ex As System.Exception
                            Log(1, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            ' stmTemp is Nothing if the failure came before the stream was
                            ' created, so it is closed only when it exists and is open.
                            If stmTemp IsNot Nothing AndAlso stmTemp.State = ADODB.ObjectStateEnum.adStateOpen Then
                                stmTemp.Close()
                            End If
                            Return False
                        Finally
                            lng.Close(rst(1))
                        End Try
                    Else
                        Log(2, lng.Exception, EventLogEntryType.Warning)
                        strException = lng.Exception & " テンプレートがありません。"
                        Return False
                    End If
                End If
            Catch ex As System.Exception
                Log(3, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                lng.Close(rst(0))
            End Try
        Else
            Log(4, lng.Exception, EventLogEntryType.Warning)
            ' When the first query cannot be opened, the caller gets lng.Exception with a message
            ' appended.
            strException = lng.Exception & " ファイルが不正です。"
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the layout rows of the item in frm.lngMID from t_0012, keyed by intTool+20 and lngUID,
    ''' turns each into a Control_Setting and passes it to Pro_Put. Rows with intKub 0 are also
    ''' placed when intLoad is -1: their tab page's extents grow to cover the control and
    ''' Load_Control creates it. Returns False when the query cannot be opened, a row fails to load
    ''' or an exception occurs; otherwise True, also when no rows exist.
    ''' </summary>
    Public Function E500Set(ByRef frm As Object, ByRef intLoad As Short, ByRef intTab As Short, ByRef intInd As Short) As Boolean
        Dim lng As New ADODB_Processing.Recordset
        Dim s As Short
        Dim intTyp As Integer
        Dim lngLep, lngLev As Integer
        Dim rst(0) As ADODB.Recordset
        Dim strSQL As String
        Dim TabPage_Parameter As TabPage_Parameter
        Dim Control_Setting As Control_Setting

        ' One TabPage_Parameter instance is reused for every row and passed ByRef to
        ' TabPageArray_Get before each change.
        TabPage_Parameter = New TabPage_Parameter

        s = frm.intTool

        lngLep = frm.lngUID

        lngLev = frm.lngMID

        ' ORDER BY int013 fixes the order in which Load_Control is called, and with it the
        ' sequence of intInd values it sees.
        strSQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & CStr(s + 20) & " AND int000 = " & CStr(lngLep) & " AND int001 = " & CStr(lngLev) & " ORDER BY int013"
        If lng.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

            Try
                If lng.MoveFirst(rst(0)) = True Then
                    Do Until rst(0).EOF = True
                        intTyp = rst(0).Fields("int002").Value
                        Control_Setting = New Control_Setting

                        Control_Setting.strTxt = rst(0).Fields("vch010").Value
                        Control_Setting.bytKub = rst(0).Fields("tin010").Value
                        Control_Setting.lngTbl = rst(0).Fields("int010").Value
                        Control_Setting.lngRec = rst(0).Fields("int011").Value
                        Control_Setting.lngFie = rst(0).Fields("int012").Value
                        Control_Setting.intPag = rst(0).Fields("sin010").Value
                        Control_Setting.intKub = rst(0).Fields("sin011").Value

                        ' Bold and italic are kept as separate FontStyle values, each either its
                        ' style or Regular; they are not combined here.
                        If rst(0).Fields("sin020").Value = True Then
                            Control_Setting.intBol = FontStyle.Bold
                        Else
                            Control_Setting.intBol = FontStyle.Regular
                        End If

                        If rst(0).Fields("sin021").Value = True Then
                            Control_Setting.intIta = FontStyle.Italic
                        Else
                            Control_Setting.intIta = FontStyle.Regular
                        End If

                        Control_Setting.strNam = rst(0).Fields("vch022").Value
                        Control_Setting.intSiz = rst(0).Fields("sin023").Value
                        Control_Setting.lngLef = rst(0).Fields("int020").Value
                        Control_Setting.lngTop = rst(0).Fields("int021").Value
                        Control_Setting.lngWid = rst(0).Fields("int022").Value
                        Control_Setting.lngHei = rst(0).Fields("int023").Value

                        ' Pro_Put receives every row, including rows with intKub other than 0 that
                        ' are never placed on a page.
                        Pro_Put(s, 20, lngLep, lngLev, intTyp, Control_Setting)

                        If Control_Setting.intKub = 0 Then
                            Select Case intLoad
                                Case -1
                                    ' The page index is intTab plus the row's 1-based sin010 page
                                    ' minus 1: with intTab 2, page 1 maps to index 2 and page 3 to
                                    ' index 4.
                                    frm.TabPageArray_Get((intTab + (Control_Setting.intPag - 1)), TabPage_Parameter)
                                    ' The horizontal extent becomes the largest right edge seen so
                                    ' far, e.g. Left 100 plus Width 250 raises 300 to 350 but
                                    ' leaves 400 alone; the vertical extent does the same with Top
                                    ' plus Height.
                                    If TabPage_Parameter.lngHor < (Control_Setting.lngLef + Control_Setting.lngWid) Then
                                        TabPage_Parameter.lngHor = Control_Setting.lngLef + Control_Setting.lngWid
                                    End If
                                    If TabPage_Parameter.lngVer < (Control_Setting.lngTop + Control_Setting.lngHei) Then
                                        TabPage_Parameter.lngVer = Control_Setting.lngTop + Control_Setting.lngHei
                                    End If

                                    ' The new extents are stored before Load_Control runs for the
                                    ' same page.
                                    frm.TabPageArray_Set((intTab + (Control_Setting.intPag - 1)), TabPage_Parameter)

                                    If Load_Control(frm, (intTab + (Control_Setting.intPag - 1)), intInd, s, lngLep, lngLev, Control_Setting) = True Then

                                    Else
                                        ' Exit Function inside the Try still closes the recordset
                                        ' in Finally; nothing here undoes the rows already loaded.
                                        E500Set = False
                                        Exit Function
                                    End If
                            End Select
                        End If
                        rst(0).MoveNext()
                    Loop

                End If
            Catch ex As System.Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                E500Set = False
                Exit Function
            Finally
                lng.Close(rst(0))
            End Try

            ' Reached after the loop ends normally or when lng.MoveFirst returns False.
            E500Set = True
        Else
            Log(2, lng.Exception, EventLogEntryType.Warning)
            E500Set = False
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Copies every sheet of cBookExcel into tBookExcel and prepares it for printing. A first scan
    ''' of the source's commented cells looks for table 10 items with fields 3020, 3021 and 6021 and
    ''' takes their fonts for the footer codes. Each sheet is then copied, page-set and counted,
    ''' gets a footer and first page number from the item's t_0010 row, and has its commented cells
    ''' filled by E500OutSub in mode 0, then its deferred cells in mode 1. The flag
    ''' My.Settings.Q000F_CyuShi stops the work between cells and sheets, and the function still
    ''' returns True.
    ''' </summary>
    Public Function E500Out(ByRef Q000F As Q000F, ByRef frm As Object, ByRef cBookExcel As Object, ByRef tBookExcel As Object, ByRef intMode As Short, ByRef byt010 As Byte, ByRef strException As String) As Boolean
        Dim lng As New ADODB_Processing.Recordset
        Dim ds As DataSet
        Dim dc(2) As DataColumn
        Dim dt As DataTable
        Dim drv As DataRowView
        Dim wCopyExcel As Object
        Dim wSheetExcel As Object
        Dim wRangeExcel As Object
        Dim blnItem, blnItem1, blnItem2, blnItem3 As Boolean
        Dim intItemTyp1 As System.Drawing.FontStyle
        Dim intItemTyp2 As System.Drawing.FontStyle
        Dim intItemTyp3 As System.Drawing.FontStyle
        Dim strItemFon1 As String
        Dim strItemFon2 As String
        Dim strItemFon3 As String
        Dim sngItemSiz1 As Single
        Dim sngItemSiz2 As Single
        Dim sngItemSiz3 As Single
        Dim strHead1, strHead2, strHead3 As String
        Dim lngRowBreak, lngColBreak, lngPageCou As Long
        Dim lngColumnNo As Integer
        Dim lngRowNo As Integer
        Dim strIID, strSQL, strField, strItem3 As String
        Dim intItem1, intItem2 As Short
        Dim intSheet, intIndMax, intTarget, intPou, intOutMode, intCou As Short
        Dim bytKub As Byte
        Dim lngTbl, lngRec, lngFie As Integer
        Dim rst(0) As ADODB.Recordset
        Dim i As Integer

        ' AfterTable holds the cells that mode 0 defers to mode 1, as item ID, column and row. The
        ' three columns together form the primary key, so adding the same item at the same cell
        ' twice throws a ConstraintException.
        ds = New DataSet
        dt = ds.Tables.Add("AfterTable")
        dt.Columns.Add("lngIID", System.Type.GetType("System.Int32"))
        dt.Columns.Add("lngCol", System.Type.GetType("System.Int32"))
        dt.Columns.Add("lngRow", System.Type.GetType("System.Int32"))
        For i = 0 To 2
            dc(i) = dt.Columns(i)
        Next i
        dt.PrimaryKey = dc

        strIID = ""
        blnItem = False
        lngRowBreak = 0
        lngColBreak = 0
        lngPageCou = 0
        strItem3 = ""

        ' Each of the three footer parts starts as Regular with the given font name and size 11;
        ' these values remain when the scan finds no matching cell.
        blnItem1 = False
        intItemTyp1 = FontStyle.Regular
        strItemFon1 = "ＭＳ 明朝"
        sngItemSiz1 = 11
        blnItem2 = False
        intItemTyp2 = FontStyle.Regular
        strItemFon2 = "ＭＳ 明朝"
        sngItemSiz2 = 11
        blnItem3 = False
        intItemTyp3 = FontStyle.Regular
        strItemFon3 = "ＭＳ 明朝"
        sngItemSiz3 = 11

        strHead1 = ""
        strHead2 = ""
        strHead3 = ""

        Try
            ' intTarget starts at the target's sheet count, so the copies are inserted in front of
            ' its last sheet.
            intTarget = tBookExcel.Worksheets.Count
            intIndMax = cBookExcel.Worksheets.Count
            If intIndMax > 0 Then
                ' First scan: it ends after the last sheet, on cancel, or once one sheet has shown
                ' all three fields.
                Do While intSheet < intIndMax And My.Settings.Q000F_CyuShi = False
                    intSheet = intSheet + 1
                    wSheetExcel = cBookExcel.Worksheets(intSheet)
                    ' Comments.Count serves as a Boolean; sheets without comments are skipped, and
                    ' SpecialCells is not called on them, since it raises an error when no cell
                    ' matches.
                    If wSheetExcel.Comments.Count Then
                        For Each wRangeExcel In wSheetExcel.Range("A1").SpecialCells(-4144)
                            If wRangeExcel.MergeCells = True Then
                                ' Only the top-left cell of a merged area is used: the area's
                                ' address, e.g. $B$2:$D$3, begins with the cell's own address $B$2
                                ' only for that cell, so each area is read once.
                                If Left(wRangeExcel.MergeArea.Address, Len(wRangeExcel.Address)) = wRangeExcel.Address Then
                                    ' The whole comment text is converted with CInt as one item
                                    ' ID, and Pro_Get returns that item's bytKub, lngTbl, lngRec
                                    ' and lngFie through ByRef parameters.
                                    strIID = wRangeExcel.Comment.Text
                                    ReDim PropertyArray(0)
                                    Pro_Get(frm.lngMID, CInt(strIID), bytKub, lngTbl, lngRec, lngFie)
                                    If lngTbl = 10 Then
                                        Select Case lngFie
                                            Case 3020
                                                blnItem = True
                                                ' Bold and italic are ORed in, so once any matching
                                                ' cell is bold that footer part stays bold; the font
                                                ' name and size come from the last matching cell.
                                                blnItem1 = True
                                                If wRangeExcel.Font.Bold = True Then
                                                    intItemTyp1 = intItemTyp1 Or FontStyle.Bold
                                                End If
                                                If wRangeExcel.Font.Italic = True Then
                                                    intItemTyp1 = intItemTyp1 Or FontStyle.Italic
                                                End If
                                                strItemFon1 = wRangeExcel.Font.Name
                                                sngItemSiz1 = wRangeExcel.Font.Size
                                            Case 3021
                                                blnItem = True
                                                blnItem2 = True
                                                If wRangeExcel.Font.Bold = True Then
                                                    intItemTyp2 = intItemTyp2 Or FontStyle.Bold
                                                End If
                                                If wRangeExcel.Font.Italic = True Then
                                                    intItemTyp2 = intItemTyp2 Or FontStyle.Italic
                                                End If
                                                strItemFon2 = wRangeExcel.Font.Name
                                                sngItemSiz2 = wRangeExcel.Font.Size
                                            Case 6021
                                                blnItem = True
                                                blnItem3 = True
                                                If wRangeExcel.Font.Bold = True Then
                                                    intItemTyp3 = intItemTyp3 Or FontStyle.Bold
                                                End If
                                                If wRangeExcel.Font.Italic = True Then
                                                    intItemTyp3 = intItemTyp3 Or FontStyle.Italic
                                                End If
                                                strItemFon3 = wRangeExcel.Font.Name
                                                sngItemSiz3 = wRangeExcel.Font.Size
                                        End Select
                                    End If
                                End If
                            Else
                                strIID = wRangeExcel.Comment.Text
                                ReDim PropertyArray(0)
                                Pro_Get(frm.lngMID, CInt(strIID), bytKub, lngTbl, lngRec, lngFie)
                                If lngTbl = 10 Then
                                    Select Case lngFie
                                        Case 3020
                                            blnItem = True
                                            blnItem1 = True
                                            If wRangeExcel.Font.Bold = True Then
                                                intItemTyp1 = intItemTyp1 Or FontStyle.Bold
                                            End If
                                            If wRangeExcel.Font.Italic = True Then
                                                intItemTyp1 = intItemTyp1 Or FontStyle.Italic
                                            End If
                                            strItemFon1 = wRangeExcel.Font.Name
                                            sngItemSiz1 = wRangeExcel.Font.Size
                                        Case 3021
                                            blnItem = True
                                            blnItem2 = True
                                            If wRangeExcel.Font.Bold = True Then
                                                intItemTyp2 = intItemTyp2 Or FontStyle.Bold
                                            End If
                                            If wRangeExcel.Font.Italic = True Then
                                                intItemTyp2 = intItemTyp2 Or FontStyle.Italic
                                            End If
                                            strItemFon2 = wRangeExcel.Font.Name
                                            sngItemSiz2 = wRangeExcel.Font.Size
                                        Case 6021
                                            blnItem = True
                                            blnItem3 = True
                                            If wRangeExcel.Font.Bold = True Then
                                                intItemTyp3 = intItemTyp3 Or FontStyle.Bold
                                            End If
                                            If wRangeExcel.Font.Italic = True Then
                                                intItemTyp3 = intItemTyp3 Or FontStyle.Italic
                                            End If
                                            strItemFon3 = wRangeExcel.Font.Name
                                            sngItemSiz3 = wRangeExcel.Font.Size
                                    End Select
                                End If
                            End If
                            If My.Settings.Q000F_CyuShi Then
                                Exit For
                            End If
                        Next
                        ' The early exit needs all three fields, collected over this and earlier
                        ' sheets.
                        If blnItem1 And blnItem2 And blnItem3 Then
                            Exit Do
                        End If
                    End If
                Loop

                If (intItemTyp1 And FontStyle.Bold) <> 0 Then
                    strHead1 = strHead1 & "&B"
                End If
                If (intItemTyp1 And FontStyle.Italic) <> 0 Then
                    strHead1 = strHead1 & "&I"
                End If
                strHead1 = strHead1 & "&""" & strItemFon1 & """"
                strHead1 = strHead1 & "&" & sngItemSiz1.ToString

                If (intItemTyp2 And FontStyle.Bold) <> 0 Then
                    strHead2 = strHead2 & "&B"
                End If
                If (intItemTyp2 And FontStyle.Italic) <> 0 Then
                    strHead2 = strHead2 & "&I"
                End If
                strHead2 = strHead2 & "&""" & strItemFon2 & """"
                strHead2 = strHead2 & "&" & sngItemSiz2.ToString

                If (intItemTyp3 And FontStyle.Bold) <> 0 Then
                    strHead3 = strHead3 & "&B"
                End If
                If (intItemTyp3 And FontStyle.Italic) <> 0 Then
                    strHead3 = strHead3 & "&I"
                End If
                strHead3 = strHead3 & "&""" & strItemFon3 & """"
                strHead3 = strHead3 & "&" & sngItemSiz3.ToString

                ' Second loop over the source sheets, now copying, counting pages and filling.
                intSheet = 0
                Do While intSheet < intIndMax And My.Settings.Q000F_CyuShi = False
                    intSheet = intSheet + 1
                    wCopyExcel = cBookExcel.Worksheets(intSheet)
                    ' Copy with a Before sheet inserts the copy at position intTarget, so that
                    ' index now refers to the copy. With one target sheet: the first copy becomes
                    ' sheet 1 and the original moves to 2; intTarget then becomes 2 and the next
                    ' copy goes in before the original again, keeping the source order.
                    wCopyExcel.Copy(tBookExcel.Worksheets(intTarget))
                    wSheetExcel = tBookExcel.Worksheets(intTarget)
                    ' These settings apply to the workbook's first window, not to a particular
                    ' sheet.
                    tBookExcel.Windows(1).DisplayGridlines = True
                    tBookExcel.Windows(1).DisplayHeadings = True
                    Page_Set(byt010, wSheetExcel)

                    ' Page count: with no vertical breaks it is horizontal breaks plus one, so 2
                    ' breaks give 3 pages; otherwise rows times columns, so 2 horizontal and 1
                    ' vertical give 3 × 2 = 6.
                    lngRowBreak = wSheetExcel.HPageBreaks.Count
                    lngColBreak = wSheetExcel.VPageBreaks.Count
                    If lngColBreak = 0 Then
                        lngPageCou = lngRowBreak + 1
                    Else
                        lngRowBreak = lngRowBreak + 1
                        lngColBreak = lngColBreak + 1
                        lngPageCou = lngRowBreak * lngColBreak
                    End If

                    ' The footer is set only if the first scan found one of the three fields and
                    ' the row exists with My.Settings.PrintOut at 0.
                    If blnItem = True Then
                        lngTbl = 10
                        ' "t_" plus lngTbl formatted to four digits gives t_0010.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool + 20) & " AND int000 = " & CStr(frm.lngUID) & " AND int001 = " & CStr(frm.lngMID)
                        If lng.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                            Try
                                If rst(0).BOF = False And rst(0).EOF = False AndAlso My.Settings.PrintOut = 0 Then
                                    lngFie = 3020
                                    ' lngFie \ 1000 + 1 selects the prefix and lngFie Mod 1000 the
                                    ' three-digit suffix, so 3020 gives sin020, 3021 gives sin021
                                    ' and 6021 gives vch021.
                                    strField = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
                                    ' A null field keeps the earlier value: 0 or empty on the
                                    ' first sheet, and the value read for an earlier sheet
                                    ' afterwards.
                                    If Not IsDBNull(rst(0).Fields(strField).Value) Then
                                        intItem1 = rst(0).Fields(strField).Value
                                    End If
                                    lngFie = 3021
                                    strField = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
                                    If Not IsDBNull(rst(0).Fields(strField).Value) Then
                                        intItem2 = rst(0).Fields(strField).Value
                                    End If
                                    lngFie = 6021
                                    strField = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
                                    If Not IsDBNull(rst(0).Fields(strField).Value) Then
                                        strItem3 = rst(0).Fields(strField).Value
                                    End If

                                    ' PrintMode 0 starts at field 3021 plus the pages of earlier
                                    ' sheets (intPou) and shows all three parts; 1 does the same
                                    ' unless the workbook is one sheet of at most one page, which
                                    ' starts at field 3020 and shows only the page; 2 starts at
                                    ' 3020 plus intPou and shows only the page. E.g. mode 0 with
                                    ' 3021 = 10: a 3-page first sheet starts at 10 and the next
                                    ' sheet at 13.
                                    Select Case My.Settings.PrintMode
                                        Case 0
                                            wSheetExcel.PageSetup.FirstPageNumber = intItem2 + intPou
                                            ' The footer joins each part's format codes with its
                                            ' value and ends with &P, the page number code.
                                            wSheetExcel.PageSetup.CenterFooter = strHead1 & "& " & intItem1.ToString & strHead2 & "& " & strItem3 & strHead3 & "&P"
                                        Case 1
                                            If lngPageCou <= 1 And intIndMax = 1 Then
                                                wSheetExcel.PageSetup.FirstPageNumber = intItem1
                                                wSheetExcel.PageSetup.CenterFooter = strHead1 & "&P"
                                            Else
                                                wSheetExcel.PageSetup.FirstPageNumber = intItem2 + intPou
                                                wSheetExcel.PageSetup.CenterFooter = strHead1 & "& " & intItem1.ToString & strHead2 & "& " & strItem3 & strHead3 & "&P"
                                            End If
                                        Case 2
                                            wSheetExcel.PageSetup.FirstPageNumber = intItem1 + intPou
                                            wSheetExcel.PageSetup.CenterFooter = strHead1 & "&P"
                                    End Select
                                End If
                            Catch ex As System.Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                Return False
                            Finally
                                lng.Close(rst(0))
                            End Try
                        Else
                            Log(2, lng.Exception, EventLogEntryType.Warning)
                            strException = lng.Exception
                            Return False
                        End If
                    End If

                    ' For each sheet AfterTable is emptied and mode 0 walks the commented cells of
                    ' the copy, again reducing merged areas to their top-left cell.
                    intOutMode = 0
                    dt.Clear()
                    intCou = 0
                    If wSheetExcel.Comments.Count Then
                        For Each wRangeExcel In wSheetExcel.Range("A1").SpecialCells(-4144)
                            If wRangeExcel.MergeCells = True Then
                                If Left(wRangeExcel.MergeArea.Address, Len(wRangeExcel.Address)) = wRangeExcel.Address Then
                                    ' strIID is passed but ignored in mode 0, where E500OutSub
                                    ' reads the comment itself.
                                    If E500OutSub(Q000F, frm, intIndMax, intPou, intOutMode, strIID, wSheetExcel, wRangeExcel, dt, intCou, strException) = False Then
                                        Return False
                                    End If
                                End If
                            Else
                                If E500OutSub(Q000F, frm, intIndMax, intPou, intOutMode, strIID, wSheetExcel, wRangeExcel, dt, intCou, strException) = False Then
                                    Return False
                                End If
                            End If
                            If My.Settings.Q000F_CyuShi Then
                                Exit For
                            End If
                        Next
                    End If

                    ' Mode 1 finds each deferred cell by row and column and passes its stored ID
                    ' as strAvn, because mode 0 has already renumbered or deleted the comments.
                    If My.Settings.Q000F_CyuShi = False Then
                        intOutMode = 1
                        ' E500OutSub adds rows only in mode 0, so the view is not changed while it
                        ' is enumerated here.
                        For Each drv In dt.DefaultView
                            strIID = drv.Row("lngIID").ToString()
                            lngColumnNo = drv.Row("lngCol")
                            lngRowNo = drv.Row("lngRow")
                            wRangeExcel = wSheetExcel.Cells(lngRowNo, lngColumnNo)
                            If E500OutSub(Q000F, frm, intIndMax, intPou, intOutMode, strIID, wSheetExcel, wRangeExcel, dt, intCou, strException) = False Then
                                Return False
                            End If
                            If My.Settings.Q000F_CyuShi Then
                                Exit For
                            End If
                        Next
                    End If

                    ' Only a sheet finished without cancel advances intTarget and intPou;
                    ' PrintPage counts pages across calls only in PrintMode 2.
                    If My.Settings.Q000F_CyuShi = False Then
                        If My.Settings.PrintMode = 2 Then
                            My.Settings.PrintPage = My.Settings.PrintPage + lngPageCou
                        End If
                        intTarget = intTarget + 1
                        intPou = intPou + lngPageCou
                    End If
                Loop
            End If
            ' PrintTitle rises once per call, also when the source had no sheets or the work was
            ' cancelled.
            My.Settings.PrintTitle = My.Settings.PrintTitle + 1
        Catch ex As System.Exception
            Log(3, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        Finally

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Fills one commented cell of wSheetExcel from stored values. In mode 0 the IDs come from the
    ''' cell's comment and in mode 1 from strAvn; several IDs may be joined by colons and each is
    ''' handled in turn. For every ID, Pro_Get and Get_Control give the control kind and table, the
    ''' matching row is read, and the value is written to the cell or passed to Out_tin, Out_ima or
    ''' Out_null. Mode 0 also records cells that need mode 1 in AfterTable and then renumbers or
    ''' deletes the comment. Returns False with strException on any failure.
    ''' </summary>
    Public Function E500OutSub(ByRef Q000F As Q000F, ByRef frm As Object, ByRef intindMax As Short, ByRef intPou As Short, ByRef intOutMode As Short, ByRef strAvn As String, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef AfterTable As DataTable, ByRef intCou As Short, ByRef strException As String) As Boolean
        Dim blnItem As Boolean
        Dim bytKub As Byte
        Dim lngTbl, lngRec, lngFie As Integer
        Dim lng As New ADODB_Processing.Recordset
        Dim lngColumnNo, lngRowNo As Integer
        Dim rst(0) As ADODB.Recordset
        Dim strBuf As String = ""
        ReDim PropertyArray(0)
        Dim strControl, strField, strSQL, strIID As String
        Dim objValue As Object = Nothing
        Dim dr1, dr2 As DataRow

        Try
            ' Shows the cell's text below VSE(0).Tag on Q000F as progress for the cell being
            ' filled.
            Q000F.VSE(0).Text = Q000F.VSE(0).Tag & ControlChars.Cr & wRangeExcel.Text

            Select Case intOutMode
                Case 0
                    strBuf = wRangeExcel.Comment.Text
                Case 1
                    strBuf = strAvn
            End Select

            ' Splits off the first ID: "12:15:7" yields 12 with 15:7 left, then 15, then 7 with
            ' nothing left. An empty ID ends the loop, so in "12::7" the 7 is never reached.
            If InStr(strBuf, ":") <> 0 Then
                strIID = Left(strBuf, InStr(strBuf, ":") - 1)
                strBuf = Mid(strBuf, InStr(strBuf, ":") + 1)
            Else
                strIID = strBuf
                strBuf = ""
            End If
            Do While Len(strIID) > 0
                Pro_Get(frm.lngMID, CInt(strIID), bytKub, lngTbl, lngRec, lngFie)
                strControl = Get_Control(bytKub, lngTbl, lngRec, lngFie)
                Select Case strControl
                    ' These kinds need mode 1. In mode 0 the cell is recorded in AfterTable;
                    ' checkbox and combo also get lngTbl -1, so nothing below writes them now.
                    ' ole_command keeps its table, but its branch below acts only in mode 1.
                    Case "checkbox", "combo", "ole_command"
                        Select Case intOutMode
                            Case 0
                                lngColumnNo = wRangeExcel.Column
                                lngRowNo = wRangeExcel.Row
                                dr1 = AfterTable.NewRow()
                                dr1("lngIID") = CLng(strIID)
                                dr1("lngCol") = lngColumnNo
                                dr1("lngRow") = lngRowNo
                                AfterTable.Rows.Add(dr1)
                                Select Case strControl
                                    Case "checkbox", "combo"
                                        lngTbl = -1
                                End Select
                        End Select
                    Case Else
                        Select Case lngTbl
                            Case 30 To 38, 40, 50
                                ' For tables 30 to 38, 40 and 50, a -1 in PropertyArray(9).lngDat
                                ' also defers the cell, but lngTbl is kept, so mode 0 writes a
                                ' value and mode 1 writes it again, then with Out_null for empty
                                ' results.
                                If PropertyArray(9).lngDat = -1 Then
                                    Select Case intOutMode
                                        Case 0
                                            lngColumnNo = wRangeExcel.Column
                                            lngRowNo = wRangeExcel.Row
                                            dr2 = AfterTable.NewRow()
                                            dr2("lngIID") = CLng(strIID)
                                            dr2("lngCol") = lngColumnNo
                                            dr2("lngRow") = lngRowNo
                                            AfterTable.Rows.Add(dr2)
                                    End Select
                                End If
                        End Select
                End Select

                ' lngTbl -1 matches no case, so checkbox and combo items are skipped in mode 0.
                Select Case lngTbl
                    Case 10
                        ' Table 10 holds one row per item, keyed the same way as the footer query
                        ' in E500Out.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool + 20) & " AND int000 = " & CStr(frm.lngUID) & " AND int001 = " & CStr(frm.lngMID)
                        If lng.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                            Try
                                If rst(0).BOF = False And rst(0).EOF = False Then
                                    strField = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
                                    If Not IsDBNull(rst(0).Fields(strField).Value) Then
                                        Select Case lngFie
                                            ' Fields 3020, 3021 and 6021 go into the footer, so
                                            ' their cell is blanked. With PrintComment on, the
                                            ' shared PrintComment_Count rises, E900Com is called
                                            ' and blnItem marks the comment for renumbering.
                                            Case 3020
                                                wRangeExcel.Value = ""
                                                If My.Settings.PrintComment Then
                                                    blnItem = True
                                                    My.Settings.PrintComment_Count = My.Settings.PrintComment_Count + 1
                                                    E900Com(frm, 3020, wSheetExcel, wRangeExcel, strIID)
                                                End If
                                            Case 3021
                                                wRangeExcel.Value = ""
                                                If My.Settings.PrintComment Then
                                                    blnItem = True
                                                    My.Settings.PrintComment_Count = My.Settings.PrintComment_Count + 1
                                                    E900Com(frm, 3021, wSheetExcel, wRangeExcel, strIID)
                                                End If
                                            Case 6021
                                                wRangeExcel.Value = ""
                                                If My.Settings.PrintComment Then
                                                    blnItem = True
                                                    My.Settings.PrintComment_Count = My.Settings.PrintComment_Count + 1
                                                    E900Com(frm, 6021, wSheetExcel, wRangeExcel, strIID)
                                                End If
                                            Case Else
                                                ' Value_Set converts the stored value for the cell
                                                ' using the item's four codes.
                                                objValue = Value_Set(bytKub, lngTbl, lngRec, lngFie, rst(0).Fields(strField).Value)
                                                wRangeExcel.Value = objValue
                                        End Select
                                    Else
                                        ' A null field blanks the cell; a missing row leaves the
                                        ' cell as it is.
                                        wRangeExcel.Value = ""
                                    End If
                                End If
                            Catch ex As System.Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                Return False
                            Finally
                                lng.Close(rst(0))
                            End Try
                        Else
                            Log(2, lng.Exception, EventLogEntryType.Warning)
                            strException = lng.Exception
                            Return False
                        End If
                    Case 30 To 38
                        ' Tables 30 to 38 are keyed by bytKub in tin001 and lngRec in int001.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool + 20) & " AND int000 = " & CStr(frm.lngUID) & " AND tin001 = " & CStr(bytKub) & " AND int001 = " & CStr(lngRec)
                        If lng.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                            Try
                                If rst(0).BOF = False And rst(0).EOF = False Then
                                    strField = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
                                    Select Case strControl
                                        Case "checkbox", "combo"
                                            lngColumnNo = wRangeExcel.Column
                                            lngRowNo = wRangeExcel.Row
                                            ' Reached only in mode 1, since mode 0 set lngTbl to
                                            ' -1 for checkbox and combo.
                                            If Out_tin(frm, rst(0).Fields(strField).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngColumnNo, lngRowNo, strException) = False Then
                                                Return False
                                            End If
                                        Case "ole_command"
                                            lngColumnNo = wRangeExcel.Column
                                            lngRowNo = wRangeExcel.Row
                                            Select Case intOutMode
                                                Case 1
                                                    If Out_ima(frm, rst(0).Fields(strField).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngColumnNo, lngRowNo, strException) = False Then
                                                        Return False
                                                    End If
                                            End Select
                                        Case Else
                                            If Not IsDBNull(rst(0).Fields(strField).Value) Then
                                                objValue = Value_Set(bytKub, lngTbl, lngRec, lngFie, rst(0).Fields(strField).Value)
                                            Else
                                                objValue = ""
                                            End If
                                            wRangeExcel.Value = objValue
                                            ' Null fields have become an empty string, so in mode
                                            ' 1 Out_null runs for null and empty values alike.
                                            If Len(objValue) = 0 Then
                                                lngColumnNo = wRangeExcel.Column
                                                lngRowNo = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 1
                                                        If Out_null(wSheetExcel, wRangeExcel, lngColumnNo, lngRowNo, strException) = False Then
                                                            Return False
                                                        End If
                                                End Select
                                            End If
                                    End Select
                                End If
                            Catch ex As System.Exception
                                Log(3, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                Return False
                            Finally
                                lng.Close(rst(0))
                            End Try
                        Else
                            Log(4, lng.Exception, EventLogEntryType.Warning)
                            strException = lng.Exception
                            Return False
                        End If
                    Case 40, 50
                        ' lngFie \ 1000 = 5 selects the ima prefix, and such fields are read from
                        ' the table at (lngTbl \ 10) * 10 + 5, so 40 uses t_0045 and 50 uses
                        ' t_0055.
                        If lngFie \ 1000 = 5 Then
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000"))
                        Else
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
                        End If
                        ' lngRec is split in two keys: 12034 gives int001 = 12000 and int002 = 34.
                        strSQL = strSQL & " WHERE tin000 = " & CStr(frm.intTool + 20) & " AND int000 = " & CStr(frm.lngUID) & " AND tin001 = " & CStr(bytKub) & " AND int001 = " & CStr((lngRec \ 1000) * 1000) & " AND int002 = " & CStr(lngRec Mod 1000)
                        If lng.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                            Try
                                If rst(0).BOF = False And rst(0).EOF = False Then
                                    strField = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
                                    Select Case lngFie \ 1000
                                        Case 0
                                            lngColumnNo = wRangeExcel.Column
                                            lngRowNo = wRangeExcel.Row
                                            ' Fields in group 0 go to Out_tin in whichever pass
                                            ' reaches them, with no mode check of their own.
                                            If Out_tin(frm, rst(0).Fields(strField).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngColumnNo, lngRowNo, strException) = False Then
                                                Return False
                                            End If
                                        Case 5
                                            lngColumnNo = wRangeExcel.Column
                                            lngRowNo = wRangeExcel.Row
                                            Select Case intOutMode
                                                Case 1
                                                    If Out_ima(frm, rst(0).Fields(strField).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngColumnNo, lngRowNo, strException) = False Then
                                                        Return False
                                                    End If
                                            End Select
                                        Case Else
                                            If Not IsDBNull(rst(0).Fields(strField).Value) Then
                                                objValue = Value_Set(bytKub, lngTbl, lngRec, lngFie, rst(0).Fields(strField).Value)
                                            Else
                                                objValue = ""
                                            End If
                                            wRangeExcel.Value = objValue
                                            If Len(objValue) = 0 Then
                                                lngColumnNo = wRangeExcel.Column
                                                lngRowNo = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 1
                                                        If Out_null(wSheetExcel, wRangeExcel, lngColumnNo, lngRowNo, strException) = False Then
                                                            Return False
                                                        End If
                                                End Select
                                            End If
                                    End Select
                                End If
                            Catch ex As System.Exception
                                Log(5, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                Return False
                            Finally
                                lng.Close(rst(0))
                            End Try
                        Else
                            Log(6, lng.Exception, EventLogEntryType.Warning)
                            strException = lng.Exception
                            Return False
                        End If
                End Select

                If InStr(strBuf, ":") <> 0 Then
                    strIID = Left(strBuf, InStr(strBuf, ":") - 1)
                    strBuf = Mid(strBuf, InStr(strBuf, ":") + 1)
                Else
                    strIID = strBuf
                    strBuf = ""
                End If
            Loop

            ' Mode 0 ends by setting the comment to the current PrintComment_Count when a footer
            ' field was commented, or by deleting it; the cell is already in AfterTable if mode 1
            ' needs it.
            If intOutMode = 0 Then
                If blnItem = True Then
                    wRangeExcel.Comment.Text(My.Settings.PrintComment_Count.ToString())
                Else
                    wRangeExcel.Comment.Delete()
                End If
            End If
        Catch ex As System.Exception
            Log(7, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Dispatches a menu choice: mn0 3 passes all five codes to menu_Events, and mn0 1 with mn1 70
    ''' to 73 acts on the OLE area of frm, only while the first tab of TabControl1 is selected.
    ''' Other values do nothing.
    ''' </summary>
    Public Sub E500Mnu(ByRef frm As E500F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)

        Select Case mn0
            Case 1

                Dim strPath As String
                Dim intTabMax As Short = frm.TabControl1.SelectedIndex
                Dim Label As Label

                Select Case mn1
                    Case 70
                        Select Case intTabMax
                            Case 0

                                ' The temp file name and the label both come from frm.intInd, e.g.
                                ' 4 gives temp4.xls and ole_label4; the label must exist on the
                                ' selected page of TabControl2.
                                strPath = "temp" & CStr(frm.intInd) & ".xls"
                                With frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex)
                                    Label = .Controls("ole_label" & CStr(frm.intInd))
                                End With
                                ' The label's visibility is passed to OLE_File; only when it
                                ' returns True is the label hidden and OLE_Edit opened for the
                                ' same index.
                                If OLE_File(frm, strPath, Label.Visible) = True Then
                                    Label.Visible = False
                                    OLE_Edit(frm, frm.intInd)
                                End If
                                Label = Nothing
                        End Select
                    Case 71
                        Select Case intTabMax
                            Case 0
                                ' 71 opens the editor directly, without loading a file first.
                                OLE_Edit(frm, frm.intInd)
                        End Select
                    Case 72, 73
                        Select Case intTabMax
                            Case 0

                                strPath = "temp" & CStr(frm.intInd) & ".xls"
                                With frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex)
                                    Label = .Controls("ole_label" & CStr(frm.intInd))
                                End With
                                ' 72 and 73 share one call; mn1 = 73 passes True and 72 passes
                                ' False.
                                If OLE_File_FJ(frm, mn1 = 73, strPath, Label.Visible) = True Then
                                    Label.Visible = False
                                    OLE_Edit(frm, frm.intInd)
                                End If
                                Label = Nothing
                        End Select
                End Select
            Case 3
                ' The menu codes are passed on unchanged; frm is not passed.
                menu_Events(mn0, mn1, mn2, mn3, mn4)
        End Select
    End Sub

End Module
