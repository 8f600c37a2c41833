Partial Class E900F
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip = New System.Windows.Forms.ToolTip(components)
		Me.CheckBox3 = New System.Windows.Forms.CheckBox
		Me.ComboBox0 = New System.Windows.Forms.ComboBox
		Me._VSE_0 = New System.Windows.Forms.Panel
		Me._Command_45 = New System.Windows.Forms.Button
		Me._Command_8 = New System.Windows.Forms.Button
		Me._Command_23 = New System.Windows.Forms.Button
		Me.ComboBox1 = New System.Windows.Forms.ComboBox
		Me._Command_40 = New System.Windows.Forms.Button
		Me._Command_9 = New System.Windows.Forms.Button
		Me._Command_10 = New System.Windows.Forms.Button
		Me._Command_36 = New System.Windows.Forms.Button
		Me._Command_30 = New System.Windows.Forms.Button
		Me._Command_37 = New System.Windows.Forms.Button
		Me._Command_35 = New System.Windows.Forms.Button
		Me.Panel1 = New System.Windows.Forms.Panel
		Me._Radio_1 = New System.Windows.Forms.RadioButton
		Me._Radio_0 = New System.Windows.Forms.RadioButton
		Me._Command_4 = New System.Windows.Forms.Button
		Me._Command_25 = New System.Windows.Forms.Button
		Me._Command_24 = New System.Windows.Forms.Button
		Me._Command_38 = New System.Windows.Forms.Button
		Me._Command_20 = New System.Windows.Forms.Button
		Me._Command_21 = New System.Windows.Forms.Button
		Me._Command_22 = New System.Windows.Forms.Button
		Me._Command_1 = New System.Windows.Forms.Button
		Me._Command_0 = New System.Windows.Forms.Button
		Me._Command_2 = New System.Windows.Forms.Button
		Me._Command_3 = New System.Windows.Forms.Button
		Me._Option_1 = New System.Windows.Forms.RadioButton
		Me._Option_0 = New System.Windows.Forms.RadioButton
		Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Option_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.RadioButtonArray = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.CheckBox1 = New System.Windows.Forms.CheckBox
		Me._VSE_0.SuspendLayout()
		Me.Panel1.SuspendLayout()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RadioButtonArray, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ToolTip
		'
		Me.ToolTip.IsBalloon = True
		'
		'CheckBox3
		'
		Me.CheckBox3.BackColor = System.Drawing.SystemColors.Control
		Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckBox3.Location = New System.Drawing.Point(13, 231)
		Me.CheckBox3.Name = "CheckBox3"
		Me.CheckBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CheckBox3.Size = New System.Drawing.Size(100, 25)
		Me.CheckBox3.TabIndex = 34
		Me.CheckBox3.Text = "複写"
		Me.ToolTip.SetToolTip(Me.CheckBox3, "現在の区分データを複写して対象区分データを作成します。")
		Me.CheckBox3.UseVisualStyleBackColor = False
		Me.CheckBox3.Visible = False
		'
		'ComboBox0
		'
		Me.ComboBox0.BackColor = System.Drawing.SystemColors.Control
		Me.ComboBox0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ComboBox0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox0.Items.AddRange(New Object() {"ﾃﾝﾌﾟﾚｰﾄ", "ｴｸｾﾙ編集"})
		Me.ComboBox0.Location = New System.Drawing.Point(25, 5)
		Me.ComboBox0.Name = "ComboBox0"
		Me.ComboBox0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComboBox0.Size = New System.Drawing.Size(90, 20)
		Me.ComboBox0.TabIndex = 37
		Me.ToolTip.SetToolTip(Me.ComboBox0, "ﾃﾝﾌﾟﾚｰﾄ編集とｴｸｾﾙ編集の切り替え")
		'
		'_VSE_0
		'
		Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
		Me._VSE_0.Controls.Add(Me.CheckBox1)
		Me._VSE_0.Controls.Add(Me._Command_45)
		Me._VSE_0.Controls.Add(Me.CheckBox3)
		Me._VSE_0.Controls.Add(Me._Command_8)
		Me._VSE_0.Controls.Add(Me._Command_23)
		Me._VSE_0.Controls.Add(Me.ComboBox1)
		Me._VSE_0.Controls.Add(Me._Command_40)
		Me._VSE_0.Controls.Add(Me._Command_9)
		Me._VSE_0.Controls.Add(Me._Command_10)
		Me._VSE_0.Controls.Add(Me._Command_36)
		Me._VSE_0.Controls.Add(Me._Command_30)
		Me._VSE_0.Controls.Add(Me._Command_37)
		Me._VSE_0.Controls.Add(Me._Command_35)
		Me._VSE_0.Controls.Add(Me.Panel1)
		Me._VSE_0.Controls.Add(Me._Command_4)
		Me._VSE_0.Controls.Add(Me._Command_25)
		Me._VSE_0.Controls.Add(Me._Command_24)
		Me._VSE_0.Controls.Add(Me._Command_38)
		Me._VSE_0.Controls.Add(Me._Command_20)
		Me._VSE_0.Controls.Add(Me._Command_21)
		Me._VSE_0.Controls.Add(Me._Command_22)
		Me._VSE_0.Controls.Add(Me._Command_1)
		Me._VSE_0.Controls.Add(Me._Command_0)
		Me._VSE_0.Controls.Add(Me._Command_2)
		Me._VSE_0.Controls.Add(Me._Command_3)
		Me._VSE_0.Controls.Add(Me._Option_1)
		Me._VSE_0.Controls.Add(Me._Option_0)
		Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Fill
		Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
		Me._VSE_0.Location = New System.Drawing.Point(0, 0)
		Me._VSE_0.Name = "_VSE_0"
		Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._VSE_0.Size = New System.Drawing.Size(124, 731)
		Me._VSE_0.TabIndex = 21
		'
		'_Command_45
		'
		Me._Command_45.BackColor = System.Drawing.SystemColors.Control
		Me._Command_45.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_45.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_45, CType(45, Short))
		Me._Command_45.Location = New System.Drawing.Point(13, 682)
		Me._Command_45.Name = "_Command_45"
		Me._Command_45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_45.Size = New System.Drawing.Size(100, 25)
		Me._Command_45.TabIndex = 37
		Me._Command_45.Text = "初期表示"
		Me._Command_45.UseVisualStyleBackColor = False
		Me._Command_45.Visible = False
		'
		'_Command_8
		'
		Me._Command_8.BackColor = System.Drawing.SystemColors.Control
		Me._Command_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_8, CType(8, Short))
		Me._Command_8.Location = New System.Drawing.Point(12, 293)
		Me._Command_8.Name = "_Command_8"
		Me._Command_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_8.Size = New System.Drawing.Size(100, 25)
		Me._Command_8.TabIndex = 36
		Me._Command_8.Text = "計算集計"
		Me._Command_8.UseVisualStyleBackColor = False
		Me._Command_8.Visible = False
		'
		'_Command_23
		'
		Me._Command_23.BackColor = System.Drawing.SystemColors.Control
		Me._Command_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_23, CType(23, Short))
		Me._Command_23.Location = New System.Drawing.Point(12, 355)
		Me._Command_23.Name = "_Command_23"
		Me._Command_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_23.Size = New System.Drawing.Size(100, 25)
		Me._Command_23.TabIndex = 33
		Me._Command_23.Text = "幅調整"
		Me._Command_23.UseVisualStyleBackColor = False
		'
		'ComboBox1
		'
		Me.ComboBox1.BackColor = System.Drawing.SystemColors.Window
		Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboBox1.Items.AddRange(New Object() {"当初", "変更", "実施"})
		Me.ComboBox1.Location = New System.Drawing.Point(12, 262)
		Me.ComboBox1.Name = "ComboBox1"
		Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComboBox1.Size = New System.Drawing.Size(100, 20)
		Me.ComboBox1.TabIndex = 35
		Me.ComboBox1.Visible = False
		'
		'_Command_40
		'
		Me._Command_40.BackColor = System.Drawing.SystemColors.Control
		Me._Command_40.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_40, CType(40, Short))
		Me._Command_40.Location = New System.Drawing.Point(13, 682)
		Me._Command_40.Name = "_Command_40"
		Me._Command_40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_40.Size = New System.Drawing.Size(100, 25)
		Me._Command_40.TabIndex = 32
		Me._Command_40.Text = "特殊"
		Me._Command_40.UseVisualStyleBackColor = False
		Me._Command_40.Visible = False
		'
		'_Command_9
		'
		Me._Command_9.BackColor = System.Drawing.SystemColors.Control
		Me._Command_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_9, CType(9, Short))
		Me._Command_9.Location = New System.Drawing.Point(12, 652)
		Me._Command_9.Name = "_Command_9"
		Me._Command_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_9.Size = New System.Drawing.Size(100, 25)
		Me._Command_9.TabIndex = 31
		Me._Command_9.Text = "ﾃﾝﾌﾟﾚｰﾄ保守"
		Me._Command_9.UseVisualStyleBackColor = False
		'
		'_Command_10
		'
		Me._Command_10.BackColor = System.Drawing.SystemColors.Control
		Me._Command_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_10, CType(10, Short))
		Me._Command_10.Location = New System.Drawing.Point(12, 454)
		Me._Command_10.Name = "_Command_10"
		Me._Command_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_10.Size = New System.Drawing.Size(100, 25)
		Me._Command_10.TabIndex = 15
		Me._Command_10.Text = "確定"
		Me._Command_10.UseVisualStyleBackColor = False
		Me._Command_10.Visible = False
		'
		'_Command_36
		'
		Me._Command_36.BackColor = System.Drawing.SystemColors.Control
		Me._Command_36.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_36, CType(36, Short))
		Me._Command_36.Location = New System.Drawing.Point(12, 547)
		Me._Command_36.Name = "_Command_36"
		Me._Command_36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_36.Size = New System.Drawing.Size(100, 25)
		Me._Command_36.TabIndex = 30
		Me._Command_36.Text = "他の保守"
		Me._Command_36.UseVisualStyleBackColor = False
		'
		'_Command_30
		'
		Me._Command_30.BackColor = System.Drawing.SystemColors.Control
		Me._Command_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_30, CType(30, Short))
		Me._Command_30.Location = New System.Drawing.Point(12, 485)
		Me._Command_30.Name = "_Command_30"
		Me._Command_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_30.Size = New System.Drawing.Size(100, 25)
		Me._Command_30.TabIndex = 29
		Me._Command_30.Text = "積算より"
		Me._Command_30.UseVisualStyleBackColor = False
		Me._Command_30.Visible = False
		'
		'_Command_37
		'
		Me._Command_37.BackColor = System.Drawing.SystemColors.Control
		Me._Command_37.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_37, CType(37, Short))
		Me._Command_37.Location = New System.Drawing.Point(12, 590)
		Me._Command_37.Name = "_Command_37"
		Me._Command_37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_37.Size = New System.Drawing.Size(100, 25)
		Me._Command_37.TabIndex = 28
		Me._Command_37.Text = "ｴｸｾﾙ変換"
		Me._Command_37.UseVisualStyleBackColor = False
		'
		'_Command_35
		'
		Me._Command_35.BackColor = System.Drawing.SystemColors.Control
		Me._Command_35.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_35, CType(35, Short))
		Me._Command_35.Location = New System.Drawing.Point(12, 516)
		Me._Command_35.Name = "_Command_35"
		Me._Command_35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_35.Size = New System.Drawing.Size(100, 25)
		Me._Command_35.TabIndex = 27
		Me._Command_35.Text = "他の書類"
		Me._Command_35.UseVisualStyleBackColor = False
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.ComboBox0)
		Me.Panel1.Controls.Add(Me._Radio_1)
		Me.Panel1.Controls.Add(Me._Radio_0)
		Me.Panel1.Location = New System.Drawing.Point(5, 181)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(115, 53)
		Me.Panel1.TabIndex = 26
		'
		'_Radio_1
		'
		Me.RadioButtonArray.SetIndex(Me._Radio_1, CType(1, Short))
		Me._Radio_1.Location = New System.Drawing.Point(8, 25)
		Me._Radio_1.Name = "_Radio_1"
		Me._Radio_1.Size = New System.Drawing.Size(100, 25)
		Me._Radio_1.TabIndex = 14
		Me._Radio_1.Text = "ﾏｽﾀｰ選択"
		Me._Radio_1.UseVisualStyleBackColor = True
		'
		'_Radio_0
		'
		Me.RadioButtonArray.SetIndex(Me._Radio_0, CType(0, Short))
		Me._Radio_0.Location = New System.Drawing.Point(8, 0)
		Me._Radio_0.Name = "_Radio_0"
		Me._Radio_0.Size = New System.Drawing.Size(100, 25)
		Me._Radio_0.TabIndex = 13
		Me._Radio_0.UseVisualStyleBackColor = False
		'
		'_Command_4
		'
		Me._Command_4.BackColor = System.Drawing.SystemColors.Control
		Me._Command_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_4, CType(4, Short))
		Me._Command_4.Location = New System.Drawing.Point(12, 150)
		Me._Command_4.Name = "_Command_4"
		Me._Command_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_4.Size = New System.Drawing.Size(100, 25)
		Me._Command_4.TabIndex = 22
		Me._Command_4.Text = "ｲﾒｰｼﾞ"
		Me._Command_4.UseVisualStyleBackColor = False
		'
		'_Command_25
		'
		Me._Command_25.BackColor = System.Drawing.SystemColors.Control
		Me._Command_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_25, CType(25, Short))
		Me._Command_25.Location = New System.Drawing.Point(12, 386)
		Me._Command_25.Name = "_Command_25"
		Me._Command_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_25.Size = New System.Drawing.Size(100, 25)
		Me._Command_25.TabIndex = 21
		Me._Command_25.Text = "削除"
		Me._Command_25.UseVisualStyleBackColor = False
		'
		'_Command_24
		'
		Me._Command_24.BackColor = System.Drawing.SystemColors.Control
		Me._Command_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_24, CType(24, Short))
		Me._Command_24.Location = New System.Drawing.Point(12, 355)
		Me._Command_24.Name = "_Command_24"
		Me._Command_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_24.Size = New System.Drawing.Size(100, 25)
		Me._Command_24.TabIndex = 20
		Me._Command_24.Text = "挿入"
		Me._Command_24.UseVisualStyleBackColor = False
		'
		'_Command_38
		'
		Me._Command_38.BackColor = System.Drawing.SystemColors.Control
		Me._Command_38.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_38, CType(38, Short))
		Me._Command_38.Location = New System.Drawing.Point(12, 621)
		Me._Command_38.Name = "_Command_38"
		Me._Command_38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_38.Size = New System.Drawing.Size(100, 25)
		Me._Command_38.TabIndex = 17
		Me._Command_38.Text = "初期値"
		Me._Command_38.UseVisualStyleBackColor = False
		'
		'_Command_20
		'
		Me._Command_20.BackColor = System.Drawing.SystemColors.Control
		Me._Command_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_20, CType(20, Short))
		Me._Command_20.Location = New System.Drawing.Point(12, 262)
		Me._Command_20.Name = "_Command_20"
		Me._Command_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_20.Size = New System.Drawing.Size(100, 25)
		Me._Command_20.TabIndex = 4
		Me._Command_20.Text = "切り取り"
		Me._Command_20.UseVisualStyleBackColor = False
		'
		'_Command_21
		'
		Me._Command_21.BackColor = System.Drawing.SystemColors.Control
		Me._Command_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_21, CType(21, Short))
		Me._Command_21.Location = New System.Drawing.Point(12, 293)
		Me._Command_21.Name = "_Command_21"
		Me._Command_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_21.Size = New System.Drawing.Size(100, 25)
		Me._Command_21.TabIndex = 5
		Me._Command_21.Text = "ｺﾋﾟｰ"
		Me._Command_21.UseVisualStyleBackColor = False
		'
		'_Command_22
		'
		Me._Command_22.BackColor = System.Drawing.SystemColors.Control
		Me._Command_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_22, CType(22, Short))
		Me._Command_22.Location = New System.Drawing.Point(12, 324)
		Me._Command_22.Name = "_Command_22"
		Me._Command_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_22.Size = New System.Drawing.Size(100, 25)
		Me._Command_22.TabIndex = 9
		Me._Command_22.Text = "貼り付け"
		Me._Command_22.UseVisualStyleBackColor = False
		'
		'_Command_1
		'
		Me._Command_1.BackColor = System.Drawing.SystemColors.Control
		Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
		Me._Command_1.Location = New System.Drawing.Point(12, 48)
		Me._Command_1.Name = "_Command_1"
		Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_1.Size = New System.Drawing.Size(100, 25)
		Me._Command_1.TabIndex = 1
		Me._Command_1.Text = "ｷｬﾝｾﾙ"
		Me._Command_1.UseVisualStyleBackColor = False
		'
		'_Command_0
		'
		Me._Command_0.BackColor = System.Drawing.SystemColors.Control
		Me._Command_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_0, CType(0, Short))
		Me._Command_0.Location = New System.Drawing.Point(12, 16)
		Me._Command_0.Name = "_Command_0"
		Me._Command_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_0.Size = New System.Drawing.Size(100, 25)
		Me._Command_0.TabIndex = 0
		Me._Command_0.Text = "OK"
		Me._Command_0.UseVisualStyleBackColor = False
		'
		'_Command_2
		'
		Me._Command_2.BackColor = System.Drawing.SystemColors.Control
		Me._Command_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_2, CType(2, Short))
		Me._Command_2.Location = New System.Drawing.Point(12, 88)
		Me._Command_2.Name = "_Command_2"
		Me._Command_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_2.Size = New System.Drawing.Size(100, 25)
		Me._Command_2.TabIndex = 2
		Me._Command_2.Text = "ﾌﾟﾚﾋﾞｭｰ"
		Me._Command_2.UseVisualStyleBackColor = False
		'
		'_Command_3
		'
		Me._Command_3.BackColor = System.Drawing.SystemColors.Control
		Me._Command_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_3, CType(3, Short))
		Me._Command_3.Location = New System.Drawing.Point(12, 119)
		Me._Command_3.Name = "_Command_3"
		Me._Command_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_3.Size = New System.Drawing.Size(100, 25)
		Me._Command_3.TabIndex = 3
		Me._Command_3.Text = "印刷"
		Me._Command_3.UseVisualStyleBackColor = False
		'
		'_Option_1
		'
		Me._Option_1.BackColor = System.Drawing.SystemColors.Control
		Me._Option_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Option_Renamed.SetIndex(Me._Option_1, CType(1, Short))
		Me._Option_1.Location = New System.Drawing.Point(63, 408)
		Me._Option_1.Name = "_Option_1"
		Me._Option_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option_1.Size = New System.Drawing.Size(47, 43)
		Me._Option_1.TabIndex = 24
		Me._Option_1.Text = "編集"
		Me._Option_1.UseVisualStyleBackColor = False
		Me._Option_1.Visible = False
		'
		'_Option_0
		'
		Me._Option_0.BackColor = System.Drawing.SystemColors.Control
		Me._Option_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Option_Renamed.SetIndex(Me._Option_0, CType(0, Short))
		Me._Option_0.Location = New System.Drawing.Point(13, 408)
		Me._Option_0.Name = "_Option_0"
		Me._Option_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option_0.Size = New System.Drawing.Size(47, 43)
		Me._Option_0.TabIndex = 23
		Me._Option_0.Text = "選択"
		Me._Option_0.UseVisualStyleBackColor = False
		Me._Option_0.Visible = False
		'
		'CheckBox1
		'
		Me.CheckBox1.BackColor = System.Drawing.SystemColors.Control
		Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckBox1.Location = New System.Drawing.Point(13, 231)
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CheckBox1.Size = New System.Drawing.Size(100, 25)
		Me.CheckBox1.TabIndex = 38
		Me.CheckBox1.Text = "最大表示"
		Me.CheckBox1.UseVisualStyleBackColor = False
		Me.CheckBox1.Visible = False
		'
		'E900F
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(124, 731)
		Me.Controls.Add(Me._VSE_0)
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(130, 768)
		Me.Name = "E900F"
		Me.Text = "ﾒﾆｭｰ"
		Me._VSE_0.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RadioButtonArray, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
