<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class V010F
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
    Public WithEvents _imText_0 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Public WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Public WithEvents _ImNumber_7 As System.Windows.Forms.NumericUpDown
    Public WithEvents _RadioButton_0 As System.Windows.Forms.RadioButton
    Public WithEvents _RadioButton_1 As System.Windows.Forms.RadioButton
    Public WithEvents _RadioButton_2 As System.Windows.Forms.RadioButton
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents imText As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents RadioButtonArray As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Command_0 = New System.Windows.Forms.Button
        Me._Command_1 = New System.Windows.Forms.Button
        Me._imText_0 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me._ImNumber_7 = New System.Windows.Forms.NumericUpDown
        Me._RadioButton_0 = New System.Windows.Forms.RadioButton
        Me._RadioButton_1 = New System.Windows.Forms.RadioButton
        Me._RadioButton_2 = New System.Windows.Forms.RadioButton
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.imText = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.RadioButtonArray = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me._VSE_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.Size = New System.Drawing.Size(109, 240)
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
        Me._VSE_1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me._imText_0, Me.Label2, Me.ComboBox1, Me.Label3, Me.ComboBox2, Me.Label4, Me.ComboBox3, Me.Label5, Me.Panel1, Me.Label6, Me.DateTimePicker1, Me.Label7, Me._ImNumber_7, Me._RadioButton_0, Me._RadioButton_1, Me._RadioButton_2})
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Name = "_VSE_1"
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Size = New System.Drawing.Size(92, 19)
        Me.Label1.Text = "題名："
        Me.imText.SetIndex(Me._imText_0, CType(0, Short))
        Me._imText_0.Location = New System.Drawing.Point(112, 8)
        Me._imText_0.Name = "_imText_0"
        Me._imText_0.Size = New System.Drawing.Size(297, 19)
        Me.Label2.Location = New System.Drawing.Point(10, 36)
        Me.Label2.Size = New System.Drawing.Size(92, 19)
        Me.Label2.Text = "色："
        Me.ComboBox1.Location = New System.Drawing.Point(112, 34)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(297, 20)
        Me.Label3.Location = New System.Drawing.Point(10, 62)
        Me.Label3.Size = New System.Drawing.Size(92, 19)
        Me.Label3.Text = "所属："
        Me.ComboBox2.Location = New System.Drawing.Point(112, 60)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(297, 20)
        Me.Label4.Location = New System.Drawing.Point(10, 88)
        Me.Label4.Size = New System.Drawing.Size(92, 19)
        Me.Label4.Text = "追加名："
        Me.ComboBox3.Location = New System.Drawing.Point(112, 86)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(297, 20)
        Me.Label5.Location = New System.Drawing.Point(10, 114)
        Me.Label5.Size = New System.Drawing.Size(92, 19)
        Me.Label5.Text = "方向："
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Location = New System.Drawing.Point(112, 110)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(297, 24)
        Me.RadioButton1.Location = New System.Drawing.Point(0, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton1.Text = "予定"
        Me.RadioButton2.Location = New System.Drawing.Point(100, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton2.Text = "実績"
        Me.Label6.Location = New System.Drawing.Point(10, 142)
        Me.Label6.Size = New System.Drawing.Size(92, 19)
        Me.Label6.Text = "日付："
        Me.DateTimePicker1.Location = New System.Drawing.Point(112, 140)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(297, 19)
        Me.Label7.Location = New System.Drawing.Point(10, 168)
        Me.Label7.Size = New System.Drawing.Size(92, 19)
        Me.Label7.Text = "リンク先："
        Me._ImNumber_7.Location = New System.Drawing.Point(112, 166)
        Me._ImNumber_7.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me._ImNumber_7.Name = "_ImNumber_7"
        Me._ImNumber_7.Size = New System.Drawing.Size(297, 19)
        Me._ImNumber_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RadioButtonArray.SetIndex(Me._RadioButton_0, CType(0, Short))
        Me._RadioButton_0.Location = New System.Drawing.Point(112, 194)
        Me._RadioButton_0.Name = "_RadioButton_0"
        Me._RadioButton_0.Size = New System.Drawing.Size(90, 20)
        Me._RadioButton_0.Text = "左詰め"
        Me.RadioButtonArray.SetIndex(Me._RadioButton_1, CType(1, Short))
        Me._RadioButton_1.Location = New System.Drawing.Point(212, 194)
        Me._RadioButton_1.Name = "_RadioButton_1"
        Me._RadioButton_1.Size = New System.Drawing.Size(90, 20)
        Me._RadioButton_1.Text = "中央"
        Me.RadioButtonArray.SetIndex(Me._RadioButton_2, CType(2, Short))
        Me._RadioButton_2.Location = New System.Drawing.Point(312, 194)
        Me._RadioButton_2.Name = "_RadioButton_2"
        Me._RadioButton_2.Size = New System.Drawing.Size(90, 20)
        Me._RadioButton_2.Text = "右詰め"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 240)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "V010F"
        Me.Text = "グループ "
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
