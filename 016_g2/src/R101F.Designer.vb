<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class R101F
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
	Public WithEvents _Combo_13 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_10 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_12 As System.Windows.Forms.ComboBox
	Public WithEvents _CommandBtn_11 As System.Windows.Forms.Button
	Public WithEvents _Label_11 As System.Windows.Forms.Label
	Public WithEvents _VSE_1 As System.Windows.Forms.Panel
	Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents CommandBtn As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._Command_1 = New System.Windows.Forms.Button
        Me._Command_0 = New System.Windows.Forms.Button
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._ImNumber_8 = New System.Windows.Forms.NumericUpDown
        Me._Label_12 = New System.Windows.Forms.Label
        Me._Label_1 = New System.Windows.Forms.Label
        Me._Label_10 = New System.Windows.Forms.Label
        Me._Label_8 = New System.Windows.Forms.Label
        Me._Label_13 = New System.Windows.Forms.Label
        Me._Combo_13 = New System.Windows.Forms.ComboBox
        Me._Combo_10 = New System.Windows.Forms.ComboBox
        Me._Combo_12 = New System.Windows.Forms.ComboBox
        Me._CommandBtn_11 = New System.Windows.Forms.Button
        Me._Label_11 = New System.Windows.Forms.Label
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.CommandBtn = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        CType(Me._ImNumber_8, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me._VSE_0.Size = New System.Drawing.Size(109, 166)
        Me._VSE_0.TabIndex = 3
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
        Me._Command_1.TabIndex = 2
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
        Me._Command_0.TabIndex = 1
        Me._Command_0.Text = "OK"
        Me._Command_0.UseVisualStyleBackColor = False
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me.CheckBox8)
        Me._VSE_1.Controls.Add(Me._ImNumber_8)
        Me._VSE_1.Controls.Add(Me._Label_12)
        Me._VSE_1.Controls.Add(Me._Label_1)
        Me._VSE_1.Controls.Add(Me._Label_10)
        Me._VSE_1.Controls.Add(Me._Label_8)
        Me._VSE_1.Controls.Add(Me._Label_13)
        Me._VSE_1.Controls.Add(Me._Combo_13)
        Me._VSE_1.Controls.Add(Me._Combo_10)
        Me._VSE_1.Controls.Add(Me._Combo_12)
        Me._VSE_1.Controls.Add(Me._CommandBtn_11)
        Me._VSE_1.Controls.Add(Me._Label_11)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(416, 166)
        Me._VSE_1.TabIndex = 4
        '
        '_ImNumber_8
        '
        Me._ImNumber_8.Location = New System.Drawing.Point(112, 40)
        Me._ImNumber_8.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_8.Name = "_ImNumber_8"
        Me._ImNumber_8.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_8.TabIndex = 50
        Me._ImNumber_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_12
        '
        Me.Label.SetIndex(Me._Label_12, CType(12, Short))
        Me._Label_12.Location = New System.Drawing.Point(10, 136)
        Me._Label_12.Name = "_Label_12"
        Me._Label_12.Size = New System.Drawing.Size(92, 19)
        Me._Label_12.TabIndex = 49
        Me._Label_12.Text = "日付書式："
        '
        '_Label_1
        '
        Me.Label.SetIndex(Me._Label_1, CType(1, Short))
        Me._Label_1.Location = New System.Drawing.Point(10, 104)
        Me._Label_1.Name = "_Label_1"
        Me._Label_1.Size = New System.Drawing.Size(92, 19)
        Me._Label_1.TabIndex = 48
        Me._Label_1.Text = "文字色："
        '
        '_Label_10
        '
        Me.Label.SetIndex(Me._Label_10, CType(10, Short))
        Me._Label_10.Location = New System.Drawing.Point(10, 72)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.Size = New System.Drawing.Size(92, 19)
        Me._Label_10.TabIndex = 47
        Me._Label_10.Text = "出力："
        '
        '_Label_8
        '
        Me.Label.SetIndex(Me._Label_8, CType(8, Short))
        Me._Label_8.Location = New System.Drawing.Point(10, 40)
        Me._Label_8.Name = "_Label_8"
        Me._Label_8.Size = New System.Drawing.Size(92, 19)
        Me._Label_8.TabIndex = 46
        Me._Label_8.Text = "文字ｻｲｽﾞ："
        '
        '_Label_13
        '
        Me.Label.SetIndex(Me._Label_13, CType(13, Short))
        Me._Label_13.Location = New System.Drawing.Point(10, 8)
        Me._Label_13.Name = "_Label_13"
        Me._Label_13.Size = New System.Drawing.Size(92, 19)
        Me._Label_13.TabIndex = 45
        Me._Label_13.Text = "出力種類："
        '
        '_Combo_13
        '
        Me._Combo_13.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_13, CType(13, Short))
        Me._Combo_13.Location = New System.Drawing.Point(112, 8)
        Me._Combo_13.Name = "_Combo_13"
        Me._Combo_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_13.Size = New System.Drawing.Size(297, 20)
        Me._Combo_13.TabIndex = 9
        Me._Combo_13.Tag = ""
        '
        '_Combo_10
        '
        Me._Combo_10.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_10, CType(10, Short))
        Me._Combo_10.Location = New System.Drawing.Point(112, 72)
        Me._Combo_10.Name = "_Combo_10"
        Me._Combo_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_10.Size = New System.Drawing.Size(297, 20)
        Me._Combo_10.TabIndex = 7
        Me._Combo_10.Tag = ""
        '
        '_Combo_12
        '
        Me._Combo_12.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_12, CType(12, Short))
        Me._Combo_12.Items.AddRange(New Object() {"yyyy/mm/dd", "yy/mm/dd", "yyyy年mm月dd日", "yy年mm月dd日", "mm/dd/yy", "mm/dd/yyyy", "dd/mm/yy", "dd/mm/yyyy", "ggg ee年mm月dd日", "gg ee年mm月dd日", "g ee年mm月dd日", "mm/dd", "mm月dd日", "mm/dd", "dd/mm"})
        Me._Combo_12.Location = New System.Drawing.Point(112, 136)
        Me._Combo_12.Name = "_Combo_12"
        Me._Combo_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_12.Size = New System.Drawing.Size(297, 20)
        Me._Combo_12.TabIndex = 6
        Me._Combo_12.Tag = ""
        '
        '_CommandBtn_11
        '
        Me._CommandBtn_11.BackColor = System.Drawing.SystemColors.Control
        Me._CommandBtn_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._CommandBtn_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandBtn.SetIndex(Me._CommandBtn_11, CType(11, Short))
        Me._CommandBtn_11.Location = New System.Drawing.Point(392, 104)
        Me._CommandBtn_11.Name = "_CommandBtn_11"
        Me._CommandBtn_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CommandBtn_11.Size = New System.Drawing.Size(18, 27)
        Me._CommandBtn_11.TabIndex = 5
        Me._CommandBtn_11.Text = "_"
        Me._CommandBtn_11.UseVisualStyleBackColor = False
        '
        '_Label_11
        '
        Me._Label_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_11, CType(11, Short))
        Me._Label_11.Location = New System.Drawing.Point(112, 104)
        Me._Label_11.Name = "_Label_11"
        Me._Label_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_11.Size = New System.Drawing.Size(281, 25)
        Me._Label_11.TabIndex = 8
        Me._Label_11.Tag = ""
        Me._Label_11.Text = "色"
        Me._Label_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Location = New System.Drawing.Point(116, 44)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 57
        Me.CheckBox8.Tag = "8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'R101F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(525, 166)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(541, 203)
        Me.Name = "R101F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ　（工程表　工程年月）"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        CType(Me._ImNumber_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _Label_1 As System.Windows.Forms.Label
    Friend WithEvents _Label_10 As System.Windows.Forms.Label
    Friend WithEvents _Label_8 As System.Windows.Forms.Label
    Friend WithEvents _Label_13 As System.Windows.Forms.Label
    Friend WithEvents _Label_12 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
#End Region
End Class
