<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class R100F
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
    Public WithEvents _Label_7 As System.Windows.Forms.Label
    Public WithEvents _Combo_7 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_8 As System.Windows.Forms.Label
    Public WithEvents _Combo_8 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_1100 As System.Windows.Forms.Label
    Public WithEvents _Label_100 As System.Windows.Forms.Label
    Public WithEvents _CommandBtn_100 As System.Windows.Forms.Button
    Public WithEvents _Label_101 As System.Windows.Forms.Label
    Public WithEvents _Combo_101 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_105 As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_105 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox105 As System.Windows.Forms.CheckBox
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents CommandBtn As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Command_0 = New System.Windows.Forms.Button
        Me._Command_1 = New System.Windows.Forms.Button
        Me._Label_7 = New System.Windows.Forms.Label
        Me._Combo_7 = New System.Windows.Forms.ComboBox
        Me._Label_8 = New System.Windows.Forms.Label
        Me._Combo_8 = New System.Windows.Forms.ComboBox
        Me._Label_1100 = New System.Windows.Forms.Label
        Me._Label_100 = New System.Windows.Forms.Label
        Me._CommandBtn_100 = New System.Windows.Forms.Button
        Me._Label_101 = New System.Windows.Forms.Label
        Me._Combo_101 = New System.Windows.Forms.ComboBox
        Me._Label_105 = New System.Windows.Forms.Label
        Me._ImNumber_105 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox105 = New System.Windows.Forms.CheckBox
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.CommandBtn = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        Me.SuspendLayout()
        Me._VSE_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.Size = New System.Drawing.Size(109, 146)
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
        Me._VSE_1.Controls.Add(Me._Label_7)
        Me._VSE_1.Controls.Add(Me._Combo_7)
        Me._VSE_1.Controls.Add(Me._Label_8)
        Me._VSE_1.Controls.Add(Me._Combo_8)
        Me._VSE_1.Controls.Add(Me._Label_1100)
        Me._VSE_1.Controls.Add(Me._Label_100)
        Me._VSE_1.Controls.Add(Me._CommandBtn_100)
        Me._VSE_1.Controls.Add(Me._Label_101)
        Me._VSE_1.Controls.Add(Me._Combo_101)
        Me._VSE_1.Controls.Add(Me._Label_105)
        Me._VSE_1.Controls.Add(Me.CheckBox105)
        Me._VSE_1.Controls.Add(Me._ImNumber_105)
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Name = "_VSE_1"
        Me.Label.SetIndex(Me._Label_7, CType(7, Short))
        Me._Label_7.Location = New System.Drawing.Point(10, 8)
        Me._Label_7.Name = "_Label_7"
        Me._Label_7.Size = New System.Drawing.Size(100, 19)
        Me._Label_7.Text = "カラー１："
        Me._Combo_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_7, CType(7, Short))
        Me._Combo_7.Items.AddRange(New Object() {"標準", "経費を出力"})
        Me._Combo_7.Location = New System.Drawing.Point(112, 8)
        Me._Combo_7.Name = "_Combo_7"
        Me._Combo_7.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_8, CType(8, Short))
        Me._Label_8.Location = New System.Drawing.Point(10, 34)
        Me._Label_8.Name = "_Label_8"
        Me._Label_8.Size = New System.Drawing.Size(100, 19)
        Me._Label_8.Text = "カラー２："
        Me._Combo_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_8, CType(8, Short))
        Me._Combo_8.Items.AddRange(New Object() {"当初を出力する", "変更を出力する", "実施を出力する"})
        Me._Combo_8.Location = New System.Drawing.Point(112, 34)
        Me._Combo_8.Name = "_Combo_8"
        Me._Combo_8.Size = New System.Drawing.Size(297, 20)
        Me._Label_1100.Location = New System.Drawing.Point(10, 60)
        Me._Label_1100.Name = "_Label_1100"
        Me._Label_1100.Size = New System.Drawing.Size(100, 19)
        Me._Label_1100.Text = "ｸﾞﾘｯﾄﾞｶﾗｰ："
        Me._Label_100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label.SetIndex(Me._Label_100, CType(100, Short))
        Me._Label_100.Location = New System.Drawing.Point(112, 60)
        Me._Label_100.Name = "_Label_100"
        Me._Label_100.Size = New System.Drawing.Size(279, 21)
        Me._Label_100.Text = "色"
        Me._Label_100.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CommandBtn.SetIndex(Me._CommandBtn_100, CType(100, Short))
        Me._CommandBtn_100.Location = New System.Drawing.Point(391, 60)
        Me._CommandBtn_100.Name = "_CommandBtn_100"
        Me._CommandBtn_100.Size = New System.Drawing.Size(18, 21)
        Me._CommandBtn_100.Text = "_"
        Me.Label.SetIndex(Me._Label_101, CType(101, Short))
        Me._Label_101.Location = New System.Drawing.Point(10, 86)
        Me._Label_101.Name = "_Label_101"
        Me._Label_101.Size = New System.Drawing.Size(100, 19)
        Me._Label_101.Text = "ｸﾞﾘｯﾄﾞ："
        Me._Combo_101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.SetIndex(Me._Combo_101, CType(101, Short))
        Me._Combo_101.Items.AddRange(New Object() {"当初明細を基準にする", "変更明細を基準にする", "実施明細を基準にする"})
        Me._Combo_101.Location = New System.Drawing.Point(112, 86)
        Me._Combo_101.Name = "_Combo_101"
        Me._Combo_101.Size = New System.Drawing.Size(297, 20)
        Me.Label.SetIndex(Me._Label_105, CType(105, Short))
        Me._Label_105.Location = New System.Drawing.Point(10, 112)
        Me._Label_105.Name = "_Label_105"
        Me._Label_105.Size = New System.Drawing.Size(100, 19)
        Me._Label_105.Text = "注意書き："
        Me._ImNumber_105.Location = New System.Drawing.Point(132, 112)
        Me._ImNumber_105.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me._ImNumber_105.Name = "_ImNumber_105"
        Me._ImNumber_105.Size = New System.Drawing.Size(277, 19)
        Me._ImNumber_105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CheckBox105.AutoSize = True
        Me.CheckBox105.Checked = True
        Me.CheckBox105.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox105.Location = New System.Drawing.Point(114, 115)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox105.Tag = "105"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 146)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "R100F"
        Me.Text = "ﾌﾟﾛﾊﾟﾃｨ　（工程表）"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
