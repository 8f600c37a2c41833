<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class F102F
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents _Command_5 As System.Windows.Forms.Button
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Public WithEvents _Command_0 As System.Windows.Forms.Button
	Public WithEvents _VSE_0 As System.Windows.Forms.Panel
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents TDBGrid As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._VSE_0 = New System.Windows.Forms.Panel
		Me._Command_5 = New System.Windows.Forms.Button
		Me._Command_1 = New System.Windows.Forms.Button
		Me._Command_0 = New System.Windows.Forms.Button
		Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.TDBGrid = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
		Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Label1 = New System.Windows.Forms.Label
		Me.FpSpread4 = New FarPoint.Win.Spread.FpSpread
		Me.FpSpread4_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me._VSE_0.SuspendLayout()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TDBGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.FpSpread4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.FpSpread4_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.ToolTip1.IsBalloon = True
		Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
		Me._VSE_0.Controls.Add(Me._Command_5)
		Me._VSE_0.Controls.Add(Me._Command_1)
		Me._VSE_0.Controls.Add(Me._Command_0)
		Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
		Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
		Me._VSE_0.Location = New System.Drawing.Point(883, 0)
		Me._VSE_0.Name = "_VSE_0"
		Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._VSE_0.Size = New System.Drawing.Size(109, 506)
		Me._VSE_0.TabIndex = 2
		Me._Command_5.BackColor = System.Drawing.SystemColors.Control
		Me._Command_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_5, CType(5, Short))
		Me._Command_5.Location = New System.Drawing.Point(8, 240)
		Me._Command_5.Name = "_Command_5"
		Me._Command_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_5.Size = New System.Drawing.Size(90, 25)
		Me._Command_5.TabIndex = 5
		Me._Command_5.Text = "解除"
		Me._Command_5.UseVisualStyleBackColor = False
		Me._Command_1.BackColor = System.Drawing.SystemColors.Control
		Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
		Me._Command_1.Location = New System.Drawing.Point(8, 48)
		Me._Command_1.Name = "_Command_1"
		Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_1.Size = New System.Drawing.Size(90, 25)
		Me._Command_1.TabIndex = 4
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
		Me._Command_0.TabIndex = 3
		Me._Command_0.Text = "OK"
		Me._Command_0.UseVisualStyleBackColor = False
		Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label1.Location = New System.Drawing.Point(0, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(883, 43)
		Me.Label1.TabIndex = 3
		Me.FpSpread4.AccessibleDescription = ""
		Me.FpSpread4.Dock = System.Windows.Forms.DockStyle.Fill
		Me.FpSpread4.Location = New System.Drawing.Point(0, 43)
		Me.FpSpread4.Name = "FpSpread4"
		Me.FpSpread4.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread4_Sheet1})
		Me.FpSpread4.Size = New System.Drawing.Size(883, 463)
		Me.FpSpread4.TabIndex = 4
		Me.FpSpread4_Sheet1.Reset()
		Me.FpSpread4_Sheet1.SheetName = "Sheet1"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(992, 506)
		Me.Controls.Add(Me.FpSpread4)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me._VSE_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.HelpButton = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "F102F"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "ﾘﾝｸ設定"
		Me._VSE_0.ResumeLayout(False)
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TDBGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.FpSpread4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.FpSpread4_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
	Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FpSpread4 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents FpSpread4_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region 
End Class
