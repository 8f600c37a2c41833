<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R000F
#Region "Windows フォーム デザイナで生成されたコード"
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents ImText As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents VSIT As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._Command_5 = New System.Windows.Forms.Button
        Me._Command_4 = New System.Windows.Forms.Button
        Me._Command_3 = New System.Windows.Forms.Button
        Me._Command_2 = New System.Windows.Forms.Button
        Me._Command_0 = New System.Windows.Forms.Button
        Me._Command_1 = New System.Windows.Forms.Button
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Label_T7 = New System.Windows.Forms.Label
        Me._ImText_7 = New System.Windows.Forms.TextBox
        Me._ImText_2 = New System.Windows.Forms.TextBox
        Me._Label_T2 = New System.Windows.Forms.Label
        Me._ImText_1 = New System.Windows.Forms.TextBox
        Me._Label_T1 = New System.Windows.Forms.Label
        Me._Label_T0 = New System.Windows.Forms.Label
        Me._ImText_0 = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me._ImNumber_5 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_4 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_3 = New System.Windows.Forms.NumericUpDown
        Me._Label_C6 = New System.Windows.Forms.Label
        Me._Label_N5 = New System.Windows.Forms.Label
        Me._Label_N4 = New System.Windows.Forms.Label
        Me._Label_N3 = New System.Windows.Forms.Label
        Me._ImNumber_2 = New System.Windows.Forms.NumericUpDown
        Me._Label_N2 = New System.Windows.Forms.Label
        Me._Label_C1 = New System.Windows.Forms.Label
        Me._Label_C11 = New System.Windows.Forms.Label
        Me._ImNumber_13 = New System.Windows.Forms.NumericUpDown
        Me._Label_N13 = New System.Windows.Forms.Label
        Me._Combo_11 = New System.Windows.Forms.ComboBox
        Me._Combo_1 = New System.Windows.Forms.ComboBox
        Me._Combo_6 = New System.Windows.Forms.ComboBox
        Me._Check_6 = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me._ImNumber_23 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_22 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_21 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_20 = New System.Windows.Forms.NumericUpDown
        Me._Label_N23 = New System.Windows.Forms.Label
        Me._Label_N22 = New System.Windows.Forms.Label
        Me._Label_N21 = New System.Windows.Forms.Label
        Me._Label_N20 = New System.Windows.Forms.Label
        Me._Command_20 = New System.Windows.Forms.Button
        Me._Check_20 = New System.Windows.Forms.CheckBox
        Me._Label_20 = New System.Windows.Forms.Label
        Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ImText = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me._ImNumber_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me._ImNumber_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me._VSE_0.Controls.Add(Me._Command_5)
        Me._VSE_0.Controls.Add(Me._Command_4)
        Me._VSE_0.Controls.Add(Me._Command_3)
        Me._VSE_0.Controls.Add(Me._Command_2)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(434, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 513)
        Me._VSE_0.TabIndex = 21
        '
        '_Command_5
        '
        Me._Command_5.BackColor = System.Drawing.SystemColors.Control
        Me._Command_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_5, CType(5, Short))
        Me._Command_5.Location = New System.Drawing.Point(8, 232)
        Me._Command_5.Name = "_Command_5"
        Me._Command_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_5.Size = New System.Drawing.Size(90, 25)
        Me._Command_5.TabIndex = 24
        Me._Command_5.Text = "図設定"
        Me._Command_5.UseVisualStyleBackColor = False
        '
        '_Command_4
        '
        Me._Command_4.BackColor = System.Drawing.SystemColors.Control
        Me._Command_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_4, CType(4, Short))
        Me._Command_4.Location = New System.Drawing.Point(8, 200)
        Me._Command_4.Name = "_Command_4"
        Me._Command_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_4.Size = New System.Drawing.Size(90, 25)
        Me._Command_4.TabIndex = 23
        Me._Command_4.Text = "ﾇﾙ出力設定"
        Me._Command_4.UseVisualStyleBackColor = False
        '
        '_Command_3
        '
        Me._Command_3.BackColor = System.Drawing.SystemColors.Control
        Me._Command_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_3, CType(3, Short))
        Me._Command_3.Location = New System.Drawing.Point(8, 168)
        Me._Command_3.Name = "_Command_3"
        Me._Command_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_3.Size = New System.Drawing.Size(90, 25)
        Me._Command_3.TabIndex = 3
        Me._Command_3.Text = "選択設定"
        Me._Command_3.UseVisualStyleBackColor = False
        '
        '_Command_2
        '
        Me._Command_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_2, CType(2, Short))
        Me._Command_2.Location = New System.Drawing.Point(8, 104)
        Me._Command_2.Name = "_Command_2"
        Me._Command_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_2.Size = New System.Drawing.Size(90, 25)
        Me._Command_2.TabIndex = 2
        Me._Command_2.Text = "詳細設定"
        Me._Command_2.UseVisualStyleBackColor = False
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
        Me._Command_0.TabIndex = 0
        Me._Command_0.Text = "OK"
        Me._Command_0.UseVisualStyleBackColor = False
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
        Me._Command_1.TabIndex = 1
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me._Label_T7)
        Me._VSE_1.Controls.Add(Me._ImText_7)
        Me._VSE_1.Controls.Add(Me._ImText_2)
        Me._VSE_1.Controls.Add(Me._Label_T2)
        Me._VSE_1.Controls.Add(Me._ImText_1)
        Me._VSE_1.Controls.Add(Me._Label_T1)
        Me._VSE_1.Controls.Add(Me._Label_T0)
        Me._VSE_1.Controls.Add(Me._ImText_0)
        Me._VSE_1.Controls.Add(Me.TabControl1)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(434, 513)
        Me._VSE_1.TabIndex = 22
        '
        '_Label_T7
        '
        Me._Label_T7.Location = New System.Drawing.Point(14, 48)
        Me._Label_T7.Name = "_Label_T7"
        Me._Label_T7.Size = New System.Drawing.Size(92, 19)
        Me._Label_T7.TabIndex = 34
        Me._Label_T7.Text = "No："
        '
        '_ImText_7
        '
        Me.ImText.SetIndex(Me._ImText_7, CType(7, Short))
        Me._ImText_7.Location = New System.Drawing.Point(112, 48)
        Me._ImText_7.Name = "_ImText_7"
        Me._ImText_7.ReadOnly = True
        Me._ImText_7.Size = New System.Drawing.Size(297, 19)
        Me._ImText_7.TabIndex = 33
        '
        '_ImText_2
        '
        Me.ImText.SetIndex(Me._ImText_2, CType(2, Short))
        Me._ImText_2.Location = New System.Drawing.Point(112, 110)
        Me._ImText_2.Name = "_ImText_2"
        Me._ImText_2.ReadOnly = True
        Me._ImText_2.Size = New System.Drawing.Size(297, 19)
        Me._ImText_2.TabIndex = 32
        '
        '_Label_T2
        '
        Me._Label_T2.Location = New System.Drawing.Point(12, 110)
        Me._Label_T2.Name = "_Label_T2"
        Me._Label_T2.Size = New System.Drawing.Size(92, 19)
        Me._Label_T2.TabIndex = 31
        Me._Label_T2.Text = "ﾀｲﾌﾟ："
        '
        '_ImText_1
        '
        Me.ImText.SetIndex(Me._ImText_1, CType(1, Short))
        Me._ImText_1.Location = New System.Drawing.Point(112, 79)
        Me._ImText_1.Name = "_ImText_1"
        Me._ImText_1.ReadOnly = True
        Me._ImText_1.Size = New System.Drawing.Size(297, 19)
        Me._ImText_1.TabIndex = 30
        '
        '_Label_T1
        '
        Me._Label_T1.Location = New System.Drawing.Point(12, 79)
        Me._Label_T1.Name = "_Label_T1"
        Me._Label_T1.Size = New System.Drawing.Size(92, 19)
        Me._Label_T1.TabIndex = 29
        Me._Label_T1.Text = "区分："
        '
        '_Label_T0
        '
        Me._Label_T0.Location = New System.Drawing.Point(12, 16)
        Me._Label_T0.Name = "_Label_T0"
        Me._Label_T0.Size = New System.Drawing.Size(92, 19)
        Me._Label_T0.TabIndex = 28
        Me._Label_T0.Text = "項目名："
        '
        '_ImText_0
        '
        Me.ImText.SetIndex(Me._ImText_0, CType(0, Short))
        Me._ImText_0.Location = New System.Drawing.Point(112, 16)
        Me._ImText_0.Name = "_ImText_0"
        Me._ImText_0.ReadOnly = True
        Me._ImText_0.Size = New System.Drawing.Size(297, 19)
        Me._ImText_0.TabIndex = 27
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 155)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(414, 346)
        Me.TabControl1.TabIndex = 26
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox5)
        Me.TabPage1.Controls.Add(Me.CheckBox4)
        Me.TabPage1.Controls.Add(Me.CheckBox3)
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.CheckBox13)
        Me.TabPage1.Controls.Add(Me._ImNumber_5)
        Me.TabPage1.Controls.Add(Me._ImNumber_4)
        Me.TabPage1.Controls.Add(Me._ImNumber_3)
        Me.TabPage1.Controls.Add(Me._Label_C6)
        Me.TabPage1.Controls.Add(Me._Label_N5)
        Me.TabPage1.Controls.Add(Me._Label_N4)
        Me.TabPage1.Controls.Add(Me._Label_N3)
        Me.TabPage1.Controls.Add(Me._ImNumber_2)
        Me.TabPage1.Controls.Add(Me._Label_N2)
        Me.TabPage1.Controls.Add(Me._Label_C1)
        Me.TabPage1.Controls.Add(Me._Label_C11)
        Me.TabPage1.Controls.Add(Me._ImNumber_13)
        Me.TabPage1.Controls.Add(Me._Label_N13)
        Me.TabPage1.Controls.Add(Me._Combo_11)
        Me.TabPage1.Controls.Add(Me._Combo_1)
        Me.TabPage1.Controls.Add(Me._Combo_6)
        Me.TabPage1.Controls.Add(Me._Check_6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(406, 320)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Location = New System.Drawing.Point(104, 219)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 56
        Me.CheckBox5.Tag = "5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(104, 189)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 55
        Me.CheckBox4.Tag = "4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(104, 157)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 54
        Me.CheckBox3.Tag = "3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(104, 125)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 53
        Me.CheckBox2.Tag = "2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Location = New System.Drawing.Point(104, 21)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 52
        Me.CheckBox13.Tag = "13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        '_ImNumber_5
        '
        Me._ImNumber_5.Location = New System.Drawing.Point(98, 216)
        Me._ImNumber_5.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_5.Name = "_ImNumber_5"
        Me._ImNumber_5.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_5.TabIndex = 51
        Me._ImNumber_5.Tag = "5"
        Me._ImNumber_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_4
        '
        Me._ImNumber_4.Location = New System.Drawing.Point(98, 186)
        Me._ImNumber_4.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_4.Name = "_ImNumber_4"
        Me._ImNumber_4.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_4.TabIndex = 50
        Me._ImNumber_4.Tag = "4"
        Me._ImNumber_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_3
        '
        Me._ImNumber_3.Location = New System.Drawing.Point(98, 154)
        Me._ImNumber_3.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_3.Name = "_ImNumber_3"
        Me._ImNumber_3.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_3.TabIndex = 49
        Me._ImNumber_3.Tag = "3"
        Me._ImNumber_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_C6
        '
        Me._Label_C6.Location = New System.Drawing.Point(6, 250)
        Me._Label_C6.Name = "_Label_C6"
        Me._Label_C6.Size = New System.Drawing.Size(92, 19)
        Me._Label_C6.TabIndex = 48
        Me._Label_C6.Text = "出力方法："
        '
        '_Label_N5
        '
        Me._Label_N5.Location = New System.Drawing.Point(6, 218)
        Me._Label_N5.Name = "_Label_N5"
        Me._Label_N5.Size = New System.Drawing.Size(92, 19)
        Me._Label_N5.TabIndex = 47
        Me._Label_N5.Text = "ﾚｺｰﾄﾞ："
        '
        '_Label_N4
        '
        Me._Label_N4.Location = New System.Drawing.Point(6, 186)
        Me._Label_N4.Name = "_Label_N4"
        Me._Label_N4.Size = New System.Drawing.Size(92, 19)
        Me._Label_N4.TabIndex = 46
        Me._Label_N4.Text = "ｽﾃｯﾌﾟ："
        '
        '_Label_N3
        '
        Me._Label_N3.Location = New System.Drawing.Point(6, 154)
        Me._Label_N3.Name = "_Label_N3"
        Me._Label_N3.Size = New System.Drawing.Size(92, 19)
        Me._Label_N3.TabIndex = 45
        Me._Label_N3.Text = "終了："
        '
        '_ImNumber_2
        '
        Me._ImNumber_2.Location = New System.Drawing.Point(98, 122)
        Me._ImNumber_2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_2.Name = "_ImNumber_2"
        Me._ImNumber_2.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_2.TabIndex = 44
        Me._ImNumber_2.Tag = "2"
        Me._ImNumber_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_N2
        '
        Me._Label_N2.Location = New System.Drawing.Point(6, 122)
        Me._Label_N2.Name = "_Label_N2"
        Me._Label_N2.Size = New System.Drawing.Size(92, 19)
        Me._Label_N2.TabIndex = 43
        Me._Label_N2.Text = "開始："
        '
        '_Label_C1
        '
        Me._Label_C1.Location = New System.Drawing.Point(6, 90)
        Me._Label_C1.Name = "_Label_C1"
        Me._Label_C1.Size = New System.Drawing.Size(92, 19)
        Me._Label_C1.TabIndex = 42
        Me._Label_C1.Text = "方向："
        '
        '_Label_C11
        '
        Me._Label_C11.Location = New System.Drawing.Point(6, 50)
        Me._Label_C11.Name = "_Label_C11"
        Me._Label_C11.Size = New System.Drawing.Size(92, 19)
        Me._Label_C11.TabIndex = 41
        Me._Label_C11.Text = "入力区分："
        '
        '_ImNumber_13
        '
        Me._ImNumber_13.Location = New System.Drawing.Point(98, 18)
        Me._ImNumber_13.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_13.Name = "_ImNumber_13"
        Me._ImNumber_13.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_13.TabIndex = 40
        Me._ImNumber_13.Tag = "13"
        Me._ImNumber_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_N13
        '
        Me._Label_N13.Location = New System.Drawing.Point(6, 18)
        Me._Label_N13.Name = "_Label_N13"
        Me._Label_N13.Size = New System.Drawing.Size(92, 19)
        Me._Label_N13.TabIndex = 39
        Me._Label_N13.Text = "入力順："
        '
        '_Combo_11
        '
        Me._Combo_11.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_11, CType(11, Short))
        Me._Combo_11.Items.AddRange(New Object() {"入力画面に項目を表示する", "入力画面に項目を表示しない"})
        Me._Combo_11.Location = New System.Drawing.Point(98, 50)
        Me._Combo_11.Name = "_Combo_11"
        Me._Combo_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_11.Size = New System.Drawing.Size(297, 20)
        Me._Combo_11.TabIndex = 38
        Me._Combo_11.Tag = ""
        '
        '_Combo_1
        '
        Me._Combo_1.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_1, CType(1, Short))
        Me._Combo_1.Items.AddRange(New Object() {"下向き", "右向き"})
        Me._Combo_1.Location = New System.Drawing.Point(98, 90)
        Me._Combo_1.Name = "_Combo_1"
        Me._Combo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_1.Size = New System.Drawing.Size(297, 20)
        Me._Combo_1.TabIndex = 31
        Me._Combo_1.Tag = ""
        '
        '_Combo_6
        '
        Me._Combo_6.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_6, CType(6, Short))
        Me._Combo_6.Location = New System.Drawing.Point(98, 250)
        Me._Combo_6.Name = "_Combo_6"
        Me._Combo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_6.Size = New System.Drawing.Size(297, 20)
        Me._Combo_6.TabIndex = 36
        Me._Combo_6.Tag = ""
        '
        '_Check_6
        '
        Me._Check_6.BackColor = System.Drawing.SystemColors.Control
        Me._Check_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_6, CType(6, Short))
        Me._Check_6.Location = New System.Drawing.Point(98, 282)
        Me._Check_6.Name = "_Check_6"
        Me._Check_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_6.Size = New System.Drawing.Size(297, 25)
        Me._Check_6.TabIndex = 37
        Me._Check_6.Text = "行・列の自動調整"
        Me._Check_6.ThreeState = True
        Me._Check_6.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me._ImNumber_23)
        Me.TabPage2.Controls.Add(Me._ImNumber_22)
        Me.TabPage2.Controls.Add(Me._ImNumber_21)
        Me.TabPage2.Controls.Add(Me._ImNumber_20)
        Me.TabPage2.Controls.Add(Me._Label_N23)
        Me.TabPage2.Controls.Add(Me._Label_N22)
        Me.TabPage2.Controls.Add(Me._Label_N21)
        Me.TabPage2.Controls.Add(Me._Label_N20)
        Me.TabPage2.Controls.Add(Me._Command_20)
        Me.TabPage2.Controls.Add(Me._Check_20)
        Me.TabPage2.Controls.Add(Me._Label_20)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(406, 320)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "入力項目位置とﾌｫﾝﾄ"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        '_ImNumber_23
        '
        Me._ImNumber_23.Location = New System.Drawing.Point(98, 148)
        Me._ImNumber_23.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_23.Name = "_ImNumber_23"
        Me._ImNumber_23.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_23.TabIndex = 47
        Me._ImNumber_23.Tag = "23"
        Me._ImNumber_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_22
        '
        Me._ImNumber_22.Location = New System.Drawing.Point(98, 116)
        Me._ImNumber_22.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_22.Name = "_ImNumber_22"
        Me._ImNumber_22.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_22.TabIndex = 46
        Me._ImNumber_22.Tag = "22"
        Me._ImNumber_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_21
        '
        Me._ImNumber_21.Location = New System.Drawing.Point(98, 84)
        Me._ImNumber_21.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_21.Name = "_ImNumber_21"
        Me._ImNumber_21.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_21.TabIndex = 45
        Me._ImNumber_21.Tag = "21"
        Me._ImNumber_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_20
        '
        Me._ImNumber_20.Location = New System.Drawing.Point(98, 52)
        Me._ImNumber_20.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_20.Name = "_ImNumber_20"
        Me._ImNumber_20.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_20.TabIndex = 44
        Me._ImNumber_20.Tag = "20"
        Me._ImNumber_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_N23
        '
        Me._Label_N23.Location = New System.Drawing.Point(6, 148)
        Me._Label_N23.Name = "_Label_N23"
        Me._Label_N23.Size = New System.Drawing.Size(92, 19)
        Me._Label_N23.TabIndex = 43
        Me._Label_N23.Text = "高さ："
        '
        '_Label_N22
        '
        Me._Label_N22.Location = New System.Drawing.Point(6, 116)
        Me._Label_N22.Name = "_Label_N22"
        Me._Label_N22.Size = New System.Drawing.Size(92, 19)
        Me._Label_N22.TabIndex = 42
        Me._Label_N22.Text = "幅："
        '
        '_Label_N21
        '
        Me._Label_N21.Location = New System.Drawing.Point(6, 84)
        Me._Label_N21.Name = "_Label_N21"
        Me._Label_N21.Size = New System.Drawing.Size(92, 19)
        Me._Label_N21.TabIndex = 41
        Me._Label_N21.Text = "上位置："
        '
        '_Label_N20
        '
        Me._Label_N20.Location = New System.Drawing.Point(6, 52)
        Me._Label_N20.Name = "_Label_N20"
        Me._Label_N20.Size = New System.Drawing.Size(92, 19)
        Me._Label_N20.TabIndex = 40
        Me._Label_N20.Text = "左位置："
        '
        '_Command_20
        '
        Me._Command_20.BackColor = System.Drawing.SystemColors.Control
        Me._Command_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_20, CType(20, Short))
        Me._Command_20.Location = New System.Drawing.Point(274, 268)
        Me._Command_20.Name = "_Command_20"
        Me._Command_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_20.Size = New System.Drawing.Size(121, 25)
        Me._Command_20.TabIndex = 34
        Me._Command_20.Text = "ﾌｫﾝﾄ選択"
        Me._Command_20.UseVisualStyleBackColor = False
        '
        '_Check_20
        '
        Me._Check_20.BackColor = System.Drawing.SystemColors.Control
        Me._Check_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_20, CType(20, Short))
        Me._Check_20.Location = New System.Drawing.Point(10, 20)
        Me._Check_20.Name = "_Check_20"
        Me._Check_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_20.Size = New System.Drawing.Size(385, 25)
        Me._Check_20.TabIndex = 29
        Me._Check_20.Text = "入力項目位置とﾌｫﾝﾄの情報を自動更新しない。"
        Me._Check_20.UseVisualStyleBackColor = False
        '
        '_Label_20
        '
        Me._Label_20.BackColor = System.Drawing.SystemColors.Control
        Me._Label_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_20, CType(20, Short))
        Me._Label_20.Location = New System.Drawing.Point(10, 188)
        Me._Label_20.Name = "_Label_20"
        Me._Label_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_20.Size = New System.Drawing.Size(385, 77)
        Me._Label_20.TabIndex = 35
        Me._Label_20.Tag = "ﾌｫﾝﾄ設定："
        Me._Label_20.Text = "---　Aa　あぁ　アァ　亜宇　---　"
        Me._Label_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'R000F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(543, 513)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(559, 550)
        Me.Name = "R000F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me._ImNumber_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me._ImNumber_23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _Combo_11 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_1 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_6 As System.Windows.Forms.ComboBox
    Public WithEvents _Check_6 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents _Command_20 As System.Windows.Forms.Button
    Public WithEvents _Check_20 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_20 As System.Windows.Forms.Label
    Friend WithEvents _ImText_2 As System.Windows.Forms.TextBox
    Friend WithEvents _Label_T2 As System.Windows.Forms.Label
    Friend WithEvents _ImText_1 As System.Windows.Forms.TextBox
    Friend WithEvents _Label_T1 As System.Windows.Forms.Label
    Friend WithEvents _Label_T0 As System.Windows.Forms.Label
    Friend WithEvents _ImText_0 As System.Windows.Forms.TextBox
    Friend WithEvents _ImNumber_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _Label_N2 As System.Windows.Forms.Label
    Friend WithEvents _Label_C1 As System.Windows.Forms.Label
    Friend WithEvents _Label_C11 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _Label_N13 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _Label_C6 As System.Windows.Forms.Label
    Friend WithEvents _Label_N5 As System.Windows.Forms.Label
    Friend WithEvents _Label_N4 As System.Windows.Forms.Label
    Friend WithEvents _Label_N3 As System.Windows.Forms.Label
    Friend WithEvents _Label_N23 As System.Windows.Forms.Label
    Friend WithEvents _Label_N22 As System.Windows.Forms.Label
    Friend WithEvents _Label_N21 As System.Windows.Forms.Label
    Friend WithEvents _Label_N20 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImText_7 As System.Windows.Forms.TextBox
    Friend WithEvents _Label_T7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
#End Region
End Class
