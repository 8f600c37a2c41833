<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class M900F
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
        Me.components = New System.ComponentModel.Container
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._Command_45 = New System.Windows.Forms.Button
        Me._Radio_1 = New System.Windows.Forms.RadioButton
        Me._Radio_0 = New System.Windows.Forms.RadioButton
        Me._Command_15 = New System.Windows.Forms.Button
        Me._Command_16 = New System.Windows.Forms.Button
        Me._Command_10 = New System.Windows.Forms.Button
        Me._Command_20 = New System.Windows.Forms.Button
        Me._Command_22 = New System.Windows.Forms.Button
        Me._Command_21 = New System.Windows.Forms.Button
        Me._Command_23 = New System.Windows.Forms.Button
        Me._Command_1 = New System.Windows.Forms.Button
        Me._Command_0 = New System.Windows.Forms.Button
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.RadioButtonArray = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me._VSE_0.SuspendLayout()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioButtonArray, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_VSE_0
        '
        Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_0.Controls.Add(Me._Command_45)
        Me._VSE_0.Controls.Add(Me._Radio_1)
        Me._VSE_0.Controls.Add(Me._Radio_0)
        Me._VSE_0.Controls.Add(Me._Command_15)
        Me._VSE_0.Controls.Add(Me._Command_16)
        Me._VSE_0.Controls.Add(Me._Command_10)
        Me._VSE_0.Controls.Add(Me._Command_20)
        Me._VSE_0.Controls.Add(Me._Command_22)
        Me._VSE_0.Controls.Add(Me._Command_21)
        Me._VSE_0.Controls.Add(Me._Command_23)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._VSE_0.Location = New System.Drawing.Point(0, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(124, 731)
        Me._VSE_0.TabIndex = 14
        '
        '_Command_45
        '
        Me._Command_45.BackColor = System.Drawing.SystemColors.Control
        Me._Command_45.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_45, CType(45, Short))
        Me._Command_45.Location = New System.Drawing.Point(12, 682)
        Me._Command_45.Name = "_Command_45"
        Me._Command_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_45.Size = New System.Drawing.Size(100, 25)
        Me._Command_45.TabIndex = 38
        Me._Command_45.Text = "初期表示"
        Me._Command_45.UseVisualStyleBackColor = False
        '
        '_Radio_1
        '
        Me.RadioButtonArray.SetIndex(Me._Radio_1, CType(1, Short))
        Me._Radio_1.Location = New System.Drawing.Point(12, 122)
        Me._Radio_1.Name = "_Radio_1"
        Me._Radio_1.Size = New System.Drawing.Size(100, 25)
        Me._Radio_1.TabIndex = 31
        Me._Radio_1.Text = "ﾏｽﾀｰ選択"
        Me._Radio_1.UseVisualStyleBackColor = True
        '
        '_Radio_0
        '
        Me.RadioButtonArray.SetIndex(Me._Radio_0, CType(0, Short))
        Me._Radio_0.Location = New System.Drawing.Point(12, 91)
        Me._Radio_0.Name = "_Radio_0"
        Me._Radio_0.Size = New System.Drawing.Size(100, 25)
        Me._Radio_0.TabIndex = 30
        Me._Radio_0.Text = "ﾏｽﾀｰ編集"
        Me._Radio_0.UseVisualStyleBackColor = False
        '
        '_Command_15
        '
        Me._Command_15.BackColor = System.Drawing.SystemColors.Control
        Me._Command_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_15, CType(15, Short))
        Me._Command_15.Location = New System.Drawing.Point(12, 489)
        Me._Command_15.Name = "_Command_15"
        Me._Command_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_15.Size = New System.Drawing.Size(100, 25)
        Me._Command_15.TabIndex = 29
        Me._Command_15.Text = "ｴｸｽﾎﾟｰﾄ"
        Me._Command_15.UseVisualStyleBackColor = False
        '
        '_Command_16
        '
        Me._Command_16.BackColor = System.Drawing.SystemColors.Control
        Me._Command_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_16, CType(16, Short))
        Me._Command_16.Location = New System.Drawing.Point(12, 521)
        Me._Command_16.Name = "_Command_16"
        Me._Command_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_16.Size = New System.Drawing.Size(100, 25)
        Me._Command_16.TabIndex = 28
        Me._Command_16.Text = "ｲﾝﾎﾟｰﾄ"
        Me._Command_16.UseVisualStyleBackColor = False
        '
        '_Command_10
        '
        Me._Command_10.BackColor = System.Drawing.SystemColors.Control
        Me._Command_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_10, CType(10, Short))
        Me._Command_10.Location = New System.Drawing.Point(12, 347)
        Me._Command_10.Name = "_Command_10"
        Me._Command_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_10.Size = New System.Drawing.Size(100, 25)
        Me._Command_10.TabIndex = 10
        Me._Command_10.Text = "確定"
        Me._Command_10.UseVisualStyleBackColor = False
        '
        '_Command_20
        '
        Me._Command_20.BackColor = System.Drawing.SystemColors.Control
        Me._Command_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_20, CType(20, Short))
        Me._Command_20.Location = New System.Drawing.Point(12, 193)
        Me._Command_20.Name = "_Command_20"
        Me._Command_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_20.Size = New System.Drawing.Size(100, 25)
        Me._Command_20.TabIndex = 6
        Me._Command_20.Text = "切り取り"
        Me._Command_20.UseVisualStyleBackColor = False
        '
        '_Command_22
        '
        Me._Command_22.BackColor = System.Drawing.SystemColors.Control
        Me._Command_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_22, CType(22, Short))
        Me._Command_22.Location = New System.Drawing.Point(12, 257)
        Me._Command_22.Name = "_Command_22"
        Me._Command_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_22.Size = New System.Drawing.Size(100, 25)
        Me._Command_22.TabIndex = 8
        Me._Command_22.Text = "貼り付け"
        Me._Command_22.UseVisualStyleBackColor = False
        '
        '_Command_21
        '
        Me._Command_21.BackColor = System.Drawing.SystemColors.Control
        Me._Command_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_21, CType(21, Short))
        Me._Command_21.Location = New System.Drawing.Point(12, 225)
        Me._Command_21.Name = "_Command_21"
        Me._Command_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_21.Size = New System.Drawing.Size(100, 25)
        Me._Command_21.TabIndex = 7
        Me._Command_21.Text = "ｺﾋﾟｰ"
        Me._Command_21.UseVisualStyleBackColor = False
        '
        '_Command_23
        '
        Me._Command_23.BackColor = System.Drawing.SystemColors.Control
        Me._Command_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_23, CType(23, Short))
        Me._Command_23.Location = New System.Drawing.Point(12, 289)
        Me._Command_23.Name = "_Command_23"
        Me._Command_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_23.Size = New System.Drawing.Size(100, 25)
        Me._Command_23.TabIndex = 9
        Me._Command_23.Text = "削除"
        Me._Command_23.UseVisualStyleBackColor = False
        '
        '_Command_1
        '
        Me._Command_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
        Me._Command_1.Location = New System.Drawing.Point(12, 48)
        Me._Command_1.Name = "_Command_1"
        Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_1.Size = New System.Drawing.Size(100, 25)
        Me._Command_1.TabIndex = 5
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_Command_0
        '
        Me._Command_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_0, CType(0, Short))
        Me._Command_0.Location = New System.Drawing.Point(12, 16)
        Me._Command_0.Name = "_Command_0"
        Me._Command_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_0.Size = New System.Drawing.Size(100, 25)
        Me._Command_0.TabIndex = 4
        Me._Command_0.Text = "OK"
        Me._Command_0.UseVisualStyleBackColor = False
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'M900F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(124, 731)
        Me.Controls.Add(Me._VSE_0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "M900F"
        Me.Text = "ﾒﾆｭｰ"
        Me._VSE_0.ResumeLayout(False)
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioButtonArray, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _Command_15 As System.Windows.Forms.Button
    Public WithEvents _Command_16 As System.Windows.Forms.Button
    Public WithEvents _Command_10 As System.Windows.Forms.Button
    Public WithEvents _Command_20 As System.Windows.Forms.Button
    Public WithEvents _Command_22 As System.Windows.Forms.Button
    Public WithEvents _Command_21 As System.Windows.Forms.Button
    Public WithEvents _Command_23 As System.Windows.Forms.Button
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents _Radio_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _Radio_0 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButtonArray As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents _Command_45 As System.Windows.Forms.Button
End Class
