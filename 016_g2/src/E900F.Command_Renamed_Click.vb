' Routes each click of an indexed command-button array to an action chosen by the button's index:
' closing or cancelling the form, previewing and printing report workbooks through Excel
' automation, clipboard-style edits, recalculation, record updates from a table picker, turning
' report output into a workbook edited directly in Excel, and tiling windows. Most actions find
' their target by scanning My.Application.OpenForms by form name and acting on the first match.
' ComboBox0.SelectedIndex chooses between the Excel instance held by frmWork (index 1) and the
' list and report forms (other indexes). Before several actions, open E310F and E410F detail
' editors are flushed by an update, a close-then-reopen through S000Cls and S000Opn, a detail
' clear and a redisplay, in that order. State shared with other code includes frmWork, intCancel,
' intChange, intTool, lngUID, lngMID, intCopyIndex, strCopyAddress and the files in the
' per-product temp folder.
Imports System.IO
Imports Microsoft.Win32

Partial Friend Class E900F
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' One handler serves every button in the Command_Renamed array, so each branch finds its own
	''' target form because sender only identifies the button.
	''' </summary>
	Public Sub Command_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command_Renamed.Click
        ' Index is the clicked button's position in the array; the Select Case below has no Case
        ' Else, so an index with no branch, such as 5 or 11, does nothing.
        Dim Index As Short = Command_Renamed.GetIndex(sender)
        ' The locals are reused across branches: j and k hold grid indexes, and in case 37 j holds
        ' a list tab index, i a tab index and then a table number, and s the flag of the loop that
        ' closes detail forms.
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim s As Boolean
        ' cbr_Table is used only in case 35, where it releases the row lock on t_0020 after a
        ' picked record has been applied.
        Dim cbr_Table As New Common.Data '汎用
        ' rst_Common opens, walks, writes and closes the recordsets in rsts; in case 37, rsts(0)
        ' is the writable target table and rsts(1) the read-only source rows.
        Dim rst_Common As New ADODB_Processing.Recordset
        ' cmm_Execute runs the DELETE statements built in sql for case 37; a False return is
        ' logged with its Exception text and processing goes on.
        Dim cmm_Execute As New ADODB_Processing.Command
        Dim sql As String
        Dim rsts(1) As ADODB.Recordset
        ' grm_Parameter is passed to GridArray_Get before bytKub, lngTbl and lngRec are read from
        ' it, and it is reused for both grids of E410F, so the second call replaces the first
        ' grid's values.
        Dim grm_Parameter As GridColumn_Parameter

        Select Case Index
            Case 0 '閉じる
                ' Closing with OK leaves intCancel 0 and intChange True on this form for code that
                ' reads them after it closes; Cancel sets -1 and leaves intChange as it was.
                intCancel = 0 'OK
                intChange = True
                Me.Close()

            Case 1 'キャンセル
                intCancel = -1 'キャンセル
                Me.Close()

            Case 2 'プレビュー
                ' Preview stops before touching Excel or any form when Get_Printer returns False.
                If Get_Printer() = False Then Exit Sub
                '------------------------------------------------------------------------------
                Select Case ComboBox0.SelectedIndex
                    ' In Excel mode the workbook open in frmWork's Excel is written to disk before
                    ' the preview runs. Each step has its own Try, so a failing step is logged
                    ' (codes 1 and 2 tell them apart) and the preview still goes on.
                    Case 1
                        'Excel全画面
                        If frmWork.tBooksExcel IsNot Nothing Then
                            ' Alerts are turned off first so Excel does not stop the Save below
                            ' with a prompt.
                            Try
                                frmWork.tBooksExcel.Application.DisplayAlerts = False '警告表示しない
                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                            Finally
                            End Try
                        End If
                        If frmWork.tAppExcel IsNot Nothing Then
                            Try
                                frmWork.tAppExcel.ActiveWorkbook.Saved = True '帳票を保存
                                frmWork.tAppExcel.ActiveWorkbook.Save() '帳票を保存
                            Catch ex As Exception
                                Log(2, ex.Message, EventLogEntryType.Error)
                            Finally
                            End Try
                        End If
                    ' In list mode every open E310F or E410F detail editor is flushed; this loop
                    ' has no Exit For, so all matching forms are handled. Each step depends on the
                    ' previous one: the adapter update, then S000Cls, then S000Opn; if any returns
                    ' False that form is left as it is.
                    Case Else
                        'レポートウインドウ
                        For Each frmOpen As Object In My.Application.OpenForms
                            Select Case frmOpen.Name
                                Case "E310F"
                                    ' TableAdapter_Update is evaluated on the late-bound form, and
                                    ' only a True result lets the close and reopen go ahead.
                                    If frmOpen.TableAdapter_Update = True Then
                                        '明細、施工計画
                                        If S000Cls() = True Then
                                            If S000Opn() = True Then
                                                ' FpSpread1.Tag stores the grid index; GridArray_Get
                                                ' on the owning form (frmOpen.Frm) supplies the
                                                ' grid's format values, which are passed to both
                                                ' E300Mei and E300Ole.
                                                j = CInt(frmOpen.FpSpread1.Tag)
                                                frmOpen.Frm.GridArray_Get(j, 0, grm_Parameter) '書式を取得
                                                ' The detail is cleared with row 0 first and then
                                                ' redrawn from the spreadsheet's active row;
                                                ' swapping the two calls would end with the view
                                                ' cleared.
                                                Call E300Mei(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, 0) '明細クリア
                                                Call E300Ole(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex) 'スプレッドへ表示
                                            End If
                                        End If
                                    End If
                                ' E410F carries two grids, so the same clear-then-redisplay is
                                ' done for FpSpread1 (index j) and then for FpSpread2 (index k),
                                ' through E400Mei and E400Ole.
                                Case "E410F"
                                    If frmOpen.TableAdapter_Update = True Then
                                        '明細、契約予定
                                        If S000Cls() = True Then
                                            If S000Opn() = True Then
                                                j = CInt(frmOpen.FpSpread1.Tag)
                                                frmOpen.Frm.GridArray_Get(j, 0, grm_Parameter) '書式を取得
                                                Call E400Mei(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, 0) '明細クリア
                                                Call E400Ole(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex) 'スプレッドへ表示

                                                k = CInt(frmOpen.FpSpread2.Tag)
                                                frmOpen.Frm.GridArray_Get(k, 0, grm_Parameter) '書式を取得
                                                Call E400Mei(frmOpen, k, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex)
                                                Call E400Ole(frmOpen, k, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FPspread2.Sheets(0).ActiveRowIndex) 'スプレッドへ表示
                                            End If
                                        End If
                                    End If
                            End Select
                        Next
                End Select
                '------------------------------------------------------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    ' Only the first open form among the five report hosts is previewed, because
                    ' Exit For ends the scan after it; if none is open, nothing happens.
                    Select Case frmOpen.Name
                        Case "E200F", "E300F", "E400F", "E500F", "F100F"
                            ' Q000F is the build step: strMode is the first four characters of the
                            ' host form's name, e.g. "E300F" gives "E300", and frm hands it the
                            ' host form.
                            Dim frmPreview As New Q000F '作成するフォーム

                            frmPreview.Text = frmOpen.Text & " 作成中" '題名
                            frmPreview.strMode = frmOpen.name.ToString.Substring(0, 4) 'モード
                            frmPreview.frm = frmOpen  '一覧元のＦｏｒｍをセット

                            ' Only a build that returns OK leads to the preview window C000F;
                            ' intMode receives the button index (2 here, 3 for print, 4 for tab
                            ' preview), which is what tells C000F which action it serves.
                            If frmPreview.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                                Dim Cls As New C000F '　プレビュークラスの作成
                                Cls.intMode = Index
                                ' A new C000F is checked for an Excel instance; when it has none,
                                ' a separate Excel process is started by late-bound CreateObject,
                                ' prepared by Preview_Create_Object and made visible.
                                If Cls.cAppExcel Is Nothing Then
                                    Cls.cAppExcel = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
                                    Call Preview_Create_Object(Cls.cAppExcel)
                                    Cls.cAppExcel.Visible = True
                                End If
                                'ワークブックのオープン
                                Cls.cBooksExcel = Cls.cAppExcel.Workbooks
                                ' temp.xls is opened from the temp path plus Manufacturer plus the
                                ' product name, the same folder this handler uses for copy.xls,
                                ' the Sheet files and each host's strFile.
                                Cls.cBookExcel = Cls.cBooksExcel.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & "temp.xls")

                                ' AppActivate finds Excel by its window caption and brings it
                                ' forward before the modal dialog opens.
                                AppActivate(Cls.cAppExcel.Caption)

                                ' The dialog result is not used; ShowDialog only blocks here until
                                ' the preview window is closed, after which the reference is
                                ' dropped.
                                If Cls.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                                End If
                                Cls = Nothing
                            Else
                                ' A failed or cancelled build warns only when Q000F left a message
                                ' in strException; with no message the branch returns silently.
                                If Len(frmPreview.strException) <> 0 Then
                                    Beep()
                                    MessageBox.Show(frmPreview.strException & "　プレビューできませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End If
                            End If

                            frmPreview = Nothing
                            '-----------------------------------------------------------------------
                            Exit For
                    End Select
                Next

            Case 3 '印刷
                '------------------------------------------------------------------------------
                Dim intFrPage As Short, intToPage As Short, intCopies As Short '追加 20110530
                ' Printing stops if Set_Printer returns False; otherwise the three variables carry
                ' the first page, last page and copy count to C000F below.
                If Set_Printer(0, intFrPage, intToPage, intCopies) = False Then Exit Sub '追加 20110530

                '--------------------------------------
                Select Case ComboBox0.SelectedIndex
                    ' Same write-to-disk steps as preview, logged as codes 3 and 4.
                    Case 1
                        If frmWork.tBooksExcel IsNot Nothing Then
                            Try
                                frmWork.tBooksExcel.Application.DisplayAlerts = False '警告表示しない
                            Catch ex As Exception
                                Log(3, ex.Message, EventLogEntryType.Error)
                            Finally
                            End Try
                        End If
                        If frmWork.tAppExcel IsNot Nothing Then
                            Try
                                frmWork.tAppExcel.ActiveWorkbook.Saved = True '帳票を保存
                                frmWork.tAppExcel.ActiveWorkbook.Save() '帳票を保存
                            Catch ex As Exception
                                Log(4, ex.Message, EventLogEntryType.Error)
                            Finally
                            End Try
                        End If
                    ' Same detail-editor flush as preview: update, close, reopen, clear and
                    ' redisplay, for every open E310F and E410F.
                    Case Else
                        For Each frmOpen As Object In My.Application.OpenForms
                            Select Case frmOpen.Name
                                Case "E310F"
                                    If frmOpen.TableAdapter_Update = True Then
                                        '明細、施工計画
                                        If S000Cls() = True Then
                                            If S000Opn() = True Then
                                                j = CInt(frmOpen.FpSpread1.Tag)
                                                frmOpen.Frm.GridArray_Get(j, 0, grm_Parameter) '書式を取得
                                                Call E300Mei(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, 0) '明細クリア
                                                Call E300Ole(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex) 'スプレッドへ表示
                                            End If
                                        End If
                                    End If
                                Case "E410F"
                                    If frmOpen.TableAdapter_Update = True Then
                                        '明細、契約予定
                                        If S000Cls() = True Then
                                            If S000Opn() = True Then
                                                j = CInt(frmOpen.FpSpread1.Tag)
                                                frmOpen.Frm.GridArray_Get(j, 0, grm_Parameter) '書式を取得
                                                Call E400Mei(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, 0) '明細クリア
                                                Call E400Ole(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex) 'スプレッドへ表示

                                                k = CInt(frmOpen.FpSpread2.Tag)
                                                frmOpen.Frm.GridArray_Get(k, 0, grm_Parameter) '書式を取得
                                                Call E400Mei(frmOpen, k, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex)
                                                Call E400Ole(frmOpen, k, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FPspread2.Sheets(0).ActiveRowIndex) 'スプレッドへ表示
                                            End If
                                        End If
                                    End If
                            End Select
                        Next
                End Select
                '--------------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    ' Same host scan and Q000F build as preview, limited to the first host found.
                    Select Case frmOpen.Name
                        Case "E200F", "E300F", "E400F", "E500F", "F100F"
                            Dim frmPreview As New Q000F '作成するフォーム

                            frmPreview.Text = frmOpen.Text & " 作成中" '題名
                            frmPreview.strMode = frmOpen.name.ToString.Substring(0, 4) 'モード
                            frmPreview.frm = frmOpen  '一覧元のＦｏｒｍをセット

                            If frmPreview.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                                Dim Cls As New C000F '　プレビュークラスの作成
                                Cls.intMode = Index
                                ' The page range and copy count chosen in Set_Printer are handed
                                ' to C000F, together with intMode 3, before the window is shown.
                                Cls.intFrPg = intFrPage
                                Cls.intToPg = intToPage
                                Cls.intCopy = intCopies
                                If Cls.cAppExcel Is Nothing Then
                                    Cls.cAppExcel = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
                                    Cls.cAppExcel.Visible = True
                                End If
                                'ワークブックのオープン
                                Cls.cBooksExcel = Cls.cAppExcel.Workbooks
                                Cls.cBookExcel = Cls.cBooksExcel.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & "temp.xls")

                                If Cls.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                                End If
                                Cls = Nothing
                            Else
                                If Len(frmPreview.strException) <> 0 Then
                                    Beep()
                                    MessageBox.Show(frmPreview.strException & "　プレビューできませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End If
                            End If
                            frmPreview = Nothing
                            '-----------------------------------------------------------------------
                            Exit For
                    End Select
                Next
                '------------------------------------------------------------------------------
            Case 4 'タブ
                ' Tab preview needs a printer like the full preview and, in Excel mode, writes the
                ' workbook first (codes 5 and 6); this case has no detail-editor flush and no
                ' list-mode step.
                If Get_Printer() = False Then Exit Sub
                '------------------------------------------------------------------------------
                Select Case ComboBox0.SelectedIndex
                    Case 1
                        'Excel全画面
                        If frmWork.tBooksExcel IsNot Nothing Then
                            Try
                                frmWork.tBooksExcel.Application.DisplayAlerts = False '警告表示しない
                            Catch ex As Exception
                                Log(5, ex.Message, EventLogEntryType.Error)
                            Finally
                            End Try
                        End If
                        If frmWork.tAppExcel IsNot Nothing Then
                            Try
                                frmWork.tAppExcel.ActiveWorkbook.Saved = True '帳票を保存
                                frmWork.tAppExcel.ActiveWorkbook.Save() '帳票を保存
                            Catch ex As Exception
                                Log(6, ex.Message, EventLogEntryType.Error)
                            Finally
                            End Try
                        End If
                End Select
                '------------------------------------------------------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    ' Only the page selected in the host's TabControl2 is previewed, skipping the
                    ' Q000F build and opening C000F directly on an existing file.
                    Select Case frmOpen.Name
                        Case "E200F", "E300F", "E400F", "E500F", "F100F"

                            '選択したタブのレポートフォーム
                            Dim intPage As Short
                            ' intPage is the selected index of TabControl2 and serves both to
                            ' fetch the page settings and to name the Sheet file.
                            intPage = frmOpen.TabControl2.SelectedIndex
                            Dim tpp As TabPage_Parameter
                            ' TabPageArray_Get returns the selected page's settings in tpp; its
                            ' intSheet decides which file is opened.
                            Call frmOpen.TabPageArray_Get(intPage, tpp)
                            Dim intSheet As Short
                            intSheet = tpp.intSheet

                            Dim frmPreview As New C000F
                            frmPreview.intMode = Index

                            If frmPreview.cAppExcel Is Nothing Then
                                frmPreview.cAppExcel = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
                                Call Preview_Create_Object(frmPreview.cAppExcel)
                                frmPreview.cAppExcel.Visible = True
                            End If
                            'ワークブックのオープン

                            frmPreview.cBooksExcel = frmPreview.cAppExcel.Workbooks

                            ' intSheet 0 opens the page's own file tpp.strFile; any other value
                            ' opens a file named from the tab index, e.g. selected tab 2 opens
                            ' "Sheet2.xls".
                            If intSheet = 0 Then
                                frmPreview.cBookExcel = frmPreview.cBooksExcel.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & tpp.strFile)
                            Else
                                frmPreview.cBookExcel = frmPreview.cBooksExcel.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & "Sheet" & intPage & ".xls")
                            End If
                            AppActivate(frmPreview.cAppExcel.Caption)


                            'プレビュー作成
                            If frmPreview.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                            End If
                            ' Exit For limits the tab preview to the first host found.
                            frmPreview = Nothing
                            Exit For
                    End Select
                Next
                '------------------------------------------------------------------------------

            Case 8 '修正計算
                ' Recalculation runs only for an open F100F; the form is typed as F100F for
                ' F100SyuKei, and other forms are ignored.
                For Each frmOpen As Object In My.Application.OpenForms
                    Select Case frmOpen.Name
                        Case "F100F"
                            Dim F100 As F100F
                            F100 = frmOpen
                            Call F100SyuKei(F100)
                            frmOpen = F100
                            Exit For
                    End Select
                Next

            ' Sends E000Mnu with arguments 1 and 12 to the first open host form.
            Case 9
                For Each frmOpen As Object In My.Application.OpenForms
                    Select Case frmOpen.Name
                        Case "E200F", "E300F", "E400F", "E500F", "F100F"
                            Call E000Mnu(frmOpen, 1, 12, 0, 0, 0)
                            Exit For
                    End Select
                Next
            ' Index 10 is passed unchanged to E900Cmd, as are index 40 and the Excel-mode paste.
            Case 10
                Call E900Cmd(Me, Index)
            Case 20 '切取り
                ' For cut in Excel mode the clipboard is emptied and Excel's current selection is
                ' cut into it, and frmWork is marked changed; if frmWork has no Excel, the
                ' clipboard is still cleared.
                Select Case ComboBox0.SelectedIndex
                    Case 1
                        'Excel

                        System.Windows.Forms.Clipboard.Clear()
                        If frmWork.tAppExcel IsNot Nothing Then
                            frmWork.tAppExcel.Selection.cut()
                            frmWork.intChange = True '一覧表示変更
                        End If
                    Case Else
                        ' In list mode the first edit form found gets its menu routine with code 1
                        ' (cut); copy uses 2, paste 3, index 24 uses 8 and index 25 uses 9. Tab 0
                        ' is the source tab and gets no action; any other tab is the copy target.
                        For Each frmOpen As Object In My.Application.OpenForms
                            Select Case frmOpen.Name
                                Case "E100F"
                                    '選択したタブ
                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Dim E100 As E100F
                                            E100 = frmOpen
                                            Call E100Mnu(E100, 1, 1, 0, 0, 0)
                                            frmOpen = E100
                                    End Select
                                    Exit For
                                ' E200F and E500F have empty cases, and Select Case does not fall
                                ' through, so they neither act nor end the loop; the scan
                                ' continues to the next open form.
                                Case "E200F"
                                Case "E300F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E300Mnu(frmOpen, 1, 1, 0, 0, 0)
                                    End Select
                                    Exit For

                                Case "E400F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E400Mnu(frmOpen, 1, 1, 0, 0, 0)
                                    End Select
                                    Exit For
                                Case "E500F"
                                Case "F100F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先

                                            Dim F100 As F100F
                                            F100 = frmOpen
                                            Call F100Mnu(F100, 1, 1, 0, 0, 0)
                                            frmOpen = F100
                                    End Select
                                    Exit For
                            End Select
                        Next
                End Select


            Case 21 '複写
                ' Copy in Excel mode empties the clipboard first, then branches on the radio
                ' button selected in RadioButtonArray.
                Select Case ComboBox0.SelectedIndex
                    Case 1
                        'Excel

                        System.Windows.Forms.Clipboard.Clear()

                        Select Case Option_Value_Get(RadioButtonArray)

                            '------------------------------------------------------------------------------
                            Case 0 'セルデーター
                                ' For cell data the selection in frmWork's Excel is copied;
                                ' nothing is copied if that Excel is not open.
                                If frmWork.tAppExcel IsNot Nothing Then
                                    frmWork.tAppExcel.Selection.copy()
                                End If
                            ' Object copy applies only when Option_Renamed(0) is checked; the copy
                            ' state is reset first, so a search that finds no M060F leaves
                            ' intCopyIndex at -1 and the address cleared.
                            Case 1 'オブジェクト
                                'EXEL全画面
                                If Option_Renamed(0).Checked = True Then
                                    intCopyIndex = -1
                                    strCopyAddress = ""

                                    ' Any earlier copy.xls is removed so a search that finds
                                    ' nothing cannot leave an older file behind.
                                    If IO.File.Exists(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & "copy.xls") = True Then
                                        Call IO.File.Delete(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & "copy.xls")
                                    End If

                                    ' The first M060F with an open Excel supplies the copy: its
                                    ' selection goes to the clipboard, and its workbook file
                                    ' strFile is copied over copy.xls, replacing any existing
                                    ' file.
                                    For Each frmM As Object In My.Application.OpenForms
                                        If frmM.Name = "M060F" Then
                                            If frmM.mAppExcel IsNot Nothing Then
                                                frmM.mAppExcel.Selection.copy()
                                                ' intCopyIndex is the Excel Index of the sheet
                                                ' active at copy time, which counts from 1, and
                                                ' strCopyAddress the Address string of the copied
                                                ' selection.
                                                intCopyIndex = frmM.mAppExcel.ActiveSheet.Index
                                                Dim cll As Object
                                                cll = frmM.mAppExcel.Selection
                                                strCopyAddress = cll.Address


                                                '修正）Office2003/Office2010
                                                Call IO.File.Copy(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frmM.strFile, System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & "copy.xls", True)
                                                Exit For
                                            End If
                                        End If
                                    Next
                                    ' The radio selection returns to the first button, so the next
                                    ' copy defaults to cell data.
                                    RadioButtonArray(0).Checked = True
                                End If
                        End Select

                    ' List-mode copy sends code 2 under the same tab and form rules as cut.
                    Case Else
                        For Each frmOpen As Object In My.Application.OpenForms
                            Select Case frmOpen.Name
                                Case "E100F"
                                    '選択したタブ
                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Dim E100 As E100F
                                            E100 = frmOpen
                                            Call E100Mnu(E100, 1, 2, 0, 0, 0)
                                            frmOpen = E100
                                    End Select
                                    Exit For
                                Case "E200F"
                                Case "E300F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E300Mnu(frmOpen, 1, 2, 0, 0, 0)
                                    End Select
                                    Exit For

                                Case "E400F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E400Mnu(frmOpen, 1, 2, 0, 0, 0)
                                    End Select
                                    Exit For
                                Case "E500F"
                                Case "F100F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先

                                            Dim F100 As F100F
                                            F100 = frmOpen
                                            Call F100Mnu(F100, 1, 2, 0, 0, 0)
                                            frmOpen = F100
                                    End Select
                                    Exit For
                            End Select
                        Next
                End Select

            Case 22 '貼付け
                Select Case ComboBox0.SelectedIndex
                    ' Excel-mode paste is delegated to E900Cmd with index 22; list-mode paste
                    ' sends code 3.
                    Case 1
                        'Excel

                        Call E900Cmd(Me, Index)

                    Case Else
                        For Each frmOpen As Object In My.Application.OpenForms
                            Select Case frmOpen.Name
                                Case "E100F"
                                    '選択したタブ
                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Dim E100 As E100F
                                            E100 = frmOpen
                                            Call E100Mnu(E100, 1, 3, 0, 0, 0)
                                            frmOpen = E100
                                    End Select
                                    Exit For
                                Case "E200F"
                                Case "E300F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E300Mnu(frmOpen, 1, 3, 0, 0, 0)
                                    End Select
                                    Exit For

                                Case "E400F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E400Mnu(frmOpen, 1, 3, 0, 0, 0)
                                    End Select
                                    Exit For
                                Case "E500F"
                                Case "F100F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先

                                            Dim F100 As F100F
                                            F100 = frmOpen
                                            Call F100Mnu(F100, 1, 3, 0, 0, 0)
                                            frmOpen = F100
                                    End Select
                                    Exit For
                            End Select
                        Next
                End Select

            ' Width adjustment needs frmWork's Excel; screen updating is switched off for the run
            ' and switched back on at the end whatever Q000F returns.
            Case 23 '幅調整
                If frmWork.tAppExcel IsNot Nothing Then
                    frmWork.tAppExcel.ScreenUpdating = False
                    ' The PBar sequence here, a call with -1 and a caption, then calls with 4,
                    ' then one with 1 at the end, is the same sequence case 37 uses around its
                    ' build.
                    Call PBar(-1, 3, frmWork.Text & " 幅調整中")
                    Call PBar(4, 0, "")

                    Dim frmProgress As New Q000F '作成するフォーム

                    frmProgress.Text = frmWork.Text & " 幅調整中" '題名
                    '------------------------------------------------------------------------------------------------
                    frmProgress.strMode = "E900" 'モード
                    ' Q000F runs in mode "E900" against frmWork instead of a host form.
                    frmProgress.frm = frmWork  '一覧元のＦｏｒｍをセット
                    If frmProgress.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Call PBar(4, 0, "")

                        ' Only an OK result writes the workbook and sets frmWork.intChange,
                        ' telling the list that the output changed.
                        frmWork.tAppExcel.ActiveWorkbook.Saved = True '帳票を保存

                        frmWork.tAppExcel.ActiveWorkbook.Save() '帳票を保存

                        frmWork.intChange = True
                    End If
                    Call PBar(4, 0, "")


                    ' Screen updating is restored inside the same If that turned it off, so it is
                    ' never switched on for an Excel that was not there.
                    Call PBar(1, 0, "")
                    frmWork.tAppExcel.ScreenUpdating = True
                End If
            ' Index 24 does nothing in Excel mode and sends code 8 in list mode.
            Case 24 '削除

                Select Case ComboBox0.SelectedIndex
                    Case 1
                        'Excel
                    Case Else
                        For Each frmOpen As Object In My.Application.OpenForms
                            Select Case frmOpen.Name
                                Case "E100F"
                                    '選択したタブ
                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Dim E100 As E100F
                                            E100 = frmOpen
                                            Call E100Mnu(E100, 1, 8, 0, 0, 0)
                                            frmOpen = E100
                                    End Select
                                    Exit For
                                Case "E200F"
                                Case "E300F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E300Mnu(frmOpen, 1, 8, 0, 0, 0)
                                    End Select
                                    Exit For

                                Case "E400F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E400Mnu(frmOpen, 1, 8, 0, 0, 0)
                                    End Select
                                    Exit For
                                Case "E500F"
                                Case "F100F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先

                                            Dim F100 As F100F
                                            F100 = frmOpen
                                            Call F100Mnu(F100, 1, 8, 0, 0, 0)
                                            frmOpen = F100
                                    End Select
                                    Exit For
                            End Select
                        Next
                End Select

            Case 25 '削除
                Select Case ComboBox0.SelectedIndex
                    Case 1
                        'Excel
                        If frmWork.tAppExcel IsNot Nothing Then
                            ' Index 25 deletes the selected Excel cells and flags frmWork in Excel
                            ' mode, and sends code 9 in list mode.
                            frmWork.tAppExcel.Selection.Delete()  'セル削除
                            frmWork.intChange = True '一覧表示変更
                        End If
                    Case Else
                        For Each frmOpen As Object In My.Application.OpenForms
                            Select Case frmOpen.Name
                                Case "E100F"
                                    '選択したタブ
                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Dim E100 As E100F
                                            E100 = frmOpen
                                            Call E100Mnu(E100, 1, 9, 0, 0, 0)
                                            frmOpen = E100
                                    End Select
                                    Exit For
                                Case "E200F"
                                Case "E300F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E300Mnu(frmOpen, 1, 9, 0, 0, 0)
                                    End Select
                                    Exit For

                                Case "E400F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先
                                            Call E400Mnu(frmOpen, 1, 9, 0, 0, 0)
                                    End Select
                                    Exit For
                                Case "E500F"
                                Case "F100F"
                                    '選択したタブ

                                    'アクティブなフォーム

                                    Select Case frmOpen.TabControl1.SelectedIndex
                                        Case 0 '元
                                        Case Else 'コピー先

                                            Dim F100 As F100F
                                            F100 = frmOpen
                                            Call F100Mnu(F100, 1, 9, 0, 0, 0)
                                            frmOpen = F100
                                    End Select
                                    Exit For
                            End Select
                        Next
                End Select

            Case 30
                ' Index 30 applies only in list mode; in Excel mode the handler returns at once.
                Select Case ComboBox0.SelectedIndex
                    Case 1
                        Exit Sub
                    Case Else
                End Select

                '---------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    ' Detail-editor flush as in preview; with no Exit For, every open E310F and
                    ' E410F is handled before the host.
                    Select Case frmOpen.Name
                        Case "E310F"
                            If frmOpen.TableAdapter_Update = True Then
                                If S000Cls() = True Then
                                    If S000Opn() = True Then
                                        j = CInt(frmOpen.FpSpread1.Tag)
                                        frmOpen.Frm.GridArray_Get(j, 0, grm_Parameter) '書式を取得
                                        Call E300Mei(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, 0) '明細クリア
                                        Call E300Ole(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex) 'スプレッドへ表示
                                    End If
                                End If
                            End If
                        Case "E410F"
                            If frmOpen.TableAdapter_Update = True Then
                                If S000Cls() = True Then
                                    If S000Opn() = True Then
                                        j = CInt(frmOpen.FpSpread1.Tag)
                                        frmOpen.Frm.GridArray_Get(j, 0, grm_Parameter) '書式を取得
                                        Call E400Mei(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, 0) '明細クリア
                                        Call E400Ole(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex) 'スプレッドへ表示

                                        k = CInt(frmOpen.FpSpread2.Tag)
                                        frmOpen.Frm.GridArray_Get(k, 0, grm_Parameter) '書式を取得
                                        Call E400Mei(frmOpen, k, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex)
                                        Call E400Ole(frmOpen, k, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FPspread2.Sheets(0).ActiveRowIndex) 'スプレッドへ表示
                                    End If
                                End If
                            End If
                    End Select
                Next
                '---------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    Select Case frmOpen.Name
                        ' K000_GI gets the first host form (E100F included here), a flag starting
                        ' at False, and the clicked button's Tag; a True return marks the host as
                        ' changed.
                        Case "E100F", "E200F", "E300F", "E400F", "E500F", "F100F"
                            Dim blnCmmChg As Boolean
                            blnCmmChg = False
                            If K000_GI(frmOpen, blnCmmChg, sender.tag) = True Then
                                '変更フラグセット
                                frmOpen.intChange = True
                            End If
                            Exit For
                    End Select
                Next

            Case 35
                Select Case ComboBox0.SelectedIndex
                    Case 1
                        Exit Sub
                    Case Else
                End Select

                '---------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    Select Case frmOpen.Name
                        Case "E310F"
                            If frmOpen.TableAdapter_Update = True Then
                                If S000Cls() = True Then
                                    If S000Opn() = True Then
                                        j = CInt(frmOpen.FpSpread1.Tag)
                                        frmOpen.Frm.GridArray_Get(j, 0, grm_Parameter) '書式を取得
                                        Call E300Mei(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, 0) '明細クリア
                                        Call E300Ole(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex) 'スプレッドへ表示
                                    End If
                                End If
                            End If
                        Case "E410F"
                            If frmOpen.TableAdapter_Update = True Then
                                If S000Cls() = True Then
                                    If S000Opn() = True Then
                                        j = CInt(frmOpen.FpSpread1.Tag)
                                        frmOpen.Frm.GridArray_Get(j, 0, grm_Parameter) '書式を取得
                                        Call E400Mei(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, 0) '明細クリア
                                        Call E400Ole(frmOpen, j, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex) 'スプレッドへ表示

                                        k = CInt(frmOpen.FpSpread2.Tag)
                                        frmOpen.Frm.GridArray_Get(k, 0, grm_Parameter) '書式を取得
                                        Call E400Mei(frmOpen, k, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FpSpread1.Sheets(0).ActiveRowIndex)
                                        Call E400Ole(frmOpen, k, 20, grm_Parameter.bytKub, grm_Parameter.lngTbl, grm_Parameter.lngRec, frmOpen.FPspread2.Sheets(0).ActiveRowIndex) 'スプレッドへ表示
                                    End If
                                End If
                            End If
                    End Select
                Next
                '---------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    ' After the same flush, a record is chosen in a new T000F shown by T000Sho in
                    ' mode 2 for intTool; intCancel 0 means a record was picked, and lngRec(0)
                    ' holds its key.
                    Select Case frmOpen.Name
                        Case "E100F", "E200F", "E300F", "E400F", "E500F"
                            ' For E100F to E500F, tab 0 applies the record with E200Upd and any
                            ' other tab with E300Upd; a True result marks the host as changed.
                            Select Case frmOpen.TabControl1.SelectedIndex
                                Case 0
                                    Dim frmTable As New T000F
                                    Call T000Sho(frmTable, 2, 0, intTool, 0, Nothing)
                                    If frmTable.intCancel = 0 Then
                                        If E200Upd(frmOpen, frmTable.lngRec(0)) = True Then
                                            frmOpen.intChange = True
                                        End If
                                        ' The unlock on t_0020 runs whenever a record was picked,
                                        ' whether or not the update succeeded, so the row's lock
                                        ' is released even after a failed update; a failed unlock
                                        ' is logged with codes 7 to 10.
                                        If cbr_Table.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", intTool, frmTable.lngRec(0)) = True Then
                                        Else
                                            Log(7, cbr_Table.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                    frmTable = Nothing
                                Case Else
                                    Dim frmTable As New T000F
                                    Call T000Sho(frmTable, 2, 0, intTool, 0, Nothing)
                                    If frmTable.intCancel = 0 Then
                                        If E300Upd(frmOpen, frmTable.lngRec(0)) = True Then
                                            frmOpen.intChange = True
                                        End If
                                        If cbr_Table.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", intTool, frmTable.lngRec(0)) = True Then
                                        Else
                                            Log(8, cbr_Table.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                    frmTable = Nothing
                            End Select
                            Exit For
                        ' F100F uses E200Upd on tab 0 and F100Upd on other tabs, and after a
                        ' successful update also calls F100SyuFlg with 1 and 0.
                        Case "F100F"
                            Select Case frmOpen.TabControl1.SelectedIndex
                                Case 0
                                    Dim frmTable As New T000F
                                    Call T000Sho(frmTable, 2, 0, intTool, 0, Nothing)
                                    If frmTable.intCancel = 0 Then
                                        If E200Upd(frmOpen, frmTable.lngRec(0)) = True Then
                                            frmOpen.intChange = True
                                            Call F100SyuFlg(frmOpen, 1, 0)
                                        End If
                                        If cbr_Table.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", intTool, frmTable.lngRec(0)) = True Then
                                        Else
                                            Log(9, cbr_Table.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                    frmTable = Nothing
                                Case Else
                                    Dim frmTable As New T000F
                                    Call T000Sho(frmTable, 2, 0, intTool, 0, Nothing)
                                    If frmTable.intCancel = 0 Then
                                        If F100Upd(frmOpen, frmTable.lngRec(0)) = True Then
                                            frmOpen.intChange = True
                                            Call F100SyuFlg(frmOpen, 1, 0)
                                        End If
                                        If cbr_Table.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", intTool, frmTable.lngRec(0)) = True Then
                                        Else
                                            Log(10, cbr_Table.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                    frmTable = Nothing
                            End Select
                            Exit For
                    End Select
                Next

            ' Index 36 applies in list mode only: the first host form (E500F is not in this list)
            ' becomes N100F.actFrm, and the p12 menu opens at this form's location offset by the
            ' clicked button's location.
            Case 36 'より大きく１ｓｔ動作
                Select Case ComboBox0.SelectedIndex
                    Case 1
                        Exit Sub
                    Case Else

                End Select

                '---------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    Select Case frmOpen.Name
                        Case "E100F", "E200F", "E300F", "E400F", "F100F"
                            N100F.actFrm = frmOpen
                            N100F.p12.Show(Me.Location + Command_Renamed(Index).Location)
                            Exit For
                    End Select
                Next


            ' Index 37 turns a host's report output into a workbook edited directly in Excel. The
            ' user must confirm; No is the default button, and the answer is stored in
            ' My.Settings.Q000F_Action before it is tested.
            Case 37 'より大きく２ｎｄ動作
                Select Case ComboBox0.SelectedIndex
                    Case 1
                        Exit Sub
                    Case Else

                End Select

                '---------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    Select Case frmOpen.Name
                        Case "E200F", "E300F", "E400F", "E500F", "F100F"
                            Beep()
                            My.Settings.Q000F_Action = MessageBox.Show("出力イメージをエクセル上で直接編集できるようにします。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            Select Case My.Settings.Q000F_Action
                                Case DialogResult.Yes
                                    ' The progress display starts, then j is taken from
                                    ' frm.VSIT(0) as the index of the list tab whose
                                    ' SplitContainer and ListView are used further down.
                                    Call PBar(-1, 3, Me.Text & " 作成中")
                                    Call PBar(4, 0, "")

                                    ''20110711 'コピー印刷するが、！ＳＨｅ１ｔのリロードがｶｯﾄされているため、追加
                                    j = frm.VSIT(0).SelectedIndex
                                    ' For tool 1 on a tab whose caption contains 施工計画, comment
                                    ' printing is switched on and the pending rows in t_0012 and
                                    ' t_0013 are cleared; these rows use tin000 = intTool + 30 and
                                    ' int001 = -1, so with intTool 1 the deletes match tin000 31
                                    ' for the current lngUID.
                                    If intTool = 1 And frm.TabControl1.TabPages(j).Text.IndexOf("施工計画") > -1 Then
                                        My.Settings.PrintComment = True
                                        My.Settings.PrintComment_Count = 0
                                        sql = "DELETE FROM t_0012 WHERE tin000 = " & intTool + 30 & " AND int000 = " & lngUID & " AND int001 = " & -1
                                        cmm_Execute.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cmm_Execute.CommandText = sql
                                        ' A failed delete is logged (codes 11 and 12) and the
                                        ' conversion goes on.
                                        If cmm_Execute.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                                        Else
                                            Log(11, cmm_Execute.Exception, EventLogEntryType.Warning)
                                        End If
                                        sql = "DELETE FROM t_0013 WHERE tin000 = " & intTool + 30 & " AND int000 = " & lngUID & " AND int001 = " & -1
                                        cmm_Execute.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cmm_Execute.CommandText = sql
                                        If cmm_Execute.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                                        Else
                                            Log(12, cmm_Execute.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If

                                    '----
                                    Dim frmProgress As New Q000F '作成するフォーム
                                    ' Q000F builds the output for the host, with the first four
                                    ' characters of its name as the mode.
                                    frmProgress.Text = frmOpen.Text & " 作成中" '題名
                                    frmProgress.strMode = frmOpen.Name.Substring(0, 4) 'モード
                                    frmProgress.frm = frmOpen  '一覧元のＦｏｒｍをセット
                                    ' On OK, temp.xls is copied over the host's strFile, replacing
                                    ' it, so the host's own file holds the built output before the
                                    ' host is rebuilt from it.
                                    If frmProgress.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                                        ''20110516 '一時ファイルに変更がある場合
                                        Call IO.File.Copy(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & "temp.xls", System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frmOpen.strFile, True)
                                        Call PBar(4, 0, "")


                                        ' ItemArray is cut back to a single element before the
                                        ' host's grids, controls and tabs are torn down.
                                        ReDim ItemArray(0)
                                        Select Case frmOpen.Name
                                            Case "E200F"
                                            ' Only E300F and E400F own detail grids; E200F takes
                                            ' the empty case and skips this teardown.
                                            Case "E300F", "E400F"
                                                '20110902 '2番目の全選択イベントは無効
                                                Do Until s = True
                                                    ' Closing a form changes OpenForms while it is being
                                                    ' enumerated, so each pass closes only the first
                                                    ' E310F or E410F found and starts the scan again;
                                                    ' the loop ends after a pass that finds none and
                                                    ' leaves s True.
                                                    s = True

                                                    '----------------------------------------------------------------------------------
                                                    For Each frmI As Object In My.Application.OpenForms
                                                        If frmI.Name = "E310F" Or frmI.Name = "E410F" Then
                                                            ' Panel1 is moved back under the detail form itself
                                                            ' before that form is closed.
                                                            frmI.Panel1.Parent = frmI
                                                            frmI.Close()
                                                            s = False
                                                            Exit For
                                                        End If
                                                    Next
                                                Loop
                                                ' With the detail editors gone, the host's
                                                ' spreadsheet controls are unloaded and its grid
                                                ' array reset to the (0, 0) size.
                                                Call UnLoad_Grid(frmOpen) 'スプレッドコントロールアンロード

                                                frmOpen.GridArray_Dim(0, 0)
                                        End Select

                                        '-----------------------------------------------------------------------------------
                                        Call UnLoad_Control(frmOpen) 'コントロールアンロード
                                        ' Controls are unloaded next and their array reset to one
                                        ' element, then the tab pages are unloaded.
                                        frmOpen.ControlArray_ReDim(0)
                                        '-----------------------------------------------------------------------------------
                                        Call UnLoad_Tab(frmOpen) 'タブページアンロード
                                        ' i = 0 picks the first tab page, whose Panel0 and
                                        ' AxFramer0 are looked up by name; the framer is closed
                                        ' and the tab array shrunk before E900Tab rebuilds tab 0
                                        ' from the host's strFile.
                                        i = 0

                                        Dim p As System.Windows.Forms.Panel
                                        Dim f As AxDSOFramer.AxFramerControl

                                        p = frmOpen.TabControl2.TabPages(i).Controls("Panel" & i)
                                        f = p.Controls("AxFramer" & i)
                                        f.Close()
                                        f = Nothing
                                        p = Nothing
                                        frmOpen.TabPageArray_ReDim(0)
                                        Call E900Tab(frmOpen, frmOpen.strFile, 0, 1)
                                        '-----------------------------------------------------------------------------------
                                        Dim sc As SplitContainer = CType(frm.TabControl1.TabPages(j).Controls("SplitContainer" & j.ToString), SplitContainer)
                                        ' The ListView on list tab j is found by name, e.g. j = 2
                                        ' looks up SplitContainer2 and then ListView2 inside its
                                        ' second panel.
                                        Dim lv As ListView = CType(sc.Panel2.Controls("ListView" & j.ToString), ListView)
                                        Dim lvi As ListViewItem

                                        ' For each selected item, lngMID is the item name without
                                        ' its first character, e.g. an item named "A15" gives 15,
                                        ' and that item's rows in t_0012 and t_0013 with tin000 =
                                        ' intTool + 20 are deleted.
                                        For Each lvi In lv.Items
                                            If lvi.Selected = True Then
                                                lngMID = Mid(lvi.Name, 2)
                                                '--------------------------------------------------------------------------------------
                                                '20110412 '削除
                                                sql = "DELETE FROM t_0012 WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND int001 = " & lngMID
                                                cmm_Execute.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                cmm_Execute.CommandText = sql
                                                ' Failed deletes are logged as codes 13 and 14, and
                                                ' the next item is still processed.
                                                If cmm_Execute.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                                                Else
                                                    Log(13, cmm_Execute.Exception, EventLogEntryType.Warning)
                                                End If
                                                sql = "DELETE FROM t_0013 WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND int001 = " & lngMID
                                                cmm_Execute.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                cmm_Execute.CommandText = sql
                                                If cmm_Execute.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                                                Else
                                                    Log(14, cmm_Execute.Exception, EventLogEntryType.Warning)
                                                End If
                                                '--------------------------------------------------------------------------------------
                                            End If
                                        Next lvi


                                        ' With comment printing on, the pending rows (int001 = -1,
                                        ' tin000 = intTool + 30) are copied once per selected item
                                        ' into the same table, relabelled with tin000 = intTool +
                                        ' 20 and int001 = lngMID; for intTool 1 this turns 31/-1
                                        ' rows into 21/item rows.
                                        If My.Settings.PrintComment = True Then
                                            For Each lvi In lv.Items
                                                If lvi.Selected = True Then
                                                    lngMID = Mid(lvi.Name, 2)
                                                    ' i runs over 12 and 13, and Format pads it to four
                                                    ' digits, giving the table names t_0012 and t_0013.
                                                    For i = 12 To 13
                                                        sql = "t_" & Microsoft.VisualBasic.Compatibility.VB6.Support.Format(i, "0000")
                                                        sql = SQL_SELECT_FROM(sql)
                                                        ' The whole target table is opened with a dynamic
                                                        ' cursor and optimistic locking so AddNew and Update
                                                        ' can be used on it.
                                                        If rst_Common.Open(My.Settings.ADODB_ConnectionClass, rsts(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                                            Try
                                                                '20110408
                                                                '既存メモ
                                                                sql = SQL_SELECT_FROM("t_" & Microsoft.VisualBasic.Compatibility.VB6.Support.Format(i, "0000")) & " WHERE tin000 = " & intTool + 30 & " AND int000 = " & lngUID & " AND int001 = " & -1
                                                                ' The source rows are read forward-only and
                                                                ' read-only; an empty result or a failed MoveFirst
                                                                ' copies nothing.
                                                                If rst_Common.Open(My.Settings.ADODB_ConnectionClass, rsts(1), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                                    Try
                                                                        If rst_Common.MoveFirst(rsts(1)) = True Then
                                                                            ' Each source row becomes one new target row: every
                                                                            ' field is copied by name, then tin000 and int001
                                                                            ' are overwritten; the names always match because
                                                                            ' both recordsets come from the same table.
                                                                            Do Until rsts(1).BOF = True Or rsts(1).EOF = True
                                                                                If rst_Common.AddNew(rsts(0)) = True Then
                                                                                    For Each fld As Object In rsts(1).Fields
                                                                                        rsts(0).Fields(fld.Name).Value = rsts(1).Fields(fld.Name).Value
                                                                                    Next
                                                                                    rsts(0).Fields("tin000").Value = intTool + 20
                                                                                    rsts(0).Fields("int001").Value = lngMID
                                                                                    ' A failed Update is logged and the pending new row
                                                                                    ' cancelled, so the next AddNew does not carry the
                                                                                    ' failed row.
                                                                                    If rst_Common.Update(rsts(0)) = True Then
                                                                                    Else
                                                                                        Log(15, rst_Common.Exception, EventLogEntryType.Warning)
                                                                                        Call rst_Common.CancelUpdate(rsts(0)) 'キャンセル
                                                                                    End If
                                                                                Else
                                                                                    Log(16, rst_Common.Exception, EventLogEntryType.Warning)
                                                                                End If
                                                                                rsts(1).MoveNext()
                                                                            Loop
                                                                        End If
                                                                    Catch ex As Exception
                                                                        Log(17, ex.Message, EventLogEntryType.Error)
                                                                    Finally
                                                                        ' The source recordset is closed in Finally and the
                                                                        ' target in the outer Finally, so both are closed
                                                                        ' even when copying throws.
                                                                        Call rst_Common.Close(rsts(1))
                                                                    End Try
                                                                Else
                                                                    Log(18, rst_Common.Exception, EventLogEntryType.Warning)
                                                                End If
                                                            Catch ex As Exception
                                                                Log(19, ex.Message, EventLogEntryType.Error)
                                                            Finally
                                                                Call rst_Common.Close(rsts(0))
                                                            End Try
                                                        Else
                                                            Log(20, rst_Common.Exception, EventLogEntryType.Warning)
                                                        End If
                                                    Next

                                                End If
                                            Next
                                            '--------------------------------------------------------------------------------------
                                            frmOpen.blnShown = False
                                            ' When comment printing is on, the host is refreshed
                                            ' through E200Set with -1 while blnShown is False, and
                                            ' blnShown is restored afterwards.
                                            Call E200Set(frmOpen, -1, 0, 0)
                                            frmOpen.blnShown = True
                                        End If
                                        ' The host's OLE content is saved with 20 and E900Tmp is
                                        ' run on the host.
                                        Call OLE_SaveToFile(frmOpen, 20)
                                        Call E900Tmp(frmOpen)
                                        ' After intTyp is set, the edit-mode radio label is reset
                                        ' unless S100F_EditMode_Change is set, and ComboBox0 is
                                        ' switched to 1 so later clicks take the Excel-mode
                                        ' branches.
                                        intTyp = -2

                                        'ｴｸｾﾙ編集 20110419
                                        If My.Settings.S100F_EditMode_Change = False Then
                                            _Radio_0.Text = "ｴｸｾﾙ編集" 'ｴｸｾﾙに戻す
                                        End If
                                        '----

                                        ComboBox0.SelectedIndex = 1
                                        Call PBar(4, 0, "")

                                        Call PBar(1, 0, "")

                                        ' Both intChange and intChk are set on the host to record
                                        ' that the Excel output changed it.
                                        frmOpen.intChange = True    'Excel出力で変更

                                        frmOpen.intChk = True    'Excel出力で変更
                                    Else
                                        ' A cancelled build only closes the progress display; no
                                        ' file is copied and no tables are touched beyond the
                                        ' earlier deletes of pending rows.
                                        Call PBar(4, 0, "")
                                        Call PBar(4, 0, "")
                                        Call PBar(1, 0, "")
                                    End If
                                    ' PrintComment is turned back off after every confirmed run so
                                    ' the flag does not carry into the next one.
                                    My.Settings.PrintComment = False
                                ' No leaves the handler with nothing changed.
                                Case DialogResult.No
                                    Exit Sub
                            End Select
                            Exit For
                    End Select
                Next


            ' Index 38 applies in list mode only; Syoki runs for every open host form, since this
            ' loop has no Exit For.
            Case 38 'リセットシステム計算を求める
                '帳票ページに変更があるかは、変更時にＥＸＥ呼出でセットしてある
                Select Case ComboBox0.SelectedIndex
                    Case 1
                        Exit Sub
                    Case Else

                End Select
                '---------------------------------
                For Each frmOpen As Object In My.Application.OpenForms
                    Select Case frmOpen.Name
                        Case "E100F", "E200F", "E300F", "E400F", "E500F", "F100F"
                            '20110511
                            '注）シートの原価明細の初期計算
                            Call Syoki(frmOpen)

                    End Select
                Next


            Case 40 'Projectへ
                Call E900Cmd(Me, Index)

            Case 45
                ' Index 45 tiles the windows: this form becomes a 140-wide strip at the right of
                ' the working area and frmWork fills the rest; with a 1940 x 1050 working area,
                ' this form sits at x 1800 and frmWork is 1800 x 1050.
                Me.WindowState = FormWindowState.Normal
                Me.Location = New Point(SystemInformation.WorkingArea.Width - 140, 0)
                Me.Size = New Size(140, SystemInformation.WorkingArea.Height)
                frmWork.WindowState = FormWindowState.Normal
                frmWork.Location = New Point(0, 0)
                frmWork.Size = New Size(SystemInformation.WorkingArea.Width - 140, SystemInformation.WorkingArea.Height)
                If frmWork.tAppExcel IsNot Nothing Then
                    frmWork.tAppExcel.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal
                    frmWork.tAppExcel.Left = 0
                    frmWork.tAppExcel.Top = 0
                    ' Excel sizes are in points, and 0.75 converts pixels to points at 96 DPI; the
                    ' example above gives Excel 1350 x 787.5 at the top-left corner.
                    frmWork.tAppExcel.Width = (SystemInformation.WorkingArea.Width - 140) * 0.75
                    frmWork.tAppExcel.Height = SystemInformation.WorkingArea.Height * 0.75
                End If


                ' Focus then goes to the view matching ComboBox0: frmWork in list mode, or the
                ' Excel window found by caption in Excel mode.
                Select Case ComboBox0.SelectedIndex
                    Case 0
                        '一覧TO Project

                        frmWork.Activate()
                    Case 1
                        'Excel TO Project
                        Try
                            ' AppActivate throws when no window has the caption, so a failure here
                            ' is logged as code 21 and the layout steps below still run.
                            AppActivate(frmWork.tAppExcel.Caption)
                        Catch ex As Exception
                            Log(21, ex.Message, EventLogEntryType.Error)
                        End Try

                End Select


                For Each frmOpen As Object In My.Application.OpenForms
                    Select Case frmOpen.Name
                        Case "M500F"
                            ' M500F with intSet 3 takes the left third of the width across the
                            ' lower two thirds of the height; any other value takes the full
                            ' width, less the strip, across the lower two fifths. With 1800 x
                            ' 1050: intSet 3 gives (0, 350) and 600 x 700; otherwise (0, 630) and
                            ' 1800 x 420.
                            Select Case frmOpen.intSet
                                Case 3
                                    frmOpen.WindowState = System.Windows.Forms.FormWindowState.Normal
                                    frmOpen.Location = New Point(0, System.Windows.Forms.SystemInformation.WorkingArea.Height / 3 * 1)
                                    frmOpen.Size = New Size((SystemInformation.WorkingArea.Width - 140) / 3, (System.Windows.Forms.SystemInformation.WorkingArea.Height) / 3 * 2)
                                Case Else
                                    frmOpen.WindowState = System.Windows.Forms.FormWindowState.Normal
                                    frmOpen.Location = New Point(0, System.Windows.Forms.SystemInformation.WorkingArea.Height / 5 * 3)
                                    frmOpen.Size = New Size(SystemInformation.WorkingArea.Width - 140, (System.Windows.Forms.SystemInformation.WorkingArea.Height) / 5 * 2)
                            End Select
                            ' blnFromActivated is set before Activate so the flag is already in
                            ' place when the form is activated; only the first M500F is arranged.
                            frmOpen.blnFromActivated = True 'メニュー移動へ
                            frmOpen.Activate()

                            Exit For
                    End Select
                Next

                For Each frmOpen As Object In My.Application.OpenForms
                    Select Case frmOpen.Name
                        Case "M060F" 'エクセル連携フォームを動作
                            If frmOpen.mAppExcel IsNot Nothing Then
                                frmOpen.mAppExcel.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal
                                ' The M060F Excel window is placed right of the third-width M500F
                                ' area, across the lower two thirds, converted to points with
                                ' 0.75; with 1800 x 1050 it gets left 450, top 262.5, width 900
                                ' and height 525.
                                frmOpen.mAppExcel.Left = (SystemInformation.WorkingArea.Width - 140) / 3 * 0.75
                                frmOpen.mAppExcel.Top = (SystemInformation.WorkingArea.Height) / 3 * 1 * 0.75
                                frmOpen.mAppExcel.Width = (SystemInformation.WorkingArea.Width - 140) / 3 * 2 * 0.75
                                frmOpen.mAppExcel.Height = (SystemInformation.WorkingArea.Height) / 3 * 2 * 0.75
                                Try

                                    AppActivate(frmOpen.mAppExcel.Caption)
                                Catch ex As Exception
                                    Log(22, ex.Message, EventLogEntryType.Error)
                                End Try
                            End If

                            ' Only the first M060F is arranged; one without an open Excel is
                            ' skipped but still ends the scan.
                            Exit For

                    End Select
                Next


                '----------------------------------------------------------------------------
        End Select
        '--------------------------------------------
    End Sub
End Class
