<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class View_画像認識起動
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
        Me.Button_PDF_Jpeg変換 = New System.Windows.Forms.Button()
        Me.Button_IMPDF_文字認識 = New System.Windows.Forms.Button()
        Me.Button_IMPDF_Excel変換 = New System.Windows.Forms.Button()
        Me.Button_IMPDF_その他 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage_自動実行 = New System.Windows.Forms.TabPage()
        Me.Label_発注者 = New System.Windows.Forms.Label()
        Me.ComboBox_発注者 = New System.Windows.Forms.ComboBox()
        Me.ListBox_対象ファイル = New System.Windows.Forms.ListBox()
        Me.TextBox_実行中ファイル = New System.Windows.Forms.TextBox()
        Me.Label_エクセル変換 = New System.Windows.Forms.Label()
        Me.Label_文字認識 = New System.Windows.Forms.Label()
        Me.Label_画像ファイル変換 = New System.Windows.Forms.Label()
        Me.Button_終了 = New System.Windows.Forms.Button()
        Me.Button_ファイル指定削除 = New System.Windows.Forms.Button()
        Me.Button_ファイル指定 = New System.Windows.Forms.Button()
        Me.Button_変換実行 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage_マニュアル実行 = New System.Windows.Forms.TabPage()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button_物調Helpシステム = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_自動実行.SuspendLayout()
        Me.TabPage_マニュアル実行.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_PDF_Jpeg変換
        '
        Me.Button_PDF_Jpeg変換.Location = New System.Drawing.Point(32, 26)
        Me.Button_PDF_Jpeg変換.Name = "Button_PDF_Jpeg変換"
        Me.Button_PDF_Jpeg変換.Size = New System.Drawing.Size(198, 38)
        Me.Button_PDF_Jpeg変換.TabIndex = 0
        Me.Button_PDF_Jpeg変換.Text = "PDF_Jpeg変換"
        Me.Button_PDF_Jpeg変換.UseVisualStyleBackColor = True
        '
        'Button_IMPDF_文字認識
        '
        Me.Button_IMPDF_文字認識.Location = New System.Drawing.Point(32, 70)
        Me.Button_IMPDF_文字認識.Name = "Button_IMPDF_文字認識"
        Me.Button_IMPDF_文字認識.Size = New System.Drawing.Size(198, 35)
        Me.Button_IMPDF_文字認識.TabIndex = 0
        Me.Button_IMPDF_文字認識.Text = "IMPDF_文字認識"
        Me.Button_IMPDF_文字認識.UseVisualStyleBackColor = True
        '
        'Button_IMPDF_Excel変換
        '
        Me.Button_IMPDF_Excel変換.Location = New System.Drawing.Point(32, 111)
        Me.Button_IMPDF_Excel変換.Name = "Button_IMPDF_Excel変換"
        Me.Button_IMPDF_Excel変換.Size = New System.Drawing.Size(198, 35)
        Me.Button_IMPDF_Excel変換.TabIndex = 0
        Me.Button_IMPDF_Excel変換.Text = "IMPDF_Excel変換"
        Me.Button_IMPDF_Excel変換.UseVisualStyleBackColor = True
        '
        'Button_IMPDF_その他
        '
        Me.Button_IMPDF_その他.Location = New System.Drawing.Point(32, 152)
        Me.Button_IMPDF_その他.Name = "Button_IMPDF_その他"
        Me.Button_IMPDF_その他.Size = New System.Drawing.Size(198, 35)
        Me.Button_IMPDF_その他.TabIndex = 0
        Me.Button_IMPDF_その他.Text = "IMPDF_その他"
        Me.Button_IMPDF_その他.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage_自動実行)
        Me.TabControl1.Controls.Add(Me.TabPage_マニュアル実行)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(758, 405)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage_自動実行
        '
        Me.TabPage_自動実行.BackColor = System.Drawing.Color.Khaki
        Me.TabPage_自動実行.Controls.Add(Me.Label_発注者)
        Me.TabPage_自動実行.Controls.Add(Me.ComboBox_発注者)
        Me.TabPage_自動実行.Controls.Add(Me.ListBox_対象ファイル)
        Me.TabPage_自動実行.Controls.Add(Me.TextBox_実行中ファイル)
        Me.TabPage_自動実行.Controls.Add(Me.Label_エクセル変換)
        Me.TabPage_自動実行.Controls.Add(Me.Label_文字認識)
        Me.TabPage_自動実行.Controls.Add(Me.Label_画像ファイル変換)
        Me.TabPage_自動実行.Controls.Add(Me.Button_終了)
        Me.TabPage_自動実行.Controls.Add(Me.Button_ファイル指定削除)
        Me.TabPage_自動実行.Controls.Add(Me.Button_ファイル指定)
        Me.TabPage_自動実行.Controls.Add(Me.Button_変換実行)
        Me.TabPage_自動実行.Controls.Add(Me.Label2)
        Me.TabPage_自動実行.Controls.Add(Me.Label1)
        Me.TabPage_自動実行.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_自動実行.Name = "TabPage_自動実行"
        Me.TabPage_自動実行.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_自動実行.Size = New System.Drawing.Size(750, 379)
        Me.TabPage_自動実行.TabIndex = 1
        Me.TabPage_自動実行.Text = "自動実行"
        '
        'Label_発注者
        '
        Me.Label_発注者.AutoSize = True
        Me.Label_発注者.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_発注者.Location = New System.Drawing.Point(44, 213)
        Me.Label_発注者.Name = "Label_発注者"
        Me.Label_発注者.Size = New System.Drawing.Size(73, 21)
        Me.Label_発注者.TabIndex = 6
        Me.Label_発注者.Text = "発注者"
        '
        'ComboBox_発注者
        '
        Me.ComboBox_発注者.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_発注者.FormattingEnabled = True
        Me.ComboBox_発注者.Location = New System.Drawing.Point(123, 210)
        Me.ComboBox_発注者.Name = "ComboBox_発注者"
        Me.ComboBox_発注者.Size = New System.Drawing.Size(189, 29)
        Me.ComboBox_発注者.TabIndex = 5
        '
        'ListBox_対象ファイル
        '
        Me.ListBox_対象ファイル.FormattingEnabled = True
        Me.ListBox_対象ファイル.ItemHeight = 12
        Me.ListBox_対象ファイル.Location = New System.Drawing.Point(24, 85)
        Me.ListBox_対象ファイル.Name = "ListBox_対象ファイル"
        Me.ListBox_対象ファイル.ScrollAlwaysVisible = True
        Me.ListBox_対象ファイル.Size = New System.Drawing.Size(701, 112)
        Me.ListBox_対象ファイル.TabIndex = 4
        '
        'TextBox_実行中ファイル
        '
        Me.TextBox_実行中ファイル.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_実行中ファイル.BackColor = System.Drawing.Color.White
        Me.TextBox_実行中ファイル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_実行中ファイル.Location = New System.Drawing.Point(24, 273)
        Me.TextBox_実行中ファイル.Name = "TextBox_実行中ファイル"
        Me.TextBox_実行中ファイル.Size = New System.Drawing.Size(702, 22)
        Me.TextBox_実行中ファイル.TabIndex = 2
        '
        'Label_エクセル変換
        '
        Me.Label_エクセル変換.AutoSize = True
        Me.Label_エクセル変換.Font = New System.Drawing.Font("MS UI Gothic", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_エクセル変換.Location = New System.Drawing.Point(554, 313)
        Me.Label_エクセル変換.Name = "Label_エクセル変換"
        Me.Label_エクセル変換.Size = New System.Drawing.Size(149, 27)
        Me.Label_エクセル変換.TabIndex = 1
        Me.Label_エクセル変換.Text = "エクセル変換"
        Me.Label_エクセル変換.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_文字認識
        '
        Me.Label_文字認識.AutoSize = True
        Me.Label_文字認識.Font = New System.Drawing.Font("MS UI Gothic", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_文字認識.Location = New System.Drawing.Point(331, 313)
        Me.Label_文字認識.Name = "Label_文字認識"
        Me.Label_文字認識.Size = New System.Drawing.Size(120, 27)
        Me.Label_文字認識.TabIndex = 1
        Me.Label_文字認識.Text = "文字認識"
        Me.Label_文字認識.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_画像ファイル変換
        '
        Me.Label_画像ファイル変換.AutoSize = True
        Me.Label_画像ファイル変換.Font = New System.Drawing.Font("MS UI Gothic", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_画像ファイル変換.Location = New System.Drawing.Point(34, 313)
        Me.Label_画像ファイル変換.Name = "Label_画像ファイル変換"
        Me.Label_画像ファイル変換.Size = New System.Drawing.Size(196, 27)
        Me.Label_画像ファイル変換.TabIndex = 1
        Me.Label_画像ファイル変換.Text = "画像ファイル変換"
        Me.Label_画像ファイル変換.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_終了
        '
        Me.Button_終了.Font = New System.Drawing.Font("MS UI Gothic", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_終了.Location = New System.Drawing.Point(540, 17)
        Me.Button_終了.Name = "Button_終了"
        Me.Button_終了.Size = New System.Drawing.Size(185, 62)
        Me.Button_終了.TabIndex = 0
        Me.Button_終了.Text = "終了"
        Me.Button_終了.UseVisualStyleBackColor = True
        '
        'Button_ファイル指定削除
        '
        Me.Button_ファイル指定削除.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_ファイル指定削除.Location = New System.Drawing.Point(527, 203)
        Me.Button_ファイル指定削除.Name = "Button_ファイル指定削除"
        Me.Button_ファイル指定削除.Size = New System.Drawing.Size(176, 41)
        Me.Button_ファイル指定削除.TabIndex = 0
        Me.Button_ファイル指定削除.Text = "ファイル指定削除"
        Me.Button_ファイル指定削除.UseVisualStyleBackColor = True
        '
        'Button_ファイル指定
        '
        Me.Button_ファイル指定.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_ファイル指定.Location = New System.Drawing.Point(355, 203)
        Me.Button_ファイル指定.Name = "Button_ファイル指定"
        Me.Button_ファイル指定.Size = New System.Drawing.Size(156, 41)
        Me.Button_ファイル指定.TabIndex = 0
        Me.Button_ファイル指定.Text = "ファイル指定"
        Me.Button_ファイル指定.UseVisualStyleBackColor = True
        '
        'Button_変換実行
        '
        Me.Button_変換実行.BackColor = System.Drawing.Color.Orange
        Me.Button_変換実行.Font = New System.Drawing.Font("MS UI Gothic", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_変換実行.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Button_変換実行.Location = New System.Drawing.Point(200, 17)
        Me.Button_変換実行.Name = "Button_変換実行"
        Me.Button_変換実行.Size = New System.Drawing.Size(311, 62)
        Me.Button_変換実行.TabIndex = 0
        Me.Button_変換実行.Text = "変換実行"
        Me.Button_変換実行.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 50.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(260, 293)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 67)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "⇨"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 50.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(483, 293)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 67)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "⇨"
        '
        'TabPage_マニュアル実行
        '
        Me.TabPage_マニュアル実行.Controls.Add(Me.Button_PDF_Jpeg変換)
        Me.TabPage_マニュアル実行.Controls.Add(Me.Button_物調Helpシステム)
        Me.TabPage_マニュアル実行.Controls.Add(Me.Button_IMPDF_その他)
        Me.TabPage_マニュアル実行.Controls.Add(Me.Button_IMPDF_文字認識)
        Me.TabPage_マニュアル実行.Controls.Add(Me.Button_IMPDF_Excel変換)
        Me.TabPage_マニュアル実行.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_マニュアル実行.Name = "TabPage_マニュアル実行"
        Me.TabPage_マニュアル実行.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_マニュアル実行.Size = New System.Drawing.Size(750, 379)
        Me.TabPage_マニュアル実行.TabIndex = 0
        Me.TabPage_マニュアル実行.Text = "マニュアル実行"
        Me.TabPage_マニュアル実行.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        '
        'Timer1
        '
        '
        'Button_物調Helpシステム
        '
        Me.Button_物調Helpシステム.Location = New System.Drawing.Point(304, 26)
        Me.Button_物調Helpシステム.Name = "Button_物調Helpシステム"
        Me.Button_物調Helpシステム.Size = New System.Drawing.Size(198, 35)
        Me.Button_物調Helpシステム.TabIndex = 0
        Me.Button_物調Helpシステム.Text = "物調HelpシステムOCR変換"
        Me.Button_物調Helpシステム.UseVisualStyleBackColor = True
        '
        'View_画像認識起動
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 401)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "View_画像認識起動"
        Me.Text = "画像設計書変換"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_自動実行.ResumeLayout(False)
        Me.TabPage_自動実行.PerformLayout()
        Me.TabPage_マニュアル実行.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_PDF_Jpeg変換 As Button
    Friend WithEvents Button_IMPDF_文字認識 As Button
    Friend WithEvents Button_IMPDF_Excel変換 As Button
    Friend WithEvents Button_IMPDF_その他 As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage_自動実行 As TabPage
    Friend WithEvents Label_エクセル変換 As Label
    Friend WithEvents Label_文字認識 As Label
    Friend WithEvents Label_画像ファイル変換 As Label
    Friend WithEvents Button_変換実行 As Button
    Friend WithEvents TabPage_マニュアル実行 As TabPage
    Friend WithEvents TextBox_実行中ファイル As TextBox
    Friend WithEvents ListBox_対象ファイル As ListBox
    Friend WithEvents Button_終了 As Button
    Friend WithEvents Button_ファイル指定 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Button_ファイル指定削除 As Button
    Friend WithEvents Label_発注者 As Label
    Friend WithEvents ComboBox_発注者 As ComboBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Button_物調Helpシステム As Button
End Class
