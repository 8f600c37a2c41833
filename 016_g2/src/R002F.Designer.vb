<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R002F
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub
    'Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _CommandBtn_14 As System.Windows.Forms.Button
    Public WithEvents _Combo_10 As System.Windows.Forms.ComboBox
    Public WithEvents _Check_9 As System.Windows.Forms.CheckBox
    Public WithEvents _CommandBtn_12 As System.Windows.Forms.Button
    Public WithEvents _Check_13 As System.Windows.Forms.CheckBox
    Public WithEvents _Combo_15 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_16 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_14 As System.Windows.Forms.Label
    Public WithEvents _Label_12 As System.Windows.Forms.Label
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents CommandBtn As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents ImNumber As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って 変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel()
        Me._Command_1 = New System.Windows.Forms.Button()
        Me._Command_0 = New System.Windows.Forms.Button()
        Me._VSE_1 = New System.Windows.Forms.Panel()
        Me._ImNumber_17 = New System.Windows.Forms.NumericUpDown()
        Me._Label_17 = New System.Windows.Forms.Label()
        Me._Label_16 = New System.Windows.Forms.Label()
        Me._Label_15 = New System.Windows.Forms.Label()
        Me._Label_140 = New System.Windows.Forms.Label()
        Me._Label_120 = New System.Windows.Forms.Label()
        Me._Label_11 = New System.Windows.Forms.Label()
        Me._Label_10 = New System.Windows.Forms.Label()
        Me._Label_9 = New System.Windows.Forms.Label()
        Me._ImNumber_11 = New System.Windows.Forms.NumericUpDown()
        Me._CommandBtn_14 = New System.Windows.Forms.Button()
        Me._Combo_10 = New System.Windows.Forms.ComboBox()
        Me._Check_9 = New System.Windows.Forms.CheckBox()
        Me._CommandBtn_12 = New System.Windows.Forms.Button()
        Me._Check_13 = New System.Windows.Forms.CheckBox()
        Me._Combo_15 = New System.Windows.Forms.ComboBox()
        Me._Combo_16 = New System.Windows.Forms.ComboBox()
        Me._Label_14 = New System.Windows.Forms.Label()
        Me._Label_12 = New System.Windows.Forms.Label()
        Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.CommandBtn = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ImNumber = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        CType(Me._ImNumber_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(422, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 305)
        Me._VSE_0.TabIndex = 0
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
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me.CheckBox17)
        Me._VSE_1.Controls.Add(Me.CheckBox11)
        Me._VSE_1.Controls.Add(Me._ImNumber_17)
        Me._VSE_1.Controls.Add(Me._Label_17)
        Me._VSE_1.Controls.Add(Me._Label_16)
        Me._VSE_1.Controls.Add(Me._Label_15)
        Me._VSE_1.Controls.Add(Me._Label_140)
        Me._VSE_1.Controls.Add(Me._Label_120)
        Me._VSE_1.Controls.Add(Me._Label_11)
        Me._VSE_1.Controls.Add(Me._Label_10)
        Me._VSE_1.Controls.Add(Me._Label_9)
        Me._VSE_1.Controls.Add(Me._ImNumber_11)
        Me._VSE_1.Controls.Add(Me._CommandBtn_14)
        Me._VSE_1.Controls.Add(Me._Combo_10)
        Me._VSE_1.Controls.Add(Me._Check_9)
        Me._VSE_1.Controls.Add(Me._CommandBtn_12)
        Me._VSE_1.Controls.Add(Me._Check_13)
        Me._VSE_1.Controls.Add(Me._Combo_15)
        Me._VSE_1.Controls.Add(Me._Combo_16)
        Me._VSE_1.Controls.Add(Me._Label_14)
        Me._VSE_1.Controls.Add(Me._Label_12)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(422, 305)
        Me._VSE_1.TabIndex = 3
        '
        '_ImNumber_17
        '
        Me._ImNumber_17.Location = New System.Drawing.Point(112, 272)
        Me._ImNumber_17.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_17.Name = "_ImNumber_17"
        Me._ImNumber_17.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_17.TabIndex = 51
        Me._ImNumber_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_17
        '
        Me.Label.SetIndex(Me._Label_17, CType(17, Short))
        Me._Label_17.Location = New System.Drawing.Point(3, 272)
        Me._Label_17.Name = "_Label_17"
        Me._Label_17.Size = New System.Drawing.Size(92, 19)
        Me._Label_17.TabIndex = 50
        Me._Label_17.Text = "線太さ："
        '
        '_Label_16
        '
        Me.Label.SetIndex(Me._Label_16, CType(16, Short))
        Me._Label_16.Location = New System.Drawing.Point(3, 240)
        Me._Label_16.Name = "_Label_16"
        Me._Label_16.Size = New System.Drawing.Size(92, 19)
        Me._Label_16.TabIndex = 49
        Me._Label_16.Text = "線の種類："
        '
        '_Label_15
        '
        Me.Label.SetIndex(Me._Label_15, CType(15, Short))
        Me._Label_15.Location = New System.Drawing.Point(3, 208)
        Me._Label_15.Name = "_Label_15"
        Me._Label_15.Size = New System.Drawing.Size(92, 19)
        Me._Label_15.TabIndex = 48
        Me._Label_15.Text = "ｽﾀｲﾙ："
        '
        '_Label_140
        '
        Me.Label.SetIndex(Me._Label_140, CType(140, Short))
        Me._Label_140.Location = New System.Drawing.Point(3, 176)
        Me._Label_140.Name = "_Label_140"
        Me._Label_140.Size = New System.Drawing.Size(92, 19)
        Me._Label_140.TabIndex = 47
        Me._Label_140.Text = "線色："
        '
        '_Label_120
        '
        Me.Label.SetIndex(Me._Label_120, CType(120, Short))
        Me._Label_120.Location = New System.Drawing.Point(3, 112)
        Me._Label_120.Name = "_Label_120"
        Me._Label_120.Size = New System.Drawing.Size(92, 19)
        Me._Label_120.TabIndex = 45
        Me._Label_120.Text = "塗りつぶし："
        '
        '_Label_11
        '
        Me.Label.SetIndex(Me._Label_11, CType(11, Short))
        Me._Label_11.Location = New System.Drawing.Point(3, 80)
        Me._Label_11.Name = "_Label_11"
        Me._Label_11.Size = New System.Drawing.Size(92, 19)
        Me._Label_11.TabIndex = 44
        Me._Label_11.Text = "図の余白："
        '
        '_Label_10
        '
        Me.Label.SetIndex(Me._Label_10, CType(10, Short))
        Me._Label_10.Location = New System.Drawing.Point(3, 48)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.Size = New System.Drawing.Size(92, 19)
        Me._Label_10.TabIndex = 43
        Me._Label_10.Text = "図種類："
        '
        '_Label_9
        '
        Me.Label.SetIndex(Me._Label_9, CType(9, Short))
        Me._Label_9.Location = New System.Drawing.Point(3, 16)
        Me._Label_9.Name = "_Label_9"
        Me._Label_9.Size = New System.Drawing.Size(92, 19)
        Me._Label_9.TabIndex = 42
        Me._Label_9.Text = "出力："
        '
        '_ImNumber_11
        '
        Me._ImNumber_11.Location = New System.Drawing.Point(112, 80)
        Me._ImNumber_11.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_11.Name = "_ImNumber_11"
        Me._ImNumber_11.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_11.TabIndex = 41
        Me._ImNumber_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_CommandBtn_14
        '
        Me._CommandBtn_14.BackColor = System.Drawing.SystemColors.Control
        Me._CommandBtn_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._CommandBtn_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandBtn.SetIndex(Me._CommandBtn_14, CType(14, Short))
        Me._CommandBtn_14.Location = New System.Drawing.Point(392, 176)
        Me._CommandBtn_14.Name = "_CommandBtn_14"
        Me._CommandBtn_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CommandBtn_14.Size = New System.Drawing.Size(18, 27)
        Me._CommandBtn_14.TabIndex = 10
        Me._CommandBtn_14.Text = "_"
        Me._CommandBtn_14.UseVisualStyleBackColor = False
        '
        '_Combo_10
        '
        Me._Combo_10.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_10, CType(10, Short))
        Me._Combo_10.Items.AddRange(New Object() {"斜線（右上がり）", "斜線（左上がり）", "横線", "縦線", "楕円", "円", "四角形"})
        Me._Combo_10.Location = New System.Drawing.Point(112, 48)
        Me._Combo_10.Name = "_Combo_10"
        Me._Combo_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_10.Size = New System.Drawing.Size(297, 20)
        Me._Combo_10.TabIndex = 9
        Me._Combo_10.Tag = ""
        '
        '_Check_9
        '
        Me._Check_9.BackColor = System.Drawing.SystemColors.Control
        Me._Check_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_9, CType(9, Short))
        Me._Check_9.Location = New System.Drawing.Point(112, 16)
        Me._Check_9.Name = "_Check_9"
        Me._Check_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_9.Size = New System.Drawing.Size(297, 25)
        Me._Check_9.TabIndex = 8
        Me._Check_9.Tag = ""
        Me._Check_9.Text = "図を出力する"
        Me._Check_9.ThreeState = True
        Me._Check_9.UseVisualStyleBackColor = False
        '
        '_CommandBtn_12
        '
        Me._CommandBtn_12.BackColor = System.Drawing.SystemColors.Control
        Me._CommandBtn_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._CommandBtn_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandBtn.SetIndex(Me._CommandBtn_12, CType(12, Short))
        Me._CommandBtn_12.Location = New System.Drawing.Point(392, 112)
        Me._CommandBtn_12.Name = "_CommandBtn_12"
        Me._CommandBtn_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CommandBtn_12.Size = New System.Drawing.Size(18, 27)
        Me._CommandBtn_12.TabIndex = 7
        Me._CommandBtn_12.Text = "_"
        Me._CommandBtn_12.UseVisualStyleBackColor = False
        '
        '_Check_13
        '
        Me._Check_13.BackColor = System.Drawing.SystemColors.Control
        Me._Check_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_13, CType(13, Short))
        Me._Check_13.Location = New System.Drawing.Point(112, 144)
        Me._Check_13.Name = "_Check_13"
        Me._Check_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_13.Size = New System.Drawing.Size(297, 25)
        Me._Check_13.TabIndex = 6
        Me._Check_13.Text = "塗りつぶさない"
        Me._Check_13.ThreeState = True
        Me._Check_13.UseVisualStyleBackColor = False
        '
        '_Combo_15
        '
        Me._Combo_15.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_15, CType(15, Short))
        Me._Combo_15.Items.AddRange(New Object() {"設定なし", "二重線", "二重線（下線太）", "二重線（上線太）", "三重線（中線太）"})
        Me._Combo_15.Location = New System.Drawing.Point(112, 208)
        Me._Combo_15.Name = "_Combo_15"
        Me._Combo_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_15.Size = New System.Drawing.Size(297, 20)
        Me._Combo_15.TabIndex = 5
        Me._Combo_15.Tag = ""
        '
        '_Combo_16
        '
        Me._Combo_16.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_16, CType(16, Short))
        Me._Combo_16.Items.AddRange(New Object() {"実線", "点線（丸）", "点線（角）", "破線", "一点鎖線", "長破線", "長鎖線", "長二点鎖線"})
        Me._Combo_16.Location = New System.Drawing.Point(112, 240)
        Me._Combo_16.Name = "_Combo_16"
        Me._Combo_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_16.Size = New System.Drawing.Size(297, 20)
        Me._Combo_16.TabIndex = 4
        Me._Combo_16.Tag = ""
        '
        '_Label_14
        '
        Me._Label_14.BackColor = System.Drawing.SystemColors.Control
        Me._Label_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_14, CType(14, Short))
        Me._Label_14.Location = New System.Drawing.Point(112, 176)
        Me._Label_14.Name = "_Label_14"
        Me._Label_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_14.Size = New System.Drawing.Size(281, 25)
        Me._Label_14.TabIndex = 14
        Me._Label_14.Tag = ""
        Me._Label_14.Text = "色"
        Me._Label_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label_12
        '
        Me._Label_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_12, CType(12, Short))
        Me._Label_12.Location = New System.Drawing.Point(112, 112)
        Me._Label_12.Name = "_Label_12"
        Me._Label_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_12.Size = New System.Drawing.Size(281, 25)
        Me._Label_12.TabIndex = 13
        Me._Label_12.Tag = ""
        Me._Label_12.Text = "色"
        Me._Label_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Location = New System.Drawing.Point(118, 83)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 56
        Me.CheckBox11.Tag = "11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Location = New System.Drawing.Point(118, 275)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox17.TabIndex = 57
        Me.CheckBox17.Tag = "17"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'R002F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(531, 305)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(547, 342)
        Me.Name = "R002F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ　(ﾇﾙの場合）"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        CType(Me._ImNumber_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
    Friend WithEvents _ImNumber_11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _Label_9 As System.Windows.Forms.Label
    Friend WithEvents _Label_17 As System.Windows.Forms.Label
    Friend WithEvents _Label_16 As System.Windows.Forms.Label
    Friend WithEvents _Label_15 As System.Windows.Forms.Label
    Friend WithEvents _Label_140 As System.Windows.Forms.Label
    Friend WithEvents _Label_120 As System.Windows.Forms.Label
    Friend WithEvents _Label_11 As System.Windows.Forms.Label
    Friend WithEvents _Label_10 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
End Class
