<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class R107F
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Public WithEvents _Command_0 As System.Windows.Forms.Button
	Public WithEvents _VSE_0 As System.Windows.Forms.Panel
	Public WithEvents _CommandBtn_20 As System.Windows.Forms.Button
	Public WithEvents _Combo_19 As System.Windows.Forms.ComboBox
	Public WithEvents _Check_18 As System.Windows.Forms.CheckBox
	Public WithEvents _CommandBtn_14 As System.Windows.Forms.Button
	Public WithEvents _Combo_15 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_16 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_10 As System.Windows.Forms.ComboBox
	Public WithEvents _Label_20 As System.Windows.Forms.Label
	Public WithEvents _Label_14 As System.Windows.Forms.Label
	Public WithEvents _VSE_1 As System.Windows.Forms.Panel
	Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents CommandBtn As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._VSE_0 = New System.Windows.Forms.Panel
		Me._Command_1 = New System.Windows.Forms.Button
		Me._Command_0 = New System.Windows.Forms.Button
		Me._VSE_1 = New System.Windows.Forms.Panel
		Me._ImNumber_21 = New System.Windows.Forms.NumericUpDown
		Me._ImNumber_17 = New System.Windows.Forms.NumericUpDown
		Me._ImNumber_13 = New System.Windows.Forms.NumericUpDown
		Me._ImNumber_12 = New System.Windows.Forms.NumericUpDown
		Me._ImNumber_11 = New System.Windows.Forms.NumericUpDown
		Me._Label_17 = New System.Windows.Forms.Label
		Me._Label_21 = New System.Windows.Forms.Label
		Me._Label_200 = New System.Windows.Forms.Label
		Me._Label_19 = New System.Windows.Forms.Label
		Me._Label_16 = New System.Windows.Forms.Label
		Me._Label_15 = New System.Windows.Forms.Label
		Me._Label_140 = New System.Windows.Forms.Label
		Me._Label_13 = New System.Windows.Forms.Label
		Me._Label_12 = New System.Windows.Forms.Label
		Me._Label_11 = New System.Windows.Forms.Label
		Me._Label_10 = New System.Windows.Forms.Label
		Me._CommandBtn_20 = New System.Windows.Forms.Button
		Me._Combo_19 = New System.Windows.Forms.ComboBox
		Me._Check_18 = New System.Windows.Forms.CheckBox
		Me._CommandBtn_14 = New System.Windows.Forms.Button
		Me._Combo_15 = New System.Windows.Forms.ComboBox
		Me._Combo_16 = New System.Windows.Forms.ComboBox
		Me._Combo_10 = New System.Windows.Forms.ComboBox
		Me._Label_20 = New System.Windows.Forms.Label
		Me._Label_14 = New System.Windows.Forms.Label
		Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
		Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.CommandBtn = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.CheckBox21 = New System.Windows.Forms.CheckBox
		Me.CheckBox11 = New System.Windows.Forms.CheckBox
		Me.CheckBox12 = New System.Windows.Forms.CheckBox
		Me.CheckBox13 = New System.Windows.Forms.CheckBox
		Me.CheckBox17 = New System.Windows.Forms.CheckBox
		Me._VSE_0.SuspendLayout()
		Me._VSE_1.SuspendLayout()
		CType(Me._ImNumber_21, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._ImNumber_17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._ImNumber_13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._ImNumber_12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._ImNumber_11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CommandBtn, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ToolTip1
		'
		Me.ToolTip1.IsBalloon = True
		'
		'_VSE_0
		'
		Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
		Me._VSE_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._VSE_0.Controls.Add(Me._Command_1)
		Me._VSE_0.Controls.Add(Me._Command_0)
		Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
		Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
		Me._VSE_0.Location = New System.Drawing.Point(416, 0)
		Me._VSE_0.Name = "_VSE_0"
		Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._VSE_0.Size = New System.Drawing.Size(109, 394)
		Me._VSE_0.TabIndex = 14
		'
		'_Command_1
		'
		Me._Command_1.BackColor = System.Drawing.SystemColors.Control
		Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
		Me._Command_1.Location = New System.Drawing.Point(8, 48)
		Me._Command_1.Name = "_Command_1"
		Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_1.Size = New System.Drawing.Size(90, 25)
		Me._Command_1.TabIndex = 13
		Me._Command_1.Text = "ｷｬﾝｾﾙ"
		Me._Command_1.UseVisualStyleBackColor = False
		'
		'_Command_0
		'
		Me._Command_0.BackColor = System.Drawing.SystemColors.Control
		Me._Command_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_0, CType(0, Short))
		Me._Command_0.Location = New System.Drawing.Point(8, 16)
		Me._Command_0.Name = "_Command_0"
		Me._Command_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_0.Size = New System.Drawing.Size(90, 25)
		Me._Command_0.TabIndex = 12
		Me._Command_0.Text = "OK"
		Me._Command_0.UseVisualStyleBackColor = False
		'
		'_VSE_1
		'
		Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
		Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._VSE_1.Controls.Add(Me.CheckBox17)
		Me._VSE_1.Controls.Add(Me.CheckBox13)
		Me._VSE_1.Controls.Add(Me.CheckBox12)
		Me._VSE_1.Controls.Add(Me.CheckBox11)
		Me._VSE_1.Controls.Add(Me.CheckBox21)
		Me._VSE_1.Controls.Add(Me._ImNumber_21)
		Me._VSE_1.Controls.Add(Me._ImNumber_17)
		Me._VSE_1.Controls.Add(Me._ImNumber_13)
		Me._VSE_1.Controls.Add(Me._ImNumber_12)
		Me._VSE_1.Controls.Add(Me._ImNumber_11)
		Me._VSE_1.Controls.Add(Me._Label_17)
		Me._VSE_1.Controls.Add(Me._Label_21)
		Me._VSE_1.Controls.Add(Me._Label_200)
		Me._VSE_1.Controls.Add(Me._Label_19)
		Me._VSE_1.Controls.Add(Me._Label_16)
		Me._VSE_1.Controls.Add(Me._Label_15)
		Me._VSE_1.Controls.Add(Me._Label_140)
		Me._VSE_1.Controls.Add(Me._Label_13)
		Me._VSE_1.Controls.Add(Me._Label_12)
		Me._VSE_1.Controls.Add(Me._Label_11)
		Me._VSE_1.Controls.Add(Me._Label_10)
		Me._VSE_1.Controls.Add(Me._CommandBtn_20)
		Me._VSE_1.Controls.Add(Me._Combo_19)
		Me._VSE_1.Controls.Add(Me._Check_18)
		Me._VSE_1.Controls.Add(Me._CommandBtn_14)
		Me._VSE_1.Controls.Add(Me._Combo_15)
		Me._VSE_1.Controls.Add(Me._Combo_16)
		Me._VSE_1.Controls.Add(Me._Combo_10)
		Me._VSE_1.Controls.Add(Me._Label_20)
		Me._VSE_1.Controls.Add(Me._Label_14)
		Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
		Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
		Me._VSE_1.Location = New System.Drawing.Point(0, 0)
		Me._VSE_1.Name = "_VSE_1"
		Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._VSE_1.Size = New System.Drawing.Size(416, 394)
		Me._VSE_1.TabIndex = 15
		'
		'_ImNumber_21
		'
		Me._ImNumber_21.Location = New System.Drawing.Point(112, 361)
		Me._ImNumber_21.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
		Me._ImNumber_21.Name = "_ImNumber_21"
		Me._ImNumber_21.Size = New System.Drawing.Size(297, 19)
		Me._ImNumber_21.TabIndex = 67
		Me._ImNumber_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_ImNumber_17
		'
		Me._ImNumber_17.Location = New System.Drawing.Point(112, 230)
		Me._ImNumber_17.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
		Me._ImNumber_17.Name = "_ImNumber_17"
		Me._ImNumber_17.Size = New System.Drawing.Size(297, 19)
		Me._ImNumber_17.TabIndex = 66
		Me._ImNumber_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_ImNumber_13
		'
		Me._ImNumber_13.Location = New System.Drawing.Point(112, 104)
		Me._ImNumber_13.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
		Me._ImNumber_13.Name = "_ImNumber_13"
		Me._ImNumber_13.Size = New System.Drawing.Size(297, 19)
		Me._ImNumber_13.TabIndex = 65
		Me._ImNumber_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_ImNumber_12
		'
		Me._ImNumber_12.Location = New System.Drawing.Point(112, 72)
		Me._ImNumber_12.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
		Me._ImNumber_12.Name = "_ImNumber_12"
		Me._ImNumber_12.Size = New System.Drawing.Size(297, 19)
		Me._ImNumber_12.TabIndex = 64
		Me._ImNumber_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_ImNumber_11
		'
		Me._ImNumber_11.Location = New System.Drawing.Point(112, 40)
		Me._ImNumber_11.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
		Me._ImNumber_11.Name = "_ImNumber_11"
		Me._ImNumber_11.Size = New System.Drawing.Size(297, 19)
		Me._ImNumber_11.TabIndex = 63
		Me._ImNumber_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Label_17
		'
		Me.Label.SetIndex(Me._Label_17, CType(17, Short))
		Me._Label_17.Location = New System.Drawing.Point(10, 232)
		Me._Label_17.Name = "_Label_17"
		Me._Label_17.Size = New System.Drawing.Size(92, 19)
		Me._Label_17.TabIndex = 62
		Me._Label_17.Text = "線太さ："
		'
		'_Label_21
		'
		Me.Label.SetIndex(Me._Label_21, CType(21, Short))
		Me._Label_21.Location = New System.Drawing.Point(10, 360)
		Me._Label_21.Name = "_Label_21"
		Me._Label_21.Size = New System.Drawing.Size(92, 19)
		Me._Label_21.TabIndex = 61
		Me._Label_21.Text = "ｻｲｽﾞ："
		'
		'_Label_200
		'
		Me.Label.SetIndex(Me._Label_200, CType(200, Short))
		Me._Label_200.Location = New System.Drawing.Point(10, 328)
		Me._Label_200.Name = "_Label_200"
		Me._Label_200.Size = New System.Drawing.Size(92, 19)
		Me._Label_200.TabIndex = 60
		Me._Label_200.Text = "文字色："
		'
		'_Label_19
		'
		Me.Label.SetIndex(Me._Label_19, CType(19, Short))
		Me._Label_19.Location = New System.Drawing.Point(10, 296)
		Me._Label_19.Name = "_Label_19"
		Me._Label_19.Size = New System.Drawing.Size(92, 19)
		Me._Label_19.TabIndex = 59
		Me._Label_19.Text = "種類："
		'
		'_Label_16
		'
		Me.Label.SetIndex(Me._Label_16, CType(16, Short))
		Me._Label_16.Location = New System.Drawing.Point(10, 199)
		Me._Label_16.Name = "_Label_16"
		Me._Label_16.Size = New System.Drawing.Size(92, 19)
		Me._Label_16.TabIndex = 58
		Me._Label_16.Text = "線の種類："
		'
		'_Label_15
		'
		Me.Label.SetIndex(Me._Label_15, CType(15, Short))
		Me._Label_15.Location = New System.Drawing.Point(10, 168)
		Me._Label_15.Name = "_Label_15"
		Me._Label_15.Size = New System.Drawing.Size(92, 19)
		Me._Label_15.TabIndex = 57
		Me._Label_15.Text = "ｽﾀｲﾙ："
		'
		'_Label_140
		'
		Me.Label.SetIndex(Me._Label_140, CType(140, Short))
		Me._Label_140.Location = New System.Drawing.Point(10, 136)
		Me._Label_140.Name = "_Label_140"
		Me._Label_140.Size = New System.Drawing.Size(92, 19)
		Me._Label_140.TabIndex = 56
		Me._Label_140.Text = "線色："
		'
		'_Label_13
		'
		Me.Label.SetIndex(Me._Label_13, CType(13, Short))
		Me._Label_13.Location = New System.Drawing.Point(10, 104)
		Me._Label_13.Name = "_Label_13"
		Me._Label_13.Size = New System.Drawing.Size(92, 19)
		Me._Label_13.TabIndex = 55
		Me._Label_13.Text = "ｽﾃｯﾌﾟ："
		'
		'_Label_12
		'
		Me.Label.SetIndex(Me._Label_12, CType(12, Short))
		Me._Label_12.Location = New System.Drawing.Point(10, 72)
		Me._Label_12.Name = "_Label_12"
		Me._Label_12.Size = New System.Drawing.Size(92, 19)
		Me._Label_12.TabIndex = 54
		Me._Label_12.Text = "終了："
		'
		'_Label_11
		'
		Me.Label.SetIndex(Me._Label_11, CType(11, Short))
		Me._Label_11.Location = New System.Drawing.Point(10, 40)
		Me._Label_11.Name = "_Label_11"
		Me._Label_11.Size = New System.Drawing.Size(92, 19)
		Me._Label_11.TabIndex = 53
		Me._Label_11.Text = "開始："
		'
		'_Label_10
		'
		Me.Label.SetIndex(Me._Label_10, CType(10, Short))
		Me._Label_10.Location = New System.Drawing.Point(10, 8)
		Me._Label_10.Name = "_Label_10"
		Me._Label_10.Size = New System.Drawing.Size(92, 19)
		Me._Label_10.TabIndex = 46
		Me._Label_10.Text = "出力："
		'
		'_CommandBtn_20
		'
		Me._CommandBtn_20.BackColor = System.Drawing.SystemColors.Control
		Me._CommandBtn_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._CommandBtn_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CommandBtn.SetIndex(Me._CommandBtn_20, CType(20, Short))
		Me._CommandBtn_20.Location = New System.Drawing.Point(392, 328)
		Me._CommandBtn_20.Name = "_CommandBtn_20"
		Me._CommandBtn_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CommandBtn_20.Size = New System.Drawing.Size(18, 27)
		Me._CommandBtn_20.TabIndex = 10
		Me._CommandBtn_20.Text = "_"
		Me._CommandBtn_20.UseVisualStyleBackColor = False
		'
		'_Combo_19
		'
		Me._Combo_19.BackColor = System.Drawing.SystemColors.Window
		Me._Combo_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Combo_19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._Combo_19.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Combo_19.Items.AddRange(New Object() {"▽"})
		Me.Combo.SetIndex(Me._Combo_19, CType(19, Short))
		Me._Combo_19.Location = New System.Drawing.Point(112, 296)
		Me._Combo_19.Name = "_Combo_19"
		Me._Combo_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Combo_19.Size = New System.Drawing.Size(297, 20)
		Me._Combo_19.TabIndex = 9
		Me._Combo_19.Tag = ""
		'
		'_Check_18
		'
		Me._Check_18.BackColor = System.Drawing.SystemColors.Control
		Me._Check_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check.SetIndex(Me._Check_18, CType(18, Short))
		Me._Check_18.Location = New System.Drawing.Point(112, 264)
		Me._Check_18.Name = "_Check_18"
		Me._Check_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check_18.Size = New System.Drawing.Size(297, 25)
		Me._Check_18.TabIndex = 8
		Me._Check_18.Text = "線以外を出力する"
		Me._Check_18.ThreeState = True
		Me._Check_18.UseVisualStyleBackColor = False
		'
		'_CommandBtn_14
		'
		Me._CommandBtn_14.BackColor = System.Drawing.SystemColors.Control
		Me._CommandBtn_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._CommandBtn_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CommandBtn.SetIndex(Me._CommandBtn_14, CType(14, Short))
		Me._CommandBtn_14.Location = New System.Drawing.Point(392, 136)
		Me._CommandBtn_14.Name = "_CommandBtn_14"
		Me._CommandBtn_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CommandBtn_14.Size = New System.Drawing.Size(18, 27)
		Me._CommandBtn_14.TabIndex = 4
		Me._CommandBtn_14.Text = "_"
		Me._CommandBtn_14.UseVisualStyleBackColor = False
		'
		'_Combo_15
		'
		Me._Combo_15.BackColor = System.Drawing.SystemColors.Window
		Me._Combo_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Combo_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._Combo_15.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Combo_15.Items.AddRange(New Object() {"設定なし", "二重線", "二重線（下線太）", "二重線（上線太）", "三重線（中線太）"})
		Me.Combo.SetIndex(Me._Combo_15, CType(15, Short))
		Me._Combo_15.Location = New System.Drawing.Point(112, 168)
		Me._Combo_15.Name = "_Combo_15"
		Me._Combo_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Combo_15.Size = New System.Drawing.Size(297, 20)
		Me._Combo_15.TabIndex = 5
		Me._Combo_15.Tag = ""
		'
		'_Combo_16
		'
		Me._Combo_16.BackColor = System.Drawing.SystemColors.Window
		Me._Combo_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Combo_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._Combo_16.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Combo_16.Items.AddRange(New Object() {"実線", "点線（丸）", "点線（角）", "破線", "一点鎖線", "長破線", "長鎖線", "長二点鎖線"})
		Me.Combo.SetIndex(Me._Combo_16, CType(16, Short))
		Me._Combo_16.Location = New System.Drawing.Point(112, 200)
		Me._Combo_16.Name = "_Combo_16"
		Me._Combo_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Combo_16.Size = New System.Drawing.Size(297, 20)
		Me._Combo_16.TabIndex = 6
		Me._Combo_16.Tag = ""
		'
		'_Combo_10
		'
		Me._Combo_10.BackColor = System.Drawing.SystemColors.Window
		Me._Combo_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Combo_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._Combo_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo.SetIndex(Me._Combo_10, CType(10, Short))
		Me._Combo_10.Location = New System.Drawing.Point(112, 8)
		Me._Combo_10.Name = "_Combo_10"
		Me._Combo_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Combo_10.Size = New System.Drawing.Size(297, 20)
		Me._Combo_10.TabIndex = 0
		Me._Combo_10.Tag = ""
		'
		'_Label_20
		'
		Me._Label_20.BackColor = System.Drawing.SystemColors.Control
		Me._Label_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label.SetIndex(Me._Label_20, CType(20, Short))
		Me._Label_20.Location = New System.Drawing.Point(112, 328)
		Me._Label_20.Name = "_Label_20"
		Me._Label_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_20.Size = New System.Drawing.Size(281, 25)
		Me._Label_20.TabIndex = 17
		Me._Label_20.Tag = ""
		Me._Label_20.Text = "色"
		Me._Label_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label_14
		'
		Me._Label_14.BackColor = System.Drawing.SystemColors.Control
		Me._Label_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label.SetIndex(Me._Label_14, CType(14, Short))
		Me._Label_14.Location = New System.Drawing.Point(112, 136)
		Me._Label_14.Name = "_Label_14"
		Me._Label_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label_14.Size = New System.Drawing.Size(281, 25)
		Me._Label_14.TabIndex = 16
		Me._Label_14.Tag = ""
		Me._Label_14.Text = "色"
		Me._Label_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CheckBox21
		'
		Me.CheckBox21.AutoSize = True
		Me.CheckBox21.Checked = True
		Me.CheckBox21.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox21.Location = New System.Drawing.Point(117, 364)
		Me.CheckBox21.Name = "CheckBox21"
		Me.CheckBox21.Size = New System.Drawing.Size(15, 14)
		Me.CheckBox21.TabIndex = 68
		Me.CheckBox21.Tag = "21"
		Me.CheckBox21.UseVisualStyleBackColor = True
		'
		'CheckBox11
		'
		Me.CheckBox11.AutoSize = True
		Me.CheckBox11.Checked = True
		Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox11.Location = New System.Drawing.Point(117, 43)
		Me.CheckBox11.Name = "CheckBox11"
		Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
		Me.CheckBox11.TabIndex = 69
		Me.CheckBox11.Tag = "11"
		Me.CheckBox11.UseVisualStyleBackColor = True
		'
		'CheckBox12
		'
		Me.CheckBox12.AutoSize = True
		Me.CheckBox12.Checked = True
		Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox12.Location = New System.Drawing.Point(117, 74)
		Me.CheckBox12.Name = "CheckBox12"
		Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
		Me.CheckBox12.TabIndex = 70
		Me.CheckBox12.Tag = "12"
		Me.CheckBox12.UseVisualStyleBackColor = True
		'
		'CheckBox13
		'
		Me.CheckBox13.AutoSize = True
		Me.CheckBox13.Checked = True
		Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox13.Location = New System.Drawing.Point(117, 107)
		Me.CheckBox13.Name = "CheckBox13"
		Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
		Me.CheckBox13.TabIndex = 71
		Me.CheckBox13.Tag = "13"
		Me.CheckBox13.UseVisualStyleBackColor = True
		'
		'CheckBox17
		'
		Me.CheckBox17.AutoSize = True
		Me.CheckBox17.Checked = True
		Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox17.Location = New System.Drawing.Point(118, 234)
		Me.CheckBox17.Name = "CheckBox17"
		Me.CheckBox17.Size = New System.Drawing.Size(15, 14)
		Me.CheckBox17.TabIndex = 72
		Me.CheckBox17.Tag = "17"
		Me.CheckBox17.UseVisualStyleBackColor = True
		'
		'R107F
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(525, 394)
		Me.Controls.Add(Me._VSE_1)
		Me.Controls.Add(Me._VSE_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.HelpButton = True
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(541, 431)
		Me.Name = "R107F"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "ﾌﾟﾛﾊﾟﾃｨ　（工程表　日付線）"
		Me._VSE_0.ResumeLayout(False)
		Me._VSE_1.ResumeLayout(False)
		Me._VSE_1.PerformLayout()
		CType(Me._ImNumber_21, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._ImNumber_17, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._ImNumber_13, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._ImNumber_12, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._ImNumber_11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CommandBtn, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents _Label_10 As System.Windows.Forms.Label
	Friend WithEvents _Label_17 As System.Windows.Forms.Label
	Friend WithEvents _Label_21 As System.Windows.Forms.Label
	Friend WithEvents _Label_200 As System.Windows.Forms.Label
	Friend WithEvents _Label_19 As System.Windows.Forms.Label
	Friend WithEvents _Label_16 As System.Windows.Forms.Label
	Friend WithEvents _Label_15 As System.Windows.Forms.Label
	Friend WithEvents _Label_140 As System.Windows.Forms.Label
	Friend WithEvents _Label_13 As System.Windows.Forms.Label
	Friend WithEvents _Label_12 As System.Windows.Forms.Label
	Friend WithEvents _Label_11 As System.Windows.Forms.Label
	Friend WithEvents _ImNumber_21 As System.Windows.Forms.NumericUpDown
	Friend WithEvents _ImNumber_17 As System.Windows.Forms.NumericUpDown
	Friend WithEvents _ImNumber_13 As System.Windows.Forms.NumericUpDown
	Friend WithEvents _ImNumber_12 As System.Windows.Forms.NumericUpDown
	Friend WithEvents _ImNumber_11 As System.Windows.Forms.NumericUpDown
	Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
	Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
	Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
	Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
	Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
#End Region
End Class
