<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Q000F
#Region "Windows フォーム デザイナによって生成されたコード "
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
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更することができます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me._Command_1 = New System.Windows.Forms.Button
		Me._VSE_0 = New System.Windows.Forms.Label
		Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_Command_1
		'
		Me._Command_1.BackColor = System.Drawing.SystemColors.Control
		Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
		Me._Command_1.Location = New System.Drawing.Point(151, 41)
		Me._Command_1.Name = "_Command_1"
		Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_1.Size = New System.Drawing.Size(90, 25)
		Me._Command_1.TabIndex = 2
		Me._Command_1.Text = "ｷｬﾝｾﾙ"
		Me._Command_1.UseVisualStyleBackColor = False
		Me._Command_1.Visible = False
		'
		'_VSE_0
		'
		Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Fill
		Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
		Me._VSE_0.Location = New System.Drawing.Point(0, 0)
		Me._VSE_0.Name = "_VSE_0"
		Me._VSE_0.Size = New System.Drawing.Size(392, 106)
		Me._VSE_0.TabIndex = 3
		Me._VSE_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Q000F
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(392, 106)
		Me.ControlBox = False
		Me.Controls.Add(Me._Command_1)
		Me.Controls.Add(Me._VSE_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.HelpButton = True
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Q000F"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "中止"
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Friend WithEvents _VSE_0 As System.Windows.Forms.Label
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
#End Region
End Class
