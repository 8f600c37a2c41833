<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class R104F
#Region "Windows フォーム デザイナによって生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Public WithEvents _VSIT_0 As System.Windows.Forms.TabControl
    Public WithEvents _Label_101 As System.Windows.Forms.Label
    Public WithEvents _Combo_101 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_105 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_105 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox105 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_8 As System.Windows.Forms.Label
    Public WithEvents _Combo_8 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_9 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_10 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_11 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_60 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_61 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_62 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_63 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_64 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_65 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_66 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_67 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_67 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox67 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_68 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_68 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox68 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_1014 As System.Windows.Forms.Label
    Public WithEvents _Label_14 As System.Windows.Forms.Label
    Public WithEvents _CommandBtn_14 As System.Windows.Forms.Button
    Public WithEvents _Label_15 As System.Windows.Forms.Label
    Public WithEvents _Combo_15 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_16 As System.Windows.Forms.Label
    Public WithEvents _Combo_16 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_17 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_18 As System.Windows.Forms.Label
    Public WithEvents _Combo_18 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_19 As System.Windows.Forms.Label
    Public WithEvents _Combo_19 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_20 As System.Windows.Forms.Label
    Public WithEvents _Combo_20 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_21 As System.Windows.Forms.Label
    Public WithEvents _Combo_21 As System.Windows.Forms.ComboBox
    Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents CommandBtn As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents VSIT As Microsoft.VisualBasic.Compatibility.VB6.TabControlArray
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Command_0 = New System.Windows.Forms.Button
        Me._Command_1 = New System.Windows.Forms.Button
        Me._VSIT_0 = New System.Windows.Forms.TabControl
        Me._Label_101 = New System.Windows.Forms.Label
        Me._Combo_101 = New System.Windows.Forms.ComboBox
        Me._Label_105 = New System.Windows.Forms.Label
        Me._ImNumber_105 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox105 = New System.Windows.Forms.CheckBox
        Me._Label_8 = New System.Windows.Forms.Label
        Me._Combo_8 = New System.Windows.Forms.ComboBox
        Me._Label_9 = New System.Windows.Forms.Label
        Me._ImNumber_9 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me._Label_10 = New System.Windows.Forms.Label
        Me._ImNumber_10 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me._Label_11 = New System.Windows.Forms.Label
        Me._ImNumber_11 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me._Check_60 = New System.Windows.Forms.CheckBox
        Me._Check_61 = New System.Windows.Forms.CheckBox
        Me._Check_62 = New System.Windows.Forms.CheckBox
        Me._Check_63 = New System.Windows.Forms.CheckBox
        Me._Check_64 = New System.Windows.Forms.CheckBox
        Me._Check_65 = New System.Windows.Forms.CheckBox
        Me._Check_66 = New System.Windows.Forms.CheckBox
        Me._Label_67 = New System.Windows.Forms.Label
        Me._ImNumber_67 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox67 = New System.Windows.Forms.CheckBox
        Me._Label_68 = New System.Windows.Forms.Label
        Me._ImNumber_68 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox68 = New System.Windows.Forms.CheckBox
        Me._Label_1014 = New System.Windows.Forms.Label
        Me._Label_14 = New System.Windows.Forms.Label
        Me._CommandBtn_14 = New System.Windows.Forms.Button
        Me._Label_15 = New System.Windows.Forms.Label
        Me._Combo_15 = New System.Windows.Forms.ComboBox
        Me._Label_16 = New System.Windows.Forms.Label
        Me._Combo_16 = New System.Windows.Forms.ComboBox
        Me._Label_17 = New System.Windows.Forms.Label
        Me._ImNumber_17 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me._Label_18 = New System.Windows.Forms.Label
        Me._Combo_18 = New System.Windows.Forms.ComboBox
        Me._Label_19 = New System.Windows.Forms.Label
        Me._Combo_19 = New System.Windows.Forms.ComboBox
        Me._Label_20 = New System.Windows.Forms.Label
        Me._Combo_20 = New System.Windows.Forms.ComboBox
        Me._Label_21 = New System.Windows.Forms.Label
        Me._Combo_21 = New System.Windows.Forms.ComboBox
        Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.CommandBtn = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(Me.components)
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        Me.SuspendLayout()
        Me._VSE_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.Size = New System.Drawing.Size(109, 644)
        Me.Command_Renamed.SetIndex(Me._Command_0, CType(0, Short))
        Me._Command_0.Location = New System.Drawing.Point(8, 16)
        Me._Command_0.Name = "_Command_0"
        Me._Command_0.Size = New System.Drawing.Size(90, 25)
        Me._Command_0.Text = "OK"
        Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
        Me._Command_1.Location = New System.Drawing.Point(8, 48)
        Me._Command_1.Name = "_Command_1"
        Me._Command_1.Size = New System.Drawing.Size(90, 25)
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me._VSIT_0)
        Me.VSIT.SetIndex(Me._VSIT_0, CType(0, Short))
        Me._VSIT_0.Location = New System.Drawing.Point(4, 4)
        Me._VSIT_0.Name = "_VSIT_0"
        Me._VSIT_0.Size = New System.Drawing.Size(405, 24)
        Me._VSIT_0.TabPages.Add("基本")
        Me._VSIT_0.TabPages.Add("当初")
        Me._VSIT_0.TabPages.Add("変更")
        Me._VSIT_0.TabPages.Add("実施")
        Me._VSE_1.Controls.Add(Me._Label_101)
        Me._VSE_1.Controls.Add(Me._Combo_101)
        Me._VSE_1.Controls.Add(Me._Label_105)
        Me._VSE_1.Controls.Add(Me.CheckBox105)
        Me._VSE_1.Controls.Add(Me._ImNumber_105)
        Me._VSE_1.Controls.Add(Me._Label_8)
        Me._VSE_1.Controls.Add(Me._Combo_8)
        Me._VSE_1.Controls.Add(Me._Label_9)
        Me._VSE_1.Controls.Add(Me.CheckBox9)
        Me._VSE_1.Controls.Add(Me._ImNumber_9)
        Me._VSE_1.Controls.Add(Me._Label_10)
        Me._VSE_1.Controls.Add(Me.CheckBox10)
        Me._VSE_1.Controls.Add(Me._ImNumber_10)
        Me._VSE_1.Controls.Add(Me._Label_11)
        Me._VSE_1.Controls.Add(Me.CheckBox11)
        Me._VSE_1.Controls.Add(Me._ImNumber_11)
        Me._VSE_1.Controls.Add(Me._Check_60)
        Me._VSE_1.Controls.Add(Me._Check_61)
        Me._VSE_1.Controls.Add(Me._Check_62)
        Me._VSE_1.Controls.Add(Me._Check_63)
        Me._VSE_1.Controls.Add(Me._Check_64)
        Me._VSE_1.Controls.Add(Me._Check_65)
        Me._VSE_1.Controls.Add(Me._Check_66)
        Me._VSE_1.Controls.Add(Me._Label_67)
        Me._VSE_1.Controls.Add(Me.CheckBox67)
        Me._VSE_1.Controls.Add(Me._ImNumber_67)
        Me._VSE_1.Controls.Add(Me._Label_68)
        Me._VSE_1.Controls.Add(Me.CheckBox68)
        Me._VSE_1.Controls.Add(Me._ImNumber_68)
        Me._VSE_1.Controls.Add(Me._Label_1014)
        Me._VSE_1.Controls.Add(Me._Label_14)
        Me._VSE_1.Controls.Add(Me._CommandBtn_14)
        Me._VSE_1.Controls.Add(Me._Label_15)
        Me._VSE_1.Controls.Add(Me._Combo_15)
        Me._VSE_1.Controls.Add(Me._Label_16)
        Me._VSE_1.Controls.Add(Me._Combo_16)
        Me._VSE_1.Controls.Add(Me._Label_17)
        Me._VSE_1.Controls.Add(Me.CheckBox17)
        Me._VSE_1.Controls.Add(Me._ImNumber_17)
        Me._VSE_1.Controls.Add(Me._Label_18)
        Me._VSE_1.Controls.Add(Me._Combo_18)
        Me._VSE_1.Controls.Add(Me._Label_19)
        Me._VSE_1.Controls.Add(Me._Combo_19)
        Me._VSE_1.Controls.Add(Me._Label_20)
        Me._VSE_1.Controls.Add(Me._Combo_20)
        Me._VSE_1.Controls.Add(Me._Label_21)
        Me._VSE_1.Controls.Add(Me._Combo_21)
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Name = "_VSE_1"
        Me.Label.SetIndex(Me._Label_101, CType(101, Short))
        Me._Label_101.Location = New System.Drawing.Point(10, 38)
        Me._Label_101.Name = "_Label_101"
        Me._Label_101.Size = New System.Drawing.Size(100, 19)
        Me._Label_101.Text = "ｸﾞﾘｯﾄﾞ："
        Me._Combo_101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_101, CType(101, Short))
        Me._Combo_101.Items.AddRange(New Object() {"当初明細を基準にする", "変更明細を基準にする", "実施明細を基準にする"})
        Me._Combo_101.Location = New System.Drawing.Point(112, 38)
        Me._Combo_101.Name = "_Combo_101"
        Me._Combo_101.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_105, CType(105, Short))
        Me._Label_105.Location = New System.Drawing.Point(10, 64)
        Me._Label_105.Name = "_Label_105"
        Me._Label_105.Size = New System.Drawing.Size(100, 19)
        Me._Label_105.Text = "注意書き："
        Me._ImNumber_105.Location = New System.Drawing.Point(132, 64)
        Me._ImNumber_105.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_105.Name = "_ImNumber_105"
        Me._ImNumber_105.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox105.AutoSize = True
        Me.CheckBox105.Checked = True
        Me.CheckBox105.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox105.Location = New System.Drawing.Point(114, 67)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox105.Tag = "105"
        Me.Label.SetIndex(Me._Label_8, CType(8, Short))
        Me._Label_8.Location = New System.Drawing.Point(10, 90)
        Me._Label_8.Name = "_Label_8"
        Me._Label_8.Size = New System.Drawing.Size(100, 19)
        Me._Label_8.Text = "カラー２："
        Me._Combo_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_8, CType(8, Short))
        Me._Combo_8.Items.AddRange(New Object() {"当初を出力する", "変更を出力する", "実施を出力する"})
        Me._Combo_8.Location = New System.Drawing.Point(112, 90)
        Me._Combo_8.Name = "_Combo_8"
        Me._Combo_8.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_9, CType(9, Short))
        Me._Label_9.Location = New System.Drawing.Point(10, 116)
        Me._Label_9.Name = "_Label_9"
        Me._Label_9.Size = New System.Drawing.Size(100, 19)
        Me._Label_9.Text = "開始："
        Me._ImNumber_9.Location = New System.Drawing.Point(132, 116)
        Me._ImNumber_9.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_9.Name = "_ImNumber_9"
        Me._ImNumber_9.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Location = New System.Drawing.Point(114, 119)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.Tag = "9"
        Me.Label.SetIndex(Me._Label_10, CType(10, Short))
        Me._Label_10.Location = New System.Drawing.Point(10, 142)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.Size = New System.Drawing.Size(100, 19)
        Me._Label_10.Text = "終了："
        Me._ImNumber_10.Location = New System.Drawing.Point(132, 142)
        Me._ImNumber_10.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_10.Name = "_ImNumber_10"
        Me._ImNumber_10.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Location = New System.Drawing.Point(114, 145)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.Tag = "10"
        Me.Label.SetIndex(Me._Label_11, CType(11, Short))
        Me._Label_11.Location = New System.Drawing.Point(10, 168)
        Me._Label_11.Name = "_Label_11"
        Me._Label_11.Size = New System.Drawing.Size(100, 19)
        Me._Label_11.Text = "ｽﾃｯﾌﾟ："
        Me._ImNumber_11.Location = New System.Drawing.Point(132, 168)
        Me._ImNumber_11.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_11.Name = "_ImNumber_11"
        Me._ImNumber_11.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Location = New System.Drawing.Point(114, 171)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.Tag = "11"
        Me.Check.SetIndex(Me._Check_60, CType(60, Short))
        Me._Check_60.Location = New System.Drawing.Point(112, 194)
        Me._Check_60.Name = "_Check_60"
        Me._Check_60.Size = New System.Drawing.Size(297, 19)
        Me._Check_60.Text = "作業名"
        Me._Check_60.ThreeState = True
        Me.Check.SetIndex(Me._Check_61, CType(61, Short))
        Me._Check_61.Location = New System.Drawing.Point(112, 220)
        Me._Check_61.Name = "_Check_61"
        Me._Check_61.Size = New System.Drawing.Size(297, 19)
        Me._Check_61.Text = "日数"
        Me._Check_61.ThreeState = True
        Me.Check.SetIndex(Me._Check_62, CType(62, Short))
        Me._Check_62.Location = New System.Drawing.Point(112, 246)
        Me._Check_62.Name = "_Check_62"
        Me._Check_62.Size = New System.Drawing.Size(297, 19)
        Me._Check_62.Text = "開始日"
        Me._Check_62.ThreeState = True
        Me.Check.SetIndex(Me._Check_63, CType(63, Short))
        Me._Check_63.Location = New System.Drawing.Point(112, 272)
        Me._Check_63.Name = "_Check_63"
        Me._Check_63.Size = New System.Drawing.Size(297, 19)
        Me._Check_63.Text = "終了日"
        Me._Check_63.ThreeState = True
        Me.Check.SetIndex(Me._Check_64, CType(64, Short))
        Me._Check_64.Location = New System.Drawing.Point(112, 298)
        Me._Check_64.Name = "_Check_64"
        Me._Check_64.Size = New System.Drawing.Size(297, 19)
        Me._Check_64.Text = "余裕日数"
        Me._Check_64.ThreeState = True
        Me.Check.SetIndex(Me._Check_65, CType(65, Short))
        Me._Check_65.Location = New System.Drawing.Point(112, 324)
        Me._Check_65.Name = "_Check_65"
        Me._Check_65.Size = New System.Drawing.Size(297, 19)
        Me._Check_65.Text = "ｸﾘﾃｨｶﾙﾊﾟｽ"
        Me._Check_65.ThreeState = True
        Me.Check.SetIndex(Me._Check_66, CType(66, Short))
        Me._Check_66.Location = New System.Drawing.Point(112, 350)
        Me._Check_66.Name = "_Check_66"
        Me._Check_66.Size = New System.Drawing.Size(297, 19)
        Me._Check_66.Text = "文字を出力する"
        Me._Check_66.ThreeState = True
        Me.Label.SetIndex(Me._Label_67, CType(67, Short))
        Me._Label_67.Location = New System.Drawing.Point(10, 376)
        Me._Label_67.Name = "_Label_67"
        Me._Label_67.Size = New System.Drawing.Size(100, 19)
        Me._Label_67.Text = "線太さ："
        Me._ImNumber_67.Location = New System.Drawing.Point(132, 376)
        Me._ImNumber_67.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_67.Name = "_ImNumber_67"
        Me._ImNumber_67.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Checked = True
        Me.CheckBox67.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox67.Location = New System.Drawing.Point(114, 379)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox67.Tag = "67"
        Me.Label.SetIndex(Me._Label_68, CType(68, Short))
        Me._Label_68.Location = New System.Drawing.Point(10, 402)
        Me._Label_68.Name = "_Label_68"
        Me._Label_68.Size = New System.Drawing.Size(100, 19)
        Me._Label_68.Text = "文字ｻｲｽﾞ："
        Me._ImNumber_68.Location = New System.Drawing.Point(132, 402)
        Me._ImNumber_68.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_68.Name = "_ImNumber_68"
        Me._ImNumber_68.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.Checked = True
        Me.CheckBox68.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox68.Location = New System.Drawing.Point(114, 405)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox68.Tag = "68"
        Me._Label_1014.Location = New System.Drawing.Point(10, 428)
        Me._Label_1014.Name = "_Label_1014"
        Me._Label_1014.Size = New System.Drawing.Size(100, 19)
        Me._Label_1014.Text = "線色："
        Me._Label_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label.SetIndex(Me._Label_14, CType(14, Short))
        Me._Label_14.Location = New System.Drawing.Point(112, 428)
        Me._Label_14.Name = "_Label_14"
        Me._Label_14.Size = New System.Drawing.Size(279, 21)
        Me._Label_14.Text = "色"
        Me._Label_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CommandBtn.SetIndex(Me._CommandBtn_14, CType(14, Short))
        Me._CommandBtn_14.Location = New System.Drawing.Point(391, 428)
        Me._CommandBtn_14.Name = "_CommandBtn_14"
        Me._CommandBtn_14.Size = New System.Drawing.Size(18, 21)
        Me._CommandBtn_14.Text = "_"
        Me.Label.SetIndex(Me._Label_15, CType(15, Short))
        Me._Label_15.Location = New System.Drawing.Point(10, 454)
        Me._Label_15.Name = "_Label_15"
        Me._Label_15.Size = New System.Drawing.Size(100, 19)
        Me._Label_15.Text = "ｽﾀｲﾙ："
        Me._Combo_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_15, CType(15, Short))
        Me._Combo_15.Items.AddRange(New Object() {"設定なし", "二重線", "二重線（下線太）", "二重線（上線太）", "三重線（中線太）"})
        Me._Combo_15.Location = New System.Drawing.Point(112, 454)
        Me._Combo_15.Name = "_Combo_15"
        Me._Combo_15.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_16, CType(16, Short))
        Me._Label_16.Location = New System.Drawing.Point(10, 480)
        Me._Label_16.Name = "_Label_16"
        Me._Label_16.Size = New System.Drawing.Size(100, 19)
        Me._Label_16.Text = "線の種類："
        Me._Combo_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_16, CType(16, Short))
        Me._Combo_16.Items.AddRange(New Object() {"実線", "点線（丸）", "点線（角）", "破線", "一点鎖線", "長破線", "長鎖線", "長二点鎖線"})
        Me._Combo_16.Location = New System.Drawing.Point(112, 480)
        Me._Combo_16.Name = "_Combo_16"
        Me._Combo_16.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_17, CType(17, Short))
        Me._Label_17.Location = New System.Drawing.Point(10, 506)
        Me._Label_17.Name = "_Label_17"
        Me._Label_17.Size = New System.Drawing.Size(100, 19)
        Me._Label_17.Text = "線太さ："
        Me._ImNumber_17.Location = New System.Drawing.Point(132, 506)
        Me._ImNumber_17.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_17.Name = "_ImNumber_17"
        Me._ImNumber_17.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Location = New System.Drawing.Point(114, 509)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox17.Tag = "17"
        Me.Label.SetIndex(Me._Label_18, CType(18, Short))
        Me._Label_18.Location = New System.Drawing.Point(10, 532)
        Me._Label_18.Name = "_Label_18"
        Me._Label_18.Size = New System.Drawing.Size(100, 19)
        Me._Label_18.Text = "種類："
        Me._Combo_18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_18, CType(18, Short))
        Me._Combo_18.Items.AddRange(New Object() {"なし", "矢印", "開いた矢印", "鋭い矢印", "ひし形矢印", "円形矢印"})
        Me._Combo_18.Location = New System.Drawing.Point(112, 532)
        Me._Combo_18.Name = "_Combo_18"
        Me._Combo_18.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_19, CType(19, Short))
        Me._Label_19.Location = New System.Drawing.Point(10, 558)
        Me._Label_19.Name = "_Label_19"
        Me._Label_19.Size = New System.Drawing.Size(100, 19)
        Me._Label_19.Text = "記号："
        Me._Combo_19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_19, CType(19, Short))
        Me._Combo_19.Items.AddRange(New Object() {"なし", "矢印", "開いた矢印", "鋭い矢印", "ひし形矢印", "円形矢印"})
        Me._Combo_19.Location = New System.Drawing.Point(112, 558)
        Me._Combo_19.Name = "_Combo_19"
        Me._Combo_19.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_20, CType(20, Short))
        Me._Label_20.Location = New System.Drawing.Point(10, 584)
        Me._Label_20.Name = "_Label_20"
        Me._Label_20.Size = New System.Drawing.Size(100, 19)
        Me._Label_20.Text = "文字位置："
        Me._Combo_20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_20, CType(20, Short))
        Me._Combo_20.Items.AddRange(New Object() {"始点矢印ｻｲｽﾞ1", "始点矢印ｻｲｽﾞ2", "始点矢印ｻｲｽﾞ3", "始点矢印ｻｲｽﾞ4", "始点矢印ｻｲｽﾞ5", "始点矢印ｻｲｽﾞ6", "始点矢印ｻｲｽﾞ7", "始点矢印ｻｲｽﾞ8", "始点矢印ｻｲｽﾞ9"})
        Me._Combo_20.Location = New System.Drawing.Point(112, 584)
        Me._Combo_20.Name = "_Combo_20"
        Me._Combo_20.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_21, CType(21, Short))
        Me._Label_21.Location = New System.Drawing.Point(10, 610)
        Me._Label_21.Name = "_Label_21"
        Me._Label_21.Size = New System.Drawing.Size(100, 19)
        Me._Label_21.Text = "文字色："
        Me._Combo_21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_21, CType(21, Short))
        Me._Combo_21.Items.AddRange(New Object() {"終点矢印ｻｲｽﾞ1", "終点矢印ｻｲｽﾞ2", "終点矢印ｻｲｽﾞ3", "終点矢印ｻｲｽﾞ4", "終点矢印ｻｲｽﾞ5", "終点矢印ｻｲｽﾞ6", "終点矢印ｻｲｽﾞ7", "終点矢印ｻｲｽﾞ8", "終点矢印ｻｲｽﾞ9"})
        Me._Combo_21.Location = New System.Drawing.Point(112, 610)
        Me._Combo_21.Name = "_Combo_21"
        Me._Combo_21.Size = New System.Drawing.Size(297, 20)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 644)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "R104F"
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ　（工程表　ネットワーク）"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
