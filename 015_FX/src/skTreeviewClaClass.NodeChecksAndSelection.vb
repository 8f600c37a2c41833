' Handles check state and photo listing for a tree whose nodes keep their parameters as strings in
' the Tag. Checking a node walks its subtree and applies the all, representative and
' submission-frequency rules. It records checked file sizes in a shared selection dictionary and
' running total, and copies the state onto on-screen checkboxes when the node's element index
' falls on the visible page. Parent-walking helpers then turn ancestors on or off. Selecting a
' node clears the panel, rebuilds the element table and the key-to-index map in pre-order, renders
' the first page and sizes the scrollbar; NodeChckDisp depends on that map.
Imports FenleTra.Common.ObraNex
Partial Public Class skTreeviewClaClass

    ''' <summary>
    ''' ノード以下の全接点のCHCKを入れる処理
    ''' </summary>
    ''' <param name="Vscroll"></param>
    ''' <param name="intYoko"></param>
    ''' <param name="intTate"></param>
    ''' <param name="nodX"></param>
    ''' <param name="dicFlag"></param>
    ''' <remarks></remarks>
    Private Sub NodeCheckAll(ByRef Vscroll As System.Windows.Forms.VScrollBar, _
       ByVal intYoko As Integer, _
       ByVal intTate As Integer, _
       ByVal nodX As TreeNode, _
       ByVal dicFlag As Dictionary(Of String, String), _
       ByVal strRootPath As String, _
       ByVal dicFlag_Check As Dictionary(Of String, String))


        '-----------------------------------------------------------
        '全ノードにチェックを入れる
        Dim chNode As TreeNode
        ' ノードのファイルの大きさ
        Dim lngTmp As Long
        'リファレンスコピー防止
        Dim dicFlag_Old As Dictionary(Of String, String)


        ' dicFlag is shared by reference through the whole recursion, and its "check" entry is
        ' overwritten below with this node's own result. The copy keeps the value the caller asked
        ' for, so it can be restored before each child.
        dicFlag_Old = New Dictionary(Of String, String)(dicFlag)

        If dicFlag_Check.ContainsKey("全写真にチェック") = False Or _
            dicFlag_Check.ContainsKey("代表写真にチェック") = False Or _
            dicFlag_Check.ContainsKey("提出頻度写真にチェック") = False Then
            MessageBox.Show("dicFlag_check の設定が不正です")
        End If

        ' With all photos off, both rules can apply. For example, with representative on,
        ' frequency off and check "1": a node with daihyo "1" is checked and stays checked,
        ' because the second ElseIf needs daihyo other than "1". A node with both flags "0" ends
        ' unchecked.
        If dicFlag_Check("全写真にチェック") = "true" Then
            nodX.Checked = ("1" = dicFlag("check"))
        Else
            If dicFlag_Check("代表写真にチェック") = "true" Then
                If dalviLin.PrmGet(CType(nodX.Tag, String), "daihyo").Trim = "1" Then
                    nodX.Checked = ("1" = dicFlag("check"))
                End If
            ElseIf dalviLin.PrmGet(CType(nodX.Tag, String), "提出頻度写真").Trim <> "1" Then
                nodX.Checked = False
            End If
            If dicFlag_Check("提出頻度写真にチェック") = "true" Then
                If dalviLin.PrmGet(CType(nodX.Tag, String), "提出頻度写真").Trim = "1" Then
                    nodX.Checked = ("1" = dicFlag("check"))
                End If
            ElseIf dalviLin.PrmGet(CType(nodX.Tag, String), "daihyo").Trim <> "1" Then
                nodX.Checked = False
            End If
        End If


        ' "check" is rewritten from the node's actual resulting state, so the stored Tag and the
        ' display call below reflect filtering rather than the requested value.
        If nodX.Checked = True Then
            dicFlag("check") = "1"
        Else
            dicFlag("check") = "0"
        End If
        nodX.Tag = dalviLin.PrmSet(nodX.Tag, dicFlag)

        '-------------------------------------------------------------
        ' ファイルサイズ把握/ファイル選択アルバム作成用
        If dalviLin.PrmGet(CType(nodX.Tag, String), "FileName_Cal") <> "" _
            Or dalviLin.PrmGet(CType(nodX.Tag, String), "fukafname") <> "" Then
            Dim lng As Object
            ' "未取得" marks a size not yet read, so the file length is read from disk once and
            ' cached in the node's parameters.
            lng = skTreeviewClass.NodePrmGet(nodX, "filesize")

            '未取得(スピードチェック)
            If lng = "未取得" Then
                '管理ファイル内容読み込んでのファイルサイズ取得時
                lngTmp = FileLen(strRootPath & Me.sankozuPath(dalviLin.PrmGet(CType(nodX.Tag, String), "filepath")))

                ' A copy is used so the "filesize" entry does not leak into dicFlag, which is
                ' reused for every child node.
                Dim dicSize As New Dictionary(Of String, String)(dicFlag)
                If dicSize.ContainsKey("filesize") = False Then dicSize.Add("filesize", lngTmp) Else dicSize("filesize") = lngTmp
                skTreeviewClass.NodePrmSet(nodX, dicSize)
            ElseIf IsNumeric(lng) = True Then
                lngTmp = CType(lng, Long)
            Else
                lngTmp = 0
            End If
            If nodX.Checked = True Then
                ' Adding only when absent and removing only when present keeps m_lngFileSizeAll
                ' equal to the sum of the dictionary's sizes, even when the same node is checked
                ' or unchecked repeatedly.
                If m_dicPhtoSel.ContainsKey(nodX.FullPath) = False Then
                    m_dicPhtoSel.Add(nodX.FullPath, CStr(lngTmp))
                    '全写真ファイルのトータル
                    m_lngFileSizeAll += lngTmp
                End If
            Else
                If m_dicPhtoSel.ContainsKey(nodX.FullPath) = True Then
                    m_dicPhtoSel.Remove(nodX.FullPath)
                    '全写真ファイルのトータルから引く
                    m_lngFileSizeAll -= lngTmp
                End If
            End If
        End If

        '接点表示設定関数
        NodeChckDisp(Vscroll, intYoko, intTate, nodX, dicFlag)
        ' Before each child, "check" is reset to the requested value. Without this, a node the
        ' filters left unchecked would push "0" down to its whole subtree.
        If nodX.GetNodeCount(False) <> 0 Then
            For Each chNode In nodX.Nodes
                dicFlag("check") = dicFlag_Old("check")
                ' 再帰
                NodeCheckAll(Vscroll, intYoko, intTate, chNode, dicFlag, strRootPath, dicFlag_Check)
            Next
        End If
    End Sub
    Private Sub NodeChckDisp(ByRef Vscroll As System.Windows.Forms.VScrollBar, _
                            ByVal intYoko As Integer, _
                            ByVal intTate As Integer, _
                            ByVal nodX As TreeNode, _
                            ByVal dicFlag As Dictionary(Of String, String))

        '表示範囲内チェック
        If nodX.Tag Is Nothing = False AndAlso dalviLin.PrmGet(CType(nodX.Tag, String), "ID") <> "" Then
            Dim strKey As String
            ' The same key as DataListAll stores: the full path followed by the ID as six digits,
            ' for example "写真\A\柱000042".
            strKey = nodX.FullPath & CInt(dalviLin.PrmGet(CType(nodX.Tag, String), "ID")).ToString("000000")
            '配列内に存在するか？
            If m_dicYosoKey.ContainsKey(strKey) = True Then
                '存在すれば表示範囲内かチェック
                Dim intTmp As Integer
                intTmp = CInt(m_dicYosoKey.Item(strKey))
                ' The visible page starts at (Vscroll.Value - 1) * intYoko and holds intYoko *
                ' intTate elements. For example, with intYoko 4, intTate 3 and Value 2, indices 4
                ' to 15 are shown, and element 6 maps to control slot 2. A "1" or "0" string
                ' converts to checked or unchecked.
                If (Vscroll.Value - 1) * intYoko <= intTmp And (Vscroll.Value - 1) * intYoko + (intYoko * intTate) > intTmp Then
                    '写真のPCHECKを処理
                    CtlHairetu("Pcheck1", intTmp - ((Vscroll.Value - 1) * intYoko)).Checked = dicFlag("check")
                    CtlHairetu("Pcheck2", intTmp - ((Vscroll.Value - 1) * intYoko)).Checked = dicFlag("check")

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' 親及びすべての兄弟ノードをチェックオフ
    ''' </summary>
    ''' <param name="Vscroll"></param>
    ''' <param name="intYoko"></param>
    ''' <param name="intTate"></param>
    ''' <param name="nodX"></param>
    ''' <param name="dicFlag"></param>
    ''' <remarks></remarks>
    Private Sub PNodeChckOff(ByVal Vscroll As System.Windows.Forms.VScrollBar, _
                        ByVal intYoko As Integer, _
                        ByVal intTate As Integer, _
                        ByVal nodX As TreeNode, _
                        ByVal dicFlag As Dictionary(Of String, String))

        ' Walks up one ancestor per call and stops at the root. Each ancestor is unchecked and
        ' redrawn if visible.
        If nodX.Parent Is Nothing = False Then
            nodX.Parent.Checked = False
            '表示範囲内ならコントロールもリセットする。
            NodeChckDisp(Vscroll, intYoko, intTate, nodX.Parent, dicFlag)
            nodX = nodX.Parent
            ' The root has no parent, so its parameters are not written. Every other ancestor gets
            ' dicFlag whatever its "check" value is.
            If nodX.Parent Is Nothing = False Then skTreeviewClass.NodePrmSet(nodX, dicFlag)

            ' 再帰
            PNodeChckOff(Vscroll, intYoko, intTate, nodX, dicFlag)

        End If
    End Sub

    Private Sub PNodeChckOn(ByRef Vscroll As System.Windows.Forms.VScrollBar, _
                       ByVal intYoko As Integer, _
                       ByVal intTate As Integer, _
                       ByVal nodX As TreeNode, _
                       ByVal dicFlag As Dictionary(Of String, String))

        '配下にチェックのないノードが１つでもあるとすぐに親をチェックオフにする
        ' 条件・・・配下にチェックの付いていないノードがある場合、
        '　　　　　親からすべて一つもチェックの付いていないノードまでチェックオフ

        If nodX.Parent Is Nothing = False Then
            ' If any child of nodX is unchecked, nodX is turned off and stored with "check" set to
            ' "0", and the climb stops there. A leaf has no children, so its parent is checked
            ' first and the parent's children are tested on the next call.
            For Each nod2 As TreeNode In nodX.Nodes
                If nod2.Checked = False Then
                    '親の子を巡回して一つでもチェック外れがあればオフEXITの後親はすべてオフ
                    nodX.Checked = False
                    Dim dicOff As New Dictionary(Of String, String)(dicFlag)
                    dicOff("check") = "0"
                    NodeChckDisp(Vscroll, intYoko, intTate, nodX, dicOff)
                    skTreeviewClass.NodePrmSet(nodX, dicOff)
                    Return
                End If
            Next
            '親ノードのチェックも入れる
            nodX = nodX.Parent
            ' Every child was checked, so the parent is switched on and the test repeats one level
            ' higher. The recursion ends once nodX has no parent.
            nodX.Checked = True
            '表示範囲内ならコントロールもリセットする。
            NodeChckDisp(Vscroll, intYoko, intTate, nodX, dicFlag)
            '最上位ノード（装置名）には管理ファイルがないためフラグは設定しない
            If nodX.Parent Is Nothing = False Then
                skTreeviewClass.NodePrmSet(nodX, dicFlag)

            End If
            ' 再帰
            PNodeChckOn(Vscroll, intYoko, intTate, nodX, dicFlag)

        End If
    End Sub

    ''' <summary>
    ''' すべての子ノードのチェックオン、1つでもオフがあったら親はオフ
    ''' </summary>
    ''' <param name="nodX"></param>
    ''' <param name="blnCheck"></param>
    ''' <remarks></remarks>
    Private Sub PNodeCheckAll(ByRef nodX As TreeNode, ByRef blnCheck As Boolean)
        ' blnCheck is passed by reference and carries each subtree's result back to the caller.
        ' The loop ANDs the results of leaf children and of recursed internal children into
        ' blnTmp.
        Dim chNode As TreeNode
        Dim blnTmp As Boolean = True
        For Each chNode In nodX.Nodes
            If chNode.Nodes.Count > 0 Then
                PNodeCheckAll(chNode, blnCheck)
            Else
                ' A leaf contributes its own Checked state. An internal child contributes the
                ' value its recursive call left in blnCheck.
                blnCheck = chNode.Checked
            End If
            If blnCheck = False Then blnTmp = False
        Next
        ' A node with no children keeps blnTmp True, so it ends up checked. For example, two
        ' leaves that are checked and unchecked give False.
        blnCheck = blnTmp
        nodX.Checked = blnCheck
    End Sub

    ''' <summary>
    ''' 選択ノードが変わった時の処理
    ''' 2008/06/16 引数に Vscroll 追加、スクロールバーの値が変わっている時にツリーをクリックすると落ちる
    ''' </summary>
    ''' <param name="TV"></param>
    ''' <param name="nodX"></param>
    ''' <param name="dicPrm"></param>
    ''' <param name="flp"></param>
    ''' <param name="stryoso"></param>
    ''' <param name="snw"></param>
    ''' <remarks></remarks>
    Public Sub TreeView1AfterSelect(ByRef TV As TreeView, _
                       ByVal nodX As TreeNode, _
                       ByVal dicPrm As Dictionary(Of String, String), _
                       ByRef flp As FlowLayoutPanel, _
                       ByRef stryoso(,) As String, _
                       ByRef dicYosokey As Dictionary(Of String, String), _
                       ByVal snw As SNwind, _
                       ByRef Vscroll As ScrollBar, _
                        ByVal strRootPath As String)

        ' The panel is rebuilt first. SetflpIndex then runs with the starting offset from snw.
        TreeView1AfterSelectSub(TV, nodX, dicPrm, flp, stryoso, dicYosokey, snw, Vscroll, strRootPath)

        SetflpIndex(flp, snw.intKaishi)

    End Sub

    Private Sub TreeView1AfterSelectSub(ByRef tv As TreeView, _
                                        ByVal nodX As TreeNode, _
                                        ByVal dicPrm As Dictionary(Of String, String), _
                                        ByRef flp As FlowLayoutPanel, _
                                        ByRef strYoso(,) As String, _
                                        ByRef dicYosoKey As Dictionary(Of String, String), _
                                        ByVal snw As SNwind, _
                                        ByRef Vscroll As VScrollBar, _
                                        ByVal strRootPath As String)

        '表示先コントロールを初期化

        Dim intImage As Integer = 0
        Dim intYososu As Integer = 0
        Dim intchildren As Integer = 0
        ' In the DataListAll call below, this local goes to strSFullpath, the literal "" goes to
        ' strParentOld, and depth starts at 0 for the selected node.
        Dim strParentOld As String = "" ' 前データの親

        ' The controls and the key map are cleared before the walk. Otherwise dicYosoKey.Add would
        ' meet keys left from the previous selection, and Dictionary.Add throws on a duplicate
        ' key.
        CtlClrAll(flp, snw.intYoko, snw.intTate, snw.intKaishi)
        dicYosoKey.Clear()

        'パスの配列を初期化
        ReDim strYoso(m_intYosoMax - 1, 5)

        'データ表示
        DataListAll(tv, nodX, strParentOld, intImage, intYososu, intchildren, "", 0, dicPrm, flp, strYoso, dicYosoKey, snw, Vscroll, strRootPath)
        Debug.Print("yosuu=" & CStr(intYososu))
        ' Listing stops once the count reaches the cap, so only the first part of the hierarchy is
        ' shown.
        If intYososu >= m_intYosoMax Then
            MsgBox("選択された階層に含まれる写真などの要素数が" _
                   & "[" & m_intYosoMax & "]" _
                   & "を超えています。より下位の階層を選択して分割して表示してください。")
        End If

        'スクロールバーの設定
        Scrollver_int(Vscroll, snw, intYososu)
    End Sub


    '-----------------------------------------------------------------------------------
    '表示データの切り分け 2008/09/09
    '-----------------------------------------------------------------------------------
    ''' <summary>
    ''' ノードのデータの一覧を表示
    ''' </summary>
    ''' <param name="tv"></param>
    ''' <param name="nodX"></param>
    ''' <param name="strSFullpath"></param>
    ''' <param name="intImage"></param>
    ''' <param name="intYososu"></param>
    ''' <param name="intChildren"></param>
    ''' <param name="strParentOld"></param>
    ''' <param name="dicPrm"></param>
    ''' <param name="flp"></param>
    ''' <param name="strYoso"></param>
    ''' <param name="dicYosoKey"></param>
    ''' <param name="snw"></param>
    ''' <remarks></remarks>
    Private Sub DataListAll(ByRef tv As TreeView, _
                           ByVal nodX As TreeNode, _
                           ByVal strSFullpath As String, _
                           ByRef intImage As Integer, _
                           ByRef intYososu As Integer, _
                           ByRef intChildren As Integer, _
                           ByRef strParentOld As String, _
                           ByRef intKaisoNo As Integer, _
                           ByVal dicPrm As Dictionary(Of String, String), _
                           ByRef flp As FlowLayoutPanel, _
                           ByRef strYoso(,) As String, _
                           ByRef dicYosoKey As Dictionary(Of String, String), _
                           ByVal snw As SNwind, _
                           ByRef Vscroll As VScrollBar, _
                            ByVal strRootPath As String)
        ''----------------------------------------------------------------------------------------
        ' 表示データの一覧を作る
        ' 入力：dicPrm("下位階層すべて")

        ' 0:ノードID & fullpath+"\" _
        ' 1:Text _
        ' 2:写真の大きさ _
        ' 3:写真へのパス＜＝このパスから作業中図のパス等を計算 sankozuPath _
        ' 4:ノード名 _
        ' 5:日付(Nodeにはないのでパスから計算する。) _
        ' 6:参考図 _
        '
        If DicPrmGet("下位階層すべて", dicPrm) = "false" And intKaisoNo > 1 Then
        Else
            '  「参考図も表示」
            '         の状態
            '       「参考図も表示」が false くてノードの Data 参考図 が 1 ならde表示(0(表示)) / 1 (非表示)
            ' ' False 参考図は表示としない。
            ' ' True 参考図を表示する
            '2010/05/23
            ' 表示する条件
            ' 選択データのみ表示：Chekがついていること以外の時か

            ' 最後の階層でなければ再帰
            If DicPrmGet("参考図も表示", dicPrm) = "false" And Val(skTreeviewClass.NodePrmGet(nodX, "参考図")) = 1 Then
            Else
                '     ' True 参考図を表示する
                If DicPrmGet("選択写真のみ表示", dicPrm) = "true" And nodX.Checked = False Then
                ElseIf DicPrmGet("代表写真のみ表示", dicPrm) = "true" And _
                        (skTreeviewClass.NodePrmGet(nodX, "daihyo") <> "true" And _
                        skTreeviewClass.NodePrmGet(nodX, "daihyo") <> "1") Then

                ElseIf DicPrmGet("提出頻度写真のみ表示", dicPrm) = "true" And _
                        (skTreeviewClass.NodePrmGet(nodX, "提出頻度写真") <> "true" And _
                        skTreeviewClass.NodePrmGet(nodX, "提出頻度写真") <> "1") Then

                Else
                    ' 選択された階層に含まれる写真などの要素数が設定した最大値[intYOSOMAX]を超えた時
                    If intYososu >= m_intYosoMax Then Exit Sub '2019/03/19

                    ' Reaching here means several conditions held. Depth is at most 1 unless
                    ' "下位階層すべて" is "false"-free, so with it "false" only the selected node and its
                    ' direct children are listed. Hidden reference figures skip their whole
                    ' subtree. The three "only" filters skip just this node, and its children are
                    ' still visited below.
                    Dim sTmp1 As String
                    Dim i As Integer
                    Dim j As Integer
                    sTmp1 = dalviLin.PrmGet(CType(nodX.Tag, String), "filepath")
                    Replace(sankozuPath(sTmp1), "/", "\")

                    ' Only nodes that have a FilePath become list elements. Other nodes serve only
                    ' as containers to recurse through.
                    If dalviLin.PrmGet(CType(nodX.Tag, String), "FilePath", ";") <> "" Then
                        ' 親が
                        If strParentOld = "" Then
                            ' The first element takes its parent as the current group, so it never
                            ' triggers a row break.
                            strParentOld = nodX.Parent.FullPath
                        End If

                        'ファイル以外のノードが挟まっている場合空白を入れて折り返す。
                        If nodX.Parent.FullPath <> strParentOld And Val(skTreeviewClass.NodePrmGet(nodX, "参考図")) = 0 Then
                            ' A flow break goes after the last rendered control, but only while
                            ' that control is still on the first page.
                            If intImage < (snw.intTate * snw.intYoko) Then
                                flp.SetFlowBreak(CtlHairetu("PFrame1", intImage - 1 + snw.intKaishi), True)
                            End If

                            If intYososu Mod snw.intYoko > 0 Then

                                ' Pads the current row so the next group starts on a new row. For
                                ' example, with intYoko 4 and intYososu 6, the padding is 2, so
                                ' rows 6 onward are blanked and both counters advance to 8.
                                For i = intYososu To Math.Min(intYososu + (snw.intYoko - (intYososu Mod snw.intYoko)), m_intYosoMax - 1) Step 1
                                    For j = 0 To 5
                                        strYoso(i, j) = ""
                                    Next
                                Next
                                intImage += snw.intYoko - (intYososu Mod snw.intYoko)
                                intYososu += snw.intYoko - (intYososu Mod snw.intYoko)
                                ' If padding reaches the cap, the count is clamped to m_intYosoMax
                                ' so the caller's warning and scrollbar use the limit.
                                If intYososu >= m_intYosoMax Then
                                    intYososu = m_intYosoMax
                                    Exit Sub
                                End If
                            End If
                        End If
                        ' Records this element's parent so the next file element can detect a
                        ' change of group.
                        strParentOld = nodX.Parent.FullPath

                        ' Column 0 is the lookup key, column 1 is the display text and column 4 is
                        ' the node name. The other columns are left for YosoDisp and later code to
                        ' fill.
                        strYoso(intYososu, 0) = nodX.FullPath & CInt(dalviLin.PrmGet(CType(nodX.Tag, String), "ID")).ToString("000000")
                        strYoso(intYososu, 1) = nodX.Text
                        strYoso(intYososu, 4) = nodX.Name

                        dicYosoKey.Add(strYoso(intYososu, 0), CStr(intYososu))
                        ' Only the first page of intTate * intYoko elements gets controls. Later
                        ' elements are only recorded in strYoso and dicYosoKey for scrolling.
                        If intImage < (snw.intTate * snw.intYoko) Then
                            YosoDisp(tv, flp, intImage, strYoso, Vscroll, snw, strRootPath)
                            intImage += 1
                        End If
                        intYososu += 1
                    End If
                End If

                ' The counters are passed by reference, so numbering continues through the whole
                ' subtree in pre-order.
                If nodX.Nodes.Count = 0 Then Exit Sub

                For Each nodX0 As TreeNode In nodX.Nodes
                    ' Depth is raised around each child call and restored afterward, so siblings
                    ' all see the same depth.
                    intKaisoNo = intKaisoNo + 1
                    DataListAll(tv, nodX0, nodX0.FullPath, intImage, intYososu, intChildren, strParentOld, intKaisoNo, dicPrm, flp, strYoso, dicYosoKey, snw, Vscroll, strRootPath)
                    intKaisoNo = intKaisoNo - 1
                Next
            End If

        End If
    End Sub

    Private Function DicPrmGet(ByVal strKey As String, ByVal dicPrm As Dictionary(Of String, String)) As String
        ' A missing key returns "". Tests against "true" or "false" then fail, so a missing "only"
        ' filter is off and a missing "下位階層すべて" shows all levels.
        If dicPrm.ContainsKey(strKey) = True Then
            Return dicPrm(strKey).ToString
        Else
            Return ""
        End If
    End Function

End Class
