<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTreeview_GI_Sub
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._VSE_1 = New System.Windows.Forms.Panel()
        Me.ImText = New System.Windows.Forms.Label()
        Me._ImNumber_0 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._Check_1 = New System.Windows.Forms.CheckBox()
        Me._Check_0 = New System.Windows.Forms.CheckBox()
        Me._Option_3 = New System.Windows.Forms.RadioButton()
        Me._Option_2 = New System.Windows.Forms.RadioButton()
        Me._Option_1 = New System.Windows.Forms.RadioButton()
        Me._Option_0 = New System.Windows.Forms.RadioButton()
        Me.Label = New System.Windows.Forms.Label()
        Me._VSE_0 = New System.Windows.Forms.Panel()
        Me._Command_0 = New System.Windows.Forms.Button()
        Me._Command_1 = New System.Windows.Forms.Button()
        Me._VSE_1.SuspendLayout()
        CType(Me._ImNumber_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._VSE_0.SuspendLayout()
        Me.SuspendLayout()
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me.ImText)
        Me._VSE_1.Controls.Add(Me._ImNumber_0)
        Me._VSE_1.Controls.Add(Me.Label3)
        Me._VSE_1.Controls.Add(Me.Label2)
        Me._VSE_1.Controls.Add(Me.Label1)
        Me._VSE_1.Controls.Add(Me._Check_1)
        Me._VSE_1.Controls.Add(Me._Check_0)
        Me._VSE_1.Controls.Add(Me._Option_3)
        Me._VSE_1.Controls.Add(Me._Option_2)
        Me._VSE_1.Controls.Add(Me._Option_1)
        Me._VSE_1.Controls.Add(Me._Option_0)
        Me._VSE_1.Controls.Add(Me.Label)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(483, 373)
        Me._VSE_1.TabIndex = 11
        '
        'ImText
        '
        Me.ImText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImText.Location = New System.Drawing.Point(112, 16)
        Me.ImText.Name = "ImText"
        Me.ImText.Size = New System.Drawing.Size(360, 28)
        Me.ImText.TabIndex = 21
        '
        '_ImNumber_0
        '
        Me._ImNumber_0.Location = New System.Drawing.Point(112, 192)
        Me._ImNumber_0.Name = "_ImNumber_0"
        Me._ImNumber_0.Size = New System.Drawing.Size(50, 19)
        Me._ImNumber_0.TabIndex = 20
        Me._ImNumber_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ImNumber_0.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 23)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "指定階層："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 23)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "積算："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 23)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "工事名："
        '
        '_Check_1
        '
        Me._Check_1.BackColor = System.Drawing.SystemColors.Control
        Me._Check_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check_1.Location = New System.Drawing.Point(112, 344)
        Me._Check_1.Name = "_Check_1"
        Me._Check_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_1.Size = New System.Drawing.Size(361, 25)
        Me._Check_1.TabIndex = 12
        Me._Check_1.Text = "経費明細も読み込む。"
        Me._Check_1.UseVisualStyleBackColor = False
        '
        '_Check_0
        '
        Me._Check_0.BackColor = System.Drawing.SystemColors.Control
        Me._Check_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check_0.Location = New System.Drawing.Point(112, 312)
        Me._Check_0.Name = "_Check_0"
        Me._Check_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_0.Size = New System.Drawing.Size(361, 25)
        Me._Check_0.TabIndex = 5
        Me._Check_0.Text = "特別単価表明細を対象としない。"
        Me._Check_0.UseVisualStyleBackColor = False
        '
        '_Option_3
        '
        Me._Option_3.BackColor = System.Drawing.SystemColors.Control
        Me._Option_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option_3.Location = New System.Drawing.Point(112, 152)
        Me._Option_3.Name = "_Option_3"
        Me._Option_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_3.Size = New System.Drawing.Size(361, 25)
        Me._Option_3.TabIndex = 3
        Me._Option_3.TabStop = True
        Me._Option_3.UseVisualStyleBackColor = False
        '
        '_Option_2
        '
        Me._Option_2.BackColor = System.Drawing.SystemColors.Control
        Me._Option_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option_2.Location = New System.Drawing.Point(112, 120)
        Me._Option_2.Name = "_Option_2"
        Me._Option_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_2.Size = New System.Drawing.Size(361, 25)
        Me._Option_2.TabIndex = 2
        Me._Option_2.TabStop = True
        Me._Option_2.UseVisualStyleBackColor = False
        '
        '_Option_1
        '
        Me._Option_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option_1.Location = New System.Drawing.Point(112, 88)
        Me._Option_1.Name = "_Option_1"
        Me._Option_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_1.Size = New System.Drawing.Size(361, 25)
        Me._Option_1.TabIndex = 1
        Me._Option_1.TabStop = True
        Me._Option_1.UseVisualStyleBackColor = False
        '
        '_Option_0
        '
        Me._Option_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option_0.Checked = True
        Me._Option_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Option_0.Location = New System.Drawing.Point(112, 56)
        Me._Option_0.Name = "_Option_0"
        Me._Option_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_0.Size = New System.Drawing.Size(361, 25)
        Me._Option_0.TabIndex = 0
        Me._Option_0.TabStop = True
        Me._Option_0.Tag = ""
        Me._Option_0.UseVisualStyleBackColor = False
        '
        'Label
        '
        Me.Label.BackColor = System.Drawing.SystemColors.Control
        Me.Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.Location = New System.Drawing.Point(112, 232)
        Me.Label.Name = "Label"
        Me.Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label.Size = New System.Drawing.Size(361, 65)
        Me.Label.TabIndex = 11
        Me.Label.Text = "注意）　指定階層　０の場合　すべての階層を対象とします。"
        '
        '_VSE_0
        '
        Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._VSE_0.Location = New System.Drawing.Point(483, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 373)
        Me._VSE_0.TabIndex = 10
        '
        '_Command_0
        '
        Me._Command_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command_0.Location = New System.Drawing.Point(8, 16)
        Me._Command_0.Name = "_Command_0"
        Me._Command_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_0.Size = New System.Drawing.Size(90, 25)
        Me._Command_0.TabIndex = 6
        Me._Command_0.Text = "OK"
        Me._Command_0.UseVisualStyleBackColor = False
        '
        '_Command_1
        '
        Me._Command_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command_1.Location = New System.Drawing.Point(8, 48)
        Me._Command_1.Name = "_Command_1"
        Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_1.Size = New System.Drawing.Size(90, 25)
        Me._Command_1.TabIndex = 7
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        'frmTreeview_GI_Sub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 373)
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._VSE_0)
        Me.Name = "frmTreeview_GI_Sub"
        Me.Text = "積算選択"
        Me._VSE_1.ResumeLayout(False)
        CType(Me._ImNumber_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._VSE_0.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Friend WithEvents ImText As System.Windows.Forms.Label
    Friend WithEvents _ImNumber_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _Check_1 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_0 As System.Windows.Forms.CheckBox
    Public WithEvents _Option_3 As System.Windows.Forms.RadioButton
    Public WithEvents _Option_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Option_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option_0 As System.Windows.Forms.RadioButton
    Public WithEvents Label As System.Windows.Forms.Label
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _Command_1 As System.Windows.Forms.Button
End Class
