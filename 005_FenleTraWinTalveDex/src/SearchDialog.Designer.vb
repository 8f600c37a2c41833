<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchDialog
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
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button_Next = New System.Windows.Forms.Button()
        Me.Button_Previous = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.CheckBox_LargeSmall = New System.Windows.Forms.CheckBox()
        Me.CheckBox_KyocyoHyoji = New System.Windows.Forms.CheckBox()
        Me.CheckBox_HukusuWord = New System.Windows.Forms.CheckBox()
        Me.TextBox_KensakuWord = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Button_Next)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button_Previous)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button_Cancel)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(450, 4)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(135, 120)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'Button_Next
        '
        Me.Button_Next.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Next.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Next.Location = New System.Drawing.Point(3, 4)
        Me.Button_Next.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(117, 31)
        Me.Button_Next.TabIndex = 1
        Me.Button_Next.Text = "次を検索(&F)"
        Me.ToolTip1.SetToolTip(Me.Button_Next, "順方向へ検索します。")
        Me.Button_Next.UseVisualStyleBackColor = False
        '
        'Button_Previous
        '
        Me.Button_Previous.BackColor = System.Drawing.Color.White
        Me.Button_Previous.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Previous.Location = New System.Drawing.Point(3, 43)
        Me.Button_Previous.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button_Previous.Name = "Button_Previous"
        Me.Button_Previous.Size = New System.Drawing.Size(117, 31)
        Me.Button_Previous.TabIndex = 2
        Me.Button_Previous.Text = "前を検索(&P)"
        Me.ToolTip1.SetToolTip(Me.Button_Previous, "逆方向へ検索します。")
        Me.Button_Previous.UseVisualStyleBackColor = False
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.White
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cancel.Location = New System.Drawing.Point(3, 82)
        Me.Button_Cancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(117, 31)
        Me.Button_Cancel.TabIndex = 3
        Me.Button_Cancel.Text = "キャンセル"
        Me.ToolTip1.SetToolTip(Me.Button_Cancel, "検索ダイアログを閉じます。")
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'CheckBox_LargeSmall
        '
        Me.CheckBox_LargeSmall.AutoSize = True
        Me.CheckBox_LargeSmall.Location = New System.Drawing.Point(15, 45)
        Me.CheckBox_LargeSmall.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox_LargeSmall.Name = "CheckBox_LargeSmall"
        Me.CheckBox_LargeSmall.Size = New System.Drawing.Size(176, 19)
        Me.CheckBox_LargeSmall.TabIndex = 5
        Me.CheckBox_LargeSmall.Text = "大文字と小文字を区別する(&C)"
        Me.ToolTip1.SetToolTip(Me.CheckBox_LargeSmall, "チェックがあると、大文字と小文字を区別して検索します。")
        Me.CheckBox_LargeSmall.UseVisualStyleBackColor = True
        '
        'CheckBox_KyocyoHyoji
        '
        Me.CheckBox_KyocyoHyoji.AutoSize = True
        Me.CheckBox_KyocyoHyoji.Checked = True
        Me.CheckBox_KyocyoHyoji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_KyocyoHyoji.Location = New System.Drawing.Point(15, 75)
        Me.CheckBox_KyocyoHyoji.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox_KyocyoHyoji.Name = "CheckBox_KyocyoHyoji"
        Me.CheckBox_KyocyoHyoji.Size = New System.Drawing.Size(223, 19)
        Me.CheckBox_KyocyoHyoji.TabIndex = 6
        Me.CheckBox_KyocyoHyoji.Text = "見つかった全ての項目を強調表示する(&A)"
        Me.ToolTip1.SetToolTip(Me.CheckBox_KyocyoHyoji, "チェックがあると、検索で見つかった文字を強調表示します（背景色を黄色にして表示）")
        Me.CheckBox_KyocyoHyoji.UseVisualStyleBackColor = True
        '
        'CheckBox_HukusuWord
        '
        Me.CheckBox_HukusuWord.AutoSize = True
        Me.CheckBox_HukusuWord.Location = New System.Drawing.Point(47, 105)
        Me.CheckBox_HukusuWord.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox_HukusuWord.Name = "CheckBox_HukusuWord"
        Me.CheckBox_HukusuWord.Size = New System.Drawing.Size(118, 19)
        Me.CheckBox_HukusuWord.TabIndex = 7
        Me.CheckBox_HukusuWord.Text = "複数単語検索(&M)"
        Me.ToolTip1.SetToolTip(Me.CheckBox_HukusuWord, "検索文字をスペース区切りした複数の文字で検索実行します。「見つかった全ての項目を強調表示する」にチェックがある場合の" &
        "み有効になります。")
        Me.CheckBox_HukusuWord.UseVisualStyleBackColor = True
        '
        'TextBox_KensakuWord
        '
        Me.TextBox_KensakuWord.Location = New System.Drawing.Point(104, 10)
        Me.TextBox_KensakuWord.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox_KensakuWord.Name = "TextBox_KensakuWord"
        Me.TextBox_KensakuWord.Size = New System.Drawing.Size(300, 23)
        Me.TextBox_KensakuWord.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TextBox_KensakuWord, "検索する文字を入力してください。")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "検索文字(&N)："
        '
        'SearchDialog
        '
        Me.AcceptButton = Me.Button_Next
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(594, 127)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox_KensakuWord)
        Me.Controls.Add(Me.CheckBox_HukusuWord)
        Me.Controls.Add(Me.CheckBox_KyocyoHyoji)
        Me.Controls.Add(Me.CheckBox_LargeSmall)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 155)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 155)
        Me.Name = "SearchDialog"
        Me.ShowIcon = False
        Me.Text = "検索"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Button_Next As Button
    Friend WithEvents Button_Previous As Button
    Friend WithEvents Button_Cancel As Button
    Friend WithEvents CheckBox_LargeSmall As CheckBox
    Friend WithEvents CheckBox_KyocyoHyoji As CheckBox
    Friend WithEvents CheckBox_HukusuWord As CheckBox
    Friend WithEvents TextBox_KensakuWord As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolTip1 As ToolTip
End Class
