' Loads a hierarchical DataTable into TreeView1 and shows the detail rows for the selected node in
' DataGridView1, with skTreeviewClass doing the filling in both cases. main copies the incoming
' table into m_dt, builds the context menus from a dictionary spec through setContextMenuAdd,
' fills the tree and shows the form. Selecting a node, toggling chxTaisyo or changing cbxSeparater
' each rebuild a copy of m_dt that keeps Kubun = 1 rows, ordered by ParentID then Line, and hand
' it to DatagridviewSet. Menu clicks are routed by the owning menu's Name and the clicked item's
' Name into SelectMenuStrip. The Enter key in the grid's search box filters by the current column.
' main must run first, because it sets m_dt and the key column names that every later query reads.
Imports FenleTra.Common.Common
Imports FenleTra.Win.Win
Imports System.Data.SqlTypes
Imports FenleTra.Common.SkImage
Imports System.ComponentModel
Imports System.Windows.Forms

''' <summary>
''' The empty Overridable subs below are hooks for derived forms; SelectMenuStrip calls
''' frmTreeview_Syokika and frmTreeview_SyokitiHozon from the screen-settings submenu.
''' </summary>
Public Class frmTreeview

    Protected ContextMenuStrip_1 As New ContextMenuStrip
    ''' <summary>
    ''' Working copy of the table passed to main. Every grid refresh and search reads it, and the
    ''' search handler writes "" or 0 into its null cells in place.
    ''' </summary>
    Protected m_dt As DataTable
    ''' <summary>
    ''' Holds the last table handed to the grid by DatagridviewSet.
    ''' </summary>
    Protected m_dtWork As DataTable
    Protected int_DataID As Integer   '編集データのID番号。該当行をセットすることで初期表示や保存先をとらえる
    Protected m_ds As DataSet         '加工済データセット
    ''' <summary>
    ''' m_OyaKey through m_KubunKey hold column names assigned in main; the LINQ filters and sort
    ''' orders look up row values with them.
    ''' </summary>
    Protected m_OyaKey As String
    Protected m_MyKey As String
    Protected m_NameKey As String
    Protected m_OrderKey As String
    Protected m_KubunKey As String
    Protected ContextMenuStripForm As New ContextMenuStrip
    Protected ContextMenuStripGRVRetuTitle As New ContextMenuStrip
    Protected ContextMenuStripGRVGyoTitle As New ContextMenuStrip
    Protected ContextMenuStripGRVMeisai As New ContextMenuStrip
    Protected ContextMenuStripGRVKensaku As New ContextMenuStrip
    ''' <summary>
    ''' Display column name taken from the "データセットの表示列名" dictionary entry and passed to
    ''' DataToGridAll when chxTaisyo is checked.
    ''' </summary>
    Protected strGRVSeparateHyojiRetu As String
    Protected ContextMenuStripTRV As New ContextMenuStrip

    Protected Overridable Sub frmTreeview_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
    Protected Overridable Sub frmTreeview_Syokika()

    End Sub

    '2021-10-18 進捗より追加
    Protected Overridable Sub frmTreeview_SyokitiHozon()

    End Sub

    '   TreeViewへの挿入、表示設定等
    Sub main(dt As Object)
        ' Column names are fixed here, so the table given to main must contain ParentID, ID1,
        ' NodeName, Line and Kubun.
        m_OyaKey = "ParentID"
        m_MyKey = "ID1"
        m_NameKey = "NodeName"
        m_OrderKey = "Line"
        m_KubunKey = "Kubun"
        Dim skTrv As New skTreeviewClass(m_OyaKey, m_MyKey, m_NameKey, m_OrderKey, m_KubunKey)
        '   前処理
        Dim dic As New Dictionary(Of String, String)    'メニュー設定用ディクショナリ
        '   コンテクストメニューの設定
        dic.Clear()
        ' Menu spec format: the key is a menu Name, or a "parent\child" path for a submenu. The
        ' value lists items separated by ";", each written as "Name,Text,ImageKey". The key
        ' "フォーム\画面設定" therefore gives the 画面設定 item two children.
        dic.Add("フォーム", "画面設定,画面設定(&G),  ")
        dic.Add("フォーム\画面設定", "初期化,初期化(&S),  ;初期値保存,初期値保存(&S),  ")
        dic.Add("グリッド明細", "コピー,コピー(&Y),copy;切り取り,切り取り(&T),  ;貼り付け,貼り付け(&P),  ;削除,削除(&D),  ")
        ' Not a menu: setContextMenuAdd reads this key separately into strGRVSeparateHyojiRetu.
        dic.Add("データセットの表示列名", "Title")
        '   表示イメージにイメージリストを利用する場合
        Dim imgLst As ImageList = Nothing
        '全てのロゴイメージを取得形式（赤ロゴ、黒ロゴ）
        Dim skImg As New SkImage
        ' imgLst starts as Nothing; setContextMenuAddSub reads ImageList1.Images for every menu
        ' item, so it needs a non-Nothing list after this call.
        skImg.GetImage_TreeView(imgLst)

        '   コンテクストメニューの設定
        setContextMenuAdd(dic, imgLst)
        '   初期表示処理
        m_dt = DirectCast(dt, DataTable).Copy
        ' The dictionary is reused to map tree node properties (key, text, tag) to columns of
        ' m_dt.
        dic.Clear()
        dic.Add("key", "ID1")
        dic.Add("text", "NodeName")
        dic.Add("tag", "Tag")
        skTrv.DataToTreeview(m_dt, TreeView1, 1, dic)
        '   表示
        Me.Show()
    End Sub

    ''' <summary>
    ''' Wires every context menu to the shared ItemClicked and Opening handlers, builds the search
    ''' submenu, then adds items only for the menus whose Name appears in dicPrm. Calling it twice
    ''' would attach the handlers again and duplicate the menu items and combo entries.
    ''' </summary>
    Public Sub setContextMenuAdd(ByRef dicPrm As Dictionary(Of String, String), ByVal ImageList1 As ImageList)
        '   各コンテクストメニューのイベントの設定
        Me.ContextMenuStrip = Me.ContextMenuStripForm
        Me.TreeView1.ContextMenuStrip = Me.ContextMenuStripTRV

        AddHandler Me.ContextMenuStripForm.ItemClicked, _
            AddressOf ContextMenuStrip_ItemClicked
        AddHandler Me.ContextMenuStripForm.Opening, _
            AddressOf ContextMenuStrip_Opening
        ' Each Name set here is what ContextMenuStrip_ItemClicked passes to SelectMenuStrip as the
        ' menu name, so it must match a Case there.
        ContextMenuStripForm.Name = "フォーム"
        AddHandler Me.ContextMenuStripGRVMeisai.ItemClicked, _
            AddressOf ContextMenuStrip_ItemClicked
        AddHandler Me.ContextMenuStripGRVMeisai.Opening, _
            AddressOf ContextMenuStrip_Opening
        ContextMenuStripGRVMeisai.Name = "グリッド明細"
        AddHandler Me.ContextMenuStripGRVRetuTitle.ItemClicked, _
            AddressOf ContextMenuStrip_ItemClicked
        AddHandler Me.ContextMenuStripGRVRetuTitle.Opening, _
            AddressOf ContextMenuStrip_Opening
        ContextMenuStripGRVRetuTitle.Name = "グリッド列"
        AddHandler Me.ContextMenuStripGRVGyoTitle.ItemClicked, _
            AddressOf ContextMenuStrip_ItemClicked
        AddHandler Me.ContextMenuStripGRVGyoTitle.Opening, _
            AddressOf ContextMenuStrip_Opening
        ContextMenuStripGRVGyoTitle.Name = "グリッド行"
        AddHandler Me.ContextMenuStripTRV.ItemClicked, _
            AddressOf ContextMenuStrip_ItemClicked
        AddHandler Me.ContextMenuStripTRV.Opening, _
            AddressOf ContextMenuStrip_Opening
        ContextMenuStripTRV.Name = "ツリー"

        '   簡易検索対応
        Dim GRVitemKensakumenu As New ToolStripMenuItem   '       検索文字列用の親メニュー
        ' ******************************************************************************************
        'メニュー用テキストボックス
        Dim GRVitemKensakuText As New ToolStripTextBox
        ' Enter in this box runs the column search.
        AddHandler GRVitemKensakuText.KeyDown, AddressOf GRVitemKensakuText_KeyDown
        GRVitemKensakuText.Text = "検索"
        ' ******************************************************************************************
        GRVitemKensakumenu.Text = "検索文字列"
        GRVitemKensakumenu.Name = "検索文字列"
        ' The text box is item 0 of ContextMenuStripGRVKensaku; the cell handler and the search
        ' code both reach it through Items(0).
        ContextMenuStripGRVKensaku.Items.Add(GRVitemKensakuText)
        GRVitemKensakumenu.DropDown = ContextMenuStripGRVKensaku
        '   メニューストリップ
        Me.ContextMenuStripGRVMeisai.Items.Add(GRVitemKensakumenu)

        '   コンテクストメニューの設定
        Dim strDic As String = ""
        Dim strDicKey As String = ""

        ' With main's dictionary only the form and grid-detail menus get items; the column, row
        ' and tree menus keep just their handlers.
        If dicPrm.ContainsKey("フォーム") Then
            strDicKey = "フォーム"
            strDic = dicPrm(strDicKey)
            setContextMenuAddSub(Me.ContextMenuStripForm, strDicKey, strDic, dicPrm, ImageList1)
        End If

        If dicPrm.ContainsKey("グリッド明細") Then
            strDicKey = "グリッド明細"
            strDic = dicPrm(strDicKey)
            setContextMenuAddSub(Me.ContextMenuStripGRVMeisai, strDicKey, strDic, dicPrm, ImageList1)
        End If

        If dicPrm.ContainsKey("グリッド列") Then
            strDicKey = "グリッド列"
            strDic = dicPrm(strDicKey)
            setContextMenuAddSub(Me.ContextMenuStripGRVRetuTitle, strDicKey, strDic, dicPrm, ImageList1)
        End If

        If dicPrm.ContainsKey("グリッド行") Then
            strDicKey = "グリッド行"
            strDic = dicPrm(strDicKey)
            setContextMenuAddSub(Me.ContextMenuStripGRVGyoTitle, strDicKey, strDic, dicPrm, ImageList1)
        End If

        If dicPrm.ContainsKey("ツリー") Then
            strDicKey = "ツリー"
            strDic = dicPrm(strDicKey)
            setContextMenuAddSub(Me.ContextMenuStripTRV, strDicKey, strDic, dicPrm, ImageList1)
        End If

        '   Ｇ区切りの表示列用
        If dicPrm.ContainsKey("データセットの表示列名") Then
            Me.strGRVSeparateHyojiRetu = dicPrm("データセットの表示列名")
        End If

        ' Fills the separator choices whose text DatagridviewSet passes as "ノード区切タイプ"; the first
        ' choice, "なし", is selected by default.
        cbxSeparater.Items.AddRange(New String() {"なし", "ノード名", "ノードフルパス"})
        cbxSeparater.Text = cbxSeparater.Items(0)

    End Sub

    ''' <summary>
    ''' Adds one item per ";" entry to contextM. For "切り取り,切り取り(&amp;T),  " the item gets Name 切り取り,
    ''' Text 切り取り(&amp;T) and the image keyed by two spaces. Every entry needs at least three comma
    ''' fields, or a2dic(2) raises IndexOutOfRangeException. Top-level items get no Click handler;
    ''' their clicks arrive through the menu's ItemClicked.
    ''' </summary>
    Private Sub setContextMenuAddSub(ByRef contextM As ContextMenuStrip, _
        ByVal strDicKey As String, ByVal strDic As String, ByVal dic As Dictionary(Of String, String), _
        ByVal ImageList1 As ImageList)
        Dim adic() As String = Split(strDic, ";")
        Dim a2dic() As String
        Dim idx As Integer
        For Each str As String In adic
            '   各要素を分解（,区切り）
            a2dic = Split(str, ",")
            ' The count is read before Add, so Items(idx) is the item just added.
            idx = contextM.Items.Count
            contextM.Items.Add(a2dic(1), ImageList1.Images(a2dic(2)))
            contextM.Items(idx).Name = a2dic(0)
            '   サブメニューがあれば追加
            If dic.ContainsKey(strDicKey & "\" & a2dic(0)) Then
                Dim strDic2 As String = dic(strDicKey & "\" & a2dic(0))
                setContextMenuAddSubItem(DirectCast(contextM.Items(idx), ToolStripMenuItem), _
                    strDicKey & "\" & a2dic(0), strDic2, dic, ImageList1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recursive counterpart for dropdown items. Each call extends the path key with one more
    ''' "\Name" segment, so a finite dictionary always ends the recursion.
    ''' </summary>
    Private Sub setContextMenuAddSubItem(ByRef TSI As ToolStripMenuItem, _
        ByVal strDicKey As String, ByVal strDic As String, ByVal dic As Dictionary(Of String, String), _
        ByVal ImageList1 As ImageList)
        Dim adic() As String = Split(strDic, ";")
        Dim a2dic() As String
        Dim idx As Integer
        For Each str As String In adic
            '   各要素を分解（,区切り）
            a2dic = Split(str, ",")
            idx = TSI.DropDownItems.Count
            TSI.DropDownItems.Add(a2dic(1), ImageList1.Images(a2dic(2)))
            TSI.DropDownItems(idx).Name = a2dic(0)
            ' Only submenu items get this handler; ToolStripMenuItem_Click finds their top-level
            ' ancestor to choose the SelectMenuStrip case.
            AddHandler TSI.DropDownItems(idx).Click, AddressOf ToolStripMenuItem_Click
            '   サブメニューがあれば追加
            If dic.ContainsKey(strDicKey & "\" & a2dic(0)) Then
                Dim strDic2 As String = dic(strDicKey & "\" & a2dic(0))
                setContextMenuAddSubItem(DirectCast(TSI.DropDownItems(idx), _
                    ToolStripMenuItem), strDicKey & "\" & a2dic(0), strDic2, dic, ImageList1)
            End If
        Next
    End Sub

    '  ツリービューイメージの変更
    Public Sub setTreeviewImage()
        ' Uses the closed and open folder resources for the unselected and selected node images.
        setTreeviewImage(My.Resources.FolderClosed, My.Resources.FolderOpen)
    End Sub

    ''' <summary>
    ''' Replaces the tree's ImageList with a two-image list. The keys added here must match the
    ''' ImageKey and SelectedImageKey strings exactly, including the "SelecttedImage" spelling.
    ''' </summary>
    Public Sub setTreeviewImage(ByVal objImage As Object, _
        ByVal objSelectedImage As Object)
        Dim imglst As New ImageList
        imglst.Images.Add("Image", objImage)
        imglst.Images.Add("SelecttedImage", objSelectedImage)
        Me.TreeView1.ImageList = imglst
        Me.TreeView1.ImageKey = "Image"
        Me.TreeView1.SelectedImageKey = "SelecttedImage"
    End Sub

    ''' <summary>
    ''' The node's Name goes into an Integer parameter, so every node name must convert to an
    ''' integer or the conversion throws.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If Not DesignMode Then
            DatagridviewSaihyoji(e.Node.Name)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid source from m_dt: keeps rows whose Kubun equals 1 and sorts them by
    ''' ParentID, then Line, before handing them to DatagridviewSet with the node ID.
    ''' </summary>
    Private Sub DatagridviewSaihyoji(ByVal intName As Integer)
        ' ***************************************************************************************************
        '   再表示処理
        ' ***************************************************************************************************
        ' クエリ式を使用して区分１、親ID,Line順に並んだ行列を作成
        Dim dt As DataTable = m_dt
        Dim qDt = From row In dt _
            Where row(m_KubunKey) = 1 _
            Order By row(m_OyaKey) Ascending, row(m_OrderKey) Ascending

        ' クエリ結果から行が存在する場合
        If qDt.Count > 0 Then
            dt = qDt.CopyToDataTable()
        Else
            ' クエリ結果が０行の場合のテーブルクリア
            dt = m_dt.Clone
            dt.Rows.Clear()
        End If

        DatagridviewSet(dt, intName)
    End Sub

    ''' <summary>
    ''' When chxTaisyo is unchecked, the grid gets the node's rows by ID only. When it is checked,
    ''' DataToGridAll also receives the tree, the separator choice from cbxSeparater and the display
    ''' column name.
    ''' </summary>
    Private Sub DatagridviewSet(ByVal dt As DataTable, ByVal intID As Integer)
        If Not DesignMode Then
            Dim skTrv As New skTreeviewClass(m_OyaKey, m_MyKey, m_NameKey, m_OrderKey, m_KubunKey)
            If Not chxTaisyo.Checked Then
                '   選択にともない明細表示の更新
                skTrv.DataToGrid(dt, DataGridView1, intID)
            Else
                '   選択にともない明細表示の更新
                Dim dic As New Dictionary(Of String, String)    'メニュー設定用ディクショナリ
                dic.Add("ノード区切タイプ", cbxSeparater.Text)
                dic.Add("データセットの表示列名", strGRVSeparateHyojiRetu)
                skTrv.DataToGridAll(dt, DataGridView1, TreeView1, intID, dic)
            End If
            m_dtWork = dt

        End If
    End Sub


    ''' <summary>
    ''' Moves the current cell to the clicked cell first, because the search handler later reads the
    ''' column from DataGridView1.CurrentCell. Row index -1 (the column header, including the
    ''' top-left corner) is tested before column index -1 (the row header). Only cells holding an
    ''' Integer or a String get the detail menu with the search box prefilled; String cells also
    ''' widen the box by 100. This handler does not set a menu for other value types, DBNull
    ''' included.
    ''' </summary>
    Private Sub DataGridView_CellContextMenuStripNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles DataGridView1.CellContextMenuStripNeeded
        If Not DesignMode Then
            Dim grv As DataGridView = DirectCast(sender, DataGridView)
            '   コンテクストメニューの設定
            '   クリックした位置にカレントを持っていく
            If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
                grv.CurrentCell = grv(e.ColumnIndex, e.RowIndex)
            End If

            If e.RowIndex < 0 Then
                e.ContextMenuStrip = Me.ContextMenuStripGRVRetuTitle
                Exit Sub
            End If

            If e.ColumnIndex < 0 Then
                e.ContextMenuStrip = Me.ContextMenuStripGRVGyoTitle
                Exit Sub
            End If

            '   キーワード検索テキストボックス用のサイズ・テキスト設定
            If TypeOf grv(e.ColumnIndex, e.RowIndex).Value Is Integer Then
                '   明細欄
                Me.ContextMenuStripGRVKensaku.Items(0).Width = grv.Columns(e.ColumnIndex).Width
                e.ContextMenuStrip = Me.ContextMenuStripGRVMeisai
                Me.ContextMenuStripGRVKensaku.Items(0).Text = grv(e.ColumnIndex, e.RowIndex).Value.ToString
            ElseIf TypeOf grv(e.ColumnIndex, e.RowIndex).Value Is String Then
                '   明細欄
                Me.ContextMenuStripGRVKensaku.Items(0).Width = grv.Columns(e.ColumnIndex).Width + 100
                e.ContextMenuStrip = Me.ContextMenuStripGRVMeisai
                Me.ContextMenuStripGRVKensaku.Items(0).Text = grv(e.ColumnIndex, e.RowIndex).Value
                Me.ContextMenuStripGRVKensaku.Items(0).Text = grv(e.ColumnIndex, e.RowIndex).Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' Routes a click on a top-level item using the owning menu's Name and the item's Name; a click
    ''' on 画面設定 in the form menu arrives as ("フォーム", "画面設定") and ends in Case Else.
    ''' </summary>
    Private Sub ContextMenuStrip_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Dim strMenu As String = DirectCast(sender, ContextMenuStrip).Name
        Dim strClickedMenu As String = e.ClickedItem.Name

        SelectMenuStrip(strMenu, strClickedMenu)

    End Sub

    ''' <summary>
    ''' Walks OwnerItem upward until it reaches Nothing, keeping the last item found. For 初期化 the
    ''' owner is 画面設定, whose OwnerItem is Nothing, so SelectMenuStrip receives ("画面設定", "初期化").
    ''' </summary>
    Private Sub ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tsMenuItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim tsMenuItemParent As Object = tsMenuItem.OwnerItem
        Dim tsMenuItemTop As Object = tsMenuItem.OwnerItem
        While Not tsMenuItemParent Is Nothing
            tsMenuItemTop = tsMenuItemParent
            tsMenuItemParent = tsMenuItemParent.OwnerItem
        End While
        Dim strMenu As String = tsMenuItemTop.Name '② "グリッド明細"
        SelectMenuStrip(strMenu, tsMenuItem.Name)
    End Sub

    '			"画面設定,画面設定(&G),  "
    '			"初期化,初期化(&S),  ;初期値保存,初期値保存(&S),  "
    '			"グリッド明細,グリッド明細(M),  copy;切り取り,切り取り(&T),  ;貼り付け,貼り付け(&P),  ;削除,削除(&D),  "

    Private Sub SelectMenuStrip(ByVal strMenuName As String, ByVal strClickedMenuName As String)
        '   メニュー名から目的に応じて処理を行う
        Select Case strMenuName.ToLower
            ' Reached from submenu clicks, where the menu name is the top-level item's Name rather
            ' than a context menu's Name.
            Case "画面設定"
                Select Case strClickedMenuName.ToLower
                    Case "初期化"
                        '   モード変更
                        frmTreeview_Syokika()
                    Case "初期値保存"
                        frmTreeview_SyokitiHozon()

                    Case "画面設定"

                    Case Else
                        '   誤項目選択時（同じ項目が２つある場合）
                        '   （ここにコードが来ることはないはず）
                        MessageBox.Show("画面設定子明細不正　→" + strClickedMenuName.ToLower)
                End Select

            Case "グリッド明細"
                Select Case strClickedMenuName.ToLower
                    ' Empty Case branches accept the item without acting on it; only names not
                    ' listed reach the error message.
                    Case "コピー", "貼り付け", "切り取り", "削除", "明細表示", "検索文字列"
                    Case Else
                        '   誤項目選択時（同じ項目が２つある場合）
                        '   （ここにコードが来ることはないはず）
                        MessageBox.Show("グリッド明細子明細不正　→" + strClickedMenuName.ToLower)
                End Select

            Case "明細表示"
                Select Case strClickedMenuName.ToLower
                    ' Setting these controls can raise their CheckedChanged and
                    ' SelectedIndexChanged handlers, which refresh the grid for the selected node.
                    Case "なし", "ノード名", "ノードフルパス"
                        Me.chxTaisyo.Checked = True
                        Me.cbxSeparater.Text = strClickedMenuName.ToLower
                    Case "選択フォルダー"
                        Me.chxTaisyo.Checked = False
                    Case "明細表示", "下位階層全明細"
                    Case Else
                        '   誤項目選択時（同じ項目が２つある場合）
                        '   （ここにコードが来ることはないはず）
                        MessageBox.Show("明細表示子明細不正　→" + strClickedMenuName.ToLower)
                End Select

            Case "グリッド列"
                Select Case strClickedMenuName.ToLower
                    Case "コピー", "貼り付け", "切り取り", "削除"
                    Case Else
                        '   誤項目選択時（同じ項目が２つある場合）
                        '   （ここにコードが来ることはないはず）
                        MessageBox.Show("グリッド列子明細不正　→" + strClickedMenuName.ToLower)
                End Select

            Case "グリッド行"
                Select Case strClickedMenuName.ToLower
                    Case "コピー", "貼り付け", "切り取り", "削除"
                    Case Else
                        '   誤項目選択時（同じ項目が２つある場合）
                        '   （ここにコードが来ることはないはず）
                        MessageBox.Show("グリッド行子明細不正　→" + strClickedMenuName.ToLower)
                End Select

            Case "ツリー"
                Select Case strClickedMenuName.ToLower
                    Case "コピー", "貼り付け", "切り取り", "削除", "明細表示", "下位階層全明細"
                    Case Else
                        '   誤項目選択時（同じ項目が２つある場合）
                        '   （ここにコードが来ることはないはず）
                        MessageBox.Show("ツリー子明細不正　→" + strClickedMenuName.ToLower)
                End Select

            ' Any menu name not listed, such as "フォーム", is ignored.
            Case Else

                Exit Sub
        End Select

    End Sub

    Private Sub ContextMenuStrip_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        '   ここでは、特になにもしない
        If Not DesignMode Then
        End If
    End Sub

    '    簡易検索テキストボックスに於けるエンターキー押下イベント
    Protected TRVitemKensakuText As New System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' On Enter, uses the DataPropertyName of the current cell's column as the field to search,
    ''' which must also be a column of m_dt. It then redraws the grid with
    ''' TreeView1.SelectedNode.Name, so a tree node must be selected.
    ''' </summary>
    Private Sub GRVitemKensakuText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyValue = Keys.Enter Then
            '   コンテクストメニューを閉じる
            ContextMenuStripGRVMeisai.Close()
            ' クエリ式を使用して検索文字が含まれている編集対象行列を作成
            ' 検索文字指定が空にされた場合は、すべてを対象にする
            '   該当列のデータプロパティからバインドされ④フィールドを取得
            Dim dt As DataTable = m_dt
            Dim strField As String
            strField = Me.DataGridView1.Columns(Me.DataGridView1.CurrentCell.ColumnIndex).DataPropertyName
            ' dt still refers to m_dt here, so the nulls are replaced in m_dt itself and stay
            ' replaced: "" in String columns, 0 in Int32, Decimal or Double columns. Like then
            ' compares real values instead of DBNull.
            For Each row In dt.Rows
                '   NULL対応処理
                If TypeOf row.item(strField) Is DBNull Then
                    ' The type name is matched with InStr, so "System.String" matches "String".
                    ' Any other column type reaches Stop, which pauses under a debugger.
                    If InStr(dt.Columns(strField).DataType.ToString, "String") Then
                        '   文字列の場合
                        row.item(strField) = ""
                    ElseIf InStr(dt.Columns(strField).DataType.ToString, "Int32") Or _
                        InStr(dt.Columns(strField).DataType.ToString, "Decimal") Or _
                        InStr(dt.Columns(strField).DataType.ToString, "Double") _
                        Then
                        '   数値の場合
                        row.item(strField) = 0
                    Else
                        Stop
                    End If
                End If
            Next

            ' クエリ結果
            '   検索文字列が作成されている場合
            If Trim(DirectCast(sender, ToolStripTextBox).Text) <> "" Then
                ' Wraps the trimmed text in "*" wildcards, so "abc" becomes "*abc*" and matches
                ' "xabcx". The Like operator treats ?, # and [ in the typed text as pattern
                ' characters.
                Dim qDt = From row In dt _
                    Where row(Me.m_KubunKey) = 1 And row(strField) Like "*" + Trim(DirectCast(sender, ToolStripTextBox).Text) + "*" _
                    Order By row(Me.m_OyaKey) Ascending, row(Me.m_OrderKey) Ascending
                ' An empty match gives a schema-only Clone, so the grid is cleared rather than
                ' raising an error.
                If qDt.Count > 0 Then
                    dt = qDt.CopyToDataTable
                Else
                    dt = m_dt.Clone
                End If

            Else
                ' A blank search box shows every Kubun = 1 row in ParentID, Line order, like
                ' DatagridviewSaihyoji.
                dt = (From row In dt _
                    Where row(Me.m_KubunKey) = 1 _
                    Order By row(m_OyaKey) Ascending, row(m_OrderKey) Ascending).CopyToDataTable

            End If
            '   再描画
            DatagridviewSet(dt, Me.TreeView1.SelectedNode.Name)
        End If
    End Sub

    ''' <summary>
    ''' Re-runs the same refresh as a node selection, so the grid switches between DataToGrid and
    ''' DataToGridAll right away.
    ''' </summary>
    Private Sub chxTaisyo_CheckedChanged(sender As Object, e As EventArgs) Handles chxTaisyo.CheckedChanged
        '   ツリービューで選択中の場合
        If TreeView1.SelectedNode IsNot Nothing Then
            '   詳細表示を更新
            DatagridviewSaihyoji(TreeView1.SelectedNode.Name)
        End If
    End Sub

    ''' <summary>
    ''' The new separator text is read by DatagridviewSet when it builds the DataToGridAll
    ''' dictionary.
    ''' </summary>
    Private Sub cbxSeparater_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxSeparater.SelectedIndexChanged
        '   ツリービューで選択中の場合
        If TreeView1.SelectedNode IsNot Nothing Then
            '   詳細表示を更新
            DatagridviewSaihyoji(TreeView1.SelectedNode.Name)
        End If
    End Sub

    Public Overridable Property DataID() As Integer
        Get
            Return int_DataID
        End Get
        Set(ByVal value As Integer)
            int_DataID = value
        End Set
    End Property

    Public Overridable Property TreeDataSet() As DataSet
        Get
            Return m_ds
        End Get
        Set(value As DataSet)
            m_ds = value
        End Set
    End Property

End Class
