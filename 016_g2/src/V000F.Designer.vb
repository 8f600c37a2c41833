<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class V000F
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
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
	Public WithEvents _VSE_1 As System.Windows.Forms.Panel
	Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents imText As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me._VSE_0 = New System.Windows.Forms.Panel
		Me._Command_1 = New System.Windows.Forms.Button
		Me._Command_0 = New System.Windows.Forms.Button
		Me._VSE_1 = New System.Windows.Forms.Panel
		Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
		Me._RadioButton_2 = New System.Windows.Forms.RadioButton
		Me._RadioButton_1 = New System.Windows.Forms.RadioButton
		Me._RadioButton_0 = New System.Windows.Forms.RadioButton
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me._imText_10 = New System.Windows.Forms.TextBox
		Me._ImNumber_11 = New System.Windows.Forms.NumericUpDown
		Me._ImNumber_8 = New System.Windows.Forms.NumericUpDown
		Me._ImNumber_7 = New System.Windows.Forms.NumericUpDown
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me._imText_9 = New System.Windows.Forms.TextBox
		Me._imText_6 = New System.Windows.Forms.TextBox
		Me._imText_5 = New System.Windows.Forms.TextBox
		Me._imText_4 = New System.Windows.Forms.TextBox
		Me._imText_3 = New System.Windows.Forms.TextBox
		Me._imText_2 = New System.Windows.Forms.TextBox
		Me._imText_1 = New System.Windows.Forms.TextBox
		Me._imText_0 = New System.Windows.Forms.TextBox
		Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.imText = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.RadioButtonArray = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me._VSE_0.SuspendLayout()
		Me._VSE_1.SuspendLayout()
		CType(Me._ImNumber_11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._ImNumber_8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._ImNumber_7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imText, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RadioButtonArray, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me._VSE_0.Location = New System.Drawing.Point(483, 0)
		Me._VSE_0.Name = "_VSE_0"
		Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._VSE_0.Size = New System.Drawing.Size(109, 391)
		Me._VSE_0.TabIndex = 13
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
		Me._Command_1.TabIndex = 5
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
		Me._Command_0.TabIndex = 4
		Me._Command_0.Text = "OK"
		Me._Command_0.UseVisualStyleBackColor = False
		'
		'_VSE_1
		'
		Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
		Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._VSE_1.Controls.Add(Me.DateTimePicker1)
		Me._VSE_1.Controls.Add(Me._RadioButton_2)
		Me._VSE_1.Controls.Add(Me._RadioButton_1)
		Me._VSE_1.Controls.Add(Me._RadioButton_0)
		Me._VSE_1.Controls.Add(Me.Label12)
		Me._VSE_1.Controls.Add(Me.Label11)
		Me._VSE_1.Controls.Add(Me._imText_10)
		Me._VSE_1.Controls.Add(Me._ImNumber_11)
		Me._VSE_1.Controls.Add(Me._ImNumber_8)
		Me._VSE_1.Controls.Add(Me._ImNumber_7)
		Me._VSE_1.Controls.Add(Me.Label10)
		Me._VSE_1.Controls.Add(Me.Label9)
		Me._VSE_1.Controls.Add(Me.Label8)
		Me._VSE_1.Controls.Add(Me.Label7)
		Me._VSE_1.Controls.Add(Me.Label6)
		Me._VSE_1.Controls.Add(Me.Label5)
		Me._VSE_1.Controls.Add(Me.Label4)
		Me._VSE_1.Controls.Add(Me.Label3)
		Me._VSE_1.Controls.Add(Me.Label2)
		Me._VSE_1.Controls.Add(Me.Label1)
		Me._VSE_1.Controls.Add(Me._imText_9)
		Me._VSE_1.Controls.Add(Me._imText_6)
		Me._VSE_1.Controls.Add(Me._imText_5)
		Me._VSE_1.Controls.Add(Me._imText_4)
		Me._VSE_1.Controls.Add(Me._imText_3)
		Me._VSE_1.Controls.Add(Me._imText_2)
		Me._VSE_1.Controls.Add(Me._imText_1)
		Me._VSE_1.Controls.Add(Me._imText_0)
		Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
		Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
		Me._VSE_1.Location = New System.Drawing.Point(0, 0)
		Me._VSE_1.Name = "_VSE_1"
		Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._VSE_1.Size = New System.Drawing.Size(483, 391)
		Me._VSE_1.TabIndex = 14
		'
		'DateTimePicker1
		'
		Me.DateTimePicker1.Location = New System.Drawing.Point(160, 236)
		Me.DateTimePicker1.Name = "DateTimePicker1"
		Me.DateTimePicker1.Size = New System.Drawing.Size(295, 19)
		Me.DateTimePicker1.TabIndex = 54
		Me.DateTimePicker1.Visible = False
		'
		'_RadioButton_2
		'
		Me.RadioButtonArray.SetIndex(Me._RadioButton_2, CType(2, Short))
		Me._RadioButton_2.Location = New System.Drawing.Point(371, 349)
		Me._RadioButton_2.Name = "_RadioButton_2"
		Me._RadioButton_2.Size = New System.Drawing.Size(86, 19)
		Me._RadioButton_2.TabIndex = 49
		Me._RadioButton_2.TabStop = True
		Me._RadioButton_2.Text = "完了"
		Me._RadioButton_2.UseVisualStyleBackColor = True
		'
		'_RadioButton_1
		'
		Me.RadioButtonArray.SetIndex(Me._RadioButton_1, CType(1, Short))
		Me._RadioButton_1.Location = New System.Drawing.Point(265, 349)
		Me._RadioButton_1.Name = "_RadioButton_1"
		Me._RadioButton_1.Size = New System.Drawing.Size(86, 19)
		Me._RadioButton_1.TabIndex = 48
		Me._RadioButton_1.TabStop = True
		Me._RadioButton_1.Text = "編集中"
		Me._RadioButton_1.UseVisualStyleBackColor = True
		'
		'_RadioButton_0
		'
		Me.RadioButtonArray.SetIndex(Me._RadioButton_0, CType(0, Short))
		Me._RadioButton_0.Location = New System.Drawing.Point(160, 349)
		Me._RadioButton_0.Name = "_RadioButton_0"
		Me._RadioButton_0.Size = New System.Drawing.Size(87, 19)
		Me._RadioButton_0.TabIndex = 47
		Me._RadioButton_0.TabStop = True
		Me._RadioButton_0.Text = "未編集"
		Me._RadioButton_0.UseVisualStyleBackColor = True
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Location = New System.Drawing.Point(16, 311)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(23, 12)
		Me.Label12.TabIndex = 46
		Me.Label12.Text = "版："
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Location = New System.Drawing.Point(16, 178)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(46, 12)
		Me.Label11.TabIndex = 45
		Me.Label11.Text = "ｸﾞﾙｰﾌﾟ："
		'
		'_imText_10
		'
		Me._imText_10.BackColor = System.Drawing.SystemColors.Control
		Me.imText.SetIndex(Me._imText_10, CType(10, Short))
		Me._imText_10.Location = New System.Drawing.Point(159, 178)
		Me._imText_10.Name = "_imText_10"
		Me._imText_10.ReadOnly = True
		Me._imText_10.Size = New System.Drawing.Size(297, 19)
		Me._imText_10.TabIndex = 44
		'
		'_ImNumber_11
		'
		Me._ImNumber_11.Location = New System.Drawing.Point(160, 311)
		Me._ImNumber_11.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
		Me._ImNumber_11.Name = "_ImNumber_11"
		Me._ImNumber_11.Size = New System.Drawing.Size(86, 19)
		Me._ImNumber_11.TabIndex = 43
		Me._ImNumber_11.Tag = "8"
		Me._ImNumber_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_ImNumber_8
		'
		Me._ImNumber_8.Location = New System.Drawing.Point(370, 276)
		Me._ImNumber_8.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
		Me._ImNumber_8.Name = "_ImNumber_8"
		Me._ImNumber_8.Size = New System.Drawing.Size(86, 19)
		Me._ImNumber_8.TabIndex = 42
		Me._ImNumber_8.Tag = "8"
		Me._ImNumber_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_ImNumber_7
		'
		Me._ImNumber_7.Location = New System.Drawing.Point(160, 276)
		Me._ImNumber_7.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
		Me._ImNumber_7.Name = "_ImNumber_7"
		Me._ImNumber_7.Size = New System.Drawing.Size(86, 19)
		Me._ImNumber_7.TabIndex = 41
		Me._ImNumber_7.Tag = "7"
		Me._ImNumber_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(262, 258)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(67, 12)
		Me.Label10.TabIndex = 33
		Me.Label10.Text = "区切り文字："
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(368, 258)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(47, 12)
		Me.Label9.TabIndex = 32
		Me.Label9.Text = "枝番号："
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(158, 258)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(51, 12)
		Me.Label8.TabIndex = 31
		Me.Label8.Text = "ﾍﾟｰｼﾞ順："
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(16, 236)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(47, 12)
		Me.Label7.TabIndex = 30
		Me.Label7.Text = "更新日："
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(16, 203)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(24, 12)
		Me.Label6.TabIndex = 29
		Me.Label6.Text = "ﾒﾓ："
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(16, 143)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(35, 12)
		Me.Label5.TabIndex = 28
		Me.Label5.Text = "備考："
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(16, 111)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(35, 12)
		Me.Label4.TabIndex = 27
		Me.Label4.Text = "名称："
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(16, 80)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(35, 12)
		Me.Label3.TabIndex = 26
		Me.Label3.Text = "区分："
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(16, 47)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(35, 12)
		Me.Label2.TabIndex = 25
		Me.Label2.Text = "種類："
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(16, 17)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(56, 12)
		Me.Label1.TabIndex = 24
		Me.Label1.Text = "ﾃﾝﾌﾟﾚｰﾄ："
		'
		'_imText_9
		'
		Me.imText.SetIndex(Me._imText_9, CType(9, Short))
		Me._imText_9.Location = New System.Drawing.Point(264, 276)
		Me._imText_9.Name = "_imText_9"
		Me._imText_9.Size = New System.Drawing.Size(86, 19)
		Me._imText_9.TabIndex = 23
		'
		'_imText_6
		'
		Me._imText_6.BackColor = System.Drawing.SystemColors.Control
		Me.imText.SetIndex(Me._imText_6, CType(6, Short))
		Me._imText_6.Location = New System.Drawing.Point(160, 236)
		Me._imText_6.Name = "_imText_6"
		Me._imText_6.ReadOnly = True
		Me._imText_6.Size = New System.Drawing.Size(297, 19)
		Me._imText_6.TabIndex = 19
		'
		'_imText_5
		'
		Me._imText_5.BackColor = System.Drawing.SystemColors.Control
		Me.imText.SetIndex(Me._imText_5, CType(5, Short))
		Me._imText_5.Location = New System.Drawing.Point(160, 203)
		Me._imText_5.Name = "_imText_5"
		Me._imText_5.ReadOnly = True
		Me._imText_5.Size = New System.Drawing.Size(297, 19)
		Me._imText_5.TabIndex = 18
		'
		'_imText_4
		'
		Me._imText_4.BackColor = System.Drawing.SystemColors.Control
		Me.imText.SetIndex(Me._imText_4, CType(4, Short))
		Me._imText_4.Location = New System.Drawing.Point(160, 143)
		Me._imText_4.Name = "_imText_4"
		Me._imText_4.ReadOnly = True
		Me._imText_4.Size = New System.Drawing.Size(297, 19)
		Me._imText_4.TabIndex = 17
		'
		'_imText_3
		'
		Me._imText_3.BackColor = System.Drawing.SystemColors.Control
		Me.imText.SetIndex(Me._imText_3, CType(3, Short))
		Me._imText_3.Location = New System.Drawing.Point(160, 111)
		Me._imText_3.Name = "_imText_3"
		Me._imText_3.ReadOnly = True
		Me._imText_3.Size = New System.Drawing.Size(297, 19)
		Me._imText_3.TabIndex = 16
		'
		'_imText_2
		'
		Me._imText_2.BackColor = System.Drawing.SystemColors.Control
		Me.imText.SetIndex(Me._imText_2, CType(2, Short))
		Me._imText_2.Location = New System.Drawing.Point(160, 80)
		Me._imText_2.Name = "_imText_2"
		Me._imText_2.ReadOnly = True
		Me._imText_2.Size = New System.Drawing.Size(297, 19)
		Me._imText_2.TabIndex = 15
		'
		'_imText_1
		'
		Me._imText_1.BackColor = System.Drawing.SystemColors.Control
		Me.imText.SetIndex(Me._imText_1, CType(1, Short))
		Me._imText_1.Location = New System.Drawing.Point(160, 47)
		Me._imText_1.Name = "_imText_1"
		Me._imText_1.ReadOnly = True
		Me._imText_1.Size = New System.Drawing.Size(297, 19)
		Me._imText_1.TabIndex = 14
		'
		'_imText_0
		'
		Me._imText_0.BackColor = System.Drawing.SystemColors.Control
		Me.imText.SetIndex(Me._imText_0, CType(0, Short))
		Me._imText_0.Location = New System.Drawing.Point(160, 10)
		Me._imText_0.Name = "_imText_0"
		Me._imText_0.ReadOnly = True
		Me._imText_0.Size = New System.Drawing.Size(297, 19)
		Me._imText_0.TabIndex = 13
		'
		'V000F
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(592, 391)
		Me.Controls.Add(Me._VSE_1)
		Me.Controls.Add(Me._VSE_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.HelpButton = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(608, 428)
		Me.Name = "V000F"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "プロパティ"
		Me._VSE_0.ResumeLayout(False)
		Me._VSE_1.ResumeLayout(False)
		Me._VSE_1.PerformLayout()
		CType(Me._ImNumber_11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._ImNumber_8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._ImNumber_7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imText, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RadioButtonArray, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents _imText_0 As System.Windows.Forms.TextBox
    Friend WithEvents _imText_6 As System.Windows.Forms.TextBox
    Friend WithEvents _imText_5 As System.Windows.Forms.TextBox
    Friend WithEvents _imText_4 As System.Windows.Forms.TextBox
    Friend WithEvents _imText_3 As System.Windows.Forms.TextBox
    Friend WithEvents _imText_2 As System.Windows.Forms.TextBox
    Friend WithEvents _imText_1 As System.Windows.Forms.TextBox
    Friend WithEvents _imText_9 As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_7 As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents _imText_10 As System.Windows.Forms.TextBox
    Friend WithEvents _ImNumber_11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _RadioButton_0 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButtonArray As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Friend WithEvents _RadioButton_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _RadioButton_2 As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
#End Region
End Class
