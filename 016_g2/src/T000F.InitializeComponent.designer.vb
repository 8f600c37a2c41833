Partial Class T000F
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(T000F))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.t00 = New System.Windows.Forms.ToolStrip
        Me.t00m0000 = New System.Windows.Forms.ToolStripButton
        Me.t00m0001 = New System.Windows.Forms.ToolStripButton
        Me.t00m0002 = New System.Windows.Forms.ToolStripButton
        Me.m0210 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.m02m0211 = New System.Windows.Forms.ToolStripMenuItem
        Me.m02m0212 = New System.Windows.Forms.ToolStripMenuItem
        Me.m02m0213 = New System.Windows.Forms.ToolStripMenuItem
        Me.m02m0214 = New System.Windows.Forms.ToolStripMenuItem
        Me.m02m0210 = New System.Windows.Forms.ToolStripMenuItem
        Me.p02m0200 = New System.Windows.Forms.ToolStripMenuItem
        Me.p04m0200 = New System.Windows.Forms.ToolStripMenuItem
        Me.t02m0210 = New System.Windows.Forms.ToolStripSplitButton
        Me.m0006 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.m00m000600 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m000601 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m0006 = New System.Windows.Forms.ToolStripMenuItem
        Me.m0007 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.m00m000700 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m000701 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m0007 = New System.Windows.Forms.ToolStripMenuItem
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me._Command_2 = New System.Windows.Forms.Button
        Me._Combo_1 = New System.Windows.Forms.ComboBox
        Me._Combo_0 = New System.Windows.Forms.ComboBox
        Me._Command_1 = New System.Windows.Forms.Button
        Me._Command_0 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me._VSIT_0 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me._TreeView_0 = New System.Windows.Forms.TreeView
        Me._ListView_0 = New System.Windows.Forms.ListView
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me._StatusBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me._StatusBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.p01 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.p01m0101 = New System.Windows.Forms.ToolStripMenuItem
        Me.p01m0102 = New System.Windows.Forms.ToolStripMenuItem
        Me.p01m0103 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.p01m0106 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.p01m0140 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.p01m0160 = New System.Windows.Forms.ToolStripMenuItem
        Me.p02 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.p02m0101 = New System.Windows.Forms.ToolStripMenuItem
        Me.p02m0102 = New System.Windows.Forms.ToolStripMenuItem
        Me.p02m0103 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.p02m0106 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.p02m0120 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.p02m0140 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.p02m0231 = New System.Windows.Forms.ToolStripMenuItem
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ListView = New Microsoft.VisualBasic.Compatibility.VB6.ListViewArray(Me.components)
        Me.TreeView = New Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(Me.components)
        Me.p03 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.p03m0110 = New System.Windows.Forms.ToolStripMenuItem
        Me.p03m0111 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.p03m0112 = New System.Windows.Forms.ToolStripMenuItem
        Me.p04 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.p04m0231 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.menuStrip = New System.Windows.Forms.MenuStrip
        Me.m00 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m0000 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m0001 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m0002 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.m00m0008 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m0009 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m0010 = New System.Windows.Forms.ToolStripMenuItem
        Me.m00m0011 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.m00m0030 = New System.Windows.Forms.ToolStripMenuItem
        Me.m01 = New System.Windows.Forms.ToolStripMenuItem
        Me.m01m0101 = New System.Windows.Forms.ToolStripMenuItem
        Me.m01m0102 = New System.Windows.Forms.ToolStripMenuItem
        Me.m01m0103 = New System.Windows.Forms.ToolStripMenuItem
        Me.m01m0106 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.m01m0130 = New System.Windows.Forms.ToolStripMenuItem
        Me.m01m0140 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.m01m0160 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.m02 = New System.Windows.Forms.ToolStripMenuItem
        Me.m02m0200 = New System.Windows.Forms.ToolStripMenuItem
        Me.m02m0201 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.m03 = New System.Windows.Forms.ToolStripMenuItem
        Me.m03m0301 = New System.Windows.Forms.ToolStripMenuItem
        Me.m03m0310 = New System.Windows.Forms.ToolStripMenuItem
        Me.m03m0311 = New System.Windows.Forms.ToolStripMenuItem
        Me.m03m0312 = New System.Windows.Forms.ToolStripMenuItem
        Me.m03m0313 = New System.Windows.Forms.ToolStripMenuItem
        Me.m03m0314 = New System.Windows.Forms.ToolStripMenuItem
        Me.m03m0309 = New System.Windows.Forms.ToolStripMenuItem
        Me.m0309 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.m03m0390 = New System.Windows.Forms.ToolStripMenuItem
        Me.m03m0391 = New System.Windows.Forms.ToolStripMenuItem
        Me.m06 = New System.Windows.Forms.ToolStripMenuItem
        Me.m06m0600 = New System.Windows.Forms.ToolStripMenuItem
        Me.m06m0601 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.m06m0604 = New System.Windows.Forms.ToolStripMenuItem
        Me.m07 = New System.Windows.Forms.ToolStripMenuItem
        Me.m07m0700 = New System.Windows.Forms.ToolStripMenuItem
        Me.m07m0701 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.m07m0705 = New System.Windows.Forms.ToolStripMenuItem
        Me.m05 = New System.Windows.Forms.ToolStripMenuItem
        Me.m05m0500 = New System.Windows.Forms.ToolStripMenuItem
        Me.m05m0501 = New System.Windows.Forms.ToolStripMenuItem
        Me.m05m0502 = New System.Windows.Forms.ToolStripMenuItem
        Me.m05m0503 = New System.Windows.Forms.ToolStripMenuItem
        Me.m05m0560 = New System.Windows.Forms.ToolStripMenuItem
        Me.t01 = New System.Windows.Forms.ToolStrip
        Me.t01m0106 = New System.Windows.Forms.ToolStripButton
        Me.t02 = New System.Windows.Forms.ToolStrip
        Me.p11 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.p11m0301 = New System.Windows.Forms.ToolStripMenuItem
        Me.p11m0310 = New System.Windows.Forms.ToolStripMenuItem
        Me.p11m0311 = New System.Windows.Forms.ToolStripMenuItem
        Me.p11m0312 = New System.Windows.Forms.ToolStripMenuItem
        Me.p11m0313 = New System.Windows.Forms.ToolStripMenuItem
        Me.p11m0314 = New System.Windows.Forms.ToolStripMenuItem
        Me.p11m0309 = New System.Windows.Forms.ToolStripMenuItem
        Me.p12 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.p12m0310 = New System.Windows.Forms.ToolStripMenuItem
        Me.p12m0311 = New System.Windows.Forms.ToolStripMenuItem
        Me.p12m0312 = New System.Windows.Forms.ToolStripMenuItem
        Me.p12m0313 = New System.Windows.Forms.ToolStripMenuItem
        Me.p12m0314 = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.t00.SuspendLayout()
        Me.m0210.SuspendLayout()
        Me.m0006.SuspendLayout()
        Me.m0007.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        Me._VSE_0.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me._VSIT_0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.p01.SuspendLayout()
        Me.p02.SuspendLayout()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p03.SuspendLayout()
        Me.p04.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.menuStrip.SuspendLayout()
        Me.m0309.SuspendLayout()
        Me.t01.SuspendLayout()
        Me.t02.SuspendLayout()
        Me.p11.SuspendLayout()
        Me.p12.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        't00
        '
        Me.t00.Dock = System.Windows.Forms.DockStyle.None
        Me.t00.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.t00m0000, Me.t00m0001, Me.t00m0002})
        Me.t00.Location = New System.Drawing.Point(3, 26)
        Me.t00.Name = "t00"
        Me.t00.Size = New System.Drawing.Size(81, 25)
        Me.t00.TabIndex = 0
        Me.t00.Text = "t00"
        '
        't00m0000
        '
        Me.t00m0000.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.t00m0000.Image = CType(resources.GetObject("t00m0000.Image"), System.Drawing.Image)
        Me.t00m0000.ImageTransparentColor = System.Drawing.SystemColors.Control
        Me.t00m0000.Name = "t00m0000"
        Me.t00m0000.Size = New System.Drawing.Size(23, 22)
        Me.t00m0000.Tag = "3103"
        Me.t00m0000.Text = "新規"
        Me.t00m0000.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.t00m0000.ToolTipText = "新規作成"
        '
        't00m0001
        '
        Me.t00m0001.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.t00m0001.Image = CType(resources.GetObject("t00m0001.Image"), System.Drawing.Image)
        Me.t00m0001.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.t00m0001.Name = "t00m0001"
        Me.t00m0001.Size = New System.Drawing.Size(23, 22)
        Me.t00m0001.Text = "開く"
        Me.t00m0001.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        't00m0002
        '
        Me.t00m0002.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.t00m0002.Image = CType(resources.GetObject("t00m0002.Image"), System.Drawing.Image)
        Me.t00m0002.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.t00m0002.Name = "t00m0002"
        Me.t00m0002.Size = New System.Drawing.Size(23, 22)
        Me.t00m0002.Text = "閉る"
        Me.t00m0002.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'm0210
        '
        Me.m0210.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m02m0211, Me.m02m0212, Me.m02m0213, Me.m02m0214})
        Me.m0210.Name = "ContextMenuStrip1"
        Me.m0210.OwnerItem = Me.t02m0210
        Me.m0210.Size = New System.Drawing.Size(137, 92)
        '
        'm02m0211
        '
        Me.m02m0211.Name = "m02m0211"
        Me.m02m0211.Size = New System.Drawing.Size(136, 22)
        Me.m02m0211.Text = "大きいｱｲｺﾝ"
        '
        'm02m0212
        '
        Me.m02m0212.Name = "m02m0212"
        Me.m02m0212.Size = New System.Drawing.Size(136, 22)
        Me.m02m0212.Text = "小さいｱｲｺﾝ"
        '
        'm02m0213
        '
        Me.m02m0213.Name = "m02m0213"
        Me.m02m0213.Size = New System.Drawing.Size(136, 22)
        Me.m02m0213.Text = "一覧"
        '
        'm02m0214
        '
        Me.m02m0214.Name = "m02m0214"
        Me.m02m0214.Size = New System.Drawing.Size(136, 22)
        Me.m02m0214.Text = "詳細"
        '
        'm02m0210
        '
        Me.m02m0210.DropDown = Me.m0210
        Me.m02m0210.Name = "m02m0210"
        Me.m02m0210.Size = New System.Drawing.Size(124, 22)
        Me.m02m0210.Text = "表示"
        '
        'p02m0200
        '
        Me.p02m0200.DropDown = Me.m0210
        Me.p02m0200.Name = "p02m0200"
        Me.p02m0200.Size = New System.Drawing.Size(136, 22)
        Me.p02m0200.Text = "表示"
        '
        'p04m0200
        '
        Me.p04m0200.DropDown = Me.m0210
        Me.p04m0200.Name = "p04m0200"
        Me.p04m0200.Size = New System.Drawing.Size(124, 22)
        Me.p04m0200.Text = "表示"
        '
        't02m0210
        '
        Me.t02m0210.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.t02m0210.DropDown = Me.m0210
        Me.t02m0210.Image = CType(resources.GetObject("t02m0210.Image"), System.Drawing.Image)
        Me.t02m0210.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.t02m0210.Name = "t02m0210"
        Me.t02m0210.Size = New System.Drawing.Size(32, 22)
        Me.t02m0210.Tag = "3200"
        Me.t02m0210.Text = "表示"
        Me.t02m0210.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'm0006
        '
        Me.m0006.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m00m000600, Me.m00m000601})
        Me.m0006.Name = "m0006"
        Me.m0006.OwnerItem = Me.m00m0006
        Me.m0006.Size = New System.Drawing.Size(161, 48)
        '
        'm00m000600
        '
        Me.m00m000600.Name = "m00m000600"
        Me.m00m000600.Size = New System.Drawing.Size(160, 22)
        Me.m00m000600.Text = "ﾌｧｲﾙのｴｸｽﾎﾟｰﾄ"
        '
        'm00m000601
        '
        Me.m00m000601.Name = "m00m000601"
        Me.m00m000601.Size = New System.Drawing.Size(160, 22)
        Me.m00m000601.Text = "ﾒｰﾙへのｴｸｽﾎﾟｰﾄ"
        Me.m00m000601.Visible = False
        '
        'm00m0006
        '
        Me.m00m0006.DropDown = Me.m0006
        Me.m00m0006.Name = "m00m0006"
        Me.m00m0006.Size = New System.Drawing.Size(172, 22)
        Me.m00m0006.Text = "ｴｸｽﾎﾟｰﾄ"
        '
        'm0007
        '
        Me.m0007.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m00m000700, Me.m00m000701})
        Me.m0007.Name = "m0007"
        Me.m0007.OwnerItem = Me.m00m0007
        Me.m0007.Size = New System.Drawing.Size(167, 48)
        '
        'm00m000700
        '
        Me.m00m000700.Name = "m00m000700"
        Me.m00m000700.Size = New System.Drawing.Size(166, 22)
        Me.m00m000700.Text = "ﾌｧｲﾙのｲﾝﾎﾟｰﾄ"
        '
        'm00m000701
        '
        Me.m00m000701.Name = "m00m000701"
        Me.m00m000701.Size = New System.Drawing.Size(166, 22)
        Me.m00m000701.Text = "ﾒｰﾙからのｲﾝﾎﾟｰﾄ"
        Me.m00m000701.Visible = False
        '
        'm00m0007
        '
        Me.m00m0007.DropDown = Me.m0007
        Me.m00m0007.Name = "m00m0007"
        Me.m00m0007.Size = New System.Drawing.Size(172, 22)
        Me.m00m0007.Text = "ｲﾝﾎﾟｰﾄ"
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.Controls.Add(Me.ComboBox2)
        Me._VSE_1.Controls.Add(Me.ComboBox1)
        Me._VSE_1.Controls.Add(Me.Label2)
        Me._VSE_1.Controls.Add(Me.Label1)
        Me._VSE_1.Controls.Add(Me._Command_2)
        Me._VSE_1.Controls.Add(Me._Combo_1)
        Me._VSE_1.Controls.Add(Me._Combo_0)
        Me._VSE_1.Controls.Add(Me._Command_1)
        Me._VSE_1.Controls.Add(Me._Command_0)
        Me._VSE_1.Controls.Add(Me.Label3)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 358)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(825, 71)
        Me._VSE_1.TabIndex = 7
        '
        'ComboBox2
        '
        Me.ComboBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"基本", "絞込"})
        Me.ComboBox2.Location = New System.Drawing.Point(608, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox2.TabIndex = 19
        Me.ComboBox2.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"入札", "工事"})
        Me.ComboBox1.Location = New System.Drawing.Point(520, 40)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(82, 21)
        Me.ComboBox1.TabIndex = 18
        Me.ComboBox1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "項目名："
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "簡易検索："
        Me.Label1.Visible = False
        '
        '_Command_2
        '
        Me._Command_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Command_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_2, CType(2, Short))
        Me._Command_2.Location = New System.Drawing.Point(520, 8)
        Me._Command_2.Name = "_Command_2"
        Me._Command_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_2.Size = New System.Drawing.Size(170, 25)
        Me._Command_2.TabIndex = 6
        Me._Command_2.Text = "読込、保存、削除"
        Me._Command_2.UseVisualStyleBackColor = False
        Me._Command_2.Visible = False
        '
        '_Combo_1
        '
        Me._Combo_1.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_1, CType(1, Short))
        Me._Combo_1.Location = New System.Drawing.Point(128, 40)
        Me._Combo_1.Name = "_Combo_1"
        Me._Combo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_1.Size = New System.Drawing.Size(385, 21)
        Me._Combo_1.TabIndex = 3
        Me._Combo_1.Tag = "項目名："
        Me._Combo_1.Visible = False
        '
        '_Combo_0
        '
        Me._Combo_0.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_0, CType(0, Short))
        Me._Combo_0.Location = New System.Drawing.Point(128, 8)
        Me._Combo_0.Name = "_Combo_0"
        Me._Combo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_0.Size = New System.Drawing.Size(385, 21)
        Me._Combo_0.TabIndex = 2
        Me._Combo_0.Tag = "簡易検索："
        Me._Combo_0.Visible = False
        '
        '_Command_1
        '
        Me._Command_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Command_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
        Me._Command_1.Location = New System.Drawing.Point(696, 40)
        Me._Command_1.Name = "_Command_1"
        Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_1.Size = New System.Drawing.Size(90, 25)
        Me._Command_1.TabIndex = 5
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_Command_0
        '
        Me._Command_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Command_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_0, CType(0, Short))
        Me._Command_0.Location = New System.Drawing.Point(696, 8)
        Me._Command_0.Name = "_Command_0"
        Me._Command_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_0.Size = New System.Drawing.Size(90, 25)
        Me._Command_0.TabIndex = 4
        Me._Command_0.Text = "開く"
        Me._Command_0.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(7, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(683, 22)
        Me.Label3.TabIndex = 17
        '
        '_VSE_0
        '
        Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_0.Controls.Add(Me.SplitContainer1)
        Me._VSE_0.Controls.Add(Me._VSE_1)
        Me._VSE_0.Controls.Add(Me.StatusBar)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(0, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(825, 454)
        Me._VSE_0.TabIndex = 6
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me._VSIT_0)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(6)
        Me.SplitContainer1.Size = New System.Drawing.Size(825, 358)
        Me.SplitContainer1.SplitterDistance = 322
        Me.SplitContainer1.TabIndex = 11
        Me.SplitContainer1.TabStop = False
        '
        '_VSIT_0
        '
        Me._VSIT_0.Controls.Add(Me.TabPage1)
        Me._VSIT_0.Controls.Add(Me.TabPage2)
        Me._VSIT_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSIT.SetIndex(Me._VSIT_0, CType(0, Short))
        Me._VSIT_0.Location = New System.Drawing.Point(6, 6)
        Me._VSIT_0.Name = "_VSIT_0"
        Me._VSIT_0.SelectedIndex = 0
        Me._VSIT_0.Size = New System.Drawing.Size(813, 310)
        Me._VSIT_0.TabIndex = 0
        Me._VSIT_0.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(805, 283)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "階層"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me._TreeView_0)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me._ListView_0)
        Me.SplitContainer2.Size = New System.Drawing.Size(799, 277)
        Me.SplitContainer2.SplitterDistance = 299
        Me.SplitContainer2.TabIndex = 0
        Me.SplitContainer2.TabStop = False
        '
        '_TreeView_0
        '
        Me._TreeView_0.AllowDrop = True
        Me._TreeView_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TreeView_0.HideSelection = False
        Me._TreeView_0.Indent = 0
        Me.TreeView.SetIndex(Me._TreeView_0, CType(0, Short))
        Me._TreeView_0.LabelEdit = True
        Me._TreeView_0.Location = New System.Drawing.Point(0, 0)
        Me._TreeView_0.Name = "_TreeView_0"
        Me._TreeView_0.Size = New System.Drawing.Size(299, 277)
        Me._TreeView_0.TabIndex = 0
        '
        '_ListView_0
        '
        Me._ListView_0.AllowColumnReorder = True
        Me._ListView_0.AllowDrop = True
        Me._ListView_0.BackColor = System.Drawing.SystemColors.Window
        Me._ListView_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._ListView_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._ListView_0.FullRowSelect = True
        Me._ListView_0.HideSelection = False
        Me.ListView.SetIndex(Me._ListView_0, CType(0, Short))
        Me._ListView_0.LabelEdit = True
        Me._ListView_0.Location = New System.Drawing.Point(0, 0)
        Me._ListView_0.Name = "_ListView_0"
        Me._ListView_0.Size = New System.Drawing.Size(496, 277)
        Me._ListView_0.TabIndex = 1
        Me._ListView_0.UseCompatibleStateImageBehavior = False
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(805, 284)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "検索"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'StatusBar
        '
        Me.StatusBar.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar_Panel1, Me._StatusBar_Panel2, Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me._StatusBar_Panel3})
        Me.StatusBar.Location = New System.Drawing.Point(0, 429)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(825, 25)
        Me.StatusBar.TabIndex = 12
        '
        '_StatusBar_Panel1
        '
        Me._StatusBar_Panel1.AutoSize = False
        Me._StatusBar_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar_Panel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me._StatusBar_Panel1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._StatusBar_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar_Panel1.Name = "_StatusBar_Panel1"
        Me._StatusBar_Panel1.Size = New System.Drawing.Size(260, 25)
        Me._StatusBar_Panel1.Spring = True
        Me._StatusBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_StatusBar_Panel2
        '
        Me._StatusBar_Panel2.AutoSize = False
        Me._StatusBar_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me._StatusBar_Panel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me._StatusBar_Panel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._StatusBar_Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar_Panel2.Name = "_StatusBar_Panel2"
        Me._StatusBar_Panel2.Size = New System.Drawing.Size(150, 25)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(200, 20)
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 19)
        Me.ToolStripProgressBar1.Visible = False
        '
        '_StatusBar_Panel3
        '
        Me._StatusBar_Panel3.AutoSize = False
        Me._StatusBar_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar_Panel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me._StatusBar_Panel3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._StatusBar_Panel3.Name = "_StatusBar_Panel3"
        Me._StatusBar_Panel3.Size = New System.Drawing.Size(200, 20)
        Me._StatusBar_Panel3.Text = "sample-vendor"
        '
        'p01
        '
        Me.p01.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p01m0101, Me.p01m0102, Me.p01m0103, Me.ToolStripSeparator6, Me.p01m0106, Me.ToolStripSeparator7, Me.p01m0140, Me.ToolStripSeparator8, Me.p01m0160})
        Me.p01.Name = "p01"
        Me.p01.Size = New System.Drawing.Size(167, 154)
        Me.p01.Text = "p01"
        '
        'p01m0101
        '
        Me.p01m0101.Name = "p01m0101"
        Me.p01m0101.Size = New System.Drawing.Size(166, 22)
        Me.p01m0101.Text = "切り取り"
        '
        'p01m0102
        '
        Me.p01m0102.Name = "p01m0102"
        Me.p01m0102.Size = New System.Drawing.Size(166, 22)
        Me.p01m0102.Text = "ｺﾋﾟｰ"
        '
        'p01m0103
        '
        Me.p01m0103.Name = "p01m0103"
        Me.p01m0103.Size = New System.Drawing.Size(166, 22)
        Me.p01m0103.Text = "貼り付け"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(163, 6)
        '
        'p01m0106
        '
        Me.p01m0106.Name = "p01m0106"
        Me.p01m0106.Size = New System.Drawing.Size(166, 22)
        Me.p01m0106.Text = "削除"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(163, 6)
        '
        'p01m0140
        '
        Me.p01m0140.Name = "p01m0140"
        Me.p01m0140.Size = New System.Drawing.Size(166, 22)
        Me.p01m0140.Text = "名前の変更"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(163, 6)
        '
        'p01m0160
        '
        Me.p01m0160.Name = "p01m0160"
        Me.p01m0160.Size = New System.Drawing.Size(166, 22)
        Me.p01m0160.Text = "新規ﾌｫﾙﾀﾞの作成"
        '
        'p02
        '
        Me.p02.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p02m0101, Me.p02m0102, Me.p02m0103, Me.ToolStripSeparator9, Me.p02m0106, Me.ToolStripSeparator10, Me.p02m0120, Me.ToolStripSeparator11, Me.p02m0140, Me.ToolStripSeparator12, Me.p02m0200, Me.p02m0231})
        Me.p02.Name = "p02"
        Me.p02.Size = New System.Drawing.Size(137, 204)
        Me.p02.Text = "p02"
        '
        'p02m0101
        '
        Me.p02m0101.Name = "p02m0101"
        Me.p02m0101.Size = New System.Drawing.Size(136, 22)
        Me.p02m0101.Text = "切り取り"
        '
        'p02m0102
        '
        Me.p02m0102.Name = "p02m0102"
        Me.p02m0102.Size = New System.Drawing.Size(136, 22)
        Me.p02m0102.Text = "ｺﾋﾟｰ"
        '
        'p02m0103
        '
        Me.p02m0103.Name = "p02m0103"
        Me.p02m0103.Size = New System.Drawing.Size(136, 22)
        Me.p02m0103.Text = "貼り付け"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(133, 6)
        '
        'p02m0106
        '
        Me.p02m0106.Name = "p02m0106"
        Me.p02m0106.Size = New System.Drawing.Size(136, 22)
        Me.p02m0106.Text = "削除"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(133, 6)
        '
        'p02m0120
        '
        Me.p02m0120.Name = "p02m0120"
        Me.p02m0120.Size = New System.Drawing.Size(136, 22)
        Me.p02m0120.Text = "契約"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(133, 6)
        '
        'p02m0140
        '
        Me.p02m0140.Name = "p02m0140"
        Me.p02m0140.Size = New System.Drawing.Size(136, 22)
        Me.p02m0140.Text = "名前の変更"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(133, 6)
        '
        'p02m0231
        '
        Me.p02m0231.Name = "p02m0231"
        Me.p02m0231.Size = New System.Drawing.Size(136, 22)
        Me.p02m0231.Text = "表示設定"
        '
        'p03
        '
        Me.p03.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p03m0110, Me.p03m0111, Me.ToolStripSeparator13, Me.p03m0112})
        Me.p03.Name = "ContextMenuStrip1"
        Me.p03.Size = New System.Drawing.Size(137, 76)
        Me.p03.Text = "p03"
        '
        'p03m0110
        '
        Me.p03m0110.Name = "p03m0110"
        Me.p03m0110.Size = New System.Drawing.Size(136, 22)
        Me.p03m0110.Text = "ここにｺﾋﾟｰ"
        '
        'p03m0111
        '
        Me.p03m0111.Name = "p03m0111"
        Me.p03m0111.Size = New System.Drawing.Size(136, 22)
        Me.p03m0111.Text = "ここに移動"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(133, 6)
        '
        'p03m0112
        '
        Me.p03m0112.Name = "p03m0112"
        Me.p03m0112.Size = New System.Drawing.Size(136, 22)
        Me.p03m0112.Text = "ｷｬﾝｾﾙ"
        '
        'p04
        '
        Me.p04.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p04m0200, Me.ToolStripSeparator14, Me.p04m0231})
        Me.p04.Name = "p04"
        Me.p04.Size = New System.Drawing.Size(125, 54)
        Me.p04.Text = "p04"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(121, 6)
        '
        'p04m0231
        '
        Me.p04m0231.Name = "p04m0231"
        Me.p04m0231.Size = New System.Drawing.Size(124, 22)
        Me.p04m0231.Text = "表示設定"
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me._VSE_0)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(825, 454)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(825, 530)
        Me.ToolStripContainer1.TabIndex = 17
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.menuStrip)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.t00)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.t01)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.t02)
        '
        'menuStrip
        '
        Me.menuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.menuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m00, Me.m01, Me.m02, Me.m03, Me.m06, Me.m07, Me.m05})
        Me.menuStrip.Location = New System.Drawing.Point(0, 0)
        Me.menuStrip.Name = "menuStrip"
        Me.menuStrip.Size = New System.Drawing.Size(825, 26)
        Me.menuStrip.TabIndex = 18
        Me.menuStrip.Text = "MenuStrip"
        '
        'm00
        '
        Me.m00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m00m0000, Me.m00m0001, Me.m00m0002, Me.ToolStripSeparator15, Me.m00m0006, Me.m00m0007, Me.ToolStripSeparator16, Me.m00m0008, Me.m00m0009, Me.m00m0010, Me.m00m0011, Me.ToolStripSeparator17, Me.m00m0030})
        Me.m00.Name = "m00"
        Me.m00.ShortcutKeyDisplayString = ""
        Me.m00.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.m00.Size = New System.Drawing.Size(61, 22)
        Me.m00.Text = "ﾌｧｲﾙ(&F)"
        '
        'm00m0000
        '
        Me.m00m0000.Name = "m00m0000"
        Me.m00m0000.ShortcutKeyDisplayString = ""
        Me.m00m0000.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.m00m0000.Size = New System.Drawing.Size(172, 22)
        Me.m00m0000.Text = "新規作成"
        Me.m00m0000.ToolTipText = "新しい文書またはﾃﾝﾌﾟﾚｰﾄを作成します。"
        '
        'm00m0001
        '
        Me.m00m0001.Name = "m00m0001"
        Me.m00m0001.ShortcutKeyDisplayString = ""
        Me.m00m0001.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.m00m0001.Size = New System.Drawing.Size(172, 22)
        Me.m00m0001.Text = "開く"
        Me.m00m0001.ToolTipText = "既存の文章またはﾃﾝﾌﾟﾚｰﾄを開きます。"
        '
        'm00m0002
        '
        Me.m00m0002.Name = "m00m0002"
        Me.m00m0002.ShortcutKeys = System.Windows.Forms.Keys.None
        Me.m00m0002.Size = New System.Drawing.Size(172, 22)
        Me.m00m0002.Text = "閉じる"
        Me.m00m0002.ToolTipText = "作業中の文書を閉じます。"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(169, 6)
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(169, 6)
        '
        'm00m0008
        '
        Me.m00m0008.Name = "m00m0008"
        Me.m00m0008.Size = New System.Drawing.Size(172, 22)
        Me.m00m0008.Text = "ﾌﾟﾘﾝﾀｰの設定"
        '
        'm00m0009
        '
        Me.m00m0009.Name = "m00m0009"
        Me.m00m0009.Size = New System.Drawing.Size(172, 22)
        Me.m00m0009.Text = "ﾌﾟﾚﾋﾞｭｰ"
        '
        'm00m0010
        '
        Me.m00m0010.Name = "m00m0010"
        Me.m00m0010.Size = New System.Drawing.Size(172, 22)
        Me.m00m0010.Text = "印刷"
        Me.m00m0010.ToolTipText = "印刷を実行します。"
        '
        'm00m0011
        '
        Me.m00m0011.Name = "m00m0011"
        Me.m00m0011.Size = New System.Drawing.Size(172, 22)
        Me.m00m0011.Text = "ﾃﾝﾌﾟﾚｰﾄ"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(169, 6)
        '
        'm00m0030
        '
        Me.m00m0030.Name = "m00m0030"
        Me.m00m0030.ShortcutKeys = System.Windows.Forms.Keys.None
        Me.m00m0030.Size = New System.Drawing.Size(172, 22)
        Me.m00m0030.Text = "終了"
        '
        'm01
        '
        Me.m01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m01m0101, Me.m01m0102, Me.m01m0103, Me.m01m0106, Me.ToolStripSeparator18, Me.m01m0130, Me.m01m0140, Me.ToolStripSeparator19, Me.m01m0160, Me.ToolStripSeparator27})
        Me.m01.Name = "m01"
        Me.m01.ShortcutKeyDisplayString = ""
        Me.m01.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.m01.Size = New System.Drawing.Size(61, 22)
        Me.m01.Text = "編集(&E)"
        '
        'm01m0101
        '
        Me.m01m0101.Name = "m01m0101"
        Me.m01m0101.Size = New System.Drawing.Size(170, 22)
        Me.m01m0101.Text = "切り取り"
        '
        'm01m0102
        '
        Me.m01m0102.Name = "m01m0102"
        Me.m01m0102.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.m01m0102.Size = New System.Drawing.Size(170, 22)
        Me.m01m0102.Text = "ｺﾋﾟｰ"
        Me.m01m0102.ToolTipText = "選択した内容をｸﾘｯﾌﾟﾎﾞｰﾄﾞへｺﾋﾟｰします。"
        '
        'm01m0103
        '
        Me.m01m0103.Name = "m01m0103"
        Me.m01m0103.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.m01m0103.Size = New System.Drawing.Size(170, 22)
        Me.m01m0103.Text = "貼り付け"
        Me.m01m0103.ToolTipText = "ｸﾘｯﾌﾟﾎﾞｰﾄﾞの内容を挿入します。"
        '
        'm01m0106
        '
        Me.m01m0106.Name = "m01m0106"
        Me.m01m0106.Size = New System.Drawing.Size(170, 22)
        Me.m01m0106.Text = "削除"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(167, 6)
        '
        'm01m0130
        '
        Me.m01m0130.Name = "m01m0130"
        Me.m01m0130.Size = New System.Drawing.Size(170, 22)
        Me.m01m0130.Text = "ﾕｰｻﾞｰﾌｧｲﾙの追加"
        '
        'm01m0140
        '
        Me.m01m0140.Name = "m01m0140"
        Me.m01m0140.Size = New System.Drawing.Size(170, 22)
        Me.m01m0140.Text = "名前の変更"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(167, 6)
        '
        'm01m0160
        '
        Me.m01m0160.Name = "m01m0160"
        Me.m01m0160.Size = New System.Drawing.Size(170, 22)
        Me.m01m0160.Text = "新規ﾌｫﾙﾀﾞの作成"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(167, 6)
        '
        'm02
        '
        Me.m02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m02m0200, Me.m02m0201, Me.ToolStripSeparator21, Me.m02m0210})
        Me.m02.Name = "m02"
        Me.m02.ShortcutKeyDisplayString = "V"
        Me.m02.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.m02.Size = New System.Drawing.Size(62, 22)
        Me.m02.Text = "表示(&V)"
        '
        'm02m0200
        '
        Me.m02m0200.Name = "m02m0200"
        Me.m02m0200.Size = New System.Drawing.Size(124, 22)
        Me.m02m0200.Text = "ﾂｰﾙﾊﾞｰ"
        '
        'm02m0201
        '
        Me.m02m0201.Name = "m02m0201"
        Me.m02m0201.Size = New System.Drawing.Size(124, 22)
        Me.m02m0201.Text = "ｽﾃｰﾀｽﾊﾞｰ"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(121, 6)
        '
        'm03
        '
        Me.m03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m03m0301, Me.m03m0309})
        Me.m03.Name = "m03"
        Me.m03.ShortcutKeyDisplayString = "M"
        Me.m03.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.m03.Size = New System.Drawing.Size(64, 22)
        Me.m03.Text = "保守(&M)"
        '
        'm03m0301
        '
        Me.m03m0301.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m03m0310, Me.m03m0311, Me.m03m0312, Me.m03m0313, Me.m03m0314})
        Me.m03m0301.Name = "m03m0301"
        Me.m03m0301.Size = New System.Drawing.Size(106, 22)
        Me.m03m0301.Text = "ﾏｽﾀｰ"
        '
        'm03m0310
        '
        Me.m03m0310.Name = "m03m0310"
        Me.m03m0310.Size = New System.Drawing.Size(160, 22)
        Me.m03m0310.Text = "名称"
        '
        'm03m0311
        '
        Me.m03m0311.Name = "m03m0311"
        Me.m03m0311.Size = New System.Drawing.Size(160, 22)
        Me.m03m0311.Text = "社員名・業者名"
        '
        'm03m0312
        '
        Me.m03m0312.Name = "m03m0312"
        Me.m03m0312.Size = New System.Drawing.Size(160, 22)
        Me.m03m0312.Text = "施工計画書関連"
        '
        'm03m0313
        '
        Me.m03m0313.Name = "m03m0313"
        Me.m03m0313.Size = New System.Drawing.Size(160, 22)
        Me.m03m0313.Text = "文章"
        '
        'm03m0314
        '
        Me.m03m0314.Name = "m03m0314"
        Me.m03m0314.Size = New System.Drawing.Size(160, 22)
        Me.m03m0314.Text = "図"
        '
        'm03m0309
        '
        Me.m03m0309.DropDown = Me.m0309
        Me.m03m0309.Name = "m03m0309"
        Me.m03m0309.Size = New System.Drawing.Size(106, 22)
        Me.m03m0309.Text = "ﾊﾟﾀｰﾝ"
        '
        'm0309
        '
        Me.m0309.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m03m0390, Me.m03m0391})
        Me.m0309.Name = "m0309"
        Me.m0309.OwnerItem = Me.m03m0309
        Me.m0309.Size = New System.Drawing.Size(191, 48)
        '
        'm03m0390
        '
        Me.m03m0390.Name = "m03m0390"
        Me.m03m0390.Size = New System.Drawing.Size(190, 22)
        Me.m03m0390.Text = "入札ﾊﾟﾀｰﾝ保守"
        '
        'm03m0391
        '
        Me.m03m0391.Name = "m03m0391"
        Me.m03m0391.Size = New System.Drawing.Size(190, 22)
        Me.m03m0391.Text = "発注者書類ﾊﾟﾀｰﾝ保守"
        '
        'm06
        '
        Me.m06.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m06m0600, Me.m06m0601, Me.ToolStripSeparator23, Me.m06m0604})
        Me.m06.Name = "m06"
        Me.m06.ShortcutKeyDisplayString = "S"
        Me.m06.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.m06.Size = New System.Drawing.Size(62, 22)
        Me.m06.Text = "設定(&S)"
        '
        'm06m0600
        '
        Me.m06m0600.Name = "m06m0600"
        Me.m06m0600.Size = New System.Drawing.Size(160, 22)
        Me.m06m0600.Text = "ｼｽﾃﾑ関連"
        '
        'm06m0601
        '
        Me.m06m0601.Name = "m06m0601"
        Me.m06m0601.Size = New System.Drawing.Size(160, 22)
        Me.m06m0601.Text = "環境設定"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(157, 6)
        '
        'm06m0604
        '
        Me.m06m0604.Name = "m06m0604"
        Me.m06m0604.Size = New System.Drawing.Size(160, 22)
        Me.m06m0604.Text = "休日・天候設定"
        '
        'm07
        '
        Me.m07.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m07m0700, Me.m07m0701, Me.ToolStripSeparator25, Me.m07m0705})
        Me.m07.Name = "m07"
        Me.m07.ShortcutKeyDisplayString = "T"
        Me.m07.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.m07.Size = New System.Drawing.Size(56, 22)
        Me.m07.Text = "ﾂｰﾙ(&T)"
        '
        'm07m0700
        '
        Me.m07m0700.Name = "m07m0700"
        Me.m07m0700.Size = New System.Drawing.Size(148, 22)
        Me.m07m0700.Text = "入札書類作成"
        '
        'm07m0701
        '
        Me.m07m0701.Name = "m07m0701"
        Me.m07m0701.Size = New System.Drawing.Size(148, 22)
        Me.m07m0701.Text = "工事書類作成"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(145, 6)
        '
        'm07m0705
        '
        Me.m07m0705.Name = "m07m0705"
        Me.m07m0705.Size = New System.Drawing.Size(148, 22)
        Me.m07m0705.Text = "ﾃﾝﾌﾟﾚｰﾄ作成"
        '
        'm05
        '
        Me.m05.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m05m0500, Me.m05m0501, Me.m05m0502, Me.m05m0503, Me.m05m0560})
        Me.m05.Name = "m05"
        Me.m05.ShortcutKeyDisplayString = "H"
        Me.m05.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.m05.Size = New System.Drawing.Size(63, 22)
        Me.m05.Text = "ﾍﾙﾌﾟ(&H)"
        '
        'm05m0500
        '
        Me.m05m0500.Name = "m05m0500"
        Me.m05m0500.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.m05m0500.Size = New System.Drawing.Size(189, 22)
        Me.m05m0500.Text = "ﾍﾙﾌﾟ"
        '
        'm05m0501
        '
        Me.m05m0501.Name = "m05m0501"
        Me.m05m0501.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.m05m0501.Size = New System.Drawing.Size(189, 22)
        Me.m05m0501.Text = "ﾄﾋﾟｯｸの検索"
        '
        'm05m0502
        '
        Me.m05m0502.Name = "m05m0502"
        Me.m05m0502.Size = New System.Drawing.Size(189, 22)
        Me.m05m0502.Text = "ﾊﾞｰｼﾞｮﾝ情報"
        '
        'm05m0503
        '
        Me.m05m0503.Name = "m05m0503"
        Me.m05m0503.Size = New System.Drawing.Size(189, 22)
        Me.m05m0503.Text = "Web ﾍﾟｰｼﾞ"
        '
        'm05m0560
        '
        Me.m05m0560.Name = "m05m0560"
        Me.m05m0560.Size = New System.Drawing.Size(189, 22)
        Me.m05m0560.Text = "My ﾍﾟｰｼﾞ"
        '
        't01
        '
        Me.t01.Dock = System.Windows.Forms.DockStyle.None
        Me.t01.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.t01m0106})
        Me.t01.Location = New System.Drawing.Point(115, 26)
        Me.t01.Name = "t01"
        Me.t01.Size = New System.Drawing.Size(35, 25)
        Me.t01.TabIndex = 18
        Me.t01.Text = "ToolStrip1"
        '
        't01m0106
        '
        Me.t01m0106.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.t01m0106.Image = CType(resources.GetObject("t01m0106.Image"), System.Drawing.Image)
        Me.t01m0106.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.t01m0106.Name = "t01m0106"
        Me.t01m0106.Size = New System.Drawing.Size(23, 22)
        Me.t01m0106.Tag = "3103"
        Me.t01m0106.Text = "削除"
        Me.t01m0106.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        't02
        '
        Me.t02.Dock = System.Windows.Forms.DockStyle.None
        Me.t02.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.t02m0210})
        Me.t02.Location = New System.Drawing.Point(106, 51)
        Me.t02.Name = "t02"
        Me.t02.Size = New System.Drawing.Size(44, 25)
        Me.t02.TabIndex = 19
        Me.t02.Text = "ToolStrip1"
        '
        'p11
        '
        Me.p11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p11m0301, Me.p11m0309})
        Me.p11.Name = "ContextMenuStrip"
        Me.p11.Size = New System.Drawing.Size(107, 48)
        '
        'p11m0301
        '
        Me.p11m0301.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p11m0310, Me.p11m0311, Me.p11m0312, Me.p11m0313, Me.p11m0314})
        Me.p11m0301.Name = "p11m0301"
        Me.p11m0301.Size = New System.Drawing.Size(106, 22)
        Me.p11m0301.Text = "ﾏｽﾀｰ"
        '
        'p11m0310
        '
        Me.p11m0310.Name = "p11m0310"
        Me.p11m0310.Size = New System.Drawing.Size(160, 22)
        Me.p11m0310.Text = "名称"
        '
        'p11m0311
        '
        Me.p11m0311.Name = "p11m0311"
        Me.p11m0311.Size = New System.Drawing.Size(160, 22)
        Me.p11m0311.Text = "社員名・業者名"
        '
        'p11m0312
        '
        Me.p11m0312.Name = "p11m0312"
        Me.p11m0312.Size = New System.Drawing.Size(160, 22)
        Me.p11m0312.Text = "施工計画書関連"
        '
        'p11m0313
        '
        Me.p11m0313.Name = "p11m0313"
        Me.p11m0313.Size = New System.Drawing.Size(160, 22)
        Me.p11m0313.Text = "文章"
        '
        'p11m0314
        '
        Me.p11m0314.Name = "p11m0314"
        Me.p11m0314.Size = New System.Drawing.Size(160, 22)
        Me.p11m0314.Text = "図"
        '
        'p11m0309
        '
        Me.p11m0309.Name = "p11m0309"
        Me.p11m0309.Size = New System.Drawing.Size(106, 22)
        Me.p11m0309.Text = "ﾊﾟﾀｰﾝ"
        '
        'p12
        '
        Me.p12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p12m0310, Me.p12m0311, Me.p12m0312, Me.p12m0313, Me.p12m0314})
        Me.p12.Name = "ContextMenuStrip"
        Me.p12.Size = New System.Drawing.Size(161, 114)
        '
        'p12m0310
        '
        Me.p12m0310.Name = "p12m0310"
        Me.p12m0310.Size = New System.Drawing.Size(160, 22)
        Me.p12m0310.Text = "名称"
        '
        'p12m0311
        '
        Me.p12m0311.Name = "p12m0311"
        Me.p12m0311.Size = New System.Drawing.Size(160, 22)
        Me.p12m0311.Text = "社員名・業者名"
        '
        'p12m0312
        '
        Me.p12m0312.Name = "p12m0312"
        Me.p12m0312.Size = New System.Drawing.Size(160, 22)
        Me.p12m0312.Text = "施工計画書関連"
        '
        'p12m0313
        '
        Me.p12m0313.Name = "p12m0313"
        Me.p12m0313.Size = New System.Drawing.Size(160, 22)
        Me.p12m0313.Text = "文章"
        '
        'p12m0314
        '
        Me.p12m0314.Name = "p12m0314"
        Me.p12m0314.Size = New System.Drawing.Size(160, 22)
        Me.p12m0314.Text = "図"
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'T000F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(825, 530)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MinimumSize = New System.Drawing.Size(841, 558)
        Me.Name = "T000F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "開く保存"
        Me.t00.ResumeLayout(False)
        Me.t00.PerformLayout()
        Me.m0210.ResumeLayout(False)
        Me.m0006.ResumeLayout(False)
        Me.m0007.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_0.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me._VSIT_0.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.p01.ResumeLayout(False)
        Me.p02.ResumeLayout(False)
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p03.ResumeLayout(False)
        Me.p04.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.menuStrip.ResumeLayout(False)
        Me.menuStrip.PerformLayout()
        Me.m0309.ResumeLayout(False)
        Me.t01.ResumeLayout(False)
        Me.t01.PerformLayout()
        Me.t02.ResumeLayout(False)
        Me.t02.PerformLayout()
        Me.p11.ResumeLayout(False)
        Me.p12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
