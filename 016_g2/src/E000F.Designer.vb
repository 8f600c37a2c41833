<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class E000F
    Inherits System.Windows.Forms.Form
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
	' メモ: この手続きは Windows フォーム デザイナで必要です。
	' Windows フォーム デザイナを使用して変更できます。  コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me._Label_0 = New System.Windows.Forms.Label
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSIT.SetIndex(Me.TabControl1, CType(0, Short))
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(713, 428)
        Me.TabControl1.TabIndex = 7
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        '_Label_0
        '
        Me.Label.SetIndex(Me._Label_0, CType(0, Short))
        Me._Label_0.Location = New System.Drawing.Point(25, 27)
        Me._Label_0.Name = "_Label_0"
        Me._Label_0.Size = New System.Drawing.Size(150, 17)
        Me._Label_0.TabIndex = 18
        Me._Label_0.Text = "_Label_0"
        Me._Label_0.Visible = False
        '
        'E000F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(725, 440)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me._Label_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "E000F"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "書類"
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub
    Public WithEvents VSIT As Microsoft.VisualBasic.Compatibility.VB6.TabControlArray
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents _Label_0 As System.Windows.Forms.Label
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
End Class
