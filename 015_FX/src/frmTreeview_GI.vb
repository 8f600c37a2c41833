' Shows the hierarchy in TreeDataSet as a tree and a grid, and lets the user pick a document row
' whose T030_L000 becomes DataID when the form closes with OK. Load builds the context-menu
' definitions and keeps only rows whose T030_I000 is 0, treating nulls as 0. It binds the tree and
' the grid to that one filtered table, then applies the saved control settings. The settings
' string lives in My.Settings: FX_GI_Prm is the working copy and C_FX_GI_Prm the stored default,
' seeded through A and B on first load. Open and Cancel both save the current control state before
' closing, and Reselect closes with Retry once a DataSelectRetry handler returns a data set.
Imports System.Data
Imports FenleTra.Win.DalroVex

Public Class frmTreeview_GI
    Inherits frmTreeview

    '属性
    Private m_Cancel As Object
    ''' <summary>
    ''' m_Cancel is an Object exposed as Integer, so the getter converts: after Open it holds True
    ''' and reads as -1, after Cancel or Reselect it holds False and reads as 0, and before any of
    ''' these Nothing reads as 0.
    ''' </summary>
    Public Property Cancel() As Integer
        Get
            Return m_Cancel
        End Get
        Set(ByVal value As Integer)
            m_Cancel = value
        End Set
    End Property

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub frmTreeview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '
        'コンテキストメニュー追加
        Dim keyValueBase As New Dictionary(Of String, String)
        keyValueBase.Clear()
        ' Each key is a menu path, with "\" naming the submenu of the item it ends with. Each
        ' value holds ";"-separated items of three comma-separated fields. For example,
        ' "グリッド明細\明細表示" lists the children of the 明細表示 item under グリッド明細.
        keyValueBase.Add("フォーム", "画面設定,画面設定(&G),  ")
        keyValueBase.Add("フォーム\画面設定", "初期化,初期化(&S),  ;初期値保存,初期値保存(&S),  ")
        keyValueBase.Add("グリッド明細", "明細表示,明細表示(&M),meisaihyoji")
        keyValueBase.Add("グリッド明細\明細表示", "選択フォルダー,選択フォルダー(&S),  ;下位階層全明細,下位階層全明細(&K),kaimeisaizennhyouj")
        keyValueBase.Add("グリッド明細\明細表示\下位階層全明細", _
                         "なし,区切りなし(&N),kugirinashi;" & _
                         "ノード名,親階層(&O),oyakaiso;" & _
                         "ノードフルパス,フルパス(&F),fullpath")
        '
        keyValueBase.Add("ツリー", "明細表示,明細表示(&M),FolderOpen")
        keyValueBase.Add("ツリー\明細表示", "選択フォルダー,選択フォルダー(&S),  ;下位階層全明細,下位階層全明細(&K),kaimeisaizennhyouj")
        keyValueBase.Add("ツリー\明細表示\下位階層全明細", _
                         "なし,区切りなし(&N),kugirinashi;" & _
                         "ノード名,親階層(&O),oyakaiso;" & _
                         "ノードフルパス,フルパス(&F),fullpath")

        ' This entry is not a menu path but goes to setContextMenuAdd together with the menu
        ' entries.
        keyValueBase.Add("データセットの表示列名", "T030_A021A022")
        '
        '
        'イメージコレクションスタート画像設定（2012/6/4）
        Dim TV1ImageList As New ImageList
        Dim SkImage As New FenleTra.Common.SkImage.SkImage
        ' Tree and context-menu images share one ImageList, which is handed to setContextMenuAdd
        ' with the menu definitions.
        SkImage.GetImage_TreeView(TV1ImageList)
        '
        SkImage.GetImage_ContextMenu(TV1ImageList)
        '
        'コンテキストメニュー追加
        setContextMenuAdd(keyValueBase, TV1ImageList)
        '
        '
        '
        Dim skTreeview As New skTreeviewClass(m_OyaKey, m_MyKey, m_NameKey, m_OrderKey, m_KubunKey)
        '
        'DataSet取得
        Dim DS As New DataSet()
        '
        'DataSet取得
        DS = TreeDataSet
        ' If the data set has no table of this name, Tables returns Nothing and the loop below
        ' fails.
        m_dt = DS.Tables("Table_KaisouKihon")
        '
        'ADD START 2019/07/05
        'nullを0に
        For Each row In m_dt.Rows
            'NULL
            If (IsDBNull(row.item("T030_I000"))) Then
                ' Nulls become 0 so that every row has a value the filter below can compare. Rows
                ' with null therefore count as T030_I000 = 0 and are kept.
                row.item("T030_I000") = 0
            End If
        Next
        '
        'フォルダのみ表示
        Dim query = From row In m_dt Where row("T030_I000") = 0
        ' When no row matches, an empty table with the same columns is used instead.
        ' From this line on, m_dt, the tree and the grid all use this
        ' filtered copy.
        If query.Any() Then
            ' CopyToDataTable throws InvalidOperationException on an empty sequence, which is why
            ' Any is checked first.
            m_dt = query.CopyToDataTable
        Else
            m_dt = m_dt.Clone()
        End If
        'ADD END 2019/07/05
        '
        'ツリービュー画像リセット
        setTreeviewImage()
        '
        'ツリービュー作成
        keyValueBase.Clear()
        ' The column mapping for DataToTreeview: node keys come from ID1, node text from
        ' T090_M010, and no column is given for the tag.
        keyValueBase.Add("key", "ID1")
        keyValueBase.Add("text", "T090_M010")
        keyValueBase.Add("tag", "")
        ' Nodes are cleared first so that a repeated load does not add a second copy of the tree.
        TreeView1.Nodes.Clear()
        skTreeview.DataToTreeview(m_dt, TreeView1, 2, keyValueBase)
        '
        '
        'DataGridView列幅の取得
        skGrid.GridRetuTeigi_Load(My.Settings.DatabaseConnectionString_FX, "FX", "frmTreeview_GI.vb", DataGridView1)
        '
        DataGridView1.DataSource = m_dt
        '
        '
        '・コントロール初期設定処理
        Dim clsLanleTor As New lanleTor
        keyValueBase.Clear()
        Dim strSetting As String
        strSetting = My.Settings.FX_GI_Prm
        '
        'コントロール項目名セット
        If My.Settings.A_FX_GI_Prm Is Nothing Or My.Settings.A_FX_GI_Prm = "" Then
            ' The A, B, C chain fills only empty settings. A takes strSetting, B copies A, and C
            ' copies B, so on first run all three start from the same string. Each setting is
            ' saved as soon as it is set.
            clsLanleTor.getControlPrm(Me, strSetting)
            '
            My.Settings.A_FX_GI_Prm = strSetting
            My.Settings.Save()
            '
        End If
        If My.Settings.B_FX_GI_Prm Is Nothing Or My.Settings.B_FX_GI_Prm = "" Then
            My.Settings.B_FX_GI_Prm = My.Settings.A_FX_GI_Prm
            My.Settings.Save()
            '
        End If
        If My.Settings.C_FX_GI_Prm Is Nothing Or My.Settings.C_FX_GI_Prm = "" Then
            My.Settings.C_FX_GI_Prm = My.Settings.B_FX_GI_Prm
            My.Settings.Save()
            '
        End If
        '
        'マイセッティング
        frmTreeview_SetControl(My.Settings.FX_GI_Prm)
        '
        chxTaisyo.Visible = False
        cbxSeparater.Visible = False
        '
    End Sub

    ''' <summary>
    ''' フォーム初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub frmTreeview_Syokika()
        '
        Dim clsSkControl As New lanleTor
        '
        '初期値セット
        clsSkControl.getControlPrm(Me, My.Settings.FX_GI_Prm)
        ' Resets the working settings to the stored default C and applies them to the controls.
        ' The getControlPrm result above is not kept.
        My.Settings.FX_GI_Prm = My.Settings.C_FX_GI_Prm
        My.Settings.Save()
        '
        'マイセッティング
        frmTreeview_SetControl(My.Settings.FX_GI_Prm)
        '
    End Sub

    ''' <summary>
    ''' 初期値保存
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub frmTreeview_SyokitiHozon()
        '
        Dim clsSkControl As New lanleTor
        '
        '初期値セット
        Dim strList As String
        ' The current control state becomes both the working setting and the default C, so a later
        ' reset returns to this state.
        strList = clsSkControl.getControlPrm(Me, My.Settings.FX_GI_Prm)
        '
        My.Settings.FX_GI_Prm = strList
        My.Settings.C_FX_GI_Prm = strList
        My.Settings.Save()
        '
    End Sub
    '
    '
    ''' <summary>
    ''' 設定文字列をコントロールに反映
    ''' </summary>
    ''' <param name="strSetting"></param>
    ''' <remarks></remarks>
    Private Sub frmTreeview_SetControl(ByVal strSetting As String)
        '
        'コントロール項目名セット
        Dim clsLanleTor As New lanleTor
        ' strSetting is a list of records separated by "[改行]"+CR+"[改行]". Each record is key
        ' "[タブ]"+TAB+"[タブ]" value. The dictionary maps each key to its value for setControlPrm.
        Dim dic As New Dictionary(Of String, String)
        '
        '改行コードがない場合は以降の処理をスキップ
        If InStr(My.Settings.FX_GI_Prm, "[改行]" & vbCr & "[改行]") = 0 Then
            ' The guard tests FX_GI_Prm rather than strSetting. Every caller in this class passes
            ' FX_GI_Prm, so both hold the same string.
            Exit Sub
        End If
        '
        '改行コードでリスト分割
        Dim strList() As String = Split(strSetting, "[改行]" & vbCr & "[改行]")
        Dim strName As String
        '
        '項目数分ループ
        For i As Integer = 0 To strList.Count - 1
            '
            strName = Split(strList(i), "[タブ]" & vbTab & "[タブ]")(1)
            '
            If Split(strList(i), "[タブ]" & vbTab & "[タブ]")(0).Trim.ToLower = "FX_frmTreeview_GI\TreeView1".ToLower Then
                ' For the tree's own record only the part before the first ";" is applied, so
                ' "a;b" becomes "a".
                strName = Split(strName, ";")(0)
            End If
            '
            'ディクショナリに追加
            dic.Add(Split(strList(i), "[タブ]" & vbTab & "[タブ]")(0), strName)
            '
        Next
        '
        clsLanleTor.setControlPrm(Me, dic)
        '
    End Sub

    ''' <summary>
    ''' 開くボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        '
        'DataGridの取得
        Dim dt As DataTable
        dt = DataGridView1.DataSource
        '
        'DataGrid ClickCell = Nothing 時
        If DataGridView1.CurrentRow Is Nothing Then
            ' No current row means an empty grid or nothing selected. The form stays open.
            MessageBox.Show("設計書が選択されていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        Dim selRow As DataRow = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        'DataGrid 該当行の種類=0となっている時()
        If selRow("Kubun") = 0 OrElse selRow.IsNull("T030_L000") OrElse selRow("T030_L000") <= 0 Then
            ' Reached when Kubun is 0, or when T030_L000 is null or not positive. OrElse stops at
            ' IsNull, so a null is never compared with 0.
            MessageBox.Show("選択された行はフォルダ階層です。設計書を選択し直して下さい。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        'DataID取得
        DataID = selRow("T030_L000")
        '
        'CancelプロパティをTrueに設定しウィンドウを閉じる。
        m_Cancel = True
        ' The settings are captured after DialogResult is set but before Close. FX_GI_Prm
        ' therefore keeps the grid layout as it was when the row was chosen, while C is left
        ' unchanged.
        DialogResult = Windows.Forms.DialogResult.OK
        '
        'グリッド明細　表示内容の保存
        '
        'コントロール初期設定処理
        Dim clsSkControl As New lanleTor
        '
        '初期値セット
        Dim strList As String
        strList = clsSkControl.getControlPrm(Me, My.Settings.FX_GI_Prm)
        '
        My.Settings.FX_GI_Prm = strList
        My.Settings.Save()
        '
        Me.Close()
        '
    End Sub

    ''' <summary>
    ''' キャンセルボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '
        'グリッド明細　表示内容の保存
        '
        'コントロール初期設定処理
        Dim clsSkControl As New lanleTor
        '
        '初期値セット
        Dim strList As String
        ' Cancel saves the control state just as Open does, so layout changes survive a cancelled
        ' dialog.
        strList = clsSkControl.getControlPrm(Me, My.Settings.FX_GI_Prm)
        '
        My.Settings.FX_GI_Prm = strList
        My.Settings.Save()
        '
        'CancelプロパティをFalseに設定し、ウインドウを閉じる。
        m_Cancel = False
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
        '
    End Sub


#Region "データセット差し替え"

    '
    'コントロール定数宣言
    Private _strDataBasePath As String = ""

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        '
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        '
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '
        'キー設定
        Me.m_OyaKey = "ParentID"
        ' These column names go to skTreeviewClass in Load. They must be set here, before Load
        ' runs: ParentID links a row to its parent, ID1 identifies it, Line orders siblings, and
        ' Kubun holds the row kind tested in Open.
        Me.m_MyKey = "ID1"
        Me.m_NameKey = "t000_0000_vch010"
        Me.m_OrderKey = "Line"
        Me.m_KubunKey = "Kubun"
        '
    End Sub
    '
    '
    ''' <summary>
    ''' データセット差し替えイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Event DataSelectRetry(ByVal sender As Object, ByVal e As SelectDataSetInfoEventArgs)
    '
    ''' <summary>
    ''' データセレクト（再選択用）
    ''' </summary>
    ''' <remarks></remarks>
    Public Function DataSelectReView() As Boolean
        '
        Dim warg As New SelectDataSetInfoEventArgs
        ' Each call raises DataSelectRetry with fresh, empty arguments, so a handler must fill
        ' both DataBasePath and SelectDataSet.
        Dim DatabasePath As String
        Dim DS As DataSet
        Dim dic As New Dictionary(Of String, String)
        Try
            '
            'DataSelectイベント
            RaiseEvent DataSelectRetry(Me, warg)
            '
            If Len(warg.DataBasePath) > 0 Then
                '
                TreeDataSet = warg.SelectDataSet
                ' Only TreeDataSet is replaced here. The tree and the grid are rebuilt only by a
                ' later Load.
                Return True
                '
            Else
                ' With no handler attached, or with an empty path, DataBasePath has length 0 and
                ' TreeDataSet is left as it was.
                Return False
                '
            End If
            '
        Catch ex As Exception
            ' Throw with no argument rethrows the original exception with its stack trace.
            Throw
        End Try
        '
    End Function

    ''' <summary>
    ''' mdb選択ボタン押下 処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnReSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReSelect.Click
        'CancelプロパティをFalseに設定し、ウインドウを閉じる。
        m_Cancel = False
        '
        Dim clsDataSelect_GI As DataSelect_GI
        Dim clsOpr_GI As DataOperator_GI
        Dim DS As New DataSet
        Dim DatabasePath As String
        Dim dic As New Dictionary(Of String, String)
        '
        clsDataSelect_GI = New DataSelect_GI
        clsOpr_GI = New DataOperator_GI
        Try
            'dataGrid選択 完了フラグ取得
            If DataSelectReView() Then
                '
                DialogResult = Windows.Forms.DialogResult.Retry
                ' On False the form stays open with its current data, and only m_Cancel has
                ' changed.
                Me.Close()
                '
            End If
            '
        Catch ex As Exception
            ' Any failure during reselection reaches the caller wrapped in this message, with the
            ' original exception as InnerException.
            Throw New Exception("設計書MDBファイル再選択エラー", ex)
        End Try
        '
    End Sub


    ''' <summary>
    ''' Returns "" until a value is assigned.
    ''' </summary>
    Public Property DataBasePath() As String
        Get
            Return _strDataBasePath
        End Get
        Set(ByVal value As String)
            '値を保存する
            _strDataBasePath = value
            '
        End Set
    End Property

#End Region

End Class

''' <summary>
''' データセット（スナップファイル・基本データベース）の選択用テーブル
''' </summary>
''' <remarks></remarks>
Public Class SelectDataSetInfoEventArgs
    Inherits System.EventArgs
    '
    '定数定義
    Private m_ds As DataSet
    ''' <summary>
    ''' A DataSelectRetry handler fills these two values. DataSelectReView treats a non-empty
    ''' DataBasePath as success and then takes SelectDataSet as the new TreeDataSet.
    ''' </summary>
    Private m_DBPath As String
    '
    '
    Public Property SelectDataSet() As DataSet
        Get
            '選択された値を返す
            Return m_ds
            '
        End Get
        Set(ByVal Value As DataSet)
            '値を保存する
            m_ds = Value
            '
        End Set
    End Property
    '
    Public Property DataBasePath() As String
        Get
            '選択された値を返す
            Return m_DBPath
            '
        End Get
        Set(ByVal Value As String)
            '値を保存する
            m_DBPath = Value
            '
        End Set
    End Property


End Class
