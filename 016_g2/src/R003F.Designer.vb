<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class R003F
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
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
    Public WithEvents _Command_0 As Button
    Public WithEvents _Command_1 As Button
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _Check_34 As CheckBox
    Public WithEvents _Combo_35 As ComboBox
    Public WithEvents _Check_30 As CheckBox
    Public WithEvents _Combo_33 As ComboBox
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents ImNumber As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel()
        Me._Command_0 = New System.Windows.Forms.Button()
        Me._Command_1 = New System.Windows.Forms.Button()
        Me._VSE_1 = New System.Windows.Forms.Panel()
        Me._ImNumber_32 = New System.Windows.Forms.NumericUpDown()
        Me._ImNumber_31 = New System.Windows.Forms.NumericUpDown()
        Me._Label_35 = New System.Windows.Forms.Label()
        Me._Label_33 = New System.Windows.Forms.Label()
        Me._Label_32 = New System.Windows.Forms.Label()
        Me._Label_31 = New System.Windows.Forms.Label()
        Me._Check_34 = New System.Windows.Forms.CheckBox()
        Me._Combo_35 = New System.Windows.Forms.ComboBox()
        Me._Check_30 = New System.Windows.Forms.CheckBox()
        Me._Combo_33 = New System.Windows.Forms.ComboBox()
        Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ImNumber = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        CType(Me._ImNumber_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me._VSE_0.Size = New System.Drawing.Size(109, 200)
        Me._VSE_0.TabIndex = 8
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
        Me._Command_0.TabIndex = 6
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
        Me._Command_1.TabIndex = 7
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me.CheckBox32)
        Me._VSE_1.Controls.Add(Me.CheckBox31)
        Me._VSE_1.Controls.Add(Me._ImNumber_32)
        Me._VSE_1.Controls.Add(Me._ImNumber_31)
        Me._VSE_1.Controls.Add(Me._Label_35)
        Me._VSE_1.Controls.Add(Me._Label_33)
        Me._VSE_1.Controls.Add(Me._Label_32)
        Me._VSE_1.Controls.Add(Me._Label_31)
        Me._VSE_1.Controls.Add(Me._Check_34)
        Me._VSE_1.Controls.Add(Me._Combo_35)
        Me._VSE_1.Controls.Add(Me._Check_30)
        Me._VSE_1.Controls.Add(Me._Combo_33)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(416, 200)
        Me._VSE_1.TabIndex = 9
        '
        '_ImNumber_32
        '
        Me._ImNumber_32.Location = New System.Drawing.Point(112, 80)
        Me._ImNumber_32.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_32.Name = "_ImNumber_32"
        Me._ImNumber_32.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_32.TabIndex = 48
        Me._ImNumber_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_31
        '
        Me._ImNumber_31.Location = New System.Drawing.Point(111, 48)
        Me._ImNumber_31.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_31.Name = "_ImNumber_31"
        Me._ImNumber_31.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_31.TabIndex = 47
        Me._ImNumber_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_35
        '
        Me.Label.SetIndex(Me._Label_35, CType(35, Short))
        Me._Label_35.Location = New System.Drawing.Point(10, 168)
        Me._Label_35.Name = "_Label_35"
        Me._Label_35.Size = New System.Drawing.Size(92, 19)
        Me._Label_35.TabIndex = 46
        Me._Label_35.Text = "図の出力位置："
        '
        '_Label_33
        '
        Me.Label.SetIndex(Me._Label_33, CType(33, Short))
        Me._Label_33.Location = New System.Drawing.Point(10, 112)
        Me._Label_33.Name = "_Label_33"
        Me._Label_33.Size = New System.Drawing.Size(92, 19)
        Me._Label_33.TabIndex = 45
        Me._Label_33.Text = "調整方法："
        '
        '_Label_32
        '
        Me.Label.SetIndex(Me._Label_32, CType(32, Short))
        Me._Label_32.Location = New System.Drawing.Point(10, 80)
        Me._Label_32.Name = "_Label_32"
        Me._Label_32.Size = New System.Drawing.Size(92, 19)
        Me._Label_32.TabIndex = 44
        Me._Label_32.Text = "図幅(ｾﾙ)："
        '
        '_Label_31
        '
        Me.Label.SetIndex(Me._Label_31, CType(31, Short))
        Me._Label_31.Location = New System.Drawing.Point(10, 48)
        Me._Label_31.Name = "_Label_31"
        Me._Label_31.Size = New System.Drawing.Size(92, 19)
        Me._Label_31.TabIndex = 43
        Me._Label_31.Text = "図高さ(ｾﾙ)："
        '
        '_Check_34
        '
        Me._Check_34.BackColor = System.Drawing.SystemColors.Control
        Me._Check_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_34, CType(34, Short))
        Me._Check_34.Location = New System.Drawing.Point(112, 136)
        Me._Check_34.Name = "_Check_34"
        Me._Check_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_34.Size = New System.Drawing.Size(297, 25)
        Me._Check_34.TabIndex = 4
        Me._Check_34.Text = "ﾄﾘﾐﾝｸﾞ"
        Me._Check_34.ThreeState = True
        Me._Check_34.UseVisualStyleBackColor = False
        '
        '_Combo_35
        '
        Me._Combo_35.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_35, CType(35, Short))
        Me._Combo_35.Items.AddRange(New Object() {"左上", "右上", "中央", "左下", "右下"})
        Me._Combo_35.Location = New System.Drawing.Point(112, 168)
        Me._Combo_35.Name = "_Combo_35"
        Me._Combo_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_35.Size = New System.Drawing.Size(297, 20)
        Me._Combo_35.TabIndex = 5
        Me._Combo_35.Tag = ""
        '
        '_Check_30
        '
        Me._Check_30.BackColor = System.Drawing.SystemColors.Control
        Me._Check_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_30, CType(30, Short))
        Me._Check_30.Location = New System.Drawing.Point(112, 16)
        Me._Check_30.Name = "_Check_30"
        Me._Check_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_30.Size = New System.Drawing.Size(297, 25)
        Me._Check_30.TabIndex = 0
        Me._Check_30.Text = "図ｻｲｽﾞを自動調整する。"
        Me._Check_30.ThreeState = True
        Me._Check_30.UseVisualStyleBackColor = False
        '
        '_Combo_33
        '
        Me._Combo_33.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_33, CType(33, Short))
        Me._Combo_33.Items.AddRange(New Object() {"標準", "縦横を同じ比率で調整"})
        Me._Combo_33.Location = New System.Drawing.Point(112, 112)
        Me._Combo_33.Name = "_Combo_33"
        Me._Combo_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_33.Size = New System.Drawing.Size(297, 20)
        Me._Combo_33.TabIndex = 3
        Me._Combo_33.Tag = ""
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Checked = True
        Me.CheckBox31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox31.Location = New System.Drawing.Point(118, 52)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox31.TabIndex = 57
        Me.CheckBox31.Tag = "31"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Checked = True
        Me.CheckBox32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox32.Location = New System.Drawing.Point(118, 84)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox32.TabIndex = 58
        Me.CheckBox32.Tag = "32"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'R003F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(525, 200)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MinimumSize = New System.Drawing.Size(541, 237)
        Me.Name = "R003F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ　(図設定）"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        CType(Me._ImNumber_32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _Label_35 As System.Windows.Forms.Label
    Friend WithEvents _Label_33 As System.Windows.Forms.Label
    Friend WithEvents _Label_32 As System.Windows.Forms.Label
    Friend WithEvents _Label_31 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_32 As NumericUpDown
    Friend WithEvents _ImNumber_31 As NumericUpDown
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents CheckBox32 As CheckBox
    Friend WithEvents CheckBox31 As CheckBox
#End Region
End Class
