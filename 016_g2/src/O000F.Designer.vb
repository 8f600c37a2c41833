<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class O000F
	Inherits System.Windows.Forms.Form

	'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer
	Public ToolTip As System.Windows.Forms.ToolTip
	Public WithEvents _Timer_0 As System.Windows.Forms.Timer
	Public WithEvents ImText As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents ListView As Microsoft.VisualBasic.Compatibility.VB6.ListViewArray
	Public WithEvents Timer_Renamed As Microsoft.VisualBasic.Compatibility.VB6.TimerArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(O000F))
		Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
		Me._Timer_0 = New System.Windows.Forms.Timer(Me.components)
		Me.ImText = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me._ImText_1 = New System.Windows.Forms.TextBox()
		Me._ImText_0 = New System.Windows.Forms.TextBox()
		Me._ImText_11 = New System.Windows.Forms.TextBox()
		Me._ImText_10 = New System.Windows.Forms.TextBox()
		Me._ImText_2 = New System.Windows.Forms.TextBox()
		Me._ImText_3 = New System.Windows.Forms.TextBox()
		Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me._Label_0 = New System.Windows.Forms.Label()
		Me.ListView = New Microsoft.VisualBasic.Compatibility.VB6.ListViewArray(Me.components)
		Me._ListView_0 = New System.Windows.Forms.ListView()
		Me.Timer_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.TimerArray(Me.components)
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.TabControl2 = New System.Windows.Forms.TabControl()
		Me.Sheet0 = New System.Windows.Forms.TabPage()
		Me.AxFramer0 = New AxDSOFramer.AxFramerControl()
		Me.Panel0 = New System.Windows.Forms.Panel()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
		Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.Label5 = New System.Windows.Forms.Label()
		Me._ImDate_0 = New System.Windows.Forms.DateTimePicker()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
		Me.Label1 = New System.Windows.Forms.Label()
		CType(Me.ImText, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ListView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Timer_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabControl2.SuspendLayout()
		Me.Sheet0.SuspendLayout()
		CType(Me.AxFramer0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage2.SuspendLayout()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel2.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		Me.SplitContainer2.Panel1.SuspendLayout()
		Me.SplitContainer2.Panel2.SuspendLayout()
		Me.SplitContainer2.SuspendLayout()
		Me.SplitContainer3.Panel1.SuspendLayout()
		Me.SplitContainer3.Panel2.SuspendLayout()
		Me.SplitContainer3.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip
		'
		Me.ToolTip.IsBalloon = True
		'
		'_Timer_0
		'
		Me.Timer_Renamed.SetIndex(Me._Timer_0, CType(0, Short))
		Me._Timer_0.Interval = 1
		'
		'_ImText_1
		'
		Me._ImText_1.ImeMode = System.Windows.Forms.ImeMode.On
		Me.ImText.SetIndex(Me._ImText_1, CType(1, Short))
		Me._ImText_1.Location = New System.Drawing.Point(96, 116)
		Me._ImText_1.Multiline = True
		Me._ImText_1.Name = "_ImText_1"
		Me._ImText_1.Size = New System.Drawing.Size(297, 43)
		Me._ImText_1.TabIndex = 3
		'
		'_ImText_0
		'
		Me._ImText_0.ImeMode = System.Windows.Forms.ImeMode.On
		Me.ImText.SetIndex(Me._ImText_0, CType(0, Short))
		Me._ImText_0.Location = New System.Drawing.Point(96, 72)
		Me._ImText_0.Multiline = True
		Me._ImText_0.Name = "_ImText_0"
		Me._ImText_0.Size = New System.Drawing.Size(297, 38)
		Me._ImText_0.TabIndex = 2
		'
		'_ImText_11
		'
		Me.ImText.SetIndex(Me._ImText_11, CType(11, Short))
		Me._ImText_11.Location = New System.Drawing.Point(96, 45)
		Me._ImText_11.Name = "_ImText_11"
		Me._ImText_11.ReadOnly = True
		Me._ImText_11.Size = New System.Drawing.Size(297, 19)
		Me._ImText_11.TabIndex = 1
		'
		'_ImText_10
		'
		Me.ImText.SetIndex(Me._ImText_10, CType(10, Short))
		Me._ImText_10.Location = New System.Drawing.Point(96, 20)
		Me._ImText_10.Name = "_ImText_10"
		Me._ImText_10.ReadOnly = True
		Me._ImText_10.Size = New System.Drawing.Size(297, 19)
		Me._ImText_10.TabIndex = 0
		'
		'_ImText_2
		'
		Me._ImText_2.Dock = System.Windows.Forms.DockStyle.Right
		Me._ImText_2.ImeMode = System.Windows.Forms.ImeMode.On
		Me.ImText.SetIndex(Me._ImText_2, CType(2, Short))
		Me._ImText_2.Location = New System.Drawing.Point(225, 6)
		Me._ImText_2.Multiline = True
		Me._ImText_2.Name = "_ImText_2"
		Me._ImText_2.Size = New System.Drawing.Size(296, 100)
		Me._ImText_2.TabIndex = 6
		'
		'_ImText_3
		'
		Me._ImText_3.ImeMode = System.Windows.Forms.ImeMode.On
		Me.ImText.SetIndex(Me._ImText_3, CType(3, Short))
		Me._ImText_3.Location = New System.Drawing.Point(96, 165)
		Me._ImText_3.Multiline = True
		Me._ImText_3.Name = "_ImText_3"
		Me._ImText_3.Size = New System.Drawing.Size(297, 38)
		Me._ImText_3.TabIndex = 4
		'
		'_Label_0
		'
		Me.Label.SetIndex(Me._Label_0, CType(0, Short))
		Me._Label_0.Location = New System.Drawing.Point(16, 48)
		Me._Label_0.Name = "_Label_0"
		Me._Label_0.Size = New System.Drawing.Size(150, 17)
		Me._Label_0.TabIndex = 17
		Me._Label_0.Text = "_Label_0"
		Me._Label_0.Visible = False
		'
		'_ListView_0
		'
		Me._ListView_0.AllowColumnReorder = True
		Me._ListView_0.AllowDrop = True
		Me._ListView_0.BackColor = System.Drawing.SystemColors.Window
		Me._ListView_0.Dock = System.Windows.Forms.DockStyle.Fill
		Me._ListView_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._ListView_0.FullRowSelect = True
		Me._ListView_0.HideSelection = False
		Me.ListView.SetIndex(Me._ListView_0, CType(0, Short))
		Me._ListView_0.LabelEdit = True
		Me._ListView_0.Location = New System.Drawing.Point(0, 0)
		Me._ListView_0.Name = "_ListView_0"
		Me._ListView_0.Size = New System.Drawing.Size(174, 415)
		Me._ListView_0.TabIndex = 7
		Me._ListView_0.UseCompatibleStateImageBehavior = False
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TabControl1.Location = New System.Drawing.Point(6, 6)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(713, 473)
		Me.TabControl1.TabIndex = 15
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.TabControl2)
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(6)
		Me.TabPage1.Size = New System.Drawing.Size(705, 447)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "入力位置指定"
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
		Me.TabControl2.Size = New System.Drawing.Size(693, 435)
		Me.TabControl2.TabIndex = 1
		'
		'Sheet0
		'
		Me.Sheet0.BackColor = System.Drawing.Color.Transparent
		Me.Sheet0.Controls.Add(Me.AxFramer0)
		Me.Sheet0.Controls.Add(Me.Panel0)
		Me.Sheet0.Location = New System.Drawing.Point(4, 4)
		Me.Sheet0.Name = "Sheet0"
		Me.Sheet0.Padding = New System.Windows.Forms.Padding(3)
		Me.Sheet0.Size = New System.Drawing.Size(685, 409)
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
		Me.AxFramer0.TabIndex = 3
		'
		'Panel0
		'
		Me.Panel0.Location = New System.Drawing.Point(6, 6)
		Me.Panel0.Name = "Panel0"
		Me.Panel0.Size = New System.Drawing.Size(36, 36)
		Me.Panel0.TabIndex = 2
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.SplitContainer1)
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Size = New System.Drawing.Size(705, 447)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "項目"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'SplitContainer1
		'
		Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
		Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer1.Name = "SplitContainer1"
		'
		'SplitContainer1.Panel1
		'
		Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
		'
		'SplitContainer1.Panel2
		'
		Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
		Me.SplitContainer1.Size = New System.Drawing.Size(705, 447)
		Me.SplitContainer1.SplitterDistance = 527
		Me.SplitContainer1.TabIndex = 11
		'
		'SplitContainer2
		'
		Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
		Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer2.Name = "SplitContainer2"
		Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContainer2.Panel1
		'
		Me.SplitContainer2.Panel1.Controls.Add(Me.Label8)
		Me.SplitContainer2.Panel1.Controls.Add(Me.Label9)
		Me.SplitContainer2.Panel1.Controls.Add(Me._ImText_3)
		Me.SplitContainer2.Panel1.Controls.Add(Me.Button1)
		Me.SplitContainer2.Panel1.Controls.Add(Me.Label5)
		Me.SplitContainer2.Panel1.Controls.Add(Me._ImDate_0)
		Me.SplitContainer2.Panel1.Controls.Add(Me.Label4)
		Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
		Me.SplitContainer2.Panel1.Controls.Add(Me._ImText_1)
		Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
		Me.SplitContainer2.Panel1.Controls.Add(Me._ImText_0)
		Me.SplitContainer2.Panel1.Controls.Add(Me.Label7)
		Me.SplitContainer2.Panel1.Controls.Add(Me._ImText_11)
		Me.SplitContainer2.Panel1.Controls.Add(Me._ImText_10)
		'
		'SplitContainer2.Panel2
		'
		Me.SplitContainer2.Panel2.Controls.Add(Me.Label6)
		Me.SplitContainer2.Panel2.Controls.Add(Me._ImText_2)
		Me.SplitContainer2.Panel2.Padding = New System.Windows.Forms.Padding(6)
		Me.SplitContainer2.Size = New System.Drawing.Size(527, 447)
		Me.SplitContainer2.SplitterDistance = 331
		Me.SplitContainer2.TabIndex = 0
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(10, 165)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(80, 19)
		Me.Label8.TabIndex = 37
		Me.Label8.Text = "ｸﾞﾙｰﾌﾟ："
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9.Location = New System.Drawing.Point(241, 235)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(152, 23)
		Me.Label9.TabIndex = 39
		Me.Label9.Text = "条件：有無"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(96, 234)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(139, 24)
		Me.Button1.TabIndex = 38
		Me.Button1.Text = "絞り込み条件"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(10, 116)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(80, 19)
		Me.Label5.TabIndex = 34
		Me.Label5.Text = "備考："
		'
		'_ImDate_0
		'
		Me._ImDate_0.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._ImDate_0.Location = New System.Drawing.Point(96, 209)
		Me._ImDate_0.Name = "_ImDate_0"
		Me._ImDate_0.Size = New System.Drawing.Size(297, 19)
		Me._ImDate_0.TabIndex = 5
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(10, 72)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(80, 19)
		Me.Label4.TabIndex = 33
		Me.Label4.Text = "名称："
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Location = New System.Drawing.Point(10, 20)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(80, 19)
		Me.Label3.TabIndex = 31
		Me.Label3.Text = "ﾃﾝﾌﾟﾚｰﾄ："
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(10, 45)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(80, 19)
		Me.Label2.TabIndex = 32
		Me.Label2.Text = "種類："
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(10, 214)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(80, 19)
		Me.Label7.TabIndex = 35
		Me.Label7.Text = "更新日："
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Location = New System.Drawing.Point(10, 6)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(80, 19)
		Me.Label6.TabIndex = 36
		Me.Label6.Text = "説明："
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
		Me.SplitContainer3.Panel1.Controls.Add(Me.Label1)
		'
		'SplitContainer3.Panel2
		'
		Me.SplitContainer3.Panel2.Controls.Add(Me._ListView_0)
		Me.SplitContainer3.Size = New System.Drawing.Size(174, 447)
		Me.SplitContainer3.SplitterDistance = 28
		Me.SplitContainer3.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Label1.Location = New System.Drawing.Point(0, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(174, 28)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "項目一覧："
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'O000F
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(725, 485)
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me._Label_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "O000F"
		Me.Padding = New System.Windows.Forms.Padding(6)
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "ﾃﾝﾌﾟﾚｰﾄ保守"
		CType(Me.ImText, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ListView, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Timer_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabControl2.ResumeLayout(False)
		Me.Sheet0.ResumeLayout(False)
		CType(Me.AxFramer0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage2.ResumeLayout(False)
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.Panel2.ResumeLayout(False)
		Me.SplitContainer1.ResumeLayout(False)
		Me.SplitContainer2.Panel1.ResumeLayout(False)
		Me.SplitContainer2.Panel1.PerformLayout()
		Me.SplitContainer2.Panel2.ResumeLayout(False)
		Me.SplitContainer2.Panel2.PerformLayout()
		Me.SplitContainer2.ResumeLayout(False)
		Me.SplitContainer3.Panel1.ResumeLayout(False)
		Me.SplitContainer3.Panel2.ResumeLayout(False)
		Me.SplitContainer3.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents TabControl2 As System.Windows.Forms.TabControl
	Public WithEvents Sheet0 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
	Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
	Friend WithEvents _ImText_1 As System.Windows.Forms.TextBox
	Friend WithEvents _ImText_0 As System.Windows.Forms.TextBox
	Friend WithEvents _ImText_11 As System.Windows.Forms.TextBox
	Friend WithEvents _ImText_10 As System.Windows.Forms.TextBox
	Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
	Public WithEvents _ListView_0 As System.Windows.Forms.ListView
	Friend WithEvents _ImText_2 As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents _Label_0 As System.Windows.Forms.Label
    Public WithEvents AxFramer0 As AxDSOFramer.AxFramerControl
    Public WithEvents Panel0 As System.Windows.Forms.Panel
    Public WithEvents _ImDate_0 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents _ImText_3 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Label9 As System.Windows.Forms.Label
End Class
