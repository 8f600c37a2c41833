Partial Class N100F
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(N100F))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._Timer_1 = New System.Windows.Forms.Timer(components)
		Me._Timer_0 = New System.Windows.Forms.Timer(components)
		Me._ImageList_0 = New System.Windows.Forms.ImageList(components)
		Me.PictureBox = New System.Windows.Forms.Panel
		Me.Large = New System.Windows.Forms.PictureBox
		Me.Small = New System.Windows.Forms.PictureBox
		Me.StatusBar = New System.Windows.Forms.StatusStrip
		Me._StatusBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
		Me._StatusBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me._ImageList_1 = New System.Windows.Forms.ImageList(components)
		Me._ImageList_2 = New System.Windows.Forms.ImageList(components)
		Me.ImageList = New Microsoft.VisualBasic.Compatibility.VB6.ImageListArray(components)
		Me.Timer_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.TimerArray(components)
		Me._Timer_2 = New System.Windows.Forms.Timer(components)
		Me.menuStrip = New System.Windows.Forms.MenuStrip
		Me.m00 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m0000 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m0001 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m0002 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m0003 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m0004 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m00m0005 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.m00m0006 = New System.Windows.Forms.ToolStripMenuItem
		Me.m0006 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.m00m000600 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m000601 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m0007 = New System.Windows.Forms.ToolStripMenuItem
		Me.m0007 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.m00m000700 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m000701 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m0008 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m0009 = New System.Windows.Forms.ToolStripMenuItem
		Me.m00m0010 = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
		Me.m00m0030 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m01 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0102 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0103 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0105 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0106 = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
		Me.m01m0110 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0111 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0116 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0117 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0118 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0112 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0113 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0114 = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
		Me.m01m0115 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m01m0190 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0191 = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
		Me.m01m0120 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0130 = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
		Me.m01m0150 = New System.Windows.Forms.ToolStripMenuItem
		Me.m01m0160 = New System.Windows.Forms.ToolStripMenuItem
		Me.m02 = New System.Windows.Forms.ToolStripMenuItem
		Me.m02m0200 = New System.Windows.Forms.ToolStripMenuItem
		Me.m02m0201 = New System.Windows.Forms.ToolStripMenuItem
		Me.m02m0202 = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
		Me.m02m0203 = New System.Windows.Forms.ToolStripMenuItem
		Me.m02m0240 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
		Me.m02m0210 = New System.Windows.Forms.ToolStripMenuItem
		Me.m0210 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.m02m0220 = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
		Me.m02m0211 = New System.Windows.Forms.ToolStripMenuItem
		Me.m02m0212 = New System.Windows.Forms.ToolStripMenuItem
		Me.m02m0213 = New System.Windows.Forms.ToolStripMenuItem
		Me.m02m0214 = New System.Windows.Forms.ToolStripMenuItem
		Me.p04m0210 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m02m0250 = New System.Windows.Forms.ToolStripMenuItem
		Me.m0250 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.m02m0251 = New System.Windows.Forms.ToolStripMenuItem
		Me.m02m0252 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m03 = New System.Windows.Forms.ToolStripMenuItem
		Me.m03m0301 = New System.Windows.Forms.ToolStripMenuItem
		Me.m03m0310 = New System.Windows.Forms.ToolStripMenuItem
		Me.m03m0311 = New System.Windows.Forms.ToolStripMenuItem
		Me.m03m0312 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m03m0313 = New System.Windows.Forms.ToolStripMenuItem
		Me.m03m0314 = New System.Windows.Forms.ToolStripMenuItem
		Me.m03m0309 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m0309 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.m03m0390 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m03m0391 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p11m0309 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m06 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m06m0600 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m06m0601 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
		Me.m06m0602 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m06m0603 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
		Me.m06m0604 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m07 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m07m0700 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m07m0701 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
		Me.m07m0705 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
		Me.m07m0706 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
		Me.m07m0707 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m04 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m04m0400 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m04m0401 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m04m0402 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m04m0403 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m05 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m05m0500 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m05m0501 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m05m0502 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m05m0503 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m05m0560 = New System.Windows.Forms.ToolStripMenuItem()
		Me.t02m0210 = New System.Windows.Forms.ToolStripSplitButton()
		Me.t02m0250 = New System.Windows.Forms.ToolStripSplitButton()
		Me.p01m0210 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p02m0210 = New System.Windows.Forms.ToolStripMenuItem()
		Me.t00 = New System.Windows.Forms.ToolStrip()
		Me.t00m0000 = New System.Windows.Forms.ToolStripButton()
		Me.t00m0001 = New System.Windows.Forms.ToolStripButton()
		Me.t00m0002 = New System.Windows.Forms.ToolStripButton()
		Me.t00m0003 = New System.Windows.Forms.ToolStripButton()
		Me.t00m0009 = New System.Windows.Forms.ToolStripButton()
		Me.t00m0010 = New System.Windows.Forms.ToolStripButton()
		Me.t01 = New System.Windows.Forms.ToolStrip()
		Me.t01m0102 = New System.Windows.Forms.ToolStripButton()
		Me.t01m0103 = New System.Windows.Forms.ToolStripButton()
		Me.t01m0105 = New System.Windows.Forms.ToolStripButton()
		Me.t01m0106 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
		Me.t01m0120 = New System.Windows.Forms.ToolStripButton()
		Me.t01m0150 = New System.Windows.Forms.ToolStripButton()
		Me.t01m0160 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.t01m0190 = New System.Windows.Forms.ToolStripButton()
		Me.t01m0191 = New System.Windows.Forms.ToolStripButton()
		Me.t02 = New System.Windows.Forms.ToolStrip()
		Me.t02m0203 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
		Me.t07 = New System.Windows.Forms.ToolStrip()
		Me.t07m0710 = New System.Windows.Forms.ToolStripSplitButton()
		Me.t07m0700 = New System.Windows.Forms.ToolStripMenuItem()
		Me.t07m0701 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
		Me.t07m0705 = New System.Windows.Forms.ToolStripMenuItem()
		Me.t05 = New System.Windows.Forms.ToolStrip()
		Me.t05m0500 = New System.Windows.Forms.ToolStripButton()
		Me.p01 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.p01m0102 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p01m0103 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p01m0105 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p01m0106 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p01m0107 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
		Me.p01m0140 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
		Me.p01m0110 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p01m0111 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p01m0116 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p01m0009 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p01m0010 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
		Me.p01m0203 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
		Me.p01m0231 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p02 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
		Me.p02m0231 = New System.Windows.Forms.ToolStripMenuItem()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.FontDialog1 = New System.Windows.Forms.FontDialog()
		Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
		Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
		Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
		Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
		Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
		Me.p11 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.p11m0301 = New System.Windows.Forms.ToolStripMenuItem
		Me.p11m0310 = New System.Windows.Forms.ToolStripMenuItem
		Me.p11m0311 = New System.Windows.Forms.ToolStripMenuItem
		Me.p11m0312 = New System.Windows.Forms.ToolStripMenuItem
		Me.p11m0313 = New System.Windows.Forms.ToolStripMenuItem
		Me.p11m0314 = New System.Windows.Forms.ToolStripMenuItem
		Me.p09 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.p09m0170 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p09m0171 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p09m0172 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p12 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.p12m0310 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p12m0311 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p12m0312 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p12m0313 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p12m0314 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p03 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.p03m0101 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p03m0102 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p03m0103 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
		Me.p03m0108 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p03m0109 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
		Me.p03m0231 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p03m0232 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p03m0233 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p10 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.p10m0140 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p10m0141 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p10m0142 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p10m0109 = New System.Windows.Forms.ToolStripMenuItem()
		Me.SSListBar = New System.Windows.Forms.ListView()
		Me.p04 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.p04m0107 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p04Separator01 = New System.Windows.Forms.ToolStripSeparator()
		Me.p04m0140 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p04Separator02 = New System.Windows.Forms.ToolStripSeparator()
		Me.p04m0203 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p04m0240 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p04Separator03 = New System.Windows.Forms.ToolStripSeparator()
		Me.p04Separator04 = New System.Windows.Forms.ToolStripSeparator()
		Me.p04m0231 = New System.Windows.Forms.ToolStripMenuItem()
		Me.P08 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.p08m0203 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
		Me.p08m0111 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
		Me.p08m0160 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p08m0161 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p05 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p06 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.p06m0203 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
		Me.p06m0150 = New System.Windows.Forms.ToolStripMenuItem()
		Me.p06m0151 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
		Me.p06m0109 = New System.Windows.Forms.ToolStripMenuItem()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.p09m0173 = New System.Windows.Forms.ToolStripMenuItem()
		Me.PictureBox.SuspendLayout()
		CType(Me.Large, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Small, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.StatusBar.SuspendLayout()
		CType(Me.ImageList, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Timer_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.menuStrip.SuspendLayout()
		Me.m0006.SuspendLayout()
		Me.m0007.SuspendLayout()
		Me.m0210.SuspendLayout()
		Me.m0250.SuspendLayout()
		Me.m0309.SuspendLayout()
		Me.t00.SuspendLayout()
		Me.t01.SuspendLayout()
		Me.t02.SuspendLayout()
		Me.t07.SuspendLayout()
		Me.t05.SuspendLayout()
		Me.p01.SuspendLayout()
		Me.p02.SuspendLayout()
		Me.TopToolStripPanel.SuspendLayout()
		Me.p11.SuspendLayout()
		Me.p09.SuspendLayout()
		Me.p12.SuspendLayout()
		Me.p03.SuspendLayout()
		Me.p10.SuspendLayout()
		Me.p04.SuspendLayout()
		Me.P08.SuspendLayout()
		Me.p05.SuspendLayout()
		Me.p06.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip1
		'
		Me.ToolTip1.IsBalloon = True
		'
		'_Timer_1
		'
		Me.Timer_Renamed.SetIndex(Me._Timer_1, CType(1, Short))
		Me._Timer_1.Interval = 1
		'
		'_Timer_0
		'
		Me.Timer_Renamed.SetIndex(Me._Timer_0, CType(0, Short))
		Me._Timer_0.Interval = 1
		'
		'_ImageList_0
		'
		Me._ImageList_0.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
		Me._ImageList_0.ImageSize = New System.Drawing.Size(16, 16)
		Me.ImageList.SetIndex(Me._ImageList_0, CType(0, Short))
		Me._ImageList_0.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		'
		'PictureBox
		'
		Me.PictureBox.BackColor = System.Drawing.SystemColors.Control
		Me.PictureBox.Controls.Add(Me.Large)
		Me.PictureBox.Controls.Add(Me.Small)
		Me.PictureBox.Controls.Add(Me.StatusBar)
		Me.PictureBox.Cursor = System.Windows.Forms.Cursors.Default
		Me.PictureBox.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.PictureBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.PictureBox.ForeColor = System.Drawing.SystemColors.Window
		Me.PictureBox.Location = New System.Drawing.Point(0, 708)
		Me.PictureBox.Name = "PictureBox"
		Me.PictureBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PictureBox.Size = New System.Drawing.Size(1008, 23)
		Me.PictureBox.TabIndex = 0
		'
		'Large
		'
		Me.Large.BackColor = System.Drawing.SystemColors.Control
		Me.Large.Cursor = System.Windows.Forms.Cursors.Default
		Me.Large.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Large.Image = (CType(resources.GetObject("Large.Image"), System.Drawing.Image))
		Me.Large.Location = New System.Drawing.Point(8, 1)
		Me.Large.Name = "Large"
		Me.Large.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Large.Size = New System.Drawing.Size(32, 32)
		Me.Large.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.Large.TabIndex = 5
		Me.Large.TabStop = False
		Me.Large.Visible = False
		'
		'Small
		'
		Me.Small.BackColor = System.Drawing.SystemColors.Control
		Me.Small.Cursor = System.Windows.Forms.Cursors.Default
		Me.Small.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Small.Image = (CType(resources.GetObject("Small.Image"), System.Drawing.Image))
		Me.Small.Location = New System.Drawing.Point(40, 0)
		Me.Small.Name = "Small"
		Me.Small.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Small.Size = New System.Drawing.Size(16, 16)
		Me.Small.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.Small.TabIndex = 4
		Me.Small.TabStop = False
		Me.Small.Visible = False
		'
		'StatusBar
		'
		Me.StatusBar.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar_Panel1, Me._StatusBar_Panel2, Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me._StatusBar_Panel3})
		Me.StatusBar.Location = New System.Drawing.Point(0, -2)
		Me.StatusBar.Name = "StatusBar"
		Me.StatusBar.Size = New System.Drawing.Size(1008, 25)
		Me.StatusBar.TabIndex = 2
		'
		'_StatusBar_Panel1
		'
		Me._StatusBar_Panel1.AutoSize = False
		Me._StatusBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._StatusBar_Panel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me._StatusBar_Panel1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._StatusBar_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar_Panel1.Name = "_StatusBar_Panel1"
		Me._StatusBar_Panel1.Size = New System.Drawing.Size(293, 25)
		Me._StatusBar_Panel1.Spring = True
		Me._StatusBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_StatusBar_Panel2
		'
		Me._StatusBar_Panel2.AutoSize = False
		Me._StatusBar_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._StatusBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
		Me._StatusBar_Panel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me._StatusBar_Panel2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._StatusBar_Panel2.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar_Panel2.Name = "_StatusBar_Panel2"
		Me._StatusBar_Panel2.Size = New System.Drawing.Size(200, 25)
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
		Me._StatusBar_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._StatusBar_Panel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me._StatusBar_Panel3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._StatusBar_Panel3.Name = "_StatusBar_Panel3"
		Me._StatusBar_Panel3.Size = New System.Drawing.Size(300, 20)
		Me._StatusBar_Panel3.Text = "example-software-works"
		'
		'_ImageList_1
		'
		Me._ImageList_1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
		Me._ImageList_1.ImageSize = New System.Drawing.Size(16, 16)
		Me.ImageList.SetIndex(Me._ImageList_1, CType(1, Short))
		Me._ImageList_1.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		'
		'_ImageList_2
		'
		Me._ImageList_2.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
		Me._ImageList_2.ImageSize = New System.Drawing.Size(32, 32)
		Me.ImageList.SetIndex(Me._ImageList_2, CType(2, Short))
		Me._ImageList_2.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		'
		'_Timer_2
		'
		Me.Timer_Renamed.SetIndex(Me._Timer_2, CType(2, Short))
		Me._Timer_2.Interval = 65535
		'
		'menuStrip
		'
		Me.menuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m00, Me.m01, Me.m02, Me.m03, Me.m06, Me.m07, Me.m04, Me.m05})
		Me.menuStrip.Location = New System.Drawing.Point(0, 0)
		Me.menuStrip.Name = "menuStrip"
		Me.menuStrip.Size = New System.Drawing.Size(1008, 26)
		Me.menuStrip.TabIndex = 7
		Me.menuStrip.Text = "MenuStrip"
		'
		'm00
		'
		Me.m00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m00m0000, Me.m00m0001, Me.m00m0002, Me.m00m0003, Me.m00m0004, Me.m00m0005, Me.ToolStripSeparator1, Me.m00m0006, Me.m00m0007, Me.m00m0008, Me.m00m0009, Me.m00m0010, Me.ToolStripSeparator3, Me.m00m0030})
		Me.m00.Name = "m00"
		Me.m00.ShortcutKeyDisplayString = ""
		Me.m00.ShortcutKeys = (System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F)
		Me.m00.Size = New System.Drawing.Size(61, 22)
		Me.m00.Text = "ﾌｧｲﾙ(&F)"
		'
		'm00m0000
		'
		Me.m00m0000.Name = "m00m0000"
		Me.m00m0000.ShortcutKeyDisplayString = ""
		Me.m00m0000.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
		Me.m00m0000.Size = New System.Drawing.Size(219, 22)
		Me.m00m0000.Text = "新規作成"
		Me.m00m0000.ToolTipText = "新しい文書またはﾃﾝﾌﾟﾚｰﾄを作成します。"
		'
		'm00m0001
		'
		Me.m00m0001.Name = "m00m0001"
		Me.m00m0001.ShortcutKeyDisplayString = ""
		Me.m00m0001.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.m00m0001.Size = New System.Drawing.Size(219, 22)
		Me.m00m0001.Text = "開く"
		Me.m00m0001.ToolTipText = "既存の文章またはﾃﾝﾌﾟﾚｰﾄを開きます。"
		'
		'm00m0002
		'
		Me.m00m0002.Name = "m00m0002"
		Me.m00m0002.ShortcutKeys = System.Windows.Forms.Keys.None
		Me.m00m0002.Size = New System.Drawing.Size(219, 22)
		Me.m00m0002.Text = "閉じる"
		Me.m00m0002.ToolTipText = "作業中の文書を閉じます。"
		'
		'm00m0003
		'
		Me.m00m0003.Name = "m00m0003"
		Me.m00m0003.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.m00m0003.Size = New System.Drawing.Size(219, 22)
		Me.m00m0003.Text = "上書き保存"
		Me.m00m0003.ToolTipText = "作業中の文書またはﾃﾝﾌﾟﾚｰﾄを保存します。"
		'
		'm00m0004
		'
		Me.m00m0004.Name = "m00m0004"
		Me.m00m0004.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
		Me.m00m0004.Size = New System.Drawing.Size(219, 22)
		Me.m00m0004.Text = "名前を付けて保存"
		Me.m00m0004.ToolTipText = "作業中の文書を別の名前で保存します。"
		'
		'm00m0005
		'
		Me.m00m0005.Name = "m00m0005"
		Me.m00m0005.Size = New System.Drawing.Size(219, 22)
		Me.m00m0005.Text = "すべて保存"
		Me.m00m0005.ToolTipText = "作業中のすべてのﾌｧｲﾙ、ﾏｸﾛ、入力支援項目を保存します。"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
		'
		'm00m0006
		'
		Me.m00m0006.DropDown = Me.m0006
		Me.m00m0006.Name = "m00m0006"
		Me.m00m0006.Size = New System.Drawing.Size(219, 22)
		Me.m00m0006.Text = "ｴｸｽﾎﾟｰﾄ"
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
		'm00m0007
		'
		Me.m00m0007.DropDown = Me.m0007
		Me.m00m0007.Name = "m00m0007"
		Me.m00m0007.Size = New System.Drawing.Size(219, 22)
		Me.m00m0007.Text = "ｲﾝﾎﾟｰﾄ"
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
		'm00m0008
		'
		Me.m00m0008.Name = "m00m0008"
		Me.m00m0008.Size = New System.Drawing.Size(219, 22)
		Me.m00m0008.Text = "ﾌﾟﾘﾝﾀｰの設定"
		'
		'm00m0009
		'
		Me.m00m0009.Name = "m00m0009"
		Me.m00m0009.Size = New System.Drawing.Size(219, 22)
		Me.m00m0009.Text = "ﾌﾟﾚﾋﾞｭｰ"
		'
		'm00m0010
		'
		Me.m00m0010.Name = "m00m0010"
		Me.m00m0010.Size = New System.Drawing.Size(219, 22)
		Me.m00m0010.Text = "印刷"
		Me.m00m0010.ToolTipText = "印刷を実行します。"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(216, 6)
		'
		'm00m0030
		'
		Me.m00m0030.Name = "m00m0030"
		Me.m00m0030.ShortcutKeys = System.Windows.Forms.Keys.None
		Me.m00m0030.Size = New System.Drawing.Size(219, 22)
		Me.m00m0030.Text = "終了"
		'
		'm01
		'
		Me.m01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m01m0102, Me.m01m0103, Me.m01m0105, Me.m01m0106, Me.ToolStripSeparator4, Me.m01m0110, Me.m01m0111, Me.m01m0116, Me.m01m0117, Me.m01m0118, Me.m01m0112, Me.m01m0113, Me.m01m0114, Me.ToolStripSeparator5, Me.m01m0115, Me.m01m0190, Me.m01m0191, Me.ToolStripSeparator6, Me.m01m0120, Me.m01m0130, Me.ToolStripSeparator27, Me.m01m0150, Me.m01m0160})
		Me.m01.Name = "m01"
		Me.m01.ShortcutKeyDisplayString = ""
		Me.m01.ShortcutKeys = (System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E)
		Me.m01.Size = New System.Drawing.Size(61, 22)
		Me.m01.Text = "編集(&E)"
		'
		'm01m0102
		'
		Me.m01m0102.Name = "m01m0102"
		Me.m01m0102.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
		Me.m01m0102.Size = New System.Drawing.Size(262, 22)
		Me.m01m0102.Text = "ｺﾋﾟｰ"
		Me.m01m0102.ToolTipText = "選択した内容をｸﾘｯﾌﾟﾎﾞｰﾄﾞへｺﾋﾟｰします。"
		'
		'm01m0103
		'
		Me.m01m0103.Name = "m01m0103"
		Me.m01m0103.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.m01m0103.Size = New System.Drawing.Size(262, 22)
		Me.m01m0103.Text = "貼り付け"
		Me.m01m0103.ToolTipText = "ｸﾘｯﾌﾟﾎﾞｰﾄﾞの内容を挿入します。"
		'
		'm01m0105
		'
		Me.m01m0105.Name = "m01m0105"
		Me.m01m0105.Size = New System.Drawing.Size(262, 22)
		Me.m01m0105.Text = "追加"
		'
		'm01m0106
		'
		Me.m01m0106.Name = "m01m0106"
		Me.m01m0106.Size = New System.Drawing.Size(262, 22)
		Me.m01m0106.Text = "削除"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(259, 6)
		'
		'm01m0110
		'
		Me.m01m0110.Name = "m01m0110"
		Me.m01m0110.Size = New System.Drawing.Size(262, 22)
		Me.m01m0110.Text = "入力編集"
		Me.m01m0110.ToolTipText = "基本的項目以外の項目を入力、変更します。"
		'
		'm01m0111
		'
		Me.m01m0111.Name = "m01m0111"
		Me.m01m0111.Size = New System.Drawing.Size(262, 22)
		Me.m01m0111.Text = "ﾃﾝﾌﾟﾚｰﾄの編集"
		'
		'm01m0116
		'
		Me.m01m0116.Name = "m01m0116"
		Me.m01m0116.Size = New System.Drawing.Size(262, 22)
		Me.m01m0116.Text = "ﾃﾝﾌﾟﾚｰﾄの読込"
		'
		'm01m0117
		'
		Me.m01m0117.Name = "m01m0117"
		Me.m01m0117.Size = New System.Drawing.Size(262, 22)
		Me.m01m0117.Text = "ﾃﾝﾌﾟﾚｰﾄに更新"
		'
		'm01m0118
		'
		Me.m01m0118.Name = "m01m0118"
		Me.m01m0118.Size = New System.Drawing.Size(262, 22)
		Me.m01m0118.Text = "ﾃﾝﾌﾟﾚｰﾄの保存"
		'
		'm01m0112
		'
		Me.m01m0112.Name = "m01m0112"
		Me.m01m0112.Size = New System.Drawing.Size(262, 22)
		Me.m01m0112.Text = "項目選択"
		'
		'm01m0113
		'
		Me.m01m0113.Name = "m01m0113"
		Me.m01m0113.Size = New System.Drawing.Size(262, 22)
		Me.m01m0113.Text = "ﾊﾟﾀｰﾝ選択"
		'
		'm01m0114
		'
		Me.m01m0114.Name = "m01m0114"
		Me.m01m0114.Size = New System.Drawing.Size(262, 22)
		Me.m01m0114.Text = "ﾍﾟｰｼﾞ順の付替（目次の自動作成）"
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		Me.ToolStripSeparator5.Size = New System.Drawing.Size(259, 6)
		'
		'm01m0115
		'
		Me.m01m0115.Name = "m01m0115"
		Me.m01m0115.Size = New System.Drawing.Size(262, 22)
		Me.m01m0115.Text = "書類一覧変換"
		'
		'm01m0190
		'
		Me.m01m0190.Name = "m01m0190"
		Me.m01m0190.Size = New System.Drawing.Size(262, 22)
		Me.m01m0190.Text = "ﾌｧｲﾙ書出"
		'
		'm01m0191
		'
		Me.m01m0191.Name = "m01m0191"
		Me.m01m0191.Size = New System.Drawing.Size(262, 22)
		Me.m01m0191.Text = "書出設定"
		'
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(259, 6)
		'
		'm01m0120
		'
		Me.m01m0120.Name = "m01m0120"
		Me.m01m0120.Size = New System.Drawing.Size(262, 22)
		Me.m01m0120.Text = "契約"
		'
		'm01m0130
		'
		Me.m01m0130.Name = "m01m0130"
		Me.m01m0130.Size = New System.Drawing.Size(262, 22)
		Me.m01m0130.Text = "ﾕｰｻﾞｰﾌｧｲﾙの追加"
		'
		'ToolStripSeparator27
		'
		Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
		Me.ToolStripSeparator27.Size = New System.Drawing.Size(259, 6)
		'
		'm01m0150
		'
		Me.m01m0150.Name = "m01m0150"
		Me.m01m0150.Size = New System.Drawing.Size(262, 22)
		Me.m01m0150.Text = "設計変更"
		'
		'm01m0160
		'
		Me.m01m0160.Name = "m01m0160"
		Me.m01m0160.Size = New System.Drawing.Size(262, 22)
		Me.m01m0160.Text = "提出準備"
		'
		'm02
		'
		Me.m02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m02m0200, Me.m02m0201, Me.m02m0202, Me.ToolStripSeparator7, Me.m02m0203, Me.m02m0240, Me.ToolStripSeparator8, Me.m02m0210, Me.m02m0250})
		Me.m02.Name = "m02"
		Me.m02.ShortcutKeyDisplayString = "V"
		Me.m02.ShortcutKeys = (System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V)
		Me.m02.Size = New System.Drawing.Size(62, 22)
		Me.m02.Text = "表示(&V)"
		'
		'm02m0200
		'
		Me.m02m0200.Name = "m02m0200"
		Me.m02m0200.Size = New System.Drawing.Size(166, 22)
		Me.m02m0200.Text = "ﾂｰﾙﾊﾞｰ"
		'
		'm02m0201
		'
		Me.m02m0201.Name = "m02m0201"
		Me.m02m0201.Size = New System.Drawing.Size(166, 22)
		Me.m02m0201.Text = "ｽﾃｰﾀｽﾊﾞｰ"
		'
		'm02m0202
		'
		Me.m02m0202.Name = "m02m0202"
		Me.m02m0202.Size = New System.Drawing.Size(166, 22)
		Me.m02m0202.Text = "ﾘｽﾄﾊﾞｰ"
		'
		'ToolStripSeparator7
		'
		Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
		Me.ToolStripSeparator7.Size = New System.Drawing.Size(163, 6)
		'
		'm02m0203
		'
		Me.m02m0203.Name = "m02m0203"
		Me.m02m0203.Size = New System.Drawing.Size(166, 22)
		Me.m02m0203.Text = "ﾌﾟﾛﾊﾟﾃｨ"
		'
		'm02m0240
		'
		Me.m02m0240.Name = "m02m0240"
		Me.m02m0240.Size = New System.Drawing.Size(166, 22)
		Me.m02m0240.Text = "ﾌﾟﾛﾊﾟﾃｨ一括設定"
		'
		'ToolStripSeparator8
		'
		Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
		Me.ToolStripSeparator8.Size = New System.Drawing.Size(163, 6)
		'
		'm02m0210
		'
		Me.m02m0210.DropDown = Me.m0210
		Me.m02m0210.Name = "m02m0210"
		Me.m02m0210.Size = New System.Drawing.Size(166, 22)
		Me.m02m0210.Text = "表示"
		'
		'm0210
		'
		Me.m0210.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m02m0220, Me.ToolStripSeparator31, Me.m02m0211, Me.m02m0212, Me.m02m0213, Me.m02m0214})
		Me.m0210.Name = "ContextMenuStrip1"
		Me.m0210.OwnerItem = Me.p02m0210
		Me.m0210.Size = New System.Drawing.Size(137, 120)
		'
		'm02m0220
		'
		Me.m02m0220.Name = "m02m0220"
		Me.m02m0220.Size = New System.Drawing.Size(136, 22)
		Me.m02m0220.Text = "ｸﾞﾙｰﾌﾟ"
		'
		'ToolStripSeparator31
		'
		Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
		Me.ToolStripSeparator31.Size = New System.Drawing.Size(133, 6)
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
		'p04m0210
		'
		Me.p04m0210.DropDown = Me.m0210
		Me.p04m0210.Name = "p04m0210"
		Me.p04m0210.Size = New System.Drawing.Size(166, 22)
		Me.p04m0210.Text = "表示"
		'
		'm02m0250
		'
		Me.m02m0250.DropDown = Me.m0250
		Me.m02m0250.Name = "m02m0250"
		Me.m02m0250.Size = New System.Drawing.Size(166, 22)
		Me.m02m0250.Text = "作成管理"
		'
		'm0250
		'
		Me.m0250.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m02m0251, Me.m02m0252})
		Me.m0250.Name = "ContextMenuStrip1"
		Me.m0250.OwnerItem = Me.t02m0250
		Me.m0250.Size = New System.Drawing.Size(125, 48)
		'
		'm02m0251
		'
		Me.m02m0251.Name = "m02m0251"
		Me.m02m0251.Size = New System.Drawing.Size(124, 22)
		Me.m02m0251.Text = "書類作成"
		'
		'm02m0252
		'
		Me.m02m0252.Name = "m02m0252"
		Me.m02m0252.Size = New System.Drawing.Size(124, 22)
		Me.m02m0252.Text = "提出管理"
		'
		'm03
		'
		Me.m03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m03m0301, Me.m03m0309})
		Me.m03.Name = "m03"
		Me.m03.ShortcutKeyDisplayString = "M"
		Me.m03.ShortcutKeys = (System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M)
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
		'p11m0309
		'
		Me.p11m0309.DropDown = Me.m0309
		Me.p11m0309.Name = "p11m0309"
		Me.p11m0309.Size = New System.Drawing.Size(106, 22)
		Me.p11m0309.Text = "ﾊﾟﾀｰﾝ"
		'
		'm06
		'
		Me.m06.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m06m0600, Me.m06m0601, Me.ToolStripSeparator9, Me.m06m0602, Me.m06m0603, Me.ToolStripSeparator10, Me.m06m0604})
		Me.m06.Name = "m06"
		Me.m06.ShortcutKeyDisplayString = "S"
		Me.m06.ShortcutKeys = (System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S)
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
		'ToolStripSeparator9
		'
		Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
		Me.ToolStripSeparator9.Size = New System.Drawing.Size(157, 6)
		'
		'm06m0602
		'
		Me.m06m0602.Name = "m06m0602"
		Me.m06m0602.Size = New System.Drawing.Size(160, 22)
		Me.m06m0602.Text = "基本設定"
		'
		'm06m0603
		'
		Me.m06m0603.Name = "m06m0603"
		Me.m06m0603.Size = New System.Drawing.Size(160, 22)
		Me.m06m0603.Text = "出力設定"
		'
		'ToolStripSeparator10
		'
		Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
		Me.ToolStripSeparator10.Size = New System.Drawing.Size(157, 6)
		'
		'm06m0604
		'
		Me.m06m0604.Name = "m06m0604"
		Me.m06m0604.Size = New System.Drawing.Size(160, 22)
		Me.m06m0604.Text = "休日・天候設定"
		'
		'm07
		'
		Me.m07.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m07m0700, Me.m07m0701, Me.ToolStripSeparator11, Me.m07m0705, Me.ToolStripSeparator12, Me.m07m0706, Me.ToolStripSeparator13, Me.m07m0707})
		Me.m07.Name = "m07"
		Me.m07.ShortcutKeyDisplayString = "T"
		Me.m07.ShortcutKeys = (System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T)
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
		'ToolStripSeparator11
		'
		Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
		Me.ToolStripSeparator11.Size = New System.Drawing.Size(145, 6)
		'
		'm07m0705
		'
		Me.m07m0705.Name = "m07m0705"
		Me.m07m0705.Size = New System.Drawing.Size(148, 22)
		Me.m07m0705.Text = "ﾃﾝﾌﾟﾚｰﾄ作成"
		'
		'ToolStripSeparator12
		'
		Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
		Me.ToolStripSeparator12.Size = New System.Drawing.Size(145, 6)
		'
		'm07m0706
		'
		Me.m07m0706.Name = "m07m0706"
		Me.m07m0706.Size = New System.Drawing.Size(148, 22)
		Me.m07m0706.Text = "ﾃﾝﾌﾟﾚｰﾄ修復"
		'
		'ToolStripSeparator13
		'
		Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
		Me.ToolStripSeparator13.Size = New System.Drawing.Size(145, 6)
		'
		'm07m0707
		'
		Me.m07m0707.Name = "m07m0707"
		Me.m07m0707.Size = New System.Drawing.Size(148, 22)
		Me.m07m0707.Text = "ﾌｧｲﾙから読込"
		'
		'm04
		'
		Me.m04.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m04m0400, Me.m04m0401, Me.m04m0402, Me.m04m0403})
		Me.m04.Name = "m04"
		Me.m04.ShortcutKeyDisplayString = "W"
		Me.m04.ShortcutKeys = (System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.W)
		Me.m04.Size = New System.Drawing.Size(78, 22)
		Me.m04.Text = "ｳｨﾝﾄﾞｳ(&W)"
		'
		'm04m0400
		'
		Me.m04m0400.Name = "m04m0400"
		Me.m04m0400.Size = New System.Drawing.Size(172, 22)
		Me.m04m0400.Text = "並べて表示"
		'
		'm04m0401
		'
		Me.m04m0401.Name = "m04m0401"
		Me.m04m0401.Size = New System.Drawing.Size(172, 22)
		Me.m04m0401.Text = "上下に並べて表示"
		'
		'm04m0402
		'
		Me.m04m0402.Name = "m04m0402"
		Me.m04m0402.Size = New System.Drawing.Size(172, 22)
		Me.m04m0402.Text = "左右に並べて表示"
		'
		'm04m0403
		'
		Me.m04m0403.Name = "m04m0403"
		Me.m04m0403.Size = New System.Drawing.Size(172, 22)
		Me.m04m0403.Text = "重ねて表示"
		'
		'm05
		'
		Me.m05.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m05m0500, Me.m05m0501, Me.m05m0502, Me.m05m0503, Me.m05m0560})
		Me.m05.Name = "m05"
		Me.m05.ShortcutKeyDisplayString = "H"
		Me.m05.ShortcutKeys = (System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H)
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
		't02m0210
		'
		Me.t02m0210.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t02m0210.DropDown = Me.m0210
		Me.t02m0210.Image = CType(resources.GetObject("t02m0210.Image"), System.Drawing.Image)
		Me.t02m0210.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t02m0210.Name = "t02m0210"
		Me.t02m0210.Size = New System.Drawing.Size(32, 22)
		Me.t02m0210.Text = "表示"
		Me.t02m0210.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't02m0250
		'
		Me.t02m0250.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t02m0250.DropDown = Me.m0250
		Me.t02m0250.Image = CType(resources.GetObject("t02m0250.Image"), System.Drawing.Image)
		Me.t02m0250.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t02m0250.Name = "t02m0250"
		Me.t02m0250.Size = New System.Drawing.Size(32, 22)
		Me.t02m0250.Text = "作成管理"
		Me.t02m0250.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'p01m0210
		'
		Me.p01m0210.DropDown = Me.m0210
		Me.p01m0210.Name = "p01m0210"
		Me.p01m0210.Size = New System.Drawing.Size(154, 22)
		Me.p01m0210.Text = "表示"
		'
		'p02m0210
		'
		Me.p02m0210.DropDown = Me.m0210
		Me.p02m0210.Name = "p02m0210"
		Me.p02m0210.Size = New System.Drawing.Size(124, 22)
		Me.p02m0210.Text = "表示"
		'
		't00
		'
		Me.t00.Dock = System.Windows.Forms.DockStyle.None
		Me.t00.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.t00m0000, Me.t00m0001, Me.t00m0002, Me.t00m0003, Me.t00m0009, Me.t00m0010})
		Me.t00.Location = New System.Drawing.Point(8, 0)
		Me.t00.Name = "t00"
		Me.t00.Size = New System.Drawing.Size(150, 25)
		Me.t00.TabIndex = 10
		Me.t00.Text = "t00"
		'
		't00m0000
		'
		Me.t00m0000.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t00m0000.Image = CType(resources.GetObject("t00m0000.Image"), System.Drawing.Image)
		Me.t00m0000.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t00m0000.Name = "t00m0000"
		Me.t00m0000.Size = New System.Drawing.Size(23, 22)
		Me.t00m0000.Text = "新規"
		Me.t00m0000.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
		't00m0003
		'
		Me.t00m0003.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t00m0003.Image = CType(resources.GetObject("t00m0003.Image"), System.Drawing.Image)
		Me.t00m0003.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t00m0003.Name = "t00m0003"
		Me.t00m0003.Size = New System.Drawing.Size(23, 22)
		Me.t00m0003.Text = "保存"
		Me.t00m0003.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't00m0009
		'
		Me.t00m0009.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t00m0009.Image = CType(resources.GetObject("t00m0009.Image"), System.Drawing.Image)
		Me.t00m0009.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t00m0009.Name = "t00m0009"
		Me.t00m0009.Size = New System.Drawing.Size(23, 22)
		Me.t00m0009.Text = "ﾌﾟﾚﾋﾞｭｰ"
		Me.t00m0009.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't00m0010
		'
		Me.t00m0010.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t00m0010.Image = CType(resources.GetObject("t00m0010.Image"), System.Drawing.Image)
		Me.t00m0010.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t00m0010.Name = "t00m0010"
		Me.t00m0010.Size = New System.Drawing.Size(23, 22)
		Me.t00m0010.Text = "印刷"
		Me.t00m0010.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't01
		'
		Me.t01.Dock = System.Windows.Forms.DockStyle.None
		Me.t01.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.t01m0102, Me.t01m0103, Me.t01m0105, Me.t01m0106, Me.ToolStripSeparator14, Me.t01m0120, Me.t01m0150, Me.t01m0160, Me.ToolStripSeparator2, Me.t01m0190, Me.t01m0191})
		Me.t01.Location = New System.Drawing.Point(198, 0)
		Me.t01.Name = "t01"
		Me.t01.Size = New System.Drawing.Size(231, 25)
		Me.t01.TabIndex = 11
		Me.t01.Text = "t01"
		'
		't01m0102
		'
		Me.t01m0102.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t01m0102.Image = CType(resources.GetObject("t01m0102.Image"), System.Drawing.Image)
		Me.t01m0102.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t01m0102.Name = "t01m0102"
		Me.t01m0102.Size = New System.Drawing.Size(23, 22)
		Me.t01m0102.Text = "ｺﾋﾟｰ"
		Me.t01m0102.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't01m0103
		'
		Me.t01m0103.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t01m0103.Image = CType(resources.GetObject("t01m0103.Image"), System.Drawing.Image)
		Me.t01m0103.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t01m0103.Name = "t01m0103"
		Me.t01m0103.Size = New System.Drawing.Size(23, 22)
		Me.t01m0103.Text = "貼付"
		Me.t01m0103.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't01m0105
		'
		Me.t01m0105.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t01m0105.Image = CType(resources.GetObject("t01m0105.Image"), System.Drawing.Image)
		Me.t01m0105.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t01m0105.Name = "t01m0105"
		Me.t01m0105.Size = New System.Drawing.Size(23, 22)
		Me.t01m0105.Text = "追加"
		Me.t01m0105.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't01m0106
		'
		Me.t01m0106.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t01m0106.Image = CType(resources.GetObject("t01m0106.Image"), System.Drawing.Image)
		Me.t01m0106.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t01m0106.Name = "t01m0106"
		Me.t01m0106.Size = New System.Drawing.Size(23, 22)
		Me.t01m0106.Text = "削除"
		Me.t01m0106.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripSeparator14
		'
		Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
		Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
		'
		't01m0120
		'
		Me.t01m0120.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t01m0120.Image = CType(resources.GetObject("t01m0120.Image"), System.Drawing.Image)
		Me.t01m0120.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t01m0120.Name = "t01m0120"
		Me.t01m0120.Size = New System.Drawing.Size(23, 22)
		Me.t01m0120.Text = "契約"
		Me.t01m0120.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't01m0150
		'
		Me.t01m0150.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t01m0150.Image = CType(resources.GetObject("t01m0150.Image"), System.Drawing.Image)
		Me.t01m0150.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t01m0150.Name = "t01m0150"
		Me.t01m0150.Size = New System.Drawing.Size(23, 22)
		Me.t01m0150.Text = "設計変更"
		Me.t01m0150.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't01m0160
		'
		Me.t01m0160.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t01m0160.Image = CType(resources.GetObject("t01m0160.Image"), System.Drawing.Image)
		Me.t01m0160.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t01m0160.Name = "t01m0160"
		Me.t01m0160.Size = New System.Drawing.Size(23, 22)
		Me.t01m0160.Text = "提出準備"
		Me.t01m0160.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		't01m0190
		'
		Me.t01m0190.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t01m0190.Image = CType(resources.GetObject("t01m0190.Image"), System.Drawing.Image)
		Me.t01m0190.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t01m0190.Name = "t01m0190"
		Me.t01m0190.Size = New System.Drawing.Size(23, 22)
		Me.t01m0190.Text = "ﾌｧｲﾙ書出"
		Me.t01m0190.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.t01m0190.ToolTipText = "ﾌｧｲﾙ書出"
		'
		't01m0191
		'
		Me.t01m0191.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t01m0191.Image = CType(resources.GetObject("t01m0191.Image"), System.Drawing.Image)
		Me.t01m0191.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t01m0191.Name = "t01m0191"
		Me.t01m0191.Size = New System.Drawing.Size(23, 22)
		Me.t01m0191.Text = "書出設定"
		Me.t01m0191.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't02
		'
		Me.t02.Dock = System.Windows.Forms.DockStyle.None
		Me.t02.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.t02m0203, Me.ToolStripSeparator15, Me.t02m0210, Me.t02m0250})
		Me.t02.Location = New System.Drawing.Point(571, 0)
		Me.t02.Name = "t02"
		Me.t02.Size = New System.Drawing.Size(105, 25)
		Me.t02.TabIndex = 12
		Me.t02.Text = "t02"
		'
		't02m0203
		'
		Me.t02m0203.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t02m0203.Image = CType(resources.GetObject("t02m0203.Image"), System.Drawing.Image)
		Me.t02m0203.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t02m0203.Name = "t02m0203"
		Me.t02m0203.Size = New System.Drawing.Size(23, 22)
		Me.t02m0203.Text = "ﾌﾟﾛﾊﾟﾃｨ"
		Me.t02m0203.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripSeparator15
		'
		Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
		Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
		'
		't07
		'
		Me.t07.Dock = System.Windows.Forms.DockStyle.None
		Me.t07.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.t07m0710})
		Me.t07.Location = New System.Drawing.Point(855, 0)
		Me.t07.Name = "t07"
		Me.t07.Size = New System.Drawing.Size(44, 25)
		Me.t07.TabIndex = 13
		Me.t07.Text = "t07"
		'
		't07m0710
		'
		Me.t07m0710.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t07m0710.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.t07m0700, Me.t07m0701, Me.ToolStripSeparator16, Me.t07m0705})
		Me.t07m0710.Image = CType(resources.GetObject("t07m0710.Image"), System.Drawing.Image)
		Me.t07m0710.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t07m0710.Name = "t07m0710"
		Me.t07m0710.Size = New System.Drawing.Size(32, 22)
		Me.t07m0710.Text = "ﾂｰﾙ"
		Me.t07m0710.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		't07m0700
		'
		Me.t07m0700.Name = "t07m0700"
		Me.t07m0700.Size = New System.Drawing.Size(148, 22)
		Me.t07m0700.Text = "入札書類作成"
		'
		't07m0701
		'
		Me.t07m0701.Name = "t07m0701"
		Me.t07m0701.Size = New System.Drawing.Size(148, 22)
		Me.t07m0701.Text = "工事書類作成"
		'
		'ToolStripSeparator16
		'
		Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
		Me.ToolStripSeparator16.Size = New System.Drawing.Size(145, 6)
		'
		't07m0705
		'
		Me.t07m0705.Name = "t07m0705"
		Me.t07m0705.Size = New System.Drawing.Size(148, 22)
		Me.t07m0705.Text = "ﾃﾝﾌﾟﾚｰﾄ作成"
		'
		't05
		'
		Me.t05.Dock = System.Windows.Forms.DockStyle.None
		Me.t05.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.t05m0500})
		Me.t05.Location = New System.Drawing.Point(766, 0)
		Me.t05.Name = "t05"
		Me.t05.Size = New System.Drawing.Size(35, 25)
		Me.t05.TabIndex = 14
		Me.t05.Text = "t05"
		'
		't05m0500
		'
		Me.t05m0500.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.t05m0500.Image = CType(resources.GetObject("t05m0500.Image"), System.Drawing.Image)
		Me.t05m0500.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.t05m0500.Name = "t05m0500"
		Me.t05m0500.Size = New System.Drawing.Size(23, 22)
		Me.t05m0500.Text = "ﾍﾙﾌﾟ"
		Me.t05m0500.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'p01
		'
		Me.p01.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p01m0102, Me.p01m0103, Me.p01m0105, Me.p01m0106, Me.p01m0107, Me.ToolStripSeparator17, Me.p01m0140, Me.ToolStripSeparator18, Me.p01m0110, Me.p01m0111, Me.p01m0116, Me.p01m0009, Me.p01m0010, Me.ToolStripSeparator19, Me.p01m0203, Me.ToolStripSeparator20, Me.p01m0210, Me.ToolStripSeparator21, Me.p01m0231})
		Me.p01.Name = "p01"
		Me.p01.Size = New System.Drawing.Size(155, 342)
		'
		'p01m0102
		'
		Me.p01m0102.Name = "p01m0102"
		Me.p01m0102.Size = New System.Drawing.Size(154, 22)
		Me.p01m0102.Text = "ｺﾋﾟｰ"
		'
		'p01m0103
		'
		Me.p01m0103.Name = "p01m0103"
		Me.p01m0103.Size = New System.Drawing.Size(154, 22)
		Me.p01m0103.Text = "貼り付け"
		'
		'p01m0105
		'
		Me.p01m0105.Name = "p01m0105"
		Me.p01m0105.Size = New System.Drawing.Size(154, 22)
		Me.p01m0105.Text = "追加"
		'
		'p01m0106
		'
		Me.p01m0106.Name = "p01m0106"
		Me.p01m0106.Size = New System.Drawing.Size(154, 22)
		Me.p01m0106.Text = "削除"
		'
		'p01m0107
		'
		Me.p01m0107.Name = "p01m0107"
		Me.p01m0107.Size = New System.Drawing.Size(154, 22)
		Me.p01m0107.Text = "すべて選択"
		'
		'ToolStripSeparator17
		'
		Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
		Me.ToolStripSeparator17.Size = New System.Drawing.Size(151, 6)
		'
		'p01m0140
		'
		Me.p01m0140.Name = "p01m0140"
		Me.p01m0140.Size = New System.Drawing.Size(154, 22)
		Me.p01m0140.Text = "名称変更"
		'
		'ToolStripSeparator18
		'
		Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
		Me.ToolStripSeparator18.Size = New System.Drawing.Size(151, 6)
		'
		'p01m0110
		'
		Me.p01m0110.Name = "p01m0110"
		Me.p01m0110.Size = New System.Drawing.Size(154, 22)
		Me.p01m0110.Text = "入力編集"
		'
		'p01m0111
		'
		Me.p01m0111.Name = "p01m0111"
		Me.p01m0111.Size = New System.Drawing.Size(154, 22)
		Me.p01m0111.Text = "ﾃﾝﾌﾟﾚｰﾄの編集"
		'
		'p01m0116
		'
		Me.p01m0116.Name = "p01m0116"
		Me.p01m0116.Size = New System.Drawing.Size(154, 22)
		Me.p01m0116.Text = "ﾃﾝﾌﾟﾚｰﾄの読込"
		'
		'p01m0009
		'
		Me.p01m0009.Name = "p01m0009"
		Me.p01m0009.Size = New System.Drawing.Size(154, 22)
		Me.p01m0009.Text = "ﾌﾟﾚﾋﾞｭｰ"
		'
		'p01m0010
		'
		Me.p01m0010.Name = "p01m0010"
		Me.p01m0010.Size = New System.Drawing.Size(154, 22)
		Me.p01m0010.Text = "印刷"
		'
		'ToolStripSeparator19
		'
		Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
		Me.ToolStripSeparator19.Size = New System.Drawing.Size(151, 6)
		'
		'p01m0203
		'
		Me.p01m0203.Name = "p01m0203"
		Me.p01m0203.Size = New System.Drawing.Size(154, 22)
		Me.p01m0203.Text = "ﾌﾟﾛﾊﾟﾃｨ"
		'
		'ToolStripSeparator20
		'
		Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
		Me.ToolStripSeparator20.Size = New System.Drawing.Size(151, 6)
		'
		'ToolStripSeparator21
		'
		Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
		Me.ToolStripSeparator21.Size = New System.Drawing.Size(151, 6)
		'
		'p01m0231
		'
		Me.p01m0231.Name = "p01m0231"
		Me.p01m0231.Size = New System.Drawing.Size(154, 22)
		Me.p01m0231.Text = "表示設定"
		'
		'p02
		'
		Me.p02.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p02m0210, Me.ToolStripSeparator22, Me.p02m0231})
		Me.p02.Name = "p02"
		Me.p02.Size = New System.Drawing.Size(125, 54)
		'
		'ToolStripSeparator22
		'
		Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
		Me.ToolStripSeparator22.Size = New System.Drawing.Size(121, 6)
		'
		'p02m0231
		'
		Me.p02m0231.Name = "p02m0231"
		Me.p02m0231.Size = New System.Drawing.Size(124, 22)
		Me.p02m0231.Text = "表示設定"
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'TopToolStripPanel
		'
		Me.TopToolStripPanel.Controls.Add(Me.t00)
		Me.TopToolStripPanel.Controls.Add(Me.t01)
		Me.TopToolStripPanel.Controls.Add(Me.t02)
		Me.TopToolStripPanel.Controls.Add(Me.t05)
		Me.TopToolStripPanel.Controls.Add(Me.t07)
		Me.TopToolStripPanel.Dock = System.Windows.Forms.DockStyle.Top
		Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 26)
		Me.TopToolStripPanel.Name = "TopToolStripPanel"
		Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
		Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
		Me.TopToolStripPanel.Size = New System.Drawing.Size(1008, 25)
		'
		'BottomToolStripPanel
		'
		Me.BottomToolStripPanel.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 708)
		Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
		Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
		Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
		Me.BottomToolStripPanel.Size = New System.Drawing.Size(1008, 0)
		'
		'LeftToolStripPanel
		'
		Me.LeftToolStripPanel.Dock = System.Windows.Forms.DockStyle.Left
		Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 51)
		Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
		Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Vertical
		Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(0, 3, 0, 0)
		Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 657)
		'
		'RightToolStripPanel
		'
		Me.RightToolStripPanel.Dock = System.Windows.Forms.DockStyle.Right
		Me.RightToolStripPanel.Location = New System.Drawing.Point(1008, 51)
		Me.RightToolStripPanel.Name = "RightToolStripPanel"
		Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Vertical
		Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(0, 3, 0, 0)
		Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 657)
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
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
		'p09
		'
		Me.p09.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p09m0170, Me.p09m0171, Me.p09m0172, Me.p09m0173})
		Me.p09.Name = "p09"
		Me.p09.Size = New System.Drawing.Size(185, 114)
		'
		'p09m0170
		'
		Me.p09m0170.Name = "p09m0170"
		Me.p09m0170.Size = New System.Drawing.Size(184, 22)
		Me.p09m0170.Text = "ﾌｧｲﾙを指定して作成"
		'
		'p09m0171
		'
		Me.p09m0171.Name = "p09m0171"
		Me.p09m0171.Size = New System.Drawing.Size(184, 22)
		Me.p09m0171.Text = "ｴｸｾﾙで編集"
		'
		'p09m0172
		'
		Me.p09m0172.Name = "p09m0172"
		Me.p09m0172.Size = New System.Drawing.Size(184, 22)
		Me.p09m0172.Text = "写真管理より"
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
		'p03
		'
		Me.p03.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p03m0101, Me.p03m0102, Me.p03m0103, Me.ToolStripSeparator23, Me.p03m0108, Me.p03m0109, Me.ToolStripSeparator24, Me.p03m0231, Me.p03m0232, Me.p03m0233})
		Me.p03.Name = "p01"
		Me.p03.Size = New System.Drawing.Size(131, 192)
		'
		'p03m0101
		'
		Me.p03m0101.Name = "p03m0101"
		Me.p03m0101.Size = New System.Drawing.Size(130, 22)
		Me.p03m0101.Text = "切り取り"
		'
		'p03m0102
		'
		Me.p03m0102.Name = "p03m0102"
		Me.p03m0102.Size = New System.Drawing.Size(130, 22)
		Me.p03m0102.Text = "ｺﾋﾟｰ"
		'
		'p03m0103
		'
		Me.p03m0103.Name = "p03m0103"
		Me.p03m0103.Size = New System.Drawing.Size(130, 22)
		Me.p03m0103.Text = "貼り付け"
		'
		'ToolStripSeparator23
		'
		Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
		Me.ToolStripSeparator23.Size = New System.Drawing.Size(127, 6)
		'
		'p03m0108
		'
		Me.p03m0108.Name = "p03m0108"
		Me.p03m0108.Size = New System.Drawing.Size(130, 22)
		Me.p03m0108.Text = "行挿入"
		'
		'p03m0109
		'
		Me.p03m0109.Name = "p03m0109"
		Me.p03m0109.Size = New System.Drawing.Size(130, 22)
		Me.p03m0109.Text = "行削除"
		'
		'ToolStripSeparator24
		'
		Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
		Me.ToolStripSeparator24.Size = New System.Drawing.Size(127, 6)
		'
		'p03m0231
		'
		Me.p03m0231.Name = "p03m0231"
		Me.p03m0231.Size = New System.Drawing.Size(130, 22)
		Me.p03m0231.Text = "表示設定"
		'
		'p03m0232
		'
		Me.p03m0232.Name = "p03m0232"
		Me.p03m0232.Size = New System.Drawing.Size(130, 22)
		Me.p03m0232.Text = "表示出力"
		'
		'p03m0233
		'
		Me.p03m0233.Name = "p03m0233"
		Me.p03m0233.Size = New System.Drawing.Size(130, 22)
		Me.p03m0233.Text = "表ﾌﾟﾚﾋﾞｭｰ"
		'
		'p10
		'
		Me.p10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p10m0140, Me.p10m0141, Me.p10m0142, Me.p10m0109})
		Me.p10.Name = "p10"
		Me.p10.Size = New System.Drawing.Size(161, 92)
		'
		'p10m0140
		'
		Me.p10m0140.Name = "p10m0140"
		Me.p10m0140.Size = New System.Drawing.Size(160, 22)
		Me.p10m0140.Text = "名称変更"
		'
		'p10m0141
		'
		Me.p10m0141.Name = "p10m0141"
		Me.p10m0141.Size = New System.Drawing.Size(160, 22)
		Me.p10m0141.Text = "下位に新規追加"
		'
		'p10m0142
		'
		Me.p10m0142.Name = "p10m0142"
		Me.p10m0142.Size = New System.Drawing.Size(160, 22)
		Me.p10m0142.Text = "前行に新規追加"
		'
		'p10m0109
		'
		Me.p10m0109.Name = "p10m0109"
		Me.p10m0109.Size = New System.Drawing.Size(160, 22)
		Me.p10m0109.Text = "削除"
		'
		'SSListBar
		'
		Me.SSListBar.BackColor = System.Drawing.SystemColors.AppWorkspace
		Me.SSListBar.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.SSListBar.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SSListBar.Location = New System.Drawing.Point(0, 20)
		Me.SSListBar.Name = "SSListBar"
		Me.SSListBar.Size = New System.Drawing.Size(91, 637)
		Me.SSListBar.TabIndex = 12
		Me.SSListBar.UseCompatibleStateImageBehavior = False
		'
		'p04
		'
		Me.p04.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p04m0107, Me.p04Separator01, Me.p04m0140, Me.p04Separator02, Me.p04m0203, Me.p04m0240, Me.p04Separator03, Me.p04m0210, Me.p04Separator04, Me.p04m0231})
		Me.p04.Name = "p04"
		Me.p04.Size = New System.Drawing.Size(167, 160)
		'
		'p04m0107
		'
		Me.p04m0107.Name = "p04m0107"
		Me.p04m0107.Size = New System.Drawing.Size(166, 22)
		Me.p04m0107.Text = "すべて選択"
		'
		'p04Separator01
		'
		Me.p04Separator01.Name = "p04Separator01"
		Me.p04Separator01.Size = New System.Drawing.Size(163, 6)
		'
		'p04m0140
		'
		Me.p04m0140.Name = "p04m0140"
		Me.p04m0140.Size = New System.Drawing.Size(166, 22)
		Me.p04m0140.Text = "名称変更"
		'
		'p04Separator02
		'
		Me.p04Separator02.Name = "p04Separator02"
		Me.p04Separator02.Size = New System.Drawing.Size(163, 6)
		'
		'p04m0203
		'
		Me.p04m0203.Name = "p04m0203"
		Me.p04m0203.Size = New System.Drawing.Size(166, 22)
		Me.p04m0203.Text = "ﾌﾟﾛﾊﾟﾃｨ"
		'
		'p04m0240
		'
		Me.p04m0240.Name = "p04m0240"
		Me.p04m0240.Size = New System.Drawing.Size(166, 22)
		Me.p04m0240.Text = "ﾌﾟﾛﾊﾟﾃｨ一括設定"
		'
		'p04Separator03
		'
		Me.p04Separator03.Name = "p04Separator03"
		Me.p04Separator03.Size = New System.Drawing.Size(163, 6)
		'
		'p04Separator04
		'
		Me.p04Separator04.Name = "p04Separator04"
		Me.p04Separator04.Size = New System.Drawing.Size(163, 6)
		'
		'p04m0231
		'
		Me.p04m0231.Name = "p04m0231"
		Me.p04m0231.Size = New System.Drawing.Size(166, 22)
		Me.p04m0231.Text = "表示設定"
		'
		'P08
		'
		Me.P08.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p08m0203, Me.ToolStripSeparator25, Me.p08m0111, Me.ToolStripSeparator26, Me.p08m0160, Me.p08m0161})
		Me.P08.Name = "P08"
		Me.P08.Size = New System.Drawing.Size(221, 104)
		'
		'p08m0203
		'
		Me.p08m0203.Name = "p08m0203"
		Me.p08m0203.Size = New System.Drawing.Size(220, 22)
		Me.p08m0203.Text = "ﾌﾟﾛﾊﾟﾃｨ"
		'
		'ToolStripSeparator25
		'
		Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
		Me.ToolStripSeparator25.Size = New System.Drawing.Size(217, 6)
		'
		'p08m0111
		'
		Me.p08m0111.Name = "p08m0111"
		Me.p08m0111.Size = New System.Drawing.Size(220, 22)
		Me.p08m0111.Text = "ﾃﾝﾌﾟﾚｰﾄの編集"
		'
		'ToolStripSeparator26
		'
		Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
		Me.ToolStripSeparator26.Size = New System.Drawing.Size(217, 6)
		'
		'p08m0160
		'
		Me.p08m0160.Name = "p08m0160"
		Me.p08m0160.Size = New System.Drawing.Size(220, 22)
		Me.p08m0160.Text = "ｸﾞﾘｯﾄﾞに合わせる_左/上"
		'
		'p08m0161
		'
		Me.p08m0161.Name = "p08m0161"
		Me.p08m0161.Size = New System.Drawing.Size(220, 22)
		Me.p08m0161.Text = "ｸﾞﾘｯﾄﾞに合わせる_幅/高さ"
		'
		'p05
		'
		Me.p05.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripSeparator28, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripSeparator29, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8})
		Me.p05.Name = "p01"
		Me.p05.Size = New System.Drawing.Size(131, 192)
		'
		'ToolStripMenuItem1
		'
		Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
		Me.ToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
		Me.ToolStripMenuItem1.Text = "切り取り"
		'
		'ToolStripMenuItem2
		'
		Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
		Me.ToolStripMenuItem2.Size = New System.Drawing.Size(130, 22)
		Me.ToolStripMenuItem2.Text = "ｺﾋﾟｰ"
		'
		'ToolStripMenuItem3
		'
		Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
		Me.ToolStripMenuItem3.Size = New System.Drawing.Size(130, 22)
		Me.ToolStripMenuItem3.Text = "貼り付け"
		'
		'ToolStripSeparator28
		'
		Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
		Me.ToolStripSeparator28.Size = New System.Drawing.Size(127, 6)
		'
		'ToolStripMenuItem4
		'
		Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
		Me.ToolStripMenuItem4.Size = New System.Drawing.Size(130, 22)
		Me.ToolStripMenuItem4.Text = "行挿入"
		'
		'ToolStripMenuItem5
		'
		Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
		Me.ToolStripMenuItem5.Size = New System.Drawing.Size(130, 22)
		Me.ToolStripMenuItem5.Text = "行削除"
		'
		'ToolStripSeparator29
		'
		Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
		Me.ToolStripSeparator29.Size = New System.Drawing.Size(127, 6)
		'
		'ToolStripMenuItem6
		'
		Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
		Me.ToolStripMenuItem6.Size = New System.Drawing.Size(130, 22)
		Me.ToolStripMenuItem6.Text = "表示設定"
		'
		'ToolStripMenuItem7
		'
		Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
		Me.ToolStripMenuItem7.Size = New System.Drawing.Size(130, 22)
		Me.ToolStripMenuItem7.Text = "表示出力"
		'
		'ToolStripMenuItem8
		'
		Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
		Me.ToolStripMenuItem8.Size = New System.Drawing.Size(130, 22)
		Me.ToolStripMenuItem8.Text = "表ﾌﾟﾚﾋﾞｭｰ"
		'
		'p06
		'
		Me.p06.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.p06m0203, Me.ToolStripSeparator30, Me.p06m0150, Me.p06m0151, Me.ToolStripSeparator32, Me.p06m0109})
		Me.p06.Name = "p06"
		Me.p06.Size = New System.Drawing.Size(143, 104)
		'
		'p06m0203
		'
		Me.p06m0203.Name = "p06m0203"
		Me.p06m0203.Size = New System.Drawing.Size(142, 22)
		Me.p06m0203.Text = "ﾌﾟﾛﾊﾟﾃｨ"
		'
		'ToolStripSeparator30
		'
		Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
		Me.ToolStripSeparator30.Size = New System.Drawing.Size(139, 6)
		'
		'p06m0150
		'
		Me.p06m0150.Name = "p06m0150"
		Me.p06m0150.Size = New System.Drawing.Size(142, 22)
		Me.p06m0150.Text = "先行ﾀｽｸ指定"
		'
		'p06m0151
		'
		Me.p06m0151.Name = "p06m0151"
		Me.p06m0151.Size = New System.Drawing.Size(142, 22)
		Me.p06m0151.Text = "先行ﾀｽｸ解除"
		'
		'ToolStripSeparator32
		'
		Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
		Me.ToolStripSeparator32.Size = New System.Drawing.Size(139, 6)
		'
		'p06m0109
		'
		Me.p06m0109.Name = "p06m0109"
		Me.p06m0109.Size = New System.Drawing.Size(142, 22)
		Me.p06m0109.Text = "削除"
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.SSListBar)
		Me.Panel1.Controls.Add(Me.Button1)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
		Me.Panel1.Location = New System.Drawing.Point(0, 51)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(91, 657)
		Me.Panel1.TabIndex = 20
		'
		'Button1
		'
		Me.Button1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Button1.Location = New System.Drawing.Point(0, 0)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(91, 20)
		Me.Button1.TabIndex = 0
		Me.Button1.Text = "作業"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'p09m0173
		'
		Me.p09m0173.Name = "p09m0173"
		Me.p09m0173.Size = New System.Drawing.Size(184, 22)
		Me.p09m0173.Text = "写真一覧選択"
		'
		'N100F
		'
		Me.BackColor = System.Drawing.SystemColors.AppWorkspace
		Me.ClientSize = New System.Drawing.Size(1008, 731)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.RightToolStripPanel)
		Me.Controls.Add(Me.LeftToolStripPanel)
		Me.Controls.Add(Me.BottomToolStripPanel)
		Me.Controls.Add(Me.TopToolStripPanel)
		Me.Controls.Add(Me.PictureBox)
		Me.Controls.Add(Me.menuStrip)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.IsMdiContainer = True
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MainMenuStrip = Me.menuStrip
		Me.Name = "N100F"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
		Me.PictureBox.ResumeLayout(False)
		Me.PictureBox.PerformLayout()
		CType(Me.Large, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Small, System.ComponentModel.ISupportInitialize).EndInit()
		Me.StatusBar.ResumeLayout(False)
		Me.StatusBar.PerformLayout()
		CType(Me.ImageList, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Timer_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		Me.menuStrip.ResumeLayout(False)
		Me.menuStrip.PerformLayout()
		Me.m0006.ResumeLayout(False)
		Me.m0007.ResumeLayout(False)
		Me.m0210.ResumeLayout(False)
		Me.m0250.ResumeLayout(False)
		Me.m0309.ResumeLayout(False)
		Me.t00.ResumeLayout(False)
		Me.t00.PerformLayout()
		Me.t01.ResumeLayout(False)
		Me.t01.PerformLayout()
		Me.t02.ResumeLayout(False)
		Me.t02.PerformLayout()
		Me.t07.ResumeLayout(False)
		Me.t07.PerformLayout()
		Me.t05.ResumeLayout(False)
		Me.t05.PerformLayout()
		Me.p01.ResumeLayout(False)
		Me.p02.ResumeLayout(False)
		Me.TopToolStripPanel.ResumeLayout(False)
		Me.TopToolStripPanel.PerformLayout()
		Me.p11.ResumeLayout(False)
		Me.p09.ResumeLayout(False)
		Me.p12.ResumeLayout(False)
		Me.p03.ResumeLayout(False)
		Me.p10.ResumeLayout(False)
		Me.p04.ResumeLayout(False)
		Me.P08.ResumeLayout(False)
		Me.p05.ResumeLayout(False)
		Me.p06.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
