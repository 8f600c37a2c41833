Partial Class F100F
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F100F))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me._Timer_0 = New System.Windows.Forms.Timer(Me.components)
        Me._Timer_1 = New System.Windows.Forms.Timer(Me.components)
        Me.Activity = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.HScroll_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.HScrollBarArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Option_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Summary = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Timer_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.TimerArray(Me.components)
        Me.TreeView = New Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray(Me.components)
        Me._TreeView_0 = New System.Windows.Forms.TreeView
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSViewPort = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VScroll_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.VScrollBarArray(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.Sheet0 = New System.Windows.Forms.TabPage
        Me.AxFramer0 = New AxDSOFramer.AxFramerControl
        Me.Panel0 = New System.Windows.Forms.Panel
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.FpSpread1 = New FarPoint.Win.Spread.FpSpread
        Me.FpSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.FpSpread4 = New FarPoint.Win.Spread.FpSpread
        Me.FpSpread4_SheetView1 = New FarPoint.Win.Spread.SheetView
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.FpSpread2 = New FarPoint.Win.Spread.FpSpread
        Me.FpSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.Label2 = New System.Windows.Forms.Label
        Me.FpSpread3 = New FarPoint.Win.Spread.FpSpread
        Me.FpSpread3_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.Label3 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.FpSpread5 = New FarPoint.Win.Spread.FpSpread
        Me.FpSpread5_Sheet1 = New FarPoint.Win.Spread.SheetView
        CType(Me.Activity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HScroll_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Summary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSViewPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VScroll_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.Sheet0.SuspendLayout()
        CType(Me.AxFramer0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.FpSpread4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread4_SheetView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.FpSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread3_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.FpSpread5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread5_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ReshowDelay = 100
        '
        '_Timer_0
        '
        Me.Timer_Renamed.SetIndex(Me._Timer_0, CType(0, Short))
        Me._Timer_0.Interval = 1
        '
        '_Timer_1
        '
        Me.Timer_Renamed.SetIndex(Me._Timer_1, CType(1, Short))
        Me._Timer_1.Interval = 1
        '
        '_TreeView_0
        '
        Me._TreeView_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView.SetIndex(Me._TreeView_0, CType(0, Short))
        Me._TreeView_0.Location = New System.Drawing.Point(0, 0)
        Me._TreeView_0.Name = "_TreeView_0"
        Me._TreeView_0.Size = New System.Drawing.Size(172, 468)
        Me._TreeView_0.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(980, 561)
        Me.TabControl1.TabIndex = 28
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6)
        Me.TabPage1.Size = New System.Drawing.Size(972, 535)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Tag = "このﾃﾝﾌﾟﾚｰﾄには入力項目はありません。　出力ｲﾒｰｼﾞを直接編集してください。"
        Me.TabPage1.Text = "項目入力"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl2.Controls.Add(Me.Sheet0)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(6, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(960, 523)
        Me.TabControl2.TabIndex = 1
        '
        'Sheet0
        '
        Me.Sheet0.BackColor = System.Drawing.Color.Transparent
        Me.Sheet0.Controls.Add(Me.AxFramer0)
        Me.Sheet0.Controls.Add(Me.Panel0)
        Me.Sheet0.Location = New System.Drawing.Point(4, 4)
        Me.Sheet0.Name = "Sheet0"
        Me.Sheet0.Padding = New System.Windows.Forms.Padding(3)
        Me.Sheet0.Size = New System.Drawing.Size(952, 497)
        Me.Sheet0.TabIndex = 0
        Me.Sheet0.Text = "Sheet0"
        Me.Sheet0.UseVisualStyleBackColor = True
        '
        'AxFramer0
        '
        Me.AxFramer0.Enabled = True
        Me.AxFramer0.Location = New System.Drawing.Point(0, 0)
        Me.AxFramer0.Name = "AxFramer0"
        Me.AxFramer0.OcxState = CType(resources.GetObject("AxFramer0.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramer0.Size = New System.Drawing.Size(0, 0)
        Me.AxFramer0.TabIndex = 1
        '
        'Panel0
        '
        Me.Panel0.Location = New System.Drawing.Point(6, 6)
        Me.Panel0.Name = "Panel0"
        Me.Panel0.Size = New System.Drawing.Size(36, 36)
        Me.Panel0.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer1)
        Me.TabPage2.Controls.Add(Me.StatusStrip1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(972, 535)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "工程表"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl3)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(6, 6, 0, 6)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl4)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 6, 6, 6)
        Me.SplitContainer1.Size = New System.Drawing.Size(972, 512)
        Me.SplitContainer1.SplitterDistance = 550
        Me.SplitContainer1.TabIndex = 35
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage4)
        Me.TabControl3.Controls.Add(Me.TabPage5)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(6, 6)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(544, 500)
        Me.TabControl3.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SplitContainer2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(536, 474)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "ﾂﾘｰ形式"
        Me.TabPage4.UseVisualStyleBackColor = True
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.FpSpread1)
        Me.SplitContainer2.Size = New System.Drawing.Size(530, 468)
        Me.SplitContainer2.SplitterDistance = 172
        Me.SplitContainer2.TabIndex = 0
        '
        'FpSpread1
        '
        Me.FpSpread1.AccessibleDescription = ""
        Me.FpSpread1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpSpread1.Location = New System.Drawing.Point(0, 0)
        Me.FpSpread1.Name = "FpSpread1"
        Me.FpSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread1_Sheet1})
        Me.FpSpread1.Size = New System.Drawing.Size(354, 468)
        Me.FpSpread1.TabIndex = 51
        '
        'FpSpread1_Sheet1
        '
        Me.FpSpread1_Sheet1.Reset()
        Me.FpSpread1_Sheet1.SheetName = "Sheet1"
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(536, 474)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "階層形式"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage6)
        Me.TabControl4.Controls.Add(Me.TabPage7)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(0, 6)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(412, 500)
        Me.TabControl4.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.FpSpread4)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(404, 474)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "ﾊﾞｰﾁｬｰﾄ"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'FpSpread4
        '
        Me.FpSpread4.AccessibleDescription = ""
        Me.FpSpread4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpSpread4.Location = New System.Drawing.Point(3, 3)
        Me.FpSpread4.Name = "FpSpread4"
        Me.FpSpread4.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread4_SheetView1})
        Me.FpSpread4.Size = New System.Drawing.Size(398, 468)
        Me.FpSpread4.TabIndex = 0
        '
        'FpSpread4_SheetView1
        '
        Me.FpSpread4_SheetView1.Reset()
        Me.FpSpread4_SheetView1.SheetName = "Sheet1"
        Me.FpSpread4_SheetView1.ColumnHeaderRowCount = 2
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.SplitContainer4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(404, 474)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "月別数量"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.FpSpread2)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label2)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.FpSpread3)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer4.Size = New System.Drawing.Size(398, 468)
        Me.SplitContainer4.SplitterDistance = 132
        Me.SplitContainer4.TabIndex = 1
        '
        'FpSpread2
        '
        Me.FpSpread2.AccessibleDescription = ""
        Me.FpSpread2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpSpread2.Location = New System.Drawing.Point(0, 20)
        Me.FpSpread2.Name = "FpSpread2"
        Me.FpSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread2_Sheet1})
        Me.FpSpread2.Size = New System.Drawing.Size(398, 112)
        Me.FpSpread2.TabIndex = 0
        '
        'FpSpread2_Sheet1
        '
        Me.FpSpread2_Sheet1.Reset()
        Me.FpSpread2_Sheet1.SheetName = "Sheet1"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(398, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "施工期間"
        '
        'FpSpread3
        '
        Me.FpSpread3.AccessibleDescription = ""
        Me.FpSpread3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpSpread3.Location = New System.Drawing.Point(0, 19)
        Me.FpSpread3.Name = "FpSpread3"
        Me.FpSpread3.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread3_Sheet1})
        Me.FpSpread3.Size = New System.Drawing.Size(398, 313)
        Me.FpSpread3.TabIndex = 0
        '
        'FpSpread3_Sheet1
        '
        Me.FpSpread3_Sheet1.Reset()
        Me.FpSpread3_Sheet1.SheetName = "Sheet1"
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(398, 19)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "月別数量"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.ToolStripStatusLabel9, Me.ToolStripStatusLabel10, Me.ToolStripStatusLabel11, Me.ToolStripStatusLabel12, Me.ToolStripStatusLabel13})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 512)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(972, 23)
        Me.StatusStrip1.TabIndex = 36
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 18)
        Me.ToolStripStatusLabel1.Text = "[明細]"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(80, 18)
        Me.ToolStripStatusLabel2.Text = "工種"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(80, 18)
        Me.ToolStripStatusLabel3.Text = "種別"
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.AutoSize = False
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(80, 18)
        Me.ToolStripStatusLabel4.Text = "細別"
        Me.ToolStripStatusLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(42, 18)
        Me.ToolStripStatusLabel5.Text = "[数量]"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.AutoSize = False
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(80, 18)
        Me.ToolStripStatusLabel6.Text = "0.00"
        Me.ToolStripStatusLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.AutoSize = False
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(50, 18)
        Me.ToolStripStatusLabel7.Text = "単位"
        Me.ToolStripStatusLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(42, 18)
        Me.ToolStripStatusLabel8.Text = "[金額]"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.AutoSize = False
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(100, 18)
        Me.ToolStripStatusLabel9.Text = "0"
        Me.ToolStripStatusLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(54, 18)
        Me.ToolStripStatusLabel10.Text = "[換算率]"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.AutoSize = False
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(70, 18)
        Me.ToolStripStatusLabel11.Text = "0.00"
        Me.ToolStripStatusLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(66, 18)
        Me.ToolStripStatusLabel12.Text = "[施工日数]"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.AutoSize = False
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(50, 18)
        Me.ToolStripStatusLabel13.Text = "0.00"
        Me.ToolStripStatusLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.FpSpread5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(6)
        Me.TabPage3.Size = New System.Drawing.Size(972, 535)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ｸﾞﾗﾌ率"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'FpSpread5
        '
        Me.FpSpread5.AccessibleDescription = ""
        Me.FpSpread5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpSpread5.Location = New System.Drawing.Point(6, 6)
        Me.FpSpread5.Name = "FpSpread5"
        Me.FpSpread5.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread5_Sheet1})
        Me.FpSpread5.Size = New System.Drawing.Size(960, 523)
        Me.FpSpread5.TabIndex = 0
        '
        'FpSpread5_Sheet1
        '
        Me.FpSpread5_Sheet1.Reset()
        Me.FpSpread5_Sheet1.SheetName = "Sheet1"
        '
        'F100F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(992, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F100F"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "工程表"
        CType(Me.Activity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HScroll_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Summary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSViewPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VScroll_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.Sheet0.ResumeLayout(False)
        CType(Me.AxFramer0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.FpSpread4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread4_SheetView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.FpSpread2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread3_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.FpSpread5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread5_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
