<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class View_PDF_Jpeg変換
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
        Me.components = New System.ComponentModel.Container()
        Me.C1PdfDocumentSource1 = New C1.Win.C1Document.C1PdfDocumentSource(Me.components)
        Me.SuspendLayout()
        '
        'View_PDF_Jpeg変換
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Name = "View_PDF_Jpeg変換"
        Me.Text = "View_PDF"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents C1PdfDocumentSource1 As C1.Win.C1Document.C1PdfDocumentSource
End Class
