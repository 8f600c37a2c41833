<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class M500F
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
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._VSIF_0 = New System.Windows.Forms.TabControl
        Me.VSIF = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(Me.components)
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._VSE_1.SuspendLayout()
        CType(Me.VSIF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_VSE_1
        '
        Me._VSE_1.Controls.Add(Me._VSIF_0)
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.Padding = New System.Windows.Forms.Padding(6)
        Me._VSE_1.Size = New System.Drawing.Size(878, 363)
        Me._VSE_1.TabIndex = 24
        '
        '_VSIF_0
        '
        Me._VSIF_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSIF.SetIndex(Me._VSIF_0, CType(0, Short))
        Me._VSIF_0.Location = New System.Drawing.Point(6, 6)
        Me._VSIF_0.Multiline = True
        Me._VSIF_0.Name = "_VSIF_0"
        Me._VSIF_0.SelectedIndex = 0
        Me._VSIF_0.Size = New System.Drawing.Size(866, 351)
        Me._VSIF_0.TabIndex = 23
        '
        'M500F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 363)
        Me.ControlBox = False
        Me.Controls.Add(Me._VSE_1)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(300, 200)
        Me.Name = "M500F"
        Me.Text = "ﾏｽﾀｰ選択"
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me._VSE_1.ResumeLayout(False)
        CType(Me.VSIF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSIF As Microsoft.VisualBasic.Compatibility.VB6.TabControlArray
	Public WithEvents _VSE_1 As System.Windows.Forms.Panel
	Public WithEvents _VSIF_0 As System.Windows.Forms.TabControl
End Class
