' Saves or discards a template form's edits, and loads a stored template for it. F100Fun runs when
' the form finishes, and frm.intCancel and frm.intChange decide its path. With edits, it may ask
' for a new name and, if the form is hidden, shut Excel and run E900TmpUpd. It then runs
' F100PutHan, E000DelDat, E000PutSub/E000PutDat and E000DelDat for each selected list item;
' otherwise it only clears the work area, and it returns True when a step fails or the user backs
' out. F100Get reads the form's ids, looks up t_0011 rows keyed by tool+10 and tool+20, loads
' items through E000GetSub/E000GetDat and writes the stored workbook to a temp .xls named in
' frm.strFile. Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text

Imports ADODB
Imports System.IO

Partial Module F100B
    '
    Public Function F100Fun(ByRef frm As F100F) As Boolean
        '
        Dim blnCancel As Boolean
        '
        Dim lvw As System.Windows.Forms.ListView
        Dim lvi As System.Windows.Forms.ListViewItem
        '
        Dim short003 As Short = frm.frm.VSIT(0).SelectedIndex
        ' Controls are found by name: for tab index 2 the code looks up "SplitContainer2" in
        ' TabPages(2), then "ListView2" in its Panel2; a missing control leaves Nothing and the
        ' next member access throws.
        Dim splContainer As SplitContainer = CType(frm.frm.TabControl1.TabPages(short003).Controls("SplitContainer" & short003.ToString), SplitContainer)
        lvw = CType(splContainer.Panel2.Controls("ListView" & short003.ToString), ListView)
        '
        ReDim LoadArray(0)
        ' strName starts as Nothing and is handed to E000PutDat; only if it holds text afterwards
        ' does it become the parent form's caption.
        Dim strName As String = Nothing
        '
        If frm.intCancel = 0 Then
            ' intChange = -1 marks unsaved edits; this branch saves them, the Else branch only
            ' clears the work area.
            If frm.intChange = -1 Then
                Call PBar(-1, 2, frm.Text & " 保存中")
                Call PBar(4, 0, "")
                ' A template already converted to Excel asks whether to save under a new name
                ' before anything is written.
                If frm.intChk = True Then
                    ' テンプレート作成済み
                    Beep()
                    My.Settings.Q000F_Action = MessageBox.Show("このテンプレートはエクセル変換されています。名前を付けて保存しますか。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    ' Cancel leaves blnCancel False, so every later step is skipped and the
                    ' function returns True; Yes with an empty name (InputBox also gives "" when
                    ' dismissed) does the same.
                    Select Case My.Settings.Q000F_Action
                        Case MsgBoxResult.Cancel
                        Case MsgBoxResult.Yes
                            frm.strNam = InputBox("新しい名称を入力してください。", "名前をつけて保存", frm.Text)
                            If Len(frm.strNam) > 0 Then
                                ' intChk = 2 records that a rename was requested, with the name
                                ' kept in frm.strNam.
                                frm.intChk = 2
                                blnCancel = True
                            End If
                        Case MsgBoxResult.No
                            blnCancel = True
                    End Select
                Else
                    blnCancel = True
                End If
                ' Excel is shut down only when the form is already hidden; each step has its own
                ' Try, so one failure (logged with codes 1 to 5) does not stop the rest.
                If blnCancel = True AndAlso frm.Visible = False Then
                    If frm.tBooksExcel IsNot Nothing Then
                        Try
                            ' Alerts are turned off first so the closes and Quit below run without
                            ' Excel dialogs.
                            frm.tBooksExcel.Application.DisplayAlerts = False
                        Catch ex As Exception
                            Call Log(1, ex.Message, EventLogEntryType.Error)
                        Finally
                        End Try
                    End If
                    If frm.tAppExcel IsNot Nothing Then
                        Try
                            CType(frm.tAppExcel.ActiveWorkbook, Microsoft.Office.Interop.Excel.Workbook).Saved = True
                            CType(frm.tAppExcel.ActiveWorkbook, Microsoft.Office.Interop.Excel.Workbook).Save()
                        Catch ex As Exception
                            Call Log(2, ex.Message, EventLogEntryType.Error)
                        Finally
                        End Try
                    End If
                    If frm.tBookExcel IsNot Nothing Then
                        Try
                            frm.tBookExcel.Close(False)
                        Catch ex As Exception
                            Call Log(3, ex.Message, EventLogEntryType.Error)
                        Finally
                            ' The COM reference is released in Finally so it is freed even when
                            ' Close throws.
                            Call MRComObject(frm.tBookExcel)
                        End Try
                    End If
                    If frm.tBooksExcel IsNot Nothing Then
                        Try
                            frm.tBooksExcel.Close()
                        Catch ex As Exception
                            Call Log(4, ex.Message, EventLogEntryType.Error)
                        Finally
                            Call MRComObject(frm.tBooksExcel)
                        End Try
                    End If
                    If frm.tAppExcel IsNot Nothing Then
                        Try
                            Call E900DelBtn(frm)
                            Call Template_Close_Object(frm.tAppExcel)
                            CType(frm.tAppExcel, Microsoft.Office.Interop.Excel.Application).Quit()
                            frm.tAppExcel = Nothing
                        Catch ex As Exception
                            Call Log(5, ex.Message, EventLogEntryType.Error)
                        Finally
                            ' MRComID(frm.intID) runs whether or not E900DelBtn,
                            ' Template_Close_Object or Quit succeeded.
                            Call MRComID(frm.intID)
                        End Try
                    End If
                    ' blnCancel is reset before each selected item's call, so after the loop it is
                    ' True only if the last call succeeded; the first failure shows a message and
                    ' stops the loop. With no selected item blnCancel keeps its previous value.
                    For Each lvi In lvw.Items
                        If lvi.Selected = True Then
                            blnCancel = False
                            ' Item names carry a one-character prefix that Mid(name, 2) drops, so
                            ' an item named "x123" gives lngMID 123.
                            frm.lngMID = Mid(lvi.Name, 2)
                            If E900TmpUpd(frm) = True Then
                                blnCancel = True
                            Else
                                MessageBox.Show("エクセル編集ファイルを更新できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If
                        End If
                    Next
                End If
                If blnCancel = True Then
                    '
                    ' バーチャート定義 更新
                    blnCancel = False
                    ' F100PutHan runs once for the whole form, not per item.
                    If F100PutHan(frm) = True Then
                        ' OK
                        blnCancel = True
                    Else
                        ' NG
                        MessageBox.Show("バーチャートの定義を更新できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
                '
                If blnCancel = True Then
                    ' The (20, 10) work area is cleared before it is written again in the next
                    ' loop.
                    For Each lvi In lvw.Items
                        If lvi.Selected = True Then
                            blnCancel = False
                            frm.lngMID = CInt(Mid(lvi.Name, 2))
                            If E000B.E000DelDat(CType(frm, Form), 20, 10) = True Then
                                blnCancel = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If
                        End If
                    Next
                End If
                If blnCancel = True Then
                    ' LoadArray is reset to one element before the save pass, as at the top of the
                    ' function.
                    ReDim LoadArray(0)
                    For Each lvi In lvw.Items
                        If lvi.Selected = True Then
                            blnCancel = False
                            frm.lngMID = CInt(Mid(lvi.Name, 2))
                            ' E000PutDat runs only after E000PutSub succeeded; either failure
                            ' shows its own message and ends the loop with blnCancel False.
                            If E000B.E000PutSub(CType(frm, Form), 20, 10) = True Then
                                If E000B.E000PutDat(CType(frm, Form), 20, 10, strName) = True Then
                                    blnCancel = True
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
                If blnCancel = True Then
                    ReDim LoadArray(0)
                    For Each lvi In lvw.Items
                        If lvi.Selected = True Then
                            blnCancel = False
                            frm.lngMID = CInt(Mid(lvi.Name, 2))
                            ' After the save the (20, 20) area is cleared, the same call the
                            ' discard branches use.
                            If E000B.E000DelDat(CType(frm, Form), 20, 20) = True Then
                                blnCancel = True
                            Else
                                MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If
                        End If
                    Next
                End If
                Call PBar(4, 0, "")
                Call PBar(1, 0, "")
                ' blnCancel True here means every step succeeded: the parent caption takes strName
                ' (an empty string counts as Nothing in this comparison) and the parent is marked
                ' changed with intChange = -1. Otherwise the function returns True.
                If blnCancel = True Then
                    If strName <> Nothing Then
                        frm.frm.Text = strName
                    End If
                    frm.frm.intChange = -1
                Else
                    F100Fun = True
                End If
            Else
                ' No edits: only the (20, 20) area is cleared. Since blnCancel starts False here,
                ' having no selected item also gives a True result.
                Call PBar(-1, 2, " 終了中")
                Call PBar(4, 0, "")
                For Each lvi In lvw.Items
                    If lvi.Selected = True Then
                        blnCancel = False
                        frm.lngMID = CInt(Mid(lvi.Name, 2))
                        If E000B.E000DelDat(CType(frm, Form), 20, 20) = True Then
                            blnCancel = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit For
                        End If
                    End If
                Next
                Call PBar(4, 0, "")
                Call PBar(1, 0, "")
                If blnCancel = True Then
                    ' intCancel = -1 is set only when every clear succeeded.
                    frm.intCancel = -1
                Else
                    F100Fun = True
                End If
            End If
        Else
            If frm.intChange = -1 Then
                ' The prompt defaults to No; the answer is kept in My.Settings.Q000F_Action as in
                ' the save branch.
                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        Call PBar(-1, 2, " 終了中")
                        Call PBar(4, 0, "")
                        For Each lvi In lvw.Items
                            If lvi.Selected = True Then
                                blnCancel = False
                                frm.lngMID = CInt(Mid(lvi.Name, 2))
                                If E000B.E000DelDat(CType(frm, Form), 20, 20) = True Then
                                    blnCancel = True
                                Else
                                    MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End If
                            End If
                        Next
                        Call PBar(4, 0, "")
                        Call PBar(1, 0, "")
                        ' Yes returns False after a successful clear, and True if clearing failed
                        ' or no item was selected.
                        If blnCancel = True Then
                        Else
                            F100Fun = True
                        End If
                    Case MsgBoxResult.No
                        ' No returns True without touching the work area.
                        F100Fun = True
                End Select
            Else
                ' Cancel without edits: the same clear as above, with a True result on failure or
                ' when no item is selected.
                Call PBar(-1, 2, " 終了中")
                Call PBar(4, 0, "")
                For Each lvi In lvw.Items
                    If lvi.Selected = True Then
                        blnCancel = False
                        frm.lngMID = CInt(Mid(lvi.Name, 2))
                        If E000B.E000DelDat(CType(frm, Form), 20, 20) = True Then
                            blnCancel = True
                        Else
                            MessageBox.Show("作業領域を削除できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit For
                        End If
                    End If
                Next
                Call PBar(4, 0, "")
                Call PBar(1, 0, "")
                If blnCancel = True Then
                Else
                    F100Fun = True
                End If
            End If
        End If
    End Function
#Region "Copy"
#Region "テンプレート 呼び出し"
    ''' <summary>
    ''' Returns True once the template workbook is written to the temp folder; on each False path
    ''' strException explains why. frm is late-bound, so intTool, lngUID, lngMID and strFile are
    ''' resolved at run time. byt010 and lng010 go to E000GetSub, and lng010 is set to -1 when no
    ''' tool+10 row exists.
    ''' </summary>
    Public Function F100Get(ByRef frm As Object, ByRef intTab As Short, ByRef byt010 As Byte, ByRef lng010 As Integer, ByRef lng011 As Integer, ByRef strCap As String, ByRef strException As String) As Boolean
        '
        Dim ADOR As New ADODB_Processing.Recordset
        Dim ADOS(1) As ADODB.Recordset
        Dim blnFlg As Boolean
        '
        Dim short000 As Short
        Dim int000 As Integer
        Dim int001 As Integer
        Dim strFil As String
        Dim strSQL(6) As String
        '
        short000 = frm.intTool
        int000 = frm.lngUID
        int001 = frm.lngMID
        '
        'テンプレート情報 取得
        strSQL(0) = SQL_SELECT_FROM("t_0011")
        ' Rows in t_0011 are keyed by tin000 = tool + offset: for intTool 3 this query looks for
        ' tin000 13 and the file query below for 23.
        strSQL(1) = " WHERE tin000 = " & (short000 + 10)
        strSQL(2) = " AND int000 = " & int000
        strSQL(3) = " AND int001 = " & int001
        '
        If ADOR.Open(My.Settings.ADODB_ConnectionClass, ADOS(0), strSQL(0) & strSQL(1) & strSQL(2) & strSQL(3), ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                ' When a tool+10 row exists, items are read with source code 10; otherwise
                ' E000GetSub gets 0 and lng010 becomes -1. Both paths read item data with (10,
                ' 20).
                If ADOS(0).BOF = False And ADOS(0).EOF = False Then
                    If E000B.E000GetSub(frm, 10, 20, intTab, byt010, lng010) = True Then     '０:項目 取得
                        If E000B.E000GetDat(frm, 10, 20) = True Then     '２:項目データ 取得
                            blnFlg = True
                        Else
                            strException = "項目データを読み込みできません。"
                            Return False
                        End If
                    Else
                        strException = "テンプレートがありません。"
                        Return False
                    End If
                Else
                    If E000B.E000GetSub(frm, 0, 20, intTab, byt010, lng010) = True Then     '０:項目 取得
                        If E000B.E000GetDat(frm, 10, 20) = True Then     '２:項目データ 取得
                            lng010 = -1
                            blnFlg = True
                        Else
                            strException = "項目データを読み込みできません。"
                            Return False
                        End If
                    Else
                        strException = "テンプレートがありません。"
                        Return False
                    End If
                End If
                ' blnFlg is True whenever control gets here, since each failing path above has
                ' already returned.
                If blnFlg = True Then
                    'テンプレートファイル データ 取得
                    strSQL(0) = SQL_SELECT_FROM("t_0011")
                    strSQL(1) = " WHERE tin000 = " & (short000 + 20)
                    strSQL(2) = " AND int000 = " & int000
                    strSQL(3) = " AND int001 = " & int001
                    '
                    If ADOR.Open(My.Settings.ADODB_ConnectionClass, ADOS(1), strSQL(0) & strSQL(1) & strSQL(2) & strSQL(3), ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If ADOS(1).BOF = False And ADOS(1).EOF = False Then
                                ' For example, strCap "Plan A" with int000 5 and int001 7 gives
                                ' "Plan A-5-7.xls" if ValidFileName leaves the caption unchanged.
                                strFil = ValidFileName(strCap) & "-" & ADOS(1).Fields("int000").Value.ToString & "-" & ADOS(1).Fields("int001").Value.ToString & ".xls"
                                Dim BStream As ADODB.Stream = New ADODB.Stream
                                Try
                                With BStream
                                    .Type = ADODB.StreamTypeEnum.adTypeBinary
                                    .Open()
                                    .Write(ADOS(1).Fields("ima010").Value)
                                    ' The bytes in ima010 go to the temp path under
                                    ' Manufacturer\ProductName, overwriting a file of the same
                                    ' name; the folder is not created here.
                                    .SaveToFile(System.IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFil, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                    .Close()
                                    ' BStream is cleared after a normal close so the Finally only
                                    ' closes a stream left open by an exception; the With block
                                    ' holds its own reference, so clearing the variable does not
                                    ' affect it.
                                    BStream = Nothing
                                End With
                                Finally
                                    If BStream IsNot Nothing AndAlso BStream.State = ADODB.ObjectStateEnum.adStateOpen Then
                                        BStream.Close()
                                    End If
                                End Try
                                ' Only the file name, not its folder, is stored in frm.strFile.
                                frm.strFile = strFil
                                Return True
                            Else
                                strException = "テンプレートがありません。"
                                Return False
                            End If
                        Catch ex As Exception
                            Call Log(1, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            Return False
                        Finally
                            ' On a return from inside, this Finally closes ADOS(1) before the
                            ' outer Finally closes ADOS(0).
                            Call ADOR.Close(ADOS(1))
                        End Try
                    Else
                        Call Log(2, ADOR.Exception, EventLogEntryType.Warning)
                        strException = ADOR.Exception & " テンプレートがありません。"
                        Return False
                    End If
                Else
                End If
            Catch ex As Exception
                ' Log codes tell the failure points apart: 1 the file step, 2 and 4 failed opens,
                ' 3 this outer block.
                Call Log(3, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                Call ADOR.Close(ADOS(0))
            End Try
        Else
            Call Log(4, ADOR.Exception, EventLogEntryType.Warning)
            strException = ADOR.Exception & " ファイルが不正です。"
            Return False
        End If
        '
    End Function
#End Region
#End Region
End Module
