<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class U000F
#Region "Windows フォーム デザイナによって生成されたコード "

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
  Public WithEvents _Command_3 As System.Windows.Forms.Button
  Public WithEvents _Command_0 As System.Windows.Forms.Button
  Public WithEvents _Command_1 As System.Windows.Forms.Button
  Public WithEvents _Command_2 As System.Windows.Forms.Button
  Public WithEvents _VSE_0 As System.Windows.Forms.Panel
  Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
  Public WithEvents ImText As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
  Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
  Public WithEvents Option0 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
  Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
  'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
  'Windows フォーム デザイナを使用して変更できます。  
  'コード エディタを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me._VSE_0 = New System.Windows.Forms.Panel()
    Me._Command_3 = New System.Windows.Forms.Button()
    Me._Command_0 = New System.Windows.Forms.Button()
    Me._Command_1 = New System.Windows.Forms.Button()
    Me._Command_2 = New System.Windows.Forms.Button()
    Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
    Me.ImText = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
    Me._ImText_0 = New System.Windows.Forms.TextBox()
    Me._ImText_1 = New System.Windows.Forms.TextBox()
    Me._ImText_2 = New System.Windows.Forms.TextBox()
    Me._ImText_3 = New System.Windows.Forms.TextBox()
    Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
    Me._Label_0 = New System.Windows.Forms.Label()
    Me._Label_1 = New System.Windows.Forms.Label()
    Me._Label_2 = New System.Windows.Forms.Label()
    Me.Option0 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
    Me._Option0_2 = New System.Windows.Forms.RadioButton()
    Me._Option0_1 = New System.Windows.Forms.RadioButton()
    Me._Option0_0 = New System.Windows.Forms.RadioButton()
    Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
    Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
    Me.Label0 = New System.Windows.Forms.Label()
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.TabPage1 = New System.Windows.Forms.TabPage()
    Me.TabPage2 = New System.Windows.Forms.TabPage()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.TabPage3 = New System.Windows.Forms.TabPage()
    Me.Label5 = New System.Windows.Forms.Label()
    Me._ImDate_0 = New System.Windows.Forms.DateTimePicker()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me._VSE_0.SuspendLayout()
    CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ImText, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Option0, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainer1.Panel1.SuspendLayout()
    Me.SplitContainer1.Panel2.SuspendLayout()
    Me.SplitContainer1.SuspendLayout()
    Me.TabControl1.SuspendLayout()
    Me.TabPage1.SuspendLayout()
    Me.TabPage2.SuspendLayout()
    Me.TabPage3.SuspendLayout()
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
    Me._VSE_0.Controls.Add(Me._Command_3)
    Me._VSE_0.Controls.Add(Me._Command_0)
    Me._VSE_0.Controls.Add(Me._Command_1)
    Me._VSE_0.Controls.Add(Me._Command_2)
    Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Bottom
    Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
    Me._VSE_0.Location = New System.Drawing.Point(0, 458)
    Me._VSE_0.Name = "_VSE_0"
    Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._VSE_0.Size = New System.Drawing.Size(606, 39)
    Me._VSE_0.TabIndex = 10
    '
    '_Command_3
    '
    Me._Command_3.BackColor = System.Drawing.SystemColors.Control
    Me._Command_3.Cursor = System.Windows.Forms.Cursors.Default
    Me._Command_3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Command_Renamed.SetIndex(Me._Command_3, CType(3, Short))
    Me._Command_3.Location = New System.Drawing.Point(424, 8)
    Me._Command_3.Name = "_Command_3"
    Me._Command_3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Command_3.Size = New System.Drawing.Size(90, 25)
    Me._Command_3.TabIndex = 10
    Me._Command_3.Text = "完了"
    Me._Command_3.UseVisualStyleBackColor = False
    '
    '_Command_0
    '
    Me._Command_0.BackColor = System.Drawing.SystemColors.Control
    Me._Command_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._Command_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Command_Renamed.SetIndex(Me._Command_0, CType(0, Short))
    Me._Command_0.Location = New System.Drawing.Point(72, 8)
    Me._Command_0.Name = "_Command_0"
    Me._Command_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Command_0.Size = New System.Drawing.Size(90, 25)
    Me._Command_0.TabIndex = 7
    Me._Command_0.Text = "ｷｬﾝｾﾙ"
    Me._Command_0.UseVisualStyleBackColor = False
    '
    '_Command_1
    '
    Me._Command_1.BackColor = System.Drawing.SystemColors.Control
    Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._Command_1.Enabled = False
    Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
    Me._Command_1.Location = New System.Drawing.Point(200, 8)
    Me._Command_1.Name = "_Command_1"
    Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Command_1.Size = New System.Drawing.Size(90, 25)
    Me._Command_1.TabIndex = 8
    Me._Command_1.Text = "戻る"
    Me._Command_1.UseVisualStyleBackColor = False
    '
    '_Command_2
    '
    Me._Command_2.BackColor = System.Drawing.SystemColors.Control
    Me._Command_2.Cursor = System.Windows.Forms.Cursors.Default
    Me._Command_2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Command_Renamed.SetIndex(Me._Command_2, CType(2, Short))
    Me._Command_2.Location = New System.Drawing.Point(296, 8)
    Me._Command_2.Name = "_Command_2"
    Me._Command_2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Command_2.Size = New System.Drawing.Size(90, 25)
    Me._Command_2.TabIndex = 9
    Me._Command_2.Text = "次へ"
    Me._Command_2.UseVisualStyleBackColor = False
    '
    '_ImText_0
    '
    Me._ImText_0.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.ImText.SetIndex(Me._ImText_0, CType(0, Short))
    Me._ImText_0.Location = New System.Drawing.Point(98, 27)
    Me._ImText_0.Multiline = True
    Me._ImText_0.Name = "_ImText_0"
    Me._ImText_0.Size = New System.Drawing.Size(297, 38)
    Me._ImText_0.TabIndex = 3
    '
    '_ImText_1
    '
    Me._ImText_1.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.ImText.SetIndex(Me._ImText_1, CType(1, Short))
    Me._ImText_1.Location = New System.Drawing.Point(96, 27)
    Me._ImText_1.Multiline = True
    Me._ImText_1.Name = "_ImText_1"
    Me._ImText_1.Size = New System.Drawing.Size(297, 43)
    Me._ImText_1.TabIndex = 4
    '
    '_ImText_2
    '
    Me._ImText_2.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.ImText.SetIndex(Me._ImText_2, CType(2, Short))
    Me._ImText_2.Location = New System.Drawing.Point(96, 175)
    Me._ImText_2.Multiline = True
    Me._ImText_2.Name = "_ImText_2"
    Me._ImText_2.Size = New System.Drawing.Size(297, 228)
    Me._ImText_2.TabIndex = 7
    '
    '_ImText_3
    '
    Me._ImText_3.ImeMode = System.Windows.Forms.ImeMode.[On]
    Me.ImText.SetIndex(Me._ImText_3, CType(3, Short))
    Me._ImText_3.Location = New System.Drawing.Point(96, 86)
    Me._ImText_3.Multiline = True
    Me._ImText_3.Name = "_ImText_3"
    Me._ImText_3.Size = New System.Drawing.Size(297, 43)
    Me._ImText_3.TabIndex = 5
    '
    '_Label_0
    '
    Me._Label_0.BackColor = System.Drawing.SystemColors.Info
    Me._Label_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label.SetIndex(Me._Label_0, CType(0, Short))
    Me._Label_0.Location = New System.Drawing.Point(35, 49)
    Me._Label_0.Name = "_Label_0"
    Me._Label_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label_0.Size = New System.Drawing.Size(73, 25)
    Me._Label_0.TabIndex = 22
    Me._Label_0.Text = "ﾃﾝﾌﾟﾚｰﾄ"
    Me._Label_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    '_Label_1
    '
    Me._Label_1.BackColor = System.Drawing.SystemColors.Control
    Me._Label_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label.SetIndex(Me._Label_1, CType(1, Short))
    Me._Label_1.Location = New System.Drawing.Point(35, 81)
    Me._Label_1.Name = "_Label_1"
    Me._Label_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label_1.Size = New System.Drawing.Size(73, 25)
    Me._Label_1.TabIndex = 21
    Me._Label_1.Text = "名称"
    Me._Label_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    '_Label_2
    '
    Me._Label_2.BackColor = System.Drawing.SystemColors.Control
    Me._Label_2.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label_2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label.SetIndex(Me._Label_2, CType(2, Short))
    Me._Label_2.Location = New System.Drawing.Point(35, 113)
    Me._Label_2.Name = "_Label_2"
    Me._Label_2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label_2.Size = New System.Drawing.Size(73, 25)
    Me._Label_2.TabIndex = 20
    Me._Label_2.Text = "その他"
    Me._Label_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    '_Option0_2
    '
    Me._Option0_2.BackColor = System.Drawing.SystemColors.Control
    Me._Option0_2.Cursor = System.Windows.Forms.Cursors.Default
    Me._Option0_2.Enabled = False
    Me._Option0_2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Option0.SetIndex(Me._Option0_2, CType(2, Short))
    Me._Option0_2.Location = New System.Drawing.Point(17, 199)
    Me._Option0_2.Name = "_Option0_2"
    Me._Option0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Option0_2.Size = New System.Drawing.Size(233, 25)
    Me._Option0_2.TabIndex = 2
    Me._Option0_2.TabStop = True
    Me._Option0_2.Text = "その他"
    Me._Option0_2.UseVisualStyleBackColor = False
    '
    '_Option0_1
    '
    Me._Option0_1.BackColor = System.Drawing.SystemColors.Control
    Me._Option0_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._Option0_1.Enabled = False
    Me._Option0_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Option0.SetIndex(Me._Option0_1, CType(1, Short))
    Me._Option0_1.Location = New System.Drawing.Point(17, 127)
    Me._Option0_1.Name = "_Option0_1"
    Me._Option0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Option0_1.Size = New System.Drawing.Size(233, 25)
    Me._Option0_1.TabIndex = 1
    Me._Option0_1.TabStop = True
    Me._Option0_1.Text = "Word"
    Me._Option0_1.UseVisualStyleBackColor = False
    '
    '_Option0_0
    '
    Me._Option0_0.BackColor = System.Drawing.SystemColors.Control
    Me._Option0_0.Checked = True
    Me._Option0_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._Option0_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Option0.SetIndex(Me._Option0_0, CType(0, Short))
    Me._Option0_0.Location = New System.Drawing.Point(17, 55)
    Me._Option0_0.Name = "_Option0_0"
    Me._Option0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Option0_0.Size = New System.Drawing.Size(233, 25)
    Me._Option0_0.TabIndex = 0
    Me._Option0_0.TabStop = True
    Me._Option0_0.Text = "Excel"
    Me._Option0_0.UseVisualStyleBackColor = False
    '
    'SplitContainer1
    '
    Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
    Me.SplitContainer1.IsSplitterFixed = True
    Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
    Me.SplitContainer1.Name = "SplitContainer1"
    '
    'SplitContainer1.Panel1
    '
    Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.ControlLightLight
    Me.SplitContainer1.Panel1.Controls.Add(Me._Label_0)
    Me.SplitContainer1.Panel1.Controls.Add(Me._Label_1)
    Me.SplitContainer1.Panel1.Controls.Add(Me._Label_2)
    Me.SplitContainer1.Panel1.Controls.Add(Me.Label0)
    '
    'SplitContainer1.Panel2
    '
    Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
    Me.SplitContainer1.Size = New System.Drawing.Size(606, 458)
    Me.SplitContainer1.SplitterDistance = 135
    Me.SplitContainer1.TabIndex = 12
    '
    'Label0
    '
    Me.Label0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label0.Location = New System.Drawing.Point(24, 22)
    Me.Label0.Name = "Label0"
    Me.Label0.Size = New System.Drawing.Size(55, 250)
    Me.Label0.TabIndex = 24
    '
    'TabControl1
    '
    Me.TabControl1.Controls.Add(Me.TabPage1)
    Me.TabControl1.Controls.Add(Me.TabPage2)
    Me.TabControl1.Controls.Add(Me.TabPage3)
    Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabControl1.Location = New System.Drawing.Point(0, 0)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(467, 458)
    Me.TabControl1.TabIndex = 0
    '
    'TabPage1
    '
    Me.TabPage1.Controls.Add(Me._Option0_2)
    Me.TabPage1.Controls.Add(Me._Option0_1)
    Me.TabPage1.Controls.Add(Me._Option0_0)
    Me.TabPage1.Location = New System.Drawing.Point(4, 22)
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage1.Size = New System.Drawing.Size(459, 432)
    Me.TabPage1.TabIndex = 0
    Me.TabPage1.Text = "ﾃﾝﾌﾟﾚｰﾄ"
    Me.TabPage1.UseVisualStyleBackColor = True
    '
    'TabPage2
    '
    Me.TabPage2.Controls.Add(Me._ImText_0)
    Me.TabPage2.Controls.Add(Me.Label1)
    Me.TabPage2.Location = New System.Drawing.Point(4, 22)
    Me.TabPage2.Name = "TabPage2"
    Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage2.Size = New System.Drawing.Size(459, 432)
    Me.TabPage2.TabIndex = 1
    Me.TabPage2.Text = "名称"
    Me.TabPage2.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(6, 27)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(86, 38)
    Me.Label1.TabIndex = 22
    Me.Label1.Text = "名称："
    '
    'TabPage3
    '
    Me.TabPage3.Controls.Add(Me.Label5)
    Me.TabPage3.Controls.Add(Me._ImText_3)
    Me.TabPage3.Controls.Add(Me._ImText_2)
    Me.TabPage3.Controls.Add(Me._ImText_1)
    Me.TabPage3.Controls.Add(Me._ImDate_0)
    Me.TabPage3.Controls.Add(Me.Label4)
    Me.TabPage3.Controls.Add(Me.Label3)
    Me.TabPage3.Controls.Add(Me.Label2)
    Me.TabPage3.Location = New System.Drawing.Point(4, 22)
    Me.TabPage3.Name = "TabPage3"
    Me.TabPage3.Size = New System.Drawing.Size(459, 432)
    Me.TabPage3.TabIndex = 2
    Me.TabPage3.Text = "その他"
    Me.TabPage3.UseVisualStyleBackColor = True
    '
    'Label5
    '
    Me.Label5.Location = New System.Drawing.Point(4, 86)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(86, 21)
    Me.Label5.TabIndex = 27
    Me.Label5.Text = "ｸﾞﾙｰﾌﾟ："
    '
    '_ImDate_0
    '
    Me._ImDate_0.ImeMode = System.Windows.Forms.ImeMode.Off
    Me._ImDate_0.Location = New System.Drawing.Point(96, 148)
    Me._ImDate_0.Name = "_ImDate_0"
    Me._ImDate_0.Size = New System.Drawing.Size(297, 19)
    Me._ImDate_0.TabIndex = 6
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(3, 175)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(86, 38)
    Me.Label4.TabIndex = 25
    Me.Label4.Text = "説明："
    '
    'Label3
    '
    Me.Label3.Location = New System.Drawing.Point(4, 148)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(86, 21)
    Me.Label3.TabIndex = 24
    Me.Label3.Text = "更新日："
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(4, 27)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(86, 38)
    Me.Label2.TabIndex = 23
    Me.Label2.Text = "備考："
    '
    'U000F
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.ClientSize = New System.Drawing.Size(606, 497)
    Me.Controls.Add(Me.SplitContainer1)
    Me.Controls.Add(Me._VSE_0)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.HelpButton = True
    Me.Location = New System.Drawing.Point(4, 23)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "U000F"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Text = "新規作成" & Global.Microsoft.VisualBasic.ChrW(12288) & "ｳｨｻﾞｰﾄﾞ"
    Me._VSE_0.ResumeLayout(False)
    CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ImText, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Option0, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainer1.Panel1.ResumeLayout(False)
    Me.SplitContainer1.Panel2.ResumeLayout(False)
    Me.SplitContainer1.ResumeLayout(False)
    Me.TabControl1.ResumeLayout(False)
    Me.TabPage1.ResumeLayout(False)
    Me.TabPage2.ResumeLayout(False)
    Me.TabPage2.PerformLayout()
    Me.TabPage3.ResumeLayout(False)
    Me.TabPage3.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
#End Region
  Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
  Public WithEvents _Label_0 As System.Windows.Forms.Label
  Public WithEvents _Label_1 As System.Windows.Forms.Label
  Public WithEvents _Label_2 As System.Windows.Forms.Label
  Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
  Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
  Public WithEvents _Option0_2 As System.Windows.Forms.RadioButton
  Public WithEvents _Option0_1 As System.Windows.Forms.RadioButton
  Public WithEvents _Option0_0 As System.Windows.Forms.RadioButton
  Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
  Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents _ImDate_0 As System.Windows.Forms.DateTimePicker
  Friend WithEvents _ImText_0 As System.Windows.Forms.TextBox
  Friend WithEvents _ImText_1 As System.Windows.Forms.TextBox
  Friend WithEvents _ImText_2 As System.Windows.Forms.TextBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents _ImText_3 As System.Windows.Forms.TextBox
  Friend WithEvents Label0 As System.Windows.Forms.Label
End Class
