Partial Class S100F
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(S100F))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel()
        Me._Command_2 = New System.Windows.Forms.Button()
        Me._Command_1 = New System.Windows.Forms.Button()
        Me._Command_0 = New System.Windows.Forms.Button()
        Me._VSE_1 = New System.Windows.Forms.Panel()
        Me._VSIT_0 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me._VSET_0 = New System.Windows.Forms.Panel()
        Me._Command_13 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me._Command_12 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._Command_11 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me._Label_51 = New System.Windows.Forms.Label()
        Me._Label_15 = New System.Windows.Forms.Label()
        Me._Label_12 = New System.Windows.Forms.Label()
        Me._Label_11 = New System.Windows.Forms.Label()
        Me._Label_10 = New System.Windows.Forms.Label()
        Me._TextBox_10 = New System.Windows.Forms.TextBox()
        Me._Check_51 = New System.Windows.Forms.CheckBox()
        Me._Combo_12 = New System.Windows.Forms.ComboBox()
        Me._Combo_11 = New System.Windows.Forms.ComboBox()
        Me.VSET15 = New System.Windows.Forms.Panel()
        Me._Option15_1 = New System.Windows.Forms.RadioButton()
        Me._Option15_0 = New System.Windows.Forms.RadioButton()
        Me._Command_10 = New System.Windows.Forms.Button()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_12 = New System.Windows.Forms.Label()
        Me._Label1_11 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me._VSET_1 = New System.Windows.Forms.Panel()
        Me._Label_25 = New System.Windows.Forms.Label()
        Me._Label_24 = New System.Windows.Forms.Label()
        Me._Command_23 = New System.Windows.Forms.Button()
        Me._Command_22 = New System.Windows.Forms.Button()
        Me._Command_21 = New System.Windows.Forms.Button()
        Me._Command_20 = New System.Windows.Forms.Button()
        Me._Label_21 = New System.Windows.Forms.Label()
        Me._Label_20 = New System.Windows.Forms.Label()
        Me._Label_22 = New System.Windows.Forms.Label()
        Me._Label_23 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me._VSET_2 = New System.Windows.Forms.Panel()
        Me._Label_33 = New System.Windows.Forms.Label()
        Me._Check_30 = New System.Windows.Forms.CheckBox()
        Me._VSET3_0 = New System.Windows.Forms.Panel()
        Me._Label_30 = New System.Windows.Forms.Label()
        Me._Option30_0 = New System.Windows.Forms.RadioButton()
        Me._Option30_1 = New System.Windows.Forms.RadioButton()
        Me._Check30_0 = New System.Windows.Forms.CheckBox()
        Me._VSET3_1 = New System.Windows.Forms.Panel()
        Me._Label_31 = New System.Windows.Forms.Label()
        Me._Check31_0 = New System.Windows.Forms.CheckBox()
        Me._Option31_1 = New System.Windows.Forms.RadioButton()
        Me._Option31_0 = New System.Windows.Forms.RadioButton()
        Me._VSET3_2 = New System.Windows.Forms.Panel()
        Me._Label_32 = New System.Windows.Forms.Label()
        Me._Option32_0 = New System.Windows.Forms.RadioButton()
        Me._Option32_1 = New System.Windows.Forms.RadioButton()
        Me._Check32_0 = New System.Windows.Forms.CheckBox()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me._VSET_3 = New System.Windows.Forms.Panel()
        Me._Check_44 = New System.Windows.Forms.CheckBox()
        Me._NumericUpDown_55 = New System.Windows.Forms.NumericUpDown()
        Me._Label_55 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me._Label_53 = New System.Windows.Forms.Label()
        Me._Label_52 = New System.Windows.Forms.Label()
        Me._Label_50 = New System.Windows.Forms.Label()
        Me._Label_49 = New System.Windows.Forms.Label()
        Me._Label_48 = New System.Windows.Forms.Label()
        Me._Label_47 = New System.Windows.Forms.Label()
        Me._Label_46 = New System.Windows.Forms.Label()
        Me._Label_45 = New System.Windows.Forms.Label()
        Me._NumericUpDown_49 = New System.Windows.Forms.NumericUpDown()
        Me._NumericUpDown_46 = New System.Windows.Forms.NumericUpDown()
        Me._NumericUpDown_45 = New System.Windows.Forms.NumericUpDown()
        Me._NumericUpDown_41 = New System.Windows.Forms.NumericUpDown()
        Me._TextBox_41 = New System.Windows.Forms.TextBox()
        Me._Combo_47 = New System.Windows.Forms.ComboBox()
        Me._Check_48 = New System.Windows.Forms.CheckBox()
        Me._Check_43 = New System.Windows.Forms.CheckBox()
        Me._Check_42 = New System.Windows.Forms.CheckBox()
        Me._Option41_1 = New System.Windows.Forms.RadioButton()
        Me._Option41_0 = New System.Windows.Forms.RadioButton()
        Me._Command_41 = New System.Windows.Forms.Button()
        Me._Command_40 = New System.Windows.Forms.Button()
        Me._Label4_2 = New System.Windows.Forms.Label()
        Me._Label_43 = New System.Windows.Forms.Label()
        Me._Label_42 = New System.Windows.Forms.Label()
        Me._Label_41 = New System.Windows.Forms.Label()
        Me._Label_40 = New System.Windows.Forms.Label()
        Me._Label4_1 = New System.Windows.Forms.Label()
        Me._Label4_0 = New System.Windows.Forms.Label()
        Me._Label_44 = New System.Windows.Forms.Label()
        Me._VSE_42 = New System.Windows.Forms.Panel()
        Me._Option42_4 = New System.Windows.Forms.RadioButton()
        Me._Option42_3 = New System.Windows.Forms.RadioButton()
        Me._Option42_2 = New System.Windows.Forms.RadioButton()
        Me._Option42_1 = New System.Windows.Forms.RadioButton()
        Me._Option42_0 = New System.Windows.Forms.RadioButton()
        Me._Command_42 = New System.Windows.Forms.Button()
        Me._Label_54 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me._VSIT4_0 = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me._VSET4_1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me._VSET4_0 = New System.Windows.Forms.Panel()
        Me._TextBox_509 = New System.Windows.Forms.TextBox()
        Me._TextBox_508 = New System.Windows.Forms.TextBox()
        Me._TextBox_507 = New System.Windows.Forms.TextBox()
        Me._TextBox_506 = New System.Windows.Forms.TextBox()
        Me._TextBox_505 = New System.Windows.Forms.TextBox()
        Me._TextBox_504 = New System.Windows.Forms.TextBox()
        Me._TextBox_503 = New System.Windows.Forms.TextBox()
        Me._TextBox_502 = New System.Windows.Forms.TextBox()
        Me._TextBox_501 = New System.Windows.Forms.TextBox()
        Me._TextBox_500 = New System.Windows.Forms.TextBox()
        Me._TextBox_519 = New System.Windows.Forms.TextBox()
        Me._TextBox_518 = New System.Windows.Forms.TextBox()
        Me._TextBox_517 = New System.Windows.Forms.TextBox()
        Me._TextBox_516 = New System.Windows.Forms.TextBox()
        Me._TextBox_515 = New System.Windows.Forms.TextBox()
        Me._TextBox_514 = New System.Windows.Forms.TextBox()
        Me._TextBox_513 = New System.Windows.Forms.TextBox()
        Me._TextBox_512 = New System.Windows.Forms.TextBox()
        Me._TextBox_511 = New System.Windows.Forms.TextBox()
        Me._TextBox_510 = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me._VSET_5 = New System.Windows.Forms.Panel()
        Me._Label_624 = New System.Windows.Forms.Label()
        Me._Label_623 = New System.Windows.Forms.Label()
        Me._Label_622 = New System.Windows.Forms.Label()
        Me._Label_621 = New System.Windows.Forms.Label()
        Me._Label_620 = New System.Windows.Forms.Label()
        Me._Label_619 = New System.Windows.Forms.Label()
        Me._Label_618 = New System.Windows.Forms.Label()
        Me._Label_617 = New System.Windows.Forms.Label()
        Me._Label_616 = New System.Windows.Forms.Label()
        Me._Label_615 = New System.Windows.Forms.Label()
        Me._Label_614 = New System.Windows.Forms.Label()
        Me._Label_613 = New System.Windows.Forms.Label()
        Me._Label_612 = New System.Windows.Forms.Label()
        Me._Label_611 = New System.Windows.Forms.Label()
        Me._Label_610 = New System.Windows.Forms.Label()
        Me._Label_609 = New System.Windows.Forms.Label()
        Me._Label_608 = New System.Windows.Forms.Label()
        Me._Label_607 = New System.Windows.Forms.Label()
        Me._Label_606 = New System.Windows.Forms.Label()
        Me._Label_605 = New System.Windows.Forms.Label()
        Me._Label_604 = New System.Windows.Forms.Label()
        Me._Label_603 = New System.Windows.Forms.Label()
        Me._Label_602 = New System.Windows.Forms.Label()
        Me._Label_601 = New System.Windows.Forms.Label()
        Me._Label_600 = New System.Windows.Forms.Label()
        Me._Command_60 = New System.Windows.Forms.Button()
        Me._Combo_624 = New System.Windows.Forms.ComboBox()
        Me._Combo_623 = New System.Windows.Forms.ComboBox()
        Me._Combo_622 = New System.Windows.Forms.ComboBox()
        Me._Combo_621 = New System.Windows.Forms.ComboBox()
        Me._Combo_620 = New System.Windows.Forms.ComboBox()
        Me._Combo_619 = New System.Windows.Forms.ComboBox()
        Me._Combo_618 = New System.Windows.Forms.ComboBox()
        Me._Combo_617 = New System.Windows.Forms.ComboBox()
        Me._Combo_616 = New System.Windows.Forms.ComboBox()
        Me._Combo_615 = New System.Windows.Forms.ComboBox()
        Me._Combo_614 = New System.Windows.Forms.ComboBox()
        Me._Combo_613 = New System.Windows.Forms.ComboBox()
        Me._Combo_612 = New System.Windows.Forms.ComboBox()
        Me._Combo_611 = New System.Windows.Forms.ComboBox()
        Me._Combo_610 = New System.Windows.Forms.ComboBox()
        Me._Combo_609 = New System.Windows.Forms.ComboBox()
        Me._Combo_608 = New System.Windows.Forms.ComboBox()
        Me._Combo_607 = New System.Windows.Forms.ComboBox()
        Me._Combo_606 = New System.Windows.Forms.ComboBox()
        Me._Combo_605 = New System.Windows.Forms.ComboBox()
        Me._Combo_604 = New System.Windows.Forms.ComboBox()
        Me._Combo_603 = New System.Windows.Forms.ComboBox()
        Me._Combo_602 = New System.Windows.Forms.ComboBox()
        Me._Combo_601 = New System.Windows.Forms.ComboBox()
        Me._Combo_600 = New System.Windows.Forms.ComboBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me._VSET_6 = New System.Windows.Forms.Panel()
        Me._Label_72 = New System.Windows.Forms.Label()
        Me._TextBox_102 = New System.Windows.Forms.TextBox()
        Me._Label_71 = New System.Windows.Forms.Label()
        Me._Label_70 = New System.Windows.Forms.Label()
        Me._NumericUpDown_100 = New System.Windows.Forms.NumericUpDown()
        Me._TextBox_101 = New System.Windows.Forms.TextBox()
        Me._OLE_0 = New System.Windows.Forms.Label()
        Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Check30 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Check31 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Check32 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.OLE = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Option15 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option30 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option31 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option32 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option41 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option42 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSET = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSET3 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSET4 = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(Me.components)
        Me.VSIT4 = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(Me.components)
        Me.TextBox = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me._Label_56 = New System.Windows.Forms.Label()
        Me._Check_56 = New System.Windows.Forms.CheckBox()
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        Me._VSIT_0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me._VSET_0.SuspendLayout()
        Me.VSET15.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me._VSET_1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me._VSET_2.SuspendLayout()
        Me._VSET3_0.SuspendLayout()
        Me._VSET3_1.SuspendLayout()
        Me._VSET3_2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me._VSET_3.SuspendLayout()
        CType(Me._NumericUpDown_55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._NumericUpDown_49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._NumericUpDown_46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._NumericUpDown_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._NumericUpDown_41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._VSE_42.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me._VSIT4_0.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me._VSET4_1.SuspendLayout()
        Me._VSET4_0.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me._VSET_5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me._VSET_6.SuspendLayout()
        CType(Me._NumericUpDown_100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OLE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSET, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSET3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSET4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSIT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        '_VSE_0
        '
        Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_0.Controls.Add(Me._Command_2)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(683, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 578)
        Me._VSE_0.TabIndex = 44
        '
        '_Command_2
        '
        Me._Command_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_2, CType(2, Short))
        Me._Command_2.Location = New System.Drawing.Point(8, 112)
        Me._Command_2.Name = "_Command_2"
        Me._Command_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_2.Size = New System.Drawing.Size(90, 50)
        Me._Command_2.TabIndex = 43
        Me._Command_2.Text = "初期値に戻す"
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
        Me._Command_1.TabIndex = 42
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
        Me._Command_0.TabIndex = 41
        Me._Command_0.Text = "OK"
        Me._Command_0.UseVisualStyleBackColor = False
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.Controls.Add(Me._VSIT_0)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(683, 578)
        Me._VSE_1.TabIndex = 45
        '
        '_VSIT_0
        '
        Me._VSIT_0.Controls.Add(Me.TabPage1)
        Me._VSIT_0.Controls.Add(Me.TabPage2)
        Me._VSIT_0.Controls.Add(Me.TabPage3)
        Me._VSIT_0.Controls.Add(Me.TabPage4)
        Me._VSIT_0.Controls.Add(Me.TabPage5)
        Me._VSIT_0.Controls.Add(Me.TabPage6)
        Me._VSIT_0.Controls.Add(Me.TabPage7)
        Me.VSIT.SetIndex(Me._VSIT_0, CType(0, Short))
        Me._VSIT_0.Location = New System.Drawing.Point(6, 10)
        Me._VSIT_0.Name = "_VSIT_0"
        Me._VSIT_0.SelectedIndex = 0
        Me._VSIT_0.Size = New System.Drawing.Size(670, 561)
        Me._VSIT_0.TabIndex = 47
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me._VSET_0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(662, 535)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        '_VSET_0
        '
        Me._VSET_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSET_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET_0.Controls.Add(Me._Command_13)
        Me._VSET_0.Controls.Add(Me.Label7)
        Me._VSET_0.Controls.Add(Me._Command_12)
        Me._VSET_0.Controls.Add(Me.Label6)
        Me._VSET_0.Controls.Add(Me._Command_11)
        Me._VSET_0.Controls.Add(Me.Label5)
        Me._VSET_0.Controls.Add(Me._Label_51)
        Me._VSET_0.Controls.Add(Me._Label_15)
        Me._VSET_0.Controls.Add(Me._Label_12)
        Me._VSET_0.Controls.Add(Me._Label_11)
        Me._VSET_0.Controls.Add(Me._Label_10)
        Me._VSET_0.Controls.Add(Me._TextBox_10)
        Me._VSET_0.Controls.Add(Me._Check_51)
        Me._VSET_0.Controls.Add(Me._Combo_12)
        Me._VSET_0.Controls.Add(Me._Combo_11)
        Me._VSET_0.Controls.Add(Me.VSET15)
        Me._VSET_0.Controls.Add(Me._Command_10)
        Me._VSET_0.Controls.Add(Me._Label1_1)
        Me._VSET_0.Controls.Add(Me._Label1_12)
        Me._VSET_0.Controls.Add(Me._Label1_11)
        Me._VSET_0.Controls.Add(Me._Label1_0)
        Me._VSET_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSET_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET.SetIndex(Me._VSET_0, CType(0, Short))
        Me._VSET_0.Location = New System.Drawing.Point(3, 3)
        Me._VSET_0.Name = "_VSET_0"
        Me._VSET_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET_0.Size = New System.Drawing.Size(656, 529)
        Me._VSET_0.TabIndex = 47
        '
        '_Command_13
        '
        Me._Command_13.BackColor = System.Drawing.SystemColors.Control
        Me._Command_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_13, CType(13, Short))
        Me._Command_13.Location = New System.Drawing.Point(10, 485)
        Me._Command_13.Name = "_Command_13"
        Me._Command_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_13.Size = New System.Drawing.Size(153, 25)
        Me._Command_13.TabIndex = 138
        Me._Command_13.Text = "排他情報のｸﾘｱ"
        Me._Command_13.UseVisualStyleBackColor = False
        Me._Command_13.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(170, 485)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(459, 25)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "排他情報をします。注意　他のﾏｼﾝで使用されていないのを確認して実行してください。。"
        Me.Label7.Visible = False
        '
        '_Command_12
        '
        Me._Command_12.BackColor = System.Drawing.SystemColors.Control
        Me._Command_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_12, CType(12, Short))
        Me._Command_12.Location = New System.Drawing.Point(10, 446)
        Me._Command_12.Name = "_Command_12"
        Me._Command_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_12.Size = New System.Drawing.Size(153, 25)
        Me._Command_12.TabIndex = 136
        Me._Command_12.Text = "学習情報のｸﾘｱ"
        Me._Command_12.UseVisualStyleBackColor = False
        Me._Command_12.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(170, 446)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(459, 25)
        Me.Label6.TabIndex = 137
        Me.Label6.Text = "学習情報をします。注意　他のﾏｼﾝで使用されていないのを確認して実行してください。。"
        Me.Label6.Visible = False
        '
        '_Command_11
        '
        Me._Command_11.BackColor = System.Drawing.SystemColors.Control
        Me._Command_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_11, CType(11, Short))
        Me._Command_11.Location = New System.Drawing.Point(10, 367)
        Me._Command_11.Name = "_Command_11"
        Me._Command_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_11.Size = New System.Drawing.Size(153, 25)
        Me._Command_11.TabIndex = 134
        Me._Command_11.Text = "作業領域のｸﾘｱ"
        Me._Command_11.UseVisualStyleBackColor = False
        Me._Command_11.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(170, 367)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(459, 54)
        Me.Label5.TabIndex = 135
        Me.Label5.Text = "作業領域をします。注意　他のﾏｼﾝで使用されていないのを確認して実行してください。。"
        Me.Label5.Visible = False
        '
        '_Label_51
        '
        Me._Label_51.Location = New System.Drawing.Point(8, 328)
        Me._Label_51.Name = "_Label_51"
        Me._Label_51.Size = New System.Drawing.Size(127, 19)
        Me._Label_51.TabIndex = 133
        Me._Label_51.Text = "ﾃﾞｰﾀ更新："
        Me._Label_51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._Label_51.Visible = False
        '
        '_Label_15
        '
        Me._Label_15.Location = New System.Drawing.Point(8, 259)
        Me._Label_15.Name = "_Label_15"
        Me._Label_15.Size = New System.Drawing.Size(127, 19)
        Me._Label_15.TabIndex = 132
        Me._Label_15.Text = "入力支援："
        Me._Label_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._Label_15.Visible = False
        '
        '_Label_12
        '
        Me._Label_12.Location = New System.Drawing.Point(8, 169)
        Me._Label_12.Name = "_Label_12"
        Me._Label_12.Size = New System.Drawing.Size(127, 19)
        Me._Label_12.TabIndex = 131
        Me._Label_12.Text = "時間入力設定："
        Me._Label_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_11
        '
        Me._Label_11.Location = New System.Drawing.Point(8, 110)
        Me._Label_11.Name = "_Label_11"
        Me._Label_11.Size = New System.Drawing.Size(127, 19)
        Me._Label_11.TabIndex = 130
        Me._Label_11.Text = "日付入力設定："
        Me._Label_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_10
        '
        Me._Label_10.Location = New System.Drawing.Point(8, 29)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.Size = New System.Drawing.Size(127, 19)
        Me._Label_10.TabIndex = 129
        Me._Label_10.Text = "ｼｽﾃﾑ暗証番号："
        Me._Label_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_TextBox_10
        '
        Me.TextBox.SetIndex(Me._TextBox_10, CType(10, Short))
        Me._TextBox_10.Location = New System.Drawing.Point(275, 24)
        Me._TextBox_10.MaxLength = 10
        Me._TextBox_10.Name = "_TextBox_10"
        Me._TextBox_10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._TextBox_10.Size = New System.Drawing.Size(373, 19)
        Me._TextBox_10.TabIndex = 128
        Me._TextBox_10.Tag = "{Stor=MySettings,Name=S100F_system_password,Property=Text}"""
        Me._TextBox_10.Visible = False
        '
        '_Check_51
        '
        Me._Check_51.BackColor = System.Drawing.SystemColors.Control
        Me._Check_51.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_51.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Check_51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_51, CType(51, Short))
        Me._Check_51.Location = New System.Drawing.Point(144, 328)
        Me._Check_51.Name = "_Check_51"
        Me._Check_51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_51.Size = New System.Drawing.Size(369, 17)
        Me._Check_51.TabIndex = 126
        Me._Check_51.Tag = "　ﾃﾞｰﾀ更新："
        Me._Check_51.Text = "印刷/ﾌﾟﾚﾋﾞｭｰ時にデータを更新する。"
        Me._Check_51.UseVisualStyleBackColor = False
        Me._Check_51.Visible = False
        '
        '_Combo_12
        '
        Me._Combo_12.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_12, CType(12, Short))
        Me._Combo_12.Items.AddRange(New Object() {"hh:mm", "hh:mm tt", "hh時mm分", "tt hh時mm分", "hh時mm分 (tt)"})
        Me._Combo_12.Location = New System.Drawing.Point(144, 168)
        Me._Combo_12.Name = "_Combo_12"
        Me._Combo_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_12.Size = New System.Drawing.Size(305, 20)
        Me._Combo_12.TabIndex = 72
        Me._Combo_12.Tag = "{Stor=MySettings,Name=S100F_time_format,Property=Text}"""
        '
        '_Combo_11
        '
        Me._Combo_11.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_11, CType(11, Short))
        Me._Combo_11.Items.AddRange(New Object() {"yyyy/MM/dd", "yy/MM/dd", "yyyy年MM月dd日", "yy年MM月dd日", "MM/dd/yy", "MM/dd/yyyy", "dd/MM/yy", "dd/MM/yyyy", "gg yy年MM月dd日"})
        Me._Combo_11.Location = New System.Drawing.Point(144, 112)
        Me._Combo_11.Name = "_Combo_11"
        Me._Combo_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_11.Size = New System.Drawing.Size(305, 20)
        Me._Combo_11.TabIndex = 71
        Me._Combo_11.Tag = "{Stor=MySettings,Name=S100F_date_format,Property=Text}"""
        '
        'VSET15
        '
        Me.VSET15.BackColor = System.Drawing.SystemColors.Control
        Me.VSET15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VSET15.Controls.Add(Me._Option15_1)
        Me.VSET15.Controls.Add(Me._Option15_0)
        Me.VSET15.Cursor = System.Windows.Forms.Cursors.Default
        Me.VSET15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET15.Location = New System.Drawing.Point(144, 232)
        Me.VSET15.Name = "VSET15"
        Me.VSET15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VSET15.Size = New System.Drawing.Size(505, 73)
        Me.VSET15.TabIndex = 68
        Me.VSET15.Tag = "　入力支援："
        Me.VSET15.Visible = False
        '
        '_Option15_1
        '
        Me._Option15_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option15_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option15_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option15.SetIndex(Me._Option15_1, CType(1, Short))
        Me._Option15_1.Location = New System.Drawing.Point(16, 40)
        Me._Option15_1.Name = "_Option15_1"
        Me._Option15_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option15_1.Size = New System.Drawing.Size(467, 25)
        Me._Option15_1.TabIndex = 70
        Me._Option15_1.TabStop = True
        Me._Option15_1.Text = "通常ﾓｰﾄﾞ"
        Me._Option15_1.UseVisualStyleBackColor = False
        '
        '_Option15_0
        '
        Me._Option15_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option15_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option15_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option15.SetIndex(Me._Option15_0, CType(0, Short))
        Me._Option15_0.Location = New System.Drawing.Point(16, 8)
        Me._Option15_0.Name = "_Option15_0"
        Me._Option15_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option15_0.Size = New System.Drawing.Size(467, 25)
        Me._Option15_0.TabIndex = 69
        Me._Option15_0.TabStop = True
        Me._Option15_0.Text = "初心者ﾓｰﾄﾞ"
        Me._Option15_0.UseVisualStyleBackColor = False
        '
        '_Command_10
        '
        Me._Command_10.BackColor = System.Drawing.SystemColors.Control
        Me._Command_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_10, CType(10, Short))
        Me._Command_10.Location = New System.Drawing.Point(144, 24)
        Me._Command_10.Name = "_Command_10"
        Me._Command_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_10.Size = New System.Drawing.Size(121, 25)
        Me._Command_10.TabIndex = 0
        Me._Command_10.Tag = "ｼｽﾃﾑ暗証番号："
        Me._Command_10.Text = "ﾊﾟｽﾜｰﾄﾞ"
        Me._Command_10.UseVisualStyleBackColor = False
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.Color.Transparent
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(144, 352)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(504, 69)
        Me._Label1_1.TabIndex = 127
        Me._Label1_1.Text = "書類作成中はﾊｰﾄﾞﾃﾞｨｽｸへﾃﾞｰﾀが更新されていません。「ﾃﾞｰﾀ更新」の設定をOnにすることで、印刷/ﾌﾟﾚﾋﾞｭｰを実行するﾀｲﾐﾝｸﾞでﾊｰﾄﾞﾃﾞｨｽｸへﾃﾞｰﾀを更新します。不測の事態によりﾃﾞｰﾀが消えてしまうことを防ぐため、通常は" &
    "Onにしておいてください。"
        Me._Label1_1.Visible = False
        '
        '_Label1_12
        '
        Me._Label1_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_12, CType(12, Short))
        Me._Label1_12.Location = New System.Drawing.Point(456, 168)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_12.Size = New System.Drawing.Size(193, 25)
        Me._Label1_12.TabIndex = 119
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_11, CType(11, Short))
        Me._Label1_11.Location = New System.Drawing.Point(456, 112)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(193, 25)
        Me._Label1_11.TabIndex = 118
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(144, 56)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(504, 69)
        Me._Label1_0.TabIndex = 48
        Me._Label1_0.Text = "「ｼｽﾃﾑ暗証番号」では、ｼｽﾃﾑ全体に対するﾊﾟｽﾜｰﾄﾞを設定します。ﾊﾟｽﾜｰﾄﾞが設定されると、次回起動時にﾊﾟｽﾜｰﾄﾞの入力が促されます。"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me._VSET_1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(662, 535)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "画面"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        '_VSET_1
        '
        Me._VSET_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSET_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET_1.Controls.Add(Me._Label_25)
        Me._VSET_1.Controls.Add(Me._Label_24)
        Me._VSET_1.Controls.Add(Me._Command_23)
        Me._VSET_1.Controls.Add(Me._Command_22)
        Me._VSET_1.Controls.Add(Me._Command_21)
        Me._VSET_1.Controls.Add(Me._Command_20)
        Me._VSET_1.Controls.Add(Me._Label_21)
        Me._VSET_1.Controls.Add(Me._Label_20)
        Me._VSET_1.Controls.Add(Me._Label_22)
        Me._VSET_1.Controls.Add(Me._Label_23)
        Me._VSET_1.Controls.Add(Me._Label2_0)
        Me._VSET_1.Controls.Add(Me._Label2_1)
        Me._VSET_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSET_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET.SetIndex(Me._VSET_1, CType(1, Short))
        Me._VSET_1.Location = New System.Drawing.Point(3, 3)
        Me._VSET_1.Name = "_VSET_1"
        Me._VSET_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET_1.Size = New System.Drawing.Size(656, 529)
        Me._VSET_1.TabIndex = 49
        '
        '_Label_25
        '
        Me._Label_25.Location = New System.Drawing.Point(6, 333)
        Me._Label_25.Name = "_Label_25"
        Me._Label_25.Size = New System.Drawing.Size(127, 19)
        Me._Label_25.TabIndex = 131
        Me._Label_25.Text = "ﾒﾆｭｰﾌｫﾝﾄ設定："
        Me._Label_25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label_24
        '
        Me._Label_24.Location = New System.Drawing.Point(6, 213)
        Me._Label_24.Name = "_Label_24"
        Me._Label_24.Size = New System.Drawing.Size(127, 19)
        Me._Label_24.TabIndex = 130
        Me._Label_24.Text = "ﾌｫﾝﾄ設定："
        Me._Label_24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Command_23
        '
        Me._Command_23.BackColor = System.Drawing.SystemColors.Control
        Me._Command_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_23, CType(23, Short))
        Me._Command_23.Location = New System.Drawing.Point(392, 352)
        Me._Command_23.Name = "_Command_23"
        Me._Command_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_23.Size = New System.Drawing.Size(121, 25)
        Me._Command_23.TabIndex = 5
        Me._Command_23.Text = "ﾌｫﾝﾄ選択"
        Me._Command_23.UseVisualStyleBackColor = False
        '
        '_Command_22
        '
        Me._Command_22.BackColor = System.Drawing.SystemColors.Control
        Me._Command_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_22, CType(22, Short))
        Me._Command_22.Location = New System.Drawing.Point(392, 232)
        Me._Command_22.Name = "_Command_22"
        Me._Command_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_22.Size = New System.Drawing.Size(121, 25)
        Me._Command_22.TabIndex = 4
        Me._Command_22.Text = "ﾌｫﾝﾄ選択"
        Me._Command_22.UseVisualStyleBackColor = False
        '
        '_Command_21
        '
        Me._Command_21.BackColor = System.Drawing.SystemColors.Control
        Me._Command_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_21, CType(21, Short))
        Me._Command_21.Location = New System.Drawing.Point(296, 112)
        Me._Command_21.Name = "_Command_21"
        Me._Command_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_21.Size = New System.Drawing.Size(121, 25)
        Me._Command_21.TabIndex = 3
        Me._Command_21.Text = "現在位置"
        Me._Command_21.UseVisualStyleBackColor = False
        '
        '_Command_20
        '
        Me._Command_20.BackColor = System.Drawing.SystemColors.Control
        Me._Command_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_20, CType(20, Short))
        Me._Command_20.Location = New System.Drawing.Point(296, 24)
        Me._Command_20.Name = "_Command_20"
        Me._Command_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_20.Size = New System.Drawing.Size(121, 25)
        Me._Command_20.TabIndex = 2
        Me._Command_20.Text = "背景画面"
        Me._Command_20.UseVisualStyleBackColor = False
        '
        '_Label_21
        '
        Me._Label_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Label_21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_21, CType(21, Short))
        Me._Label_21.Location = New System.Drawing.Point(8, 112)
        Me._Label_21.Name = "_Label_21"
        Me._Label_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_21.Size = New System.Drawing.Size(277, 77)
        Me._Label_21.TabIndex = 55
        Me._Label_21.Tag = "{Stor=MySettings,Name=S100F_Color_Active,Property=BackColor}"""
        Me._Label_21.Text = "現在ﾊﾞｯｸｶﾗｰ"
        Me._Label_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label_20
        '
        Me._Label_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Label_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_20, CType(20, Short))
        Me._Label_20.Location = New System.Drawing.Point(8, 24)
        Me._Label_20.Name = "_Label_20"
        Me._Label_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_20.Size = New System.Drawing.Size(277, 76)
        Me._Label_20.TabIndex = 54
        Me._Label_20.Tag = "{Stor=MySettings,Name=S100F_Color_Back,Property=BackColor}"""
        Me._Label_20.Text = "画面ﾊﾞｯｸｶﾗｰ"
        Me._Label_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label_22
        '
        Me._Label_22.BackColor = System.Drawing.SystemColors.Control
        Me._Label_22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_22, CType(22, Short))
        Me._Label_22.Location = New System.Drawing.Point(8, 232)
        Me._Label_22.Name = "_Label_22"
        Me._Label_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_22.Size = New System.Drawing.Size(377, 75)
        Me._Label_22.TabIndex = 53
        Me._Label_22.Tag = "{Stor=MySettings,Name=S100F_Font_Control,Property=Font}"""
        Me._Label_22.Text = "---　Aa　あぁ　アァ　亜宇　---　"
        Me._Label_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label_23
        '
        Me._Label_23.BackColor = System.Drawing.SystemColors.Control
        Me._Label_23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_23, CType(23, Short))
        Me._Label_23.Location = New System.Drawing.Point(8, 352)
        Me._Label_23.Name = "_Label_23"
        Me._Label_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_23.Size = New System.Drawing.Size(377, 75)
        Me._Label_23.TabIndex = 52
        Me._Label_23.Tag = "{Stor=MySettings,Name=S100F_Font_Menu,Property=Font}"""
        Me._Label_23.Text = "---　Aa　あぁ　アァ　亜宇　---　"
        Me._Label_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Location = New System.Drawing.Point(296, 56)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(359, 44)
        Me._Label2_0.TabIndex = 51
        Me._Label2_0.Text = "このｼｽﾃﾑのｳｨﾝﾄﾞｳの色を設定します。"
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Location = New System.Drawing.Point(296, 144)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(358, 45)
        Me._Label2_1.TabIndex = 50
        Me._Label2_1.Text = "入力中の項目の色を設定します。"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me._VSET_2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(662, 535)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "表示"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        '_VSET_2
        '
        Me._VSET_2.BackColor = System.Drawing.SystemColors.Control
        Me._VSET_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET_2.Controls.Add(Me._Label_33)
        Me._VSET_2.Controls.Add(Me._Check_30)
        Me._VSET_2.Controls.Add(Me._VSET3_0)
        Me._VSET_2.Controls.Add(Me._VSET3_1)
        Me._VSET_2.Controls.Add(Me._VSET3_2)
        Me._VSET_2.Controls.Add(Me._Label3_0)
        Me._VSET_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSET_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET.SetIndex(Me._VSET_2, CType(2, Short))
        Me._VSET_2.Location = New System.Drawing.Point(0, 0)
        Me._VSET_2.Name = "_VSET_2"
        Me._VSET_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET_2.Size = New System.Drawing.Size(662, 535)
        Me._VSET_2.TabIndex = 56
        '
        '_Label_33
        '
        Me._Label_33.Location = New System.Drawing.Point(13, 24)
        Me._Label_33.Name = "_Label_33"
        Me._Label_33.Size = New System.Drawing.Size(101, 19)
        Me._Label_33.TabIndex = 130
        Me._Label_33.Text = "ｽﾀｰﾄﾒﾆｭｰ："
        Me._Label_33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._Label_33.Visible = False
        '
        '_Check_30
        '
        Me._Check_30.BackColor = System.Drawing.SystemColors.Control
        Me._Check_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_30, CType(30, Short))
        Me._Check_30.Location = New System.Drawing.Point(120, 24)
        Me._Check_30.Name = "_Check_30"
        Me._Check_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_30.Size = New System.Drawing.Size(369, 17)
        Me._Check_30.TabIndex = 67
        Me._Check_30.Tag = "{Stor=MySettings,Name=B000F_ShowForm,Property=Checked}"""
        Me._Check_30.Text = "次回から表示しない"
        Me._Check_30.UseVisualStyleBackColor = False
        Me._Check_30.Visible = False
        '
        '_VSET3_0
        '
        Me._VSET3_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSET3_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET3_0.Controls.Add(Me._Label_30)
        Me._VSET3_0.Controls.Add(Me._Option30_0)
        Me._VSET3_0.Controls.Add(Me._Option30_1)
        Me._VSET3_0.Controls.Add(Me._Check30_0)
        Me._VSET3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET3.SetIndex(Me._VSET3_0, CType(0, Short))
        Me._VSET3_0.Location = New System.Drawing.Point(24, 72)
        Me._VSET3_0.Name = "_VSET3_0"
        Me._VSET3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET3_0.Size = New System.Drawing.Size(631, 60)
        Me._VSET3_0.TabIndex = 57
        Me._VSET3_0.TabStop = True
        '
        '_Label_30
        '
        Me._Label_30.Location = New System.Drawing.Point(3, 4)
        Me._Label_30.Name = "_Label_30"
        Me._Label_30.Size = New System.Drawing.Size(155, 19)
        Me._Label_30.TabIndex = 131
        Me._Label_30.Text = "選択ﾒﾆｭｰﾂｰﾙﾎﾞﾀﾝ："
        Me._Label_30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Option30_0
        '
        Me._Option30_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option30_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option30_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option30.SetIndex(Me._Option30_0, CType(0, Short))
        Me._Option30_0.Location = New System.Drawing.Point(92, 29)
        Me._Option30_0.Name = "_Option30_0"
        Me._Option30_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option30_0.Size = New System.Drawing.Size(86, 25)
        Me._Option30_0.TabIndex = 6
        Me._Option30_0.TabStop = True
        Me._Option30_0.Tag = "{Stor=MySettings,Name=S100F_Select_Icon_Size,Property=Checked,rbCheckedValue=0}"""
        Me._Option30_0.Text = "１６"
        Me._Option30_0.UseVisualStyleBackColor = False
        '
        '_Option30_1
        '
        Me._Option30_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option30_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option30_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option30.SetIndex(Me._Option30_1, CType(1, Short))
        Me._Option30_1.Location = New System.Drawing.Point(185, 29)
        Me._Option30_1.Name = "_Option30_1"
        Me._Option30_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option30_1.Size = New System.Drawing.Size(85, 25)
        Me._Option30_1.TabIndex = 7
        Me._Option30_1.TabStop = True
        Me._Option30_1.Tag = "{Stor=MySettings,Name=S100F_Select_Icon_Size,Property=Checked,rbCheckedValue=1}"""
        Me._Option30_1.Text = "３２"
        Me._Option30_1.UseVisualStyleBackColor = False
        '
        '_Check30_0
        '
        Me._Check30_0.BackColor = System.Drawing.SystemColors.Control
        Me._Check30_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check30_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check30.SetIndex(Me._Check30_0, CType(0, Short))
        Me._Check30_0.Location = New System.Drawing.Point(277, 29)
        Me._Check30_0.Name = "_Check30_0"
        Me._Check30_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check30_0.Size = New System.Drawing.Size(162, 25)
        Me._Check30_0.TabIndex = 8
        Me._Check30_0.Tag = "{Stor=MySettings,Name=S100F_Select_Icon_Text,Property=Checked}"""
        Me._Check30_0.Text = "ﾃｷｽﾄの表示"
        Me._Check30_0.UseVisualStyleBackColor = False
        '
        '_VSET3_1
        '
        Me._VSET3_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSET3_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET3_1.Controls.Add(Me._Label_31)
        Me._VSET3_1.Controls.Add(Me._Check31_0)
        Me._VSET3_1.Controls.Add(Me._Option31_1)
        Me._VSET3_1.Controls.Add(Me._Option31_0)
        Me._VSET3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET3.SetIndex(Me._VSET3_1, CType(1, Short))
        Me._VSET3_1.Location = New System.Drawing.Point(24, 152)
        Me._VSET3_1.Name = "_VSET3_1"
        Me._VSET3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET3_1.Size = New System.Drawing.Size(631, 60)
        Me._VSET3_1.TabIndex = 58
        Me._VSET3_1.TabStop = True
        '
        '_Label_31
        '
        Me._Label_31.Location = New System.Drawing.Point(3, 7)
        Me._Label_31.Name = "_Label_31"
        Me._Label_31.Size = New System.Drawing.Size(155, 19)
        Me._Label_31.TabIndex = 132
        Me._Label_31.Text = "ﾂｰﾙﾒﾆｭｰﾂｰﾙﾎﾞﾀﾝ："
        Me._Label_31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Check31_0
        '
        Me._Check31_0.BackColor = System.Drawing.SystemColors.Control
        Me._Check31_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check31_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check31.SetIndex(Me._Check31_0, CType(0, Short))
        Me._Check31_0.Location = New System.Drawing.Point(277, 29)
        Me._Check31_0.Name = "_Check31_0"
        Me._Check31_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check31_0.Size = New System.Drawing.Size(162, 25)
        Me._Check31_0.TabIndex = 11
        Me._Check31_0.Tag = "{Stor=MySettings,Name=S100F_Menu_Icon_Text,Property=Checked}"""
        Me._Check31_0.Text = "ﾃｷｽﾄの表示"
        Me._Check31_0.UseVisualStyleBackColor = False
        '
        '_Option31_1
        '
        Me._Option31_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option31_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option31_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option31.SetIndex(Me._Option31_1, CType(1, Short))
        Me._Option31_1.Location = New System.Drawing.Point(185, 29)
        Me._Option31_1.Name = "_Option31_1"
        Me._Option31_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option31_1.Size = New System.Drawing.Size(85, 25)
        Me._Option31_1.TabIndex = 10
        Me._Option31_1.TabStop = True
        Me._Option31_1.Tag = "{Stor=MySettings,Name=S100F_Menu_Icon_Size,Property=Checked,rbCheckedValue=1}"""
        Me._Option31_1.Text = "３２"
        Me._Option31_1.UseVisualStyleBackColor = False
        '
        '_Option31_0
        '
        Me._Option31_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option31_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option31_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option31.SetIndex(Me._Option31_0, CType(0, Short))
        Me._Option31_0.Location = New System.Drawing.Point(92, 29)
        Me._Option31_0.Name = "_Option31_0"
        Me._Option31_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option31_0.Size = New System.Drawing.Size(86, 25)
        Me._Option31_0.TabIndex = 9
        Me._Option31_0.TabStop = True
        Me._Option31_0.Tag = "{Stor=MySettings,Name=S100F_Menu_Icon_Size,Property=Checked,rbCheckedValue=0}"""
        Me._Option31_0.Text = "１６"
        Me._Option31_0.UseVisualStyleBackColor = False
        '
        '_VSET3_2
        '
        Me._VSET3_2.BackColor = System.Drawing.SystemColors.Control
        Me._VSET3_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET3_2.Controls.Add(Me._Label_32)
        Me._VSET3_2.Controls.Add(Me._Option32_0)
        Me._VSET3_2.Controls.Add(Me._Option32_1)
        Me._VSET3_2.Controls.Add(Me._Check32_0)
        Me._VSET3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET3.SetIndex(Me._VSET3_2, CType(2, Short))
        Me._VSET3_2.Location = New System.Drawing.Point(24, 224)
        Me._VSET3_2.Name = "_VSET3_2"
        Me._VSET3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET3_2.Size = New System.Drawing.Size(631, 60)
        Me._VSET3_2.TabIndex = 61
        Me._VSET3_2.TabStop = True
        '
        '_Label_32
        '
        Me._Label_32.Location = New System.Drawing.Point(3, 7)
        Me._Label_32.Name = "_Label_32"
        Me._Label_32.Size = New System.Drawing.Size(155, 19)
        Me._Label_32.TabIndex = 132
        Me._Label_32.Text = "ﾘｽﾄﾒﾆｭｰﾂｰﾙﾎﾞﾀﾝ："
        Me._Label_32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Option32_0
        '
        Me._Option32_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option32_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option32_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option32.SetIndex(Me._Option32_0, CType(0, Short))
        Me._Option32_0.Location = New System.Drawing.Point(92, 29)
        Me._Option32_0.Name = "_Option32_0"
        Me._Option32_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option32_0.Size = New System.Drawing.Size(86, 25)
        Me._Option32_0.TabIndex = 12
        Me._Option32_0.TabStop = True
        Me._Option32_0.Tag = "{Stor=MySettings,Name=S100F_List_Icon_Size,Property=Checked,rbCheckedValue=0}"""
        Me._Option32_0.Text = "１６"
        Me._Option32_0.UseVisualStyleBackColor = False
        '
        '_Option32_1
        '
        Me._Option32_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option32_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option32_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option32.SetIndex(Me._Option32_1, CType(1, Short))
        Me._Option32_1.Location = New System.Drawing.Point(185, 29)
        Me._Option32_1.Name = "_Option32_1"
        Me._Option32_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option32_1.Size = New System.Drawing.Size(85, 25)
        Me._Option32_1.TabIndex = 13
        Me._Option32_1.TabStop = True
        Me._Option32_1.Tag = "{Stor=MySettings,Name=S100F_List_Icon_Size,Property=Checked,rbCheckedValue=1}"""
        Me._Option32_1.Text = "３２"
        Me._Option32_1.UseVisualStyleBackColor = False
        '
        '_Check32_0
        '
        Me._Check32_0.BackColor = System.Drawing.SystemColors.Control
        Me._Check32_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check32_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check32.SetIndex(Me._Check32_0, CType(0, Short))
        Me._Check32_0.Location = New System.Drawing.Point(277, 29)
        Me._Check32_0.Name = "_Check32_0"
        Me._Check32_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check32_0.Size = New System.Drawing.Size(162, 25)
        Me._Check32_0.TabIndex = 14
        Me._Check32_0.Tag = "{Stor=MySettings,Name=S100F_List_Icon_Text,Property=Checked}"""
        Me._Check32_0.Text = "ﾃｷｽﾄの表示"
        Me._Check32_0.UseVisualStyleBackColor = False
        Me._Check32_0.Visible = False
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.Color.Transparent
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.SetIndex(Me._Label3_0, CType(0, Short))
        Me._Label3_0.Location = New System.Drawing.Point(24, 296)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(631, 165)
        Me._Label3_0.TabIndex = 59
        Me._Label3_0.Text = resources.GetString("_Label3_0.Text")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me._VSET_3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(662, 535)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ｼｽﾃﾑ"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        '_VSET_3
        '
        Me._VSET_3.BackColor = System.Drawing.SystemColors.Control
        Me._VSET_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET_3.Controls.Add(Me._Check_56)
        Me._VSET_3.Controls.Add(Me._Label_56)
        Me._VSET_3.Controls.Add(Me._Check_44)
        Me._VSET_3.Controls.Add(Me._NumericUpDown_55)
        Me._VSET_3.Controls.Add(Me._Label_55)
        Me._VSET_3.Controls.Add(Me.Label9)
        Me._VSET_3.Controls.Add(Me.Label8)
        Me._VSET_3.Controls.Add(Me._Label_53)
        Me._VSET_3.Controls.Add(Me._Label_52)
        Me._VSET_3.Controls.Add(Me._Label_50)
        Me._VSET_3.Controls.Add(Me._Label_49)
        Me._VSET_3.Controls.Add(Me._Label_48)
        Me._VSET_3.Controls.Add(Me._Label_47)
        Me._VSET_3.Controls.Add(Me._Label_46)
        Me._VSET_3.Controls.Add(Me._Label_45)
        Me._VSET_3.Controls.Add(Me._NumericUpDown_49)
        Me._VSET_3.Controls.Add(Me._NumericUpDown_46)
        Me._VSET_3.Controls.Add(Me._NumericUpDown_45)
        Me._VSET_3.Controls.Add(Me._NumericUpDown_41)
        Me._VSET_3.Controls.Add(Me._TextBox_41)
        Me._VSET_3.Controls.Add(Me._Combo_47)
        Me._VSET_3.Controls.Add(Me._Check_48)
        Me._VSET_3.Controls.Add(Me._Check_43)
        Me._VSET_3.Controls.Add(Me._Check_42)
        Me._VSET_3.Controls.Add(Me._Option41_1)
        Me._VSET_3.Controls.Add(Me._Option41_0)
        Me._VSET_3.Controls.Add(Me._Command_41)
        Me._VSET_3.Controls.Add(Me._Command_40)
        Me._VSET_3.Controls.Add(Me._Label4_2)
        Me._VSET_3.Controls.Add(Me._Label_43)
        Me._VSET_3.Controls.Add(Me._Label_42)
        Me._VSET_3.Controls.Add(Me._Label_41)
        Me._VSET_3.Controls.Add(Me._Label_40)
        Me._VSET_3.Controls.Add(Me._Label4_1)
        Me._VSET_3.Controls.Add(Me._Label4_0)
        Me._VSET_3.Controls.Add(Me._Label_44)
        Me._VSET_3.Controls.Add(Me._VSE_42)
        Me._VSET_3.Controls.Add(Me._Command_42)
        Me._VSET_3.Controls.Add(Me._Label_54)
        Me._VSET_3.Controls.Add(Me.Label20)
        Me._VSET_3.Controls.Add(Me.Label21)
        Me._VSET_3.Controls.Add(Me.Label22)
        Me._VSET_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSET_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET.SetIndex(Me._VSET_3, CType(3, Short))
        Me._VSET_3.Location = New System.Drawing.Point(0, 0)
        Me._VSET_3.Name = "_VSET_3"
        Me._VSET_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET_3.Size = New System.Drawing.Size(662, 535)
        Me._VSET_3.TabIndex = 60
        '
        '_Check_44
        '
        Me._Check_44.BackColor = System.Drawing.SystemColors.Control
        Me._Check_44.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_44, CType(44, Short))
        Me._Check_44.Location = New System.Drawing.Point(368, 411)
        Me._Check_44.Name = "_Check_44"
        Me._Check_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_44.Size = New System.Drawing.Size(249, 25)
        Me._Check_44.TabIndex = 145
        Me._Check_44.Tag = "{Stor=MySettings,Name=S100F_EditMode_Change,Property=Checked}"""
        Me._Check_44.Text = "編集モードを切り替え可能にする"
        Me._Check_44.UseVisualStyleBackColor = False
        '
        '_NumericUpDown_55
        '
        Me._NumericUpDown_55.DecimalPlaces = 2
        Me._NumericUpDown_55.Location = New System.Drawing.Point(248, 414)
        Me._NumericUpDown_55.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me._NumericUpDown_55.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me._NumericUpDown_55.Name = "_NumericUpDown_55"
        Me._NumericUpDown_55.Size = New System.Drawing.Size(92, 19)
        Me._NumericUpDown_55.TabIndex = 144
        Me._NumericUpDown_55.Tag = "{Stor=MySettings,Name=S100F_Excel_AutoCell,Property=Value}"""
        Me._NumericUpDown_55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label_55
        '
        Me._Label_55.Location = New System.Drawing.Point(18, 414)
        Me._Label_55.Name = "_Label_55"
        Me._Label_55.Size = New System.Drawing.Size(224, 19)
        Me._Label_55.TabIndex = 143
        Me._Label_55.Text = "エクセル編集の幅調整用の微調整："
        Me._Label_55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(314, 266)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 16)
        Me.Label9.TabIndex = 142
        Me.Label9.Text = "(ピクセル単位）"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(314, 237)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 16)
        Me.Label8.TabIndex = 141
        Me.Label8.Text = "(ピクセル単位）"
        '
        '_Label_53
        '
        Me._Label_53.Location = New System.Drawing.Point(16, 498)
        Me._Label_53.Name = "_Label_53"
        Me._Label_53.Size = New System.Drawing.Size(176, 19)
        Me._Label_53.TabIndex = 138
        Me._Label_53.Text = "印刷品質を有効にする："
        Me._Label_53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_52
        '
        Me._Label_52.Location = New System.Drawing.Point(17, 468)
        Me._Label_52.Name = "_Label_52"
        Me._Label_52.Size = New System.Drawing.Size(176, 19)
        Me._Label_52.TabIndex = 137
        Me._Label_52.Text = "ﾌﾟﾘﾝﾀｰの"
        Me._Label_52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label_50
        '
        Me._Label_50.Location = New System.Drawing.Point(8, 367)
        Me._Label_50.Name = "_Label_50"
        Me._Label_50.Size = New System.Drawing.Size(176, 19)
        Me._Label_50.TabIndex = 136
        Me._Label_50.Text = "行の余裕設定："
        Me._Label_50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_49
        '
        Me._Label_49.Location = New System.Drawing.Point(18, 297)
        Me._Label_49.Name = "_Label_49"
        Me._Label_49.Size = New System.Drawing.Size(166, 19)
        Me._Label_49.TabIndex = 135
        Me._Label_49.Text = "計算集計　率の小数桁設定："
        Me._Label_49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_48
        '
        Me._Label_48.Location = New System.Drawing.Point(18, 263)
        Me._Label_48.Name = "_Label_48"
        Me._Label_48.Size = New System.Drawing.Size(166, 19)
        Me._Label_48.TabIndex = 134
        Me._Label_48.Text = "１日幅："
        Me._Label_48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_47
        '
        Me._Label_47.Location = New System.Drawing.Point(18, 234)
        Me._Label_47.Name = "_Label_47"
        Me._Label_47.Size = New System.Drawing.Size(166, 19)
        Me._Label_47.TabIndex = 133
        Me._Label_47.Text = "工程表：ﾈｯﾄﾜｰｸ図　高さ："
        Me._Label_47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_46
        '
        Me._Label_46.Location = New System.Drawing.Point(98, 142)
        Me._Label_46.Name = "_Label_46"
        Me._Label_46.Size = New System.Drawing.Size(129, 19)
        Me._Label_46.TabIndex = 132
        Me._Label_46.Text = "拡大縮小印刷："
        Me._Label_46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_45
        '
        Me._Label_45.Location = New System.Drawing.Point(21, 20)
        Me._Label_45.Name = "_Label_45"
        Me._Label_45.Size = New System.Drawing.Size(101, 19)
        Me._Label_45.TabIndex = 131
        Me._Label_45.Text = "Web ﾍﾟｰｼﾞ："
        Me._Label_45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_NumericUpDown_49
        '
        Me._NumericUpDown_49.Location = New System.Drawing.Point(208, 367)
        Me._NumericUpDown_49.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me._NumericUpDown_49.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me._NumericUpDown_49.Name = "_NumericUpDown_49"
        Me._NumericUpDown_49.Size = New System.Drawing.Size(89, 19)
        Me._NumericUpDown_49.TabIndex = 130
        Me._NumericUpDown_49.Tag = "{Stor=MySettings,Name=S100F_Print_Margin_line,Property=Value}"""
        Me._NumericUpDown_49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._NumericUpDown_49.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        '_NumericUpDown_46
        '
        Me._NumericUpDown_46.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me._NumericUpDown_46.Location = New System.Drawing.Point(208, 264)
        Me._NumericUpDown_46.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me._NumericUpDown_46.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me._NumericUpDown_46.Name = "_NumericUpDown_46"
        Me._NumericUpDown_46.Size = New System.Drawing.Size(89, 19)
        Me._NumericUpDown_46.TabIndex = 129
        Me._NumericUpDown_46.Tag = "{Stor=MySettings,Name=F100F_Net_Width,Property=Value}"""
        Me._NumericUpDown_46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._NumericUpDown_46.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        '_NumericUpDown_45
        '
        Me._NumericUpDown_45.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me._NumericUpDown_45.Location = New System.Drawing.Point(208, 234)
        Me._NumericUpDown_45.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me._NumericUpDown_45.Name = "_NumericUpDown_45"
        Me._NumericUpDown_45.Size = New System.Drawing.Size(89, 19)
        Me._NumericUpDown_45.TabIndex = 128
        Me._NumericUpDown_45.Tag = "{Stor=MySettings,Name=F100F_Net_Height,Property=Value}"""
        Me._NumericUpDown_45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_NumericUpDown_41
        '
        Me._NumericUpDown_41.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me._NumericUpDown_41.Location = New System.Drawing.Point(432, 136)
        Me._NumericUpDown_41.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me._NumericUpDown_41.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me._NumericUpDown_41.Name = "_NumericUpDown_41"
        Me._NumericUpDown_41.Size = New System.Drawing.Size(89, 19)
        Me._NumericUpDown_41.TabIndex = 127
        Me._NumericUpDown_41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._NumericUpDown_41.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        '_TextBox_41
        '
        Me.TextBox.SetIndex(Me._TextBox_41, CType(41, Short))
        Me._TextBox_41.Location = New System.Drawing.Point(128, 20)
        Me._TextBox_41.Name = "_TextBox_41"
        Me._TextBox_41.Size = New System.Drawing.Size(515, 19)
        Me._TextBox_41.TabIndex = 126
        Me._TextBox_41.Tag = "{Stor=MySettings,Name=S100F_Web_URL,Property=Text}"""
        '
        '_Combo_47
        '
        Me._Combo_47.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_47.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_47, CType(47, Short))
        Me._Combo_47.Items.AddRange(New Object() {"０桁", "１桁", "２桁", "３桁", "４桁"})
        Me._Combo_47.Location = New System.Drawing.Point(208, 296)
        Me._Combo_47.Name = "_Combo_47"
        Me._Combo_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_47.Size = New System.Drawing.Size(113, 20)
        Me._Combo_47.TabIndex = 123
        Me._Combo_47.Tag = "{Stor=MySettings,Name=F100F_Ritu,Property=SelectedIndex}"""
        '
        '_Check_48
        '
        Me._Check_48.BackColor = System.Drawing.SystemColors.Control
        Me._Check_48.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_48, CType(48, Short))
        Me._Check_48.Location = New System.Drawing.Point(208, 320)
        Me._Check_48.Name = "_Check_48"
        Me._Check_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_48.Size = New System.Drawing.Size(154, 25)
        Me._Check_48.TabIndex = 122
        Me._Check_48.Tag = "{Stor=MySettings,Name=F100F_Ritu_ShowForm,Property=Checked}"""
        Me._Check_48.Text = "次回から表示しない"
        Me._Check_48.UseVisualStyleBackColor = False
        '
        '_Check_43
        '
        Me._Check_43.BackColor = System.Drawing.SystemColors.Control
        Me._Check_43.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_43, CType(43, Short))
        Me._Check_43.Location = New System.Drawing.Point(210, 498)
        Me._Check_43.Name = "_Check_43"
        Me._Check_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_43.Size = New System.Drawing.Size(145, 25)
        Me._Check_43.TabIndex = 121
        Me._Check_43.Tag = "{Stor=MySettings,Name=S100F_Print_quality_User,Property=Checked}"""
        Me._Check_43.Text = "ﾕｰｻﾞｰ　ﾃﾝﾌﾟﾚｰﾄ"
        Me._Check_43.UseVisualStyleBackColor = False
        '
        '_Check_42
        '
        Me._Check_42.BackColor = System.Drawing.SystemColors.Control
        Me._Check_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_42, CType(42, Short))
        Me._Check_42.Location = New System.Drawing.Point(210, 466)
        Me._Check_42.Name = "_Check_42"
        Me._Check_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_42.Size = New System.Drawing.Size(145, 25)
        Me._Check_42.TabIndex = 120
        Me._Check_42.Tag = "{Stor=MySettings,Name=S100F_Print_quality_Standard,Property=Checked}"""
        Me._Check_42.Text = "標準　ﾃﾝﾌﾟﾚｰﾄ"
        Me._Check_42.UseVisualStyleBackColor = False
        '
        '_Option41_1
        '
        Me._Option41_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option41_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option41_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option41.SetIndex(Me._Option41_1, CType(1, Short))
        Me._Option41_1.Location = New System.Drawing.Point(264, 160)
        Me._Option41_1.Name = "_Option41_1"
        Me._Option41_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option41_1.Size = New System.Drawing.Size(251, 25)
        Me._Option41_1.TabIndex = 102
        Me._Option41_1.TabStop = True
        Me._Option41_1.Text = "横１×縦１ページに印刷"
        Me._Option41_1.UseVisualStyleBackColor = False
        '
        '_Option41_0
        '
        Me._Option41_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option41_0.Checked = True
        Me._Option41_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option41_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option41.SetIndex(Me._Option41_0, CType(0, Short))
        Me._Option41_0.Location = New System.Drawing.Point(264, 136)
        Me._Option41_0.Name = "_Option41_0"
        Me._Option41_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option41_0.Size = New System.Drawing.Size(155, 25)
        Me._Option41_0.TabIndex = 101
        Me._Option41_0.TabStop = True
        Me._Option41_0.Tag = ""
        Me._Option41_0.Text = "拡大/縮小（％）"
        Me._Option41_0.UseVisualStyleBackColor = False
        '
        '_Command_41
        '
        Me._Command_41.BackColor = System.Drawing.SystemColors.Control
        Me._Command_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_41, CType(41, Short))
        Me._Command_41.Location = New System.Drawing.Point(12, 104)
        Me._Command_41.Name = "_Command_41"
        Me._Command_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_41.Size = New System.Drawing.Size(181, 25)
        Me._Command_41.TabIndex = 17
        Me._Command_41.Text = "ﾕｰｻﾞｰﾃﾝﾌﾟﾚｰﾄの更新"
        Me._Command_41.UseVisualStyleBackColor = False
        '
        '_Command_40
        '
        Me._Command_40.BackColor = System.Drawing.SystemColors.Control
        Me._Command_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_40, CType(40, Short))
        Me._Command_40.Location = New System.Drawing.Point(12, 56)
        Me._Command_40.Name = "_Command_40"
        Me._Command_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_40.Size = New System.Drawing.Size(181, 25)
        Me._Command_40.TabIndex = 16
        Me._Command_40.Text = "初期値をすべて削除"
        Me._Command_40.UseVisualStyleBackColor = False
        '
        '_Label4_2
        '
        Me._Label4_2.BackColor = System.Drawing.Color.Transparent
        Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.SetIndex(Me._Label4_2, CType(2, Short))
        Me._Label4_2.Location = New System.Drawing.Point(304, 368)
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_2.Size = New System.Drawing.Size(343, 33)
        Me._Label4_2.TabIndex = 124
        Me._Label4_2.Text = "行の自動調整がされる書類を出力する際の、セルの余裕を設定します。"
        '
        '_Label_43
        '
        Me._Label_43.BackColor = System.Drawing.SystemColors.Control
        Me._Label_43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_43.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_43, CType(43, Short))
        Me._Label_43.Location = New System.Drawing.Point(401, 466)
        Me._Label_43.Name = "_Label_43"
        Me._Label_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_43.Size = New System.Drawing.Size(140, 47)
        Me._Label_43.TabIndex = 110
        Me._Label_43.Text = "---　Aa　あぁ　アァ　亜宇　---　"
        Me._Label_43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label_43.Visible = False
        '
        '_Label_42
        '
        Me._Label_42.BackColor = System.Drawing.SystemColors.Control
        Me._Label_42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_42, CType(42, Short))
        Me._Label_42.Location = New System.Drawing.Point(401, 466)
        Me._Label_42.Name = "_Label_42"
        Me._Label_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_42.Size = New System.Drawing.Size(136, 47)
        Me._Label_42.TabIndex = 109
        Me._Label_42.Text = "---　Aa　あぁ　アァ　亜宇　---　"
        Me._Label_42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label_42.Visible = False
        '
        '_Label_41
        '
        Me._Label_41.BackColor = System.Drawing.SystemColors.Control
        Me._Label_41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_41, CType(41, Short))
        Me._Label_41.Location = New System.Drawing.Point(401, 470)
        Me._Label_41.Name = "_Label_41"
        Me._Label_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_41.Size = New System.Drawing.Size(153, 47)
        Me._Label_41.TabIndex = 108
        Me._Label_41.Text = "---　Aa　あぁ　アァ　亜宇　---　"
        Me._Label_41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label_41.Visible = False
        '
        '_Label_40
        '
        Me._Label_40.BackColor = System.Drawing.SystemColors.Control
        Me._Label_40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_40, CType(40, Short))
        Me._Label_40.Location = New System.Drawing.Point(401, 468)
        Me._Label_40.Name = "_Label_40"
        Me._Label_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_40.Size = New System.Drawing.Size(144, 47)
        Me._Label_40.TabIndex = 106
        Me._Label_40.Text = "---　Aa　あぁ　アァ　亜宇　---　"
        Me._Label_40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label_40.Visible = False
        '
        '_Label4_1
        '
        Me._Label4_1.BackColor = System.Drawing.Color.Transparent
        Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.SetIndex(Me._Label4_1, CType(1, Short))
        Me._Label4_1.Location = New System.Drawing.Point(128, 192)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_1.Size = New System.Drawing.Size(527, 39)
        Me._Label4_1.TabIndex = 73
        Me._Label4_1.Text = "登録されているﾕｰｻﾞｰﾃﾝﾌﾟﾚｰﾄをﾌﾟﾘﾝﾀｰにあわせてすべて更新します。　"
        '
        '_Label4_0
        '
        Me._Label4_0.BackColor = System.Drawing.Color.Transparent
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.SetIndex(Me._Label4_0, CType(0, Short))
        Me._Label4_0.Location = New System.Drawing.Point(208, 56)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(435, 25)
        Me._Label4_0.TabIndex = 62
        Me._Label4_0.Text = "設定されている初期値ﾃﾞｰﾀをすべて削除します。"
        '
        '_Label_44
        '
        Me._Label_44.BackColor = System.Drawing.SystemColors.Control
        Me._Label_44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_44.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_44, CType(44, Short))
        Me._Label_44.Location = New System.Drawing.Point(248, 416)
        Me._Label_44.Name = "_Label_44"
        Me._Label_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_44.Size = New System.Drawing.Size(273, 115)
        Me._Label_44.TabIndex = 111
        Me._Label_44.Text = "---　Aa　あぁ　アァ　亜宇　---　"
        Me._Label_44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label_44.Visible = False
        '
        '_VSE_42
        '
        Me._VSE_42.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_42.Controls.Add(Me._Option42_4)
        Me._VSE_42.Controls.Add(Me._Option42_3)
        Me._VSE_42.Controls.Add(Me._Option42_2)
        Me._VSE_42.Controls.Add(Me._Option42_1)
        Me._VSE_42.Controls.Add(Me._Option42_0)
        Me._VSE_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_42, CType(42, Short))
        Me._VSE_42.Location = New System.Drawing.Point(128, 392)
        Me._VSE_42.Name = "_VSE_42"
        Me._VSE_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_42.Size = New System.Drawing.Size(105, 137)
        Me._VSE_42.TabIndex = 112
        Me._VSE_42.TabStop = True
        Me._VSE_42.Tag = "　　　　　　文章出力："
        Me._VSE_42.Visible = False
        '
        '_Option42_4
        '
        Me._Option42_4.BackColor = System.Drawing.SystemColors.Control
        Me._Option42_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option42_4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Option42.SetIndex(Me._Option42_4, CType(4, Short))
        Me._Option42_4.Location = New System.Drawing.Point(16, 104)
        Me._Option42_4.Name = "_Option42_4"
        Me._Option42_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option42_4.Size = New System.Drawing.Size(81, 25)
        Me._Option42_4.TabIndex = 117
        Me._Option42_4.TabStop = True
        Me._Option42_4.Text = "ﾌｫﾝﾄ 5"
        Me._Option42_4.UseVisualStyleBackColor = False
        '
        '_Option42_3
        '
        Me._Option42_3.BackColor = System.Drawing.SystemColors.Control
        Me._Option42_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option42_3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Option42.SetIndex(Me._Option42_3, CType(3, Short))
        Me._Option42_3.Location = New System.Drawing.Point(16, 80)
        Me._Option42_3.Name = "_Option42_3"
        Me._Option42_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option42_3.Size = New System.Drawing.Size(81, 25)
        Me._Option42_3.TabIndex = 116
        Me._Option42_3.TabStop = True
        Me._Option42_3.Text = "ﾌｫﾝﾄ 4"
        Me._Option42_3.UseVisualStyleBackColor = False
        '
        '_Option42_2
        '
        Me._Option42_2.BackColor = System.Drawing.SystemColors.Control
        Me._Option42_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option42_2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Option42.SetIndex(Me._Option42_2, CType(2, Short))
        Me._Option42_2.Location = New System.Drawing.Point(16, 56)
        Me._Option42_2.Name = "_Option42_2"
        Me._Option42_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option42_2.Size = New System.Drawing.Size(81, 25)
        Me._Option42_2.TabIndex = 115
        Me._Option42_2.TabStop = True
        Me._Option42_2.Text = "ﾌｫﾝﾄ 3"
        Me._Option42_2.UseVisualStyleBackColor = False
        '
        '_Option42_1
        '
        Me._Option42_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option42_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option42_1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Option42.SetIndex(Me._Option42_1, CType(1, Short))
        Me._Option42_1.Location = New System.Drawing.Point(16, 32)
        Me._Option42_1.Name = "_Option42_1"
        Me._Option42_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option42_1.Size = New System.Drawing.Size(81, 25)
        Me._Option42_1.TabIndex = 114
        Me._Option42_1.TabStop = True
        Me._Option42_1.Text = "ﾌｫﾝﾄ 2"
        Me._Option42_1.UseVisualStyleBackColor = False
        '
        '_Option42_0
        '
        Me._Option42_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option42_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option42_0.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Option42.SetIndex(Me._Option42_0, CType(0, Short))
        Me._Option42_0.Location = New System.Drawing.Point(16, 8)
        Me._Option42_0.Name = "_Option42_0"
        Me._Option42_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option42_0.Size = New System.Drawing.Size(81, 25)
        Me._Option42_0.TabIndex = 113
        Me._Option42_0.TabStop = True
        Me._Option42_0.Text = "ﾌｫﾝﾄ 1"
        Me._Option42_0.UseVisualStyleBackColor = False
        '
        '_Command_42
        '
        Me._Command_42.BackColor = System.Drawing.SystemColors.Control
        Me._Command_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_42, CType(42, Short))
        Me._Command_42.Location = New System.Drawing.Point(528, 416)
        Me._Command_42.Name = "_Command_42"
        Me._Command_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_42.Size = New System.Drawing.Size(121, 25)
        Me._Command_42.TabIndex = 107
        Me._Command_42.Text = "ﾌｫﾝﾄ選択"
        Me._Command_42.UseVisualStyleBackColor = False
        Me._Command_42.Visible = False
        '
        '_Label_54
        '
        Me._Label_54.Location = New System.Drawing.Point(20, 473)
        Me._Label_54.Name = "_Label_54"
        Me._Label_54.Size = New System.Drawing.Size(101, 19)
        Me._Label_54.TabIndex = 139
        Me._Label_54.Text = "文章出力："
        Me._Label_54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._Label_54.Visible = False
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(8, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(638, 50)
        Me.Label20.TabIndex = 145
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(11, 231)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(635, 125)
        Me.Label21.TabIndex = 146
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(12, 403)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(634, 44)
        Me.Label22.TabIndex = 147
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me._VSIT4_0)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(6)
        Me.TabPage5.Size = New System.Drawing.Size(662, 535)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "その他"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        '_VSIT4_0
        '
        Me._VSIT4_0.Controls.Add(Me.TabPage8)
        Me._VSIT4_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSIT4.SetIndex(Me._VSIT4_0, CType(0, Short))
        Me._VSIT4_0.Location = New System.Drawing.Point(6, 6)
        Me._VSIT4_0.Name = "_VSIT4_0"
        Me._VSIT4_0.SelectedIndex = 0
        Me._VSIT4_0.Size = New System.Drawing.Size(650, 523)
        Me._VSIT4_0.TabIndex = 64
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me._VSET4_1)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(642, 497)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "工事区分"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        '_VSET4_1
        '
        Me._VSET4_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSET4_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET4_1.Controls.Add(Me.Label10)
        Me._VSET4_1.Controls.Add(Me.Label11)
        Me._VSET4_1.Controls.Add(Me.Label12)
        Me._VSET4_1.Controls.Add(Me.Label13)
        Me._VSET4_1.Controls.Add(Me.Label14)
        Me._VSET4_1.Controls.Add(Me.Label15)
        Me._VSET4_1.Controls.Add(Me.Label16)
        Me._VSET4_1.Controls.Add(Me.Label17)
        Me._VSET4_1.Controls.Add(Me.Label18)
        Me._VSET4_1.Controls.Add(Me.Label19)
        Me._VSET4_1.Controls.Add(Me._VSET4_0)
        Me._VSET4_1.Controls.Add(Me._TextBox_519)
        Me._VSET4_1.Controls.Add(Me._TextBox_518)
        Me._VSET4_1.Controls.Add(Me._TextBox_517)
        Me._VSET4_1.Controls.Add(Me._TextBox_516)
        Me._VSET4_1.Controls.Add(Me._TextBox_515)
        Me._VSET4_1.Controls.Add(Me._TextBox_514)
        Me._VSET4_1.Controls.Add(Me._TextBox_513)
        Me._VSET4_1.Controls.Add(Me._TextBox_512)
        Me._VSET4_1.Controls.Add(Me._TextBox_511)
        Me._VSET4_1.Controls.Add(Me._TextBox_510)
        Me._VSET4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET4_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSET4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET4.SetIndex(Me._VSET4_1, CType(1, Short))
        Me._VSET4_1.Location = New System.Drawing.Point(3, 3)
        Me._VSET4_1.Name = "_VSET4_1"
        Me._VSET4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET4_1.Size = New System.Drawing.Size(636, 491)
        Me._VSET4_1.TabIndex = 66
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(1, 304)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 19)
        Me.Label10.TabIndex = 149
        Me.Label10.Text = "10："
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(1, 272)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 19)
        Me.Label11.TabIndex = 148
        Me.Label11.Text = "9："
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(1, 240)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 19)
        Me.Label12.TabIndex = 147
        Me.Label12.Text = "8："
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(1, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 19)
        Me.Label13.TabIndex = 146
        Me.Label13.Text = "7："
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(1, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 19)
        Me.Label14.TabIndex = 145
        Me.Label14.Text = "6："
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(1, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 19)
        Me.Label15.TabIndex = 144
        Me.Label15.Text = "5："
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(1, 112)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 19)
        Me.Label16.TabIndex = 143
        Me.Label16.Text = "4："
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(1, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 19)
        Me.Label17.TabIndex = 142
        Me.Label17.Text = "3："
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(1, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 19)
        Me.Label18.TabIndex = 141
        Me.Label18.Text = "2："
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(1, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(78, 19)
        Me.Label19.TabIndex = 140
        Me.Label19.Text = "1："
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_VSET4_0
        '
        Me._VSET4_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSET4_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET4_0.Controls.Add(Me._TextBox_509)
        Me._VSET4_0.Controls.Add(Me._TextBox_508)
        Me._VSET4_0.Controls.Add(Me._TextBox_507)
        Me._VSET4_0.Controls.Add(Me._TextBox_506)
        Me._VSET4_0.Controls.Add(Me._TextBox_505)
        Me._VSET4_0.Controls.Add(Me._TextBox_504)
        Me._VSET4_0.Controls.Add(Me._TextBox_503)
        Me._VSET4_0.Controls.Add(Me._TextBox_502)
        Me._VSET4_0.Controls.Add(Me._TextBox_501)
        Me._VSET4_0.Controls.Add(Me._TextBox_500)
        Me._VSET4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET4.SetIndex(Me._VSET4_0, CType(0, Short))
        Me._VSET4_0.Location = New System.Drawing.Point(19, 345)
        Me._VSET4_0.Name = "_VSET4_0"
        Me._VSET4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET4_0.Size = New System.Drawing.Size(648, 347)
        Me._VSET4_0.TabIndex = 64
        Me._VSET4_0.Visible = False
        '
        '_TextBox_509
        '
        Me.TextBox.SetIndex(Me._TextBox_509, CType(509, Short))
        Me._TextBox_509.Location = New System.Drawing.Point(96, 304)
        Me._TextBox_509.Name = "_TextBox_509"
        Me._TextBox_509.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_509.TabIndex = 40
        '
        '_TextBox_508
        '
        Me.TextBox.SetIndex(Me._TextBox_508, CType(508, Short))
        Me._TextBox_508.Location = New System.Drawing.Point(96, 272)
        Me._TextBox_508.Name = "_TextBox_508"
        Me._TextBox_508.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_508.TabIndex = 39
        '
        '_TextBox_507
        '
        Me.TextBox.SetIndex(Me._TextBox_507, CType(507, Short))
        Me._TextBox_507.Location = New System.Drawing.Point(96, 240)
        Me._TextBox_507.Name = "_TextBox_507"
        Me._TextBox_507.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_507.TabIndex = 38
        '
        '_TextBox_506
        '
        Me.TextBox.SetIndex(Me._TextBox_506, CType(506, Short))
        Me._TextBox_506.Location = New System.Drawing.Point(96, 208)
        Me._TextBox_506.Name = "_TextBox_506"
        Me._TextBox_506.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_506.TabIndex = 37
        '
        '_TextBox_505
        '
        Me.TextBox.SetIndex(Me._TextBox_505, CType(505, Short))
        Me._TextBox_505.Location = New System.Drawing.Point(96, 176)
        Me._TextBox_505.Name = "_TextBox_505"
        Me._TextBox_505.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_505.TabIndex = 36
        '
        '_TextBox_504
        '
        Me.TextBox.SetIndex(Me._TextBox_504, CType(504, Short))
        Me._TextBox_504.Location = New System.Drawing.Point(96, 144)
        Me._TextBox_504.Name = "_TextBox_504"
        Me._TextBox_504.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_504.TabIndex = 35
        '
        '_TextBox_503
        '
        Me.TextBox.SetIndex(Me._TextBox_503, CType(503, Short))
        Me._TextBox_503.Location = New System.Drawing.Point(96, 111)
        Me._TextBox_503.Name = "_TextBox_503"
        Me._TextBox_503.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_503.TabIndex = 34
        '
        '_TextBox_502
        '
        Me.TextBox.SetIndex(Me._TextBox_502, CType(502, Short))
        Me._TextBox_502.Location = New System.Drawing.Point(96, 79)
        Me._TextBox_502.Name = "_TextBox_502"
        Me._TextBox_502.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_502.TabIndex = 33
        '
        '_TextBox_501
        '
        Me.TextBox.SetIndex(Me._TextBox_501, CType(501, Short))
        Me._TextBox_501.Location = New System.Drawing.Point(96, 48)
        Me._TextBox_501.Name = "_TextBox_501"
        Me._TextBox_501.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_501.TabIndex = 32
        '
        '_TextBox_500
        '
        Me.TextBox.SetIndex(Me._TextBox_500, CType(500, Short))
        Me._TextBox_500.Location = New System.Drawing.Point(96, 16)
        Me._TextBox_500.Name = "_TextBox_500"
        Me._TextBox_500.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_500.TabIndex = 31
        '
        '_TextBox_519
        '
        Me.TextBox.SetIndex(Me._TextBox_519, CType(519, Short))
        Me._TextBox_519.Location = New System.Drawing.Point(82, 304)
        Me._TextBox_519.Name = "_TextBox_519"
        Me._TextBox_519.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_519.TabIndex = 50
        '
        '_TextBox_518
        '
        Me.TextBox.SetIndex(Me._TextBox_518, CType(518, Short))
        Me._TextBox_518.Location = New System.Drawing.Point(82, 272)
        Me._TextBox_518.Name = "_TextBox_518"
        Me._TextBox_518.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_518.TabIndex = 49
        '
        '_TextBox_517
        '
        Me.TextBox.SetIndex(Me._TextBox_517, CType(517, Short))
        Me._TextBox_517.Location = New System.Drawing.Point(82, 240)
        Me._TextBox_517.Name = "_TextBox_517"
        Me._TextBox_517.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_517.TabIndex = 48
        '
        '_TextBox_516
        '
        Me.TextBox.SetIndex(Me._TextBox_516, CType(516, Short))
        Me._TextBox_516.Location = New System.Drawing.Point(82, 208)
        Me._TextBox_516.Name = "_TextBox_516"
        Me._TextBox_516.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_516.TabIndex = 47
        '
        '_TextBox_515
        '
        Me.TextBox.SetIndex(Me._TextBox_515, CType(515, Short))
        Me._TextBox_515.Location = New System.Drawing.Point(82, 176)
        Me._TextBox_515.Name = "_TextBox_515"
        Me._TextBox_515.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_515.TabIndex = 46
        '
        '_TextBox_514
        '
        Me.TextBox.SetIndex(Me._TextBox_514, CType(514, Short))
        Me._TextBox_514.Location = New System.Drawing.Point(82, 144)
        Me._TextBox_514.Name = "_TextBox_514"
        Me._TextBox_514.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_514.TabIndex = 45
        '
        '_TextBox_513
        '
        Me.TextBox.SetIndex(Me._TextBox_513, CType(513, Short))
        Me._TextBox_513.Location = New System.Drawing.Point(82, 112)
        Me._TextBox_513.Name = "_TextBox_513"
        Me._TextBox_513.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_513.TabIndex = 44
        '
        '_TextBox_512
        '
        Me.TextBox.SetIndex(Me._TextBox_512, CType(512, Short))
        Me._TextBox_512.Location = New System.Drawing.Point(82, 80)
        Me._TextBox_512.Name = "_TextBox_512"
        Me._TextBox_512.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_512.TabIndex = 43
        '
        '_TextBox_511
        '
        Me.TextBox.SetIndex(Me._TextBox_511, CType(511, Short))
        Me._TextBox_511.Location = New System.Drawing.Point(82, 48)
        Me._TextBox_511.Name = "_TextBox_511"
        Me._TextBox_511.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_511.TabIndex = 42
        '
        '_TextBox_510
        '
        Me.TextBox.SetIndex(Me._TextBox_510, CType(510, Short))
        Me._TextBox_510.Location = New System.Drawing.Point(82, 15)
        Me._TextBox_510.Name = "_TextBox_510"
        Me._TextBox_510.Size = New System.Drawing.Size(547, 19)
        Me._TextBox_510.TabIndex = 41
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me._VSET_5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(662, 535)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "選択表示"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        '_VSET_5
        '
        Me._VSET_5.BackColor = System.Drawing.SystemColors.Control
        Me._VSET_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET_5.Controls.Add(Me._Label_624)
        Me._VSET_5.Controls.Add(Me._Label_623)
        Me._VSET_5.Controls.Add(Me._Label_622)
        Me._VSET_5.Controls.Add(Me._Label_621)
        Me._VSET_5.Controls.Add(Me._Label_620)
        Me._VSET_5.Controls.Add(Me._Label_619)
        Me._VSET_5.Controls.Add(Me._Label_618)
        Me._VSET_5.Controls.Add(Me._Label_617)
        Me._VSET_5.Controls.Add(Me._Label_616)
        Me._VSET_5.Controls.Add(Me._Label_615)
        Me._VSET_5.Controls.Add(Me._Label_614)
        Me._VSET_5.Controls.Add(Me._Label_613)
        Me._VSET_5.Controls.Add(Me._Label_612)
        Me._VSET_5.Controls.Add(Me._Label_611)
        Me._VSET_5.Controls.Add(Me._Label_610)
        Me._VSET_5.Controls.Add(Me._Label_609)
        Me._VSET_5.Controls.Add(Me._Label_608)
        Me._VSET_5.Controls.Add(Me._Label_607)
        Me._VSET_5.Controls.Add(Me._Label_606)
        Me._VSET_5.Controls.Add(Me._Label_605)
        Me._VSET_5.Controls.Add(Me._Label_604)
        Me._VSET_5.Controls.Add(Me._Label_603)
        Me._VSET_5.Controls.Add(Me._Label_602)
        Me._VSET_5.Controls.Add(Me._Label_601)
        Me._VSET_5.Controls.Add(Me._Label_600)
        Me._VSET_5.Controls.Add(Me._Command_60)
        Me._VSET_5.Controls.Add(Me._Combo_624)
        Me._VSET_5.Controls.Add(Me._Combo_623)
        Me._VSET_5.Controls.Add(Me._Combo_622)
        Me._VSET_5.Controls.Add(Me._Combo_621)
        Me._VSET_5.Controls.Add(Me._Combo_620)
        Me._VSET_5.Controls.Add(Me._Combo_619)
        Me._VSET_5.Controls.Add(Me._Combo_618)
        Me._VSET_5.Controls.Add(Me._Combo_617)
        Me._VSET_5.Controls.Add(Me._Combo_616)
        Me._VSET_5.Controls.Add(Me._Combo_615)
        Me._VSET_5.Controls.Add(Me._Combo_614)
        Me._VSET_5.Controls.Add(Me._Combo_613)
        Me._VSET_5.Controls.Add(Me._Combo_612)
        Me._VSET_5.Controls.Add(Me._Combo_611)
        Me._VSET_5.Controls.Add(Me._Combo_610)
        Me._VSET_5.Controls.Add(Me._Combo_609)
        Me._VSET_5.Controls.Add(Me._Combo_608)
        Me._VSET_5.Controls.Add(Me._Combo_607)
        Me._VSET_5.Controls.Add(Me._Combo_606)
        Me._VSET_5.Controls.Add(Me._Combo_605)
        Me._VSET_5.Controls.Add(Me._Combo_604)
        Me._VSET_5.Controls.Add(Me._Combo_603)
        Me._VSET_5.Controls.Add(Me._Combo_602)
        Me._VSET_5.Controls.Add(Me._Combo_601)
        Me._VSET_5.Controls.Add(Me._Combo_600)
        Me._VSET_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSET_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET.SetIndex(Me._VSET_5, CType(5, Short))
        Me._VSET_5.Location = New System.Drawing.Point(0, 0)
        Me._VSET_5.Name = "_VSET_5"
        Me._VSET_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET_5.Size = New System.Drawing.Size(662, 535)
        Me._VSET_5.TabIndex = 65
        '
        '_Label_624
        '
        Me._Label_624.Location = New System.Drawing.Point(342, 273)
        Me._Label_624.Name = "_Label_624"
        Me._Label_624.Size = New System.Drawing.Size(84, 19)
        Me._Label_624.TabIndex = 154
        Me._Label_624.Text = "25："
        Me._Label_624.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_623
        '
        Me._Label_623.Location = New System.Drawing.Point(342, 249)
        Me._Label_623.Name = "_Label_623"
        Me._Label_623.Size = New System.Drawing.Size(84, 19)
        Me._Label_623.TabIndex = 153
        Me._Label_623.Text = "24："
        Me._Label_623.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_622
        '
        Me._Label_622.Location = New System.Drawing.Point(342, 225)
        Me._Label_622.Name = "_Label_622"
        Me._Label_622.Size = New System.Drawing.Size(84, 19)
        Me._Label_622.TabIndex = 152
        Me._Label_622.Text = "23："
        Me._Label_622.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_621
        '
        Me._Label_621.Location = New System.Drawing.Point(342, 201)
        Me._Label_621.Name = "_Label_621"
        Me._Label_621.Size = New System.Drawing.Size(84, 19)
        Me._Label_621.TabIndex = 151
        Me._Label_621.Text = "22："
        Me._Label_621.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_620
        '
        Me._Label_620.Location = New System.Drawing.Point(342, 176)
        Me._Label_620.Name = "_Label_620"
        Me._Label_620.Size = New System.Drawing.Size(84, 19)
        Me._Label_620.TabIndex = 150
        Me._Label_620.Text = "21："
        Me._Label_620.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_619
        '
        Me._Label_619.Location = New System.Drawing.Point(342, 136)
        Me._Label_619.Name = "_Label_619"
        Me._Label_619.Size = New System.Drawing.Size(84, 19)
        Me._Label_619.TabIndex = 149
        Me._Label_619.Text = "20："
        Me._Label_619.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_618
        '
        Me._Label_618.Location = New System.Drawing.Point(342, 112)
        Me._Label_618.Name = "_Label_618"
        Me._Label_618.Size = New System.Drawing.Size(84, 19)
        Me._Label_618.TabIndex = 148
        Me._Label_618.Text = "19："
        Me._Label_618.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_617
        '
        Me._Label_617.Location = New System.Drawing.Point(342, 88)
        Me._Label_617.Name = "_Label_617"
        Me._Label_617.Size = New System.Drawing.Size(84, 19)
        Me._Label_617.TabIndex = 147
        Me._Label_617.Text = "18："
        Me._Label_617.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_616
        '
        Me._Label_616.Location = New System.Drawing.Point(342, 65)
        Me._Label_616.Name = "_Label_616"
        Me._Label_616.Size = New System.Drawing.Size(84, 19)
        Me._Label_616.TabIndex = 146
        Me._Label_616.Text = "17："
        Me._Label_616.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_615
        '
        Me._Label_615.Location = New System.Drawing.Point(342, 40)
        Me._Label_615.Name = "_Label_615"
        Me._Label_615.Size = New System.Drawing.Size(84, 19)
        Me._Label_615.TabIndex = 145
        Me._Label_615.Text = "16："
        Me._Label_615.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_614
        '
        Me._Label_614.Location = New System.Drawing.Point(22, 401)
        Me._Label_614.Name = "_Label_614"
        Me._Label_614.Size = New System.Drawing.Size(84, 19)
        Me._Label_614.TabIndex = 144
        Me._Label_614.Text = "15："
        Me._Label_614.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_613
        '
        Me._Label_613.Location = New System.Drawing.Point(22, 377)
        Me._Label_613.Name = "_Label_613"
        Me._Label_613.Size = New System.Drawing.Size(84, 19)
        Me._Label_613.TabIndex = 143
        Me._Label_613.Text = "14："
        Me._Label_613.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_612
        '
        Me._Label_612.Location = New System.Drawing.Point(22, 353)
        Me._Label_612.Name = "_Label_612"
        Me._Label_612.Size = New System.Drawing.Size(84, 19)
        Me._Label_612.TabIndex = 142
        Me._Label_612.Text = "13："
        Me._Label_612.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_611
        '
        Me._Label_611.Location = New System.Drawing.Point(22, 329)
        Me._Label_611.Name = "_Label_611"
        Me._Label_611.Size = New System.Drawing.Size(84, 19)
        Me._Label_611.TabIndex = 141
        Me._Label_611.Text = "12："
        Me._Label_611.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_610
        '
        Me._Label_610.Location = New System.Drawing.Point(22, 305)
        Me._Label_610.Name = "_Label_610"
        Me._Label_610.Size = New System.Drawing.Size(84, 19)
        Me._Label_610.TabIndex = 140
        Me._Label_610.Text = "11："
        Me._Label_610.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_609
        '
        Me._Label_609.Location = New System.Drawing.Point(22, 256)
        Me._Label_609.Name = "_Label_609"
        Me._Label_609.Size = New System.Drawing.Size(84, 19)
        Me._Label_609.TabIndex = 139
        Me._Label_609.Text = "10："
        Me._Label_609.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_608
        '
        Me._Label_608.Location = New System.Drawing.Point(22, 232)
        Me._Label_608.Name = "_Label_608"
        Me._Label_608.Size = New System.Drawing.Size(84, 19)
        Me._Label_608.TabIndex = 138
        Me._Label_608.Text = "9："
        Me._Label_608.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_607
        '
        Me._Label_607.Location = New System.Drawing.Point(22, 209)
        Me._Label_607.Name = "_Label_607"
        Me._Label_607.Size = New System.Drawing.Size(84, 19)
        Me._Label_607.TabIndex = 137
        Me._Label_607.Text = "8："
        Me._Label_607.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_606
        '
        Me._Label_606.Location = New System.Drawing.Point(22, 185)
        Me._Label_606.Name = "_Label_606"
        Me._Label_606.Size = New System.Drawing.Size(84, 19)
        Me._Label_606.TabIndex = 136
        Me._Label_606.Text = "7："
        Me._Label_606.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_605
        '
        Me._Label_605.Location = New System.Drawing.Point(22, 161)
        Me._Label_605.Name = "_Label_605"
        Me._Label_605.Size = New System.Drawing.Size(84, 19)
        Me._Label_605.TabIndex = 135
        Me._Label_605.Text = "6："
        Me._Label_605.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_604
        '
        Me._Label_604.Location = New System.Drawing.Point(22, 137)
        Me._Label_604.Name = "_Label_604"
        Me._Label_604.Size = New System.Drawing.Size(84, 19)
        Me._Label_604.TabIndex = 134
        Me._Label_604.Text = "5："
        Me._Label_604.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_603
        '
        Me._Label_603.Location = New System.Drawing.Point(22, 112)
        Me._Label_603.Name = "_Label_603"
        Me._Label_603.Size = New System.Drawing.Size(84, 19)
        Me._Label_603.TabIndex = 133
        Me._Label_603.Text = "4："
        Me._Label_603.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_602
        '
        Me._Label_602.Location = New System.Drawing.Point(22, 89)
        Me._Label_602.Name = "_Label_602"
        Me._Label_602.Size = New System.Drawing.Size(84, 19)
        Me._Label_602.TabIndex = 132
        Me._Label_602.Text = "3："
        Me._Label_602.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_601
        '
        Me._Label_601.Location = New System.Drawing.Point(22, 64)
        Me._Label_601.Name = "_Label_601"
        Me._Label_601.Size = New System.Drawing.Size(84, 19)
        Me._Label_601.TabIndex = 131
        Me._Label_601.Text = "2："
        Me._Label_601.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_600
        '
        Me._Label_600.Location = New System.Drawing.Point(22, 41)
        Me._Label_600.Name = "_Label_600"
        Me._Label_600.Size = New System.Drawing.Size(84, 19)
        Me._Label_600.TabIndex = 130
        Me._Label_600.Text = "1："
        Me._Label_600.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Command_60
        '
        Me._Command_60.BackColor = System.Drawing.SystemColors.Control
        Me._Command_60.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_60, CType(60, Short))
        Me._Command_60.Location = New System.Drawing.Point(432, 320)
        Me._Command_60.Name = "_Command_60"
        Me._Command_60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_60.Size = New System.Drawing.Size(209, 25)
        Me._Command_60.TabIndex = 100
        Me._Command_60.Text = "書類更新"
        Me._Command_60.UseVisualStyleBackColor = False
        Me._Command_60.Visible = False
        '
        '_Combo_624
        '
        Me._Combo_624.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_624.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_624.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_624.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_624, CType(624, Short))
        Me._Combo_624.Location = New System.Drawing.Point(432, 272)
        Me._Combo_624.Name = "_Combo_624"
        Me._Combo_624.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_624.Size = New System.Drawing.Size(209, 20)
        Me._Combo_624.TabIndex = 99
        Me._Combo_624.Tag = "25:"
        '
        '_Combo_623
        '
        Me._Combo_623.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_623.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_623.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_623.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_623, CType(623, Short))
        Me._Combo_623.Location = New System.Drawing.Point(432, 248)
        Me._Combo_623.Name = "_Combo_623"
        Me._Combo_623.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_623.Size = New System.Drawing.Size(209, 20)
        Me._Combo_623.TabIndex = 98
        Me._Combo_623.Tag = "24:"
        '
        '_Combo_622
        '
        Me._Combo_622.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_622.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_622.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_622.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_622, CType(622, Short))
        Me._Combo_622.Location = New System.Drawing.Point(432, 224)
        Me._Combo_622.Name = "_Combo_622"
        Me._Combo_622.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_622.Size = New System.Drawing.Size(209, 20)
        Me._Combo_622.TabIndex = 97
        Me._Combo_622.Tag = "23:"
        '
        '_Combo_621
        '
        Me._Combo_621.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_621.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_621.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_621.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_621, CType(621, Short))
        Me._Combo_621.Location = New System.Drawing.Point(432, 200)
        Me._Combo_621.Name = "_Combo_621"
        Me._Combo_621.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_621.Size = New System.Drawing.Size(209, 20)
        Me._Combo_621.TabIndex = 96
        Me._Combo_621.Tag = "22:"
        '
        '_Combo_620
        '
        Me._Combo_620.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_620.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_620.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_620.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_620, CType(620, Short))
        Me._Combo_620.Location = New System.Drawing.Point(432, 176)
        Me._Combo_620.Name = "_Combo_620"
        Me._Combo_620.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_620.Size = New System.Drawing.Size(209, 20)
        Me._Combo_620.TabIndex = 95
        Me._Combo_620.Tag = "21:"
        '
        '_Combo_619
        '
        Me._Combo_619.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_619.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_619.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_619.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_619, CType(619, Short))
        Me._Combo_619.Location = New System.Drawing.Point(432, 136)
        Me._Combo_619.Name = "_Combo_619"
        Me._Combo_619.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_619.Size = New System.Drawing.Size(209, 20)
        Me._Combo_619.TabIndex = 94
        Me._Combo_619.Tag = "20:"
        '
        '_Combo_618
        '
        Me._Combo_618.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_618.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_618.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_618.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_618, CType(618, Short))
        Me._Combo_618.Location = New System.Drawing.Point(432, 112)
        Me._Combo_618.Name = "_Combo_618"
        Me._Combo_618.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_618.Size = New System.Drawing.Size(209, 20)
        Me._Combo_618.TabIndex = 93
        Me._Combo_618.Tag = "19:"
        '
        '_Combo_617
        '
        Me._Combo_617.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_617.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_617.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_617.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_617, CType(617, Short))
        Me._Combo_617.Location = New System.Drawing.Point(432, 88)
        Me._Combo_617.Name = "_Combo_617"
        Me._Combo_617.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_617.Size = New System.Drawing.Size(209, 20)
        Me._Combo_617.TabIndex = 92
        Me._Combo_617.Tag = "18:"
        '
        '_Combo_616
        '
        Me._Combo_616.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_616.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_616.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_616.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_616, CType(616, Short))
        Me._Combo_616.Location = New System.Drawing.Point(432, 64)
        Me._Combo_616.Name = "_Combo_616"
        Me._Combo_616.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_616.Size = New System.Drawing.Size(209, 20)
        Me._Combo_616.TabIndex = 91
        Me._Combo_616.Tag = "17:"
        '
        '_Combo_615
        '
        Me._Combo_615.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_615.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_615.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_615.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_615, CType(615, Short))
        Me._Combo_615.Location = New System.Drawing.Point(432, 40)
        Me._Combo_615.Name = "_Combo_615"
        Me._Combo_615.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_615.Size = New System.Drawing.Size(209, 20)
        Me._Combo_615.TabIndex = 90
        Me._Combo_615.Tag = "16:"
        '
        '_Combo_614
        '
        Me._Combo_614.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_614.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_614.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_614.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_614, CType(614, Short))
        Me._Combo_614.Location = New System.Drawing.Point(112, 400)
        Me._Combo_614.Name = "_Combo_614"
        Me._Combo_614.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_614.Size = New System.Drawing.Size(209, 20)
        Me._Combo_614.TabIndex = 89
        Me._Combo_614.Tag = "15:"
        '
        '_Combo_613
        '
        Me._Combo_613.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_613.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_613.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_613.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_613, CType(613, Short))
        Me._Combo_613.Location = New System.Drawing.Point(112, 376)
        Me._Combo_613.Name = "_Combo_613"
        Me._Combo_613.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_613.Size = New System.Drawing.Size(209, 20)
        Me._Combo_613.TabIndex = 88
        Me._Combo_613.Tag = "14:"
        '
        '_Combo_612
        '
        Me._Combo_612.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_612.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_612.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_612.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_612, CType(612, Short))
        Me._Combo_612.Location = New System.Drawing.Point(112, 352)
        Me._Combo_612.Name = "_Combo_612"
        Me._Combo_612.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_612.Size = New System.Drawing.Size(209, 20)
        Me._Combo_612.TabIndex = 87
        Me._Combo_612.Tag = "13:"
        '
        '_Combo_611
        '
        Me._Combo_611.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_611.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_611.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_611.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_611, CType(611, Short))
        Me._Combo_611.Location = New System.Drawing.Point(112, 328)
        Me._Combo_611.Name = "_Combo_611"
        Me._Combo_611.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_611.Size = New System.Drawing.Size(209, 20)
        Me._Combo_611.TabIndex = 86
        Me._Combo_611.Tag = "12:"
        '
        '_Combo_610
        '
        Me._Combo_610.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_610.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_610.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_610.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_610, CType(610, Short))
        Me._Combo_610.Location = New System.Drawing.Point(112, 304)
        Me._Combo_610.Name = "_Combo_610"
        Me._Combo_610.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_610.Size = New System.Drawing.Size(209, 20)
        Me._Combo_610.TabIndex = 85
        Me._Combo_610.Tag = "11:"
        '
        '_Combo_609
        '
        Me._Combo_609.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_609.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_609.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_609.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_609, CType(609, Short))
        Me._Combo_609.Location = New System.Drawing.Point(112, 256)
        Me._Combo_609.Name = "_Combo_609"
        Me._Combo_609.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_609.Size = New System.Drawing.Size(209, 20)
        Me._Combo_609.TabIndex = 84
        Me._Combo_609.Tag = "10:"
        '
        '_Combo_608
        '
        Me._Combo_608.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_608.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_608.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_608.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_608, CType(608, Short))
        Me._Combo_608.Location = New System.Drawing.Point(112, 232)
        Me._Combo_608.Name = "_Combo_608"
        Me._Combo_608.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_608.Size = New System.Drawing.Size(209, 20)
        Me._Combo_608.TabIndex = 83
        Me._Combo_608.Tag = "9:"
        '
        '_Combo_607
        '
        Me._Combo_607.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_607.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_607.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_607.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_607, CType(607, Short))
        Me._Combo_607.Location = New System.Drawing.Point(112, 208)
        Me._Combo_607.Name = "_Combo_607"
        Me._Combo_607.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_607.Size = New System.Drawing.Size(209, 20)
        Me._Combo_607.TabIndex = 82
        Me._Combo_607.Tag = "8:"
        '
        '_Combo_606
        '
        Me._Combo_606.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_606.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_606.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_606.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_606, CType(606, Short))
        Me._Combo_606.Location = New System.Drawing.Point(112, 184)
        Me._Combo_606.Name = "_Combo_606"
        Me._Combo_606.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_606.Size = New System.Drawing.Size(209, 20)
        Me._Combo_606.TabIndex = 81
        Me._Combo_606.Tag = "7:"
        '
        '_Combo_605
        '
        Me._Combo_605.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_605.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_605.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_605.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_605, CType(605, Short))
        Me._Combo_605.Location = New System.Drawing.Point(112, 160)
        Me._Combo_605.Name = "_Combo_605"
        Me._Combo_605.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_605.Size = New System.Drawing.Size(209, 20)
        Me._Combo_605.TabIndex = 80
        Me._Combo_605.Tag = "6:"
        '
        '_Combo_604
        '
        Me._Combo_604.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_604.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_604.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_604.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_604, CType(604, Short))
        Me._Combo_604.Location = New System.Drawing.Point(112, 136)
        Me._Combo_604.Name = "_Combo_604"
        Me._Combo_604.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_604.Size = New System.Drawing.Size(209, 20)
        Me._Combo_604.TabIndex = 79
        Me._Combo_604.Tag = "5:"
        '
        '_Combo_603
        '
        Me._Combo_603.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_603.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_603.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_603.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_603, CType(603, Short))
        Me._Combo_603.Location = New System.Drawing.Point(112, 112)
        Me._Combo_603.Name = "_Combo_603"
        Me._Combo_603.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_603.Size = New System.Drawing.Size(209, 20)
        Me._Combo_603.TabIndex = 78
        Me._Combo_603.Tag = "4:"
        '
        '_Combo_602
        '
        Me._Combo_602.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_602.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_602.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_602.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_602, CType(602, Short))
        Me._Combo_602.Location = New System.Drawing.Point(112, 88)
        Me._Combo_602.Name = "_Combo_602"
        Me._Combo_602.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_602.Size = New System.Drawing.Size(209, 20)
        Me._Combo_602.TabIndex = 77
        Me._Combo_602.Tag = "3:"
        '
        '_Combo_601
        '
        Me._Combo_601.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_601.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_601.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_601.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_601, CType(601, Short))
        Me._Combo_601.Location = New System.Drawing.Point(112, 64)
        Me._Combo_601.Name = "_Combo_601"
        Me._Combo_601.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_601.Size = New System.Drawing.Size(209, 20)
        Me._Combo_601.TabIndex = 76
        Me._Combo_601.Tag = "2:"
        '
        '_Combo_600
        '
        Me._Combo_600.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_600.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_600.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_600.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_600, CType(600, Short))
        Me._Combo_600.Location = New System.Drawing.Point(112, 40)
        Me._Combo_600.Name = "_Combo_600"
        Me._Combo_600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_600.Size = New System.Drawing.Size(209, 20)
        Me._Combo_600.TabIndex = 75
        Me._Combo_600.Tag = "1:"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me._VSET_6)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(662, 535)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "特殊"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        '_VSET_6
        '
        Me._VSET_6.BackColor = System.Drawing.SystemColors.Control
        Me._VSET_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET_6.Controls.Add(Me._Label_72)
        Me._VSET_6.Controls.Add(Me._TextBox_102)
        Me._VSET_6.Controls.Add(Me._Label_71)
        Me._VSET_6.Controls.Add(Me._Label_70)
        Me._VSET_6.Controls.Add(Me._NumericUpDown_100)
        Me._VSET_6.Controls.Add(Me._TextBox_101)
        Me._VSET_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSET_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSET.SetIndex(Me._VSET_6, CType(6, Short))
        Me._VSET_6.Location = New System.Drawing.Point(0, 0)
        Me._VSET_6.Name = "_VSET_6"
        Me._VSET_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET_6.Size = New System.Drawing.Size(662, 535)
        Me._VSET_6.TabIndex = 103
        '
        '_Label_72
        '
        Me._Label_72.Location = New System.Drawing.Point(15, 475)
        Me._Label_72.Name = "_Label_72"
        Me._Label_72.Size = New System.Drawing.Size(101, 19)
        Me._Label_72.TabIndex = 133
        Me._Label_72.Text = "My ﾍﾟｰｼﾞ："
        Me._Label_72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_TextBox_102
        '
        Me.TextBox.SetIndex(Me._TextBox_102, CType(102, Short))
        Me._TextBox_102.Location = New System.Drawing.Point(120, 475)
        Me._TextBox_102.Name = "_TextBox_102"
        Me._TextBox_102.Size = New System.Drawing.Size(515, 19)
        Me._TextBox_102.TabIndex = 132
        Me._TextBox_102.Tag = "{Stor=MySettings,Name=S100F_MyPage_URL,Property=Text}"""
        '
        '_Label_71
        '
        Me._Label_71.Location = New System.Drawing.Point(15, 239)
        Me._Label_71.Name = "_Label_71"
        Me._Label_71.Size = New System.Drawing.Size(99, 19)
        Me._Label_71.TabIndex = 131
        Me._Label_71.Text = "特殊："
        Me._Label_71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_70
        '
        Me._Label_70.Location = New System.Drawing.Point(15, 23)
        Me._Label_70.Name = "_Label_70"
        Me._Label_70.Size = New System.Drawing.Size(99, 19)
        Me._Label_70.TabIndex = 130
        Me._Label_70.Text = "ﾃﾞﾓ："
        Me._Label_70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_NumericUpDown_100
        '
        Me._NumericUpDown_100.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me._NumericUpDown_100.Location = New System.Drawing.Point(120, 24)
        Me._NumericUpDown_100.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._NumericUpDown_100.Name = "_NumericUpDown_100"
        Me._NumericUpDown_100.Size = New System.Drawing.Size(119, 19)
        Me._NumericUpDown_100.TabIndex = 129
        Me._NumericUpDown_100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_TextBox_101
        '
        Me.TextBox.SetIndex(Me._TextBox_101, CType(101, Short))
        Me._TextBox_101.Location = New System.Drawing.Point(120, 56)
        Me._TextBox_101.Multiline = True
        Me._TextBox_101.Name = "_TextBox_101"
        Me._TextBox_101.Size = New System.Drawing.Size(526, 396)
        Me._TextBox_101.TabIndex = 106
        Me._TextBox_101.Tag = "{Stor=MySettings,Name=S100F_Special_Operation,Property=Text}"""
        '
        '_OLE_0
        '
        Me._OLE_0.BackColor = System.Drawing.Color.Red
        Me._OLE_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._OLE_0.ForeColor = System.Drawing.Color.Black
        Me.OLE.SetIndex(Me._OLE_0, CType(0, Short))
        Me._OLE_0.Location = New System.Drawing.Point(8, 8)
        Me._OLE_0.Name = "_OLE_0"
        Me._OLE_0.Size = New System.Drawing.Size(89, 25)
        Me._OLE_0.TabIndex = 74
        Me._OLE_0.Text = "_OLE_0"
        Me._OLE_0.Visible = False
        '
        '_Label_56
        '
        Me._Label_56.Location = New System.Drawing.Point(327, 297)
        Me._Label_56.Name = "_Label_56"
        Me._Label_56.Size = New System.Drawing.Size(166, 19)
        Me._Label_56.TabIndex = 148
        Me._Label_56.Text = "施工数量更新："
        Me._Label_56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Check_56
        '
        Me._Check_56.BackColor = System.Drawing.SystemColors.Control
        Me._Check_56.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_56, CType(56, Short))
        Me._Check_56.Location = New System.Drawing.Point(463, 319)
        Me._Check_56.Name = "_Check_56"
        Me._Check_56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_56.Size = New System.Drawing.Size(154, 25)
        Me._Check_56.TabIndex = 149
        Me._Check_56.Tag = "{Stor=MySettings,Name=F100F_SekouSuu_ShowForm,Property=Checked}"""
        Me._Check_56.Text = "次回から表示しない"
        Me._Check_56.UseVisualStyleBackColor = False
        '
        'S100F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(792, 578)
        Me.Controls.Add(Me._VSE_0)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._OLE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(808, 615)
        Me.Name = "S100F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "環境設定"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSIT_0.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me._VSET_0.ResumeLayout(False)
        Me._VSET_0.PerformLayout()
        Me.VSET15.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me._VSET_1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me._VSET_2.ResumeLayout(False)
        Me._VSET3_0.ResumeLayout(False)
        Me._VSET3_1.ResumeLayout(False)
        Me._VSET3_2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me._VSET_3.ResumeLayout(False)
        Me._VSET_3.PerformLayout()
        CType(Me._NumericUpDown_55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NumericUpDown_49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NumericUpDown_46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NumericUpDown_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NumericUpDown_41, System.ComponentModel.ISupportInitialize).EndInit()
        Me._VSE_42.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me._VSIT4_0.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me._VSET4_1.ResumeLayout(False)
        Me._VSET4_1.PerformLayout()
        Me._VSET4_0.ResumeLayout(False)
        Me._VSET4_0.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me._VSET_5.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me._VSET_6.ResumeLayout(False)
        Me._VSET_6.PerformLayout()
        CType(Me._NumericUpDown_100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSET, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSET3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSET4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSIT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
