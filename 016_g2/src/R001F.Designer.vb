<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class R001F
#Region "Windows フォーム デザイナにより生成されたコード "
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
	Public WithEvents _Command_0 As System.Windows.Forms.Button
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Public WithEvents _VSE_0 As System.Windows.Forms.Panel
	Public WithEvents _Combo_7 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_16 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_15 As System.Windows.Forms.ComboBox
	Public WithEvents _Check_13 As System.Windows.Forms.CheckBox
	Public WithEvents _CommandBtn_12 As System.Windows.Forms.Button
	Public WithEvents _Check_9 As System.Windows.Forms.CheckBox
	Public WithEvents _Combo_10 As System.Windows.Forms.ComboBox
	Public WithEvents _CommandBtn_14 As System.Windows.Forms.Button
	Public WithEvents _Label_12 As System.Windows.Forms.Label
	Public WithEvents _Label_14 As System.Windows.Forms.Label
	Public WithEvents _VSE_1 As System.Windows.Forms.Panel
	Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents CommandBtn As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents ImNumber As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._Command_0 = New System.Windows.Forms.Button
        Me._Command_1 = New System.Windows.Forms.Button
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me._ImNumber_17 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_11 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_8 = New System.Windows.Forms.NumericUpDown
        Me._Label_17 = New System.Windows.Forms.Label
        Me._Label_16 = New System.Windows.Forms.Label
        Me._Label_15 = New System.Windows.Forms.Label
        Me._Label_140 = New System.Windows.Forms.Label
        Me._Label_120 = New System.Windows.Forms.Label
        Me._Label_11 = New System.Windows.Forms.Label
        Me._Label_10 = New System.Windows.Forms.Label
        Me._Label_8 = New System.Windows.Forms.Label
        Me._Label_7 = New System.Windows.Forms.Label
        Me._Combo_7 = New System.Windows.Forms.ComboBox
        Me._Combo_16 = New System.Windows.Forms.ComboBox
        Me._Combo_15 = New System.Windows.Forms.ComboBox
        Me._Check_13 = New System.Windows.Forms.CheckBox
        Me._CommandBtn_12 = New System.Windows.Forms.Button
        Me._Check_9 = New System.Windows.Forms.CheckBox
        Me._Combo_10 = New System.Windows.Forms.ComboBox
        Me._CommandBtn_14 = New System.Windows.Forms.Button
        Me._Label_12 = New System.Windows.Forms.Label
        Me._Label_14 = New System.Windows.Forms.Label
        Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.CommandBtn = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ImNumber = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        CType(Me._ImNumber_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(416, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 364)
        Me._VSE_0.TabIndex = 13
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
        Me._Command_0.TabIndex = 11
        Me._Command_0.Text = "OK"
        Me._Command_0.UseVisualStyleBackColor = False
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
        Me._Command_1.TabIndex = 12
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me.CheckBox17)
        Me._VSE_1.Controls.Add(Me.CheckBox11)
        Me._VSE_1.Controls.Add(Me.CheckBox8)
        Me._VSE_1.Controls.Add(Me._ImNumber_17)
        Me._VSE_1.Controls.Add(Me._ImNumber_11)
        Me._VSE_1.Controls.Add(Me._ImNumber_8)
        Me._VSE_1.Controls.Add(Me._Label_17)
        Me._VSE_1.Controls.Add(Me._Label_16)
        Me._VSE_1.Controls.Add(Me._Label_15)
        Me._VSE_1.Controls.Add(Me._Label_140)
        Me._VSE_1.Controls.Add(Me._Label_120)
        Me._VSE_1.Controls.Add(Me._Label_11)
        Me._VSE_1.Controls.Add(Me._Label_10)
        Me._VSE_1.Controls.Add(Me._Label_8)
        Me._VSE_1.Controls.Add(Me._Label_7)
        Me._VSE_1.Controls.Add(Me._Combo_7)
        Me._VSE_1.Controls.Add(Me._Combo_16)
        Me._VSE_1.Controls.Add(Me._Combo_15)
        Me._VSE_1.Controls.Add(Me._Check_13)
        Me._VSE_1.Controls.Add(Me._CommandBtn_12)
        Me._VSE_1.Controls.Add(Me._Check_9)
        Me._VSE_1.Controls.Add(Me._Combo_10)
        Me._VSE_1.Controls.Add(Me._CommandBtn_14)
        Me._VSE_1.Controls.Add(Me._Label_12)
        Me._VSE_1.Controls.Add(Me._Label_14)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(416, 364)
        Me._VSE_1.TabIndex = 14
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Location = New System.Drawing.Point(118, 331)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox17.TabIndex = 57
        Me.CheckBox17.Tag = "17"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Location = New System.Drawing.Point(118, 139)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 56
        Me.CheckBox11.Tag = "11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Location = New System.Drawing.Point(118, 43)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 55
        Me.CheckBox8.Tag = "8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        '_ImNumber_17
        '
        Me._ImNumber_17.Location = New System.Drawing.Point(112, 328)
        Me._ImNumber_17.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_17.Name = "_ImNumber_17"
        Me._ImNumber_17.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_17.TabIndex = 54
        Me._ImNumber_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_11
        '
        Me._ImNumber_11.Location = New System.Drawing.Point(111, 136)
        Me._ImNumber_11.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_11.Name = "_ImNumber_11"
        Me._ImNumber_11.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_11.TabIndex = 53
        Me._ImNumber_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_8
        '
        Me._ImNumber_8.Location = New System.Drawing.Point(111, 40)
        Me._ImNumber_8.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_8.Name = "_ImNumber_8"
        Me._ImNumber_8.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_8.TabIndex = 52
        Me._ImNumber_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_17
        '
        Me.Label.SetIndex(Me._Label_17, CType(17, Short))
        Me._Label_17.Location = New System.Drawing.Point(3, 328)
        Me._Label_17.Name = "_Label_17"
        Me._Label_17.Size = New System.Drawing.Size(92, 19)
        Me._Label_17.TabIndex = 51
        Me._Label_17.Text = "線太さ："
        '
        '_Label_16
        '
        Me.Label.SetIndex(Me._Label_16, CType(16, Short))
        Me._Label_16.Location = New System.Drawing.Point(3, 296)
        Me._Label_16.Name = "_Label_16"
        Me._Label_16.Size = New System.Drawing.Size(92, 19)
        Me._Label_16.TabIndex = 50
        Me._Label_16.Text = "線の種類："
        '
        '_Label_15
        '
        Me.Label.SetIndex(Me._Label_15, CType(15, Short))
        Me._Label_15.Location = New System.Drawing.Point(3, 264)
        Me._Label_15.Name = "_Label_15"
        Me._Label_15.Size = New System.Drawing.Size(92, 19)
        Me._Label_15.TabIndex = 49
        Me._Label_15.Text = "ｽﾀｲﾙ："
        '
        '_Label_140
        '
        Me.Label.SetIndex(Me._Label_140, CType(140, Short))
        Me._Label_140.Location = New System.Drawing.Point(3, 232)
        Me._Label_140.Name = "_Label_140"
        Me._Label_140.Size = New System.Drawing.Size(92, 19)
        Me._Label_140.TabIndex = 48
        Me._Label_140.Text = "線色："
        '
        '_Label_120
        '
        Me.Label.SetIndex(Me._Label_120, CType(120, Short))
        Me._Label_120.Location = New System.Drawing.Point(3, 168)
        Me._Label_120.Name = "_Label_120"
        Me._Label_120.Size = New System.Drawing.Size(92, 19)
        Me._Label_120.TabIndex = 47
        Me._Label_120.Text = "塗りつぶし："
        '
        '_Label_11
        '
        Me.Label.SetIndex(Me._Label_11, CType(11, Short))
        Me._Label_11.Location = New System.Drawing.Point(3, 136)
        Me._Label_11.Name = "_Label_11"
        Me._Label_11.Size = New System.Drawing.Size(92, 19)
        Me._Label_11.TabIndex = 46
        Me._Label_11.Text = "図の余白："
        '
        '_Label_10
        '
        Me.Label.SetIndex(Me._Label_10, CType(10, Short))
        Me._Label_10.Location = New System.Drawing.Point(3, 104)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.Size = New System.Drawing.Size(92, 19)
        Me._Label_10.TabIndex = 45
        Me._Label_10.Text = "図種類："
        '
        '_Label_8
        '
        Me.Label.SetIndex(Me._Label_8, CType(8, Short))
        Me._Label_8.Location = New System.Drawing.Point(3, 40)
        Me._Label_8.Name = "_Label_8"
        Me._Label_8.Size = New System.Drawing.Size(92, 19)
        Me._Label_8.TabIndex = 44
        Me._Label_8.Text = "ｽﾃｯﾌﾟ："
        '
        '_Label_7
        '
        Me.Label.SetIndex(Me._Label_7, CType(7, Short))
        Me._Label_7.Location = New System.Drawing.Point(3, 8)
        Me._Label_7.Name = "_Label_7"
        Me._Label_7.Size = New System.Drawing.Size(92, 19)
        Me._Label_7.TabIndex = 43
        Me._Label_7.Text = "方向："
        '
        '_Combo_7
        '
        Me._Combo_7.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_7, CType(7, Short))
        Me._Combo_7.Items.AddRange(New Object() {"下向き", "右向き"})
        Me._Combo_7.Location = New System.Drawing.Point(112, 8)
        Me._Combo_7.Name = "_Combo_7"
        Me._Combo_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_7.Size = New System.Drawing.Size(297, 20)
        Me._Combo_7.TabIndex = 0
        Me._Combo_7.Tag = ""
        '
        '_Combo_16
        '
        Me._Combo_16.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_16, CType(16, Short))
        Me._Combo_16.Items.AddRange(New Object() {"実線", "点線（丸）", "点線（角）", "破線", "一点鎖線", "長破線", "長鎖線", "長二点鎖線"})
        Me._Combo_16.Location = New System.Drawing.Point(112, 296)
        Me._Combo_16.Name = "_Combo_16"
        Me._Combo_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_16.Size = New System.Drawing.Size(297, 20)
        Me._Combo_16.TabIndex = 9
        Me._Combo_16.Tag = ""
        '
        '_Combo_15
        '
        Me._Combo_15.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_15, CType(15, Short))
        Me._Combo_15.Items.AddRange(New Object() {"設定なし", "二重線", "二重線（下線太）", "二重線（上線太）", "三重線（中線太）"})
        Me._Combo_15.Location = New System.Drawing.Point(112, 264)
        Me._Combo_15.Name = "_Combo_15"
        Me._Combo_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_15.Size = New System.Drawing.Size(297, 20)
        Me._Combo_15.TabIndex = 8
        Me._Combo_15.Tag = ""
        '
        '_Check_13
        '
        Me._Check_13.BackColor = System.Drawing.SystemColors.Control
        Me._Check_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_13, CType(13, Short))
        Me._Check_13.Location = New System.Drawing.Point(112, 200)
        Me._Check_13.Name = "_Check_13"
        Me._Check_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_13.Size = New System.Drawing.Size(297, 25)
        Me._Check_13.TabIndex = 6
        Me._Check_13.Text = "塗りつぶさない"
        Me._Check_13.ThreeState = True
        Me._Check_13.UseVisualStyleBackColor = False
        '
        '_CommandBtn_12
        '
        Me._CommandBtn_12.BackColor = System.Drawing.SystemColors.Control
        Me._CommandBtn_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._CommandBtn_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandBtn.SetIndex(Me._CommandBtn_12, CType(12, Short))
        Me._CommandBtn_12.Location = New System.Drawing.Point(392, 168)
        Me._CommandBtn_12.Name = "_CommandBtn_12"
        Me._CommandBtn_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CommandBtn_12.Size = New System.Drawing.Size(18, 27)
        Me._CommandBtn_12.TabIndex = 5
        Me._CommandBtn_12.Text = "_"
        Me._CommandBtn_12.UseVisualStyleBackColor = False
        '
        '_Check_9
        '
        Me._Check_9.BackColor = System.Drawing.SystemColors.Control
        Me._Check_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_9, CType(9, Short))
        Me._Check_9.Location = New System.Drawing.Point(112, 72)
        Me._Check_9.Name = "_Check_9"
        Me._Check_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_9.Size = New System.Drawing.Size(297, 25)
        Me._Check_9.TabIndex = 2
        Me._Check_9.Text = "項目値を出力する"
        Me._Check_9.ThreeState = True
        Me._Check_9.UseVisualStyleBackColor = False
        '
        '_Combo_10
        '
        Me._Combo_10.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_10, CType(10, Short))
        Me._Combo_10.Items.AddRange(New Object() {"楕円", "円", "四角形", "選択対象に線", "選択以外に線"})
        Me._Combo_10.Location = New System.Drawing.Point(112, 104)
        Me._Combo_10.Name = "_Combo_10"
        Me._Combo_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_10.Size = New System.Drawing.Size(297, 20)
        Me._Combo_10.TabIndex = 3
        Me._Combo_10.Tag = ""
        '
        '_CommandBtn_14
        '
        Me._CommandBtn_14.BackColor = System.Drawing.SystemColors.Control
        Me._CommandBtn_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._CommandBtn_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandBtn.SetIndex(Me._CommandBtn_14, CType(14, Short))
        Me._CommandBtn_14.Location = New System.Drawing.Point(392, 232)
        Me._CommandBtn_14.Name = "_CommandBtn_14"
        Me._CommandBtn_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CommandBtn_14.Size = New System.Drawing.Size(18, 27)
        Me._CommandBtn_14.TabIndex = 7
        Me._CommandBtn_14.Text = "_"
        Me._CommandBtn_14.UseVisualStyleBackColor = False
        '
        '_Label_12
        '
        Me._Label_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_12, CType(12, Short))
        Me._Label_12.Location = New System.Drawing.Point(112, 168)
        Me._Label_12.Name = "_Label_12"
        Me._Label_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_12.Size = New System.Drawing.Size(281, 25)
        Me._Label_12.TabIndex = 16
        Me._Label_12.Tag = ""
        Me._Label_12.Text = "色"
        Me._Label_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label_14
        '
        Me._Label_14.BackColor = System.Drawing.SystemColors.Control
        Me._Label_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_14, CType(14, Short))
        Me._Label_14.Location = New System.Drawing.Point(112, 232)
        Me._Label_14.Name = "_Label_14"
        Me._Label_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_14.Size = New System.Drawing.Size(281, 25)
        Me._Label_14.TabIndex = 15
        Me._Label_14.Tag = ""
        Me._Label_14.Text = "色"
        Me._Label_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'R001F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(525, 364)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(541, 401)
        Me.Name = "R001F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ　（ｺﾝﾎﾞ　ﾁｪｯｸﾎﾞｯｸｽ）"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        CType(Me._ImNumber_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _Label_8 As System.Windows.Forms.Label
    Friend WithEvents _Label_7 As System.Windows.Forms.Label
    Friend WithEvents _Label_17 As System.Windows.Forms.Label
    Friend WithEvents _Label_16 As System.Windows.Forms.Label
    Friend WithEvents _Label_15 As System.Windows.Forms.Label
    Friend WithEvents _Label_140 As System.Windows.Forms.Label
    Friend WithEvents _Label_120 As System.Windows.Forms.Label
    Friend WithEvents _Label_11 As System.Windows.Forms.Label
    Friend WithEvents _Label_10 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
#End Region
End Class
