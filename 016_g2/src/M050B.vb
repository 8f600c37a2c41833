' Opens the detail form M050F for one record, keyed by bytKub, lngTbl and lngRec, and moves that
' record's rows between tin000 partitions of a pair of tables. M050Sho either reuses a matching
' open form or builds a new one. It then docks the form's Frame(0) into the caller's last tab
' (mode 0, bytID 0) or shows the form as an editor (mode 1, bytID 20). Both paths end by calling
' M050Mei to refill the grid and M050Ole to load the selected row's stored workbook into the
' embedded viewer, and M050Mnu repeats that pair after each successful menu action. M050DelDat,
' M050GetDat, M050GetCou and M050PutDat each walk the main table t_<lngTbl> and its companion
' t_<lngTbl+5>, selecting rows by tin000 = bytKub plus an offset and int000 = lngRec; M050GetDat
' and M050GetCou also record the main table's highest int001 in the form's t_2050_int001_Count.
Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.Compatibility
Module M050B
    '-----------------------------------------------------------------------
    Public Function M050Sho(ByRef frm As Object, _
                    ByRef bytKub As Byte, _
                    ByRef lngTbl As Integer, _
                    ByRef lngRec As Integer, _
                    ByRef intMode As Short, _
                    ByRef strTxt As String) As Boolean
        '-----------------------------------------------------------------------
        Dim intRet As Short
        ' Shows the M050F form for the record keyed by bytKub, lngTbl and lngRec in mode intMode
        ' and returns True once it is shown or docked; a refused edit leaves the result False. frm
        ' is the caller whose VSIF(0) tab strip receives Frame(0) in mode 0, always into the last
        ' existing tab page. frm1 is declared as Object, so its M050F members are reached through
        ' late binding.
        Dim frm1 As Object = Nothing
        Dim rsData As New ADODB_Processing.Recordset
        Dim rsSch(0) As ADODB.Recordset
        Dim Spread As FpSpread
        Dim wfFrm As M900F
        Dim frmC As M050F
        Dim wfFrm1 As M900F
        ' blnNew becomes True when an already open M050F matches the key, so True here means
        ' reuse, not creation.
        Dim blnNew As Boolean
        Dim intMax As Integer
        Dim strMax As String
        ' Choose maps intMode 0 to the first label and 1 to the second; for any other mode it
        ' gives Nothing and the caption gets no mode word. The first PBar call passes -1 with a
        ' count of 5 and the caption, later calls pass 4 with empty values, and the Finally block
        ' ends with 1.
        intRet = -1 : intMax = 5 : strMax = strTxt & Choose(intMode + 1, "選択", "保守") & " 起動中"
        PBar(intRet, intMax, strMax)
        intRet = 4 : intMax = 0 : strMax = "" : PBar(intRet, intMax, strMax)
        Try
            ' Only forms named M050F are compared; AndAlso keeps the late-bound bytKub, lngTbl and
            ' lngRec reads away from other forms. The three key tests are joined with And, so all
            ' three are evaluated.
            For Each frm1 In My.Application.OpenForms
                If frm1.Name = "M050F" AndAlso (frm1.bytKub = bytKub And frm1.lngTbl = lngTbl And frm1.lngRec = lngRec) Then
                    blnNew = True
                    Exit For
                End If
            Next
            If blnNew Then
                intRet = 4 : intMax = 0 : strMax = "" : PBar(intRet, intMax, strMax)
                ' On reuse, only the mode and the flags that M050Fun reads are reset. intCancel
                ' True with intChange False lets a later cancel pass without a prompt.
                frm1.intMode = intMode
                intRet = 4 : intMax = 0 : strMax = "" : PBar(intRet, intMax, strMax)
                intRet = 4 : intMax = 0 : strMax = "" : PBar(intRet, intMax, strMax)
                frm1.intCancel = True
                frm1.intChange = False
                ' blnShown stays False while the grid and viewer are reloaded and is set True only
                ' after both calls.
                frm1.blnShown = False
                Select Case intMode
                    Case 0
                        frm1.Option_Renamed(0).Checked = True

                        ' The tab's Tag holds the key as bytKub, lngTbl and lngRec separated by
                        ' carriage returns, e.g. "1" & vbCr & "2050" & vbCr & "15".
                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Text = frm1.Text
                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Tag = CStr(bytKub) & vbCr & CStr(lngTbl) & vbCr & CStr(lngRec)
                        frm1.Frame(0).Parent = frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1)
                        ' bytID 0 selects the rows stored under tin000 = bytKub. M050Ole is given
                        ' the grid's active row, so the viewer matches the row M050Mei kept
                        ' active.
                        Call M050Mei(frm1, 0, 0, bytKub, lngTbl, lngRec)
                        Call M050Ole(frm1, 0, 0, bytKub, lngTbl, lngRec, _
                                    frm1._TDBGrid_0.Sheets(0).ActiveRowIndex)
                        frm1.blnShown = True
                        M050Sho = True
                    Case 1
                        frm1.Option_Renamed(1).Checked = True

                        ' Setting option 1 and reading it straight back detects a switch that did
                        ' not stick. In that case the edit is refused with a beep, the reused form
                        ' is left as it was and the function returns False.
                        If frm1.Option_Renamed(1).Checked = False Then
                            Call Beep()
                            MessageBox.Show("他の機械で編集中です。実行できません。", _
                                            "確認", _
                                            MessageBoxButtons.OK, _
                                            MessageBoxIcon.Exclamation)
                        Else
                            ' Edit mode reads the tin000 = bytKub + 20 rows, e.g. 21 for bytKub 1.
                            ' A sum above 255 does not fit a Byte and raises an overflow, which
                            ' the outer Catch logs.
                            frm1.Show()
                            Call M050Mei(frm1, 0, 20, bytKub, lngTbl, lngRec)
                            Call M050Ole(frm1, 0, 20, bytKub, lngTbl, lngRec, _
                                        frm1._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            frm1.blnShown = True
                            ' M900Sho receives a fresh M900F each time, together with the M050F
                            ' form it works with.
                            wfFrm = New M900F
                            Call M900Sho(wfFrm, frm1)
                            M050Sho = True
                        End If
                End Select
            Else
                ' The key properties are set before any load, because M050Get, M050Mei and M050Ole
                ' read them from the form to address the record.
                frmC = New M050F
                frmC.frm = My.Forms.N100F

                frmC.Icon = My.Resources.ico1001
                Font_Size(frmC)
                intRet = 4 : intMax = 0 : strMax = "" : PBar(intRet, intMax, strMax)

                frmC.Text = strTxt
                frmC.intMode = intMode
                frmC.bytKub = bytKub
                frmC.lngTbl = lngTbl
                frmC.lngRec = lngRec

                intRet = 4 : intMax = 0 : strMax = "" : PBar(intRet, intMax, strMax)
                intRet = 4 : intMax = 0 : strMax = "" : PBar(intRet, intMax, strMax)
                ' intRet is reset to 0 and passed ByRef as the table offset, so M050Get loads the
                ' grid from t_<lngTbl + 0>.
                frmC.GridArray_ReDim(0, 0)
                Spread = frmC._TDBGrid_0
                Spread.Tag = 0 : intRet = 0
                Call M050Get(frmC, Spread, intRet)
                ' When OLE_Set accepts the form, the viewer _OLE_5 loses its title bar, toolbars
                ' and border and sits at the top-left of viewport 5. Label(5) fills the area on
                ' top of it and is the placeholder shown when there is no workbook. Otherwise the
                ' viewer panel is collapsed.
                If OLE_Set(frmC, 0, Nothing) Then
                    With frmC
                        ._OLE_5.Titlebar = False
                        ._OLE_5.Toolbars = False
                        ._OLE_5.BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
                        ._OLE_5.Parent = frmC._VSViewPort_5
                        ._OLE_5.Top = 0
                        ._OLE_5.Left = 0
                        frmC.Label(5).Dock = DockStyle.Fill
                        frmC.Label(5).BringToFront()
                        frmC._VSViewPort_5.Enabled = False
                        frmC._VSViewPort_5.Top = 0
                        frmC._VSViewPort_5.Left = 0
                        frmC.Label(5).Visible = True
                    End With
                Else
                    frmC.SplitContainer1.Panel2Collapsed = True
                End If
                With frmC
                    Select Case intMode
                        Case 0
                            .Option_Renamed(0).Checked = True
                            ' The form is shown minimized and owned by N100F, then hidden at once.
                            ' Its window stays hidden while its Frame(0) is moved into the
                            ' caller's tab.
                            .WindowState = FormWindowState.Minimized
                            .Show(My.Forms.N100F)
                            .Hide()

                            frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Text = .Text
                            frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Tag = CStr(bytKub) & vbCr & CStr(lngTbl) & vbCr & CStr(lngRec)
                            .Frame(0).Parent = frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1)
                            Call M050Mei(frmC, 0, 0, bytKub, lngTbl, lngRec)
                            Call M050Ole(frmC, 0, 0, bytKub, lngTbl, lngRec, _
                                        frmC._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            M050Sho = True
                        Case 1
                            .Option_Renamed(1).Checked = True

                            ' This is the same stuck-option check as on the reuse path, but here
                            ' the new form is disposed and the function exits with False. The
                            ' Finally block still issues the closing PBar calls.
                            If .Option_Renamed(1).Checked = False Then
                                Call Beep()
                                MessageBox.Show("他の機械で編集中です。実行できません。", _
                                                "確認", _
                                                MessageBoxButtons.OK, _
                                                MessageBoxIcon.Exclamation)
                                M050Sho = False
                                .Dispose()
                                Exit Function
                            End If
                            .Show(My.Forms.N100F)
                            Call M050Mei(frmC, 0, 20, bytKub, lngTbl, lngRec)
                            Call M050Ole(frmC, 0, 20, bytKub, lngTbl, lngRec, _
                                        frmC._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            wfFrm1 = New M900F
                            Call M900Sho(wfFrm1, frmC)
                            M050Sho = True
                    End Select
                End With
            End If
        Catch exErr As Exception
            ' Any exception is logged, and the result stays at whatever was assigned, normally
            ' False because True is set only at the end of each branch.
            Call Log(1, exErr.Message, EventLogEntryType.Error)
        Finally
            ' Runs on every exit, including the Exit Function after a refused edit.
            intRet = 4 : intMax = 0 : strMax = "" : PBar(intRet, intMax, strMax)
            intRet = 1 : intMax = 0 : strMax = "" : PBar(intRet, intMax, strMax)
        End Try
    End Function
    '-----------------------------------------------------------------------
    Public Function M050Fun(ByRef frm As M050F) As Boolean
        '-----------------------------------------------------------------------
        If frm.intLoc = -1 Then
            ' Acts only when intLoc is -1. It returns True only when the user declines to discard
            ' unsaved changes; otherwise it switches the form back to option 0 and returns False.
            ' With intCancel False no prompt appears, and with intCancel True a prompt appears
            ' only when intChange is set.
            If frm.intCancel = False Then
                frm.Option_Renamed(0).Checked = True
            Else
                If frm.intChange = True Then
                    ' MessageBox.Show returns a DialogResult that is kept in the Q000F_Action
                    ' setting and compared with MsgBoxResult values; both enumerations use the
                    ' same numbers for Yes and No. Button2 makes No the default.
                    My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", _
                                         "確認", _
                                         MessageBoxButtons.YesNo, _
                                         MessageBoxIcon.Question, _
                                         MessageBoxDefaultButton.Button2)
                    Select Case My.Settings.Q000F_Action
                        Case MsgBoxResult.Yes
                            frm.intChange = False
                            frm.Option_Renamed(0).Checked = True
                        Case MsgBoxResult.No
                            ' True tells the caller the user chose to keep editing; the option is
                            ' left unchanged.
                            M050Fun = True
                            Exit Function
                    End Select
                Else
                    frm.Option_Renamed(0).Checked = True
                End If
            End If
        End If
    End Function
    '-----------------------------------------------------------------------
    Public Sub M050Mnu(ByRef frm As M050F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        '-----------------------------------------------------------------------
        Dim bytKub As Byte
        ' Dispatches a menu command. mn0 picks the group, mn1 the command and mn2 an argument
        ' passed through. Every successful change ends with M000Upd and the M050Mei and M050Ole
        ' pair using bytID 20, so the grid and viewer show the edited rows.
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim intToID As Short
        Dim intFromID As Short

        Dim Spread As FpSpread = Nothing
        Dim strFile As String = ""

        Dim wfBoo As Boolean

        Dim intInd As Short

        Dim k As Integer
        Select Case mn0
            Case 0
                bytKub = frm.bytKub
                lngTbl = frm.lngTbl
                lngRec = frm.lngRec

                ' The record key is narrowed to Short for the T200 calls, with lngTbl as the
                ' source id and lngRec as the target id. Values above 32767 overflow CShort.
                intFromID = CShort(lngTbl)
                intToID = CShort(lngRec)

                Select Case mn1
                    Case 6  'Copy
                        ' Copy passes mn2 and the key to T200Out and does no refresh afterwards.
                        If T200Out(mn2, intToID, intFromID) Then

                        End If
                    Case 7  'Paste
                        ' Paste passes mn2 + 10 to T200Ins, e.g. 3 becomes 13. On success the form
                        ' is marked changed and saved with M000Upd; M050GetCou then recomputes the
                        ' int001 counter from the bytID 20 rows, and the grid and viewer are
                        ' reloaded.
                        If T200Ins(CShort(mn2 + 10), intToID, intFromID) Then
                            frm.intChange = True
                            If M000Upd(frm) Then
                                If M050GetCou(frm, 20, frm.bytKub, frm.lngTbl, frm.lngRec) Then
                                End If
                                Call M050Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)
                                Call M050Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            End If
                        End If
                End Select
            Case 1
                Select Case mn1
                    Case 1  '明細切取
                        ' The selected detail index comes from SplitContainer1.Tag; an empty or
                        ' Nothing Tag gives Len 0 and only a beep. Index 5 is refused for every
                        ' detail command.
                        If Len(frm.SplitContainer1.Tag) Then
                            intInd = CShort(frm.SplitContainer1.Tag)
                            If intInd = 5 Then
                                Call Beep()
                                Exit Sub
                            End If
                            Call Beep()
                            ' Cut asks first, with No as the default; any answer but Yes leaves
                            ' with no change.
                            My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を切り取ります、よろしいですか。", _
                                                 "確認", _
                                                 MessageBoxButtons.YesNo, _
                                                 MessageBoxIcon.Question, _
                                                 MessageBoxDefaultButton.Button2)
                            Select Case My.Settings.Q000F_Action
                                Case MsgBoxResult.Yes

                                Case MsgBoxResult.No
                                    Exit Sub
                                Case Else
                                    Exit Sub
                            End Select
                            ' Cut runs in order: delete the record's rows in partition bytKub +
                            ' Work_ID of both tables, save, copy the selected detail with M000Cop,
                            ' delete it with M000Del, mark the form changed, save again and
                            ' reload. Any step returning False stops the chain without a message.
                            wfBoo = M050DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec)
                            If wfBoo Then
                                If M000Upd(frm) Then
                                    If M000Cop(frm, intInd, 0) Then
                                        If M000Del(frm, intInd) Then
                                            frm.intChange = True
                                            If M000Upd(frm) Then
                                                Call M050Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)
                                                Call M050Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            Call Beep()
                        End If
                    Case 2  '明細複写
                        If Len(frm.SplitContainer1.Tag) Then
                            intInd = CShort(frm.SplitContainer1.Tag)
                            If intInd = 5 Then
                                Call Beep()
                                Exit Sub
                            End If
                            ' Copy follows the cut sequence without M000Del, so the form is not
                            ' marked changed. The reload runs whether or not M000Cop succeeded.
                            wfBoo = M050DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec)
                            If wfBoo Then
                                If M000Upd(frm) Then
                                    If M000Cop(frm, intInd, 0) Then
                                    End If
                                    Call M050Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)
                                    Call M050Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                End If
                            End If
                        Else
                            Call Beep()
                        End If
                    Case 3  '明細貼付
                        If Len(frm.SplitContainer1.Tag) Then
                            intInd = CShort(frm.SplitContainer1.Tag)
                            If intInd = 5 Then
                                Call Beep()
                                Exit Sub
                            End If
                            ' Paste hands intInd, 0 and -1 to M000Pst; on success it marks the
                            ' form changed, saves and reloads.
                            If M000Pst(frm, intInd, 0, -1) Then
                                frm.intChange = True
                                If M000Upd(frm) Then
                                    Call M050Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)
                                    Call M050Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                End If
                            End If
                        Else
                            Call Beep()
                        End If
                    Case 8  '改行インサート

                    Case 9  '明細削除
                        If Len(frm.SplitContainer1.Tag) Then
                            intInd = CShort(frm.SplitContainer1.Tag)
                            If intInd = 5 Then
                                Call Beep()
                                Exit Sub
                            End If
                            ' Delete also confirms first. M000Upd runs both before and after
                            ' M000Del.
                            Call Beep()
                            My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を削除します、よろしいですか。", _
                                                 "確認", _
                                                 MessageBoxButtons.YesNo, _
                                                 MessageBoxIcon.Question, _
                                                 MessageBoxDefaultButton.Button2)
                            Select Case My.Settings.Q000F_Action
                                Case MsgBoxResult.Yes

                                Case MsgBoxResult.No
                                    Exit Sub
                                Case Else
                                    Exit Sub
                            End Select
                            If M000Upd(frm) Then
                                If M000Del(frm, intInd) Then
                                    frm.intChange = True
                                    If M000Upd(frm) Then
                                        Call M050Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec)
                                        Call M050Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                    End If
                                End If
                            End If
                        Else
                            Call Beep()
                        End If
                    Case 70 '挿入_ファイル
                        ' For the attachment commands, intInd is not taken from the Tag; it is
                        ' passed ByRef to OLE_Ind along with strFile and k. When the current row
                        ' has no attachment, a new entry is allowed only on the last grid row,
                        ' which is the blank * row M050Mei appends when intLoc is -1.
                        If frm.OLE_Ind(intInd, strFile, k) Then
                            ' OLE_File receives strFile and the placeholder's visibility;
                            ' OLE_Edit_Mas runs only when OLE_File returns True.
                            If OLE_File(frm, strFile, frm.Label(5).Visible) Then
                                Call OLE_Edit_Mas(frm, intInd, strFile, k)
                            End If
                        Else
                            Spread = frm._TDBGrid_0
                            If Spread.Sheets(0).ActiveRowIndex = Spread.Sheets(0).RowCount - 1 Then
                                If frm.OLE_New(intInd, strFile, k) Then
                                    If OLE_File(frm, strFile, frm.Label(5).Visible) Then
                                        ' The placeholder is hidden before a newly created entry
                                        ' is edited.
                                        frm.Label(5).Visible = False
                                        Call OLE_Edit_Mas(frm, intInd, strFile, k)
                                    End If
                                End If
                            End If
                        End If
                    Case 71 '編集
                        ' Edit skips the file step and calls OLE_Edit_Mas directly for an existing
                        ' entry or a new last-row entry.
                        If frm.OLE_Ind(intInd, strFile, k) Then
                            Call OLE_Edit_Mas(frm, intInd, strFile, k)
                        Else
                            Spread = frm._TDBGrid_0
                            If Spread.Sheets(0).ActiveRowIndex = Spread.Sheets(0).RowCount - 1 Then
                                If frm.OLE_New(intInd, strFile, k) Then
                                    frm.Label(5).Visible = False
                                    Call OLE_Edit_Mas(frm, intInd, strFile, k)
                                End If
                            End If
                        End If
                    Case 72 '挿入_添付ファイル
                        If frm.OLE_Ind(intInd, strFile, k) Then
                            ' Same flow as the file insert, but through OLE_File_FJ with False as
                            ' its second argument.
                            If OLE_File_FJ(frm, False, strFile, frm.Label(5).Visible) Then
                                Call OLE_Edit_Mas(frm, intInd, strFile, k)
                            End If
                        Else
                            Spread = frm._TDBGrid_0
                            If Spread.Sheets(0).ActiveRowIndex = Spread.Sheets(0).RowCount - 1 Then
                                If frm.OLE_New(intInd, strFile, k) Then
                                    If OLE_File_FJ(frm, False, strFile, frm.Label(5).Visible) Then
                                        frm.Label(5).Visible = False
                                        Call OLE_Edit_Mas(frm, intInd, strFile, k)
                                    End If
                                End If
                            End If
                        End If

                End Select
            Case 2
        End Select
    End Sub
    '-----------------------------------------------------------------------
    Public Sub M050Get(ByRef frm As M050F, ByRef Spread As FpSpread, ByRef intInd As Short)
        '-----------------------------------------------------------------------
        Dim bytKub As Byte
        ' Loads Spread through Load_Spread_Master from table t_<lngTbl + intInd> of the form's
        ' record. For example, lngTbl 2050 with intInd 5 reads from 2055.
        Dim lngTbl As Integer
        Dim lngRec As Integer
        bytKub = frm.bytKub
        lngTbl = frm.lngTbl + intInd
        lngRec = frm.lngRec

        Call Load_Spread_Master(frm, Spread, intInd, bytKub, lngTbl, lngRec)
    End Sub
    '-----------------------------------------------------------------------
    Public Function M050DelDat(ByVal frm As Object, _
                    ByRef bytToID As Byte, _
                    ByRef bytKub As Byte, _
                    ByRef lngTbl As Integer, _
                    ByRef lngRec As Integer) As Boolean
        '-----------------------------------------------------------------------
        Dim rsData As New ADODB_Processing.Command
        ' Deletes the record's rows in partition tin000 = bytKub + bytToID from the main table and
        ' then its +5 companion. For example, bytKub 1, bytToID 20, lngRec 15 and lngTbl 2050
        ' delete tin000 = 21 AND int000 = 15 from t_2050, then t_2055. The first failed statement
        ' is logged and returns False, and a delete already run on the first table stays in
        ' effect.
        Dim i As Integer
        Dim intInd As Integer
        For i = 1 To 2
            ' Choose(i, 0, 5) yields offset 0, then 5. VB6.Format pads the table number to four
            ' digits, so lngTbl 50 becomes t_0050.
            intInd = Choose(i, 0, 5)
            With rsData
                .CommandType = 1 '=CommandType.adCmdText
                .CommandText = "DELETE FROM " & _
                                "t_" & _
                                VB6.Format(lngTbl + intInd, "0000") & _
                                " WHERE tin000 = " & CStr(CByte(bytKub + bytToID)) & _
                                " AND int000 = " & CStr(lngRec)
            End With
            If rsData.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) Then
            Else
                Call Log(1, rsData.Exception, EventLogEntryType.Warning)
                M050DelDat = False
                Exit Function
            End If
        Next
        M050DelDat = True
    End Function
    '-----------------------------------------------------------------------
    Public Function M050GetDat(ByVal frm As Object, _
                    ByRef bytFromID As Byte, _
                    ByRef bytToID As Byte, _
                    ByRef bytKub As Byte, _
                    ByRef lngTbl As Integer, _
                    ByRef lngRec As Integer) As Boolean
        '-----------------------------------------------------------------------
        Dim rsData As New ADODB_Processing.Recordset
        ' Copies every row of the record from partition bytKub + bytFromID to bytKub + bytToID in
        ' both tables, keeping all columns except tin000. It leaves in frm.t_2050_int001_Count the
        ' larger of a seed and the main table's highest copied int001. Each failure point logs its
        ' own code and returns False, and rows already added stay in place.
        Dim rs(1) As ADODB.Recordset
        Dim fld As ADODB.Field
        Dim i As Integer
        Dim intInd As Integer
        Dim intPrm As Integer
        Dim intCou As Integer
        Dim wfStr As String
        Dim exErr As Exception

        ' The counter seed is the form's lngUser when N100F is in mode 2 and 0 otherwise, so in
        ' mode 2 the counter never falls below lngUser.
        Select Case My.Forms.N100F.intMode
            Case 2
                frm.t_2050_int001_Count = frm.lngUser
            Case Else
                frm.t_2050_int001_Count = 0
        End Select
        For i = 1 To 2
            intInd = Choose(i, 0, 5)
            intPrm = 0
            wfStr = "t_" & _
                    VB6.Format(lngTbl + intInd, "0000")
            wfStr = SQL_SELECT_FROM(wfStr)
            ' rs(0) opens the whole target table with a dynamic, optimistic cursor to receive
            ' AddNew rows; rs(1) reads the source rows forward-only and read-only, ordered by
            ' int001.
            If rsData.Open(My.Settings.ADODB_ConnectionClass, _
                            rs(0), wfStr, _
                            ADODB.CursorTypeEnum.adOpenDynamic, _
                            ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    wfStr = "t_" & _
                                VB6.Format(lngTbl + intInd, "0000")
                    wfStr = SQL_SELECT_FROM(wfStr) & _
                            " WHERE tin000 = " & CStr(CByte(bytKub + bytFromID)) & _
                            " AND int000 = " & CStr(lngRec) & _
                            " ORDER BY int001"
                    If rsData.Open(My.Settings.ADODB_ConnectionClass, _
                                    rs(1), wfStr, _
                                    ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                    ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If rsData.MoveFirst(rs(1)) Then
                                While Not rs(1).EOF
                                    If rsData.AddNew(rs(0)) Then
                                        For Each fld In rs(1).Fields
                                            ' Fields are matched by name because source and target
                                            ' are the same table; tin000 is then overwritten with
                                            ' the target partition.
                                            rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                        Next
                                        rs(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                                        ' The source is ordered by int001, so intPrm ends as the
                                        ' largest int001 copied: rows 1, 3 and 7 leave 7. With no
                                        ' rows it stays 0 from its reset for this table.
                                        intPrm = CInt(rs(1).Fields("int001").Value)
                                        If rsData.Update(rs(0)) Then
                                        Else
                                            Call Log(1, rsData.Exception, EventLogEntryType.Warning)
                                            ' A failed Update cancels the pending row before
                                            ' returning. Exit Function inside the Try still runs
                                            ' both Finally blocks, which close rs(1) and rs(0).
                                            rsData.CancelUpdate(rs(0))
                                            M050GetDat = False
                                            Exit Function
                                        End If
                                    Else
                                        Call Log(2, rsData.Exception, EventLogEntryType.Warning)
                                        M050GetDat = False
                                        Exit Function
                                    End If
                                    rs(1).MoveNext()
                                End While
                            End If
                            ' Only the main table, offset 0, feeds the counter. Seed 0 with a last
                            ' int001 of 7 gives 7, while a mode-2 seed of 10 stays 10.
                            intCou = intInd
                            Select Case intCou
                                Case 0
                                    If intPrm > frm.t_2050_int001_Count Then
                                        frm.t_2050_int001_Count = intPrm
                                    End If
                            End Select
                        Catch exErr
                            Call Log(3, exErr.Message, EventLogEntryType.Error)
                            M050GetDat = False
                            Exit Function
                        Finally
                            rsData.Close(rs(1))
                        End Try
                    Else
                        Call Log(4, rsData.Exception, EventLogEntryType.Warning)
                        M050GetDat = False
                        Exit Function
                    End If
                Catch exErr
                    Call Log(5, exErr.Message, EventLogEntryType.Error)
                    M050GetDat = False
                    Exit Function
                Finally
                    rsData.Close(rs(0))
                End Try
            Else
                Call Log(6, rsData.Exception, EventLogEntryType.Warning)
                M050GetDat = False
                Exit Function
            End If
        Next
        M050GetDat = True
    End Function
    '-----------------------------------------------------------------------
    Public Function M050GetCou(ByVal frm As Object, _
                    ByRef bytID As Byte, _
                    ByRef bytKub As Byte, _
                    ByRef lngTbl As Integer, _
                    ByRef lngRec As Integer) As Boolean
        '-----------------------------------------------------------------------
        Dim rsData As New ADODB_Processing.Recordset
        ' Recomputes frm.t_2050_int001_Count like M050GetDat but without copying, reading the
        ' record's rows in partition bytKub + bytID. The companion table is queried as well, but
        ' only its successful open matters. A failed open or read returns False.
        Dim rs(1) As ADODB.Recordset
        Dim i As Integer
        Dim intInd As Integer
        Dim intCou As Integer
        Dim wfStr As String
        Dim exErr As Exception

        Select Case My.Forms.N100F.intMode
            Case 2
                frm.t_2050_int001_Count = frm.lngUser
            Case Else
                frm.t_2050_int001_Count = 0
        End Select
        For i = 1 To 2
            intInd = Choose(i, 0, 5)
            intCou = 0
            wfStr = SQL_SELECT_FROM("t_" & _
                                VB6.Format(lngTbl + intInd, "0000")) & _
                            " WHERE tin000 = " & CStr(CByte(bytKub + bytID)) & _
                            " AND int000 = " & CStr(lngRec) & _
                            " ORDER BY int001"
            If rsData.Open(My.Settings.ADODB_ConnectionClass, _
                            rs(1), wfStr, _
                            ADODB.CursorTypeEnum.adOpenForwardOnly, _
                            ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    ' With rows ordered by int001, the last row holds the largest value. When
                    ' MoveLast returns False, as on an empty set, intCou stays 0 and the seed is
                    ' kept.
                    If rsData.MoveLast(rs(1)) Then
                        intCou = CInt(rs(1).Fields("int001").Value)
                    End If
                    Select Case intInd
                        Case 0
                            If intCou > frm.t_2050_int001_Count Then
                                frm.t_2050_int001_Count = intCou
                            End If
                    End Select
                Catch exErr
                    Call Log(1, exErr.Message, EventLogEntryType.Error)
                    M050GetCou = False
                    Exit Function
                Finally
                    rsData.Close(rs(1))
                End Try
            Else
                Call Log(2, rsData.Exception, EventLogEntryType.Warning)
                M050GetCou = False
                Exit Function
            End If
        Next
        M050GetCou = True
    End Function
    '-----------------------------------------------------------------------
    Public Function M050PutDat(ByVal frm As Object, _
                    ByRef bytFromID As Byte, _
                    ByRef bytToID As Byte, _
                    ByRef bytKub As Byte, _
                    ByRef lngTbl As Integer, _
                    ByRef lngRec As Integer) As Boolean
        '-----------------------------------------------------------------------
        Dim rsData As New ADODB_Processing.Recordset
        ' Copies the record's rows from partition bytKub + bytFromID to bytKub + bytToID in both
        ' tables, field by field with tin000 replaced. Unlike M050GetDat, it neither orders the
        ' rows nor touches the int001 counter. Each failure point logs its own code, returns False
        ' and leaves earlier inserts in place.
        Dim rs(1) As ADODB.Recordset
        Dim fld As ADODB.Field
        Dim i As Integer
        Dim intInd As Integer
        Dim wfStr As String
        Dim exErr As Exception

        For i = 1 To 2
            intInd = Choose(i, 0, 5)
            wfStr = "t_" & _
                    VB6.Format(lngTbl + intInd, "0000")
            wfStr = SQL_SELECT_FROM(wfStr)
            If rsData.Open(My.Settings.ADODB_ConnectionClass, _
                            rs(0), wfStr, _
                            ADODB.CursorTypeEnum.adOpenDynamic, _
                            ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    wfStr = "t_" & _
                                VB6.Format(lngTbl + intInd, "0000")
                    wfStr = SQL_SELECT_FROM(wfStr) & _
                            " WHERE tin000 = " & CStr(CByte(bytKub + bytFromID)) & _
                            " AND int000 = " & CStr(lngRec)
                    If rsData.Open(My.Settings.ADODB_ConnectionClass, _
                                    rs(1), wfStr, _
                                    ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                    ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If rsData.MoveFirst(rs(1)) Then
                                While Not rs(1).EOF
                                    If rsData.AddNew(rs(0)) Then
                                        For Each fld In rs(1).Fields
                                            rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                        Next
                                        rs(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                                        If rsData.Update(rs(0)) Then
                                        Else
                                            Call Log(1, rsData.Exception, EventLogEntryType.Warning)
                                            rsData.CancelUpdate(rs(0))
                                            M050PutDat = False
                                            Exit Function
                                        End If
                                    Else
                                        Call Log(2, rsData.Exception, EventLogEntryType.Warning)
                                        M050PutDat = False
                                        Exit Function
                                    End If
                                    rs(1).MoveNext()
                                End While
                            End If
                        Catch exErr
                            Call Log(3, exErr.Message, EventLogEntryType.Error)
                            M050PutDat = False
                            Exit Function
                        Finally
                            rsData.Close(rs(1))
                        End Try
                    Else
                        Call Log(4, rsData.Exception, EventLogEntryType.Warning)
                        M050PutDat = False
                        Exit Function
                    End If
                Catch exErr
                    Call Log(5, exErr.Message, EventLogEntryType.Error)
                    M050PutDat = False
                    Exit Function
                Finally
                    rsData.Close(rs(0))
                End Try
            Else
                Call Log(6, rsData.Exception, EventLogEntryType.Warning)
                M050PutDat = False
                Exit Function
            End If
        Next
        M050PutDat = True
    End Function
    '-----------------------------------------------------------------------
    Public Function M050Ole(ByVal frm As M050F, _
                    ByRef intInd As Short, _
                    ByRef bytID As Byte, _
                    ByRef bytKub As Byte, _
                    ByRef lngTbl As Integer, _
                    ByRef lngRec As Integer, _
                    ByRef lngRowIndex As Integer _
                    ) As Boolean
        '-----------------------------------------------------------------------
        Dim intPrm As Integer
        ' Shows the stored workbook for grid row lngRowIndex in the viewer _OLE_5. The row's
        ' int001 from grid column 2 selects one row in the decade's +5 table, whose ima010 bytes
        ' are written to a temp .xls file. Excel then measures the file's shapes to size the
        ' viewer, and the viewer opens the file. With no usable grid row or no stored row, the
        ' placeholder Label(5) is shown instead; failures are only logged and the result is True.
        Dim rsData As ADODB_Processing.Recordset
        Dim fld As Integer
        Dim intRowIndex As Integer
        Dim intHei As Integer
        Dim intWid As Integer
        Dim wfStr, wfNam As String

        ' Scale applied to Excel's Top, Left, Height and Width before they size the controls.
        Const intSca As Double = 1.3333333333333333

        Dim objExcel As Object = Nothing
        Dim wbExcel As Object = Nothing
        Dim wkExcel As Object = Nothing
        Dim wsExcel As Object = Nothing

        rsData = New ADODB_Processing.Recordset
        Dim rsAct(0) As ADODB.Recordset

        ' 1000 is the fallback size, kept when Excel fails or the first sheet has no shapes.
        intHei = 1000 : intWid = 1000

        If OLE_Set(frm, intInd, Nothing) Then
            ' The previously shown document is closed first, whatever happens for the new row.
            frm._OLE_5.Close()

            ' Column 2, column C, carries the row's int001 key. A row index of -1, one past the
            ' end, or an empty cell gives no key.
            fld = 2
            If lngRowIndex = -1 Then
                intRowIndex = -1
            Else
                If lngRowIndex < frm._TDBGrid_0.Sheets(0).RowCount Then
                    intRowIndex = lngRowIndex
                    If frm._TDBGrid_0.Sheets(0).Cells(intRowIndex, fld).Value = Nothing Then
                        intRowIndex = -1
                    Else
                        intPrm = frm._TDBGrid_0.Sheets(0).Cells(intRowIndex, fld).Value
                    End If
                Else
                    intRowIndex = -1
                End If
            End If
            If intRowIndex = -1 Then
                frm.Label(5).Visible = True
            Else
                ' The attachment always comes from the +5 table of the decade, (lngTbl \ 10) * 10 +
                ' 5, so lngTbl 2050 and 2053 both read t_2055.
                wfStr = SQL_SELECT_FROM("t_" & _
                            VB6.Format((lngTbl \ 10) * 10 + 5, "0000")) & _
                        " WHERE tin000 = " & CStr(CByte(bytKub + bytID)) & _
                        " AND int000 = " & CStr(lngRec) & _
                        " AND int001 = " & intPrm.ToString
                If rsData.Open(My.Settings.ADODB_ConnectionClass, _
                                rsAct(0), wfStr, _
                                ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If rsAct(0).BOF = False And rsAct(0).EOF = False Then
                            ' The temp name is int000-int001.xls, e.g. 15-3.xls, under the temp
                            ' folder, manufacturer and product name. The same path is rebuilt for
                            ' writing, for Excel and for the viewer.
                            wfNam = rsAct(0).Fields("int000").Value.ToString & "-" & rsAct(0).Fields("int001").Value.ToString & ".xls"

                            Dim objStream As New ADODB.Stream
                            With objStream
                                .Type = ADODB.StreamTypeEnum.adTypeBinary

                                .Open()
                                .Write(rsAct(0).Fields("ima010").Value)
                                ' adSaveCreateOverWrite replaces any file left by an earlier view
                                ' of the same row.
                                .SaveToFile(IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & wfNam, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                .Close()
                            End With

                            objStream = Nothing


                            Try
                                objExcel = CreateObject("Excel.Application")
                                wbExcel = objExcel.Workbooks

                                wkExcel = wbExcel.Open(IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & wfNam)

                                If wkExcel.Worksheets.Count > 0 Then
                                    wsExcel = wkExcel.Worksheets(1)
                                    If wsExcel.Shapes.Count > 0 Then

                                        ' SelectAll gathers every shape into one selection. Top
                                        ' plus Height and Left plus Width give the lower and right
                                        ' edges of the drawing, which are then scaled. For
                                        ' example, Top 30 and Height 300 give (30 + 300) * 1.3333,
                                        ' about 440.
                                        wsExcel.Shapes.SelectAll()
                                        intHei = objExcel.Selection.Top * intSca + objExcel.Selection.Height * intSca
                                        intWid = objExcel.Selection.Left * intSca + objExcel.Selection.Width * intSca


                                    End If
                                End If
                            Catch ex As Exception
                                Call Log(1, ex.Message, EventLogEntryType.Error)
                            Finally
                                ' Each COM object is closed in its own Try, so one failure does
                                ' not skip the others, and MRComObject runs on each whatever
                                ' happened. The order is workbook, then the Workbooks collection,
                                ' then the application.
                                If Not wkExcel Is Nothing Then
                                    Try
                                        Call wkExcel.Close(False)
                                    Catch ex As Exception
                                        Call Log(2, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        Call MRComObject(wkExcel)
                                    End Try
                                End If
                                If Not wbExcel Is Nothing Then
                                    Try
                                        Call wbExcel.Close()
                                    Catch ex As Exception
                                        Call Log(3, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        Call MRComObject(wbExcel)
                                    End Try
                                End If
                                If Not objExcel Is Nothing Then
                                    Try
                                        Call objExcel.Quit()
                                    Catch ex As Exception
                                        Call Log(4, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        Call MRComObject(objExcel)
                                    End Try
                                End If
                            End Try

                            ' The viewer gets 20 extra height over the measured size, while the
                            ' viewport takes the measured size. The placeholder is hidden once the
                            ' file is open.
                            frm._OLE_5.Height = intHei + 20
                            frm._OLE_5.Width = intWid
                            frm._OLE_5.Open(IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & wfNam, True, "Excel.Sheet", "", "")
                            frm._VSViewPort_5.Height = intHei
                            frm._VSViewPort_5.Width = intWid
                            frm.Label(5).Visible = False
                        Else
                            ' When no stored row is found, any temp file with the name this row
                            ' would use, built from lngRec and intPrm such as 15-3.xls, is deleted
                            ' before the placeholder is shown.
                            wfNam = lngRec.ToString & "-" & intPrm.ToString & ".xls"
                            If FileExist(IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & wfNam) Then
                                IO.File.Delete(IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & wfNam)
                            End If
                            frm.Label(5).Visible = True
                        End If
                    Catch ex As Exception
                        Call Log(5, ex.Message, EventLogEntryType.Error)
                        frm.Label(5).Visible = True
                    Finally
                        rsData.Close(rsAct(0))
                    End Try
                Else
                    Call Log(6, rsData.Exception, EventLogEntryType.Warning)
                    frm.Label(5).Visible = True
                End If
            End If

        End If
        M050Ole = True
    End Function
    '-----------------------------------------------------------------------
    Public Function M050Mei(ByVal frm As M050F, _
                    ByRef intInd As Short, _
                    ByRef bytID As Byte, _
                    ByRef bytKub As Byte, _
                    ByRef lngTbl As Integer, _
                    ByRef lngRec As Integer) As Boolean
        '-----------------------------------------------------------------------
        Dim i, j As Integer
        ' Refreshes the grid's bound table. Pending edits in t_2050 are written through the table
        ' adapter and accepted, then the table is refilled with the rows where tin000 = frm.bytKub
        ' + bytID and int000 = frm.lngRec. The key values come from the form's own fields.
        Dim k As Integer
        Dim style As New NamedStyle
        style.BackColor = Color.LightYellow

        ' The active cell is recorded before the refill and restored only if its row still exists
        ' afterwards; row 4 is restored when 5 or more rows remain.
        i = frm._TDBGrid_0.Sheets(0).ActiveColumnIndex 'GridActiveCellの設定
        j = frm._TDBGrid_0.Sheets(0).ActiveRowIndex    'GridActiveCellの設定

        ' Update runs before FillBy, so grid edits are stored before the table contents are
        ' replaced.
        Call frm.T_2050_TableAdapter.Update(frm.T_2050_DataSet.t_2050)
        Call frm.T_2050_DataSet.t_2050.AcceptChanges()
        Call frm.T_2050_TableAdapter.FillBy(frm.T_2050_DataSet.t_2050, _
                                            CByte(frm.bytKub + bytID), _
                                            CInt(frm.lngRec))

        ' With intLoc -1, a blank unbound row labelled * is appended at the end. The attachment
        ' commands in M050Mnu use this row for a new entry.
        If frm.intLoc = -1 Then
            Call frm._TDBGrid_0.Sheets(0).AddUnboundRows(frm._TDBGrid_0.Sheets(0).RowCount, 1)
            Call frm._TDBGrid_0.Sheets(0).SetRowLabel(frm._TDBGrid_0.Sheets(0).RowCount - 1, 0, "*")
        End If
        If j < frm._TDBGrid_0.Sheets(0).RowCount Then
            frm._TDBGrid_0.Sheets(0).SetActiveCell(j, i)
        End If

        If frm.intLoc = -1 Then
            ' Each data row k gets a light-yellow conditional format over its columns from 2 on,
            ' which applies when cell C(k+1) is below lngUser. Rows are 1-based in the formula, so
            ' row 0 tests "C1 < 100" when lngUser is 100. Stopping at RowCount - 2 leaves out the
            ' appended * row.
            For k = 0 To frm._TDBGrid_0.Sheets(0).RowCount - 2
                frm._TDBGrid_0.Sheets(0).SetConditionalFormat(k, 2, 1, frm._TDBGrid_0.Sheets(0).ColumnCount, _
                                    style, ComparisonOperator.IsTrue, "C" & (k + 1).ToString & " < " & frm.lngUser.ToString)
            Next
        Else
            For k = 0 To frm._TDBGrid_0.Sheets(0).RowCount - 1
                frm._TDBGrid_0.Sheets(0).SetConditionalFormat(k, 2, 1, frm._TDBGrid_0.Sheets(0).ColumnCount, _
                                    style, ComparisonOperator.IsTrue, "C" & (k + 1).ToString & " < " & frm.lngUser.ToString)
            Next
        End If

    End Function

End Module
