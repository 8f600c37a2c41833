' Drives the technical menu form M060F. M060Sho reuses an open M060F whose bytKub, lngTbl and
' lngRec match the request, or creates a new one. By intMode it then either docks the form's
' Frame(0) into the last tab of the main form's VSIF(0) (mode 0) or shows the form as its own
' window and opens an M900F through M900Sho (mode 1). Both paths fill TreeView(0) through M060Tre,
' which reads rows from t_2060 and per-machine expand flags from t_2069, and uses M060TreSub to
' find parents and skip names already in the tree. M060Fun handles cancelling on the form, and
' PBar and Log report progress and failures throughout.
Option Strict Off
Option Explicit On
Partial Module M060B
    '********************************************************************************
    '　処理概要：　技術メニューキャンセル処理
    '　パラメタ：　(In)     frm     : 技術メニューフォーム
    '　戻り値　：　True   - 正常
    '　　　　　：　False  - 異常
    '********************************************************************************
    Public Function M060Fun(ByRef frm As M060F) As Boolean
        '
        '--------------------------------------------------------------------------------
        '   キャンセル処理
        '--------------------------------------------------------------------------------
        '
        If frm.intLoc = -1 Then

            '   自動選択（エンド→キャンセル）
            If frm.intCancel = 0 Then
                ' Nothing here runs unless intLoc is -1. In that case, with intCancel at 0 the
                ' cancel goes through without a prompt, by checking the first option button.
                frm.Option_Renamed(0).Checked = True
                '   キャンセル時の動作
            Else
                '   保存されていない場合
                If frm.intChange = True Then

                    '   変更を保存しますか？
                    My.Settings.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    ' MessageBox.Show returns a DialogResult, which is stored in a setting and
                    ' compared with MsgBoxResult values. Yes and No carry the same numbers in both
                    ' enumerations (6 and 7), so the cases match. Button2 makes No the default, so
                    ' pressing Enter takes the No branch.
                    Select Case My.Settings.Q000F_Action
                        '   はい
                        Case MsgBoxResult.Yes
                            ' intChange is cleared first, so the form no longer counts as changed
                            ' by the time option 0 is checked.
                            frm.intChange = False
                            frm.Option_Renamed(0).Checked = True
                            '   いいえ
                        Case MsgBoxResult.No
                            ' Only this answer returns True. Every other path through M060Fun ends
                            ' without setting the result, so it returns False.
                            Return True
                    End Select

                    '   保存されている場合
                Else
                    ' With no unsaved changes the cancel proceeds without a prompt.
                    frm.Option_Renamed(0).Checked = True
                End If
            End If
        End If

    End Function

    '********************************************************************************
    '　処理概要：　技術メニュー呼出処理
    '　パラメタ：　(In)     frm     : メインメニューフォーム
    '　　　　　：　(In)     bytKub  : 区分
    '　　　　　：　(In)     lngTbl  : 顧客工事工番
    '　　　　　：　(In)     lngRec  : 顧客管理レコード
    '　　　　　：　(In)     intMode : モード
    '　　　　　：　(In)     strTxt  : タイトルタイトル
    '　戻り値　：　True   - 正常
    '　　　　　：　False  - 異常
    '********************************************************************************
    Public Function M060Sho(ByRef frm As M500F _
                          , ByRef bytKub As Byte _
                          , ByRef lngTbl As Integer _
                          , ByRef lngRec As Integer _
                          , ByRef intMode As Short _
                          , ByRef strTxt As String) As Boolean

        Dim intMax As Short
        Dim intVal As Integer
        Dim strMsg As String
        ' Declared As Object so the loop below can read M060F members such as bytKub through late
        ' binding on any form in OpenForms, which Option Strict Off allows.
        Dim frmItem As Object
        Dim blnFind As Boolean

        '   進捗表示
        intMax = -1
        intVal = 5
        ' Choose picks by intMode + 1: mode 0 gives "選択" and mode 1 gives "保守", so strTxt "ABC" in
        ' mode 1 gives "ABC保守 起動中". Any other mode yields Nothing, which adds no text.
        strMsg = strTxt & Choose(intMode + 1, "選択", "保守") & " 起動中"
        Call PBar(intMax, intVal, strMsg)

        '
        '--------------------------------------------------------------------------------
        '   保守データの重複チェック
        '--------------------------------------------------------------------------------
        '
        intMax = 4
        intVal = 0
        strMsg = C_PB_FIELD_CHECK
        Call PBar(intMax, intVal, strMsg)

        Try
            '   既に起動中かチェック
            For Each frmItem In My.Application.OpenForms
                ' A form is matched first by its Name, then by the three keys. A second request
                ' for the same bytKub, lngTbl and lngRec reuses that instance instead of opening
                ' another.
                If frmItem.Name = "M060F" Then
                    If frmItem.bytKub = bytKub _
                     And frmItem.lngTbl = lngTbl _
                     And frmItem.lngRec = lngRec Then
                        blnFind = True
                        ' Exit For leaves frmItem pointing at the match, and the reuse branch
                        ' below relies on that. When nothing matches, blnFind stays False and
                        ' frmItem is not used.
                        Exit For
                    End If
                End If
            Next

            If blnFind Then


                ' The form already exists, so these progress steps are only reported in turn, with
                ' no setup between them.
                intMax = 4
                intVal = 0
                strMsg = C_PB_SCREEN_CALL
                Call PBar(intMax, intVal, strMsg)

                ' Only the mode changes on reuse. The three keys already match, and the title
                ' keeps its earlier text.
                frmItem.intMode = intMode

                intMax = 4
                intVal = 0
                strMsg = C_PB_FIELD_INIT
                Call PBar(intMax, intVal, strMsg)

                intMax = 4
                intVal = 0
                strMsg = C_PB_FIELD_SET
                Call PBar(intMax, intVal, strMsg)

                intMax = 4
                intVal = 0
                strMsg = C_PB_SCREEN_SHOW
                Call PBar(intMax, intVal, strMsg)

                intMax = 1
                intVal = 0
                strMsg = C_PB_SCREEN_INIT
                Call PBar(intMax, intVal, strMsg)

                ' The flags are reset as for a fresh start. blnShown stays False while the tree is
                ' cleared and rebuilt, and is set True only after M060Tre returns.
                frmItem.intCancel = True
                frmItem.intChange = False
                frmItem.blnShown = False

                Select Case intMode
                    Case 0

                        '   パラメタ退避
                        frmItem.Option_Renamed(0).Checked = True

                        ' Mode 0 docks into the last tab page of the caller's VSIF(0), so the tab
                        ' meant for this menu must already be the last one when this runs.
                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Text = frmItem.Text
                        ' The tab's Tag records the three keys joined by carriage returns. For
                        ' example, bytKub 1, lngTbl 200 and lngRec 35 give "1" & vbCr & "200" &
                        ' vbCr & "35".
                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Tag = CStr(bytKub) & vbCr _
                                                                                    & CStr(lngTbl) & vbCr _
                                                                                    & CStr(lngRec)

                        ' Re-parenting Frame(0) moves that panel and everything on it onto the tab
                        ' page.
                        frmItem.Frame(0).Parent = frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1)


                        '   既存ツリー初期化
                        frmItem.TreeView(0).Nodes.Clear()


                        '   ツリー作成
                        Call M060Tre(frmItem, 0, 0, "T0")


                        frmItem.blnShown = True

                        '   技術メニュー呼出
                        M060Sho = True

                    Case 1

                        ' Checking option 1 should claim the record for editing. If the box reads
                        ' back unchecked, the claim was refused and the record is treated as being
                        ' edited on another machine, as the message says.
                        frmItem.Option_Renamed(1).Checked = True

                        '   未使用の場合
                        If frmItem.Option_Renamed(1).Checked = False Then

                            Call Beep()
                            MessageBox.Show("他の機械で編集中です。実行できません。", _
                                            "確認", _
                                             MessageBoxButtons.OK, _
                                             MessageBoxIcon.Exclamation)

                            '   使用中の場合
                        Else

                            ' Mode 1 passes bytToID 20 to M060Tre, so the tree is built from
                            ' t_2060 rows whose tin000 is bytKub + 20 rather than bytKub.
                            frmItem.Show()


                            '   既存ツリー初期化
                            frmItem.TreeView(0).Nodes.Clear()

                            '   ツリー作成
                            Call M060Tre(frmItem, 0, 20, "T0")

                            frmItem.blnShown = True

                            '   PDF起動メニュー呼出
                            Dim frm900F As New M900F
                            Call M900Sho(frm900F, frmItem)

                            '   技術メニュー呼出
                            M060Sho = True

                        End If

                End Select

            Else
                ' With no match, a new M060F is created. Its parent is N100F, and its keys are
                ' copied from the arguments, which the duplicate check above reads on later calls.
                Dim frm060 As New M060F

                '   親フォーム設定
                frm060.frm = N100F

                frm060.Icon = My.Resources.ico1001

                Call Font_Size(frm060)


                intMax = 4
                intVal = 0
                strMsg = C_PB_FIELD_INIT
                Call PBar(intMax, intVal, strMsg)


                '   起動パラメタ設定
                frm060.Text = strTxt
                frm060.intMode = intMode
                frm060.bytKub = bytKub
                frm060.lngTbl = lngTbl
                frm060.lngRec = lngRec


                intMax = 4
                intVal = 0
                strMsg = C_PB_FIELD_SET
                Call PBar(intMax, intVal, strMsg)


                '   アイコン格納
                frm060.TreeView(0).ImageList = N100F.ImageList(0)

                intMax = 4
                intVal = 0
                strMsg = C_PB_SCREEN_SHOW
                Call PBar(intMax, intVal, strMsg)

                intMax = 4
                intVal = 0
                strMsg = C_PB_SCREEN_INIT
                Call PBar(intMax, intVal, strMsg)

                intMax = 1
                intVal = 0
                strMsg = ""
                Call PBar(intMax, intVal, strMsg)

                '   起動モード判定
                Select Case intMode
                    '   初期表示
                    Case 0

                        '   見出しボタン操作
                        frm060.Option_Renamed(0).Checked = True

                        ' The form is shown minimized and then hidden at once, so its first Show
                        ' raises Load without the window appearing. This happens before Frame(0)
                        ' is moved into the tab.
                        frm060.WindowState = FormWindowState.Minimized

                        '   隠し表示
                        frm060.Show()

                        '   表示を隠す
                        frm060.Hide()

                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Text = frm060.Text

                        frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1).Tag = CStr(bytKub) & vbCr _
                                                                                    & CStr(lngTbl) & vbCr _
                                                                                    & CStr(lngRec)

                        frm060.Frame(0).Parent = frm.VSIF(0).TabPages(frm.VSIF(0).TabPages.Count - 1)

                        '   ツリー作成
                        Call M060Tre(frm060, 0, 0, "T0")

                        '   技術メニュー呼出
                        M060Sho = True

                    Case 1


                        '   操作ボタン操作
                        frm060.Option_Renamed(1).Checked = True

                        '   未使用の場合
                        If frm060.Option_Renamed(1).Checked = False Then

                            Call Beep()

                            MessageBox.Show("他の機械で編集中です。実行できません。", _
                                            "確認", _
                                             MessageBoxButtons.OK, _
                                             MessageBoxIcon.Exclamation)
                            ' Only a newly created form is disposed when the edit is refused. A
                            ' reused form in the same situation stays open.
                            frm060.Dispose()

                            '   使用中の場合
                        Else

                            '   フォーム表示
                            frm060.Show()

                            '   ツリー作成
                            Call M060Tre(frm060, 0, 20, "T0")

                            '   PDF起動メニュー呼出
                            Dim frm900F As New M900F
                            ' Each mode 1 call opens a new M900F and hands it the menu form.
                            Call M900Sho(frm900F, frm060)

                            '   技術メニュー呼出
                            M060Sho = True

                        End If

                End Select

            End If

        Catch oExcept As Exception
            ' Any exception in the search, setup or tree build ends here after logging, and the
            ' function returns False because the result was never set. This includes an exception
            ' thrown from M060Tre outside its own Try blocks.
            Call Log(1, oExcept.Message, EventLogEntryType.Error)

        Finally
            ' Both branches, and any failure, end by resetting the progress display: first to four
            ' steps, then to one, each with an empty message.
            intMax = 4
            intVal = 0
            strMsg = ""
            Call PBar(intMax, intVal, strMsg)

            intMax = 1
            intVal = 0
            strMsg = ""
            Call PBar(intMax, intVal, strMsg)
        End Try
    End Function


    '********************************************************************************
    '　処理概要：　TreeView作成処理
    '　パラメタ：　(In)     frm      : 技術メニューフォーム
    '　　　　　：　(In)     intMode :  初期表示状態
    '　　　　　：　(In)     bytToID  : 次区分
    '　　　　　：　(In)     strKey  : 接頭辞
    '　戻り値　：　なし
    '********************************************************************************
    Public Sub M060Tre(ByRef frm As M060F, _
                       ByRef intMode As Short, _
                       ByRef bytToID As Byte, _
                       ByRef strKey As String)

        ' One helper object opens and closes all three recordsets in arRs. Index 0 holds the
        ' top-level rows, 1 their children, and 2 the per-machine menu state, and all three are
        ' open at once inside the outer loop.
        Dim rs As New ADODB_Processing.Recordset

        Dim bytKub As Byte
        Dim lngRec As Integer
        Dim lngKey As Integer
        Dim lngSubKey As Integer
        Dim strName As String
        Dim strNodeB As String

        Dim arRs(2) As ADODB.Recordset

        Dim node As TreeNode
        Dim parentnode As TreeNode
        Dim trv As TreeView

        '   変数設定
        bytKub = frm.bytKub
        lngRec = frm.lngRec

        trv = frm.TreeView(0)

        Dim strFAMILY As String = "t_2060"
        Dim strMENU As String = "t_2069"
        Dim strSQL As String

        ' tin000 is the Byte sum bytKub + bytToID, so a total above 255 raises an overflow before
        ' any Try here, and it surfaces in the caller. strKey without its first letter is the
        ' parent key, so "T0" selects int002 = 0, the top level. Rows with tin001 = 2 are left
        ' out, and siblings come in int003 order.
        strSQL = SQL_SELECT_FROM(strFAMILY) & " WHERE tin000 = " & CStr(bytKub + bytToID) & " AND int000 = " & CStr(lngRec) & " AND int002 = " & Mid(strKey, 2) & " AND (tin001 Is Null OR tin001 <> 2) ORDER BY int003"

        '   配下のツリー情報を取得
        If rs.Open(My.Settings.ADODB_ConnectionClass, arRs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Try

                If rs.MoveFirst(arRs(0)) Then
                    Do Until arRs(0).EOF

                        lngKey = arRs(0).Fields("int001").Value
                        lngSubKey = arRs(0).Fields("int002").Value

                        strName = arRs(0).Fields("vch010").Value
                        ' A node's name is the first letter of strKey plus int001, so key 15 under
                        ' "T0" becomes "T15". M060TreSub finds parents and duplicates by these
                        ' names.
                        strNodeB = Left(strKey, 1) & CStr(lngKey)

                        node = New TreeNode
                        node.Name = strNodeB
                        node.Text = strName

                        ' Rows with int002 = 0 get images p1/p2, and all others p3/p4. The keys
                        ' are looked up in the tree's ImageList, which M060Sho takes from
                        ' N100F.ImageList(0) for a new form.
                        Select Case lngSubKey
                            Case 0
                                node.SelectedImageKey = "p1"
                                node.ImageKey = "p2"

                            Case Else
                                node.SelectedImageKey = "p3"
                                node.ImageKey = "p4"
                        End Select

                        '親ノードに戻す
                        parentnode = Nothing
                        ' When a node of this name already exists, M060TreSub returns True and the
                        ' new node is dropped, so each name appears once. Otherwise parentnode
                        ' holds the node named after int002. If there is none, as for parent 0,
                        ' the node goes to the root.
                        If M060TreSub(strNodeB, Left(strKey, 1) & CStr(lngSubKey), trv.Nodes, parentnode) = False Then
                            If IsNothing(parentnode) = False Then
                                parentnode.Nodes.Add(node)
                            Else
                                trv.Nodes.Add(node)
                            End If

                        End If

                        '   自分自身を格納
                        strSQL = SQL_SELECT_FROM(strFAMILY) & " WHERE tin000 = " & CStr(bytKub + bytToID) & " AND int000 = " & CStr(lngRec) & " AND int002 = " & Mid(strNodeB, 2) & " AND (tin001 Is Null OR tin001 <> 2) ORDER BY int003"

                        ' This query fetches the direct children of the row just placed, using
                        ' strNodeB's number as the parent key; for "T15" it selects int002 = 15.
                        ' Only these two levels are read here.
                        If rs.Open(My.Settings.ADODB_ConnectionClass, arRs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                            Try

                                If rs.MoveFirst(arRs(1)) Then
                                    Do Until arRs(1).EOF
                                        lngKey = arRs(1).Fields("int001").Value
                                        lngSubKey = arRs(1).Fields("int002").Value

                                        strName = arRs(1).Fields("vch010").Value
                                        strNodeB = Left(strKey, 1) & CStr(lngKey)

                                        node = New TreeNode
                                        node.Name = strNodeB
                                        node.Text = strName

                                        Select Case lngSubKey
                                            Case 0
                                                node.SelectedImageKey = "p1"
                                                node.ImageKey = "p2"

                                            Case Else
                                                node.SelectedImageKey = "p3"
                                                node.ImageKey = "p4"
                                        End Select

                                        '   親ノードに格納
                                        parentnode = Nothing
                                        ' A child is normally found a place under the node added
                                        ' just above, by name in the live tree. It goes to the
                                        ' root only if no node carries its parent's name.
                                        If M060TreSub(strNodeB, Left(strKey, 1) & CStr(lngSubKey), trv.Nodes, parentnode) = False Then
                                            If IsNothing(parentnode) = False Then
                                                parentnode.Nodes.Add(node)
                                            Else
                                                trv.Nodes.Add(node)
                                            End If

                                        End If

                                        arRs(1).MoveNext()

                                    Loop
                                End If

                            Catch oExcept As Exception
                                Call Log(1, oExcept.Message, EventLogEntryType.Error)

                            Finally
                                ' Closing in Finally releases the child recordset even when a row
                                ' fails, before the outer loop goes on.
                                Call rs.Close(arRs(1))

                            End Try
                        Else
                            ' Each failure point logs under its own number, 1 to 6, so an entry
                            ' shows which query or loop failed. Open failures log rs.Exception as
                            ' a warning, and thrown exceptions are logged as errors.
                            Call Log(2, rs.Exception, EventLogEntryType.Warning)
                        End If

                        ' lngKey is read again from the outer row because the child loop overwrote
                        ' it with the last child's key.
                        lngKey = arRs(0).Fields("int001").Value
                        ' The menu table is keyed by this machine's name, with quotes doubled so a
                        ' name containing ' stays inside the string literal. It filters on bytKub
                        ' alone, without bytToID.
                        strSQL = SQL_SELECT_FROM(strMENU) & " WHERE vch000 = '" & Replace(Environment.MachineName, "'", "''") & "' AND tin000 = " & CStr(bytKub) & " AND int000 = " & CStr(lngRec) & " AND int001 = " & CStr(lngKey)
                        If rs.Open(My.Settings.ADODB_ConnectionClass, arRs(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

                            Try
                                If Not arRs(2).BOF And Not arRs(2).EOF Then
                                    ' sin011 = 1 marks the node as expanded on this machine.
                                    ' Passing the same name as target and parent makes M060TreSub
                                    ' store the node in parentnode and return True when the node
                                    ' exists, so only a node already in the tree is expanded.
                                    If arRs(2).Fields("sin011").Value = 1 Then
                                        strNodeB = Left(strKey, 1) & CStr(arRs(2).Fields("int001").Value)
                                        parentnode = Nothing
                                        If M060TreSub(strNodeB, strNodeB, trv.Nodes, parentnode) = False Then
                                        Else
                                            If IsNothing(parentnode) = False Then
                                                parentnode.Expand()
                                            End If
                                        End If
                                    End If
                                End If
                            Catch oExcept As Exception
                                Call Log(3, oExcept.Message, EventLogEntryType.Error)
                            Finally
                                Call rs.Close(arRs(2))
                            End Try
                        Else
                            Call Log(4, rs.Exception, EventLogEntryType.Warning)
                        End If

                        ' Advancing only here means each top-level row is fully handled, with
                        ' children attached and expand state applied, before the next row.
                        arRs(0).MoveNext()

                    Loop

                End If

            Catch oExcept As Exception
                Call Log(5, oExcept.Message, EventLogEntryType.Error)
            Finally
                Call rs.Close(arRs(0))
            End Try
        Else
            Call Log(6, rs.Exception, EventLogEntryType.Warning)
        End If

    End Sub


    ''' <summary>
    ''' Searches nodes depth-first, in tree order, for a node named strName. It returns True at the
    ''' first one found, or False if none exists. Along the way each node named strParent is stored
    ''' in foundnode, so foundnode ends holding the last such node visited before the search stops;
    ''' a miss leaves it untouched, which is why callers set it to Nothing first. Example: with root
    ''' T1 holding T5, a search for T7 with parent T5 visits T1, then T5, stores T5 and returns
    ''' False, so T7 is added under T5.
    ''' </summary>
    Public Function M060TreSub(strName As String _
                                     , strParent As String _
                                     , nodes As TreeNodeCollection _
                                     , ByRef foundnode As TreeNode) As Boolean


        For Each node As TreeNode In nodes

            If node.Name = strParent Then
                foundnode = node
            End If

            '   該当を発見した場合
            If node.Name = strName Then
                M060TreSub = True
                Exit Function
            End If

            '   再帰検索
            If node.Nodes.Count > 0 Then
                ' A hit at any depth ends every level of the recursion at once. Because foundnode
                ' is passed ByRef, a parent found deep in the tree reaches the original caller.
                If M060TreSub(strName, strParent, node.Nodes, foundnode) = True Then
                    M060TreSub = True
                    Exit Function
                End If
            End If
        Next

    End Function
End Module
