<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class T100F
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
	Public WithEvents _Combo_0 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_1 As System.Windows.Forms.ComboBox
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Public WithEvents _Command_0 As System.Windows.Forms.Button
	Public WithEvents _VSE_0 As System.Windows.Forms.Panel
	Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents ListView As Microsoft.VisualBasic.Compatibility.VB6.ListViewArray
	Public WithEvents TreeView As Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSIT As Microsoft.VisualBasic.Compatibility.VB6.TabControlArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me._Combo_0 = New System.Windows.Forms.ComboBox
        Me._Combo_1 = New System.Windows.Forms.ComboBox
        Me._Command_1 = New System.Windows.Forms.Button
        Me._Command_0 = New System.Windows.Forms.Button
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me._Command_2 = New System.Windows.Forms.Button
        Me._Command_3 = New System.Windows.Forms.Button
        Me.ListView = New Microsoft.VisualBasic.Compatibility.VB6.ListViewArray(Me.components)
        Me._ListView_0 = New System.Windows.Forms.ListView
        Me._ListView_1 = New System.Windows.Forms.ListView
        Me.TreeView = New Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray(Me.components)
        Me._TreeView_0 = New System.Windows.Forms.TreeView
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(Me.components)
        Me._VSIT_0 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me._Command_5 = New System.Windows.Forms.Button
        Me._Command_4 = New System.Windows.Forms.Button
        Me._VSE_0.SuspendLayout()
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
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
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
        Me._VSE_0.Controls.Add(Me.Label2)
        Me._VSE_0.Controls.Add(Me.Label1)
        Me._VSE_0.Controls.Add(Me._Combo_0)
        Me._VSE_0.Controls.Add(Me._Combo_1)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(0, 435)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(792, 71)
        Me._VSE_0.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "項目名："
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 20)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "簡易検索："
        Me.Label1.Visible = False
        '
        '_Combo_0
        '
        Me._Combo_0.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_0, CType(0, Short))
        Me._Combo_0.Location = New System.Drawing.Point(128, 8)
        Me._Combo_0.Name = "_Combo_0"
        Me._Combo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_0.Size = New System.Drawing.Size(385, 20)
        Me._Combo_0.TabIndex = 12
        Me._Combo_0.Tag = "簡易検索："
        Me._Combo_0.Visible = False
        '
        '_Combo_1
        '
        Me._Combo_1.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_1, CType(1, Short))
        Me._Combo_1.Location = New System.Drawing.Point(128, 40)
        Me._Combo_1.Name = "_Combo_1"
        Me._Combo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_1.Size = New System.Drawing.Size(385, 20)
        Me._Combo_1.TabIndex = 11
        Me._Combo_1.Tag = "項目名："
        Me._Combo_1.Visible = False
        '
        '_Command_1
        '
        Me._Command_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Command_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
        Me._Command_1.Location = New System.Drawing.Point(696, 40)
        Me._Command_1.Name = "_Command_1"
        Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_1.Size = New System.Drawing.Size(90, 25)
        Me._Command_1.TabIndex = 4
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_Command_0
        '
        Me._Command_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Command_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_0, CType(0, Short))
        Me._Command_0.Location = New System.Drawing.Point(696, 8)
        Me._Command_0.Name = "_Command_0"
        Me._Command_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_0.Size = New System.Drawing.Size(90, 25)
        Me._Command_0.TabIndex = 3
        Me._Command_0.Text = "OK"
        Me._Command_0.UseVisualStyleBackColor = False
        '
        '_Command_2
        '
        Me._Command_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Command_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_2, CType(2, Short))
        Me._Command_2.Location = New System.Drawing.Point(515, 10)
        Me._Command_2.Name = "_Command_2"
        Me._Command_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_2.Size = New System.Drawing.Size(33, 25)
        Me._Command_2.TabIndex = 12
        Me._Command_2.Text = "▽"
        Me._Command_2.UseVisualStyleBackColor = False
        '
        '_Command_3
        '
        Me._Command_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Command_3.BackColor = System.Drawing.SystemColors.Control
        Me._Command_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_3, CType(3, Short))
        Me._Command_3.Location = New System.Drawing.Point(555, 10)
        Me._Command_3.Name = "_Command_3"
        Me._Command_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_3.Size = New System.Drawing.Size(33, 25)
        Me._Command_3.TabIndex = 11
        Me._Command_3.Text = "▼"
        Me._Command_3.UseVisualStyleBackColor = False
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
        Me._ListView_0.Size = New System.Drawing.Size(483, 192)
        Me._ListView_0.TabIndex = 1
        Me._ListView_0.UseCompatibleStateImageBehavior = False
        '
        '_ListView_1
        '
        Me._ListView_1.AllowColumnReorder = True
        Me._ListView_1.BackColor = System.Drawing.SystemColors.Window
        Me._ListView_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._ListView_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._ListView_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._ListView_1.FullRowSelect = True
        Me._ListView_1.HideSelection = False
        Me.ListView.SetIndex(Me._ListView_1, CType(1, Short))
        Me._ListView_1.LabelEdit = True
        Me._ListView_1.Location = New System.Drawing.Point(0, 0)
        Me._ListView_1.Name = "_ListView_1"
        Me._ListView_1.Size = New System.Drawing.Size(792, 165)
        Me._ListView_1.TabIndex = 1
        Me._ListView_1.UseCompatibleStateImageBehavior = False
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
        Me._TreeView_0.Size = New System.Drawing.Size(291, 192)
        Me._TreeView_0.TabIndex = 0
        '
        '_VSIT_0
        '
        Me._VSIT_0.Controls.Add(Me.TabPage1)
        Me._VSIT_0.Controls.Add(Me.TabPage2)
        Me._VSIT_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSIT.SetIndex(Me._VSIT_0, CType(0, Short))
        Me._VSIT_0.Location = New System.Drawing.Point(0, 0)
        Me._VSIT_0.Name = "_VSIT_0"
        Me._VSIT_0.SelectedIndex = 0
        Me._VSIT_0.Size = New System.Drawing.Size(792, 224)
        Me._VSIT_0.TabIndex = 1
        Me._VSIT_0.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(784, 198)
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
        Me.SplitContainer2.Size = New System.Drawing.Size(778, 192)
        Me.SplitContainer2.SplitterDistance = 291
        Me.SplitContainer2.TabIndex = 0
        Me.SplitContainer2.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(784, 198)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "検索"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me._VSIT_0)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(792, 435)
        Me.SplitContainer1.SplitterDistance = 224
        Me.SplitContainer1.TabIndex = 3
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me._Command_5)
        Me.SplitContainer3.Panel1.Controls.Add(Me._Command_4)
        Me.SplitContainer3.Panel1.Controls.Add(Me._Command_2)
        Me.SplitContainer3.Panel1.Controls.Add(Me._Command_3)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me._ListView_1)
        Me.SplitContainer3.Size = New System.Drawing.Size(792, 207)
        Me.SplitContainer3.SplitterDistance = 38
        Me.SplitContainer3.TabIndex = 0
        '
        '_Command_5
        '
        Me._Command_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Command_5.BackColor = System.Drawing.SystemColors.Control
        Me._Command_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_5, CType(5, Short))
        Me._Command_5.Location = New System.Drawing.Point(658, 10)
        Me._Command_5.Name = "_Command_5"
        Me._Command_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_5.Size = New System.Drawing.Size(33, 25)
        Me._Command_5.TabIndex = 14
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
        Me._Command_4.Location = New System.Drawing.Point(618, 10)
        Me._Command_4.Name = "_Command_4"
        Me._Command_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_4.Size = New System.Drawing.Size(33, 25)
        Me._Command_4.TabIndex = 13
        Me._Command_4.Text = "△"
        Me._Command_4.UseVisualStyleBackColor = False
        '
        'T100F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(792, 506)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(808, 543)
        Me.Name = "T100F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "項目選択"
        Me._VSE_0.ResumeLayout(False)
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
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents _VSIT_0 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents _TreeView_0 As System.Windows.Forms.TreeView
    Public WithEvents _ListView_0 As System.Windows.Forms.ListView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Public WithEvents _Command_2 As System.Windows.Forms.Button
    Public WithEvents _Command_3 As System.Windows.Forms.Button
    Public WithEvents _ListView_1 As System.Windows.Forms.ListView
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _Command_5 As System.Windows.Forms.Button
    Public WithEvents _Command_4 As System.Windows.Forms.Button
#End Region
End Class
