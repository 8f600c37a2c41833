' Drives the M040F screen: a folder tree read from t_2040, two linked grids and an embedded
' spreadsheet, all scoped by the form's bytKub, lngTbl, lngRec and lngUser fields. M040Sho opens
' or reuses the form, and M040Mnu carries out menu edits. Both, like the folder functions, end by
' repeating one refresh order: M040Tre for the tree, then M040Mei and M040Ole for grid 1, then the
' same pair for grid 2, keyed by grid 1's active row. Rows are layered by tin000 = bytKub plus an
' offset (0, 20 or My.Settings.Work_ID), and the copy and delete helpers move whole layers across
' the tables lngTbl + 0, 1, 2 and 5. Option Strict Off lets Object-typed forms and Excel be called
' late-bound.
Option Strict Off
Option Explicit On

Imports ADODB
Imports Microsoft.VisualBasic.Compatibility

Module M040B
    '================================================================================
    Function M040Fun(ByRef frm As M040F) As Boolean
        'ｲﾍﾞﾝﾄ   :キャンセルＯＫ
        Dim blnRet As Boolean
        '
        If frm.intLoc = -1 Then
            ' intCancel 0 skips the prompt entirely. M040Sho sets intCancel to True (-1) whenever
            ' it reuses a form, so a reused form always reaches the intChange test instead.
            If frm.intCancel = 0 Then
                frm.Option_Renamed(0).Checked = True
            ElseIf frm.intChange = -1 Then      ''変更有？
                ' The DialogResult is stored in My.Settings.Q000F_Action and then compared with
                ' MsgBoxResult members. DialogResult and MsgBoxResult share the values 6 for Yes
                ' and 7 for No, so the Case labels match. Button2 makes No the default, so
                ' pressing Enter leads to the True return.
                My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case My.Settings.Q000F_Action
                    Case MsgBoxResult.Yes
                        'ユーザーは選択しなおす
                        frm.intChange = 0           ''変更なし
                        frm.Option_Renamed(0).Checked = True
                    Case MsgBoxResult.No
                        blnRet = True
                End Select
            Else
                frm.Option_Renamed(0).Checked = True
            End If
        End If
        Return blnRet
    End Function

    '================================================================================
    Function M040Sho(ByRef frm As M500F, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef intMode As Short, ByRef strTxt As String) As Boolean
        ' Opens the M040F window for the key bytKub, lngTbl, lngRec, or reuses an already open one
        ' with the same key, and titles it with strTxt. It works in selection mode (intMode 0,
        ' where the form's Frame(0) is moved into frm's last tab page) or maintenance mode
        ' (intMode 1, where the form is shown and handed to M900Sho). It returns True once the
        ' tree and both grids are loaded. It returns False when maintenance is refused, when
        ' intMode is neither 0 nor 1, or when an exception is caught and passed to Log.
        Dim rs As New ADODB_Processing.Recordset
        Dim blnLop As Boolean
        'Spread
        'Form
        Dim i As Short
        Dim blnFound As Boolean      ''検索状態？
        Dim objForm As Object
        Dim frmNew As M040F
        '
        Dim spr As FarPoint.Win.Spread.FpSpread
        spr = Nothing
        '
        objForm = Nothing
        '
        Call PBar(-1, 5, strTxt & Choose(intMode + 1, "選択", "保守") & " 起動中")
        Call PBar(4, 0, "")
        Try
            ' objForm is declared as Object, so Name, bytKub, lngTbl and lngRec are read
            ' late-bound. A form matches only when its Name is M040F and all three key fields
            ' equal the arguments. After Exit For, objForm still refers to the matched form, and
            ' the blnFound branch relies on that.
            For Each objForm In My.Application.OpenForms
                If objForm.Name = "M040F" Then
                    If (objForm.bytKub = bytKub) And _
                        (objForm.lngTbl = lngTbl) And _
                        (objForm.lngRec = lngRec) Then
                        blnFound = True
                        Exit For
                    End If
                End If
            Next
            '
            If blnFound = True Then
                Call PBar(4, 0, "")
                objForm.intMode = intMode
                '
                Call PBar(4, 0, "")
                Call PBar(4, 0, "")
                ' True is -1 and False is 0 in VB. The reused form therefore gets intCancel -1 and
                ' intChange 0, the exact values M040Fun tests with intCancel = 0 and intChange =
                ' -1. blnShown is cleared here and set back to True only after the data has been
                ' reloaded.
                objForm.intCancel = True
                objForm.intChange = False
                objForm.blnShown = False            ''Shownイベントを発生
                Select Case intMode
                    Case 0
                        objForm.Option_Renamed(0).Checked = True
                        ' The tab page used is always the last one in frm.VSIF(0), so the caller
                        ' has to add that page before calling. Its Tag records the key as bytKub,
                        ' lngTbl and lngRec joined by carriage returns; for example, 1, 2040 and 7
                        ' give "1", vbCr, "2040", vbCr, "7".
                        frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1).Text = objForm.Text
                        frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1).Tag = bytKub & vbCr & lngTbl & vbCr & lngRec
                        ' Reparenting Frame(0) shows the form's controls inside the tab page. The
                        ' loads then follow the module's refresh order with bytID 0, so tin000 =
                        ' bytKub is read. Maintenance mode uses bytID 20 instead. Grid 2 is keyed
                        ' by grid 1's ActiveRowIndex, so grid 1 must be filled first.
                        objForm.Frame(0).Parent = frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1)
                        objForm.TreeView(0).Nodes.Clear()
                        Call M040Tre(objForm, 0, 0, "T0")
                        Call M040Mei(objForm, 1, 0, bytKub, lngTbl, lngRec, 0)
                        Call M040Ole(objForm, 1, 0, bytKub, lngTbl, lngRec, objForm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                        Call M040Mei(objForm, 2, 0, bytKub, lngTbl, lngRec, objForm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                        Call M040Ole(objForm, 2, 0, bytKub, lngTbl, lngRec, objForm._TDBGrid_2.Sheets(0).ActiveRowIndex)
                        objForm.blnShown = True
                        Return True
                    Case 1
                        ' Checking Option_Renamed(1) and reading it straight back detects a
                        ' refusal. If the check did not stay True, the message says the data is
                        ' being edited on another machine, nothing is loaded, and the function
                        ' falls through to return False.
                        objForm.Option_Renamed(1).Checked = True
                        If objForm.Option_Renamed(1).Checked = False Then
                            Beep()
                            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            ' In maintenance mode the reused form is shown before its tree is
                            ' cleared and reloaded. All reads use bytID 20, the same tin000 offset
                            ' (bytKub + 20) that the folder functions below write to t_2040.
                            objForm.Show()
                            objForm.TreeView(0).Nodes.Clear()
                            Call M040Tre(objForm, 0, 20, "T0")
                            Call M040Mei(objForm, 1, 20, bytKub, lngTbl, lngRec, 0)
                            Call M040Ole(objForm, 1, 20, bytKub, lngTbl, lngRec, objForm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                            Call M040Mei(objForm, 2, 20, bytKub, lngTbl, lngRec, objForm._TDBGrid_1.Sheets(0).ActiveRowIndex)
                            Call M040Ole(objForm, 2, 20, bytKub, lngTbl, lngRec, objForm._TDBGrid_2.Sheets(0).ActiveRowIndex)
                            objForm.blnShown = True             ''Shownイベントを発生
                            '
                            Dim frm900 As New M900F
                            ' M900Sho receives a fresh M900F together with the fully loaded form,
                            ' so it is called only after the tree and both grids have been filled.
                            Call M900.M900Sho(frm900, objForm)
                            '
                            Return True
                        End If
                End Select
            Else
                ' No open form matched, so a new one is built. Its key fields are set before the
                ' grid loop because M040Get reads bytKub, lngTbl and lngRec from the form to
                ' choose the table and rows for each grid.
                frmNew = New M040F
                frmNew.frm = My.Forms.N100F
                frmNew.Icon = My.Resources.ico1001
                Call Font_Size(frmNew)
                Call PBar(4, 0, "")
                frmNew.Text = strTxt
                frmNew.intMode = intMode
                frmNew.bytKub = bytKub
                frmNew.lngTbl = lngTbl
                frmNew.lngRec = lngRec
                Call PBar(4, 0, "")
                frmNew.TreeView(0).ImageList = My.Forms.N100F.ImageList(0)
                Call PBar(4, 0, "")
                frmNew.GridArray_ReDim(0, 0)                 ''配列初期化
                ' The loop loads grid 1 and then grid 2, tagging each FpSpread with its index.
                ' blnLop becomes True if OLE_Set returns True for either index. blnLop only
                ' decides below how the embedded-document area is laid out.
                For i = 1 To 2
                    Select Case i
                        Case 1
                            spr = frmNew._TDBGrid_1
                            spr.Tag = 1
                        Case 2
                            spr = frmNew._TDBGrid_2
                            spr.Tag = 2
                    End Select
                    Call M040Get(frmNew, spr, i)       ''情報取得
                    If OLE_Set(frmNew, i, Nothing) = True Then        ''初期設定
                        blnLop = True
                    End If
                Next
                ' When a document exists, _OLE_5 loses its title bar, toolbars and border, moves
                ' into _VSViewPort_5 at 0,0, and the viewport is disabled. Label(5) is docked over
                ' the whole area and brought to the front. M040Ole hides Label(5) again whenever
                ' it manages to open a sheet.
                If blnLop = True Then
                    frmNew._OLE_5.Titlebar = False
                    frmNew._OLE_5.Toolbars = False
                    frmNew._OLE_5.BorderStyle = DSOFramer.dsoBorderStyle.dsoBorderNone
                    frmNew._OLE_5.Parent = frmNew._VSViewPort_5           ''必要!!
                    frmNew._OLE_5.Top = 0
                    frmNew._OLE_5.Left = 0
                    frmNew.Label(5).Dock = DockStyle.Fill
                    frmNew.Label(5).BringToFront()
                    frmNew._VSViewPort_5.Enabled = False
                    frmNew._VSViewPort_5.Top = 0
                    frmNew._VSViewPort_5.Left = 0
                    frmNew.Label(5).Visible = True
                    ' The split to collapse depends on GridArray_Count(). At 3 or more,
                    ' SplitContainer3 collapses; at 2, SplitContainer2 collapses; below 2, neither
                    ' does. Panel1 is collapsed when a document exists, and Panel2 otherwise.
                    If frmNew.GridArray_Count() - 1 >= 2 Then
                        frmNew.SplitContainer3.Panel1Collapsed = True
                    ElseIf frmNew.GridArray_Count() - 1 >= 1 Then
                        frmNew.SplitContainer2.Panel1Collapsed = True
                    End If
                Else
                    If frmNew.GridArray_Count() - 1 >= 2 Then
                        frmNew.SplitContainer3.Panel2Collapsed = True
                    ElseIf frmNew.GridArray_Count() - 1 >= 1 Then
                        frmNew.SplitContainer2.Panel2Collapsed = True
                    End If
                End If
                frmNew.TreeView(0).Tag = -1
                Select Case intMode
                    Case 0
                        frmNew.Option_Renamed(0).Checked = True          ''一覧表示
                        ' Showing the form minimized with N100F as owner, then hiding it, runs the
                        ' form's Load handling before Frame(0) is moved into the tab. The window
                        ' itself does not stay visible.
                        frmNew.WindowState = FormWindowState.Minimized
                        frmNew.Show(My.Forms.N100F)
                        frmNew.Hide()
                        frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1).Text = frmNew.Text
                        frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1).Tag = bytKub & vbCr & lngTbl & vbCr & lngRec
                        frmNew.Frame(0).Parent = frm.VSIF(0).TabPages.Item(frm.VSIF(0).TabPages.Count - 1)
                        Call M040Tre(frmNew, 0, 0, "T0")
                        'IND1
                        Call M040Mei(frmNew, 1, 0, bytKub, lngTbl, lngRec, 0)
                        '第1検索鞄一覧への表示
                        Call M040Ole(frmNew, 1, 0, bytKub, lngTbl, lngRec, frmNew._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                        'IND2
                        Call M040Mei(frmNew, 2, 0, bytKub, lngTbl, lngRec, frmNew._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                        '第2検索鞄一覧への表示
                        Call M040Ole(frmNew, 2, 0, bytKub, lngTbl, lngRec, frmNew._TDBGrid_2.Sheets.Item(0).ActiveRowIndex)
                        Return True
                        '
                    Case 1
                        ' This is the same check-and-read-back test as on the reuse path. Here the
                        ' refused form was created by this call, so it is disposed before the
                        ' function returns False.
                        frmNew.Option_Renamed(1).Checked = True
                        If frmNew.Option_Renamed(1).Checked = False Then
                            Beep()
                            MessageBox.Show("他の機械で編集中です。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            frmNew.Dispose()
                        Else
                            frmNew.Show(My.Forms.N100F)                 ''表示
                            Call M040Tre(frmNew, 0, 20, "T0")
                            'IND1   編集
                            Call M040Mei(frmNew, 1, 20, bytKub, lngTbl, lngRec, 0)
                            '第1検索鞄一覧への表示
                            Call M040Ole(frmNew, 1, 20, bytKub, lngTbl, lngRec, frmNew._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                            Call M040Mei(frmNew, 2, 20, bytKub, lngTbl, lngRec, frmNew._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                            '第2検索鞄一覧への表示
                            Call M040Ole(frmNew, 2, 20, bytKub, lngTbl, lngRec, frmNew._TDBGrid_2.Sheets.Item(0).ActiveRowIndex)
                            '
                            Dim frm900 As New M900F
                            Call M900.M900Sho(frm900, frmNew)
                            '
                            Return True
                        End If
                        '
                End Select
            End If
        Catch ex As Exception
            ' A caught exception ends the function with the default False after Log, and the
            ' Finally block still runs.
            Call Log(1, ex.Message, EventLogEntryType.Error)
        Finally
            Call PBar(4, 0, "")
            Call PBar(1, 0, "")
        End Try
    End Function

    ''' <summary>
    ''' Dispatches menu commands by mn0 (group) and mn1 (item). Edit items find their target pane in
    ''' frm.SplitContainer1.Tag. Values 5 and -1 only beep, except for delete, where -1 stands for
    ''' the tree folder. Any other number goes to M000B as the pane index. After a successful change
    ''' the handlers set intChange to -1, call M000Upd, and then rerun M040Mei and M040Ole for grid
    ''' 1 and for grid 2.
    ''' </summary>
    Sub M040Mnu(ByRef frm As M040F, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
        '
        Dim strImage As String = ""      ''画面ｲﾒｰｼﾞ
        '
        Dim bytKub As Byte
        Dim shtTbl, shtRec As Short
        Dim lngRecNo, lngTblNo As Integer
        Dim shtSta As Short
        Dim lngTbl, lngKub As Integer
        '
        'Spread
        Dim spr As FarPoint.Win.Spread.FpSpread = Nothing
        Dim shtInd As Short
        Select Case mn0
            Case 0 'を実行する
                bytKub = frm.bytKub
                lngTblNo = frm.lngTbl
                lngRecNo = frm.lngRec
                ' T200B gets Short copies of the table and record numbers, so lngTbl and lngRec
                ' must fit in the Short range for these conversions.
                shtTbl = lngTblNo
                shtRec = lngRecNo
                Select Case mn1
                    Case 6 '保守をキャンセルする
                        ' The T200Out result is ignored, and no refresh follows this branch.
                        If T200B.T200Out(mn2, shtRec, shtTbl) = True Then   '業務を解放する
                        End If
                    Case 7 '保守を実行する
                        ' T200Ins receives mn2 offset by 10; for example, mn2 3 is passed as 13.
                        shtSta = mn2 + 10
                        If T200B.T200Ins(shtSta, shtRec, shtTbl) = True Then
                            frm.intChange = -1
                            ' After M000Upd succeeds, M040GetCou recomputes t_2041_int001_Count
                            ' and t_2042_int001_Count from the bytKub + 20 layer before anything
                            ' is reloaded. Its result is not checked. The tree is cleared first
                            ' because M040Tre skips names that are already present.
                            If M000B.M000Upd(frm) = True Then
                                If M040GetCou(frm, 20, frm.bytKub, frm.lngTbl, frm.lngRec) Then
                                End If
                                frm.TreeView(0).Nodes.Clear()
                                Call M040Tre(frm, 0, 20, "T0")
                                Call M040Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                Call M040Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                Call M040Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                Call M040Ole(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets.Item(0).ActiveRowIndex)
                            End If
                        End If
                End Select
            Case 1 '編集
                Select Case mn1
                    Case 1 '切り取り
                        ' Len of an empty or missing Tag is 0, which leads to the beep at the end.
                        ' Otherwise the Tag must hold digits, because CShort throws on any other
                        ' text.
                        If Len(frm.SplitContainer1.Tag) <> 0 Then
                            shtInd = CShort(frm.SplitContainer1.Tag)
                            Select Case shtInd
                                Case 5
                                    Beep()
                                Case -1
                                    Beep()
                                Case Else
                                    Beep()
                                    ' The cut order is: confirm; clear the work layer (tin000 =
                                    ' bytKub + Work_ID) in all four tables with M040DelDat;
                                    ' M000Upd; copy the selection with M000Cop; M000Del the
                                    ' selection; save again; refresh. Each step runs only if the
                                    ' previous one returned True, so an early failure also skips
                                    ' the delete.
                                    My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を切り取ります、よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                    Select Case My.Settings.Q000F_Action
                                        Case MsgBoxResult.Yes
                                        Case Else
                                            Exit Sub
                                    End Select
                                    If M040DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec) = True Then
                                        If M000B.M000Upd(frm) = True Then
                                            If M000B.M000Cop(frm, 1, shtInd) = True Then
                                                If M000B.M000Del(frm, shtInd) = True Then
                                                    frm.intChange = -1
                                                    If M000B.M000Upd(frm) = True Then
                                                        Call M040Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                                        Call M040Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                                        Call M040Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                                        Call M040Ole(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets.Item(0).ActiveRowIndex)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                            End Select
                        Else
                            Beep()
                        End If
                        '
                    Case 2 'コピー
                        If Len(frm.SplitContainer1.Tag) <> 0 Then
                            shtInd = CShort(frm.SplitContainer1.Tag)
                            Select Case shtInd
                                Case 5
                                    Beep()
                                Case -1
                                    Beep()
                                Case Else
                                    ' Copy runs the same clear, save and M000Cop sequence as cut,
                                    ' but without the prompt and without deleting. The grids are
                                    ' refreshed even when M000Cop returns False.
                                    If M040DelDat(frm, My.Settings.Work_ID, frm.bytKub, frm.lngTbl, frm.lngRec) = True Then
                                        If M000B.M000Upd(frm) = True Then
                                            If M000B.M000Cop(frm, 1, shtInd) = True Then
                                            End If
                                            Call M040Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                            Call M040Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                            Call M040Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                            Call M040Ole(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets.Item(0).ActiveRowIndex)
                                        End If
                                    End If
                            End Select
                        Else
                            Beep()
                        End If
                        '
                    Case 3 '貼り付け
                        If Len(frm.SplitContainer1.Tag) <> 0 Then
                            shtInd = CShort(frm.SplitContainer1.Tag)
                            Select Case shtInd
                                Case 5
                                    Beep()
                                Case -1
                                    Beep()
                                Case Else
                                    ' The paste key is chosen by pane. For the tree (1) it is the
                                    ' selected folder id, taken from the node name after its first
                                    ' character, so "T12" gives 12. For grid 1 (2) it is column 2
                                    ' of grid 1's active row, the same id grid 2 is filtered by in
                                    ' M040Mei. Any other index leaves lngKub at 0.
                                    Select Case shtInd
                                        Case 1
                                            lngKub = CLng(frm.TreeView(0).SelectedNode.Name.Substring(1))
                                        Case 2
                                            lngKub = CInt(frm._TDBGrid_1.Sheets.Item(0).Cells(frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex, 2).Value)
                                    End Select
                                    ' M000Pst gets -1 as its last argument. intChange is raised
                                    ' only after the paste succeeds.
                                    If M000B.M000Pst(frm, shtInd, lngKub, -1) = True Then
                                        frm.intChange = -1
                                        If M000B.M000Upd(frm) = True Then
                                            '
                                            Call M040Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                            Call M040Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                            Call M040Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                            Call M040Ole(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets.Item(0).ActiveRowIndex)
                                        End If
                                    End If
                            End Select
                        Else
                            Beep()
                        End If
                        '
                    Case 8
                        '
                    Case 9 '削除
                        If Len(frm.SplitContainer1.Tag) <> 0 Then
                            shtInd = CShort(frm.SplitContainer1.Tag)
                            Select Case shtInd
                                Case 5
                                    Beep()
                                Case -1
                                    Beep()
                                    ' Tree folder deletion (-1) runs only while intFind is
                                    ' negative; otherwise the beep is the only effect. M040KaiDel
                                    ' asks its own, more specific question as well. A No there
                                    ' makes it return False, so the node stays in the tree.
                                    If frm.intFind < 0 Then            ''検索中でない
                                        My.Settings.Q000F_Action = MessageBox.Show("選択されている階層を削除します、よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                        Select Case My.Settings.Q000F_Action
                                            Case MsgBoxResult.Yes
                                            Case Else
                                                Exit Sub
                                        End Select
                                        If M040KaiDel(frm) = True Then
                                            ' After the database work the node is removed from the
                                            ' tree. Whichever node is selected afterwards is then
                                            ' passed to M040TreGak case 2 and used as the key for
                                            ' the reload.
                                            frm.TreeView(0).Nodes.Remove(frm.TreeView(0).SelectedNode)
                                            Call M040TreGak(frm, frm.TreeView(0).SelectedNode.Name, 2)
                                            Call M040Tre(frm, 0, 20, frm.TreeView(0).SelectedNode.Name)
                                            Call M040Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                            Call M040Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                            Call M040Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                            Call M040Ole(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets.Item(0).ActiveRowIndex)
                                        End If
                                    End If
                                Case Else
                                    Beep()
                                    ' For grid panes, M000Upd is called both before and after
                                    ' M000Del. intChange and the refresh only follow when all
                                    ' three calls return True.
                                    My.Settings.Q000F_Action = MessageBox.Show("選択されている明細を削除します、よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                    Select Case My.Settings.Q000F_Action
                                        Case MsgBoxResult.Yes
                                        Case Else
                                            Exit Sub
                                    End Select
                                    If M000B.M000Upd(frm) = True Then
                                        If M000B.M000Del(frm, shtInd) = True Then
                                            frm.intChange = -1
                                            If M000B.M000Upd(frm) = True Then
                                                Call M040Mei(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, 0)
                                                Call M040Ole(frm, 1, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                                Call M040Mei(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex)
                                                Call M040Ole(frm, 2, 20, frm.bytKub, frm.lngTbl, frm.lngRec, frm._TDBGrid_2.Sheets.Item(0).ActiveRowIndex)
                                            End If
                                        End If
                                    End If
                            End Select
                        Else
                            Beep()
                        End If
                    Case 40 'rename
                        ' Rename only starts in-place label editing on the selected node. If there
                        ' is no selection, the message is shown instead. M040KaiNamCha below takes
                        ' a node key and new text to write a folder name to t_2040.
                        If frm.TreeView(0).SelectedNode Is Nothing Then
                            Beep()
                            MessageBox.Show("対象の階層が選択されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        frm.TreeView(0).SelectedNode.BeginEdit()
                    Case 41 'フォルダ追加
                        Call M040KaiAdd(frm)
                    Case 42 'フォルダ追加(前)
                        Call M040KaiAddBefore(frm)
                    Case 70 'OLE編集
                        ' When OLE_Ind returns True, the existing entry is edited once OLE_File
                        ' returns True. Otherwise a new entry is created only when the active row
                        ' of the grid chosen by shtInd is its last row. That is the '*' input row
                        ' M040Mei appends when intLoc is -1. On any other row nothing happens.
                        If frm.OLE_Ind(shtInd, strImage, lngTbl) Then
                            If OLE_File(frm, strImage, frm.Label(5).Visible) Then
                                Call OLE_Edit_Mas(frm, shtInd, strImage, lngTbl)
                            End If
                        Else
                            Select Case shtInd
                                Case 1
                                    spr = frm._TDBGrid_1
                                Case 2
                                    spr = frm._TDBGrid_2
                            End Select
                            If spr.Sheets.Item(0).ActiveRowIndex = spr.Sheets.Item(0).RowCount - 1 Then
                                If frm.OLE_New(shtInd, strImage, lngTbl) Then
                                    If OLE_File(frm, strImage, frm.Label(5).Visible) Then
                                        frm.Label(5).Visible = False
                                        Call OLE_Edit_Mas(frm, shtInd, strImage, lngTbl)
                                    End If
                                End If
                            End If
                        End If
                    ' This follows the same flow as item 70, but goes straight to OLE_Edit_Mas
                    ' without calling OLE_File first.
                    Case 71 'OLE編集
                        If frm.OLE_Ind(shtInd, strImage, lngTbl) Then
                            Call OLE_Edit_Mas(frm, shtInd, strImage, lngTbl)
                        Else
                            Select Case shtInd
                                Case 1
                                    spr = frm._TDBGrid_1
                                Case 2
                                    spr = frm._TDBGrid_2
                            End Select
                            If spr.Sheets.Item(0).ActiveRowIndex = spr.Sheets.Item(0).RowCount - 1 Then
                                If frm.OLE_New(shtInd, strImage, lngTbl) Then
                                    frm.Label(5).Visible = False
                                    Call OLE_Edit_Mas(frm, shtInd, strImage, lngTbl)
                                End If
                            End If
                        End If
                    ' This follows the same flow as item 70, with OLE_File_FJ in place of
                    ' OLE_File. blnPre is set to False before each call.
                    Case 72 'OLE別ﾌｧｲﾙ編集
                        Dim blnPre As Boolean       ''事前確認
                        If frm.OLE_Ind(shtInd, strImage, lngTbl) Then
                            blnPre = False
                            If OLE_File_FJ(frm, blnPre, strImage, frm.Label(5).Visible) Then
                                Call OLE_Edit_Mas(frm, shtInd, strImage, lngTbl)
                            End If
                        Else
                            Select Case shtInd
                                Case 1
                                    spr = frm._TDBGrid_1
                                Case 2
                                    spr = frm._TDBGrid_2
                            End Select
                            If spr.Sheets.Item(0).ActiveRowIndex = spr.Sheets.Item(0).RowCount - 1 Then
                                If frm.OLE_New(shtInd, strImage, lngTbl) Then
                                    blnPre = False
                                    If OLE_File_FJ(frm, blnPre, strImage, frm.Label(5).Visible) Then
                                        frm.Label(5).Visible = False
                                        Call OLE_Edit_Mas(frm, shtInd, strImage, lngTbl)
                                    End If
                                End If
                            End If
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Loads grid intInd from the table numbered lngTbl + intInd. For example, lngTbl 2040 gives
    ''' 2041 for grid 1 and 2042 for grid 2. bytKub and lngRec are passed to Load_Spread_Master
    ''' unchanged.
    ''' </summary>
    Sub M040Get(ByRef frm As M040F, ByRef Spread As FarPoint.Win.Spread.FpSpread, ByRef intInd As Short)
        Dim shtType As Byte ''ｼｽﾃﾑﾌｧｲﾙ1=編集中
        Dim lngY As Integer ''ｼｽﾃﾑﾌｧｲﾙ
        Dim lngX As Integer ''ｼｽﾃﾑﾌｧｲﾙ
        shtType = frm.bytKub
        lngY = frm.lngTbl + intInd
        lngX = frm.lngRec
        Call Load_Spread_Master(frm, Spread, intInd, shtType, lngY, lngX)
    End Sub

    ''' <summary>
    ''' Renames the t_2040 folder row whose int001 is the key id, among rows with tin000 = bytKub +
    ''' 20 and int000 = lngRec, and raises intChange. Folders with an id below lngUser also get
    ''' tin001 set to 1. Then each ancestor reached through int002 whose id is below lngUser and
    ''' whose tin001 is Null or 0 gets 3. An empty strTxt returns at once without touching the
    ''' database.
    ''' </summary>
    Function M040KaiNamCha(ByRef frm As M040F, ByRef strKey As String, ByRef strTxt As String) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim strF, strSQL As String
        Dim shtToID As Byte
        Dim lngIndex As Integer
        Dim lng002, lng002_key As Integer
        Dim rclADODB(0) As ADODB.Recordset
        If strTxt = vbNullString Then Return True
        'レコード更新
        strF = "t_2040"
        shtToID = frm.bytKub
        lngIndex = frm.lngRec
        ' Mid(strKey, 2) drops the one-character prefix, so "T15" gives 15. This conversion sits
        ' outside any Try, so a key without digits after the prefix throws to the caller.
        lng002_key = CInt(Mid(strKey, 2))
        '
        'UPDATE
        strSQL = "SELECT int002, tin001, vch010 FROM " & strF & _
                 " WHERE tin000 = " & (shtToID + 20) & _
                 " AND int000 = " & lngIndex & _
                 " AND int001 = " & lng002_key
        ' A dynamic cursor with optimistic locking lets the single row be changed in place and
        ' written by rs.Update. If that update fails, the edit is cancelled and the ancestor walk
        ' never starts.
        If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If (rclADODB(0).BOF = False) And (rclADODB(0).EOF = False) Then
                    lng002 = CInt(rclADODB(0).Fields("int002").Value)
                    If lng002_key < frm.lngUser Then
                        rclADODB(0).Fields("tin001").Value = 1
                    End If
                    rclADODB(0).Fields("vch010").Value = strTxt
                    If rs.Update(rclADODB(0)) = True Then
                        frm.intChange = -1
                    Else
                        Call Log(1, rs.Exception, EventLogEntryType.Warning)
                        'ロールバック
                        rs.CancelUpdate(rclADODB(0))
                        Return True
                    End If
                Else
                    Beep()
                    MessageBox.Show("既に削除されています。実行できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return True
                End If
            Catch ex As Exception
                Call Log(2, ex.Message, EventLogEntryType.Error)
                Return True
            Finally
                ' The row's int002 was saved in lng002 before the recordset closed. The walk below
                ' reopens rclADODB(0) once per ancestor.
                rs.Close(rclADODB(0))
            End Try
            '
            'SELECT2
            Do While lng002 <> 0
                strSQL = "SELECT int002, tin001 FROM " & strF & _
                         " WHERE tin000 = " & (shtToID + 20) & _
                         " AND int000 = " & lngIndex & _
                         " AND int001 = " & lng002
                If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If (rclADODB(0).BOF = False) And (rclADODB(0).EOF = False) Then
                            If lng002 < frm.lngUser Then
                                If IsDBNull(rclADODB(0).Fields("tin001").Value) = True Then
                                    rclADODB(0).Fields("tin001").Value = 3
                                    If rs.Update(rclADODB(0)) = True Then
                                    Else
                                        Call Log(3, rs.Exception, EventLogEntryType.Warning)
                                        'ロールバック
                                        rs.CancelUpdate(rclADODB(0))
                                        Return True
                                    End If
                                ElseIf rclADODB(0).Fields("tin001").Value = 0 Then
                                    rclADODB(0).Fields("tin001").Value = 3
                                    If rs.Update(rclADODB(0)) = True Then
                                    Else
                                        Call Log(7, rs.Exception, EventLogEntryType.Warning)
                                        'ロールバック
                                        rs.CancelUpdate(rclADODB(0))
                                        Return True
                                    End If
                                End If
                            End If
                            ' The walk always moves to the next parent. A missing row or a failed
                            ' open sets lng002 to 0, which ends the loop instead of repeating the
                            ' same query.
                            lng002 = CInt(rclADODB(0).Fields("int002").Value)
                        Else
                            lng002 = 0
                        End If
                    Catch ex As Exception
                        Call Log(4, ex.Message, EventLogEntryType.Error)
                        Return True
                    Finally
                        rs.Close(rclADODB(0))
                    End Try
                Else
                    Call Log(5, rs.Exception, EventLogEntryType.Warning)
                    lng002 = 0
                End If
            Loop
        Else
            Call Log(6, rs.Exception, EventLogEntryType.Warning)
            Return True
        End If
        '
    End Function

    ''' <summary>
    ''' Adds to TreeView(0) the t_2040 rows directly under strKey's id and the rows under each of
    ''' those, two levels per call. Rows are filtered by tin000 = bytKub + bytToID and int000 =
    ''' lngRec, ordered by int003, and rows with tin001 = 2 are skipped. Each node is named strKey's
    ''' first character plus its int001. After each first-level row, its node is expanded if this
    ''' machine's t_2049 entry has sin011 = 1.
    ''' </summary>
    Sub M040Tre(ByRef frm As M040F, ByRef intMode As Short, ByRef bytToID As Byte, ByRef strKey As String)
        Dim rs As New ADODB_Processing.Recordset
        Dim strF, strI, strSQL As String
        Dim shtToID As Byte
        Dim lngIndex As Integer
        Dim lng002, lng002_key As Integer
        Dim strTxt As String
        Dim fndNod, addNod As TreeNode
        Dim str010 As String
        Dim rclADODB(2) As ADODB.Recordset
        '
        shtToID = frm.bytKub            ''情報
        lngIndex = frm.lngRec           ''対象区分
        With frm.TreeView(0)
            strF = "t_2040"
            strI = "t_2049"
            'SELECT 1
            strSQL = ModuB.SQL_SELECT_FROM(strF) & _
                     " WHERE tin000 = " & (shtToID + bytToID) & _
                     " AND int000 = " & lngIndex & _
                     " AND int002 = " & Mid(strKey, 2) & _
                     " AND (tin001 Is Null OR tin001 <> 2) ORDER BY int003"
            ' Forward-only, read-only cursors are enough because nothing is written. Each level
            ' uses its own slot of rclADODB, so the outer recordset stays positioned while the
            ' inner one is read.
            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    If rs.MoveFirst(rclADODB(0)) = True Then
                        Do While rclADODB(0).EOF = False
                            lng002 = CInt(rclADODB(0).Fields("int001").Value)
                            lng002_key = CInt(rclADODB(0).Fields("int002").Value)
                            strTxt = CStr(rclADODB(0).Fields("vch010").Value)
                            ' Example with strKey "T0": a row with int001 5 and int002 0 becomes
                            ' node "T5". M040TreSub looks for "T5" and records any node named "T0"
                            ' as its parent. If there is no "T0" node, "T5" is added at the root,
                            ' so after a clear the first level sits at the top.
                            str010 = Left(strKey, 1) & lng002
                            ''NodeAdd
                            addNod = New TreeNode
                            addNod.Name = str010
                            addNod.Text = strTxt
                            ' Only id 0 gets the image keys p1 and p2; every other id gets p3 and
                            ' p4. The keys are looked up in the ImageList that M040Sho assigns
                            ' from N100F.
                            Select Case lng002
                                Case 0          ''フォルダ 青色
                                    addNod.SelectedImageKey = "p1"
                                    addNod.ImageKey = "p2"
                                Case Else       ''ファイル
                                    addNod.SelectedImageKey = "p3"
                                    addNod.ImageKey = "p4"
                            End Select
                            fndNod = Nothing
                            ' M040TreSub returns True when a node with this name already exists
                            ' anywhere in the tree, and then nothing is added. That is why full
                            ' reloads clear Nodes first, and why a partial reload only adds what
                            ' is missing.
                            If M040TreSub(str010, Left(strKey, 1) & lng002_key, .Nodes, fndNod) = True Then
                            Else
                                If IsNothing(fndNod) = False Then
                                    fndNod.Nodes.Add(addNod)
                                Else
                                    .Nodes.Add(addNod)
                                End If
                            End If
                            'SELECT2
                            strSQL = ModuB.SQL_SELECT_FROM(strF) & _
                                     " WHERE tin000 = " & (shtToID + bytToID) & _
                                     " AND int000 = " & lngIndex & _
                                     " AND int002 = " & Mid(str010, 2) & _
                                     " AND (tin001 Is Null OR tin001 <> 2) ORDER BY int003"
                            '並び順は、登録順なのか昇順なのか選択可能にする!!
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                ' The second level uses the child's own name as its key, so this
                                ' query reads the rows whose int002 equals that child's int001.
                                ' Their parent node was added just above, so they nest under it.
                                Try
                                    If rs.MoveFirst(rclADODB(1)) = True Then
                                        Do While rclADODB(1).EOF = False
                                            lng002 = CInt(rclADODB(1).Fields("int001").Value)
                                            lng002_key = CInt(rclADODB(1).Fields("int002").Value)
                                            strTxt = CStr(rclADODB(1).Fields("vch010").Value)
                                            str010 = Left(strKey, 1) & lng002
                                            ''NodeAdd
                                            addNod = New TreeNode
                                            addNod.Name = str010
                                            addNod.Text = strTxt
                                            Select Case lng002
                                                Case 0          ''フォルダ 青色
                                                    addNod.SelectedImageKey = "p1"
                                                    addNod.ImageKey = "p2"
                                                Case Else       ''ファイル
                                                    addNod.SelectedImageKey = "p3"
                                                    addNod.ImageKey = "p4"
                                            End Select
                                            fndNod = Nothing
                                            If M040TreSub(str010, Left(strKey, 1) & lng002_key, .Nodes, fndNod) = True Then
                                            Else
                                                If IsNothing(fndNod) = False Then
                                                    fndNod.Nodes.Add(addNod)
                                                Else
                                                    .Nodes.Add(addNod)
                                                End If
                                            End If
                                            rclADODB(1).MoveNext()
                                        Loop
                                    End If
                                Catch ex As Exception
                                    Call Log(1, ex.Message, EventLogEntryType.Error)
                                Finally
                                    rs.Close(rclADODB(1))
                                End Try
                            Else
                                Call Log(2, rs.Exception, EventLogEntryType.Warning)
                            End If
                            'SELECT3
                            lng002 = CInt(rclADODB(0).Fields("int001").Value)
                            strSQL = ModuB.SQL_SELECT_FROM(strI) & _
                                     " WHERE vch000 = '" & Replace(System.Environment.MachineName, "'", "''") & _
                                     "' AND tin000 = " & shtToID & _
                                     " AND int000 = " & lngIndex & _
                                     " AND int001 = " & lng002
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                Try
                                    If (rclADODB(2).BOF = False) And (rclADODB(2).EOF = False) Then
                                        ' sin011 = 1 is the value M040TreGak writes for its case
                                        ' 1. The node is expanded only after its children have
                                        ' been added above, so the expanded node shows them.
                                        If rclADODB(2).Fields("sin011").Value = 1 Then
                                            '編集ロック中!!
                                            str010 = Left(strKey, 1) & rclADODB(2).Fields("int001").Value
                                            fndNod = Nothing
                                            If M040TreSub(str010, str010, .Nodes, fndNod) = True Then
                                                If IsNothing(fndNod) = False Then
                                                    fndNod.Expand()
                                                End If
                                            End If
                                        End If
                                    End If
                                Catch ex As Exception
                                    Call Log(2, ex.Message, EventLogEntryType.Error)
                                Finally
                                    rs.Close(rclADODB(2))
                                End Try
                            Else
                                Call Log(3, rs.Exception, EventLogEntryType.Warning)
                            End If
                            rclADODB(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    ' An exception in an inner block is logged and the outer loop moves on. An
                    ' exception here, in the outer block, stops the load and keeps the nodes added
                    ' so far.
                    Call Log(4, ex.Message, EventLogEntryType.Error)
                Finally
                    rs.Close(rclADODB(0))
                End Try
            Else
                Call Log(5, rs.Exception, EventLogEntryType.Warning)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Searches nodes depth-first for a node named strName. It returns True as soon as one is
    ''' found, and otherwise falls through to the default False. Along the way foundnode is set to
    ''' each node named strParent that it meets, so it ends as the last such node visited; if none
    ''' is seen it is left as passed. Example: "T5" with parent "T0", in a tree that has "T0" but no
    ''' "T5", returns False with foundnode on "T0". When both names are equal, a True result leaves
    ''' foundnode on the match.
    ''' </summary>
    Function M040TreSub(ByVal strName As String, ByVal strParent As String, ByVal nodes As System.Windows.Forms.TreeNodeCollection, ByRef foundnode As TreeNode) As Boolean
        Dim rclADODB_nod As TreeNode
        For Each rclADODB_nod In nodes
            If rclADODB_nod.Name = strParent Then
                foundnode = rclADODB_nod
            End If
            If rclADODB_nod.Name = strName Then          '' 検索文字列が見付かった
                Return True
            Else
                If rclADODB_nod.Nodes.Count > 0 Then    ''子ノードがある場合
                    If M040TreSub(strName, strParent, rclADODB_nod.Nodes, foundnode) = True Then     ''再帰呼び出し
                        Return True
                    End If
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Writes this machine's tree state into t_2049, keyed by MachineName, tin000 = bytKub (with no
    ''' offset), int000 = lngRec and a node id. For sin011 0 or 1 it updates or inserts the row for
    ''' strKey's id with that value; both cases run identical code. For 2 it updates or inserts the
    ''' row with int001 0, storing strKey's id in int010 and 0 in sin011. Other values do nothing.
    ''' Failures are only passed to Log.
    ''' </summary>
    Sub M040TreGak(ByRef frm As M040F, ByRef strKey As String, ByRef sin011 As Short)
        Dim rs As New ADODB_Processing.Recordset
        Dim shtTo As Byte
        Dim lngKub As Integer
        Dim rclADODB(1) As ADODB.Recordset
        Dim strF, strI, strSQL As String
        shtTo = frm.bytKub            ''情報
        lngKub = frm.lngRec           ''対象区分
        strF = "t_2040"
        strI = "t_2049"
        Select Case sin011
            Case 0  ''初期状態
                ''SELECT
                strSQL = ModuB.SQL_SELECT_FROM(strI) & _
                         " WHERE vch000 = '" & Replace(System.Environment.MachineName, "'", "''") & _
                         "' AND tin000 = " & shtTo & _
                         " AND int000 = " & lngKub & _
                         " AND int001 = " & Mid(strKey, 2)
                ' This is an update-or-insert. An existing row is edited in place. An empty result
                ' leads to AddNew with every key column filled, so the next call finds the row.
                ' The machine name is written unescaped here, because field assignment needs no
                ' quote doubling.
                If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If (rclADODB(1).BOF = False) And (rclADODB(1).EOF = False) Then
                            rclADODB(1).Fields("sin011").Value = sin011
                            If rs.Update(rclADODB(1)) = True Then
                            Else
                                Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                'ロールバック
                                rs.CancelUpdate(rclADODB(1))
                            End If
                        Else
                            If rs.AddNew(rclADODB(1)) = True Then
                                rclADODB(1).Fields("vch000").Value = System.Environment.MachineName
                                rclADODB(1).Fields("tin000").Value = shtTo
                                rclADODB(1).Fields("int000").Value = lngKub
                                rclADODB(1).Fields("int001").Value = CInt(Mid(strKey, 2))
                                rclADODB(1).Fields("sin011").Value = sin011
                                If rs.Update(rclADODB(1)) = True Then
                                Else
                                    Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                    'ロールバック
                                    rs.CancelUpdate(rclADODB(1))
                                End If
                            Else
                                Call Log(3, rs.Exception, EventLogEntryType.Warning)
                            End If
                        End If
                    Catch ex As Exception
                        Call Log(4, ex.Message, EventLogEntryType.Error)
                    Finally
                        rs.Close(rclADODB(1))
                    End Try
                Else
                    Call Log(5, rs.Exception, EventLogEntryType.Warning)
                End If
                '
            Case 1
                ''SELECT
                strSQL = ModuB.SQL_SELECT_FROM(strI) & _
                         " WHERE vch000 = '" & Replace(System.Environment.MachineName, "'", "''") & _
                         "' AND tin000 = " & shtTo & _
                         " AND int000 = " & lngKub & _
                         " AND int001 = " & Mid(strKey, 2)
                If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If (rclADODB(1).BOF = False) And (rclADODB(1).EOF = False) Then
                            rclADODB(1).Fields("sin011").Value = sin011
                            If rs.Update(rclADODB(1)) = True Then
                            Else
                                Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                'ロールバック
                                rs.CancelUpdate(rclADODB(1))
                            End If
                        Else
                            If rs.AddNew(rclADODB(1)) = True Then
                                rclADODB(1).Fields("vch000").Value = System.Environment.MachineName
                                rclADODB(1).Fields("tin000").Value = shtTo
                                rclADODB(1).Fields("int000").Value = lngKub
                                rclADODB(1).Fields("int001").Value = CInt(Mid(strKey, 2))
                                rclADODB(1).Fields("sin011").Value = sin011
                                If rs.Update(rclADODB(1)) = True Then
                                Else
                                    Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                    'ロールバック
                                    rs.CancelUpdate(rclADODB(1))
                                End If
                            Else
                                Call Log(3, rs.Exception, EventLogEntryType.Warning)
                            End If
                        End If
                    Catch ex As Exception
                        Call Log(4, ex.Message, EventLogEntryType.Error)
                    Finally
                        rs.Close(rclADODB(1))
                    End Try
                Else
                    Call Log(5, rs.Exception, EventLogEntryType.Warning)
                End If
                '
            Case 2  ''personal
                ''SELECT
                strSQL = ModuB.SQL_SELECT_FROM(strI) & _
                         " WHERE vch000 = '" & Replace(System.Environment.MachineName, "'", "''") & _
                         "' AND tin000 = " & shtTo & _
                         " AND int000 = " & lngKub & _
                         " AND int001 = 0"
                If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If (rclADODB(1).BOF = False) And (rclADODB(1).EOF = False) Then
                            ' Case 2 keeps one row per machine and key with int001 0. Each call
                            ' overwrites int010 with the latest id. M040Mnu passes the node that
                            ' stays selected after a folder has been deleted.
                            rclADODB(1).Fields("int010").Value = CInt(Mid(strKey, 2))
                            rclADODB(1).Fields("sin011").Value = 0
                            If rs.Update(rclADODB(1)) = True Then
                            Else
                                Call Log(6, rs.Exception, EventLogEntryType.Warning)
                                'ロールバック
                                rs.CancelUpdate(rclADODB(1))
                            End If
                        Else
                            If rs.AddNew(rclADODB(1)) = True Then
                                rclADODB(1).Fields("vch000").Value = System.Environment.MachineName
                                rclADODB(1).Fields("tin000").Value = shtTo
                                rclADODB(1).Fields("int000").Value = lngKub
                                rclADODB(1).Fields("int001").Value = 0
                                rclADODB(1).Fields("int010").Value = CInt(Mid(strKey, 2))
                                rclADODB(1).Fields("sin011").Value = 0
                                If rs.Update(rclADODB(1)) = True Then
                                Else
                                    Call Log(7, rs.Exception, EventLogEntryType.Warning)
                                    'ロールバック
                                    rs.CancelUpdate(rclADODB(1))
                                End If
                            Else
                                Call Log(8, rs.Exception, EventLogEntryType.Warning)
                            End If
                        End If
                    Catch ex As Exception
                        Call Log(9, ex.Message, EventLogEntryType.Error)
                    Finally
                        rs.Close(rclADODB(1))
                    End Try
                Else
                    Call Log(10, rs.Exception, EventLogEntryType.Warning)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Adds a folder under the selected tree node as a new t_2040 row (tin000 = bytKub + 20, int000
    ''' = lngRec). int001 is one above the highest id for that key, int002 is the selected id, and
    ''' int003 is one above the highest order among its siblings. The name is the first free one
    ''' among 新しいﾌｫﾙﾀﾞ, 新しいﾌｫﾙﾀﾞ(2), (3) and so on. The tree then reloads from the selected node,
    ''' and the selected folder and each ancestor below lngUser with tin001 Null or 0 get 3. Any
    ''' failure returns False.
    ''' </summary>
    Function M040KaiAdd(ByRef frm As M040F) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim strF, strSQL As String
        Dim shtTo As Byte
        Dim lngIndex, lng001, lng002, lng003 As Integer
        Dim rclADODB(2) As ADODB.Recordset
        '
        Dim strText As String   'フォルダ名
        Dim shtInd As Short
        Dim intCou As Integer
        'TREE選択
        With frm.TreeView(0)
            strF = "t_2040"
            shtTo = frm.bytKub
            lngIndex = frm.lngRec           ''対象区分
            ' A selected node is required. Reading .SelectedNode.Name without one throws here,
            ' outside any Try.
            lng002 = CInt(Mid(.SelectedNode.Name, 2))
            'SELECT 1
            strSQL = "SELECT int001 FROM " & strF & _
                     " WHERE tin000 = " & (shtTo + 20) & _
                     " AND int000 = " & lngIndex & _
                     " ORDER BY int001"
            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    ' MoveLast on the int001-ordered rows gives the highest id, which needs a
                    ' scrollable cursor; with no rows lng001 stays 0 and the new id becomes 1. In
                    ' N100F.intMode 2 the id is first raised to lngUser. For example, a highest id
                    ' of 57 with lngUser 1000 gives new id 1001, while the other modes give 58.
                    If rs.MoveLast(rclADODB(0)) = True Then
                        lng001 = CInt(rclADODB(0).Fields("int001").Value)
                    End If
                    Select Case My.Forms.N100F.intMode
                        Case 2
                            If lng001 < frm.lngUser Then
                                lng001 = frm.lngUser
                            End If
                    End Select
                    'SELECT 2
                    strSQL = "SELECT int003,vch010 FROM " & strF & _
                             " WHERE tin000 = " & (shtTo + 20) & _
                             " AND int000 = " & lngIndex & _
                             " AND int002 = " & lng002 & _
                             " ORDER BY int003"
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If rs.MoveLast(rclADODB(1)) = True Then
                                lng003 = CInt(rclADODB(1).Fields("int003").Value)
                            End If
                            ' The name loop rescans every sibling after each rename, so row order
                            ' does not matter. With siblings 新しいﾌｫﾙﾀﾞ and 新しいﾌｫﾙﾀﾞ(2), the first
                            ' pass moves to (2), the second moves to (3), and the third finds no
                            ' match and ends with shtInd 0.
                            intCou = 1
                            strText = "新しいﾌｫﾙﾀﾞ"
                            Do
                                shtInd = 0
                                If rs.MoveFirst(rclADODB(1)) = True Then
                                    Do While rclADODB(1).EOF = False
                                        If rclADODB(1).Fields("vch010").Value = strText Then
                                            intCou = intCou + 1
                                            strText = "新しいﾌｫﾙﾀﾞ(" & intCou & ")"
                                            shtInd = -1
                                            Exit Do
                                        Else
                                            rclADODB(1).MoveNext()
                                        End If
                                    Loop
                                End If
                            Loop While shtInd <> 0
                            ' The unfiltered SELECT of the whole table is used only to get an
                            ' updatable recordset for AddNew. Both counters are raised by one
                            ' right before they are written.
                            strSQL = SQL_SELECT_FROM(strF)
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    If rs.AddNew(rclADODB(2)) = True Then
                                        rclADODB(2).Fields("tin000").Value = shtTo + 20
                                        rclADODB(2).Fields("int000").Value = lngIndex
                                        lng001 = lng001 + 1
                                        rclADODB(2).Fields("int001").Value = lng001
                                        rclADODB(2).Fields("int002").Value = lng002
                                        lng003 = lng003 + 1
                                        rclADODB(2).Fields("int003").Value = lng003
                                        rclADODB(2).Fields("vch010").Value = strText
                                        If rs.Update(rclADODB(2)) = True Then
                                            frm.intChange = -1
                                            ' The reload from the selected node adds only the new
                                            ' child. The tree is not cleared, because M040Tre
                                            ' skips names that already exist.
                                            Call M040Tre(frm, 0, 20, .SelectedNode.Name)
                                        Else
                                            Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                            Beep()
                                            MessageBox.Show("他で使用中です。再度実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            'ロールバック
                                            rs.CancelUpdate(rclADODB(2))
                                            Return False
                                        End If
                                    End If
                                Catch ex As Exception
                                    Call Log(2, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rs.Close(rclADODB(2))
                                End Try
                            Else
                                Call Log(3, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        Catch ex As Exception
                            Call Log(4, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rclADODB(1))
                        End Try
                    Else
                        Call Log(5, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Call Log(6, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rclADODB(0))
                End Try
                ' The ancestor walk starts at the selected folder itself (int001 = lng002) and
                ' follows int002 upward until 0 or a missing row. For example, selected 12 under 4
                ' under 0 checks 12, then 4, then stops.
                Do While lng002 <> 0
                    strSQL = "SELECT int002, tin001 FROM " & strF & _
                             " WHERE tin000 = " & (shtTo + 20) & _
                             " AND int000 = " & lngIndex & _
                             " AND int001 = " & lng002
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                        Try
                            If (rclADODB(0).BOF = False) And (rclADODB(0).EOF = False) Then
                                If lng002 < frm.lngUser Then
                                    If (IsDBNull(rclADODB(0).Fields("tin001").Value) = True) OrElse _
                                       (rclADODB(0).Fields("tin001").Value = 0) Then
                                        rclADODB(0).Fields("tin001").Value = 3
                                        If rs.Update(rclADODB(0)) = True Then
                                        Else
                                            Call Log(7, rs.Exception, EventLogEntryType.Warning)
                                            'ロールバック
                                            rs.CancelUpdate(rclADODB(0))
                                            Return False
                                        End If
                                    End If
                                End If
                                lng002 = CInt(rclADODB(0).Fields("int002").Value)
                            Else
                                lng002 = 0
                            End If
                        Catch ex As Exception
                            Call Log(8, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rclADODB(0))
                        End Try
                    Else
                        Call Log(9, rs.Exception, EventLogEntryType.Warning)
                        lng002 = 0
                    End If
                Loop
            Else
                Call Log(10, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        End With
        '
        Return True
    End Function

    ''' <summary>
    ''' Adds a folder on the selected folder's level, placed just before it. It reads the selected
    ''' row's parent (int002) and order (int003), moves every sibling whose int003 is at or above
    ''' that order up by one, and inserts the new row with the freed order value. The new id and
    ''' name are chosen as in M040KaiAdd. The selection moves to the parent node, which M040Tre
    ''' reloads. Then the parent and its ancestors below lngUser with tin001 Null or 0 get 3.
    ''' </summary>
    Function M040KaiAddBefore(ByRef frm As M040F) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim strF, strSQL As String
        Dim shtTo As Byte
        Dim lngIndex, lng002, lng002_key, lng003 As Integer
        Dim str002 As String
        Dim rclADODB(2) As ADODB.Recordset
        Dim strText As String
        Dim shtInd As Short
        Dim intCou As Integer
        Dim fndNod As TreeNode
        'TREE選択
        With frm.TreeView(0)
            strF = "t_2040"
            shtTo = frm.bytKub
            lngIndex = frm.lngRec           ''対象区分
            lng002 = CInt(Mid(.SelectedNode.Name, 2))
            'SELECT 1
            strSQL = SQL_SELECT_FROM(strF) & _
                     " WHERE tin000 = " & (shtTo + 20) & _
                     " AND int000 = " & lngIndex & _
                     " AND int001 = " & lng002.ToString
            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    If (rclADODB(0).BOF = False) And (rclADODB(0).EOF = False) Then
                        lng002_key = CInt(rclADODB(0).Fields("int002").Value)
                        lng003 = CInt(rclADODB(0).Fields("int003").Value)
                    End If
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rclADODB(0))
                End Try
            Else
                Call Log(2, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
            '
            str002 = .SelectedNode.Name.Substring(0, 1) + lng002_key.ToString
            ' The parent's node name is the selected name's first character plus the parent id, so
            ' "T12" with parent 4 gives "T4". When that node is found it becomes SelectedNode, and
            ' the later M040Tre call reloads from the parent.
            fndNod = Nothing
            If M040TreSub(str002, str002, .Nodes, fndNod) = False Then
            Else
                If IsNothing(fndNod) = False Then
                    .SelectedNode = fndNod
                End If
            End If
            '
            'SELECT 2
            strSQL = "SELECT int001 FROM " & strF & _
                     " WHERE tin000 = " & (shtTo + 20) & _
                     " AND int000 = " & lngIndex & _
                     " ORDER BY int001"
            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    If rs.MoveLast(rclADODB(0)) = True Then
                        lng002 = CInt(rclADODB(0).Fields("int001").Value)
                    End If
                    Select Case My.Forms.N100F.intMode
                        Case 2
                            If lng002 < frm.lngUser Then
                                lng002 = frm.lngUser
                            End If
                    End Select
                    strSQL = "SELECT int001,int003,vch010 FROM " & strF & _
                             " WHERE tin000 = " & (shtTo + 20) & _
                             " AND int000 = " & lngIndex & _
                             " AND int002 = " & lng002_key & _
                             " ORDER BY int003"
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                        Try
                            intCou = 1
                            strText = "新しいﾌｫﾙﾀﾞ"
                            Do
                                shtInd = 0
                                If rs.MoveFirst(rclADODB(1)) = True Then
                                    Do While rclADODB(1).EOF = False
                                        If rclADODB(1).Fields("vch010").Value = strText Then
                                            intCou = intCou + 1
                                            strText = "新しいﾌｫﾙﾀﾞ(" & intCou & ")"
                                            shtInd = -1
                                            Exit Do
                                        Else
                                            rclADODB(1).MoveNext()
                                        End If
                                    Loop
                                End If
                            Loop While shtInd <> 0
                            ' Example: siblings with int003 1, 2 and 3, with the selected folder
                            ' at 2, become 1, 3 and 4, and the new row takes 2. Every sibling's
                            ' node, named "T" plus its id, is taken out of the tree whether it
                            ' moved or not, so M040Tre re-adds them in the new order.
                            If rs.MoveFirst(rclADODB(1)) = True Then
                                Do While rclADODB(1).EOF = False
                                    If rclADODB(1).Fields("int003").Value >= lng003 Then
                                        rclADODB(1).Fields("int003").Value = rclADODB(1).Fields("int003").Value + 1
                                        If rs.Update(rclADODB(1)) = True Then
                                            frm.intChange = -1
                                        Else
                                            Call Log(3, rs.Exception, EventLogEntryType.Warning)
                                            'ロールバック
                                            rs.CancelUpdate(rclADODB(1))
                                            Return False
                                        End If
                                    End If
                                    str002 = "T" + rclADODB(1).Fields("int001").Value.ToString
                                    fndNod = Nothing
                                    If M040TreSub(str002, str002, .Nodes, fndNod) = False Then
                                    Else
                                        If IsNothing(fndNod) = False Then
                                            .Nodes.Remove(fndNod)
                                        End If
                                    End If
                                    rclADODB(1).MoveNext()
                                Loop
                            End If
                            '
                            strSQL = SQL_SELECT_FROM(strF)
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    If rs.AddNew(rclADODB(2)) = True Then
                                        rclADODB(2).Fields("tin000").Value = shtTo + 20
                                        rclADODB(2).Fields("int000").Value = lngIndex
                                        ' lng002 now holds the highest id found above, so adding
                                        ' one gives the new row's id.
                                        lng002 = lng002 + 1
                                        rclADODB(2).Fields("int001").Value = lng002
                                        rclADODB(2).Fields("int002").Value = lng002_key
                                        rclADODB(2).Fields("int003").Value = lng003
                                        rclADODB(2).Fields("vch010").Value = strText
                                        If rs.Update(rclADODB(2)) = True Then
                                            frm.intChange = -1
                                            Call M040Tre(frm, 0, 20, .SelectedNode.Name)
                                        Else
                                            Call Log(4, rs.Exception, EventLogEntryType.Warning)
                                            Beep()
                                            MessageBox.Show("他で使用中です。再度実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            'ロールバック
                                            rs.CancelUpdate(rclADODB(2))
                                            Return False
                                        End If
                                    Else
                                        Call Log(5, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                Catch ex As Exception
                                    Call Log(6, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rs.Close(rclADODB(2))
                                End Try
                            Else
                                Call Log(7, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                            '
                        Catch ex As Exception
                            Call Log(8, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rclADODB(1))
                        End Try
                    Else
                        Call Log(9, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Call Log(10, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rclADODB(0))
                End Try
                ' This walk starts at the parent (lng002_key), not at the new row. It stops at
                ' int002 0 or at a missing row.
                Do While lng002_key <> 0
                    strSQL = "SELECT int002, tin001 FROM " & strF & _
                             " WHERE tin000 = " & (shtTo + 20) & _
                             " AND int000 = " & lngIndex & _
                             " AND int001 = " & lng002_key
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                        Try
                            If (rclADODB(0).BOF = False) And (rclADODB(0).EOF = False) Then
                                If lng002_key < frm.lngUser Then
                                    If (IsDBNull(rclADODB(0).Fields("tin001").Value) = True) OrElse _
                                       (rclADODB(0).Fields("tin001").Value = 0) Then
                                        rclADODB(0).Fields("tin001").Value = 3
                                        If rs.Update(rclADODB(0)) = True Then
                                        Else
                                            Call Log(11, rs.Exception, EventLogEntryType.Warning)
                                            'ロールバック
                                            rs.CancelUpdate(rclADODB(0))
                                            Return False
                                        End If
                                    End If
                                End If
                                lng002_key = CInt(rclADODB(0).Fields("int002").Value)
                            Else
                                lng002_key = 0
                            End If
                        Catch ex As Exception
                            Call Log(12, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rclADODB(0))
                        End Try
                    Else
                        Call Log(13, rs.Exception, EventLogEntryType.Warning)
                        lng002_key = 0
                    End If
                Loop
            Else
                Call Log(14, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Deletes the selected folder and everything under it after a confirmation, and always refuses
    ''' the folder with id 1. M040KaiDelSub handles the descendants first. The folder row is then
    ''' marked tin001 = 2 if its id is below lngUser, which M040Tre skips, or deleted otherwise. Its
    ''' grid 1 rows go through M000Del. Each tree ancestor below lngUser with tin001 Null or 0 is
    ''' then marked 3. A No answer returns False.
    ''' </summary>
    Function M040KaiDel(ByRef frm As M040F) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim cmd As New ADODB_Processing.Command
        Dim shtTo, shtSta As Byte
        Dim lng002, lngIndex, lng003 As Integer
        Dim nodChe As TreeNode
        Dim rclADODB(0) As ADODB.Recordset
        Dim strF, strSQL As String
        '
        shtTo = frm.bytKub
        lngIndex = frm.lngRec           ''対象区分
        With frm.TreeView(0)
            ' The id test runs before the prompt, so folder 1 is refused without asking.
            If CInt(Mid(.SelectedNode.Name, 2)) = 1 Then
                Beep()
                MessageBox.Show("この階層は削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            My.Settings.Q000F_Action = MessageBox.Show("フォルダ'" & .SelectedNode.Text & "'以降のフォルダと、フォルダ内の全てのデータを削除します。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Select Case My.Settings.Q000F_Action
                Case MsgBoxResult.Yes
                Case Else
                    Exit Function
            End Select
            strF = "t_2040"
            'SELECT
            lng002 = CInt(Mid(.SelectedNode.Name, 2))
            If M040KaiDelSub(frm, lng002) = True Then
                strSQL = "SELECT int000, tin001 FROM " & strF & _
                         " WHERE tin000 = " & (shtTo + 20) & _
                         " AND int000 = " & lngIndex & _
                         " AND int001 = " & lng002
                If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If (rclADODB(0).BOF = False) And (rclADODB(0).EOF = False) Then
                            If lng002 < frm.lngUser Then
                                'UPdate
                                rclADODB(0).Fields("tin001").Value = 2
                                If rs.Update(rclADODB(0)) = True Then
                                    frm.intChange = -1
                                Else
                                    Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                    'ロールバック
                                    rs.CancelUpdate(rclADODB(0))
                                    Return False
                                End If
                            Else
                                ' Ids at or above lngUser are removed with a DELETE command
                                ' instead of being marked. Both the marking and the DELETE raise
                                ' intChange.
                                strSQL = "DELETE FROM " & strF & _
                                         " WHERE tin000 = " & (shtTo + 20) & _
                                         " AND int000 = " & lngIndex & _
                                         " AND int001 = " & lng002.ToString
                                cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                cmd.CommandText = strSQL
                                'DELETE
                                If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
                                    frm.intChange = -1
                                Else
                                    Call Log(2, cmd.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                    Catch ex As Exception
                        Call Log(3, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(rclADODB(0))
                    End Try
                Else
                    Call Log(4, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If
                ' The grid 1 adapter saves any pending changes and is refilled with the deleted
                ' folder's rows. When RowCount is above 1, every row is selected and passed to
                ' M000Del(frm, 1). A False from M000Del ends the function before the ancestors are
                ' updated.
                frm.T_2041_TableAdapter.Update(frm.T_2041_DataSet.t_2041)    ''再表示
                frm.T_2041_DataSet.t_2041.AcceptChanges()                    ''正常終了ならaccept
                frm.T_2041_TableAdapter.FillBy(frm.T_2041_DataSet.t_2041, CByte(frm.bytKub + 20), frm.lngRec, lng002)
                If frm._TDBGrid_1.Sheets.Item(0).RowCount > 1 Then
                    frm._TDBGrid_1.Sheets.Item(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets.Item(0).RowCount - 1, -1)
                    If M000B.M000Del(frm, 1) = True Then
                    Else
                        Return False
                    End If
                End If
                '親フォルダの状態を更新する
                If .SelectedNode.Parent IsNot Nothing Then
                    ' Unlike the t_2040-based walks in M040KaiAdd and M040KaiNamCha, this one
                    ' follows TreeNode.Parent. It starts at the selected node's parent and reaches
                    ' the top node shown in TreeView(0).
                    nodChe = .SelectedNode
                    Do While nodChe.Parent IsNot Nothing        ''親がある間
                        nodChe = nodChe.Parent
                        lng003 = CInt(Mid(nodChe.Name, 2))
                        strSQL = "SELECT int000, tin001 FROM " & strF & _
                                 " WHERE tin000 = " & (shtTo + 20) & _
                                 " AND int000 = " & lngIndex & _
                                 " AND int001 = " & lng003
                        If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                            Try
                                If (rclADODB(0).BOF = False) And (rclADODB(0).EOF = False) Then
                                    ' A Null tin001 is treated as 0, so both become 3. Any other
                                    ' value is left alone.
                                    If lng003 < frm.lngUser Then        ''共用データ全て
                                        If IsDBNull(rclADODB(0).Fields("tin001").Value) = True Then
                                            shtSta = 0
                                        Else
                                            shtSta = CByte(rclADODB(0).Fields("tin001").Value)
                                        End If
                                        If shtSta = 0 Then
                                            rclADODB(0).Fields("tin001").Value = 3
                                            If rs.Update(rclADODB(0)) = True Then
                                            Else
                                                Call Log(5, rs.Exception, EventLogEntryType.Warning)
                                                'ロールバック
                                                rs.CancelUpdate(rclADODB(0))
                                                Return False
                                            End If
                                        End If
                                    End If
                                End If
                            Catch ex As Exception
                                Call Log(6, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rs.Close(rclADODB(0))
                            End Try
                        Else
                            Call Log(7, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Loop
                End If
            Else
                Return False
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Removes every descendant of folder lng002, depth first. For each child, in int003 order, it
    ''' first clears that child's own subtree. It then marks the child tin001 = 2 if its id is below
    ''' lngUser, or deletes it otherwise, and passes the child's grid 1 rows to M000Del. Any failure
    ''' returns False at once; children already processed stay processed. A folder with no children
    ''' returns True unchanged.
    ''' </summary>
    Function M040KaiDelSub(ByRef frm As M040F, ByRef lng002 As Integer) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim cmd As New ADODB_Processing.Command
        Dim shtTo As Byte
        Dim lngIndex, lng003 As Integer
        Dim rclADODB(1) As ADODB.Recordset
        Dim strF, strSQL As String
        '
        shtTo = frm.bytKub
        lngIndex = frm.lngRec           ''対象区分
        strF = "t_2040"
        'SELECT
        strSQL = "SELECT int001, tin001 FROM " & strF & _
                 " WHERE tin000 = " & (shtTo + 20) & _
                 " AND int000 = " & lngIndex & _
                 " AND int002 = " & lng002 & _
                 " ORDER BY int003"
        ' Each recursion level has its own recordset object and array. The parent level's cursor
        ' therefore stays on its row while the children are processed, and the row is then updated
        ' through that open cursor.
        If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If rs.MoveFirst(rclADODB(0)) = True Then
                    Do While rclADODB(0).EOF = False
                        lng003 = CInt(rclADODB(0).Fields("int001").Value)
                        If M040KaiDelSub(frm, lng003) = True Then
                            If lng003 < frm.lngUser Then
                                'UPdate
                                rclADODB(0).Fields("tin001").Value = 2
                                If rs.Update(rclADODB(0)) = True Then
                                Else
                                    Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                    'ロールバック
                                    rs.CancelUpdate(rclADODB(0))
                                    Return False
                                End If
                            Else
                                strSQL = "DELETE FROM " & strF & _
                                         " WHERE tin000 = " & (shtTo + 20) & _
                                         " AND int000 = " & lngIndex & _
                                         " AND int001 = " & lng003.ToString
                                cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                cmd.CommandText = strSQL
                                'DELETE
                                If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
                                Else
                                    Call Log(2, cmd.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                            frm.T_2041_TableAdapter.Update(frm.T_2041_DataSet.t_2041)    ''再表示
                            frm.T_2041_DataSet.t_2041.AcceptChanges()                    ''正常終了ならaccept
                            frm.T_2041_TableAdapter.FillBy(frm.T_2041_DataSet.t_2041, CByte(frm.bytKub + 20), frm.lngRec, lng003)
                            If frm._TDBGrid_1.Sheets.Item(0).RowCount > 1 Then
                                frm._TDBGrid_1.Sheets.Item(0).AddSelection(0, -1, frm._TDBGrid_1.Sheets.Item(0).RowCount - 1, -1)
                                If M000B.M000Del(frm, 1) = True Then
                                Else
                                    Return False
                                End If
                            End If
                        Else
                            Return False
                        End If
                        rclADODB(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                Call Log(3, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(rclADODB(0))
            End Try
        Else
            Call Log(4, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shows the spreadsheet stored for the active row of grid intInd. The id in column 2 selects a
    ''' row in table (lngTbl \ 10) * 10 + 5, whose ima010 bytes are written to a temp .xls file.
    ''' Excel is opened late-bound only to measure the first sheet's shapes, and _OLE_5 then opens
    ''' the file as Excel.Sheet at that size. Label(5) is shown instead when there is no row, no id
    ''' or no stored record. It works only when OLE_Set returns True, and every return gives True.
    ''' </summary>
    Function M040Ole(ByVal frm As M040F, ByRef intInd As Short, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngRowIndex As Integer) As Boolean
        Dim strF, strSQL As String
        Dim lngA, lngB As Integer
        Dim shtSeq As Integer
        Dim rs As ADODB_Processing.Recordset
        Dim rclADODB() As ADODB.Recordset
        Dim stmRec As ADODB.Stream
        Dim strTem As String        ''ﾃﾝﾎﾟﾗﾘｰﾌｧｲﾙ
        Dim oj_1, oj_2, oj_bok, oj_sht As Object
        Dim lngHei As Integer
        Dim lngWid As Integer
        '
        oj_1 = Nothing
        oj_bok = Nothing
        oj_2 = Nothing
        oj_sht = Nothing
        rs = New ADODB_Processing.Recordset
        ReDim rclADODB(0)
        '
        lngHei = 1000
        lngWid = 1000
        If OLE_Set(frm, intInd, Nothing) = True Then
            ' The previously opened document is closed before the new row is looked up, so a row
            ' without a sheet leaves the area empty behind Label(5).
            frm._OLE_5.Close()
            shtSeq = 2
            Select Case intInd
                Case 1
                    ' lngA becomes -1 (no document) when the row index is -1, when it is past the
                    ' last row, or when the id cell is empty. Otherwise lngB holds the id. For
                    ' example, lngRowIndex 3 with 17 in column 2 gives lngA 3 and lngB 17.
                    If lngRowIndex = -1 Then
                        lngA = -1
                    Else
                        If lngRowIndex < frm._TDBGrid_1.Sheets.Item(0).RowCount Then
                            lngA = lngRowIndex
                            If frm._TDBGrid_1.Sheets.Item(0).Cells(lngA, shtSeq).Value = vbNullString Then
                                lngA = -1
                            Else
                                lngB = CInt(frm._TDBGrid_1.Sheets.Item(0).Cells(lngA, shtSeq).Value)
                            End If
                        Else
                            lngA = -1
                        End If
                    End If
                    '
                Case 2
                    If lngRowIndex = -1 Then
                        lngA = -1
                    Else
                        If lngRowIndex < frm._TDBGrid_2.Sheets.Item(0).RowCount Then
                            lngA = lngRowIndex
                            If frm._TDBGrid_2.Sheets.Item(0).Cells(lngA, shtSeq).Value = vbNullString Then
                                lngA = -1
                            Else
                                lngB = CInt(frm._TDBGrid_2.Sheets.Item(0).Cells(lngA, shtSeq).Value)
                            End If
                        Else
                            lngA = -1
                        End If
                    End If
                    '
            End Select
            If lngA = -1 Then
                frm.Label(5).Visible = True
            Else
                ' Example: lngTbl 2040 and lngTbl 2043 both give (lngTbl \ 10) * 10 + 5 = 2045, so
                ' t_2045 is read. tin000 = bytKub + bytID picks the same layer that M040Mei shows.
                strF = "t_" + VB6.Format((lngTbl \ 10) * 10 + 5, "0000")
                strSQL = SQL_SELECT_FROM(strF) & _
                         " WHERE tin000 = " & (bytKub + bytID) & _
                         " AND int000 = " & lngRec & _
                         " AND int001 = " & lngB.ToString
                If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then 'SELECT
                    Try
                        If (rclADODB(0).BOF = False) And (rclADODB(0).EOF = False) Then
                            ' The temp file is named from the record's int000 and int001, for
                            ' example "7-17.xls". It sits under the temp path in the Manufacturer
                            ' and ProductName folders and is overwritten on each call. Nothing
                            ' here creates those folders, so they have to exist beforehand.
                            strTem = rclADODB(0).Fields("int000").Value.ToString + "-" + rclADODB(0).Fields("int001").Value.ToString + ".xls"
                            stmRec = New ADODB.Stream             ''画像保存場所
                            stmRec.Type = ADODB.StreamTypeEnum.adTypeBinary
                            stmRec.Open()
                            stmRec.Write(rclADODB(0).Fields("ima010").Value)
                            stmRec.SaveToFile(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + strTem, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                            stmRec.Close()
                            stmRec = Nothing

                            Try
                                oj_1 = CreateObject("Excel.Application", "")
                                oj_2 = oj_1.Workbooks
                                oj_bok = oj_2.Open(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + strTem)
                                ' Size example: shapes spanning Top 30 with Height 120 and Left 15
                                ' with Width 300 give lngHei (30 + 120) * 4/3 = 200 and lngWid (15
                                ' + 300) * 4/3 = 420. Without shapes, or after an Excel failure,
                                ' both stay at 1000.
                                If oj_bok.Worksheets.Count > 0 Then
                                    oj_sht = oj_bok.Worksheets(1)
                                    If oj_sht.Shapes.Count > 0 Then
                                        oj_sht.Shapes.SelectAll()             '選択状態
                                        lngHei = oj_1.Selection.Top * (4 / 3) + oj_1.Selection.Height * (4 / 3)
                                        lngWid = oj_1.Selection.Left * (4 / 3) + oj_1.Selection.Width * (4 / 3)
                                    End If
                                End If
                            Catch ex As Exception
                                Call Log(1, ex.Message, EventLogEntryType.Error)
                            Finally
                                ' Cleanup runs in reverse order of creation: workbook, then
                                ' Workbooks, then the application. Each step has its own Try, so
                                ' one failure does not skip the rest, and each object is handed to
                                ' MRComObject whether or not its close succeeded.
                                If oj_bok IsNot Nothing Then
                                    Try
                                        oj_bok.Close(False)
                                    Catch ex As Exception
                                        Call Log(2, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        Call MRComObject(oj_bok)
                                    End Try
                                End If
                                If oj_2 IsNot Nothing Then
                                    Try
                                        oj_2.Close()
                                    Catch ex As Exception
                                        Call Log(3, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        Call MRComObject(oj_2)
                                    End Try
                                End If
                                If oj_1 IsNot Nothing Then
                                    Try
                                        oj_1.Quit()
                                    Catch ex As Exception
                                        Call Log(4, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        Call MRComObject(oj_1)
                                    End Try
                                End If
                            End Try
                            '
                            frm._OLE_5.Height = lngHei + 20
                            ' The DSOFramer control is sized from the measured extent before the
                            ' file is opened, and the viewport holding it gets the same size. The
                            ' control's height is 20 larger than the viewport's.
                            frm._OLE_5.Width = lngWid
                            frm._OLE_5.Open(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + strTem, True, "Excel.Sheet", "", "")
                            frm._VSViewPort_5.Height = lngHei
                            frm._VSViewPort_5.Width = lngWid
                            frm.Label(5).Visible = False
                        Else
                            ' When no record exists, any temp file left for lngRec and lngB is
                            ' deleted so a stale copy is not kept, and Label(5) is shown.
                            strTem = lngRec.ToString + "-" + lngB.ToString + ".xls"
                            If FileExist(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + strTem) = True Then
                                System.IO.File.Delete(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + strTem)
                            End If
                            frm.Label(5).Visible = True
                        End If
                    Catch ex As Exception
                        Call Log(5, ex.Message, EventLogEntryType.Error)
                        frm.Label(5).Visible = True
                    Finally
                        rs.Close(rclADODB(0))
                    End Try
                    '
                Else
                    Call Log(6, rs.Exception, EventLogEntryType.Warning)
                    strTem = lngRec.ToString + "-" + lngB.ToString + ".xls"
                    If FileExist(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + strTem) = True Then
                        System.IO.File.Delete(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + strTem)
                    End If
                    frm.Label(5).Visible = True
                End If
            End If
        End If
        Return True
    End Function
    '
    Function M040DelDat(ByVal frm As Object,
                        ByRef bytToID As Byte,
                        ByRef bytKub As Byte,
                        ByRef lngTbl As Integer,
                        ByRef lngRec As Integer) As Boolean
        ' Deletes the rows with tin000 = bytKub + bytToID and int000 = lngRec from the four tables
        ' lngTbl + 0, 1, 2 and 5; lngTbl 2040 gives t_2040, t_2041, t_2042 and t_2045. It stops
        ' and returns False at the first failed DELETE, and the deletes already run stay in
        ' effect.
        Dim cmd As New ADODB_Processing.Command
        Dim intCou As Integer
        Dim shtChk As Integer
        '
        For intCou = 1 To 4
            ' Choose maps the loop counter 1 to 4 onto the offsets 0, 1, 2 and 5. M040GetDat,
            ' M040GetCou and M040PutDat use the same list, so all four functions work on the same
            ' tables.
            shtChk = Choose(intCou, 0, 1, 2, 5)
            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            With cmd
                .CommandText = "DELETE FROM t_" & VB6.Format(lngTbl + shtChk, "0000") & _
                               " WHERE tin000 = " & (bytKub + bytToID) & _
                               " AND int000 = " & lngRec
            End With
            If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
            Else
                Call Log(1, cmd.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function
    '
    Function M040GetDat(ByVal frm As Object,
                        ByRef bytFromID As Byte,
                        ByRef bytToID As Byte,
                        ByRef bytKub As Byte,
                        ByRef lngTbl As Integer,
                        ByRef lngRec As Integer) As Boolean
        ' Copies the rows of layer bytKub + bytFromID for one lngRec into layer bytKub + bytToID
        ' across the four tables. It records the highest int001 copied from the +1 and +2 tables
        ' in frm.t_2041_int001_Count and frm.t_2042_int001_Count. The counters start from lngUser
        ' in N100F.intMode 2, or from 0 otherwise, and only ever rise.
        Dim intInt, shtChk, intSeq As Integer
        Dim rclADODB(1) As ADODB.Recordset
        Dim rclFie As ADODB.Field
        Dim rs As New ADODB_Processing.Recordset
        Dim strSQL As String

        If My.Forms.N100F.intMode = 2 Then
            frm.t_2041_int001_Count = frm.lngUser       ''IND
            frm.t_2042_int001_Count = frm.lngUser
        Else
            frm.t_2041_int001_Count = 0         ''IND
            frm.t_2042_int001_Count = 0         ''IND
        End If
        '
        For intInt = 1 To 4
            shtChk = Choose(intInt, 0, 1, 2, 5)
            intSeq = 0
            'SELECT
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + shtChk, "0000"))
            '新規行追加が可能なカーソル種類を指定する!
            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + shtChk, "0000")) & _
                             " WHERE tin000 = " & (bytKub + bytFromID) & _
                             " AND int000 = " & lngRec & _
                             " ORDER BY int001"
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If rs.MoveFirst(rclADODB(1)) = True Then
                                Do While rclADODB(1).EOF = False
                                    If rs.AddNew(rclADODB(0)) = True Then
                                        ' Every source column is copied by name into the new row,
                                        ' so both tables must share column names. Key columns are
                                        ' copied as well, and only tin000 is then overwritten with
                                        ' the target layer.
                                        For Each rclFie In rclADODB(1).Fields
                                            rclADODB(0).Fields(rclFie.Name).Value = rclADODB(1).Fields(rclFie.Name).Value
                                        Next
                                        rclADODB(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                                        intSeq = CInt(rclADODB(1).Fields("int001").Value)
                                        If rs.Update(rclADODB(0)) = True Then
                                        Else
                                            Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                            'ロールバック
                                            rs.CancelUpdate(rclADODB(0))
                                            Return False
                                        End If
                                    Else
                                        Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    rclADODB(1).MoveNext()
                                Loop
                            End If
                            '
                            Select Case shtChk
                                Case 1
                                    If intSeq > frm.t_2041_int001_Count Then
                                        frm.t_2041_int001_Count = intSeq
                                    End If
                                Case 2
                                    If intSeq > frm.t_2042_int001_Count Then
                                        frm.t_2042_int001_Count = intSeq
                                    End If
                            End Select
                        Catch ex As Exception
                            Call Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rclADODB(1))
                        End Try
                    Else
                        Call Log(4, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Call Log(5, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rclADODB(0))
                End Try
            Else
                Call Log(6, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Recomputes the same two counters as M040GetDat without copying anything. For layer bytKub +
    ''' bytID and lngRec, it takes the highest int001 of the +1 and +2 tables by MoveLast on an
    ''' int001-ordered query. The +0 and +5 tables are opened and read but change no counter.
    ''' </summary>
    Function M040GetCou(ByVal frm As Object, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim intInt, shtChk, intSeq As Integer
        Dim rclADODB(1) As ADODB.Recordset
        Dim rs As New ADODB_Processing.Recordset
        Dim strSQL As String

        If My.Forms.N100F.intMode = 2 Then
            frm.t_2041_int001_Count = frm.lngUser       ''IND
            frm.t_2042_int001_Count = frm.lngUser
        Else
            frm.t_2041_int001_Count = 0         ''IND
            frm.t_2042_int001_Count = 0         ''IND
        End If
        '
        For intInt = 1 To 4
            shtChk = Choose(intInt, 0, 1, 2, 5)
            intSeq = 0
            'SELECT
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + shtChk, "0000")) & _
                     " WHERE tin000 = " & (bytKub + bytID) & _
                     " AND int000 = " & lngRec & _
                     " ORDER BY int001"
            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    ' An empty table leaves intSeq at 0, so the counter keeps its starting value
                    ' of 0 or lngUser.
                    If rs.MoveLast(rclADODB(1)) = True Then
                        intSeq = CInt(rclADODB(1).Fields("int001").Value)
                    End If
                    Select Case shtChk
                        Case 1
                            If intSeq > frm.t_2041_int001_Count Then
                                frm.t_2041_int001_Count = intSeq
                            End If
                        Case 2
                            If intSeq > frm.t_2042_int001_Count Then
                                frm.t_2042_int001_Count = intSeq
                            End If
                    End Select
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rclADODB(1))
                End Try
            Else
                Call Log(2, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function

    Function M040PutDat(ByVal frm As Object,
                        ByRef bytFromID As Byte,
                        ByRef bytToID As Byte,
                        ByRef bytKub As Byte,
                        ByRef lngTbl As Integer,
                        ByRef lngRec As Integer) As Boolean
        ' Copies rows from layer bytKub + bytFromID to layer bytKub + bytToID in the same four
        ' tables as M040GetDat, without ordering and without updating the counters. Target rows
        ' that already exist are left in place; this function only adds rows, and tin000 is the
        ' only value changed on each copy.
        Dim rs As New ADODB_Processing.Recordset
        Dim intCou, shtChk As Integer
        Dim rclADODB(1) As ADODB.Recordset
        '
        For intCou = 1 To 4
            Dim rclFie As ADODB.Field
            Dim strIns As String
            shtChk = Choose(intCou, 0, 1, 2, 5)
            'INSERT
            strIns = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + shtChk, "0000"))
            If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(0), strIns, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    'In Form
                    strIns = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + shtChk, "0000")) & _
                             " WHERE tin000 = " & (bytKub + bytFromID) & _
                             " AND int000 = " & lngRec
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rclADODB(1), strIns, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If rs.MoveFirst(rclADODB(1)) = True Then
                                Do While rclADODB(1).EOF = False
                                    If rs.AddNew(rclADODB(0)) = True Then
                                        For Each rclFie In rclADODB(1).Fields
                                            rclADODB(0).Fields(rclFie.Name).Value = rclADODB(1).Fields(rclFie.Name).Value
                                        Next
                                        rclADODB(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                                        If rs.Update(rclADODB(0)) = True Then
                                        Else
                                            Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                            'ロールバック
                                            rs.CancelUpdate(rclADODB(0))
                                            Return False
                                        End If
                                    Else
                                        Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    rclADODB(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Call Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rclADODB(1))
                        End Try
                    Else
                        Call Log(4, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Call Log(5, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rclADODB(0))
                End Try
            Else
                Call Log(6, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Refreshes grid intInd through the form's table adapters. Grid 1 (t_2041) is filled for
    ''' tin000 = bytKub + bytID, lngRec and the selected folder id. Grid 2 (t_2042) is filled for
    ''' the id in column 2 of grid 1's row lngRowIndex. Before each fill, pending changes are
    ''' written with Update and then accepted. It keeps the active cell when that row still exists,
    ''' appends a '*' input row when intLoc is -1 and a key exists, and highlights rows with low
    ''' ids.
    ''' </summary>
    Function M040Mei(ByVal frm As M040F, ByRef intInd As Short, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngRowIndex As Integer) As Boolean
        Dim lngX, lngY As Integer
        Dim lng001 As Integer
        '
        Dim stm As New FarPoint.Win.Spread.NamedStyle
        stm.BackColor = System.Drawing.Color.LightYellow
        Dim lngJ As Integer
        Select Case intInd
            Case 1
                ' Grid 1 needs GridArray_Count() - 1 to be at least 1, and grid 2 needs it to be
                ' at least 2; otherwise the call changes nothing.
                If (frm.GridArray_Count() - 1) >= 1 Then
                    lngX = frm._TDBGrid_1.Sheets.Item(0).ActiveColumnIndex
                    lngY = frm._TDBGrid_1.Sheets.Item(0).ActiveRowIndex
                    frm.T_2041_TableAdapter.Update(frm.T_2041_DataSet.t_2041)    ''再表示
                    frm.T_2041_DataSet.t_2041.AcceptChanges()                    ''正常終了ならaccept
                    If IsNothing(frm.TreeView(0).SelectedNode) = True Then
                        frm.T_2041_TableAdapter.FillBy(frm.T_2041_DataSet.t_2041, CByte(bytKub + bytID), lngRec, 0)
                    Else
                        frm.T_2041_TableAdapter.FillBy(frm.T_2041_DataSet.t_2041, CByte(bytKub + bytID), lngRec, CInt(frm.TreeView(0).SelectedNode.Name.Substring(1)))
                        If frm.intLoc = -1 Then
                            'spreadの入力行が空白でないとエラー
                            frm._TDBGrid_1.Sheets.Item(0).AddUnboundRows(frm._TDBGrid_1.Sheets.Item(0).RowCount, 1)
                            'rowheader
                            frm._TDBGrid_1.Sheets.Item(0).SetRowLabel(frm._TDBGrid_1.Sheets.Item(0).RowCount - 1, 0, "*")
                        End If
                    End If
                    ' The active cell is restored by index after the refill. If the new data has
                    ' no row lngY, the sheet keeps whatever active cell the fill left.
                    If lngY < frm._TDBGrid_1.Sheets.Item(0).RowCount Then
                        frm._TDBGrid_1.Sheets.Item(0).SetActiveCell(lngY, lngX)
                    End If
                    ' The rule for row j tests the Spread formula C(j+1) < lngUser. Column C is
                    ' index 2, the id column that M040Ole and M040Mnu also read. For example, row
                    ' 0 with lngUser 1000 gets "C1 < 1000" and turns LightYellow when its id is
                    ' below 1000. With intLoc -1 the loop stops at RowCount - 2, so the appended
                    ' '*' row gets no rule.
                    If frm.intLoc = -1 Then
                        For lngJ = 0 To frm._TDBGrid_1.Sheets.Item(0).RowCount - 2
                            frm._TDBGrid_1.Sheets.Item(0).SetConditionalFormat(lngJ, 2, 1, frm._TDBGrid_1.Sheets.Item(0).ColumnCount, stm, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" + (lngJ + 1).ToString + " < " + frm.lngUser.ToString)
                        Next
                    Else
                        For lngJ = 0 To frm._TDBGrid_1.Sheets.Item(0).RowCount - 1
                            frm._TDBGrid_1.Sheets.Item(0).SetConditionalFormat(lngJ, 2, 1, frm._TDBGrid_1.Sheets.Item(0).ColumnCount, stm, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" + (lngJ + 1).ToString + " < " + frm.lngUser.ToString)
                        Next
                    End If
                End If
            Case 2
                If (frm.GridArray_Count() - 1) >= 2 Then
                    lngX = frm._TDBGrid_2.Sheets.Item(0).ActiveColumnIndex
                    lngY = frm._TDBGrid_2.Sheets.Item(0).ActiveRowIndex
                    frm.T_2042_TableAdapter.Update(frm.T_2042_DataSet.t_2042)    ''再表示
                    frm.T_2042_DataSet.t_2042.AcceptChanges()                    ''正常終了ならaccept
                    lng001 = 2
                    ' lngRowIndex is grid 1's active row as passed by the caller. An index at or
                    ' past grid 1's RowCount, or an empty id cell, fills grid 2 with key 0. -1
                    ' also gives key 0, because lngJ is then -1. For example, row 2 holding 17 in
                    ' column 2 fills grid 2 with 17.
                    If lngRowIndex < frm._TDBGrid_1.Sheets.Item(0).RowCount Then    ''フォーカスあり?
                        lngJ = lngRowIndex
                    Else
                        lngJ = -1
                    End If
                    If lngJ = -1 Then
                        frm.T_2042_TableAdapter.FillBy(frm.T_2042_DataSet.t_2042, CByte(bytKub + bytID), lngRec, 0)
                    Else
                        If frm._TDBGrid_1.Sheets.Item(0).Cells(lngJ, lng001).Value = vbNullString Then
                            frm.T_2042_TableAdapter.FillBy(frm.T_2042_DataSet.t_2042, CByte(bytKub + bytID), lngRec, 0)
                        Else
                            frm.T_2042_TableAdapter.FillBy(frm.T_2042_DataSet.t_2042, CByte(bytKub + bytID), lngRec, CInt(frm._TDBGrid_1.Sheets.Item(0).Cells(lngJ, lng001).Value))
                            If frm.intLoc = -1 Then
                                'spreadの入力行が空白でないとエラー
                                frm._TDBGrid_2.Sheets.Item(0).AddUnboundRows(frm._TDBGrid_2.Sheets.Item(0).RowCount, 1)
                                'rowheader
                                frm._TDBGrid_2.Sheets.Item(0).SetRowLabel(frm._TDBGrid_2.Sheets.Item(0).RowCount - 1, 0, "*")
                            End If
                        End If
                    End If
                    If lngY < frm._TDBGrid_2.Sheets.Item(0).RowCount Then
                        frm._TDBGrid_2.Sheets.Item(0).SetActiveCell(lngY, lngX)
                    End If
                    If frm.intLoc = -1 Then
                        For lngJ = 0 To frm._TDBGrid_2.Sheets.Item(0).RowCount - 2
                            frm._TDBGrid_2.Sheets.Item(0).SetConditionalFormat(lngJ, 2, 1, frm._TDBGrid_2.Sheets.Item(0).ColumnCount, stm, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" + (lngJ + 1).ToString + " < " + frm.lngUser.ToString)
                        Next
                    Else
                        For lngJ = 0 To frm._TDBGrid_2.Sheets.Item(0).RowCount - 1
                            frm._TDBGrid_2.Sheets.Item(0).SetConditionalFormat(lngJ, 2, 1, frm._TDBGrid_2.Sheets.Item(0).ColumnCount, stm, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" + (lngJ + 1).ToString + " < " + frm.lngUser.ToString)
                        Next
                    End If
                End If
        End Select
    End Function

End Module
