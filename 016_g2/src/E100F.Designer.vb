<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class E100F
#Region "Windows Form デザイナで生成されたコード "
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
	Public ToolTip As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip = New System.Windows.Forms.ToolTip(components)
		Me.TabControl1 = New System.Windows.Forms.TabControl
		Me.TabPage1 = New System.Windows.Forms.TabPage
		Me.TabControl2 = New System.Windows.Forms.TabControl
		Me.Sheet0 = New System.Windows.Forms.TabPage
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabControl2.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip
		'
		Me.ToolTip.IsBalloon = True
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TabControl1.Location = New System.Drawing.Point(6, 6)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(866, 719)
		Me.TabControl1.TabIndex = 1
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.TabControl2)
		Me.TabPage1.Location = New System.Drawing.Point(4, 23)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(6)
		Me.TabPage1.Size = New System.Drawing.Size(858, 692)
		Me.TabPage1.TabIndex = 0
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
		Me.TabControl2.Size = New System.Drawing.Size(846, 680)
		Me.TabControl2.TabIndex = 1
		'
		'Sheet0
		'
		Me.Sheet0.Location = New System.Drawing.Point(4, 4)
		Me.Sheet0.Name = "Sheet0"
		Me.Sheet0.Padding = New System.Windows.Forms.Padding(3)
		Me.Sheet0.Size = New System.Drawing.Size(838, 653)
		Me.Sheet0.TabIndex = 0
		Me.Sheet0.Text = "Sheet0"
		Me.Sheet0.UseVisualStyleBackColor = True
		'
		'E100F
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(878, 731)
		Me.ControlBox = False
		Me.Controls.Add(Me.TabControl1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.HelpButton = True
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "E100F"
		Me.Padding = New System.Windows.Forms.Padding(6)
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "基本設定"
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabControl2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents TabControl2 As System.Windows.Forms.TabControl
	Public WithEvents Sheet0 As System.Windows.Forms.TabPage
	Public WithEvents TabControl1 As System.Windows.Forms.TabControl
#End Region 
End Class
