<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H000F
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
		InitializeComponent()
	End Sub
	'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Command_15 As System.Windows.Forms.Button
    Public WithEvents _Command_16 As System.Windows.Forms.Button
    Public WithEvents _Option_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _Command_5 As System.Windows.Forms.Button
    Public WithEvents _Command_4 As System.Windows.Forms.Button
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Option_Renamed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents VSIT As Microsoft.VisualBasic.Compatibility.VB6.TabControlArray
    Public WithEvents TreeView As Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._Command_10 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me._Command_15 = New System.Windows.Forms.Button
        Me._Command_16 = New System.Windows.Forms.Button
        Me._Option_0 = New System.Windows.Forms.RadioButton
        Me._Option_1 = New System.Windows.Forms.RadioButton
        Me._Command_1 = New System.Windows.Forms.Button
        Me._Command_5 = New System.Windows.Forms.Button
        Me._Command_4 = New System.Windows.Forms.Button
        Me._Command_0 = New System.Windows.Forms.Button
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Option_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TreeView = New Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TDBGrid = New System.Windows.Forms.TreeView
        Me.Label1 = New System.Windows.Forms.Label
        Me._VSE_0.SuspendLayout()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        '_VSE_0
        '
        Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_0.Controls.Add(Me._Command_10)
        Me._VSE_0.Controls.Add(Me.CheckBox1)
        Me._VSE_0.Controls.Add(Me._Command_15)
        Me._VSE_0.Controls.Add(Me._Command_16)
        Me._VSE_0.Controls.Add(Me._Option_0)
        Me._VSE_0.Controls.Add(Me._Option_1)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_5)
        Me._VSE_0.Controls.Add(Me._Command_4)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(883, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 506)
        Me._VSE_0.TabIndex = 6
        '
        '_Command_10
        '
        Me._Command_10.BackColor = System.Drawing.SystemColors.Control
        Me._Command_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_10, CType(10, Short))
        Me._Command_10.Location = New System.Drawing.Point(9, 241)
        Me._Command_10.Name = "_Command_10"
        Me._Command_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_10.Size = New System.Drawing.Size(90, 25)
        Me._Command_10.TabIndex = 5
        Me._Command_10.Text = "置き換え"
        Me._Command_10.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 116)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(89, 22)
        Me.CheckBox1.TabIndex = 13
        Me.CheckBox1.Text = "詳細"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        '_Command_15
        '
        Me._Command_15.BackColor = System.Drawing.SystemColors.Control
        Me._Command_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_15, CType(15, Short))
        Me._Command_15.Location = New System.Drawing.Point(8, 400)
        Me._Command_15.Name = "_Command_15"
        Me._Command_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_15.Size = New System.Drawing.Size(90, 25)
        Me._Command_15.TabIndex = 6
        Me._Command_15.Text = "ｴｸｽﾎﾟｰﾄ"
        Me._Command_15.UseVisualStyleBackColor = False
        '
        '_Command_16
        '
        Me._Command_16.BackColor = System.Drawing.SystemColors.Control
        Me._Command_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_16, CType(16, Short))
        Me._Command_16.Location = New System.Drawing.Point(8, 432)
        Me._Command_16.Name = "_Command_16"
        Me._Command_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_16.Size = New System.Drawing.Size(90, 25)
        Me._Command_16.TabIndex = 7
        Me._Command_16.Text = "ｲﾝﾎﾟｰﾄ"
        Me._Command_16.UseVisualStyleBackColor = False
        '
        '_Option_0
        '
        Me._Option_0.BackColor = System.Drawing.SystemColors.Window
        Me._Option_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Option_Renamed.SetIndex(Me._Option_0, CType(0, Short))
        Me._Option_0.Location = New System.Drawing.Point(9, 294)
        Me._Option_0.Name = "_Option_0"
        Me._Option_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_0.Size = New System.Drawing.Size(89, 25)
        Me._Option_0.TabIndex = 10
        Me._Option_0.TabStop = True
        Me._Option_0.Text = "選択"
        Me._Option_0.UseVisualStyleBackColor = False
        Me._Option_0.Visible = False
        '
        '_Option_1
        '
        Me._Option_1.BackColor = System.Drawing.SystemColors.Window
        Me._Option_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Option_Renamed.SetIndex(Me._Option_1, CType(1, Short))
        Me._Option_1.Location = New System.Drawing.Point(9, 326)
        Me._Option_1.Name = "_Option_1"
        Me._Option_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_1.Size = New System.Drawing.Size(89, 25)
        Me._Option_1.TabIndex = 9
        Me._Option_1.TabStop = True
        Me._Option_1.Text = "編集"
        Me._Option_1.UseVisualStyleBackColor = False
        Me._Option_1.Visible = False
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
        '_Command_5
        '
        Me._Command_5.BackColor = System.Drawing.SystemColors.Control
        Me._Command_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_5, CType(5, Short))
        Me._Command_5.Location = New System.Drawing.Point(8, 208)
        Me._Command_5.Name = "_Command_5"
        Me._Command_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_5.Size = New System.Drawing.Size(90, 25)
        Me._Command_5.TabIndex = 4
        Me._Command_5.Text = "削除"
        Me._Command_5.UseVisualStyleBackColor = False
        '
        '_Command_4
        '
        Me._Command_4.BackColor = System.Drawing.SystemColors.Control
        Me._Command_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_4, CType(4, Short))
        Me._Command_4.Location = New System.Drawing.Point(8, 176)
        Me._Command_4.Name = "_Command_4"
        Me._Command_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_4.Size = New System.Drawing.Size(90, 25)
        Me._Command_4.TabIndex = 3
        Me._Command_4.Text = "追加"
        Me._Command_4.UseVisualStyleBackColor = False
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
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSIT.SetIndex(Me.TabControl1, CType(0, Short))
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(573, 453)
        Me.TabControl1.TabIndex = 8
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 41)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TDBGrid)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(6)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(6)
        Me.SplitContainer1.Size = New System.Drawing.Size(883, 465)
        Me.SplitContainer1.SplitterDistance = 294
        Me.SplitContainer1.TabIndex = 7
        '
        'TDBGrid
        '
        Me.TDBGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDBGrid.FullRowSelect = True
        Me.TDBGrid.HideSelection = False
        Me.TDBGrid.LabelEdit = True
        Me.TDBGrid.Location = New System.Drawing.Point(6, 6)
        Me.TDBGrid.Name = "TDBGrid"
        Me.TDBGrid.ShowRootLines = False
        Me.TDBGrid.Size = New System.Drawing.Size(282, 453)
        Me.TDBGrid.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(883, 41)
        Me.Label1.TabIndex = 8
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'H000F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(992, 506)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "H000F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "パターン"
        Me._VSE_0.ResumeLayout(False)
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents TDBGrid As System.Windows.Forms.TreeView
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _Command_10 As System.Windows.Forms.Button
#End Region 
End Class
