<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class P000F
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
	Public WithEvents _Option0_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option0_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Label_2 As System.Windows.Forms.Label
	Public WithEvents _Label_1 As System.Windows.Forms.Label
	Public WithEvents _Label_0 As System.Windows.Forms.Label
	Public WithEvents _VSE_2 As System.Windows.Forms.Panel
	Public WithEvents _VSE_1 As System.Windows.Forms.Panel
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Public WithEvents _Command_0 As System.Windows.Forms.Button
	Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Option0 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更可能です。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Option0_1 = New System.Windows.Forms.RadioButton
        Me._Option0_0 = New System.Windows.Forms.RadioButton
        Me._VSE_2 = New System.Windows.Forms.Panel
        Me._Option1_1 = New System.Windows.Forms.RadioButton
        Me._Option1_0 = New System.Windows.Forms.RadioButton
        Me._Option1_2 = New System.Windows.Forms.RadioButton
        Me._Label_2 = New System.Windows.Forms.Label
        Me._Label_1 = New System.Windows.Forms.Label
        Me._Label_0 = New System.Windows.Forms.Label
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._Command_1 = New System.Windows.Forms.Button
        Me._Command_0 = New System.Windows.Forms.Button
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
        Me.Option0 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
        Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(components)
        Me._VSE_1.SuspendLayout()
        Me._VSE_2.SuspendLayout()
        Me._VSE_0.SuspendLayout()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ToolTip1.IsBalloon = True
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me._Option0_1)
        Me._VSE_1.Controls.Add(Me._Option0_0)
        Me._VSE_1.Controls.Add(Me._VSE_2)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(416, 280)
        Me._VSE_1.TabIndex = 7
        Me._Option0_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option0_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option0.SetIndex(Me._Option0_1, CType(1, Short))
        Me._Option0_1.Location = New System.Drawing.Point(16, 248)
        Me._Option0_1.Name = "_Option0_1"
        Me._Option0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option0_1.Size = New System.Drawing.Size(393, 25)
        Me._Option0_1.TabIndex = 3
        Me._Option0_1.TabStop = True
        Me._Option0_1.Text = "ﾍﾟｰｼﾞ番号出力しない"
        Me._Option0_1.UseVisualStyleBackColor = False
        Me._Option0_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option0_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option0_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option0.SetIndex(Me._Option0_0, CType(0, Short))
        Me._Option0_0.Location = New System.Drawing.Point(16, 8)
        Me._Option0_0.Name = "_Option0_0"
        Me._Option0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option0_0.Size = New System.Drawing.Size(393, 25)
        Me._Option0_0.TabIndex = 0
        Me._Option0_0.TabStop = True
        Me._Option0_0.Text = "ﾍﾟｰｼﾞ番号出力する"
        Me._Option0_0.UseVisualStyleBackColor = False
        Me._VSE_2.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_2.Controls.Add(Me._Option1_1)
        Me._VSE_2.Controls.Add(Me._Option1_0)
        Me._VSE_2.Controls.Add(Me._Option1_2)
        Me._VSE_2.Controls.Add(Me._Label_2)
        Me._VSE_2.Controls.Add(Me._Label_1)
        Me._VSE_2.Controls.Add(Me._Label_0)
        Me._VSE_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_2, CType(2, Short))
        Me._VSE_2.Location = New System.Drawing.Point(48, 40)
        Me._VSE_2.Name = "_VSE_2"
        Me._VSE_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_2.Size = New System.Drawing.Size(353, 193)
        Me._VSE_2.TabIndex = 8
        Me._Option1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
        Me._Option1_1.Location = New System.Drawing.Point(24, 80)
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_1.Size = New System.Drawing.Size(321, 25)
        Me._Option1_1.TabIndex = 9
        Me._Option1_1.TabStop = True
        Me._Option1_1.Text = "複数テンプレートのみ枝番出力"
        Me._Option1_1.UseVisualStyleBackColor = False
        Me._Option1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
        Me._Option1_0.Location = New System.Drawing.Point(24, 24)
        Me._Option1_0.Name = "_Option1_0"
        Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_0.Size = New System.Drawing.Size(321, 25)
        Me._Option1_0.TabIndex = 1
        Me._Option1_0.TabStop = True
        Me._Option1_0.Text = "全ページ枝番出力"
        Me._Option1_0.UseVisualStyleBackColor = False
        Me._Option1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Option1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_2, CType(2, Short))
        Me._Option1_2.Location = New System.Drawing.Point(24, 136)
        Me._Option1_2.Name = "_Option1_2"
        Me._Option1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_2.Size = New System.Drawing.Size(321, 25)
        Me._Option1_2.TabIndex = 2
        Me._Option1_2.TabStop = True
        Me._Option1_2.Text = "通し番号出力"
        Me._Option1_2.UseVisualStyleBackColor = False
        Me._Label_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_2, CType(2, Short))
        Me._Label_2.Location = New System.Drawing.Point(56, 161)
        Me._Label_2.Name = "_Label_2"
        Me._Label_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_2.Size = New System.Drawing.Size(289, 25)
        Me._Label_2.TabIndex = 12
        Me._Label_2.Text = "例) 1, 2, 3, 4"
        Me._Label_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_1, CType(1, Short))
        Me._Label_1.Location = New System.Drawing.Point(56, 105)
        Me._Label_1.Name = "_Label_1"
        Me._Label_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_1.Size = New System.Drawing.Size(289, 25)
        Me._Label_1.TabIndex = 11
        Me._Label_1.Text = "例) 1, 2-1, 2-2, 3"
        Me._Label_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_0, CType(0, Short))
        Me._Label_0.Location = New System.Drawing.Point(56, 49)
        Me._Label_0.Name = "_Label_0"
        Me._Label_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_0.Size = New System.Drawing.Size(289, 25)
        Me._Label_0.TabIndex = 10
        Me._Label_0.Text = "例) 1-1, 2-1, 2-2, 3-1"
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
        Me._VSE_0.Size = New System.Drawing.Size(109, 280)
        Me._VSE_0.TabIndex = 6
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
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(525, 280)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "P000F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "出力設定"
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_2.ResumeLayout(False)
        Me._VSE_0.ResumeLayout(False)
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
