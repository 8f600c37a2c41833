<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class T200F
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
	Public WithEvents _Command_5 As System.Windows.Forms.Button
	Public WithEvents _Command_4 As System.Windows.Forms.Button
	Public WithEvents _Command_3 As System.Windows.Forms.Button
	Public WithEvents _Command_2 As System.Windows.Forms.Button
	Public WithEvents _Combo_1 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_0 As System.Windows.Forms.ComboBox
	Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents ListView As Microsoft.VisualBasic.Compatibility.VB6.ListViewArray
	Public WithEvents TreeView As Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSIT As Microsoft.VisualBasic.Compatibility.VB6.TabControlArray
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._Command_5 = New System.Windows.Forms.Button
		Me._Command_4 = New System.Windows.Forms.Button
		Me._Command_3 = New System.Windows.Forms.Button
		Me._Command_2 = New System.Windows.Forms.Button
		Me._Combo_1 = New System.Windows.Forms.ComboBox
		Me._Combo_0 = New System.Windows.Forms.ComboBox
		Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
		Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.ListView = New Microsoft.VisualBasic.Compatibility.VB6.ListViewArray(components)
		Me._ListView_0 = New System.Windows.Forms.ListView
		Me.TreeView = New Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray(components)
		Me._TreeView_0 = New System.Windows.Forms.TreeView
		Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(components)
		Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(components)
		Me._VSIT_0 = New System.Windows.Forms.TabControl
		Me.TabPage1 = New System.Windows.Forms.TabPage
		Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
		Me.TabPage2 = New System.Windows.Forms.TabPage
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
		CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ListView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TreeView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VSIT, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._VSIT_0.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.SplitContainer2.Panel1.SuspendLayout()
		Me.SplitContainer2.Panel2.SuspendLayout()
		Me.SplitContainer2.SuspendLayout()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel2.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip1
		'
		Me.ToolTip1.IsBalloon = True
		'
		'_Command_5
		'
		Me._Command_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._Command_5.BackColor = System.Drawing.SystemColors.Control
		Me._Command_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_5, CType(5, Short))
		Me._Command_5.Location = New System.Drawing.Point(601, 0)
		Me._Command_5.Name = "_Command_5"
		Me._Command_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_5.Size = New System.Drawing.Size(33, 25)
		Me._Command_5.TabIndex = 5
		Me._Command_5.Text = "▲"
		Me._Command_5.UseVisualStyleBackColor = False
		'
		'_Command_4
		'
		Me._Command_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._Command_4.BackColor = System.Drawing.SystemColors.Control
		Me._Command_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_4, CType(4, Short))
		Me._Command_4.Location = New System.Drawing.Point(561, 0)
		Me._Command_4.Name = "_Command_4"
		Me._Command_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_4.Size = New System.Drawing.Size(33, 25)
		Me._Command_4.TabIndex = 4
		Me._Command_4.Text = "△"
		Me._Command_4.UseVisualStyleBackColor = False
		'
		'_Command_3
		'
		Me._Command_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._Command_3.BackColor = System.Drawing.SystemColors.Control
		Me._Command_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_3, CType(3, Short))
		Me._Command_3.Location = New System.Drawing.Point(465, 0)
		Me._Command_3.Name = "_Command_3"
		Me._Command_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_3.Size = New System.Drawing.Size(33, 25)
		Me._Command_3.TabIndex = 3
		Me._Command_3.Text = "▼"
		Me._Command_3.UseVisualStyleBackColor = False
		'
		'_Command_2
		'
		Me._Command_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me._Command_2.BackColor = System.Drawing.SystemColors.Control
		Me._Command_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command_Renamed.SetIndex(Me._Command_2, CType(2, Short))
		Me._Command_2.Location = New System.Drawing.Point(425, 0)
		Me._Command_2.Name = "_Command_2"
		Me._Command_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command_2.Size = New System.Drawing.Size(33, 25)
		Me._Command_2.TabIndex = 2
		Me._Command_2.Text = "▽"
		Me._Command_2.UseVisualStyleBackColor = False
		'
		'_Combo_1
		'
		Me._Combo_1.BackColor = System.Drawing.SystemColors.Window
		Me._Combo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Combo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._Combo_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo.SetIndex(Me._Combo_1, CType(1, Short))
		Me._Combo_1.Location = New System.Drawing.Point(24, 48)
		Me._Combo_1.Name = "_Combo_1"
		Me._Combo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Combo_1.Size = New System.Drawing.Size(385, 20)
		Me._Combo_1.TabIndex = 10
		Me._Combo_1.Tag = "項目名："
		Me._Combo_1.Visible = False
		'
		'_Combo_0
		'
		Me._Combo_0.BackColor = System.Drawing.SystemColors.Window
		Me._Combo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Combo_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo.SetIndex(Me._Combo_0, CType(0, Short))
		Me._Combo_0.Location = New System.Drawing.Point(24, 16)
		Me._Combo_0.Name = "_Combo_0"
		Me._Combo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Combo_0.Size = New System.Drawing.Size(385, 20)
		Me._Combo_0.TabIndex = 11
		Me._Combo_0.Tag = "簡易検索："
		Me._Combo_0.Visible = False
		'
		'_ListView_0
		'
		Me._ListView_0.AllowColumnReorder = True
		Me._ListView_0.BackColor = System.Drawing.SystemColors.Window
		Me._ListView_0.Dock = System.Windows.Forms.DockStyle.Fill
		Me._ListView_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._ListView_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._ListView_0.FullRowSelect = True
		Me._ListView_0.HideSelection = False
		Me.ListView.SetIndex(Me._ListView_0, CType(0, Short))
		Me._ListView_0.LabelEdit = True
		Me._ListView_0.Location = New System.Drawing.Point(0, 0)
		Me._ListView_0.Name = "_ListView_0"
		Me._ListView_0.Size = New System.Drawing.Size(497, 163)
		Me._ListView_0.TabIndex = 1
		Me._ListView_0.UseCompatibleStateImageBehavior = False
		'
		'_TreeView_0
		'
		Me._TreeView_0.Dock = System.Windows.Forms.DockStyle.Fill
		Me._TreeView_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._TreeView_0.HideSelection = False
		Me._TreeView_0.Indent = 0
		Me.TreeView.SetIndex(Me._TreeView_0, CType(0, Short))
		Me._TreeView_0.LabelEdit = True
		Me._TreeView_0.Location = New System.Drawing.Point(0, 0)
		Me._TreeView_0.Name = "_TreeView_0"
		Me._TreeView_0.Size = New System.Drawing.Size(298, 163)
		Me._TreeView_0.TabIndex = 0
		'
		'_VSIT_0
		'
		Me._VSIT_0.Controls.Add(Me.TabPage1)
		Me._VSIT_0.Controls.Add(Me.TabPage2)
		Me._VSIT_0.Dock = System.Windows.Forms.DockStyle.Fill
		Me.VSIT.SetIndex(Me._VSIT_0, CType(0, Short))
		Me._VSIT_0.Location = New System.Drawing.Point(6, 6)
		Me._VSIT_0.Name = "_VSIT_0"
		Me._VSIT_0.SelectedIndex = 0
		Me._VSIT_0.Size = New System.Drawing.Size(813, 195)
		Me._VSIT_0.TabIndex = 1
		Me._VSIT_0.TabStop = False
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.SplitContainer2)
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(805, 169)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "階層"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'SplitContainer2
		'
		Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
		Me.SplitContainer2.Name = "SplitContainer2"
		'
		'SplitContainer2.Panel1
		'
		Me.SplitContainer2.Panel1.Controls.Add(Me._TreeView_0)
		'
		'SplitContainer2.Panel2
		'
		Me.SplitContainer2.Panel2.Controls.Add(Me._ListView_0)
		Me.SplitContainer2.Size = New System.Drawing.Size(799, 163)
		Me.SplitContainer2.SplitterDistance = 298
		Me.SplitContainer2.TabIndex = 0
		Me.SplitContainer2.TabStop = False
		'
		'TabPage2
		'
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(805, 169)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "検索"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'SplitContainer1
		'
		Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
		Me.SplitContainer1.IsSplitterFixed = True
		Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer1.Name = "SplitContainer1"
		Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContainer1.Panel1
		'
		Me.SplitContainer1.Panel1.Controls.Add(Me._Command_5)
		Me.SplitContainer1.Panel1.Controls.Add(Me._Command_2)
		Me.SplitContainer1.Panel1.Controls.Add(Me._Command_4)
		Me.SplitContainer1.Panel1.Controls.Add(Me._Command_3)
		'
		'SplitContainer1.Panel2
		'
		Me.SplitContainer1.Panel2.Controls.Add(Me._VSIT_0)
		Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(6)
		Me.SplitContainer1.Size = New System.Drawing.Size(825, 240)
		Me.SplitContainer1.SplitterDistance = 29
		Me.SplitContainer1.TabIndex = 12
		'
		'T200F
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(825, 240)
		Me.Controls.Add(Me.SplitContainer1)
		Me.Controls.Add(Me._Combo_1)
		Me.Controls.Add(Me._Combo_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.HelpButton = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "T200F"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "ｲﾝﾎﾟｰﾄｴｸｽﾎﾟｰﾄ"
		CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ListView, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TreeView, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VSIT, System.ComponentModel.ISupportInitialize).EndInit()
		Me._VSIT_0.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.SplitContainer2.Panel1.ResumeLayout(False)
		Me.SplitContainer2.Panel2.ResumeLayout(False)
		Me.SplitContainer2.ResumeLayout(False)
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.Panel2.ResumeLayout(False)
		Me.SplitContainer1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents _VSIT_0 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
	Public WithEvents _TreeView_0 As System.Windows.Forms.TreeView
	Public WithEvents _ListView_0 As System.Windows.Forms.ListView
	Public WithEvents TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
#End Region 
End Class
