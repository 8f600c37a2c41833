<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class E300F
#Region "Windows フォーム デザイナによって生成されたコード "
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
	Public ToolTip As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(E300F))
		Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
		Me.TabControl1 = New System.Windows.Forms.TabControl
		Me.TabPage1 = New System.Windows.Forms.TabPage
		Me.TabControl2 = New System.Windows.Forms.TabControl
		Me.Sheet0 = New System.Windows.Forms.TabPage
		Me.AxFramer0 = New AxDSOFramer.AxFramerControl
		Me.Panel0 = New System.Windows.Forms.Panel
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabControl2.SuspendLayout()
		Me.Sheet0.SuspendLayout()
		CType(Me.AxFramer0, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(6)
		Me.TabPage1.Size = New System.Drawing.Size(858, 693)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Tag = "このﾃﾝﾌﾟﾚｰﾄには入力項目はありません。　出力ｲﾒｰｼﾞを直接編集してください。"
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
		Me.TabControl2.Size = New System.Drawing.Size(846, 681)
		Me.TabControl2.TabIndex = 1
		'
		'Sheet0
		'
		Me.Sheet0.Controls.Add(Me.AxFramer0)
		Me.Sheet0.Controls.Add(Me.Panel0)
		Me.Sheet0.Location = New System.Drawing.Point(4, 4)
		Me.Sheet0.Name = "Sheet0"
		Me.Sheet0.Padding = New System.Windows.Forms.Padding(3)
		Me.Sheet0.Size = New System.Drawing.Size(838, 655)
		Me.Sheet0.TabIndex = 0
		Me.Sheet0.Text = "Sheet0"
		Me.Sheet0.UseVisualStyleBackColor = True
		'
		'AxFramer0
		'
		Me.AxFramer0.Enabled = True
		Me.AxFramer0.Location = New System.Drawing.Point(0, 0)
		Me.AxFramer0.Name = "AxFramer0"
		Me.AxFramer0.OcxState = CType(resources.GetObject("AxFramer0.OcxState"), System.Windows.Forms.AxHost.State)
		Me.AxFramer0.Size = New System.Drawing.Size(0, 0)
		Me.AxFramer0.TabIndex = 2
		'
		'Panel0
		'
		Me.Panel0.Location = New System.Drawing.Point(6, 6)
		Me.Panel0.Name = "Panel0"
		Me.Panel0.Size = New System.Drawing.Size(36, 36)
		Me.Panel0.TabIndex = 1
		'
		'E300F
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(878, 731)
		Me.ControlBox = False
		Me.Controls.Add(Me.TabControl1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.HelpButton = True
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "E300F"
		Me.Padding = New System.Windows.Forms.Padding(6)
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "表"
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabControl2.ResumeLayout(False)
		Me.Sheet0.ResumeLayout(False)
		CType(Me.AxFramer0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents TabControl2 As System.Windows.Forms.TabControl
	Public WithEvents Sheet0 As System.Windows.Forms.TabPage
	Public WithEvents TabControl1 As System.Windows.Forms.TabControl
	Public WithEvents Panel0 As System.Windows.Forms.Panel
	Public WithEvents AxFramer0 As AxDSOFramer.AxFramerControl
#End Region 
End Class
