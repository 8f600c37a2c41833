Imports Microsoft.VisualBasic.Compatibility.VB6

Module E200B

    ''' <summary>
    ''' Returns True when the save or close did not complete (the user declined, gave no name, or a
    ''' step failed) and False when it did, which is the opposite sense to E200Sho's result. Flags
    ''' follow the VB convention where -1 is True: intCancel picks the save path (0) or the cancel
    ''' path, and intChange picks whether changed data must be written. Every step works on each
    ''' item selected in the owner's current list view, with lngMID set from that item just before
    ''' the step runs.
    ''' </summary>
    Public Function E200Fun(ByRef frm As E200F) As Boolean

        Dim blnSave As Boolean
        Dim blnErr As Boolean
        Dim ts As System.Windows.Forms.ListViewItem
        Dim strAvn As String = Nothing

        Dim vsi0 As Short = frm.frm.VSIT(0).SelectedIndex
        ' The owner form's VSIT(0) index selects both the tab page and the control names: index 2
        ' gives TabPages(2), then "SplitContainer2", then "ListView2" inside its Panel2.
        ' DirectCast throws if a found control has another type, and a missing name yields
        ' Nothing, so the next member access throws.
        Dim SplitContainer1 As SplitContainer = DirectCast(frm.frm.TabControl1.TabPages(vsi0).Controls("SplitContainer" & vsi0.ToString), SplitContainer)
        Dim ListView1 As ListView = DirectCast(SplitContainer1.Panel2.Controls("ListView" & vsi0.ToString), ListView)
        '-------------------+---------+---------------------------------------------

        ReDim LoadArray(0)

        ' Save path. This function sets intCancel to -1 only after a successful close without
        ' changes, so a later call on the same form takes the cancel branch instead.
        If frm.intCancel = 0 Then 'Cancel=False
            If frm.intChange = -1 Then 'Change=True
                PBar(-1, 2, " 保存中")
                PBar(4, 0, "")
                'NewSave=False
                If frm.intChk = -1 Then '既存のテンプレートの場合
                    Beep()
                    ' The answer is stored in the Q000F_Action setting, and the Select below reads
                    ' it back from that setting rather than from a local variable.
                    My.Settings.Q000F_Action = MessageBox.Show("このテンプレートはエクセル変換されています。名前を付けて保存しますか。", _
                    "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Select Case My.Settings.Q000F_Action
                        Case DialogResult.No
                            '上書き指定
                            blnSave = True
                        Case DialogResult.Yes
                            'キャプションを保存
                            frm.strNam = InputBox("新しい名称を入力してください。", "名前をつけて保存", frm.Text)
                            ' InputBox returns an empty string when the user cancels or clears the
                            ' box. An empty name therefore leaves blnSave False and the call ends
                            ' as not completed. The box is pre-filled with the form's current
                            ' caption.
                            If Len(frm.strNam) > 0 Then
                                frm.intChk = 2
                                blnSave = True
                            End If
                        Case DialogResult.Cancel
                            'キャンセル指定
                    End Select
                Else
                    ' Templates not marked -1 are saved without any prompt.
                    blnSave = True
                End If
                If blnSave Then
                    ' Excel is shut down only while the form is hidden. The order is: turn off
                    ' alerts, mark the active workbook saved and save it, close the book without
                    ' saving, close the workbooks collection, then remove buttons, close template
                    ' objects and quit. Each step has its own Try, so a failure is logged with its
                    ' own code (1 to 5) and the next step still runs.
                    If Not (frm.Visible) Then
                        'テンプレートが終了していない場合は一旦終了する
                        '－－－－－－
                        If Not frm.tBooksExcel Is Nothing Then
                            Try
                                frm.tBooksExcel.Application.DisplayAlerts = False
                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                            Finally

                            End Try
                        End If
                        If Not frm.tAppExcel Is Nothing Then
                            Try
                                '更新確認オプションオフ
                                frm.tAppExcel.ActiveWorkBook.Saved = True
                                frm.tAppExcel.ActiveWorkBook.Save()
                            Catch ex As Exception
                                Log(2, ex.Message, EventLogEntryType.Error)
                            Finally

                            End Try
                        End If
                        If Not frm.tBookExcel Is Nothing Then
                            Try
                                '更新確認オプションオフ
                                frm.tBookExcel.Close(False)
                            Catch ex As Exception
                                Log(3, ex.Message, EventLogEntryType.Error)
                            Finally
                                ' The Finally hands tBookExcel to MRComObject whether or not Close
                                ' succeeded; tBooksExcel follows the same pattern below.
                                MRComObject(frm.tBookExcel)
                            End Try
                        End If
                        If Not frm.tBooksExcel Is Nothing Then
                            Try
                                frm.tBooksExcel.Close()
                            Catch ex As Exception
                                Log(4, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(frm.tBooksExcel)
                            End Try
                        End If
                        If Not frm.tAppExcel Is Nothing Then
                            Try
                                ' tAppExcel is set to Nothing only if E900DelBtn,
                                ' Template_Close_Object and Quit all return normally. If any of
                                ' them throws, the field keeps its reference, but
                                ' MRComID(frm.intID) in the Finally still runs.
                                E900DelBtn(frm)
                                Template_Close_Object(frm.tAppExcel)
                                frm.tAppExcel.Quit()
                                frm.tAppExcel = Nothing
                            Catch ex As Exception
                                Log(5, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComID(frm.intID)
                            End Try
                        End If
                        '－－－－－－
                        '更新がない場合、Caption1-1の画面を更新する
                        For Each ts In ListView1.Items
                            ' In each loop of this function, blnSave is cleared before an item's
                            ' step and set again only when the step succeeds. An Exit For
                            ' therefore leaves it False and skips every later stage. If no item is
                            ' selected, the loop changes nothing and blnSave keeps its previous
                            ' value.
                            If ts.Selected Then
                                blnSave = False
                                ' The item's Name has one leading character before the number: Mid
                                ' on "M125" from position 2 yields "125", so lngMID becomes 125.
                                ' CInt throws on a non-numeric remainder, and nothing in this
                                ' function catches that exception.
                                frm.lngMID = CInt(Mid(ts.Name, 2))
                                ' E900TmpUpd runs once per selected item. A failure shows a
                                ' warning and ends this stage with blnSave False.
                                If E900TmpUpd(frm) Then
                                    blnSave = True
                                Else
                                    MessageBox.Show("エクセル編集ファイルを更新できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If

                ' Second stage: E000DelDat(frm, 20, 10) clears the work area for every selected
                ' item before the third stage writes data back.
                If blnSave Then '画面保存OK
                    'Caption1-1にある更新すべきJavaScript情報を保存する
                    For Each ts In ListView1.Items
                        If ts.Selected Then
                            blnSave = False
                            frm.lngMID = CInt(Mid(ts.Name, 2))
                            If E000DelDat(frm, 20, 10) Then 'グリッド作業領域への書き込み(クリア)
                                blnSave = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If
                        End If
                    Next
                End If

                If blnSave Then '画面保存OK
                    'Caption1-1にある更新すべきJavaScript情報を保存する
                    ReDim LoadArray(0)
                    For Each ts In ListView1.Items
                        If ts.Selected Then
                            blnSave = False
                            frm.lngMID = CInt(Mid(ts.Name, 2))
                            ' Third stage: E000PutSub writes to the work area and E000PutDat then
                            ' saves the item data; both must succeed for each item. strAvn goes to
                            ' E000PutDat and, if it comes back with text, becomes the owner's
                            ' caption.
                            If E000PutSub(frm, 20, 10) Then 'グリッド作業領域への書き込み
                                If E000PutDat(frm, 20, 10, strAvn) Then
                                    blnSave = True
                                Else
                                    MessageBox.Show("項目データを保存できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End If
                            Else
                                MessageBox.Show("作業領域へ保存できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If
                        End If
                    Next
                End If
                '******************************保存処理******************************
                If blnSave Then '画面保存OK
                    ' Fourth stage: E000DelDat(frm, 20, 20) removes the work area, the same call
                    ' the close and cancel paths use. LoadArray is emptied before this stage, as
                    ' it was before the third.
                    ReDim LoadArray(0)
                    For Each ts In ListView1.Items
                        If ts.Selected Then
                            blnSave = False
                            frm.lngMID = CInt(Mid(ts.Name, 2))
                            If E000DelDat(frm, 20, 20) Then 'グリッド作業領域の削除
                                blnSave = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If
                        End If
                    Next
                End If

                PBar(4, 0, "")
                PBar(1, 0, "")
                ' On success the owner's caption may change and the owner's intChange is set to
                ' -1. On failure only blnErr is set and neither form is touched.
                If blnSave Then
                    ' In VB, comparing a String with Nothing using = is also True for an empty
                    ' string, so the caption changes only when strAvn has text.
                    If Not (strAvn = Nothing) Then
                        frm.frm.Text = strAvn
                    End If
                    frm.frm.intChange = -1
                Else
                    blnErr = True
                End If
            Else 'Change=False
                ' No unsaved changes: only the work area removal runs. Success marks the form as
                ' cancelled (intCancel = -1), so the next call goes through the cancel branch.
                PBar(-1, 2, " 終了中")
                PBar(4, 0, "")
                For Each ts In ListView1.Items
                    If ts.Selected Then
                        blnSave = False
                        frm.lngMID = CInt(Mid(ts.Name, 2))
                        ' The same E000DelDat(frm, 20, 20) call as the fourth save stage, here run
                        ' without writing any data first.
                        If E000DelDat(frm, 20, 20) Then 'グリッド作業領域の削除
                            blnSave = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit For
                        End If
                    End If
                Next
                PBar(4, 0, "")
                PBar(1, 0, "")
                If blnSave Then
                    frm.intCancel = -1
                Else
                    blnErr = True
                End If
            End If
        Else 'Cancel=True
            ' Cancel path. With pending changes the user must confirm, and the default button is
            ' No. Answering No returns True without touching the work area.
            If frm.intChange = -1 Then 'Change=True
                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", _
                "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case DialogResult.No
                        blnErr = True
                    ' Yes discards the changes by removing the work area for each selected item;
                    ' success leaves blnErr False.
                    Case DialogResult.Yes
                        'キャンセル指定
                        PBar(-1, 2, " 終了中")
                        PBar(4, 0, "")
                        For Each ts In ListView1.Items
                            If ts.Selected Then
                                blnSave = False
                                frm.lngMID = CInt(Mid(ts.Name, 2))
                                If E000DelDat(frm, 20, 20) Then 'グリッド作業領域の削除
                                    blnSave = True
                                Else
                                    MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End If
                            End If
                        Next
                        PBar(4, 0, "")
                        PBar(1, 0, "")
                        If blnSave Then

                        Else
                            blnErr = True
                        End If
                End Select
            Else 'Change=False
                ' Cancel without changes removes the work area without asking, and success leaves
                ' blnErr False.
                PBar(-1, 2, " 終了中")
                PBar(4, 0, "")
                For Each ts In ListView1.Items
                    If ts.Selected Then
                        blnSave = False
                        frm.lngMID = CInt(Mid(ts.Name, 2))
                        If E000DelDat(frm, 20, 20) Then 'グリッド作業領域の削除
                            blnSave = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit For
                        End If
                    End If
                Next
                PBar(4, 0, "")
                PBar(1, 0, "")
                If blnSave Then

                Else
                    blnErr = True
                End If
            End If
        End If

        ' blnErr is set True only on a failure or a refusal, so a run that completes returns
        ' False.
        Return blnErr

    End Function

    ''' <summary>
    ''' Builds and shows E200F for the owner E000F and returns True only when every stage succeeds;
    ''' otherwise the form is closed and the implicit result stays False. intMode 0 or 1 prepares
    ''' the template in two passes over t_0010, and intMode 2 or 3 reloads through E900GetTmp. A
    ''' common pass then reads the screen rows and builds tabs and controls. Each pass walks the
    ''' selected items of the owner's current list view and stops at the first failure.
    ''' </summary>
    Public Function E200Sho(ByRef E200F As E200F, ByRef frm As E000F, ByRef intMode As Short, ByRef intTyp As Short) As Boolean
        Dim o As New ADODB_Processing.Recordset
        Dim by As Byte
        Dim bol As Boolean
        Dim intSou, lngInd As Integer
        Dim shtRow, shtTab, vsi0, intInd As Short
        Dim ts As System.Windows.Forms.ListViewItem
        ' rs is declared with two slots, but only rs(0) is opened and closed here, one query at a
        ' time.
        Dim rs(1) As ADODB.Recordset
        Dim SplitContainer1 As SplitContainer
        Dim ListView1 As ListView
        Dim strFrm As String = ""
        Dim strTmp, strCap, strFil As String
        Dim strWHERE As String

        'E900F
        Dim E900F As E900F

        PBar(-1, 4, "カード 入力編集 読込中")
        PBar(4, 0, "")

        'プロジェクトデータテンプレート画面
        E200F.Show(N100F)
        ' E200F is already shown when these assignments run, so the rest of the setup happens on a
        ' visible form.
        E200F.Icon = My.Resources.ico1001
        'frm,intToolとlngUIDとintTypをここでセット
        Font_Size(E200F)
        PBar(4, 0, "")

        ' These copies must come before the queries below, which read intTool, lngUID and lngMID
        ' from E200F rather than from frm. E200Get and E200Set also read these fields from the
        ' form they receive.
        E200F.frm = frm
        E200F.intTool = frm.intTool
        E200F.intMode = intMode
        E200F.lngUID = frm.lngUID
        E200F.intTyp = intTyp
        PBar(4, 0, "")
        strCap = ""

        ' Both arrays are cut back to a single slot before any build pass adds to them.
        E200F.TabPageArray_ReDim(0)
        E200F.ControlArray_ReDim(0)
        'メニューによる読込なので、全部の画面を読み込む
        vsi0 = frm.VSIT(0).SelectedIndex
        SplitContainer1 = DirectCast(frm.TabControl1.TabPages(vsi0).Controls("SplitContainer" & vsi0.ToString), SplitContainer)
        ListView1 = DirectCast(SplitContainer1.Panel2.Controls("ListView" & vsi0.ToString), ListView)
        ' intMode selects how template data is prepared. Any value other than 0 to 3 skips
        ' preparation, leaves bol False and ends with the form closed.
        Select Case intMode
            Case 0, 1 'メニューによってタブシート新規作成
                ' First pass: for each selected item, the t_0010 row with tin000 = intTool + 10
                ' must exist and pass Check_Temp, and E000DelDat(E200F, 10, 20) must succeed
                ' before anything is loaded.
                ReDim LoadArray(0)
                '**************
                For Each ts In ListView1.Items
                    If ts.Selected Then
                        bol = False
                        'lngMIDをセットする
                        E200F.lngMID = CInt(Mid(ts.Name, 2))
                        '-----旧NEW
                        'blnNew=Falseの場合はタブシートを復元する
                        strWHERE = SQL_SELECT_FROM("t_0010") & _
                            " WHERE tin000 = " & (E200F.intTool + 10) & _
                            " AND int000 = " & E200F.lngUID & _
                            " AND int001 = " & E200F.lngMID
                        ' Example query: intTool 3, lngUID 7 and lngMID 125 give "WHERE tin000 =
                        ' 13 AND int000 = 7 AND int001 = 125". If Open fails, its message is shown
                        ' and the loop stops with bol False.
                        If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strWHERE, 0, 1) Then
                            With rs(0)
                                Try
                                    '**********************************
                                    If Not .BOF And Not .EOF Then '
                                        by = .Fields("tin010").Value
                                        intSou = .Fields("int010").Value
                                        lngInd = .Fields("int011").Value
                                        ' tin010, int010 and int011 of the row are the inputs to
                                        ' Check_Temp. A False result is reported as missing
                                        ' permission for this template.
                                        If Check_Temp(by, intSou, lngInd) Then '本人データがある？
                                            If E000DelDat(E200F, 10, 20) Then '作業領域確保
                                                bol = True
                                            Else
                                                MessageBox.Show("作業領域を確保できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                Exit For
                                            End If
                                        Else
                                            MessageBox.Show("このテンプレートの使用権限がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Exit For
                                        End If
                                    Else
                                        MessageBox.Show("このテンプレートはタイトルがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit For
                                    End If
                                    '**********************************
                                Catch ex As Exception
                                    Log(1, ex.Message, EventLogEntryType.Error)
                                    MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & ex.Message, _
                                    "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For 'エラーが発生したら、ブレイク
                                Finally
                                    ' An Exit For inside the Try still runs this Finally, so the
                                    ' recordset is closed on every path out of the loop body.
                                    o.Close(rs(0))
                                End Try
                            End With
                        Else
                            Log(2, o.Exception, EventLogEntryType.Warning)
                            MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & o.Exception, _
                            "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit For '処理できなければ、抜ける
                        End If
                    End If
                Next
                ' Second pass: the first pass closed the rows, so the same rows are read again.
                ' This pass also takes vch010 as the name for E200Get, which returns its error
                ' text in strFrm for the message box.
                If bol Then
                    ReDim LoadArray(0)
                    For Each ts In ListView1.Items
                        If ts.Selected Then
                            bol = False
                            'lngMIDをセットする
                            E200F.lngMID = CInt(Mid(ts.Name, 2))
                            '-----旧NEW
                            'blnNew=Falseの場合はタブシートを復元する
                            strWHERE = SQL_SELECT_FROM("t_0010") & _
                                " WHERE tin000 = " & (E200F.intTool + 10) & _
                                " AND int000 = " & E200F.lngUID & _
                                " AND int001 = " & E200F.lngMID
                            If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strWHERE, 0, 1) Then
                                With rs(0)
                                    Try
                                        '**********************************
                                        If Not .BOF And Not .EOF Then '
                                            by = .Fields("tin010").Value
                                            intSou = .Fields("int010").Value
                                            lngInd = .Fields("int011").Value
                                            ' Assigning vch010 to a String throws if the field is
                                            ' null; the Catch logs code 7 and stops the loop.
                                            strTmp = .Fields("vch010").Value
                                            ' vsi0 still holds the owner's list index here and is
                                            ' passed as E200Get's tab index.
                                            If E200Get(E200F, vsi0, by, intSou, lngInd, strTmp, strFrm) Then
                                                bol = True
                                            Else
                                                MessageBox.Show(strFrm, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                Exit For
                                            End If
                                        Else
                                            MessageBox.Show("このテンプレートはタイトルがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Exit For
                                        End If
                                        '**********************************
                                    Catch ex As Exception
                                        Log(7, ex.Message, EventLogEntryType.Error)
                                        MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & ex.Message, _
                                        "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit For 'エラーが発生したら、ブレイク
                                    Finally
                                        o.Close(rs(0))
                                    End Try
                                End With
                            Else
                                Log(8, o.Exception, EventLogEntryType.Warning)
                                MessageBox.Show("このテンプレートを開けません。" & vbCrLf & vbCrLf & o.Exception, _
                                    "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For '処理できなければ、抜ける
                            End If
                        End If
                    Next
                End If
            ' Reload path: E900GetTmp runs for every selected item with no Exit For, so bol
            ' reflects only the last selected item.
            Case 2, 3 'フォームによる再読込
                For Each ts In ListView1.Items
                    If ts.Selected Then
                        bol = False
                        'lngMIDをセットする
                        E200F.lngMID = CInt(Mid(ts.Name, 2))
                        If E900GetTmp(E200F) Then
                            bol = True
                        End If
                    End If
                Next
        End Select
        ' Common pass: ItemArray is emptied first. For each item the pass reads the t_0010 row
        ' with tin000 = intTool + 20 and appends its vch010 name to the caption. It then creates
        ' the tab from the temp workbook with E900Tab and places controls with E200Set.
        If bol Then
            ReDim ItemArray(0)
            '**************
            For Each ts In ListView1.Items
                If ts.Selected Then
                    bol = False
                    'lngMIDをセットする
                    E200F.lngMID = CInt(Mid(ts.Name, 2))
                    '-----旧NEW
                    'blnNew=Falseの場合はタブシートを復元する
                    strWHERE = SQL_SELECT_FROM("t_0010") & _
                        " WHERE tin000 = " & (E200F.intTool + 20) & _
                        " AND int000 = " & E200F.lngUID & _
                        " AND int001 = " & E200F.lngMID
                    If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strWHERE, 0, 1) Then
                        With rs(0)
                            Try
                                '**********************************
                                If Not .BOF And Not .EOF Then
                                    ' sin010 is passed to E900Tab as its row argument.
                                    shtRow = .Fields("sin010").Value
                                    strTmp = .Fields("vch010").Value
                                    ' Names are joined with "_": items named Sales and then Cost
                                    ' give the caption Sales_Cost.
                                    If (Len(strCap) = 0) Then
                                        strCap = strTmp
                                    Else
                                        strCap = strCap & "_" & strTmp
                                    End If
                                    'タブシートのもととなるRangeが所定位置にあるか確認する
                                    vsi0 = shtTab
                                    ' The name has to match the file E200Get wrote: ValidFileName
                                    ' of the name, then int000 and int001. For example, Sales with
                                    ' 7 and 125 gives Sales-7-125.xls when ValidFileName leaves
                                    ' Sales unchanged.
                                    strFil = ValidFileName(strTmp) & "-" & .Fields("int000").Value.ToString & "-" & .Fields("int001").Value.ToString & ".xls"
                                    'E200F.Textも返してもらう
                                    If E900Tab(E200F, strFil, shtTab, shtRow) Then
                                        ' vsi0 was set to shtTab before E900Tab received shtTab.
                                        ' E200Set therefore gets the tab index as it stood when
                                        ' this item began, even if E900Tab changes shtTab. intLoad
                                        ' -1 makes E200Set create controls for every page.
                                        If E200Set(E200F, -1, vsi0, intInd) Then
                                            bol = True
                                        Else
                                            MessageBox.Show("画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Exit For
                                        End If
                                    Else
                                        MessageBox.Show("画面タブを作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit For
                                    End If
                                Else
                                    MessageBox.Show("画面を作成できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End If
                                '**********************************
                            Catch ex As Exception
                                Log(9, ex.Message, EventLogEntryType.Error)
                                MessageBox.Show("画面を作成できません。" & vbCrLf & vbCrLf & ex.ToString(), "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            Finally
                                o.Close(rs(0))
                            End Try
                        End With
                    Else
                        Log(10, o.Exception, EventLogEntryType.Warning)
                        MessageBox.Show("画面を作成できません。" & vbCrLf & vbCrLf & o.Exception, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit For
                    End If
                End If
            Next
        End If

        If bol Then
            bol = False

            ' The caption built from all items is set before E900Tmp creates and shows the
            ' template screen.
            E200F.Text = strCap
            If E900Tmp(E200F) Then 'TmpCreateAndShow
                bol = True
            Else
                MessageBox.Show("テンプレート画面を作成できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        ' E900F is created and shown through E900Sho, together with both forms, only after every
        ' earlier stage succeeded.
        If bol Then
            PBar(4, 0, "")
            PBar(1, 0, "")
            'E900F
            E900F = New E900F
            E900Sho(E900F, frm, E200F)
            ' These two settings are applied after E900Sho has returned, and only for intTyp -2.
            If E200F.intTyp = -2 Then
                E900F.blnShown = True '---------詳細設計書 2010-06-02
                E900F.ComboBox0.SelectedIndex = 1 'no save
            End If
            E200Sho = True
        Else
            PBar(4, 0, "")
            PBar(1, 0, "")
            ' Any failure closes E200F, and the function returns its default False.
            E200F.Close()
        End If

    End Function

    ''' <summary>
    ''' Prepares item data for frm's current lngMID and saves the stored workbook to a temp .xls.
    ''' The t_0011 row with tin000 = intTool + 10 chooses the E000GetSub mode: 10 when the row
    ''' exists, 0 when it does not. In the second case lng010 is also set to -1 for the caller. The
    ''' row with intTool + 20 supplies the ima010 workbook and the keys for the file name. Returns
    ''' True only after the file is written; every failure returns False with a message in
    ''' strException.
    ''' </summary>
    Public Function E200Get(ByRef frm As Object, ByRef intTab As Short, _
                            ByRef byt010 As Byte, _
                            ByRef lng010 As Integer, ByRef lng011 As Integer, _
                            ByRef strCap As String, ByRef strException As String) As Boolean
        Dim o As New ADODB_Processing.Recordset
        Dim bol As Boolean
        Dim intTool As Short
        Dim lngUID, lngMID As Integer
        Dim strFIL, strWHERE As String
        Dim rs(1) As ADODB.Recordset
        Dim sts As ADODB.Stream

        intTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID

        strWHERE = SQL_SELECT_FROM("t_0011") & _
            " WHERE tin000 = " & (intTool + 10) & _
            " AND int000 = " & lngUID & _
            " AND int001 = " & lngMID 'ファイル（オブジェクト）の貼付
        ' rs(0) stays open until the outer Finally, while rs(1) is opened and closed inside it.
        ' Every Return runs the Finally blocks, so both recordsets are closed on all paths.
        If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strWHERE, 0, 1) Then
            Try
                With rs(0)
                    If Not .BOF And Not .EOF Then
                        ' With the +10 row present, E000GetSub runs in mode 10; E000GetDat runs
                        ' with (10, 20) in both cases.
                        If E000GetSub(frm, 10, 20, intTab, byt010, lng010) Then
                            If E000GetDat(frm, 10, 20) Then
                                bol = True
                            Else
                                strException = "項目データを読み込みできません。"
                                Return False
                            End If
                        Else
                            strException = "テンプレートがありません。"
                            Return False
                        End If
                    Else
                        If E000GetSub(frm, 0, 20, intTab, byt010, lng010) Then
                            If E000GetDat(frm, 10, 20) Then
                                ' lng010 is ByRef, so -1 is written back to the caller's variable
                                ' when no +10 row existed.
                                lng010 = -1
                                bol = True
                            Else
                                strException = "項目データを読み込みできません。"
                                Return False
                            End If
                        Else
                            strException = "テンプレートがありません。"
                            Return False
                        End If
                    End If
                    ' bol is always True here, because every other branch above has already
                    ' returned.
                    If bol Then
                        strWHERE = SQL_SELECT_FROM("t_0011") & _
                            " WHERE tin000 = " & (intTool + 20) & _
                            " AND int000 = " & lngUID & _
                            " AND int001 = " & lngMID
                        If o.Open(My.Settings.ADODB_ConnectionClass, rs(1), strWHERE, 0, 1) Then
                            Try
                                With rs(1)
                                    If Not .BOF And Not .EOF Then
                                        ' The name uses ValidFileName on strCap and the row's
                                        ' int000 and int001, which is the same pattern E200Sho
                                        ' uses to find the file.
                                        strFIL = ValidFileName(strCap) & "-" & .Fields("int000").Value.ToString & "-" & .Fields("int001").Value.ToString & ".xls"
                                        ' The ima010 blob is written as binary into the
                                        ' application's temp folder (temp path, Manufacturer,
                                        ' product name). adSaveCreateOverWrite replaces any file
                                        ' left from an earlier load of the same item.
                                        sts = New ADODB.StreamClass
                                        sts.Type = ADODB.StreamTypeEnum.adTypeBinary
                                        sts.Open()
                                        sts.Write(.Fields("ima010").Value)
                                        sts.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFIL, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                        sts.Close()
                                        sts = Nothing
                                        ' Only the bare file name is stored in strFile, not the
                                        ' temp folder path.
                                        frm.strFile = strFIL
                                        Return True
                                    Else
                                        strException = "テンプレートがありません。"
                                        Return False
                                    End If
                                End With
                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                Return False
                            Finally
                                o.Close(rs(1))
                            End Try
                        Else
                            Log(2, o.Exception, EventLogEntryType.Warning)
                            strException = o.Exception & " テンプレートがありません。"
                            Return False
                        End If
                    End If
                End With
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                o.Close(rs(0))
            End Try
        Else
            Log(4, o.Exception, EventLogEntryType.Warning)
            strException = o.Exception & " ファイルが不正です。"
            Return False
        End If

    End Function

    ''' <summary>
    ''' Loads control definitions for the current lngMID from t_0012 (tin000 = intTool + 20) in
    ''' int013 order. Each row becomes a Control_Setting registered with Pro_Put under its int002
    ''' value. When intLoad is -1, rows with intKub 0 also widen their tab page's recorded extent
    ''' and are created with Load_Control; other intLoad values only register the settings. Returns
    ''' False on an open failure, an exception or the first Load_Control failure, and True for an
    ''' empty result.
    ''' </summary>
    Public Function E200Set(ByRef frm As Object, ByRef intLoad As Short, _
                        ByRef intTab As Short, ByRef intInd As Short) As Boolean
        Dim o As New ADODB_Processing.Recordset
        Dim bol As Boolean
        Dim intTool As Short
        Dim intSou, lngUID, lngMID As Integer
        Dim rs(0) As ADODB.Recordset
        Dim strWHERE As String
        Dim tpa As New TabPage_Parameter
        Dim cs As Control_Setting

        intTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID

        strWHERE = SQL_SELECT_FROM("t_0012") & _
            " WHERE tin000 = " & (intTool + 20) & _
            " AND int000 = " & lngUID & _
            " AND int001 = " & lngMID & _
            " ORDER BY int013"
        If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strWHERE, 0, 1) Then
            Try
                ' When MoveFirst fails, as with no rows, the loop is skipped and the result is
                ' still True.
                If o.MoveFirst(rs(0)) Then
                    Do Until rs(0).EOF
                        intSou = rs(0).Fields("int002").Value
                        'Control_SettingをLong化してコレクション化する
                        cs = New Control_Setting
                        ' sin020 and sin021 map to separate FontStyle values in intBol and intIta
                        ' rather than to one combined style.
                        With cs
                            .strTxt = rs(0).Fields("vch010").Value
                            .bytKub = rs(0).Fields("tin010").Value
                            .lngTbl = rs(0).Fields("int010").Value
                            .lngRec = rs(0).Fields("int011").Value
                            .lngFie = rs(0).Fields("int012").Value
                            .intPag = rs(0).Fields("sin010").Value
                            .intKub = rs(0).Fields("sin011").Value
                            If rs(0).Fields("sin020").Value = True Then
                                .intBol = FontStyle.Bold
                            Else
                                .intBol = FontStyle.Regular
                            End If
                            If rs(0).Fields("sin021").Value = True Then
                                .intIta = FontStyle.Italic
                            Else
                                .intIta = FontStyle.Regular
                            End If
                            .strNam = rs(0).Fields("vch022").Value
                            .intSiz = rs(0).Fields("sin023").Value
                            .lngLef = rs(0).Fields("int020").Value
                            .lngTop = rs(0).Fields("int021").Value
                            .lngWid = rs(0).Fields("int022").Value
                            .lngHei = rs(0).Fields("int023").Value
                        End With

                        ' Every row is registered here, before the intKub and intLoad checks, so
                        ' rows that are never placed on a page are still stored through Pro_Put.
                        Pro_Put(intTool, 20, lngUID, lngMID, intSou, cs)

                        If (cs.intKub = 0) Then '通常の場合
                            Select Case intLoad
                                Case -1 '全画面を対象とする場合
                                    ' intPag counts pages from 1 relative to intTab: intTab 2 with
                                    ' intPag 3 addresses tab index 4.
                                    frm.TabPageArray_Get(intTab + (cs.intPag - 1), tpa)
                                    'TabPageArray_Addを使えば○
                                    If tpa.lngHor < (cs.lngLef + cs.lngWid) Then
                                        tpa.lngHor = (cs.lngLef + cs.lngWid)
                                    End If
                                    If tpa.lngVer < (cs.lngTop + cs.lngHei) Then
                                        tpa.lngVer = (cs.lngTop + cs.lngHei)
                                    End If
                                    frm.TabPageArray_Set(intTab + (cs.intPag - 1), tpa)
                                    ' Returning False here inside the Try still closes the
                                    ' recordset in the Finally.
                                    If Load_Control(frm, intTab + (cs.intPag - 1), intInd, intTool, lngUID, lngMID, cs) Then
                                        'ok
                                    Else
                                        Return False
                                    End If
                                Case 0
                                Case Else 'タブシート全画面を対象とする場合
                            End Select
                        End If
                        rs(0).MoveNext()
                    Loop
                End If
                bol = True
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                o.Close(rs(0))
            End Try

        Else
            Log(2, o.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return bol

    End Function

    ''' <summary>
    ''' Copies every worksheet of cBookExcel into tBookExcel and fills cells from the database
    ''' through E200OutSub, then increments PrintTitle. Each sheet gets two passes. First each
    ''' commented cell is handled in output mode 0, which may queue cells in AfterTable. Then each
    ''' queued cell is handled again in mode 1 with its single item id. The Q000F_CyuShi setting is
    ''' checked between cells and between sheets and stops the work early. Returns False with
    ''' strException on the first failure.
    ''' </summary>
    Public Function E200Out(ByRef Q000F As Q000F, ByRef frm As Object, ByRef cBookExcel As Object, ByRef tBookExcel As Object, _
                            ByRef intMode As Short, ByRef byt010 As Byte, ByRef strException As String) As Boolean
        Dim intWorkBooksCount, intWorkBooksIdx As Short
        Dim getISheetExcel, getIRangeExcel, cell As Object
        Dim getPageB As Short
        Dim intRowB, intColB As Integer
        Dim strAvn As String

        Dim DataSet As New System.Data.DataSet
        Dim AfterTable As System.Data.DataTable = DataSet.Tables.Add("AfterTable")
        ' The key covers all three columns, so the same item id cannot be queued twice for one
        ' cell on one sheet. A duplicate raises an exception that E200OutSub turns into a False
        ' result.
        Dim PK_AfterTable(2) As DataColumn
        'AfterTable---------------------------
        With AfterTable.Columns
            .Add("lngIID", System.Type.GetType("System.Int32"))
            .Add("lngCol", System.Type.GetType("System.Int32"))
            .Add("lngRow", System.Type.GetType("System.Int32"))
        End With
        Dim intGrid1Idx, intGrid1IdxMax As Short
        Dim i As Integer
        For i = 0 To 2
            PK_AfterTable(i) = AfterTable.Columns(i)
        Next
        AfterTable.PrimaryKey = PK_AfterTable
        '-------------------------------------

        strAvn = ""
        Try
            ' Each copy is inserted before sheet intWorkBooksCount, so the new sheet sits at that
            ' index. With a one-sheet target, the first copy goes to index 1 and pushes the
            ' existing sheet to 2. The counter becomes 2, the next copy lands before that same
            ' sheet, and the copies keep their source order.
            intWorkBooksCount = tBookExcel.Worksheets.Count '一時の行数
            intGrid1Idx = cBookExcel.Worksheets.Count        'メインの行数
            If intGrid1Idx > 0 Then
                ' Source sheets are numbered from 1, so the index is raised before it is used. The
                ' loop ends after intGrid1Idx sheets or as soon as Q000F_CyuShi is set.
                Do While intWorkBooksIdx < intGrid1Idx And Not My.Settings.Q000F_CyuShi
                    intWorkBooksIdx = intWorkBooksIdx + 1
                    getISheetExcel = cBookExcel.Worksheets(intWorkBooksIdx)
                    getISheetExcel.Copy(tBookExcel.Worksheets(intWorkBooksCount))
                    getIRangeExcel = tBookExcel.Worksheets(intWorkBooksCount)
                    tBookExcel.Windows(1).DisplayGridlines = True
                    tBookExcel.Windows(1).DisplayHeadings = True
                    Page_Set(byt010, getIRangeExcel)
                    ' intGrid1IdxMax reaches E200OutSub as its output mode, so 0 here selects the
                    ' first pass. AfterTable is cleared so each sheet's second pass sees only the
                    ' cells queued from that sheet.
                    intGrid1IdxMax = 0 '各シート毎にカウントをクリア
                    AfterTable.Clear()

                    '非連結セル（セル結合）が印刷範囲の場合
                    If getIRangeExcel.Comments.Count Then
                        ' Cells come from SpecialCells(-4144) on A1, and only when the sheet has
                        ' comments. A sheet without comments queues nothing, so both passes do
                        ' nothing for it.
                        For Each cell In getIRangeExcel.Range("A1").SpecialCells(-4144)
                            If cell.MergeCells = True Then
                                ' For merged cells only the top-left cell is processed. With merge
                                ' area $B$2:$D$3, cell $B$2 matches the first four characters and
                                ' is handled, while $C$2 is skipped.
                                If Left(cell.MergeArea.Address, Len(cell.Address)) = cell.Address Then
                                    If E200OutSub(Q000F, frm, intGrid1Idx, getPageB, intGrid1IdxMax, strAvn, getIRangeExcel, cell, AfterTable, _
                                    strException) Then 'ok
                                    Else
                                        Return False
                                    End If
                                End If
                            Else
                                If E200OutSub(Q000F, frm, intGrid1Idx, getPageB, intGrid1IdxMax, strAvn, getIRangeExcel, cell, AfterTable, _
                                strException) Then 'ok
                                Else
                                    Return False
                                End If
                            End If
                            If My.Settings.Q000F_CyuShi Then Exit For
                        Next
                    End If

                    If Not My.Settings.Q000F_CyuShi Then
                        ' Mode 1 pass: strAvn carries the queued item id, and the cell is found
                        ' again from its stored row and column, because mode 0 has already
                        ' replaced or deleted the cell's comment. Mode 1 adds no rows, so the
                        ' table does not change while it is enumerated.
                        intGrid1IdxMax = 1
                        For Each foundRow As DataRowView In AfterTable.DefaultView
                            strAvn = foundRow.Row("lngIID").ToString
                            intColB = foundRow.Row("lngCol")
                            intRowB = foundRow.Row("lngRow")
                            cell = getIRangeExcel.Cells(intRowB, intColB)
                            If E200OutSub(Q000F, frm, intGrid1Idx, getPageB, intGrid1IdxMax, strAvn, getIRangeExcel, cell, AfterTable, _
                            strException) Then 'ok
                            Else
                                Return False
                            End If
                            If My.Settings.Q000F_CyuShi Then Exit For
                        Next
                    End If

                    If Not My.Settings.Q000F_CyuShi Then
                        ' getPageB counts finished sheets from 0 and reaches E200OutSub as intPou;
                        ' in PrintMode 2, PrintPage is also raised once per sheet.
                        If My.Settings.PrintMode = 2 Then My.Settings.PrintPage = My.Settings.PrintPage + 1 'シートカウントアップ
                        intWorkBooksCount = intWorkBooksCount + 1
                        getPageB = getPageB + 1
                    End If

                Loop
            End If
            ' PrintTitle is raised even when Q000F_CyuShi ended the loop early. It is not raised
            ' when an exception or a False from E200OutSub returned first.
            My.Settings.PrintTitle = My.Settings.PrintTitle + 1
        Catch e As Exception
            Log(1, e.Message, EventLogEntryType.Error)
            strException = e.Message
            Return False
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Fills one cell from the database. The item ids come from the cell comment in mode 0 or from
    ''' strAvn in mode 1, as ids separated by colons. For each id, Pro_Get and Get_Control give the
    ''' control type and the table, record and field numbers. The value is then read from t_ plus
    ''' the table number and written to the cell, and in mode 0 the cell may also be queued in
    ''' AfterTable for the mode 1 pass. intindMax is the source sheet count and intPou the
    ''' zero-based sheet number. Returns False with strException on the first error.
    ''' </summary>
    Public Function E200OutSub(ByRef Q000F As Q000F, _
    ByRef frm As Object, ByRef intindMax As Short, ByRef intPou As Short, _
    ByRef intOutMode As Short, ByRef strAvn As String, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, _
    ByRef AfterTable As System.Data.DataTable, ByRef strException As String) As Boolean
        Dim o As New ADODB_Processing.Recordset
        Dim by As Byte
        Dim shtRowMax, shtColMax, shtPag As Integer
        Dim intColA, intRowA As Integer
        Dim rs(0) As ADODB.Recordset
        Dim blnCom As Boolean
        Dim strCon, strFie, strIID, strTable, strWHERE As String
        Dim strWork As String = ""
        Dim objCellValue As Object
        Dim intErr_Number As Integer

        ReDim PropertyArray(0)
        '正しい場合OKを返す
        Try
            '掲載事項（コメント）リストの全取り出しはここで行う
            Q000F.VSE(0).Text = Q000F.VSE(0).Tag & Chr(13) & wRangeExcel.Text
            ' The comment text is the id list only in mode 0; mode 1 receives a single id through
            ' strAvn, and any other mode leaves the list empty so nothing is written.
            Select Case intOutMode '0=Print / 1=FileOut
                Case 0
                    strWork = wRangeExcel.Comment.Text '貼り付けリストの全取り出しはここで行う
                Case 1
                    strWork = strAvn
            End Select

            ' The list is consumed from the front: "12:34" gives 12 now and leaves "34", and a
            ' text without a colon is used whole. The loop ends at the first empty id, so an empty
            ' list does nothing and "12::34" stops after 12.
            If (InStr(strWork, ":") <> 0) Then '印刷する回数の指定
                strFie = Left(strWork, InStr(strWork, ":") - 1)
                strWork = Mid(strWork, InStr(strWork, ":") + 1)
            Else
                strFie = strWork
                strWork = ""
            End If
            Do While Len(strFie) > 0
                'Control_Setting-------インデックスごとのコントロールを取り出す
                Pro_Get(frm.lngMID, CInt(strFie), by, shtColMax, shtPag, shtRowMax)
                'Control_Setting-------------------------------------------------------
                strCon = Get_Control(by, shtColMax, shtPag, shtRowMax)

                ' checkbox, combo and ole_command go straight to the queuing block. Every other
                ' control type jumps to R0100, where the PropertyArray(9).lngDat flag decides
                ' queuing.
                Select Case strCon
                    Case "checkbox", "combo"
                    Case "ole_command"
                    Case Else
                        GoTo R0100
                End Select
                Select Case intOutMode
                    Case 0
                        ' Mode 0 queues the cell with its id so the mode 1 pass revisits it. For
                        ' checkbox and combo, shtColMax -1 makes the table Select below do nothing
                        ' now, so those cells are written only in mode 1. ole_command keeps its
                        ' table number and is read in both passes.
                        intColA = wRangeExcel.Column
                        intRowA = wRangeExcel.Row

                        Dim addRow As DataRow
                        addRow = AfterTable.NewRow
                        addRow("lngIID") = CLng(strFie)
                        addRow("lngCol") = intColA
                        addRow("lngRow") = intRowA
                        AfterTable.Rows.Add(addRow)

                        Select Case strCon
                            Case "checkbox", "combo"
                                shtColMax = -1 '設定していない場合-1
                        End Select
                    Case 1
                End Select
                GoTo R0200
R0100:
                ' lngDat 0 queues nothing and -1 queues the cell in mode 0. In both cases, and for
                ' any other value, the value is still written now through R0200.
                If (PropertyArray(9).lngDat = 0) Then 'データ行でない場合(Case 2)は生データを出力する
                Else
                    If (PropertyArray(9).lngDat = -1) Then
                        Select Case intOutMode
                            Case 0
                                intColA = wRangeExcel.Column
                                intRowA = wRangeExcel.Row
                                Dim addRow As DataRow
                                addRow = AfterTable.NewRow
                                addRow("lngIID") = CLng(strFie)
                                addRow("lngCol") = intColA
                                addRow("lngRow") = intRowA
                                AfterTable.Rows.Add(addRow)
                            Case 1
                        End Select
                    End If
                End If '--------------------------
R0200:

                ' shtColMax selects the table. -1 writes nothing, and 10 reads one row by tool,
                ' user and lngMID. 40 and 50 read a row addressed by tin001 plus int001 and
                ' int002, and any other number reads the row addressed by tin001 and int001.
                Select Case shtColMax
                    Case -1 'checkboxまたはcombo 二画面対応
                    Case 10 'シート名称保管庫－テーブル
                        ' Format pads the table number to four digits, so 10 gives t_0010.
                        strTable = SQL_SELECT_FROM("t_" & Support.Format(shtColMax, "0000")) & _
                            " WHERE tin000 = " & (frm.intTool + 20) & _
                            " AND int000 = " & frm.lngUID & _
                            " AND int001 = " & frm.lngMID
                        If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strTable, 0, 1) Then
                            With rs(0)
                                Try
                                    If Not .BOF And Not .EOF Then
                                        'レコードから直接値を取り出す処理
                                        strIID = Choose((shtRowMax \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & Support.Format(shtRowMax Mod 1000, "000")
                                        If Not IsDBNull(.Fields(strIID).Value) Then
                                            objCellValue = Value_Set(by, shtColMax, shtPag, shtRowMax, .Fields(strIID).Value)
                                            ' Three field numbers are handled according to
                                            ' PrintOut, PrintMode, the sheet number intPou and the
                                            ' sheet count intindMax. Any other field is written as
                                            ' returned by Value_Set.
                                            Select Case shtRowMax
                                                Case Is = 3020
                                                    If My.Settings.PrintOut = 0 Then
                                                        Select Case My.Settings.PrintMode
                                                            Case 0, 1
                                                                wRangeExcel.Value = objCellValue
                                                            Case 2
                                                                ' PrintMode 2 adds the zero-based sheet number: a
                                                                ' value of 5 on the third copied sheet (intPou 2)
                                                                ' prints 7.
                                                                wRangeExcel.Value = objCellValue + intPou
                                                        End Select
                                                    Else
                                                        wRangeExcel.Value = ""
                                                    End If
                                                    ' Each of these fields raises PrintComment_Count and
                                                    ' calls E900Com. blnCom then makes the end of this
                                                    ' function write that count into the cell comment in
                                                    ' mode 0.
                                                    If My.Settings.PrintComment Then
                                                        blnCom = True
                                                        My.Settings.PrintComment_Count = My.Settings.PrintComment_Count + 1
                                                        Call E900Com(frm, 3020, wSheetExcel, wRangeExcel, strFie)
                                                    End If
                                                Case Is = 3021
                                                    If My.Settings.PrintOut = 0 Then
                                                        Select Case My.Settings.PrintMode
                                                            Case 0
                                                                wRangeExcel.Value = objCellValue + intPou
                                                            Case 1
                                                                ' PrintMode 1 blanks the value only on the first
                                                                ' sheet of a single-sheet source. intPou 0 with
                                                                ' intindMax 1 gives an empty cell, while intPou 0
                                                                ' with intindMax 3 prints the value plus 0.
                                                                If intPou > 0 Then
                                                                    wRangeExcel.Value = objCellValue + intPou
                                                                Else
                                                                    If intindMax > 1 Then
                                                                        wRangeExcel.Value = objCellValue + intPou
                                                                    Else
                                                                        wRangeExcel.Value = ""
                                                                    End If
                                                                End If
                                                            Case 2
                                                                wRangeExcel.Value = ""
                                                        End Select
                                                    Else
                                                        wRangeExcel.Value = ""
                                                    End If
                                                    If My.Settings.PrintComment Then
                                                        blnCom = True
                                                        My.Settings.PrintComment_Count = My.Settings.PrintComment_Count + 1
                                                        Call E900Com(frm, 3021, wSheetExcel, wRangeExcel, strFie)
                                                    End If
                                                ' 6021 follows the same rules as 3021 but writes the
                                                ' value without adding intPou.
                                                Case Is = 6021
                                                    If My.Settings.PrintOut = 0 Then
                                                        Select Case My.Settings.PrintMode
                                                            Case 0
                                                                wRangeExcel.Value = objCellValue
                                                            Case 1
                                                                If intPou > 0 Then
                                                                    wRangeExcel.Value = objCellValue
                                                                Else
                                                                    If intindMax > 1 Then
                                                                        wRangeExcel.Value = objCellValue
                                                                    Else
                                                                        wRangeExcel.Value = ""
                                                                    End If
                                                                End If
                                                            Case 2
                                                                wRangeExcel.Value = ""
                                                        End Select
                                                    Else
                                                        wRangeExcel.Value = ""
                                                    End If
                                                    If My.Settings.PrintComment Then
                                                        blnCom = True
                                                        My.Settings.PrintComment_Count = My.Settings.PrintComment_Count + 1
                                                        Call E900Com(frm, 6021, wSheetExcel, wRangeExcel, strFie)
                                                    End If
                                                Case Else
                                                    wRangeExcel.Value = objCellValue
                                            End Select
                                        Else
                                            ' A null field clears the cell instead of leaving its
                                            ' template text.
                                            wRangeExcel.Value = ""
                                        End If
                                    End If
                                Catch ex As Exception
                                    Log(1, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    o.Close(rs(0))
                                End Try
                            End With
                        Else
                            Log(2, o.Exception, EventLogEntryType.Warning)
                            strException = o.Exception
                            Return False
                        End If
                    Case 40, 50 'シート名称保管庫－クロステーブル
                        ' The thousands digit of shtRowMax is the type index. Index 5 (ima) reads
                        ' from the table (shtColMax \ 10) * 10 + 5, so 40 gives t_0045 and 50
                        ' gives t_0055.
                        intErr_Number = shtRowMax \ 1000
                        Select Case intErr_Number
                            Case 5 '50000000
                                strTable = SQL_SELECT_FROM("t_" & Support.Format((shtColMax \ 10) * 10 + 5, "0000"))
                            Case Else
                                strTable = SQL_SELECT_FROM("t_" & Support.Format(shtColMax, "0000"))
                        End Select
                        ' shtPag is split into thousands and remainder: 12034 gives int001 = 12000
                        ' and int002 = 34.
                        strWHERE = strTable & _
                            " WHERE tin000 = " & (frm.intTool + 20) & _
                            " AND int000 = " & frm.lngUID & _
                            " AND tin001 = " & by & _
                            " AND int001 = " & ((shtPag \ 1000) * 1000) & _
                            " AND int002 = " & (shtPag Mod 1000)
                        If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strWHERE, 0, 1) Then
                            With rs(0)
                                Try
                                    If Not .BOF And Not .EOF Then
                                        'レコードから直接値を取り出す処理
                                        strIID = Choose((shtRowMax \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & Support.Format(shtRowMax Mod 1000, "000")
                                        ' Type index 0 goes to Out_tin and index 5 to Out_ima, the
                                        ' latter only in mode 1. Any other type writes the
                                        ' converted value, and Out_null is called in mode 1 when
                                        ' that value is empty.
                                        Select Case (shtRowMax \ 1000)
                                            Case Is = 0
                                                intColA = wRangeExcel.Column
                                                intRowA = wRangeExcel.Row
                                                If Out_tin(frm, .Fields(strIID).Value, by, shtColMax, shtPag, shtRowMax, wSheetExcel, wRangeExcel, intColA, intRowA, strException) Then
                                                Else
                                                    Return False
                                                End If
                                            Case Is = 5 '-----------------------------
                                                intColA = wRangeExcel.Column
                                                intRowA = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 0
                                                    Case 1
                                                        If Out_ima(frm, .Fields(strIID).Value, by, shtColMax, shtPag, shtRowMax, wSheetExcel, wRangeExcel, intColA, intRowA, strException) Then
                                                        Else
                                                            Return False
                                                        End If
                                                End Select
                                            Case Else
                                                If Not IsDBNull(.Fields(strIID).Value) Then
                                                    objCellValue = Value_Set(by, shtColMax, shtPag, shtRowMax, .Fields(strIID).Value)
                                                Else
                                                    objCellValue = ""
                                                End If
                                                wRangeExcel.Value = objCellValue
                                                ' An empty result, including a null field turned
                                                ' into "", reaches Out_null only in mode 1.
                                                If Len(objCellValue) = 0 Then
                                                    intColA = wRangeExcel.Column
                                                    intRowA = wRangeExcel.Row
                                                    Select Case intOutMode
                                                        Case 0
                                                        Case 1
                                                            If Out_null(wSheetExcel, wRangeExcel, intColA, intRowA, strException) Then
                                                            Else
                                                                Return False
                                                            End If
                                                    End Select
                                                End If
                                        End Select
                                    End If
                                Catch ex As Exception
                                    Log(3, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    o.Close(rs(0))
                                End Try
                            End With
                        Else
                            Log(4, o.Exception, EventLogEntryType.Warning)
                            strException = o.Exception
                            Return False
                        End If
                    ' Any other table number reads the row addressed by tin001 = by and int001 =
                    ' shtPag. Here the control type, not the field type, selects Out_tin, Out_ima
                    ' or a plain value.
                    Case Else 'normal 'ここへ入ってきた場合はラベルである
                        strTable = SQL_SELECT_FROM("t_" & Support.Format(shtColMax, "0000")) & _
                            " WHERE tin000 = " & (frm.intTool + 20) & _
                            " AND int000 = " & frm.lngUID & _
                            " AND tin001 = " & by & _
                            " AND int001 = " & shtPag
                        If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strTable, 0, 1) Then
                            With rs(0)
                                Try
                                    If Not .BOF And Not .EOF Then
                                        'レコードから直接値を取り出す処理
                                        strIID = Choose((shtRowMax \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & Support.Format(shtRowMax Mod 1000, "000")
                                        Select Case strCon
                                            Case "checkbox", "combo"
                                                intColA = wRangeExcel.Column
                                                intRowA = wRangeExcel.Row
                                                ' In mode 0, checkbox and combo never reach this
                                                ' branch because their shtColMax was set to -1, so
                                                ' Out_tin runs for them only in the mode 1 pass.
                                                If Out_tin(frm, .Fields(strIID).Value, by, shtColMax, shtPag, shtRowMax, wSheetExcel, wRangeExcel, intColA, intRowA, strException) Then
                                                Else
                                                    Return False
                                                End If
                                            Case "ole_command"
                                                intColA = wRangeExcel.Column
                                                intRowA = wRangeExcel.Row
                                                Select Case intOutMode
                                                    Case 0
                                                    Case 1
                                                        If Out_ima(frm, .Fields(strIID).Value, by, shtColMax, shtPag, shtRowMax, wSheetExcel, wRangeExcel, intColA, intRowA, strException) Then
                                                        Else
                                                            Return False
                                                        End If
                                                End Select
                                            Case Else
                                                If Not IsDBNull(.Fields(strIID).Value) Then
                                                    objCellValue = Value_Set(by, shtColMax, shtPag, shtRowMax, .Fields(strIID).Value)
                                                Else
                                                    objCellValue = ""
                                                End If
                                                wRangeExcel.Value = objCellValue
                                                If Len(objCellValue) = 0 Then
                                                    intColA = wRangeExcel.Column
                                                    intRowA = wRangeExcel.Row
                                                    Select Case intOutMode
                                                        Case 0
                                                        Case 1
                                                            If Out_null(wSheetExcel, wRangeExcel, intColA, intRowA, strException) Then
                                                            Else
                                                                Return False
                                                            End If
                                                    End Select
                                                End If
                                        End Select
                                    End If
                                Catch ex As Exception
                                    Log(5, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    o.Close(rs(0))
                                End Try
                            End With
                        Else
                            Log(6, o.Exception, EventLogEntryType.Warning)
                            strException = o.Exception
                            Return False
                        End If
                End Select
                ' The next id is taken from the remaining list before the loop test.
                If (InStr(strWork, ":") <> 0) Then '印刷する回数の指定
                    strFie = Left(strWork, InStr(strWork, ":") - 1)
                    strWork = Mid(strWork, InStr(strWork, ":") + 1)
                Else
                    strFie = strWork
                    strWork = ""
                End If
            Loop
            ' In mode 0 the cell comment is replaced by the current PrintComment_Count when any
            ' field asked for it, and deleted otherwise. After the first pass the ids are
            ' therefore gone from the sheet, and mode 1 relies on strAvn.
            If intOutMode = 0 Then
                If blnCom Then
                    wRangeExcel.Comment.Text(My.Settings.PrintComment_Count.ToString)
                Else
                    wRangeExcel.Comment.Delete()
                End If
            End If
        Catch e As Exception
            Log(7, e.Message, EventLogEntryType.Error)
            strException = e.Message
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Handles menu commands for E200F. With mn0 = 1 the commands act only while the first tab of
    ''' TabControl1 is selected. 70 attaches a file through OLE_File, and 72 and 73 use OLE_File_FJ;
    ''' after a successful attach both hide the ole label and start OLE_Edit. 71 starts OLE_Edit
    ''' directly. mn0 = 3 hands every argument to menu_Events, and other values do nothing.
    ''' </summary>
    Public Sub E200Mnu(ByRef frm As E200F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)

        Select Case mn0
            Case 1
                Dim vsi As Short = frm.TabControl1.SelectedIndex
                Select Case mn1
                    Case 70 'OLE閲
                        Select Case vsi
                            Case 0
                                Dim strFil As String
                                ' Temp file names follow the control index: intInd 4 gives
                                ' temp4.xls, the same pattern E200UpdSub uses when it writes
                                ' ole_command data.
                                strFil = "temp" & CStr(frm.intInd) & ".xls"
                                ' The label is looked up on the selected page of TabControl2 as
                                ' ole_label plus the index. If no such control exists the lookup
                                ' yields Nothing and reading Visible throws.
                                Dim oleLabel As Label = DirectCast(frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls("ole_label" & CStr(frm.intInd)), Label)
                                ' The label's current visibility is passed in, and the label is
                                ' hidden only when OLE_File reports success.
                                If OLE_File(frm, strFil, oleLabel.Visible) Then
                                    'OLEオブジェクトを追加したのち表示状態なら非表示する
                                    oleLabel.Visible = False
                                    'OLE編集
                                    If OLE_Edit(frm, frm.intInd) Then 'OLE起動)
                                    End If
                                Else
                                    'OLEオブジェクトを追加できませんでした。
                                End If
                                oleLabel = Nothing
                        End Select
                    Case 71 'OLE編集
                        Select Case vsi
                            Case 0
                                If OLE_Edit(frm, frm.intInd) Then 'OLE起動)
                                End If
                        End Select
                    Case 72, 73 'ファイル管理
                        Select Case vsi
                            Case 0
                                Dim strFil As String
                                strFil = "temp" & CStr(frm.intInd) & ".xls"
                                Dim oleLabel As Label = DirectCast(frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls("ole_label" & CStr(frm.intInd)), Label)
                                ' mn1 = 73 passes True and 72 passes False as the second argument.
                                If OLE_File_FJ(frm, (mn1 = 73), strFil, oleLabel.Visible) Then
                                    'OLEオブジェクトを追加したのち表示状態なら非表示する
                                    oleLabel.Visible = False
                                    'OLE編集
                                    If OLE_Edit(frm, frm.intInd) Then ' ファイルマネージャー
                                    End If
                                Else
                                    'OLEオブジェクトを追加できませんでした。
                                End If
                                oleLabel = Nothing
                        End Select
                End Select
            Case 3
                menu_Events(mn0, mn1, mn2, mn3, mn4)
        End Select

    End Sub

    ''' <summary>
    ''' For each entry in frm's ControlArray, copies one field from the source record (tin000 =
    ''' intTool, int000 = lngCID) into the working record (tin000 = intTool + 20, int000 =
    ''' frm.lngUID). It then shows the value in the control through E200UpdSub. A missing working
    ''' row is created as a full copy of the source row with the two keys replaced, and a missing
    ''' source row skips the control. The result starts True and becomes False at the first open,
    ''' update or insert failure, which also ends the loop; E200UpdSub's own result is not checked.
    ''' </summary>
    Public Function E200Upd(ByRef frm As Object, ByRef lngCID As Integer) As Boolean '更新情報を展開する
        Dim str As String
        Dim o As New ADODB_Processing.Recordset
        Dim byt As Byte
        Dim CP As Control_Parameter
        Dim intTool, intCon As Short
        Dim lngCur, lngMID, lngTbl, lngRec, lngFie As Integer
        Dim rs(1) As ADODB.Recordset
        Dim strFie, strPro, strWHERE As String
        Dim vntTxt As Object
        CP = New Control_Parameter

        intTool = frm.intTool
        lngCur = frm.lngUID
        E200Upd = True

        ' An empty ControlArray runs no iterations and returns True.
        For intCon = 0 To frm.ControlArray_Count - 1
            frm.ControlArray_Get(intCon, CP)
            '-----------------------------------------------------------------------
            lngMID = CP.lngMID
            byt = CP.bytKub
            lngTbl = CP.lngTbl
            lngRec = CP.lngRec
            lngFie = CP.lngFie
            str = CP.strCon
            strPro = CP.strPro
            '-----------------------------------------------------------------------
            strFie = Choose((lngFie \ 1000) + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & Support.Format(lngFie Mod 1000, "000")
            ' Tables 0, 60, 100 to 105 and 200 to 205 are left unchanged. Table 10 is keyed by
            ' int001 = lngMID, the 40/45/50/55 tables by tin001, int001 and int002, and all others
            ' by tin001 and int001 = lngRec.
            Select Case lngTbl
                Case 0
                Case 10
                    strWHERE = SQL_SELECT_FROM("t_" & Support.Format(lngTbl, "0000")) & _
                        " WHERE tin000 = " & intTool & _
                        " AND int000 = " & lngCID & _
                        " AND int001 = " & lngMID
                    If o.Open(My.Settings.ADODB_ConnectionClass, rs(1), strWHERE, 0, 1) Then
                        Try
                            If Not rs(1).BOF And Not rs(1).EOF Then
                                ' The working row is opened only when the source row exists, so a
                                ' control without source data keeps its current value.
                                strWHERE = SQL_SELECT_FROM("t_" & Support.Format(lngTbl, "0000")) & _
                                    " WHERE tin000 = " & (intTool + 20) & _
                                    " AND int000 = " & lngCur & _
                                    " AND int001 = " & lngMID
                                ' The working row is opened with 2 and 3 instead of the 0 and 1
                                ' used for reads, because it is changed through Update or AddNew.
                                If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strWHERE, 2, 3) Then
                                    Try
                                        If Not rs(0).BOF And Not rs(0).EOF Then
                                            ' vntTxt is taken from the source before the copy so
                                            ' the same value goes to E200UpdSub.
                                            vntTxt = rs(1).Fields(strFie).Value
                                            rs(0).Fields(strFie).Value = rs(1).Fields(strFie).Value
                                            If o.Update(rs(0)) Then
                                                If E200UpdSub(frm, intCon, CP, vntTxt) Then
                                                End If
                                            Else
                                                Log(1, o.Exception, EventLogEntryType.Warning)
                                                ' CancelUpdate discards the pending change before
                                                ' the loop ends, and the Finally blocks then close
                                                ' both recordsets.
                                                o.CancelUpdate(rs(0))
                                                E200Upd = False
                                                Exit For
                                            End If
                                        ElseIf o.AddNew(rs(0)) Then
                                            vntTxt = rs(1).Fields(strFie).Value
                                            For Each fld As Object In rs(0).Fields
                                                rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                            Next
                                            rs(0).Fields("tin000").Value = intTool + 20
                                            rs(0).Fields("int000").Value = lngCur
                                            If o.Update(rs(0)) Then
                                                If E200UpdSub(frm, intCon, CP, vntTxt) Then
                                                End If
                                            Else
                                                Log(2, o.Exception, EventLogEntryType.Warning)
                                                o.CancelUpdate(rs(0))
                                                E200Upd = False
                                                Exit For
                                            End If
                                        Else
                                            Log(3, o.Exception, EventLogEntryType.Warning)
                                            E200Upd = False
                                            Exit For
                                        End If
                                    Catch ex As Exception
                                        Log(4, ex.Message, EventLogEntryType.Error)
                                        E200Upd = False
                                        Exit For
                                    Finally
                                        o.Close(rs(0))
                                    End Try
                                Else
                                    Log(5, o.Exception, EventLogEntryType.Warning)
                                    E200Upd = False
                                    Exit For
                                End If
                            End If
                        Catch ex As Exception
                            Log(6, ex.Message, EventLogEntryType.Error)
                            E200Upd = False
                            Exit For
                        Finally
                            o.Close(rs(1))
                        End Try
                    Else
                        Log(7, o.Exception, EventLogEntryType.Warning)
                        E200Upd = False
                        Exit For
                    End If
                Case 40, 45, 50, 55
                    ' Only records with a nonzero remainder are copied: lngRec 12000 is skipped,
                    ' while 12034 reads int001 = 12000 and int002 = 34.
                    If lngRec Mod 1000 > 0 Then
                        strWHERE = SQL_SELECT_FROM("t_" & Support.Format(lngTbl, "0000")) & _
                            " WHERE tin000 = " & intTool & _
                            " AND int000 = " & lngCID & _
                            " AND tin001 = " & byt & _
                            " AND int001 = " & ((lngRec \ 1000) * 1000) & _
                            " AND int002 = " & (lngRec Mod 1000)
                        If o.Open(My.Settings.ADODB_ConnectionClass, rs(1), strWHERE, 0, 1) Then
                            Try
                                If Not rs(1).BOF And Not rs(1).EOF Then
                                    strWHERE = SQL_SELECT_FROM("t_" & Support.Format(lngTbl, "0000")) & _
                                        " WHERE tin000 = " & (intTool + 20) & _
                                        " AND int000 = " & lngCur & _
                                        " AND tin001 = " & byt & _
                                        " AND int001 = " & ((lngRec \ 1000) * 1000) & _
                                        " AND int002 = " & (lngRec Mod 1000)
                                    If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strWHERE, 2, 3) Then
                                        Try
                                            If Not rs(0).BOF And Not rs(0).EOF Then
                                                vntTxt = rs(1).Fields(strFie).Value
                                                rs(0).Fields(strFie).Value = rs(1).Fields(strFie).Value
                                                If o.Update(rs(0)) Then
                                                    If E200UpdSub(frm, intCon, CP, vntTxt) Then
                                                    End If
                                                Else
                                                    Log(8, o.Exception, EventLogEntryType.Warning)
                                                    o.CancelUpdate(rs(0))
                                                    E200Upd = False
                                                    Exit For
                                                End If
                                            ElseIf o.AddNew(rs(0)) Then
                                                vntTxt = rs(1).Fields(strFie).Value
                                                For Each fld As Object In rs(0).Fields
                                                    rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                                Next
                                                rs(0).Fields("tin000").Value = intTool + 20
                                                rs(0).Fields("int000").Value = lngCur
                                                If o.Update(rs(0)) Then
                                                    If E200UpdSub(frm, intCon, CP, vntTxt) Then
                                                    End If
                                                Else
                                                    Log(9, o.Exception, EventLogEntryType.Warning)
                                                    o.CancelUpdate(rs(0))
                                                    E200Upd = False
                                                    Exit For
                                                End If
                                            Else
                                                Log(10, o.Exception, EventLogEntryType.Warning)
                                                E200Upd = False
                                                Exit For
                                            End If
                                        Catch ex As Exception
                                            Log(11, ex.Message, EventLogEntryType.Error)
                                            E200Upd = False
                                            Exit For
                                        Finally
                                            o.Close(rs(0))
                                        End Try
                                    Else
                                        Log(12, o.Exception, EventLogEntryType.Warning)
                                        E200Upd = False
                                        Exit For
                                    End If
                                End If
                            Catch ex As Exception
                                Log(13, ex.Message, EventLogEntryType.Error)
                                E200Upd = False
                                Exit For
                            Finally
                                o.Close(rs(1))
                            End Try
                        Else
                            Log(14, o.Exception, EventLogEntryType.Warning)
                            E200Upd = False
                            Exit For
                        End If
                    End If
                Case 60
                Case 100 To 105
                Case 200 To 205
                Case Else
                    ' Any other table number is keyed by tin001 = byt and int001 = lngRec, with
                    ' the same update-or-insert steps as table 10.
                    strWHERE = SQL_SELECT_FROM("t_" & Support.Format(lngTbl, "0000")) & _
                        " WHERE tin000 = " & intTool & _
                        " AND int000 = " & lngCID & _
                        " AND tin001 = " & byt & _
                        " AND int001 = " & lngRec
                    If o.Open(My.Settings.ADODB_ConnectionClass, rs(1), strWHERE, 0, 1) Then
                        Try
                            If Not rs(1).BOF And Not rs(1).EOF Then
                                strWHERE = SQL_SELECT_FROM("t_" & Support.Format(lngTbl, "0000")) & _
                                    " WHERE tin000 = " & (intTool + 20) & _
                                    " AND int000 = " & lngCur & _
                                    " AND tin001 = " & byt & _
                                    " AND int001 = " & lngRec
                                If o.Open(My.Settings.ADODB_ConnectionClass, rs(0), strWHERE, 2, 3) Then
                                    Try
                                        If Not rs(0).BOF And Not rs(0).EOF Then
                                            vntTxt = rs(1).Fields(strFie).Value
                                            rs(0).Fields(strFie).Value = rs(1).Fields(strFie).Value
                                            If o.Update(rs(0)) Then
                                                If E200UpdSub(frm, intCon, CP, vntTxt) Then
                                                End If
                                            Else
                                                Log(15, o.Exception, EventLogEntryType.Warning)
                                                o.CancelUpdate(rs(0))
                                                E200Upd = False
                                                Exit For
                                            End If
                                        ElseIf o.AddNew(rs(0)) Then
                                            vntTxt = rs(1).Fields(strFie).Value
                                            For Each fld As Object In rs(0).Fields
                                                rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                            Next
                                            rs(0).Fields("tin000").Value = intTool + 20
                                            rs(0).Fields("int000").Value = lngCur
                                            If o.Update(rs(0)) Then
                                                If E200UpdSub(frm, intCon, CP, vntTxt) Then
                                                End If
                                            Else
                                                Log(16, o.Exception, EventLogEntryType.Warning)
                                                o.CancelUpdate(rs(0))
                                                E200Upd = False
                                                Exit For
                                            End If
                                        Else
                                            Log(17, o.Exception, EventLogEntryType.Warning)
                                            E200Upd = False
                                            Exit For
                                        End If
                                    Catch ex As Exception
                                        Log(18, ex.Message, EventLogEntryType.Error)
                                        E200Upd = False
                                        Exit For
                                    Finally
                                        o.Close(rs(0))
                                    End Try
                                Else
                                    Log(19, o.Exception, EventLogEntryType.Warning)
                                    E200Upd = False
                                    Exit For
                                End If
                            End If
                        Catch ex As Exception
                            Log(20, ex.Message, EventLogEntryType.Error)
                            E200Upd = False
                            Exit For
                        Finally
                            o.Close(rs(1))
                        End Try
                    Else
                        Log(21, o.Exception, EventLogEntryType.Warning)
                        E200Upd = False
                        Exit For
                    End If
            End Select
        Next

    End Function

    ''' <summary>
    ''' Writes vntTxt into the control for entry intCon on page CP.intTab of TabControl2, found by
    ''' type name plus index (imtext with index 5 gives imtext5). A DBNull value changes nothing and
    ''' returns True, and checkbox and unlisted types are also left unchanged. Returns False and
    ''' logs when any lookup, cast or assignment throws.
    ''' </summary>
    Public Function E200UpdSub(ByRef frm As Object, _
    ByRef intCon As Short, ByRef CP As Control_Parameter, ByRef vntTxt As Object) As Boolean
        Dim cs As ADODB.Stream
        Dim ex As Exception
        Dim intTab As Short
        intTab = CP.intTab
        Try
            Dim strCon As String
            Dim imDate1 As DateTimePicker
            Dim cboCBO1 As ComboBox
            Dim txtOe1 As MaskedTextBox 'immask
            Dim txtOe2 As TextBox 'imtext
            Dim imTime1 As DateTimePicker
            Dim fraNum1 As NumericUpDown 'imnumber
            Dim chkBox1 As CheckBox 'imnumber
            Dim txtMulti As TextBox
            If Not IsDBNull(vntTxt) Then
                ' blnShown is False while the value is assigned and set True again afterwards;
                ' when an exception jumps to the Catch it stays False.
                frm.blnShown = False
                strCon = CP.strCon
                Select Case strCon
                    Case "checkbox"
                    Case "combo_edit" '一段目のみの対応 – 二段直結ローカルシートのName1に一致したスクリプトを二段目に設定する
                        cboCBO1 = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        cboCBO1.Text = vntTxt
                        cboCBO1 = Nothing
                    Case "datacombo"
                        cboCBO1 = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        cboCBO1.Text = vntTxt
                        cboCBO1 = Nothing
                    ' Date controls are set and marked Checked, then looked up again by name and
                    ' passed to Wareki.
                    Case "imdate"
                        imDate1 = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        imDate1.Value = vntTxt
                        imDate1.Checked = True
                        imDate1 = Nothing
                        Wareki(frm, frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon)))
                    ' The same value is written to both the imdate and the imtime control with
                    ' this index; Wareki runs on the date control only.
                    Case "imdate_imtime"
                        imDate1 = frm.TabControl2.TabPages(intTab).Controls("imdate" & CStr(intCon))
                        imDate1.Value = vntTxt
                        imDate1.Checked = True
                        imDate1 = Nothing
                        Wareki(frm, frm.TabControl2.TabPages(intTab).Controls("imdate" & CStr(intCon)))
                        imTime1 = frm.TabControl2.TabPages(intTab).Controls("imtime" & CStr(intCon))
                        imTime1.Value = vntTxt
                        imTime1.Checked = True
                        imTime1 = Nothing
                    Case "immask"
                        txtOe1 = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        txtOe1.Text = vntTxt
                        txtOe1 = Nothing
                    ' Setting NumericUpDown.Value outside its Minimum to Maximum range throws
                    ' ArgumentOutOfRangeException, which is caught and returns False. On success
                    ' the number control is enabled and the checkbox with the same index is
                    ' ticked.
                    Case "imnumber"
                        fraNum1 = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        fraNum1.Value = vntTxt
                        fraNum1.Enabled = True
                        fraNum1 = Nothing
                        chkBox1 = frm.TabControl2.TabPages(intTab).Controls("checkbox" & CStr(intCon))
                        chkBox1.Checked = True
                        chkBox1 = Nothing

                    Case "imtext"
                        txtOe2 = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        txtOe2.Text = vntTxt
                        txtOe2 = Nothing
                    Case "imtext_command"
                        txtOe2 = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        txtOe2.Text = vntTxt
                        txtOe2 = Nothing
                    Case "imtext_multi"
                        txtMulti = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        txtMulti.Text = vntTxt
                        txtMulti = Nothing
                    Case "imtext_multi_command"
                        txtMulti = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        txtMulti.Text = vntTxt
                        txtMulti = Nothing
                    Case "imtime"
                        imTime1 = frm.TabControl2.TabPages(intTab).Controls(CP.strCon & CStr(intCon))
                        imTime1.Value = vntTxt
                        imTime1.Checked = True
                        imTime1 = Nothing
                    ' ole_command: the blob is saved as tempN.xls in the temp folder and passed to
                    ' ExcelToShape as "tempN". On success tempN.jpg is loaded into the picture box
                    ' inside the ole_panel with the same index. In both outcomes the ole label is
                    ' hidden.
                    Case "ole_command"
                        cs = New ADODB.Stream
                        cs.Type = ADODB.StreamTypeEnum.adTypeBinary
                        cs.Open()
                        cs.Write(vntTxt)
                        cs.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & CStr(intCon) & ".xls", ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                        cs.Close()
                        cs = Nothing
                        If ExcelToShape("temp" & CStr(intCon)) Then
                            Dim ole_Panel As Panel = frm.TabControl2.TabPages(intTab).Controls("ole_panel" & CStr(intCon))
                            Dim ole_Picbox As PictureBox = DirectCast(ole_Panel.Controls(CP.strCon & CStr(intCon)), PictureBox)
                            ole_Picbox.Load(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & CStr(intCon) & ".jpg")
                            ole_Picbox = Nothing
                            ole_Panel = Nothing
                            Dim ole_Label As Label = frm.TabControl2.TabPages(intTab).Controls("ole_label" & CStr(intCon))
                            If ole_Label.Visible Then
                                ole_Label.Visible = False
                            End If
                            ole_Label = Nothing
                        Else
                            Dim ole_Panel As Panel = frm.TabControl2.TabPages(intTab).Controls("ole_panel" & CStr(intCon))
                            Dim ole_Picbox As PictureBox = DirectCast(ole_Panel.Controls(CP.strCon & CStr(intCon)), PictureBox)
                            If ole_Picbox.Image IsNot Nothing Then
                                ' The old image is disposed before the reference is cleared, so
                                ' its resources are released when no new picture could be made.
                                ole_Picbox.Image.Dispose()
                                ole_Picbox.Image = Nothing
                            End If
                            ole_Picbox = Nothing
                            ole_Panel = Nothing
                            Dim ole_Label As Label = frm.TabControl2.TabPages(intTab).Controls("ole_label" & CStr(intCon))
                            If ole_Label.Visible Then
                                ole_Label.Visible = False
                            End If
                            ole_Label = Nothing
                        End If
                    Case Else
                End Select
                frm.blnShown = True
            Else

            End If
        Catch ex
            ' A failure is only logged here, and E200Upd, the caller in this module, ignores the
            ' False result.
            Log(1, ex.Message, EventLogEntryType.Error)
            Return False
        End Try

        Return True
        '---------------------------------------------------------------------------

    End Function

End Module
