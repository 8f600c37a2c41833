Imports Microsoft.VisualBasic.Compatibility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class F104F
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _VSET_6 As System.Windows.Forms.Panel
    Public WithEvents _Check_0 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_1 As System.Windows.Forms.CheckBox
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._Command_0 = New System.Windows.Forms.Button
        Me._Command_1 = New System.Windows.Forms.Button
        Me._VSET_6 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me._Check_1 = New System.Windows.Forms.CheckBox
        Me._Check_0 = New System.Windows.Forms.CheckBox
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me._VSE_0.SuspendLayout()
        Me._VSET_6.SuspendLayout()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me._VSE_0.Location = New System.Drawing.Point(411, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 85)
        Me._VSE_0.TabIndex = 2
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
        Me._Command_0.TabIndex = 3
        Me._Command_0.Text = "はい (&Y)"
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
        Me._Command_1.TabIndex = 2
        Me._Command_1.Text = "いいえ (&N)"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_VSET_6
        '
        Me._VSET_6.BackColor = System.Drawing.SystemColors.Control
        Me._VSET_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSET_6.Controls.Add(Me.Label1)
        Me._VSET_6.Controls.Add(Me._Check_1)
        Me._VSET_6.Controls.Add(Me._Check_0)
        Me._VSET_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSET_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSET_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._VSET_6.Location = New System.Drawing.Point(0, 0)
        Me._VSET_6.Name = "_VSET_6"
        Me._VSET_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSET_6.Size = New System.Drawing.Size(411, 85)
        Me._VSET_6.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Label1"
        '
        '_Check_1
        '
        Me._Check_1.BackColor = System.Drawing.SystemColors.Control
        Me._Check_1.Checked = True
        Me._Check_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_1, CType(1, Short))
        Me._Check_1.Location = New System.Drawing.Point(208, 46)
        Me._Check_1.Name = "_Check_1"
        Me._Check_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_1.Size = New System.Drawing.Size(184, 25)
        Me._Check_1.TabIndex = 5
        Me._Check_1.Text = "月別数量を複写する。"
        Me._Check_1.UseVisualStyleBackColor = False
        '
        '_Check_0
        '
        Me._Check_0.BackColor = System.Drawing.SystemColors.Control
        Me._Check_0.Checked = True
        Me._Check_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_0, CType(0, Short))
        Me._Check_0.Location = New System.Drawing.Point(18, 46)
        Me._Check_0.Name = "_Check_0"
        Me._Check_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_0.Size = New System.Drawing.Size(184, 25)
        Me._Check_0.TabIndex = 4
        Me._Check_0.Text = "ﾊﾞｰﾁｬｰﾄを複写する。"
        Me._Check_0.UseVisualStyleBackColor = False
        '
        'F104F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 85)
        Me.Controls.Add(Me._VSET_6)
        Me.Controls.Add(Me._VSE_0)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(536, 122)
        Me.Name = "F104F"
        Me.Text = "複写設定"
        Me._VSE_0.ResumeLayout(False)
        Me._VSET_6.ResumeLayout(False)
        Me._VSET_6.PerformLayout()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region
End Class
