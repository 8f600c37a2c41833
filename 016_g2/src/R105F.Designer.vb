<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class R105F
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
    Public WithEvents _Check_8 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_12 As System.Windows.Forms.Label
    Public WithEvents _Combo_12 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_13 As System.Windows.Forms.Label
    Public WithEvents _Combo_13 As System.Windows.Forms.ComboBox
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
    Public WithEvents _Label_68 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_68 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox68 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_104 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_104 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox104 As System.Windows.Forms.CheckBox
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
        Me._Check_8 = New System.Windows.Forms.CheckBox
        Me._Label_12 = New System.Windows.Forms.Label
        Me._Combo_12 = New System.Windows.Forms.ComboBox
        Me._Label_13 = New System.Windows.Forms.Label
        Me._Combo_13 = New System.Windows.Forms.ComboBox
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
        Me._Label_68 = New System.Windows.Forms.Label
        Me._ImNumber_68 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox68 = New System.Windows.Forms.CheckBox
        Me._Label_104 = New System.Windows.Forms.Label
        Me._ImNumber_104 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox104 = New System.Windows.Forms.CheckBox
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
        Me._VSE_0.Size = New System.Drawing.Size(109, 384)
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
        Me._VSIT_0.TabPages.Add("当初")
        Me._VSIT_0.TabPages.Add("変更")
        Me._VSIT_0.TabPages.Add("実施")
        Me._VSE_1.Controls.Add(Me._Check_8)
        Me._VSE_1.Controls.Add(Me._Label_12)
        Me._VSE_1.Controls.Add(Me._Combo_12)
        Me._VSE_1.Controls.Add(Me._Label_13)
        Me._VSE_1.Controls.Add(Me._Combo_13)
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
        Me._VSE_1.Controls.Add(Me._Label_68)
        Me._VSE_1.Controls.Add(Me.CheckBox68)
        Me._VSE_1.Controls.Add(Me._ImNumber_68)
        Me._VSE_1.Controls.Add(Me._Label_104)
        Me._VSE_1.Controls.Add(Me.CheckBox104)
        Me._VSE_1.Controls.Add(Me._ImNumber_104)
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Name = "_VSE_1"
        Me.Check.SetIndex(Me._Check_8, CType(8, Short))
        Me._Check_8.Location = New System.Drawing.Point(112, 38)
        Me._Check_8.Name = "_Check_8"
        Me._Check_8.Size = New System.Drawing.Size(297, 19)
        Me._Check_8.Text = "合計を出力する"
        Me._Check_8.ThreeState = True
        Me.Label.SetIndex(Me._Label_12, CType(12, Short))
        Me._Label_12.Location = New System.Drawing.Point(10, 64)
        Me._Label_12.Name = "_Label_12"
        Me._Label_12.Size = New System.Drawing.Size(100, 19)
        Me._Label_12.Text = "開始記号："
        Me._Combo_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_12, CType(12, Short))
        Me._Combo_12.Items.AddRange(New Object() {"出力しない", "出力する"})
        Me._Combo_12.Location = New System.Drawing.Point(112, 64)
        Me._Combo_12.Name = "_Combo_12"
        Me._Combo_12.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_13, CType(13, Short))
        Me._Label_13.Location = New System.Drawing.Point(10, 90)
        Me._Label_13.Name = "_Label_13"
        Me._Label_13.Size = New System.Drawing.Size(100, 19)
        Me._Label_13.Text = "終了記号："
        Me._Combo_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_13, CType(13, Short))
        Me._Combo_13.Items.AddRange(New Object() {"折れ点の左上", "折れ点の右上", "折れ点の左下", "折れ点の右下"})
        Me._Combo_13.Location = New System.Drawing.Point(112, 90)
        Me._Combo_13.Name = "_Combo_13"
        Me._Combo_13.Size = New System.Drawing.Size(297, 20)
        Me._Label_1014.Location = New System.Drawing.Point(10, 116)
        Me._Label_1014.Name = "_Label_1014"
        Me._Label_1014.Size = New System.Drawing.Size(100, 19)
        Me._Label_1014.Text = "線色："
        Me._Label_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label.SetIndex(Me._Label_14, CType(14, Short))
        Me._Label_14.Location = New System.Drawing.Point(112, 116)
        Me._Label_14.Name = "_Label_14"
        Me._Label_14.Size = New System.Drawing.Size(279, 21)
        Me._Label_14.Text = "色"
        Me._Label_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CommandBtn.SetIndex(Me._CommandBtn_14, CType(14, Short))
        Me._CommandBtn_14.Location = New System.Drawing.Point(391, 116)
        Me._CommandBtn_14.Name = "_CommandBtn_14"
        Me._CommandBtn_14.Size = New System.Drawing.Size(18, 21)
        Me._CommandBtn_14.Text = "_"
        Me.Label.SetIndex(Me._Label_15, CType(15, Short))
        Me._Label_15.Location = New System.Drawing.Point(10, 142)
        Me._Label_15.Name = "_Label_15"
        Me._Label_15.Size = New System.Drawing.Size(100, 19)
        Me._Label_15.Text = "ｽﾀｲﾙ："
        Me._Combo_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_15, CType(15, Short))
        Me._Combo_15.Items.AddRange(New Object() {"設定なし", "二重線", "二重線（下線太）", "二重線（上線太）", "三重線（中線太）"})
        Me._Combo_15.Location = New System.Drawing.Point(112, 142)
        Me._Combo_15.Name = "_Combo_15"
        Me._Combo_15.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_16, CType(16, Short))
        Me._Label_16.Location = New System.Drawing.Point(10, 168)
        Me._Label_16.Name = "_Label_16"
        Me._Label_16.Size = New System.Drawing.Size(100, 19)
        Me._Label_16.Text = "線の種類："
        Me._Combo_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_16, CType(16, Short))
        Me._Combo_16.Items.AddRange(New Object() {"実線", "点線（丸）", "点線（角）", "破線", "一点鎖線", "長破線", "長鎖線", "長二点鎖線"})
        Me._Combo_16.Location = New System.Drawing.Point(112, 168)
        Me._Combo_16.Name = "_Combo_16"
        Me._Combo_16.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_17, CType(17, Short))
        Me._Label_17.Location = New System.Drawing.Point(10, 194)
        Me._Label_17.Name = "_Label_17"
        Me._Label_17.Size = New System.Drawing.Size(100, 19)
        Me._Label_17.Text = "線太さ："
        Me._ImNumber_17.Location = New System.Drawing.Point(132, 194)
        Me._ImNumber_17.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_17.Name = "_ImNumber_17"
        Me._ImNumber_17.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Location = New System.Drawing.Point(114, 197)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox17.Tag = "17"
        Me.Label.SetIndex(Me._Label_18, CType(18, Short))
        Me._Label_18.Location = New System.Drawing.Point(10, 220)
        Me._Label_18.Name = "_Label_18"
        Me._Label_18.Size = New System.Drawing.Size(100, 19)
        Me._Label_18.Text = "種類："
        Me._Combo_18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_18, CType(18, Short))
        Me._Combo_18.Items.AddRange(New Object() {"なし", "矢印", "開いた矢印", "鋭い矢印", "ひし形矢印", "円形矢印"})
        Me._Combo_18.Location = New System.Drawing.Point(112, 220)
        Me._Combo_18.Name = "_Combo_18"
        Me._Combo_18.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_19, CType(19, Short))
        Me._Label_19.Location = New System.Drawing.Point(10, 246)
        Me._Label_19.Name = "_Label_19"
        Me._Label_19.Size = New System.Drawing.Size(100, 19)
        Me._Label_19.Text = "記号："
        Me._Combo_19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_19, CType(19, Short))
        Me._Combo_19.Items.AddRange(New Object() {"なし", "矢印", "開いた矢印", "鋭い矢印", "ひし形矢印", "円形矢印"})
        Me._Combo_19.Location = New System.Drawing.Point(112, 246)
        Me._Combo_19.Name = "_Combo_19"
        Me._Combo_19.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_20, CType(20, Short))
        Me._Label_20.Location = New System.Drawing.Point(10, 272)
        Me._Label_20.Name = "_Label_20"
        Me._Label_20.Size = New System.Drawing.Size(100, 19)
        Me._Label_20.Text = "文字位置："
        Me._Combo_20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_20, CType(20, Short))
        Me._Combo_20.Items.AddRange(New Object() {"始点矢印ｻｲｽﾞ1", "始点矢印ｻｲｽﾞ2", "始点矢印ｻｲｽﾞ3", "始点矢印ｻｲｽﾞ4", "始点矢印ｻｲｽﾞ5", "始点矢印ｻｲｽﾞ6", "始点矢印ｻｲｽﾞ7", "始点矢印ｻｲｽﾞ8", "始点矢印ｻｲｽﾞ9"})
        Me._Combo_20.Location = New System.Drawing.Point(112, 272)
        Me._Combo_20.Name = "_Combo_20"
        Me._Combo_20.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_21, CType(21, Short))
        Me._Label_21.Location = New System.Drawing.Point(10, 298)
        Me._Label_21.Name = "_Label_21"
        Me._Label_21.Size = New System.Drawing.Size(100, 19)
        Me._Label_21.Text = "文字色："
        Me._Combo_21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_21, CType(21, Short))
        Me._Combo_21.Items.AddRange(New Object() {"終点矢印ｻｲｽﾞ1", "終点矢印ｻｲｽﾞ2", "終点矢印ｻｲｽﾞ3", "終点矢印ｻｲｽﾞ4", "終点矢印ｻｲｽﾞ5", "終点矢印ｻｲｽﾞ6", "終点矢印ｻｲｽﾞ7", "終点矢印ｻｲｽﾞ8", "終点矢印ｻｲｽﾞ9"})
        Me._Combo_21.Location = New System.Drawing.Point(112, 298)
        Me._Combo_21.Name = "_Combo_21"
        Me._Combo_21.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_68, CType(68, Short))
        Me._Label_68.Location = New System.Drawing.Point(10, 324)
        Me._Label_68.Name = "_Label_68"
        Me._Label_68.Size = New System.Drawing.Size(100, 19)
        Me._Label_68.Text = "文字ｻｲｽﾞ："
        Me._ImNumber_68.Location = New System.Drawing.Point(132, 324)
        Me._ImNumber_68.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_68.Name = "_ImNumber_68"
        Me._ImNumber_68.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.Checked = True
        Me.CheckBox68.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox68.Location = New System.Drawing.Point(114, 327)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox68.Tag = "68"
        Me.Label.SetIndex(Me._Label_104, CType(104, Short))
        Me._Label_104.Location = New System.Drawing.Point(10, 350)
        Me._Label_104.Name = "_Label_104"
        Me._Label_104.Size = New System.Drawing.Size(100, 19)
        Me._Label_104.Text = "ｻｲｽﾞ："
        Me._ImNumber_104.Location = New System.Drawing.Point(132, 350)
        Me._ImNumber_104.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_104.Name = "_ImNumber_104"
        Me._ImNumber_104.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox104.AutoSize = True
        Me.CheckBox104.Checked = True
        Me.CheckBox104.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox104.Location = New System.Drawing.Point(114, 353)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox104.Tag = "104"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 384)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "R105F"
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ　（工程表　合計グラフ）"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
