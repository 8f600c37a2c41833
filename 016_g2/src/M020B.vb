' Opens, edits and refreshes an M020F form whose two spreadsheet grids and an embedded Excel
' viewer show rows keyed by a (bytKub, lngTbl, lngRec) triple. M020Sho reuses a matching open form
' or builds a new one, then runs M020Mei and M020Ole on grid 0 and then on grid 1. Grid 1 is
' filtered by the active row of grid 0. M020Mnu handles menu commands, and each data-changing
' command ends with that same four-call reload. M020DelDat, M020GetDat, M020GetCou and M020PutDat
' work on three tables at once (lngTbl+0, +1 and +5). They tell copies of the same rows apart by
' the tin000 value bytKub plus an offset, and the offset is 0 when selecting and 20 when editing.
Imports Microsoft.VisualBasic.Compatibility

Module M020B
    ''' <summary>
    ''' Runs only when intLoc is -1. It returns True only when the form is marked cancelable and
    ''' changed and the user answers No to discarding the changes. Every other path returns False,
    ''' and every path except that one checks the first option button.
    ''' </summary>
    Public Function M020Fun(ByRef frm As M020F) As Boolean
        If frm.intLoc = -1 Then
            If frm.intCancel = 0 Then
                frm.Option_Renamed(0).Checked = True
            Else
                ' intChange is compared with -1 because VB stores True as -1. M020Sho and M020Mnu
                ' set it with True, so after those assignments this test is met.
                If frm.intChange = -1 Then
                    ' The dialog result is stored in the Q000F_Action setting and then read back
                    ' from it, so that setting holds the user's last answer.
                    My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Select Case My.Settings.Q000F_Action
                        Case Windows.Forms.DialogResult.Yes
                            frm.intChange = 0
                            frm.Option_Renamed(0).Checked = True
                        Case Windows.Forms.DialogResult.No
                            ' Yes clears the change flag and goes back to option 0. No leaves both
                            ' flags unchanged and reports True to the caller.
                            M020Fun = True
                    End Select
                Else
                    frm.Option_Renamed(0).Checked = True
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Shows the M020F for the triple (bytKub, lngTbl, lngRec) in mode intMode (0 or 1). It returns
    ''' True only when the form was placed or shown. If a form with the same triple is already open
    ''' it is reused, otherwise a new one is built. Any exception is logged and the function returns
    ''' False. The Finally block always runs the closing PBar calls.
    ''' </summary>
    Public Function M020Sho(ByRef frm As M500F, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef intMode As Short, ByRef strTxt As String) As Boolean
        Dim blnFound As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim rsArray(0) As ADODB.Recordset
        Dim AForm As FarPoint.Win.Spread.FpSpread = Nothing
        Dim Tfrm As Object = Nothing
        Dim dfrm As M020F

        ' Choose is 1-based, so intMode 0 picks "選択" and 1 picks "保守". Any other mode makes Choose
        ' return Nothing.
        Call PBar(-1, 5, strTxt & Choose(intMode + 1, "選択", "保守") & " 起動中")

        Call PBar(4, 0, "")
        Try
            ' Tfrm is typed Object, so its members are late-bound. The name test is nested ahead
            ' of the key test because And does not short-circuit, and forms without
            ' bytKub/lngTbl/lngRec would otherwise fail there.
            For Each Tfrm In My.Application.OpenForms
                If Tfrm.Name = "M020F" Then
                    If Tfrm.bytKub = bytKub And Tfrm.lngTbl = lngTbl And Tfrm.lngRec = lngRec Then
                        blnFound = True
                        Exit For
                    End If
                End If
            Next
            If blnFound = True Then
                Call PBar(4, 0, "")
                ' On reuse the mode and flags are reset before the grids reload.
                Tfrm.intMode = intMode
                Call PBar(4, 0, "")
                Call PBar(4, 0, "")
                ' intCancel is set to True (-1) and intChange to False (0). After this, M020Fun
                ' takes the prompt branch only once something sets intChange back to True.
                Tfrm.intCancel = True
                Tfrm.intChange = False
                Select Case intMode
                    Case 0
                        Tfrm.Option_Renamed(0).Checked = True
                        frm.Vsif(0).TabPages(frm.Vsif(0).TabPages.Count - 1).Text = Tfrm.Text
                        ' The tab tag joins the triple with carriage returns. For example bytKub
                        ' 1, lngTbl 2020 and lngRec 7 give "1" CR "2020" CR "7".
                        frm.Vsif(0).TabPages(frm.Vsif(0).TabPages.Count - 1).Tag = CStr(bytKub) & Chr(13) & CStr(lngTbl) & Chr(13) & CStr(lngRec)
                        ' Moving Frame(0) into the last tab page of the caller's Vsif(0) shows the
                        ' form's contents inside that tab instead of as a separate window.
                        Tfrm.Frame(0).Parent = frm.Vsif(0).TabPages(frm.Vsif(0).TabPages.Count - 1)
                        ' Grid 0 loads first so its active row exists before M020Ole and before
                        ' grid 1's M020Mei read it. bytID 0 picks the rows whose tin000 equals
                        ' bytKub itself.
                        Call M020Mei(CType(Tfrm, M020F), 0, 0, bytKub, lngTbl, lngRec, 0)
                        Call M020Ole(CType(Tfrm, M020F), 0, 0, bytKub, lngTbl, lngRec, Tfrm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                        Call M020Mei(CType(Tfrm, M020F), 1, 0, bytKub, lngTbl, lngRec, Tfrm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                        Call M020Ole(CType(Tfrm, M020F), 1, 0, bytKub, lngTbl, lngRec, Tfrm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                        Tfrm.blnShown = True
                        M020Sho = True
                    Case 1
                        Tfrm.Option_Renamed(1).Checked = True
                        ' The option is read back right after it is checked. If it still reads
                        ' False, the edit mode was refused and the "being edited on another
                        ' machine" message is shown instead.
                        If Tfrm.Option_Renamed(1).Checked = False Then
                            Beep()
                            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            Tfrm.Show()
                            ' Edit mode passes bytID 20, so these loads read the rows whose tin000
                            ' is bytKub + 20. For example bytKub 1 gives tin000 21.
                            Call M020Mei(CType(Tfrm, M020F), 0, 20, bytKub, lngTbl, lngRec, 0)
                            Call M020Ole(CType(Tfrm, M020F), 0, 20, bytKub, lngTbl, lngRec, Tfrm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            Call M020Mei(CType(Tfrm, M020F), 1, 20, bytKub, lngTbl, lngRec, Tfrm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            Call M020Ole(CType(Tfrm, M020F), 1, 20, bytKub, lngTbl, lngRec, Tfrm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                            Tfrm.blnShown = True
                            Call M900Sho(New M900F, Tfrm)
                            M020Sho = True
                        End If
                End Select
            Else
                '新しいインスタンス生成
                dfrm = New M020F
                With dfrm
                    .frm = My.Forms.N100F
                    .Icon = My.Resources.ico1001
                    Call Font_Size(dfrm)
                    Call PBar(4, 0, "")
                    .Text = strTxt
                    .intMode = intMode
                    .bytKub = bytKub
                    .lngTbl = lngTbl
                    .lngRec = lngRec
                    Call PBar(4, 0, "")
                    Call PBar(4, 0, "")
                    'Recordset型配列の初期化
                    Call .GridArray_ReDim(0, 0)
                    Dim int0 As Short
                    ' Each pass tags the grid with its index (0 or 1) and loads it. M020Get adds
                    ' that index to lngTbl, so grid 0 reads table lngTbl and grid 1 reads
                    ' lngTbl+1.
                    For int0 = 0 To 1
                        Select Case int0
                            Case 0
                                AForm = ._TDBGrid_0
                                AForm.Tag = 0
                            Case 1
                                AForm = ._TDBGrid_1
                                AForm.Tag = 1
                        End Select
                        Call M020Get(dfrm, AForm, int0)
                    Next
                    ' When the viewer is available it is fitted into _VSViewPort_5 with no title
                    ' bar, toolbar or border. Label(5) fills the area and stays on top until a
                    ' sheet is opened.
                    If OLE_Set(dfrm, 0, Nothing) = True Then
                        ._OLE_5.Titlebar = False
                        ._OLE_5.Toolbars = False
                        ._OLE_5.BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
                        ._OLE_5.Parent = ._VSViewPort_5
                        ._OLE_5.Top = 0
                        ._OLE_5.Left = 0
                        .Label(5).Dock = DockStyle.Fill
                        .Label(5).BringToFront()
                        ._VSViewPort_5.Enabled = False
                        ._VSViewPort_5.Top = 0
                        ._VSViewPort_5.Left = 0
                        .Label(5).Visible = True
                        ' GridArray_Count 2 keeps both panes and 1 collapses Panel1 of
                        ' SplitContainer2. Count 0 matches neither test and changes nothing.
                        If .GridArray_Count - 1 >= 1 Then
                            'OK
                        ElseIf .GridArray_Count - 1 >= 0 Then
                            .SplitContainer2.Panel1Collapsed = True
                        End If
                    Else
                        ' Without the viewer, two grids collapse Panel2 of SplitContainer2 and one
                        ' grid collapses Panel2 of SplitContainer1.
                        If .GridArray_Count - 1 >= 1 Then
                            .SplitContainer2.Panel2Collapsed = True
                        ElseIf .GridArray_Count - 1 >= 0 Then
                            .SplitContainer1.Panel2Collapsed = True
                        End If
                    End If
                    Select Case intMode
                        Case 0
                            .Option_Renamed(0).Checked = True
                            ' Showing the form minimized and owned by N100F and then hiding it
                            ' runs the form's load. Its Frame(0) is then moved into the caller's
                            ' tab page, as in the reuse branch.
                            .WindowState = FormWindowState.Minimized
                            .Show(My.Forms.N100F)
                            .Hide()
                            frm.Vsif(0).TabPages(frm.Vsif(0).TabPages.Count - 1).Text = .Text
                            frm.Vsif(0).TabPages(frm.Vsif(0).TabPages.Count - 1).Tag = CStr(bytKub) & Chr(13) & CStr(lngTbl) & Chr(13) & CStr(lngRec)
                            .Frame(0).Parent = frm.Vsif(0).TabPages(frm.Vsif(0).TabPages.Count - 1)
                            Call M020Mei(dfrm, 0, 0, bytKub, lngTbl, lngRec, 0)
                            Call M020Ole(dfrm, 0, 0, bytKub, lngTbl, lngRec, ._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            Call M020Mei(dfrm, 1, 0, bytKub, lngTbl, lngRec, ._TDBGrid_0.Sheets(0).ActiveRowIndex)
                            Call M020Ole(dfrm, 1, 0, bytKub, lngTbl, lngRec, ._TDBGrid_1.Sheets(0).ActiveRowIndex)
                            M020Sho = True
                        Case 1
                            .Option_Renamed(1).Checked = True
                            If .Option_Renamed(1).Checked = False Then
                                Beep()
                                MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ' A new form that could not enter edit mode is disposed, so it
                                ' does not stay open in the background. The function then returns
                                ' False.
                                .Dispose()
                            Else
                                .Show(My.Forms.N100F)
                                Call M020Mei(dfrm, 0, 20, bytKub, lngTbl, lngRec, 0)
                                Call M020Ole(dfrm, 0, 20, bytKub, lngTbl, lngRec, ._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                Call M020Mei(dfrm, 1, 20, bytKub, lngTbl, lngRec, ._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                Call M020Ole(dfrm, 1, 20, bytKub, lngTbl, lngRec, ._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                Call M900Sho(New M900F, dfrm)
                                M020Sho = True
                            End If
                    End Select
                End With
            End If
        Catch ex As Exception
            Call Log(1, ex.Message, EventLogEntryType.Error)
        Finally
            ' Both progress calls run on every path, including after an exception.
            Call PBar(4, 0, "")
            Call PBar(1, 0, "")
        End Try
    End Function
    ''' <summary>
    ''' Menu dispatcher. mn0 picks the group and mn1 the command inside it, and mn2 is used only in
    ''' group 0. The commands that change data set intChange and reload the grids through the same
    ''' four calls that M020Sho uses with bytID 20.
    ''' </summary>
    Public Sub M020Mnu(ByRef frm As M020F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        Dim int0 As Short
        Dim intID As Integer
        Dim intKey As Integer
        Dim bytKub As Byte
        Dim intTbl As Short
        Dim intRec As Short
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim Spread As FarPoint.Win.Spread.FpSpread = Nothing
        Dim strImg As String = ""
        Dim intLOC As Short
        Select Case mn0
            Case 0
                bytKub = frm.bytKub
                lngTbl = frm.lngTbl
                lngRec = frm.lngRec
                ' Narrowing to Short throws an OverflowException when lngTbl or lngRec is above
                ' 32767, so this group needs both values to fit in a Short.
                intTbl = lngTbl
                intRec = lngRec
                Select Case mn1
                    Case 6
                        ' The result of T200Out is not acted on. The grids are not reloaded after
                        ' command 6.
                        If T200Out(mn2, intRec, intTbl) = True Then
                        End If
                    Case 7
                        ' mn2 is shifted by 10 before it is passed on. For example mn2 2 becomes
                        ' intLOC 12.
                        intLOC = mn2 + 10
                        If T200Ins(intLOC, intRec, intTbl) = True Then
                            frm.intChange = True
                            If M000Upd(frm) = True Then
                                ' M020GetCou refreshes the highest int001 counters from the edit
                                ' rows (bytID 20) before the grids reload. Its result is not
                                ' checked.
                                If M020GetCou(frm, 20, frm.bytKub, frm.lngTbl, frm.lngRec) = True Then
                                    'OK
                                End If
                                Call M020Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                Call M020Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                Call M020Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                Call M020Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                            End If
                        End If
                End Select
            Case 1
                Select Case mn1
                    Case 1
                        ' SplitContainer1.Tag holds the index of the focused grid as text. An
                        ' empty tag makes Len return 0, which is treated as False, so the command
                        ' only beeps.
                        If Len(frm.SplitContainer1.Tag) Then
                            int0 = CShort(frm.SplitContainer1.Tag)
                            Select Case int0
                                ' Index 5 only beeps, so none of the editing commands act on it.
                                Case 5
                                    Beep()
                                Case Else
                                    Beep()
                                    ' The default button is No (Button2). Only Yes goes on, and
                                    ' any other result leaves the sub without changes.
                                    My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を切り取ります、よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                    Select Case My.Settings.Q000F_Action
                                        Case Windows.Forms.DialogResult.Yes
                                        Case Windows.Forms.DialogResult.No
                                            Exit Sub
                                        Case Else
                                            Exit Sub
                                    End Select
                                    ' The steps run in a fixed order. M020DelDat clears the rows
                                    ' under the Work_ID offset, M000Upd saves, and M000Cop copies
                                    ' the selection. M000Del then removes the selection, and a
                                    ' second M000Upd saves again. Each step runs only if the one
                                    ' before it returned True.
                                    If M020DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec) = True Then

                                        If M000Upd(frm) = True Then
                                            If M000Cop(frm, 0, int0) = True Then
                                                If M000Del(frm, int0) = True Then
                                                    frm.intChange = True
                                                    If M000Upd(frm) = True Then
                                                        Call M020Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                                        Call M020Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                        Call M020Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                        Call M020Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                            End Select
                        Else
                            Beep()
                        End If
                    Case 2
                        If Len(frm.SplitContainer1.Tag) Then
                            int0 = CShort(frm.SplitContainer1.Tag)
                            Select Case int0
                                Case 5
                                    Beep()
                                Case Else
                                    ' Same sequence as the cut command, but nothing is deleted and
                                    ' no confirmation is asked. The M000Cop result is ignored, and
                                    ' the grids reload whether it succeeded or not.
                                    If M020DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec) = True Then
                                        If M000Upd(frm) = True Then
                                            If M000Cop(frm, 0, int0) = True Then
                                            End If
                                            Call M020Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                            Call M020Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                            Call M020Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                            Call M020Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                        End If
                                    End If
                            End Select
                        Else
                            Beep()
                        End If
                    Case 3
                        If Len(frm.SplitContainer1.Tag) Then
                            int0 = CShort(frm.SplitContainer1.Tag)
                            Select Case int0
                                Case 5
                                    Beep()
                                Case Else
                                    ' A paste into grid 1 needs the key of the grid 0 row it
                                    ' belongs to, which is read from column 2 of grid 0's active
                                    ' row. Grid 0 uses key 0.
                                    Select Case int0
                                        Case 0
                                            intKey = 0
                                        Case 1
                                            intKey = CInt(frm._TDBGrid_0.Sheets(0).Cells(frm._TDBGrid_0.Sheets(0).ActiveRowIndex, 2).Value)
                                    End Select
                                    ' Only a successful paste marks the form changed and saves it.
                                    If M000Pst(frm, int0, intKey, -1) = True Then
                                        '観測番号更新
                                        frm.intChange = True
                                        If M000Upd(frm) = True Then
                                            Call M020Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                            Call M020Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                            Call M020Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                            Call M020Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                        End If
                                    End If
                            End Select
                        Else
                            Beep()
                        End If
                    ' Command 8 does nothing.
                    Case 8
                    Case 9
                        If Len(frm.SplitContainer1.Tag) Then
                            int0 = CShort(frm.SplitContainer1.Tag)
                            Select Case int0
                                Case 5
                                    Beep()
                                Case Else
                                    Beep()
                                    My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を削除します、よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                    Select Case My.Settings.Q000F_Action
                                        Case Windows.Forms.DialogResult.Yes
                                        Case Windows.Forms.DialogResult.No
                                            Exit Sub
                                        Case Else
                                            Exit Sub
                                    End Select
                                    ' Pending edits are saved first, so the delete works on stored
                                    ' data. A second save follows the delete.
                                    If M000Upd(frm) = True Then
                                        If M000Del(frm, int0) = True Then
                                            '観測番号更新
                                            frm.intChange = True
                                            If M000Upd(frm) = True Then
                                                Call M020Mei(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                                Call M020Ole(frm, 0, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                Call M020Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_0.Sheets(0).ActiveRowIndex)
                                                Call M020Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                                            End If
                                        End If
                                    End If
                            End Select
                        Else
                            Beep()
                        End If
                    Case 70
                        ' Nothing in this branch reads SplitContainer1.Tag, so int0 keeps its
                        ' initial 0 and grid 0's attachment is targeted.
                        If frm.OLE_Ind(int0, strImg, intID) = True Then
                            ' 作成済みである時
                            If OLE_File(frm, strImg, frm.Label(5).Visible) = True Then
                                'File作成済み
                                ' strImg OLE に書込
                                Call OLE_Edit_Mas(frm, int0, strImg, intID)
                            End If
                        Else
                            Select Case int0
                                Case 0
                                    Spread = frm._TDBGrid_0
                                Case 1
                                    Spread = frm._TDBGrid_1
                            End Select
                            ' A new attachment is created only when the active row is the last row
                            ' of the grid. When intLoc is -1, M020Mei appends an empty row marked
                            ' "*" as that last row.
                            If Spread.Sheets(0).ActiveRowIndex = Spread.Sheets(0).RowCount - 1 Then
                                If frm.OLE_New(int0, strImg, intID) = True Then
                                    'File作成済み
                                    If OLE_File(frm, strImg, frm.Label(5).Visible) = True Then
                                        'File作成済み
                                        ' strImg OLE に書込
                                        frm.Label(5).Visible = False
                                        Call OLE_Edit_Mas(frm, int0, strImg, intID)
                                    End If
                                End If
                            End If
                        End If
                    Case 71
                        ' Same flow as command 70 but without OLE_File, so the existing or new
                        ' entry goes straight to OLE_Edit_Mas.
                        If frm.OLE_Ind(int0, strImg, intID) = True Then
                            ' 作成済みである時
                            Call OLE_Edit_Mas(frm, int0, strImg, intID)
                        Else
                            Select Case int0
                                Case 0
                                    Spread = frm._TDBGrid_0
                                Case 1
                                    Spread = frm._TDBGrid_1
                            End Select
                            If Spread.Sheets(0).ActiveRowIndex = Spread.Sheets(0).RowCount - 1 Then
                                If frm.OLE_New(int0, strImg, intID) = True Then
                                    'File作成済み
                                    frm.Label(5).Visible = False
                                    Call OLE_Edit_Mas(frm, int0, strImg, intID)
                                End If
                            End If
                        End If
                    Case 72
                        ' Same flow as command 70, except that the file step is OLE_File_FJ with
                        ' False as its second argument.
                        If frm.OLE_Ind(int0, strImg, intID) = True Then
                            ' 作成済みである時
                            If OLE_File_FJ(frm, False, strImg, frm.Label(5).Visible) = True Then
                                'File作成済み
                                ' strImg OLE に書込
                                Call OLE_Edit_Mas(frm, int0, strImg, intID)
                            End If
                        Else
                            Select Case int0
                                Case 0
                                    Spread = frm._TDBGrid_0
                                Case 1
                                    Spread = frm._TDBGrid_1
                            End Select
                            If Spread.Sheets(0).ActiveRowIndex = Spread.Sheets(0).RowCount - 1 Then
                                If frm.OLE_New(int0, strImg, intID) = True Then
                                    'File作成済み
                                    If OLE_File_FJ(frm, False, strImg, frm.Label(5).Visible) = True Then
                                        'File作成済み
                                        ' strImg OLE に書込
                                        frm.Label(5).Visible = False
                                        Call OLE_Edit_Mas(frm, int0, strImg, intID)
                                    End If
                                End If
                            End If
                        End If
                End Select
            ' Group 2 has no commands.
            Case 2
        End Select
    End Sub
    ''' <summary>
    ''' Loads one grid from the table lngTbl + intInd. For example lngTbl 2020 loads 2020 for grid 0
    ''' and 2021 for grid 1. bytKub and lngRec are passed through from the form unchanged.
    ''' </summary>
    Public Sub M020Get(ByRef frm As M020F, ByRef Spread As FarPoint.Win.Spread.FpSpread, ByRef intInd As Short)
        Dim bytKub As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer
        bytKub = frm.bytKub
        lngTbl = frm.lngTbl + intInd
        lngRec = frm.lngRec
        Call Load_Spread_Master(frm, Spread, intInd, bytKub, lngTbl, lngRec)
    End Sub
    ''' <summary>
    ''' Shows the stored workbook for one grid row in the embedded viewer. When no workbook is
    ''' found, it shows Label(5) and deletes any stale temp copy. It always returns True, because
    ''' failures are logged and shown only through Label(5).
    ''' </summary>
    Public Function M020Ole(ByVal frm As M020F, ByRef intInd As Short _
                            , ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngRowIndex As Integer) As Boolean
        Dim strDsn As String
        Dim int2 As Integer
        Dim strQue As String
        Dim exc As Object = Nothing
        Dim wbk As Object = Nothing
        Dim wsh As Object = Nothing
        Dim WS1301 As Object = Nothing
        Dim rs As New ADODB_Processing.Recordset
        Dim rsArray(0) As ADODB.Recordset
        Dim intMaxRowIndex As Integer
        Dim int_CurrentRowIndex As Integer
        Dim img_Base64String As String
        Dim fs As ADODB.Stream
        Dim lngW As Integer = 1000
        Dim lngH As Integer = 1000

        If OLE_Set(frm, intInd, Nothing) = True Then
            ' The viewer is closed first, so the previous row's workbook is not left open when the
            ' row has no attachment.
            frm._OLE_5.Close()
            ' Column 2 of each grid holds the row's int001 number, which keys the attachment.
            int2 = 2
            '現在処理中のRowIndex[画面外ファイル名]
            Select Case intInd
                Case 0
                    ' The row counts only if it is inside the grid and its column 2 cell holds a
                    ' value. For example row 3 of 5 rows with 12 in column 2 gives intMaxRowIndex
                    ' 12. The appended empty row or an index of -1 leaves int_CurrentRowIndex at
                    ' -1.
                    If lngRowIndex = -1 Then
                        int_CurrentRowIndex = -1
                    ElseIf lngRowIndex < frm._TDBGrid_0.Sheets(0).RowCount Then
                        int_CurrentRowIndex = lngRowIndex
                        If frm._TDBGrid_0.Sheets(0).Cells(int_CurrentRowIndex, int2).Value = Nothing Then
                            int_CurrentRowIndex = -1
                        Else
                            intMaxRowIndex = CInt(frm._TDBGrid_0.Sheets(0).Cells(int_CurrentRowIndex, int2).Value)
                        End If
                    Else
                        int_CurrentRowIndex = -1
                    End If
                Case 1
                    If lngRowIndex = -1 Then
                        int_CurrentRowIndex = -1
                    ElseIf lngRowIndex < frm._TDBGrid_1.Sheets(0).RowCount Then
                        int_CurrentRowIndex = lngRowIndex
                        If frm._TDBGrid_1.Sheets(0).Cells(int_CurrentRowIndex, int2).Value = Nothing Then
                            int_CurrentRowIndex = -1
                        Else
                            intMaxRowIndex = CInt(frm._TDBGrid_1.Sheets(0).Cells(int_CurrentRowIndex, int2).Value)
                        End If
                    Else
                        int_CurrentRowIndex = -1
                    End If
            End Select
            'SPREDSHEET 1行ない時
            If int_CurrentRowIndex = -1 Then
                frm.Label(5).Visible = True
            Else
                ' The attachment table is the record's table with its last digit replaced by 5, so
                ' both grids share one table. lngTbl 2020 or 2021 gives (2020 \ 10) * 10 + 5 = 2025,
                ' i.e. "t_2025".
                strDsn = "t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")
                ' The query matches the bytKub + bytID copy of record lngRec and the row's int001.
                ' For example bytKub 1, bytID 20, lngRec 7 and row 12 select tin000 21, int000 7,
                ' int001 12.
                strQue = SQL_SELECT_FROM(strDsn) _
                & " WHERE tin000 = " & CStr(bytKub + bytID) _
                & " AND int000 = " & CStr(lngRec) _
                & " AND int001 = " & intMaxRowIndex.ToString
                If rs.Open(My.Settings.ADODB_ConnectionClass, rsArray(0), strQue, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                    Try
                        If rsArray(0).BOF = False And rsArray(0).EOF = False Then
                            ' The file is named int000-int001.xls, for example 7-12.xls, in the
                            ' Manufacturer\ProductName folder under the user's temp path.
                            img_Base64String = rsArray(0).Fields("int000").Value.ToString & "-" & rsArray(0).Fields("int001").Value.ToString & ".xls"
                            ' The ima010 bytes are written through a binary ADODB.Stream, and
                            ' adSaveCreateOverWrite replaces any earlier copy of the same row.
                            fs = New ADODB.Stream
                            fs.Type = ADODB.StreamTypeEnum.adTypeBinary
                            fs.Open()
                            fs.Write(rsArray(0).Fields("ima010").Value)
                            fs.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & img_Base64String, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                            fs.Close()
                            fs = Nothing
                            Try
                                ' Excel is started through late-bound COM only to measure the
                                ' shapes on the first worksheet. If it fails, the 1000 by 1000
                                ' default size is kept.
                                exc = CreateObject("Excel.Application")
                                wbk = exc.Workbooks
                                wsh = wbk.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & img_Base64String)
                                If wsh.Worksheets.Count > 0 Then
                                    WS1301 = wsh.Worksheets(1)
                                    If WS1301.Shapes.Count > 0 Then
                                        WS1301.Shapes.SelectAll()
                                        ' Excel positions are in points, and 4/3 turns them into
                                        ' pixels at 96 DPI. For example Top 30 and Height 120 give
                                        ' 40 + 160 = 200.
                                        lngH = (exc.Selection.Top * (4 / 3)) + (exc.Selection.Height * (4 / 3))
                                        lngW = (exc.Selection.Left * (4 / 3)) + (exc.Selection.Width * (4 / 3))
                                    End If
                                End If
                            Catch ex As Exception
                                Call Log(1, ex.Message, EventLogEntryType.Error)
                            Finally
                                ' The workbook is closed without saving, then the Workbooks
                                ' collection is closed, then Excel quits. Each COM object is
                                ' released even when its close fails, so no Excel process is left
                                ' running.
                                If Not wsh Is Nothing Then
                                    Try
                                        wsh.Close(False)
                                    Catch ex As Exception
                                        Call Log(2, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        MRComObject(wsh)
                                    End Try
                                End If
                                If Not wbk Is Nothing Then
                                    Try
                                        wbk.Close()
                                    Catch ex As Exception
                                        Call Log(3, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        MRComObject(wbk)
                                    End Try
                                End If
                                If Not exc Is Nothing Then
                                    Try
                                        exc.Quit()
                                    Catch ex As Exception
                                        Call Log(4, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        MRComObject(exc)
                                    End Try
                                End If
                            End Try
                            ' The viewer gets 20 extra pixels of height over the measured extent,
                            ' while the viewport gets exactly the measured size.
                            frm._OLE_5.Height = lngH + 20
                            frm._OLE_5.Width = lngW
                            frm._OLE_5.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & img_Base64String, True, "Excel.Sheet", "", "")
                            frm._VSViewPort_5.Height = lngH
                            frm._VSViewPort_5.Width = lngW
                            frm.Label(5).Visible = False
                        Else
                            ' With no stored workbook, the temp file for this record and row is
                            ' deleted, so an old copy is not reopened later.
                            img_Base64String = lngRec.ToString & "-" & intMaxRowIndex.ToString & ".xls"
                            If FileExist(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & img_Base64String) = True Then
                                System.IO.File.Delete(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & img_Base64String)
                            End If
                            frm.Label(5).Visible = True
                        End If
                    Catch ex As Exception
                        Call Log(5, ex.Message, EventLogEntryType.Error)
                        If Not fs Is Nothing AndAlso fs.State = ADODB.ObjectStateEnum.adStateOpen Then
                            fs.Close()
                        End If
                        fs = Nothing
                        frm.Label(5).Visible = True
                    Finally
                        rs.Close(rsArray(0))
                    End Try
                Else
                    ' If the query cannot be opened, the warning is logged and the row is handled
                    ' like one without a workbook.
                    Call Log(6, rs.Exception, EventLogEntryType.Warning)
                    img_Base64String = lngRec.ToString & "-" & intMaxRowIndex.ToString & ".xls"
                    If FileExist(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & img_Base64String) = True Then
                        System.IO.File.Delete(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & img_Base64String)
                    End If
                    frm.Label(5).Visible = True
                End If
            End If
        End If
        M020Ole = True
    End Function
    ''' <summary>
    ''' Deletes the rows whose tin000 is bytKub + bytToID and whose int000 is lngRec from three
    ''' tables. It stops and returns False at the first failed delete, and deletes already run are
    ''' not undone here.
    ''' </summary>
    Public Function M020DelDat(ByVal frm As Object _
            , ByRef bytToID As Byte, ByRef bytKub As Byte _
            , ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean

        Dim cmd As New ADODB_Processing.Command
        Dim intCou As Integer
        Dim int0 As Integer
        For intCou = 1 To 3
            ' Choose is 1-based, so passes 1, 2 and 3 give offsets 0, 1 and 5. For example lngTbl
            ' 2020 gives t_2020, t_2021 and t_2025. M020Ole reaches the same third table only when
            ' lngTbl ends in 0.
            int0 = Choose(intCou, 0, 1, 5)
            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            cmd.CommandText = "DELETE FROM t_" & VB6.Format(lngTbl + int0, "0000") _
            & " WHERE tin000 = " & CStr(bytKub + bytToID) _
            & " AND int000 = " & CStr(lngRec)
            If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
            Else
                Call Log(1, cmd.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Copies the rows of record lngRec from the bytFromID copy to the bytToID copy in all three
    ''' tables. Along the way it records the highest int001 copied into grid 0's and grid 1's
    ''' counters on the form. It returns False at the first failure, and rows already added stay.
    ''' </summary>
    Public Function M020GetDat(ByVal frm As Object _
            , ByRef bytFromID As Byte, ByRef bytToID As Byte, ByRef bytKub As Byte _
            , ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean

        Dim rs As New ADODB_Processing.Recordset
        Dim rsArray(1) As ADODB.Recordset
        Dim intCou As Integer
        Dim int0 As Integer
        Dim lngInt001 As Integer
        Dim strDsn As String
        Dim strQue As String
        Dim fie As ADODB.Field
        ' In N100F mode 2 the counters start at the form's lngUser, otherwise at 0, so they only
        ' rise above that floor. M020Mei colors the rows whose int001 is below lngUser.
        If g2.N100F.intMode = 2 Then
            frm.t_2020_int001_Count = frm.lngUser
            frm.t_2021_int001_Count = frm.lngUser
        Else
            frm.t_2020_int001_Count = 0
            frm.t_2021_int001_Count = 0
        End If
        For intCou = 1 To 3
            int0 = Choose(intCou, 0, 1, 5)
            lngInt001 = 0
            ' The whole table is opened with an optimistic dynamic cursor only as the target for
            ' AddNew. The filtered source is opened separately and read-only.
            strDsn = "t_" & VB6.Format(lngTbl + int0, "0000")
            strQue = SQL_SELECT_FROM(strDsn)
            If rs.Open(My.Settings.ADODB_ConnectionClass, rsArray(0), strQue _
            , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    strQue = SQL_SELECT_FROM(strDsn) _
                    & " WHERE tin000 = " & CStr(bytKub + bytFromID) _
                    & " AND int000 = " & CStr(lngRec) _
                    & " ORDER BY int001"
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsArray(1), strQue _
                    , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If rs.MoveFirst(rsArray(1)) = True Then
                                Do Until rsArray(1).EOF = True
                                    If rs.AddNew(rsArray(0)) = True Then
                                        For Each fie In rsArray(1).Fields
                                            ' Fields are copied by name, so the target needs every
                                            ' column the source has. Only tin000 is then
                                            ' overwritten to move the row to the other copy.
                                            rsArray(0).Fields(fie.Name).Value = rsArray(1).Fields(fie.Name).Value
                                        Next
                                        ' CByte throws an OverflowException when bytKub + bytToID
                                        ' is above 255.
                                        rsArray(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                                        ' The source is ordered by int001, so after the loop
                                        ' lngInt001 holds the largest value. For example rows 3, 5
                                        ' and 9 leave 9.
                                        lngInt001 = rsArray(1).Fields("int001").Value
                                        If rs.Update(rsArray(0)) = True Then
                                        Else
                                            Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                            Call rs.CancelUpdate(rsArray(0))
                                            Return False
                                        End If
                                    Else
                                        Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    rsArray(1).MoveNext()
                                Loop
                            End If
                            ' Only offsets 0 and 1 have counters. Table +5 is copied without
                            ' updating one.
                            Select Case int0
                                Case 0
                                    If lngInt001 > frm.t_2020_int001_Count Then
                                        frm.t_2020_int001_Count = lngInt001
                                    End If
                                Case 1
                                    If lngInt001 > frm.t_2021_int001_Count Then
                                        frm.t_2021_int001_Count = lngInt001
                                    End If
                            End Select
                        Catch ex As Exception
                            Call Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' A Return inside the Try still runs these Finally blocks, so both
                            ' recordsets are closed on every exit.
                            rs.Close(rsArray(1))
                        End Try
                    Else
                        Call Log(4, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Call Log(5, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rsArray(0))
                End Try
            Else
                Call Log(6, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Recomputes the same two counters as M020GetDat without copying anything. For each table it
    ''' reads the largest int001 of the bytKub + bytID copy of record lngRec. It returns False if
    ''' any of the three queries fails.
    ''' </summary>
    Public Function M020GetCou(ByVal frm As Object _
            , ByRef bytID As Byte, ByRef bytKub As Byte _
            , ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean

        Dim rs As New ADODB_Processing.Recordset
        Dim rsArray(1) As ADODB.Recordset
        Dim intCou As Integer
        Dim int0 As Integer
        Dim lngInt001 As Integer
        Dim strDsn As String
        Dim strQue As String
        If g2.N100F.intMode = 2 Then
            frm.t_2020_int001_Count = frm.lngUser
            frm.t_2021_int001_Count = frm.lngUser
        Else
            frm.t_2020_int001_Count = 0
            frm.t_2021_int001_Count = 0
        End If
        For intCou = 1 To 3
            int0 = Choose(intCou, 0, 1, 5)
            lngInt001 = 0
            strDsn = "t_" & VB6.Format(lngTbl + int0, "0000")
            strQue = SQL_SELECT_FROM(strDsn) _
                & " WHERE tin000 = " & CStr(bytKub + bytID) _
                & " AND int000 = " & CStr(lngRec) _
                & " ORDER BY int001"
            If rs.Open(My.Settings.ADODB_ConnectionClass, rsArray(1), strQue _
                    , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    ' The rows are ordered by int001, so MoveLast lands on the largest one. A
                    ' dynamic cursor is requested so that MoveLast can be used. With no rows,
                    ' lngInt001 stays 0 and the counter keeps its starting value.
                    If rs.MoveLast(rsArray(1)) = True Then
                        lngInt001 = rsArray(1).Fields("int001").Value
                    End If
                    Select Case int0
                        Case 0
                            If lngInt001 > frm.t_2020_int001_Count Then
                                frm.t_2020_int001_Count = lngInt001
                            End If
                        Case 1
                            If lngInt001 > frm.t_2021_int001_Count Then
                                frm.t_2021_int001_Count = lngInt001
                            End If
                    End Select
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rsArray(1))
                End Try
            Else
                Call Log(2, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Same copy as M020GetDat, from the bytFromID copy to the bytToID copy in all three tables,
    ''' but unordered and without updating the counters. It returns False at the first failure.
    ''' </summary>
    Public Function M020PutDat(ByVal frm As Object _
            , ByRef bytFromID As Byte, ByRef bytToID As Byte, ByRef bytKub As Byte _
            , ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean

        Dim rs As New ADODB_Processing.Recordset
        Dim rsArray(1) As ADODB.Recordset
        Dim intCou As Integer
        Dim fie As ADODB.Field
        Dim int0 As Integer
        Dim strDsn As String
        Dim strQue As String
        For intCou = 1 To 3
            int0 = Choose(intCou, 0, 1, 5)
            strDsn = "t_" & VB6.Format(lngTbl + int0, "0000")
            strQue = SQL_SELECT_FROM(strDsn)
            If rs.Open(My.Settings.ADODB_ConnectionClass, rsArray(0), strQue _
            , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    strQue = SQL_SELECT_FROM(strDsn) _
                    & " WHERE tin000 = " & CStr(bytKub + bytFromID) _
                    & " AND int000 = " & CStr(lngRec)
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsArray(1), strQue _
                    , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If rs.MoveFirst(rsArray(1)) = True Then
                                Do Until rsArray(1).EOF = True
                                    If rs.AddNew(rsArray(0)) = True Then
                                        For Each fie In rsArray(1).Fields
                                            rsArray(0).Fields(fie.Name).Value = rsArray(1).Fields(fie.Name).Value
                                        Next
                                        rsArray(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                                        If rs.Update(rsArray(0)) = True Then
                                        Else
                                            Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                            Call rs.CancelUpdate(rsArray(0))
                                            Return False
                                        End If
                                    Else
                                        Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    rsArray(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Call Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rsArray(1))
                        End Try
                    Else
                        Call Log(4, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Call Log(5, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rsArray(0))
                End Try
            Else
                Call Log(6, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Reloads one grid from its table adapter and keeps the active cell. When intLoc is -1 it
    ''' appends an empty row marked "*". It then highlights in light yellow the rows whose column 2
    ''' value is below lngUser.
    ''' </summary>
    Public Function M020Mei(ByVal frm As M020F, ByRef intInd As Short, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngRowIndex As Integer) As Boolean
        Dim int0 As Integer
        Dim int1 As Integer
        Dim int2 As Integer
        Dim int3 As Integer
        Dim Style As New FarPoint.Win.Spread.NamedStyle
        Style.BackColor = Color.LightYellow
        Select Case intInd
            Case 0
                ' The active cell is saved before the refill and restored afterwards only if that
                ' row still exists.
                int0 = frm._TDBGrid_0.Sheets(0).ActiveColumnIndex
                int1 = frm._TDBGrid_0.Sheets(0).ActiveRowIndex
                ' Pending grid edits are written through the adapter and accepted before FillBy,
                ' so the refill reloads from the table.
                frm.T_2020_TableAdapter.Update(frm.T_2020_DataSet.t_2020)
                frm.T_2020_DataSet.t_2020.AcceptChanges()
                ' Grid 0 is filled for tin000 bytKub + bytID and record lngRec, with 0 as the
                ' third key.
                frm.T_2020_TableAdapter.FillBy(frm.T_2020_DataSet.t_2020, bytKub + bytID, lngRec, 0)
                If frm.intLoc = -1 Then
                    '空明細登録
                    frm._TDBGrid_0.Sheets(0).AddUnboundRows(frm._TDBGrid_0.Sheets(0).RowCount, 1)
                    frm._TDBGrid_0.Sheets(0).SetRowLabel(frm._TDBGrid_0.Sheets(0).RowCount - 1, 0, "*")
                End If
                If int1 < frm._TDBGrid_0.Sheets(0).RowCount Then
                    frm._TDBGrid_0.Sheets(0).SetActiveCell(int1, int0)
                End If
                If frm.intLoc = -1 Then
                    ' The formula uses 1-based A1 notation, and C is the third column (index 2).
                    ' For example row index 0 with lngUser 15 gives "C1 < 15". When the appended
                    ' empty row exists, the loop stops before it so it is not formatted.
                    For int2 = 0 To frm._TDBGrid_0.Sheets(0).RowCount - 2
                        frm._TDBGrid_0.Sheets(0).SetConditionalFormat(int2, 2, 1, frm._TDBGrid_0.Sheets(0).ColumnCount, Style, FarPoint.Win.Spread.ComparisonOperator.CustomFormula, "C" & (int2 + 1).ToString & " < " & frm.lngUser.ToString)
                    Next
                Else
                    For int2 = 0 To frm._TDBGrid_0.Sheets(0).RowCount - 1
                        frm._TDBGrid_0.Sheets(0).SetConditionalFormat(int2, 2, 1, frm._TDBGrid_0.Sheets(0).ColumnCount, Style, FarPoint.Win.Spread.ComparisonOperator.CustomFormula, "C" & (int2 + 1).ToString & " < " & frm.lngUser.ToString)
                    Next
                End If
            Case 1
                ' Grid 1 is loaded only when the form has at least two grids.
                If frm.GridArray_Count - 1 >= 1 Then
                    int0 = frm._TDBGrid_1.Sheets(0).ActiveColumnIndex
                    int1 = frm._TDBGrid_1.Sheets(0).ActiveRowIndex
                    frm.T_2021_TableAdapter.Update(frm.T_2021_DataSet.t_2021)
                    frm.T_2021_DataSet.t_2021.AcceptChanges()
                    int3 = 2
                    ' The filter comes from column 2 of grid 0's row lngRowIndex. For example, if
                    ' that cell holds 12, grid 1 shows only the rows keyed to 12.
                    If lngRowIndex < frm._TDBGrid_0.Sheets(0).RowCount Then
                        int2 = lngRowIndex
                    Else
                        '登録したばかりのRowIndex
                        int2 = -1
                    End If
                    ' An out-of-range row or an empty cell, such as grid 0's "*" row, fills grid 1
                    ' with key 0.
                    If int2 = -1 Then
                        frm.T_2021_TableAdapter.FillBy(frm.T_2021_DataSet.t_2021, bytKub + bytID, lngRec, 0)
                    ElseIf frm._TDBGrid_0.Sheets(0).Cells(int2, int3).Value Is Nothing Then
                        frm.T_2021_TableAdapter.FillBy(frm.T_2021_DataSet.t_2021, bytKub + bytID, lngRec, 0)
                    Else
                        frm.T_2021_TableAdapter.FillBy(frm.T_2021_DataSet.t_2021, bytKub + bytID, lngRec, frm._TDBGrid_0.Sheets(0).Cells(int2, int3).Value)
                        ' Grid 1 gets its own empty "*" row only when it is filtered by a real
                        ' grid 0 row.
                        If frm.intLoc = -1 Then
                            '空明細登録
                            frm._TDBGrid_1.Sheets(0).AddUnboundRows(frm._TDBGrid_1.Sheets(0).RowCount, 1)
                            frm._TDBGrid_1.Sheets(0).SetRowLabel(frm._TDBGrid_1.Sheets(0).RowCount - 1, 0, "*")
                        End If
                    End If
                    If int1 < frm._TDBGrid_1.Sheets(0).RowCount Then
                        frm._TDBGrid_1.Sheets(0).SetActiveCell(int1, int0)
                    End If
                    If frm.intLoc = -1 Then
                        For int2 = 0 To frm._TDBGrid_1.Sheets(0).RowCount - 2
                            frm._TDBGrid_1.Sheets(0).SetConditionalFormat(int2, 2, 1, frm._TDBGrid_1.Sheets(0).ColumnCount, Style, FarPoint.Win.Spread.ComparisonOperator.CustomFormula, "C" & (int2 + 1).ToString & " < " & frm.lngUser.ToString)
                        Next
                    Else
                        For int2 = 0 To frm._TDBGrid_1.Sheets(0).RowCount - 1
                            frm._TDBGrid_1.Sheets(0).SetConditionalFormat(int2, 2, 1, frm._TDBGrid_1.Sheets(0).ColumnCount, Style, FarPoint.Win.Spread.ComparisonOperator.CustomFormula, "C" & (int2 + 1).ToString & " < " & frm.lngUser.ToString)
                        Next
                    End If
                End If
        End Select
    End Function
End Module
