<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class R010F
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
	Public ToolTip As System.Windows.Forms.ToolTip
	Public WithEvents _Command_3 As System.Windows.Forms.Button
	Public WithEvents _Command_4 As System.Windows.Forms.Button
	Public WithEvents _Command_5 As System.Windows.Forms.Button
	Public WithEvents _Command_2 As System.Windows.Forms.Button
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Public WithEvents _Command_0 As System.Windows.Forms.Button
	Public WithEvents _VSE_0 As System.Windows.Forms.Panel
	Public WithEvents _Combo_1 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_6 As System.Windows.Forms.ComboBox
	Public WithEvents _Check_6 As System.Windows.Forms.CheckBox
    Public WithEvents _Combo_7 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_8 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_101 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_31 As System.Windows.Forms.ComboBox
    Public WithEvents _ComboBox_0 As System.Windows.Forms.ComboBox
	'メモまたは次の手順を使用して Windows フォーム デザイナーを使ってこのプロシージャを修正してください。 
	'コード エディタを使って、しないでください。 
    Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents ComboBox As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Public WithEvents _Combo_10 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_16 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_11 As System.Windows.Forms.ComboBox
    Friend WithEvents _Label_0 As System.Windows.Forms.Label
    Friend WithEvents _Label_5 As System.Windows.Forms.Label
    Friend WithEvents _Label_4 As System.Windows.Forms.Label
    Friend WithEvents _Label_3 As System.Windows.Forms.Label
    Friend WithEvents _Label_2 As System.Windows.Forms.Label
    Friend WithEvents _Label_1 As System.Windows.Forms.Label
    Friend WithEvents _Label_12 As System.Windows.Forms.Label
    Friend WithEvents _Label_11 As System.Windows.Forms.Label
    Friend WithEvents _Label_10 As System.Windows.Forms.Label
    Friend WithEvents _Label_15 As System.Windows.Forms.Label
    Friend WithEvents _Label_14 As System.Windows.Forms.Label
    Friend WithEvents _Label_13 As System.Windows.Forms.Label
    Friend WithEvents _Label_104 As System.Windows.Forms.Label
    Friend WithEvents _Label_101 As System.Windows.Forms.Label
    Friend WithEvents _Label_8 As System.Windows.Forms.Label
    Friend WithEvents _Label_7 As System.Windows.Forms.Label
    Friend WithEvents _Label_34 As System.Windows.Forms.Label
    Friend WithEvents _Label_33 As System.Windows.Forms.Label
    Friend WithEvents _Label_32 As System.Windows.Forms.Label
    Friend WithEvents _Label_31 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_104 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_34 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_33 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_32 As System.Windows.Forms.NumericUpDown
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents _ImNumber_105 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _Label_105 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox105 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox104 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    'メモ: この手順は Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使って変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip = New System.Windows.Forms.ToolTip(components)
		Me._VSE_0 = New System.Windows.Forms.Panel
		Me._Command_3 = New System.Windows.Forms.Button
		Me._Command_4 = New System.Windows.Forms.Button
		Me._Command_5 = New System.Windows.Forms.Button
		Me._Command_2 = New System.Windows.Forms.Button
		Me._Command_1 = New System.Windows.Forms.Button
		Me._Command_0 = New System.Windows.Forms.Button
		Me._Combo_1 = New System.Windows.Forms.ComboBox
		Me._Combo_6 = New System.Windows.Forms.ComboBox
		Me._Check_6 = New System.Windows.Forms.CheckBox
        Me._Combo_7 = New System.Windows.Forms.ComboBox
        Me._Combo_8 = New System.Windows.Forms.ComboBox
        Me._Combo_101 = New System.Windows.Forms.ComboBox
        Me._Combo_31 = New System.Windows.Forms.ComboBox
        Me._ComboBox_0 = New System.Windows.Forms.ComboBox
        Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me._Combo_11 = New System.Windows.Forms.ComboBox
        Me._Combo_16 = New System.Windows.Forms.ComboBox
        Me._Combo_10 = New System.Windows.Forms.ComboBox
        Me.ComboBox = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me._Label_0 = New System.Windows.Forms.Label
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me._ImNumber_5 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_4 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_3 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_2 = New System.Windows.Forms.NumericUpDown
        Me._Label_5 = New System.Windows.Forms.Label
        Me._Label_4 = New System.Windows.Forms.Label
        Me._Label_3 = New System.Windows.Forms.Label
        Me._Label_2 = New System.Windows.Forms.Label
        Me._Label_1 = New System.Windows.Forms.Label
        Me._ImNumber_15 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_14 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_13 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_12 = New System.Windows.Forms.NumericUpDown
        Me._Label_15 = New System.Windows.Forms.Label
        Me._Label_14 = New System.Windows.Forms.Label
        Me._Label_13 = New System.Windows.Forms.Label
        Me._Label_12 = New System.Windows.Forms.Label
        Me._Label_11 = New System.Windows.Forms.Label
        Me._Label_10 = New System.Windows.Forms.Label
        Me._ImNumber_104 = New System.Windows.Forms.NumericUpDown
        Me._Label_104 = New System.Windows.Forms.Label
        Me._Label_101 = New System.Windows.Forms.Label
        Me._Label_8 = New System.Windows.Forms.Label
        Me._Label_7 = New System.Windows.Forms.Label
        Me._ImNumber_34 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_33 = New System.Windows.Forms.NumericUpDown
        Me._ImNumber_32 = New System.Windows.Forms.NumericUpDown
        Me._Label_34 = New System.Windows.Forms.Label
        Me._Label_33 = New System.Windows.Forms.Label
        Me._Label_32 = New System.Windows.Forms.Label
        Me._Label_31 = New System.Windows.Forms.Label
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me._Label_105 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CheckBox105 = New System.Windows.Forms.CheckBox
        Me.CheckBox104 = New System.Windows.Forms.CheckBox
        Me._ImNumber_105 = New System.Windows.Forms.NumericUpDown
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me._VSE_0.SuspendLayout()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me._ImNumber_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me._ImNumber_105, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        '_VSE_0
        '
        Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_0.Controls.Add(Me._Command_3)
        Me._VSE_0.Controls.Add(Me._Command_4)
        Me._VSE_0.Controls.Add(Me._Command_5)
        Me._VSE_0.Controls.Add(Me._Command_2)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(470, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 385)
        Me._VSE_0.TabIndex = 29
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
        Me._Command_4.TabIndex = 4
        Me._Command_4.Text = "ﾇﾙ出力設定"
        Me._Command_4.UseVisualStyleBackColor = False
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
        Me._Command_5.TabIndex = 5
        Me._Command_5.Text = "図設定"
        Me._Command_5.UseVisualStyleBackColor = False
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
        '_Combo_1
        '
        Me._Combo_1.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_1, CType(1, Short))
        Me._Combo_1.Items.AddRange(New Object() {"下向き", "右向き"})
        Me._Combo_1.Location = New System.Drawing.Point(133, 27)
        Me._Combo_1.Name = "_Combo_1"
        Me._Combo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_1.Size = New System.Drawing.Size(297, 20)
        Me._Combo_1.TabIndex = 7
        Me._Combo_1.Tag = ""
        '
        '_Combo_6
        '
        Me._Combo_6.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_6, CType(6, Short))
        Me._Combo_6.Location = New System.Drawing.Point(133, 187)
        Me._Combo_6.Name = "_Combo_6"
        Me._Combo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_6.Size = New System.Drawing.Size(297, 20)
        Me._Combo_6.TabIndex = 12
        Me._Combo_6.Tag = ""
        Me._Combo_6.Visible = False
        '
        '_Check_6
        '
        Me._Check_6.BackColor = System.Drawing.SystemColors.Control
        Me._Check_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_6, CType(6, Short))
        Me._Check_6.Location = New System.Drawing.Point(133, 227)
        Me._Check_6.Name = "_Check_6"
        Me._Check_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_6.Size = New System.Drawing.Size(297, 25)
        Me._Check_6.TabIndex = 13
        Me._Check_6.Text = "行・列の自動調整"
        Me._Check_6.ThreeState = True
        Me._Check_6.UseVisualStyleBackColor = False
        Me._Check_6.Visible = False
		'
        '_Combo_7
        '
        Me._Combo_7.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_7, CType(7, Short))
        Me._Combo_7.Items.AddRange(New Object() {"標準", "経費を出力"})
        Me._Combo_7.Location = New System.Drawing.Point(131, 25)
        Me._Combo_7.Name = "_Combo_7"
        Me._Combo_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_7.Size = New System.Drawing.Size(297, 20)
        Me._Combo_7.TabIndex = 21
        Me._Combo_7.Tag = ""
        '
        '_Combo_8
        '
        Me._Combo_8.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_8, CType(8, Short))
        Me._Combo_8.Items.AddRange(New Object() {"当初を出力する", "変更を出力する", "実施を出力する"})
        Me._Combo_8.Location = New System.Drawing.Point(131, 65)
        Me._Combo_8.Name = "_Combo_8"
        Me._Combo_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_8.Size = New System.Drawing.Size(297, 20)
        Me._Combo_8.TabIndex = 22
        Me._Combo_8.Tag = ""
		'
        '_Combo_101
        '
        Me._Combo_101.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_101.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_101.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_101, CType(101, Short))
        Me._Combo_101.Items.AddRange(New Object() {"当初明細を基準にする", "変更明細を基準にする", "実施明細を基準にする"})
        Me._Combo_101.Location = New System.Drawing.Point(131, 105)
        Me._Combo_101.Name = "_Combo_101"
        Me._Combo_101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_101.Size = New System.Drawing.Size(297, 20)
        Me._Combo_101.TabIndex = 23
        Me._Combo_101.Tag = ""
		'
        '_Combo_31
        '
        Me._Combo_31.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_31, CType(31, Short))
        Me._Combo_31.Items.AddRange(New Object() {"下向き", "右向き"})
        Me._Combo_31.Location = New System.Drawing.Point(134, 23)
        Me._Combo_31.Name = "_Combo_31"
        Me._Combo_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_31.Size = New System.Drawing.Size(297, 20)
        Me._Combo_31.TabIndex = 25
        Me._Combo_31.Tag = ""
        '
        '_ComboBox_0
        '
        Me._ComboBox_0.BackColor = System.Drawing.SystemColors.Window
        Me._ComboBox_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._ComboBox_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._ComboBox_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox.SetIndex(Me._ComboBox_0, CType(0, Short))
        Me._ComboBox_0.Items.AddRange(New Object() {"下向き", "右向き"})
        Me._ComboBox_0.Location = New System.Drawing.Point(137, 14)
        Me._ComboBox_0.Name = "_ComboBox_0"
        Me._ComboBox_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ComboBox_0.Size = New System.Drawing.Size(297, 20)
        Me._ComboBox_0.TabIndex = 6
        Me._ComboBox_0.Tag = ""
		'
        '_Combo_11
        '
        Me._Combo_11.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_11, CType(11, Short))
        Me._Combo_11.Items.AddRange(New Object() {"下向き", "右向き"})
        Me._Combo_11.Location = New System.Drawing.Point(133, 64)
        Me._Combo_11.Name = "_Combo_11"
        Me._Combo_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_11.Size = New System.Drawing.Size(297, 20)
        Me._Combo_11.TabIndex = 15
        Me._Combo_11.Tag = ""
        '
        '_Combo_16
        '
        Me._Combo_16.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_16, CType(16, Short))
        Me._Combo_16.Location = New System.Drawing.Point(133, 222)
        Me._Combo_16.Name = "_Combo_16"
        Me._Combo_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_16.Size = New System.Drawing.Size(297, 20)
        Me._Combo_16.TabIndex = 20
        Me._Combo_16.Tag = ""
        Me._Combo_16.Visible = False
        '
        '_Combo_10
        '
        Me._Combo_10.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_10, CType(10, Short))
        Me._Combo_10.Location = New System.Drawing.Point(133, 30)
        Me._Combo_10.Name = "_Combo_10"
        Me._Combo_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_10.Size = New System.Drawing.Size(297, 20)
        Me._Combo_10.TabIndex = 14
        Me._Combo_10.Tag = ""
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(470, 385)
        Me.TabControl1.TabIndex = 31
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(462, 359)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me._Label_0)
        Me.SplitContainer1.Panel1.Controls.Add(Me._ComboBox_0)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl2)
        Me.SplitContainer1.Size = New System.Drawing.Size(456, 353)
        Me.SplitContainer1.SplitterDistance = 48
        Me.SplitContainer1.TabIndex = 0
        '
        '_Label_0
        '
        Me.Label.SetIndex(Me._Label_0, CType(0, Short))
        Me._Label_0.Location = New System.Drawing.Point(17, 14)
        Me._Label_0.Name = "_Label_0"
        Me._Label_0.Size = New System.Drawing.Size(106, 19)
        Me._Label_0.TabIndex = 7
        Me._Label_0.Text = "簡易種類："
        '
        'TabControl2
        '
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(456, 301)
        Me.TabControl2.TabIndex = 0
        '
        '_ImNumber_5
        '
        Me._ImNumber_5.Location = New System.Drawing.Point(133, 153)
        Me._ImNumber_5.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_5.Name = "_ImNumber_5"
        Me._ImNumber_5.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_5.TabIndex = 55
        Me._ImNumber_5.Tag = "5"
        Me._ImNumber_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_4
        '
        Me._ImNumber_4.Location = New System.Drawing.Point(133, 123)
        Me._ImNumber_4.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_4.Name = "_ImNumber_4"
        Me._ImNumber_4.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_4.TabIndex = 54
        Me._ImNumber_4.Tag = "4"
        Me._ImNumber_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_3
        '
        Me._ImNumber_3.Location = New System.Drawing.Point(133, 91)
        Me._ImNumber_3.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_3.Name = "_ImNumber_3"
        Me._ImNumber_3.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_3.TabIndex = 53
        Me._ImNumber_3.Tag = "3"
        Me._ImNumber_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_2
        '
        Me._ImNumber_2.Location = New System.Drawing.Point(133, 59)
        Me._ImNumber_2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_2.Name = "_ImNumber_2"
        Me._ImNumber_2.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_2.TabIndex = 52
        Me._ImNumber_2.Tag = "2"
        Me._ImNumber_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_5
        '
        Me.Label.SetIndex(Me._Label_5, CType(5, Short))
        Me._Label_5.Location = New System.Drawing.Point(13, 155)
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.Size = New System.Drawing.Size(106, 19)
        Me._Label_5.TabIndex = 18
        Me._Label_5.Text = "ﾚｺｰﾄﾞ："
        '
        '_Label_4
        '
        Me.Label.SetIndex(Me._Label_4, CType(4, Short))
        Me._Label_4.Location = New System.Drawing.Point(13, 123)
        Me._Label_4.Name = "_Label_4"
        Me._Label_4.Size = New System.Drawing.Size(106, 19)
        Me._Label_4.TabIndex = 17
        Me._Label_4.Text = "ｽﾃｯﾌﾟ："
        '
        '_Label_3
        '
        Me.Label.SetIndex(Me._Label_3, CType(3, Short))
        Me._Label_3.Location = New System.Drawing.Point(13, 91)
        Me._Label_3.Name = "_Label_3"
        Me._Label_3.Size = New System.Drawing.Size(106, 19)
        Me._Label_3.TabIndex = 16
        Me._Label_3.Text = "終了："
        '
        '_Label_2
        '
        Me.Label.SetIndex(Me._Label_2, CType(2, Short))
        Me._Label_2.Location = New System.Drawing.Point(13, 59)
        Me._Label_2.Name = "_Label_2"
        Me._Label_2.Size = New System.Drawing.Size(106, 19)
        Me._Label_2.TabIndex = 15
        Me._Label_2.Text = "開始："
        '
        '_Label_1
        '
        Me.Label.SetIndex(Me._Label_1, CType(1, Short))
        Me._Label_1.Location = New System.Drawing.Point(13, 27)
        Me._Label_1.Name = "_Label_1"
        Me._Label_1.Size = New System.Drawing.Size(106, 19)
        Me._Label_1.TabIndex = 14
        Me._Label_1.Text = "方向："
        '
        '_ImNumber_15
        '
        Me._ImNumber_15.Location = New System.Drawing.Point(133, 188)
        Me._ImNumber_15.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_15.Name = "_ImNumber_15"
        Me._ImNumber_15.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_15.TabIndex = 55
        Me._ImNumber_15.Tag = "15"
        Me._ImNumber_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_14
        '
        Me._ImNumber_14.Location = New System.Drawing.Point(133, 158)
        Me._ImNumber_14.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_14.Name = "_ImNumber_14"
        Me._ImNumber_14.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_14.TabIndex = 54
        Me._ImNumber_14.Tag = "14"
        Me._ImNumber_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_13
        '
        Me._ImNumber_13.Location = New System.Drawing.Point(133, 126)
        Me._ImNumber_13.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_13.Name = "_ImNumber_13"
        Me._ImNumber_13.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_13.TabIndex = 53
        Me._ImNumber_13.Tag = "13"
        Me._ImNumber_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_12
        '
        Me._ImNumber_12.Location = New System.Drawing.Point(133, 94)
        Me._ImNumber_12.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_12.Name = "_ImNumber_12"
        Me._ImNumber_12.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_12.TabIndex = 52
        Me._ImNumber_12.Tag = "12"
        Me._ImNumber_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_15
        '
        Me.Label.SetIndex(Me._Label_15, CType(15, Short))
        Me._Label_15.Location = New System.Drawing.Point(13, 190)
        Me._Label_15.Name = "_Label_15"
        Me._Label_15.Size = New System.Drawing.Size(106, 19)
        Me._Label_15.TabIndex = 26
        Me._Label_15.Text = "ﾚｺｰﾄﾞ："
        '
        '_Label_14
        '
        Me.Label.SetIndex(Me._Label_14, CType(14, Short))
        Me._Label_14.Location = New System.Drawing.Point(13, 158)
        Me._Label_14.Name = "_Label_14"
        Me._Label_14.Size = New System.Drawing.Size(106, 19)
        Me._Label_14.TabIndex = 25
        Me._Label_14.Text = "ｽﾃｯﾌﾟ："
        '
        '_Label_13
        '
        Me.Label.SetIndex(Me._Label_13, CType(13, Short))
        Me._Label_13.Location = New System.Drawing.Point(13, 126)
        Me._Label_13.Name = "_Label_13"
        Me._Label_13.Size = New System.Drawing.Size(106, 19)
        Me._Label_13.TabIndex = 24
        Me._Label_13.Text = "終了："
        '
        '_Label_12
        '
        Me.Label.SetIndex(Me._Label_12, CType(12, Short))
        Me._Label_12.Location = New System.Drawing.Point(13, 94)
        Me._Label_12.Name = "_Label_12"
        Me._Label_12.Size = New System.Drawing.Size(106, 19)
        Me._Label_12.TabIndex = 23
        Me._Label_12.Text = "開始："
        '
        '_Label_11
        '
        Me.Label.SetIndex(Me._Label_11, CType(11, Short))
        Me._Label_11.Location = New System.Drawing.Point(13, 64)
        Me._Label_11.Name = "_Label_11"
        Me._Label_11.Size = New System.Drawing.Size(106, 19)
        Me._Label_11.TabIndex = 22
        Me._Label_11.Text = "方向："
        '
        '_Label_10
        '
        Me.Label.SetIndex(Me._Label_10, CType(10, Short))
        Me._Label_10.Location = New System.Drawing.Point(13, 30)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.Size = New System.Drawing.Size(106, 19)
        Me._Label_10.TabIndex = 21
        Me._Label_10.Text = "階層区分："
		'
        '_ImNumber_104
        '
        Me._ImNumber_104.Location = New System.Drawing.Point(131, 175)
        Me._ImNumber_104.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_104.Name = "_ImNumber_104"
        Me._ImNumber_104.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_104.TabIndex = 53
        Me._ImNumber_104.Tag = "104"
        Me._ImNumber_104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_104
        '
        Me.Label.SetIndex(Me._Label_104, CType(104, Short))
        Me._Label_104.Location = New System.Drawing.Point(11, 177)
        Me._Label_104.Name = "_Label_104"
        Me._Label_104.Size = New System.Drawing.Size(106, 19)
        Me._Label_104.TabIndex = 31
        Me._Label_104.Text = "ｸﾞﾗﾌ範囲（ｾﾙ）："
        '
        '_Label_101
        '
        Me.Label.SetIndex(Me._Label_101, CType(101, Short))
        Me._Label_101.Location = New System.Drawing.Point(11, 105)
        Me._Label_101.Name = "_Label_101"
        Me._Label_101.Size = New System.Drawing.Size(106, 19)
        Me._Label_101.TabIndex = 30
        Me._Label_101.Text = "基準明細："
		'
        '_Label_8
        '
        Me.Label.SetIndex(Me._Label_8, CType(8, Short))
        Me._Label_8.Location = New System.Drawing.Point(11, 65)
        Me._Label_8.Name = "_Label_8"
        Me._Label_8.Size = New System.Drawing.Size(106, 19)
        Me._Label_8.TabIndex = 29
        Me._Label_8.Text = "出力項目："
        '
        '_Label_7
        '
        Me.Label.SetIndex(Me._Label_7, CType(7, Short))
        Me._Label_7.Location = New System.Drawing.Point(11, 25)
        Me._Label_7.Name = "_Label_7"
        Me._Label_7.Size = New System.Drawing.Size(106, 19)
        Me._Label_7.TabIndex = 28
        Me._Label_7.Text = "経費出力："
		'
        '_ImNumber_34
        '
        Me._ImNumber_34.Location = New System.Drawing.Point(134, 119)
        Me._ImNumber_34.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_34.Name = "_ImNumber_34"
        Me._ImNumber_34.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_34.TabIndex = 53
        Me._ImNumber_34.Tag = "34"
        Me._ImNumber_34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_33
        '
        Me._ImNumber_33.Location = New System.Drawing.Point(134, 87)
        Me._ImNumber_33.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_33.Name = "_ImNumber_33"
        Me._ImNumber_33.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_33.TabIndex = 52
        Me._ImNumber_33.Tag = "33"
        Me._ImNumber_33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_32
        '
        Me._ImNumber_32.Location = New System.Drawing.Point(134, 55)
        Me._ImNumber_32.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_32.Name = "_ImNumber_32"
        Me._ImNumber_32.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_32.TabIndex = 51
        Me._ImNumber_32.Tag = "32"
        Me._ImNumber_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_34
        '
        Me.Label.SetIndex(Me._Label_34, CType(34, Short))
        Me._Label_34.Location = New System.Drawing.Point(14, 119)
        Me._Label_34.Name = "_Label_34"
        Me._Label_34.Size = New System.Drawing.Size(106, 19)
        Me._Label_34.TabIndex = 35
        Me._Label_34.Text = "ｽﾃｯﾌﾟ："
        '
        '_Label_33
        '
        Me.Label.SetIndex(Me._Label_33, CType(33, Short))
        Me._Label_33.Location = New System.Drawing.Point(14, 87)
        Me._Label_33.Name = "_Label_33"
        Me._Label_33.Size = New System.Drawing.Size(106, 19)
        Me._Label_33.TabIndex = 34
        Me._Label_33.Text = "終了："
        '
        '_Label_32
        '
        Me.Label.SetIndex(Me._Label_32, CType(32, Short))
        Me._Label_32.Location = New System.Drawing.Point(14, 55)
        Me._Label_32.Name = "_Label_32"
        Me._Label_32.Size = New System.Drawing.Size(106, 19)
        Me._Label_32.TabIndex = 33
        Me._Label_32.Text = "開始："
        '
        '_Label_31
        '
        Me.Label.SetIndex(Me._Label_31, CType(31, Short))
        Me._Label_31.Location = New System.Drawing.Point(14, 23)
        Me._Label_31.Name = "_Label_31"
        Me._Label_31.Size = New System.Drawing.Size(106, 19)
        Me._Label_31.TabIndex = 32
        Me._Label_31.Text = "方向："
		'
        '_Label_105
        '
        Me.Label.SetIndex(Me._Label_105, CType(105, Short))
        Me._Label_105.Location = New System.Drawing.Point(13, 204)
        Me._Label_105.Name = "_Label_105"
        Me._Label_105.Size = New System.Drawing.Size(106, 19)
        Me._Label_105.TabIndex = 55
        Me._Label_105.Text = "出力ﾚﾍﾞﾙ："
		'
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel1.Controls.Add(Me.CheckBox5)
        Me.Panel1.Controls.Add(Me.CheckBox4)
        Me.Panel1.Controls.Add(Me.CheckBox3)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me._ImNumber_5)
        Me.Panel1.Controls.Add(Me._Label_2)
        Me.Panel1.Controls.Add(Me._ImNumber_4)
        Me.Panel1.Controls.Add(Me._Check_6)
        Me.Panel1.Controls.Add(Me._ImNumber_3)
        Me.Panel1.Controls.Add(Me._Combo_6)
        Me.Panel1.Controls.Add(Me._ImNumber_2)
        Me.Panel1.Controls.Add(Me._Combo_1)
        Me.Panel1.Controls.Add(Me._Label_1)
        Me.Panel1.Controls.Add(Me._Label_5)
        Me.Panel1.Controls.Add(Me._Label_3)
        Me.Panel1.Controls.Add(Me._Label_4)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(158, 60)
        Me.Panel1.TabIndex = 6
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Location = New System.Drawing.Point(140, 156)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 66
        Me.CheckBox5.Tag = "5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(140, 126)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 65
        Me.CheckBox4.Tag = "4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(140, 94)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 64
        Me.CheckBox3.Tag = "3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(140, 62)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 63
        Me.CheckBox2.Tag = "2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel2.Controls.Add(Me.CheckBox15)
        Me.Panel2.Controls.Add(Me.CheckBox14)
        Me.Panel2.Controls.Add(Me.CheckBox13)
        Me.Panel2.Controls.Add(Me.CheckBox12)
        Me.Panel2.Controls.Add(Me._ImNumber_15)
        Me.Panel2.Controls.Add(Me._Label_13)
        Me.Panel2.Controls.Add(Me._ImNumber_14)
        Me.Panel2.Controls.Add(Me._Combo_11)
        Me.Panel2.Controls.Add(Me._ImNumber_13)
        Me.Panel2.Controls.Add(Me._Combo_16)
        Me.Panel2.Controls.Add(Me._ImNumber_12)
        Me.Panel2.Controls.Add(Me._Combo_10)
        Me.Panel2.Controls.Add(Me._Label_10)
        Me.Panel2.Controls.Add(Me._Label_15)
        Me.Panel2.Controls.Add(Me._Label_11)
        Me.Panel2.Controls.Add(Me._Label_14)
        Me.Panel2.Controls.Add(Me._Label_12)
        Me.Panel2.Location = New System.Drawing.Point(12, 78)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(158, 58)
        Me.Panel2.TabIndex = 32
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Checked = True
        Me.CheckBox15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox15.Location = New System.Drawing.Point(140, 191)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox15.TabIndex = 66
        Me.CheckBox15.Tag = "15"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Location = New System.Drawing.Point(140, 161)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox14.TabIndex = 65
        Me.CheckBox14.Tag = "14"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Location = New System.Drawing.Point(140, 129)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 64
        Me.CheckBox13.Tag = "13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Location = New System.Drawing.Point(140, 97)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 63
        Me.CheckBox12.Tag = "12"
        Me.CheckBox12.UseVisualStyleBackColor = True
		'
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel3.Controls.Add(Me.CheckBox105)
        Me.Panel3.Controls.Add(Me.CheckBox104)
        Me.Panel3.Controls.Add(Me._Label_105)
        Me.Panel3.Controls.Add(Me._ImNumber_105)
        Me.Panel3.Controls.Add(Me._ImNumber_104)
        Me.Panel3.Controls.Add(Me._Label_8)
        Me.Panel3.Controls.Add(Me._Label_104)
        Me.Panel3.Controls.Add(Me._Combo_101)
        Me.Panel3.Controls.Add(Me._Label_101)
        Me.Panel3.Controls.Add(Me._Combo_8)
        Me.Panel3.Controls.Add(Me._Combo_7)
        Me.Panel3.Controls.Add(Me._Label_7)
        Me.Panel3.Location = New System.Drawing.Point(12, 142)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(158, 68)
        Me.Panel3.TabIndex = 33
		'
        'CheckBox105
        '
        Me.CheckBox105.AutoSize = True
        Me.CheckBox105.Checked = True
        Me.CheckBox105.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox105.Location = New System.Drawing.Point(134, 206)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox105.TabIndex = 64
        Me.CheckBox105.Tag = "105"
        Me.CheckBox105.UseVisualStyleBackColor = True
        '
        'CheckBox104
        '
        Me.CheckBox104.AutoSize = True
        Me.CheckBox104.Checked = True
        Me.CheckBox104.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox104.Location = New System.Drawing.Point(134, 177)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox104.TabIndex = 63
        Me.CheckBox104.Tag = "104"
        Me.CheckBox104.UseVisualStyleBackColor = True
        '
        '_ImNumber_105
        '
        Me._ImNumber_105.Location = New System.Drawing.Point(131, 204)
        Me._ImNumber_105.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_105.Name = "_ImNumber_105"
        Me._ImNumber_105.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_105.TabIndex = 54
        Me._ImNumber_105.Tag = "105"
        Me._ImNumber_105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel4.Controls.Add(Me.CheckBox34)
        Me.Panel4.Controls.Add(Me.CheckBox33)
        Me.Panel4.Controls.Add(Me.CheckBox32)
        Me.Panel4.Controls.Add(Me._ImNumber_34)
        Me.Panel4.Controls.Add(Me._Label_31)
        Me.Panel4.Controls.Add(Me._ImNumber_33)
        Me.Panel4.Controls.Add(Me._Combo_31)
        Me.Panel4.Controls.Add(Me._ImNumber_32)
        Me.Panel4.Controls.Add(Me._Label_32)
        Me.Panel4.Controls.Add(Me._Label_34)
        Me.Panel4.Controls.Add(Me._Label_33)
        Me.Panel4.Location = New System.Drawing.Point(12, 216)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(158, 71)
        Me.Panel4.TabIndex = 34
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Checked = True
        Me.CheckBox34.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox34.Location = New System.Drawing.Point(140, 123)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox34.TabIndex = 65
        Me.CheckBox34.Tag = "34"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Checked = True
        Me.CheckBox33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox33.Location = New System.Drawing.Point(140, 90)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox33.TabIndex = 64
        Me.CheckBox33.Tag = "33"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Checked = True
        Me.CheckBox32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox32.Location = New System.Drawing.Point(140, 57)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox32.TabIndex = 63
        Me.CheckBox32.Tag = "32"
        Me.CheckBox32.UseVisualStyleBackColor = True
		'
        'R010F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(579, 385)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(595, 422)
        Me.Name = "R010F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ一括設定"
        Me._VSE_0.ResumeLayout(False)
        CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me._ImNumber_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me._ImNumber_105, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
