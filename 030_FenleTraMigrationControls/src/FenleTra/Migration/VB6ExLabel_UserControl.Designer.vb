Imports FenleTra.Migration.Controls
Namespace Global.FenleTra.Migration
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VB6ExLabel_UserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Label_Tag = New System.Windows.Forms.Label()
        Me.Label_Main = New FenleTra.Migration.Controls.VB6ExLabel()
        Me.SuspendLayout()
        '
        'Label_Tag
        '
        Me.Label_Tag.AutoSize = True
        Me.Label_Tag.Location = New System.Drawing.Point(0, 6)
        Me.Label_Tag.Name = "Label_Tag"
        Me.Label_Tag.Size = New System.Drawing.Size(35, 12)
        Me.Label_Tag.TabIndex = 1
        Me.Label_Tag.Text = "あああ"
        '
        'Label_Main
        '
        Me.Label_Main.BackColor = System.Drawing.SystemColors.Control
        Me.Label_Main.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Main.Caption = "Label1"
        Me.Label_Main.Location = New System.Drawing.Point(76, 6)
        Me.Label_Main.Name = "Label_Main"
        Me.Label_Main.Size = New System.Drawing.Size(99, 12)
        Me.Label_Main.TabIndex = 0
        Me.Label_Main.Text = "Label1"
        Me.Label_Main.ToolTipText = ""
        Me.Label_Main.VB6_BackColor = -2147483633
        '
        'VB6ExLabel_UserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label_Tag)
        Me.Controls.Add(Me.Label_Main)
        Me.Name = "VB6ExLabel_UserControl"
        Me.Size = New System.Drawing.Size(189, 53)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label_Main As Controls.VB6ExLabel
    Friend WithEvents Label_Tag As System.Windows.Forms.Label

End Class
End Namespace
