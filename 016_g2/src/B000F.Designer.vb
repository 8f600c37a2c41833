<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class B000F
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
	Public WithEvents Check As System.Windows.Forms.CheckBox
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Public WithEvents Image0 As System.Windows.Forms.PictureBox
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._Command_1 = New System.Windows.Forms.Button
        Me._Command_2 = New System.Windows.Forms.Button
        Me._Command_3 = New System.Windows.Forms.Button
        Me._Command_0 = New System.Windows.Forms.Button
        Me.Check = New System.Windows.Forms.CheckBox
        Me.Image0 = New System.Windows.Forms.PictureBox
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        CType(Me.Image0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        '_Command_1
        '
        Me._Command_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me._Command_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._Command_1.ForeColor = System.Drawing.Color.Transparent
        Me.Command_Renamed.SetIndex(Me._Command_1, System.Convert.ToInt16(1))
        Me._Command_1.Location = New System.Drawing.Point(191, 165)
        Me._Command_1.Name = "_Command_1"
        Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_1.Size = New System.Drawing.Size(340, 36)
        Me._Command_1.TabIndex = 0
        Me._Command_1.Tag = ""
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_Command_2
        '
        Me._Command_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me._Command_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._Command_2.ForeColor = System.Drawing.Color.Transparent
        Me.Command_Renamed.SetIndex(Me._Command_2, System.Convert.ToInt16(2))
        Me._Command_2.Location = New System.Drawing.Point(191, 204)
        Me._Command_2.Name = "_Command_2"
        Me._Command_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_2.Size = New System.Drawing.Size(340, 36)
        Me._Command_2.TabIndex = 1
        Me._Command_2.Tag = ""
        Me._Command_2.UseVisualStyleBackColor = False
        '
        '_Command_3
        '
        Me._Command_3.BackColor = System.Drawing.SystemColors.Control
        Me._Command_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me._Command_3.Enabled = False
        Me._Command_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._Command_3.ForeColor = System.Drawing.Color.Transparent
        Me.Command_Renamed.SetIndex(Me._Command_3, System.Convert.ToInt16(3))
        Me._Command_3.Location = New System.Drawing.Point(191, 244)
        Me._Command_3.Name = "_Command_3"
        Me._Command_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_3.Size = New System.Drawing.Size(340, 36)
        Me._Command_3.TabIndex = 2
        Me._Command_3.Tag = ""
        Me._Command_3.UseVisualStyleBackColor = False
        '
        '_Command_0
        '
        Me._Command_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me._Command_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._Command_0.ForeColor = System.Drawing.Color.Transparent
        Me.Command_Renamed.SetIndex(Me._Command_0, System.Convert.ToInt16(0))
        Me._Command_0.Location = New System.Drawing.Point(465, 283)
        Me._Command_0.Name = "_Command_0"
        Me._Command_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_0.Size = New System.Drawing.Size(66, 36)
        Me._Command_0.TabIndex = 3
        Me._Command_0.UseVisualStyleBackColor = False
        '
        'Check
        '
        Me.Check.BackColor = System.Drawing.SystemColors.Control
        Me.Check.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.Location = New System.Drawing.Point(190, 336)
        Me.Check.Name = "Check"
        Me.Check.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check.Size = New System.Drawing.Size(15, 15)
        Me.Check.TabIndex = 5
        Me.Check.UseVisualStyleBackColor = False
        Me.Check.Visible = False
        '
        'Image0
        '
        Me.Image0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image0.Dock = System.Windows.Forms.DockStyle.Left
        Me.Image0.Location = New System.Drawing.Point(0, 0)
        Me.Image0.Name = "Image0"
        Me.Image0.Size = New System.Drawing.Size(555, 373)
        Me.Image0.TabIndex = 14
        Me.Image0.TabStop = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Right
        Me.WebBrowser1.Location = New System.Drawing.Point(552, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(402, 373)
        Me.WebBrowser1.TabIndex = 15
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(531, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'B000F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(954, 373)
        Me.Controls.Add(Me._Command_3)
        Me.Controls.Add(Me._Command_2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me._Command_0)
        Me.Controls.Add(Me._Command_1)
        Me.Controls.Add(Me.Check)
        Me.Controls.Add(Me.Image0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "B000F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "ｽﾀｰﾄﾒﾆｭｰ"
        Me.Text = "ｽﾀｰﾄﾒﾆｭｰ"
        CType(Me.Image0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
	Public WithEvents _Command_2 As System.Windows.Forms.Button
	Public WithEvents _Command_3 As System.Windows.Forms.Button
#End Region 
End Class
