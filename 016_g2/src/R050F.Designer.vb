<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class R050F
#Region "Windows フォーム デザイナによって生成されたコード "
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
    Public WithEvents _Combo_1 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_6 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_0 As System.Windows.Forms.ComboBox
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents ImNumber As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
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
        Me._ImNumber_5 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_4 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_3 = New System.Windows.Forms.NumericUpDown
        Me._Label_6 = New System.Windows.Forms.Label
        Me._Label_5 = New System.Windows.Forms.Label
        Me._Label_4 = New System.Windows.Forms.Label
        Me._Label_3 = New System.Windows.Forms.Label
        Me._Label_2 = New System.Windows.Forms.Label
        Me._ImNumber_2 = New System.Windows.Forms.NumericUpDown
        Me._Label_1 = New System.Windows.Forms.Label
        Me._Label_0 = New System.Windows.Forms.Label
        Me._Combo_1 = New System.Windows.Forms.ComboBox
        Me._Combo_6 = New System.Windows.Forms.ComboBox
        Me._Combo_0 = New System.Windows.Forms.ComboBox
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ImNumber = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        CType(Me._ImNumber_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).BeginInit()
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
        VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(416, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 253)
        Me._VSE_0.TabIndex = 9
        '
        '_Command_1
        '
        Me._Command_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
        Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
        Me._Command_1.Location = New System.Drawing.Point(8, 48)
        Me._Command_1.Name = "_Command_1"
        Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_1.Size = New System.Drawing.Size(90, 25)
        Me._Command_1.TabIndex = 8
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_Command_0
        '
        Me._Command_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_0.ForeColor = System.Drawing.SystemColors.ControlText
        Command_Renamed.SetIndex(Me._Command_0, CType(0, Short))
        Me._Command_0.Location = New System.Drawing.Point(8, 16)
        Me._Command_0.Name = "_Command_0"
        Me._Command_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_0.Size = New System.Drawing.Size(90, 25)
        Me._Command_0.TabIndex = 7
        Me._Command_0.Text = "OK"
        Me._Command_0.UseVisualStyleBackColor = False
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me.CheckBox5)
        Me._VSE_1.Controls.Add(Me.CheckBox4)
        Me._VSE_1.Controls.Add(Me.CheckBox3)
        Me._VSE_1.Controls.Add(Me.CheckBox2)
        Me._VSE_1.Controls.Add(Me._ImNumber_5)
        Me._VSE_1.Controls.Add(Me._ImNumber_4)
        Me._VSE_1.Controls.Add(Me._ImNumber_3)
        Me._VSE_1.Controls.Add(Me._Label_6)
        Me._VSE_1.Controls.Add(Me._Label_5)
        Me._VSE_1.Controls.Add(Me._Label_4)
        Me._VSE_1.Controls.Add(Me._Label_3)
        Me._VSE_1.Controls.Add(Me._Label_2)
        Me._VSE_1.Controls.Add(Me._ImNumber_2)
        Me._VSE_1.Controls.Add(Me._Label_1)
        Me._VSE_1.Controls.Add(Me._Label_0)
        Me._VSE_1.Controls.Add(Me._Combo_1)
        Me._VSE_1.Controls.Add(Me._Combo_6)
        Me._VSE_1.Controls.Add(Me._Combo_0)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(416, 253)
        Me._VSE_1.TabIndex = 10
        '
        '_ImNumber_5
        '
        Me._ImNumber_5.Location = New System.Drawing.Point(111, 184)
        Me._ImNumber_5.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_5.Name = "_ImNumber_5"
        Me._ImNumber_5.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_5.TabIndex = 61
        Me._ImNumber_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_4
        '
        Me._ImNumber_4.Location = New System.Drawing.Point(111, 152)
        Me._ImNumber_4.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_4.Name = "_ImNumber_4"
        Me._ImNumber_4.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_4.TabIndex = 60
        Me._ImNumber_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_3
        '
        Me._ImNumber_3.Location = New System.Drawing.Point(111, 120)
        Me._ImNumber_3.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_3.Name = "_ImNumber_3"
        Me._ImNumber_3.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_3.TabIndex = 59
        Me._ImNumber_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_6
        '
        Me._Label_6.Location = New System.Drawing.Point(3, 216)
        Me._Label_6.Name = "_Label_6"
        Me._Label_6.Size = New System.Drawing.Size(92, 19)
        Me._Label_6.TabIndex = 58
        Me._Label_6.Text = "出力方法："
        '
        '_Label_5
        '
        Me._Label_5.Location = New System.Drawing.Point(3, 184)
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.Size = New System.Drawing.Size(92, 19)
        Me._Label_5.TabIndex = 57
        Me._Label_5.Text = "ﾚｺｰﾄﾞ："
        '
        '_Label_4
        '
        Me._Label_4.Location = New System.Drawing.Point(3, 152)
        Me._Label_4.Name = "_Label_4"
        Me._Label_4.Size = New System.Drawing.Size(92, 19)
        Me._Label_4.TabIndex = 56
        Me._Label_4.Text = "ｽﾃｯﾌﾟ："
        '
        '_Label_3
        '
        Me._Label_3.Location = New System.Drawing.Point(3, 120)
        Me._Label_3.Name = "_Label_3"
        Me._Label_3.Size = New System.Drawing.Size(92, 19)
        Me._Label_3.TabIndex = 55
        Me._Label_3.Text = "終了："
        '
        '_Label_2
        '
        Me._Label_2.Location = New System.Drawing.Point(3, 88)
        Me._Label_2.Name = "_Label_2"
        Me._Label_2.Size = New System.Drawing.Size(92, 19)
        Me._Label_2.TabIndex = 54
        Me._Label_2.Text = "開始："
        '
        '_ImNumber_2
        '
        Me._ImNumber_2.Location = New System.Drawing.Point(111, 88)
        Me._ImNumber_2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_2.Name = "_ImNumber_2"
        Me._ImNumber_2.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_2.TabIndex = 53
        Me._ImNumber_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_1
        '
        Me._Label_1.Location = New System.Drawing.Point(3, 56)
        Me._Label_1.Name = "_Label_1"
        Me._Label_1.Size = New System.Drawing.Size(92, 19)
        Me._Label_1.TabIndex = 45
        Me._Label_1.Text = "方向："
        '
        '_Label_0
        '
        Me._Label_0.Location = New System.Drawing.Point(3, 16)
        Me._Label_0.Name = "_Label_0"
        Me._Label_0.Size = New System.Drawing.Size(92, 19)
        Me._Label_0.TabIndex = 44
        Me._Label_0.Text = "階層区分："
        '
        '_Combo_1
        '
        Me._Combo_1.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_1.ForeColor = System.Drawing.SystemColors.WindowText
        Combo.SetIndex(Me._Combo_1, CType(1, Short))
        Me._Combo_1.Items.AddRange(New Object() {"下向き", "右向き"})
        Me._Combo_1.Location = New System.Drawing.Point(111, 56)
        Me._Combo_1.Name = "_Combo_1"
        Me._Combo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_1.Size = New System.Drawing.Size(297, 20)
        Me._Combo_1.TabIndex = 1
        Me._Combo_1.Tag = ""
        '
        '_Combo_6
        '
        Me._Combo_6.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_6.ForeColor = System.Drawing.SystemColors.WindowText
        Combo.SetIndex(Me._Combo_6, CType(6, Short))
        Me._Combo_6.Location = New System.Drawing.Point(111, 216)
        Me._Combo_6.Name = "_Combo_6"
        Me._Combo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_6.Size = New System.Drawing.Size(297, 20)
        Me._Combo_6.TabIndex = 6
        Me._Combo_6.Tag = "出力方法："
        '
        '_Combo_0
        '
        Me._Combo_0.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_0.ForeColor = System.Drawing.SystemColors.WindowText
        Combo.SetIndex(Me._Combo_0, CType(0, Short))
        Me._Combo_0.Location = New System.Drawing.Point(111, 16)
        Me._Combo_0.Name = "_Combo_0"
        Me._Combo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_0.Size = New System.Drawing.Size(297, 20)
        Me._Combo_0.TabIndex = 0
        Me._Combo_0.Tag = ""
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(114, 92)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 62
        Me.CheckBox2.Tag = "2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(114, 123)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 63
        Me.CheckBox3.Tag = "3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(114, 154)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 64
        Me.CheckBox4.Tag = "4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Location = New System.Drawing.Point(114, 186)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 65
        Me.CheckBox5.Tag = "5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'R050F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(525, 253)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(541, 290)
        Me.Name = "R050F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ　（階層表）"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        CType(Me._ImNumber_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _Label_0 As System.Windows.Forms.Label
    Friend WithEvents _Label_1 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _Label_6 As System.Windows.Forms.Label
    Friend WithEvents _Label_5 As System.Windows.Forms.Label
    Friend WithEvents _Label_4 As System.Windows.Forms.Label
    Friend WithEvents _Label_3 As System.Windows.Forms.Label
    Friend WithEvents _Label_2 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
#End Region 
End Class
