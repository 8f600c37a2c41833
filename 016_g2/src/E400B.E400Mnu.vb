' Routes a menu selection either to row edits and embedded-object commands on another open form,
' or to the help handler. With first selector 1, the tab selected in frm.TabControl1 picks the
' target: the first open E310F or E410F form whose intTab equals that index. Row commands read the
' active cell's keys through GridArray_Get and run the matching routine. They then call M000Upd
' and re-run the Mei and Ole routines for each grid of that form. Object commands 70 to 73 work on
' frm itself for tab 0 and on the matching E410F form otherwise. Except for selector 2, an edit
' that succeeds on the other form sets intChange on both forms and calls Change_End.
Partial Module E400B
    '機能：メニュー選択処理
    '引数：フォーム , 選択されたメニュー
    '戻値：なし
    '備考：
    Public Sub E400Mnu(ByRef frm As Object, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        ' Filled by GridArray_Get with the active cell's bytKub, lngTbl and lngRec, then passed
        ' unchanged to every data and redraw call in the row-command branch. The object commands
        ' never read it.
        Dim gcol As GridColumn_Parameter
        ' Set only in the object branches, by the parity of Spd_side, and read straight after that
        ' choice to test the active row.
        Dim spd As FarPoint.Win.Spread.FpSpread = Nothing
        ' Holds three meanings in turn: the tab index from TabControl1, then the side taken from
        ' Panel1.Tag, then the Tag of each grid being redrawn. Each assignment overwrites the
        ' last, so code placed after a redraw no longer sees the tab index.
        Dim Spd_side As Short
        ' Built here only for tab 0. On other tabs it passes through OLE_Ind or OLE_New before
        ' OLE_File, OLE_File_FJ and OLE_Edit_Hyo receive it.
        Dim Title As String = ""
        ' For the paste command this is 0 on an even side, or the column-4 value of FpSpread1's
        ' active row on an odd side. In the object branches it passes through OLE_Ind or OLE_New
        ' to OLE_Edit_Hyo.
        Dim Last_Cmd As Integer
        gcol = New GridColumn_Parameter
        '
        Select Case mn0
            ' Edit and object commands. The tab index read here decides which open form is acted
            ' on.
            Case 1
                'タブ毎に処理
                Spd_side = frm.TabControl1.SelectedIndex
                '処理の決定
                Select Case mn1
                    ' Five row commands share one lookup. If no open form matches both the name
                    ' and the tab, the loop ends and nothing is done.
                    Case 1, 2, 3, 8, 9
                        'フォーム起動
                        For Each frm1 As Object In My.Application.OpenForms
                            ' The AndAlso means intTab is read only on forms with one of the two
                            ' names. Under late binding, reading it on a form without that member
                            ' would throw.
                            If (frm1.Name = "E310F" Or frm1.Name = "E410F") AndAlso frm1.intTab = Spd_side Then
                                'アクティブグリッド(サイド)取得
                                Spd_side = CInt(frm1.Panel1.Tag)
                                'アクティブセル取得
                                Call frm1.Frm.GridArray_Get(Spd_side, 0, gcol)
                                Select Case mn1
                                    Case 1
                                        ' AndAlso stops at the first False. The copy therefore
                                        ' runs only after E400DelDat (for the configured Work_ID)
                                        ' and M000Upd both succeed, and E300Del runs only after
                                        ' the copy succeeds.
                                        If E400DelDat(frm1, My.Settings.Work_ID, gcol.bytKub, gcol.lngTbl, gcol.lngRec) = True AndAlso M000Upd(frm1) = True AndAlso E300Cop(frm1, Spd_side) = True Then
                                            If E300Del(frm1, Spd_side) = True Then
                                                ' Both forms are flagged as changed before
                                                ' Change_End. Change_End's result is ignored, so a
                                                ' False from it does not stop the refresh below.
                                                frm1.intChange = True
                                                frm.intChange = True
                                                If Change_End(frm, frm1.intTool, frm1.lngUID, 0) = True Then
                                                End If
                                                ' A second M000Upd after the edit. The grids are
                                                ' redrawn only if it succeeds.
                                                If M000Upd(frm1) = True Then
                                                    'アクティブグリッド(メイン)取得
                                                    Select Case frm1.Name
                                                        Case "E310F"
                                                            ' E310F redraws only FpSpread1: E300Mei with row 0
                                                            ' first, then E300Ole with FpSpread1's active row.
                                                            Spd_side = CInt(frm1.FpSpread1.Tag)
                                                            Call E300Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                            Call E300Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                        Case "E410F"
                                                            ' E410F has two grids. Each grid's Tag gives the
                                                            ' side passed to E400Mei and E400Ole, FpSpread1
                                                            ' first and then FpSpread2.
                                                            Spd_side = CInt(frm1.FpSpread1.Tag)
                                                            Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                            Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                            Spd_side = CInt(frm1.FpSpread2.Tag)
                                                            Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                            Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FPspread2.Sheets(0).ActiveRowIndex)
                                                    End Select
                                                End If
                                            End If
                                        End If
                                    Case 2
                                        ' Same deletion and update as command 1, but without
                                        ' E300Del. The redraw runs whatever E300Cop returns, and
                                        ' neither intChange nor Change_End is touched, so no form
                                        ' is marked changed.
                                        If E400DelDat(frm1, My.Settings.Work_ID, gcol.bytKub, gcol.lngTbl, gcol.lngRec) = True AndAlso M000Upd(frm1) = True Then
                                            If E300Cop(frm1, Spd_side) = True Then
                                            End If
                                            'アクティブグリッド(メイン)取得
                                            Select Case frm1.Name
                                                Case "E310F"
                                                    Spd_side = CInt(frm1.FpSpread1.Tag)
                                                    Call E300Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                    Call E300Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                Case "E410F"
                                                    Spd_side = CInt(frm1.FpSpread1.Tag)
                                                    Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                    Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                    Spd_side = CInt(frm1.FpSpread2.Tag)
                                                    Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                    Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FPspread2.Sheets(0).ActiveRowIndex)
                                            End Select
                                        End If
                                    Case 3
                                        ' Spd_side is the Panel1.Tag side here. Side 3 gives 3 Mod
                                        ' 2 = 1, so Last_Cmd is read from FpSpread1; side 2 gives
                                        ' 0. A negative side gives a negative remainder, matches
                                        ' neither case, and leaves Last_Cmd at 0.
                                        Select Case Spd_side Mod 2
                                            Case 0
                                                Last_Cmd = 0
                                            Case 1
                                                ' The cell Value is converted to Integer by late
                                                ' binding, so a cell that cannot be converted raises
                                                ' an error here.
                                                Last_Cmd = frm1.FpSpread1.Sheets(0).Cells(frm1.FpSpread1.Sheets(0).ActiveRowIndex, 4).Value
                                        End Select
                                        ' On success this follows the same sequence as command 1:
                                        ' flag both forms, call Change_End, call M000Upd, then
                                        ' redraw.
                                        If E300Pst(frm1, Spd_side, Last_Cmd) = True Then
                                            frm1.intChange = True
                                            frm.intChange = True
                                            If Change_End(frm, frm1.intTool, frm1.lngUID, 0) = True Then
                                            End If
                                            If M000Upd(frm1) = True Then
                                                'アクティブグリッド(メイン)取得
                                                Select Case frm1.Name
                                                    Case "E310F"
                                                        Spd_side = CInt(frm1.FpSpread1.Tag)
                                                        Call E300Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                        Call E300Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                    Case "E410F"
                                                        Spd_side = CInt(frm1.FpSpread1.Tag)
                                                        Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                        Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                        Spd_side = CInt(frm1.FpSpread2.Tag)
                                                        Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                        Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FPspread2.Sheets(0).ActiveRowIndex)
                                                End Select
                                            End If
                                        End If
                                    Case 8
                                        ' M000Upd runs before E300Ins as well as after it. The
                                        ' insert happens only when the first update succeeds.
                                        If M000Upd(frm1) = True Then
                                            If E300Ins(frm1, Spd_side) = True Then
                                                frm1.intChange = True
                                                frm.intChange = True
                                                If Change_End(frm, frm1.intTool, frm1.lngUID, 0) = True Then
                                                End If
                                                If M000Upd(frm1) = True Then
                                                    'アクティブグリッド(メイン)取得
                                                    Select Case frm1.Name
                                                        Case "E310F"
                                                            Spd_side = CInt(frm1.FpSpread1.Tag)
                                                            Call E300Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                            Call E300Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                        Case "E410F"
                                                            Spd_side = CInt(frm1.FpSpread1.Tag)
                                                            Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                            Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                            Spd_side = CInt(frm1.FpSpread2.Tag)
                                                            Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                            Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FPspread2.Sheets(0).ActiveRowIndex)
                                                    End Select
                                                End If
                                            End If
                                        End If
                                    '一行削除
                                    Case 9
                                        ' Delete only: unlike command 1, it neither calls
                                        ' E400DelDat nor copies first, and it still requires
                                        ' M000Upd to succeed beforehand.
                                        If M000Upd(frm1) = True Then
                                            If E300Del(frm1, Spd_side) = True Then
                                                frm1.intChange = True
                                                frm.intChange = True
                                                If Change_End(frm, frm1.intTool, frm1.lngUID, 0) = True Then
                                                End If
                                                If M000Upd(frm1) = True Then
                                                    'アクティブグリッド(メイン)取得
                                                    Select Case frm1.Name
                                                        Case "E310F"
                                                            Spd_side = CInt(frm1.FpSpread1.Tag)
                                                            Call E300Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                            Call E300Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                        Case "E410F"
                                                            Spd_side = CInt(frm1.FpSpread1.Tag)
                                                            Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, 0)
                                                            Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                            Spd_side = CInt(frm1.FpSpread2.Tag)
                                                            Call E400Mei(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FpSpread1.Sheets(0).ActiveRowIndex)
                                                            Call E400Ole(frm1, Spd_side, 20, gcol.bytKub, gcol.lngTbl, gcol.lngRec, frm1.FPspread2.Sheets(0).ActiveRowIndex)
                                                    End Select
                                                End If
                                            End If
                                        End If
                                End Select
                                ' Only the first matching form is processed, even if several open
                                ' forms share that intTab.
                                Exit For
                            End If
                        Next
                    ' Command 70 opens a file into an embedded object. Tab 0 acts on frm itself,
                    ' and any other tab acts on the matching E410F form.
                    Case 70
                        Select Case Spd_side
                            Case 0
                                'タイトル取得
                                Title = "temp" & CStr(frm.intInd) & ".xls"
                                ' With intInd 2 the file name is temp2.xls and the label sought is
                                ' ole_label2 on TabControl2's selected page. If no control of that
                                ' name exists there, the lookup yields Nothing and reading Visible
                                ' fails.
                                Dim ole As System.Windows.Forms.Label = frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls("ole_label" & CStr(frm.intInd))
                                ' The label's current visibility goes to OLE_File. On success the
                                ' label is hidden and OLE_Edit runs for intInd. This tab-0 path
                                ' sets no intChange flag.
                                If OLE_File(frm, Title, ole.Visible) = True Then
                                    ole.Visible = False
                                    If OLE_Edit(frm, frm.intInd) = True Then
                                    End If
                                End If
                                ole = Nothing
                            Case Else
                                'フォーム毎にOLE起動
                                'フォーム起動
                                For Each frm1 As Object In My.Application.OpenForms
                                    ' Only E410F forms serve object commands on other tabs. E310F
                                    ' forms are skipped even when their tab matches.
                                    If frm1.Name = "E410F" Then
                                        If frm1.intTab = Spd_side Then
                                            ' When OLE_Ind returns True, the existing entry path
                                            ' runs: OLE_File with _Label_5's visibility, hiding
                                            ' that label, then OLE_Edit_Hyo and the change flags.
                                            If frm1.OLE_Ind(Spd_side, Title, Last_Cmd) = True Then
                                                If OLE_File(frm1, Title, frm1._Label_5.Visible) = True Then
                                                    frm1._Label_5.Visible = False
                                                    If OLE_Edit_Hyo(frm1, Spd_side, Title, Last_Cmd) = True Then
                                                        frm1.intChange = True
                                                        frm.intChange = True
                                                        If Change_End(frm, frm1.intTool, frm1.lngUID, 0) = True Then
                                                        End If
                                                    End If
                                                End If
                                            Else
                                                'アクティブグリッド(メイン)取得用
                                                Select Case Spd_side Mod 2
                                                    ' Here Spd_side is still the tab index, not a
                                                    ' Panel1.Tag side. Tab 3 gives remainder 1 and
                                                    ' selects FpSpread2, and tab 2 selects FpSpread1.
                                                    Case 0
                                                        spd = frm1.FpSpread1
                                                    Case 1
                                                        spd = frm1.FpSpread2
                                                End Select
                                                ' OLE_New is tried only when the active row is the
                                                ' last row. With RowCount 5, active row 4 proceeds,
                                                ' while active row 2 ends the command with no
                                                ' action.
                                                If spd.Sheets(0).ActiveRowIndex = spd.Sheets(0).RowCount - 1 Then 'フェードアウトされていて新規追加の行を指している場合
                                                    If frm1.OLE_New(Spd_side, Title, Last_Cmd) = True Then
                                                        If OLE_File(frm1, Title, frm1._Label_5.Visible) = True Then
                                                            frm1._Label_5.Visible = False
                                                            If OLE_Edit_Hyo(frm1, Spd_side, Title, Last_Cmd) = True Then
                                                                frm1.intChange = True
                                                                frm.intChange = True
                                                                If Change_End(frm, frm1.intTool, frm1.lngUID, 0) = True Then
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                            ' The loop stops at the first E410F with the matching
                                            ' tab, whether or not any step succeeded.
                                            Exit For
                                        End If
                                    End If
                                Next
                        End Select
                    ' Command 71 edits without loading a file: tab 0 only calls OLE_Edit, and
                    ' other tabs go from OLE_Ind straight to OLE_Edit_Hyo.
                    Case 71
                        Select Case Spd_side
                            Case 0
                                '編集イベント
                                If OLE_Edit(frm, frm.intInd) = True Then
                                End If
                            Case Else
                                'フォーム起動
                                For Each frm2 As Object In My.Application.OpenForms
                                    If frm2.Name = "E410F" Then
                                        If frm2.intTab = Spd_side Then
                                            ' The same OLE_Ind test as command 70, but a True
                                            ' result skips OLE_File and _Label_5 stays as it was.
                                            If frm2.OLE_Ind(Spd_side, Title, Last_Cmd) = True Then
                                                If OLE_Edit_Hyo(frm2, Spd_side, Title, Last_Cmd) = True Then
                                                    frm2.intChange = True
                                                    frm.intChange = True
                                                    If Change_End(frm, frm2.intTool, frm2.lngUID, 0) = True Then
                                                    End If
                                                End If
                                            Else
                                                'アクティブグリッド(メイン)取得用
                                                Select Case Spd_side Mod 2
                                                    Case 0
                                                        spd = frm2.FpSpread1
                                                    Case 1
                                                        spd = frm2.FpSpread2
                                                End Select
                                                If spd.Sheets(0).ActiveRowIndex = spd.Sheets(0).RowCount - 1 Then 'フェードアウトされていて新規追加の行を指している場合
                                                    If frm2.OLE_New(Spd_side, Title, Last_Cmd) = True Then
                                                        ' On the new-row path the label is hidden directly
                                                        ' after OLE_New, with no file step before
                                                        ' OLE_Edit_Hyo.
                                                        frm2._Label_5.Visible = False
                                                        If OLE_Edit_Hyo(frm2, Spd_side, Title, Last_Cmd) = True Then
                                                            frm2.intChange = True
                                                            frm.intChange = True
                                                            If Change_End(frm, frm2.intTool, frm2.lngUID, 0) = True Then
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                            ' As in command 70, only the first E410F whose tab
                                            ' matches is handled.
                                            Exit For
                                        End If
                                    End If
                                Next
                        End Select
                    ' Commands 72 and 73 follow command 70's flow but use OLE_File_FJ. The Boolean
                    ' mn1 = 73 is True only for 73, so one routine serves both.
                    Case 72, 73
                        Select Case Spd_side
                            Case 0
                                Title = "temp" & CStr(frm.intInd) & ".xls"
                                Dim ole As System.Windows.Forms.Label = frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls("ole_label" & CStr(frm.intInd))
                                ' The same label lookup and hide-then-edit order as command 70,
                                ' with the flag distinguishing 72 from 73 passed first.
                                If OLE_File_FJ(frm, (mn1 = 73), Title, ole.Visible) = True Then
                                    ole.Visible = False
                                    If OLE_Edit(frm, frm.intInd) = True Then
                                    End If
                                End If
                                ole = Nothing
                            Case Else
                                'フォーム起動
                                For Each frm2 As Object In My.Application.OpenForms
                                    If frm2.Name = "E410F" Then
                                        If frm2.intTab = Spd_side Then
                                            ' For other tabs, an existing entry goes through
                                            ' OLE_File_FJ, then the label is hidden, then
                                            ' OLE_Edit_Hyo runs and the change flags are set.
                                            If frm2.OLE_Ind(Spd_side, Title, Last_Cmd) = True Then
                                                If OLE_File_FJ(frm2, (mn1 = 73), Title, frm2._Label_5.Visible) = True Then
                                                    frm2._Label_5.Visible = False
                                                    If OLE_Edit_Hyo(frm2, Spd_side, Title, Last_Cmd) = True Then
                                                        frm2.intChange = True
                                                        frm.intChange = True
                                                        If Change_End(frm, frm2.intTool, frm2.lngUID, 0) = True Then
                                                        End If
                                                    End If
                                                End If
                                            Else
                                                'アクティブグリッド(メイン)取得用
                                                Select Case Spd_side Mod 2
                                                    Case 0
                                                        spd = frm2.FpSpread1
                                                    Case 1
                                                        spd = frm2.FpSpread2
                                                End Select
                                                ' A new entry is attempted only on the last row of
                                                ' the grid chosen by tab parity, as in command 70.
                                                If spd.Sheets(0).ActiveRowIndex = spd.Sheets(0).RowCount - 1 Then 'フェードアウトされていて新規追加の行を指している場合
                                                    If frm2.OLE_New(Spd_side, Title, Last_Cmd) = True Then
                                                        If OLE_File_FJ(frm2, (mn1 = 73), Title, frm2._Label_5.Visible) = True Then
                                                            frm2._Label_5.Visible = False
                                                            If OLE_Edit_Hyo(frm2, Spd_side, Title, Last_Cmd) = True Then
                                                                frm2.intChange = True
                                                                frm.intChange = True
                                                                If Change_End(frm, frm2.intTool, frm2.lngUID, 0) = True Then
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                            ' Stops after the first matching E410F form.
                                            Exit For
                                        End If
                                    End If
                                Next
                        End Select
                End Select
            ' Help passes all five selectors unchanged to menu_Events. First-selector values other
            ' than 1 and 3 do nothing.
            Case 3
                'ヘルプの場合
                menu_Events(mn0, mn1, mn2, mn3, mn4)
        End Select
    End Sub
End Module
