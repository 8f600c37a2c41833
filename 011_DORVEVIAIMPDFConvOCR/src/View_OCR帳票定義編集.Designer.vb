<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class View_OCR帳票定義編集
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.ComboBox_派生定義 = New System.Windows.Forms.ComboBox
        Me.ComboBox_基準定義 = New System.Windows.Forms.ComboBox
        Me.Label_派生定義 = New System.Windows.Forms.Label
        Me.Label_基準定義 = New System.Windows.Forms.Label
        Me.Label_Y座標 = New System.Windows.Forms.Label
        Me.Label_X座標 = New System.Windows.Forms.Label
        Me.TextBox_Y座標 = New System.Windows.Forms.TextBox
        Me.TextBox_X座標 = New System.Windows.Forms.TextBox
        Me.PictureBox_画像 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Button_終了 = New System.Windows.Forms.Button
        Me.Button1_派生定義保存 = New System.Windows.Forms.Button
        Me.Button_派生定義読込 = New System.Windows.Forms.Button
        Me.Button_基準定義読込 = New System.Windows.Forms.Button
        Me.TabControl_定義 = New System.Windows.Forms.TabControl
        Me.派生定義 = New System.Windows.Forms.TabPage
        Me.TreeView_派生定義 = New System.Windows.Forms.TreeView
        Me.基準定義 = New System.Windows.Forms.TabPage
        Me.TreeView_基準定義 = New System.Windows.Forms.TreeView
        Me.Label_派生ファイル = New System.Windows.Forms.Label
        Me.Button_派生定義新規 = New System.Windows.Forms.Button
        Me.Button_画像読込 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.PictureBox_画像, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TabControl_定義.SuspendLayout()
        Me.派生定義.SuspendLayout()
        Me.基準定義.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(-1, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1246, 645)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.SplitContainer1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1246, 645)
        Me.Panel3.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1246, 645)
        Me.SplitContainer1.SplitterDistance = 891
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TextBox1)
        Me.SplitContainer3.Size = New System.Drawing.Size(891, 645)
        Me.SplitContainer3.SplitterDistance = 597
        Me.SplitContainer3.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Button_画像読込)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ComboBox_派生定義)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ComboBox_基準定義)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label_派生定義)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label_基準定義)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label_Y座標)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label_X座標)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TextBox_Y座標)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TextBox_X座標)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.PictureBox_画像)
        Me.SplitContainer4.Size = New System.Drawing.Size(891, 597)
        Me.SplitContainer4.SplitterDistance = 39
        Me.SplitContainer4.TabIndex = 0
        '
        'ComboBox_派生定義
        '
        Me.ComboBox_派生定義.FormattingEnabled = True
        Me.ComboBox_派生定義.Location = New System.Drawing.Point(598, 11)
        Me.ComboBox_派生定義.Name = "ComboBox_派生定義"
        Me.ComboBox_派生定義.Size = New System.Drawing.Size(291, 20)
        Me.ComboBox_派生定義.TabIndex = 2
        '
        'ComboBox_基準定義
        '
        Me.ComboBox_基準定義.FormattingEnabled = True
        Me.ComboBox_基準定義.Location = New System.Drawing.Point(288, 10)
        Me.ComboBox_基準定義.Name = "ComboBox_基準定義"
        Me.ComboBox_基準定義.Size = New System.Drawing.Size(247, 20)
        Me.ComboBox_基準定義.TabIndex = 2
        '
        'Label_派生定義
        '
        Me.Label_派生定義.AutoSize = True
        Me.Label_派生定義.Location = New System.Drawing.Point(544, 14)
        Me.Label_派生定義.Name = "Label_派生定義"
        Me.Label_派生定義.Size = New System.Drawing.Size(53, 12)
        Me.Label_派生定義.TabIndex = 1
        Me.Label_派生定義.Text = "派生定義"
        '
        'Label_基準定義
        '
        Me.Label_基準定義.AutoSize = True
        Me.Label_基準定義.Location = New System.Drawing.Point(232, 13)
        Me.Label_基準定義.Name = "Label_基準定義"
        Me.Label_基準定義.Size = New System.Drawing.Size(53, 12)
        Me.Label_基準定義.TabIndex = 1
        Me.Label_基準定義.Text = "基準定義"
        '
        'Label_Y座標
        '
        Me.Label_Y座標.AutoSize = True
        Me.Label_Y座標.Location = New System.Drawing.Point(71, 13)
        Me.Label_Y座標.Name = "Label_Y座標"
        Me.Label_Y座標.Size = New System.Drawing.Size(12, 12)
        Me.Label_Y座標.TabIndex = 1
        Me.Label_Y座標.Text = "Y"
        '
        'Label_X座標
        '
        Me.Label_X座標.AutoSize = True
        Me.Label_X座標.Location = New System.Drawing.Point(14, 13)
        Me.Label_X座標.Name = "Label_X座標"
        Me.Label_X座標.Size = New System.Drawing.Size(12, 12)
        Me.Label_X座標.TabIndex = 1
        Me.Label_X座標.Text = "X"
        '
        'TextBox_Y座標
        '
        Me.TextBox_Y座標.Location = New System.Drawing.Point(85, 10)
        Me.TextBox_Y座標.Name = "TextBox_Y座標"
        Me.TextBox_Y座標.Size = New System.Drawing.Size(35, 19)
        Me.TextBox_Y座標.TabIndex = 0
        '
        'TextBox_X座標
        '
        Me.TextBox_X座標.Location = New System.Drawing.Point(30, 10)
        Me.TextBox_X座標.Name = "TextBox_X座標"
        Me.TextBox_X座標.Size = New System.Drawing.Size(35, 19)
        Me.TextBox_X座標.TabIndex = 0
        '
        'PictureBox_画像
        '
        Me.PictureBox_画像.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox_画像.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_画像.Name = "PictureBox_画像"
        Me.PictureBox_画像.Size = New System.Drawing.Size(891, 554)
        Me.PictureBox_画像.TabIndex = 0
        Me.PictureBox_画像.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(891, 44)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "説明文書エリア"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Button_終了)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Button_派生定義新規)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Button1_派生定義保存)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Button_派生定義読込)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Button_基準定義読込)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label_派生ファイル)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TabControl_定義)
        Me.SplitContainer2.Size = New System.Drawing.Size(351, 645)
        Me.SplitContainer2.SplitterDistance = 48
        Me.SplitContainer2.TabIndex = 0
        '
        'Button_終了
        '
        Me.Button_終了.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_終了.Location = New System.Drawing.Point(285, 5)
        Me.Button_終了.Name = "Button_終了"
        Me.Button_終了.Size = New System.Drawing.Size(55, 37)
        Me.Button_終了.TabIndex = 0
        Me.Button_終了.Text = "終了"
        Me.Button_終了.UseVisualStyleBackColor = True
        '
        'Button1_派生定義保存
        '
        Me.Button1_派生定義保存.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1_派生定義保存.Location = New System.Drawing.Point(206, 17)
        Me.Button1_派生定義保存.Name = "Button1_派生定義保存"
        Me.Button1_派生定義保存.Size = New System.Drawing.Size(48, 25)
        Me.Button1_派生定義保存.TabIndex = 0
        Me.Button1_派生定義保存.Text = "保存"
        Me.Button1_派生定義保存.UseVisualStyleBackColor = True
        '
        'Button_派生定義読込
        '
        Me.Button_派生定義読込.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_派生定義読込.Location = New System.Drawing.Point(89, 17)
        Me.Button_派生定義読込.Name = "Button_派生定義読込"
        Me.Button_派生定義読込.Size = New System.Drawing.Size(51, 25)
        Me.Button_派生定義読込.TabIndex = 0
        Me.Button_派生定義読込.Text = "読込"
        Me.Button_派生定義読込.UseVisualStyleBackColor = True
        '
        'Button_基準定義読込
        '
        Me.Button_基準定義読込.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_基準定義読込.Location = New System.Drawing.Point(7, 3)
        Me.Button_基準定義読込.Name = "Button_基準定義読込"
        Me.Button_基準定義読込.Size = New System.Drawing.Size(66, 42)
        Me.Button_基準定義読込.TabIndex = 0
        Me.Button_基準定義読込.Text = "基準定義読込"
        Me.Button_基準定義読込.UseVisualStyleBackColor = True
        '
        'TabControl_定義
        '
        Me.TabControl_定義.Controls.Add(Me.派生定義)
        Me.TabControl_定義.Controls.Add(Me.基準定義)
        Me.TabControl_定義.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_定義.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_定義.Name = "TabControl_定義"
        Me.TabControl_定義.SelectedIndex = 0
        Me.TabControl_定義.Size = New System.Drawing.Size(351, 593)
        Me.TabControl_定義.TabIndex = 0
        '
        '派生定義
        '
        Me.派生定義.Controls.Add(Me.TreeView_派生定義)
        Me.派生定義.Location = New System.Drawing.Point(4, 22)
        Me.派生定義.Name = "派生定義"
        Me.派生定義.Padding = New System.Windows.Forms.Padding(3)
        Me.派生定義.Size = New System.Drawing.Size(343, 567)
        Me.派生定義.TabIndex = 0
        Me.派生定義.Text = "派生定義"
        Me.派生定義.UseVisualStyleBackColor = True
        '
        'TreeView_派生定義
        '
        Me.TreeView_派生定義.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView_派生定義.Location = New System.Drawing.Point(3, 3)
        Me.TreeView_派生定義.Name = "TreeView_派生定義"
        Me.TreeView_派生定義.Size = New System.Drawing.Size(337, 561)
        Me.TreeView_派生定義.TabIndex = 0
        '
        '基準定義
        '
        Me.基準定義.Controls.Add(Me.TreeView_基準定義)
        Me.基準定義.Location = New System.Drawing.Point(4, 22)
        Me.基準定義.Name = "基準定義"
        Me.基準定義.Padding = New System.Windows.Forms.Padding(3)
        Me.基準定義.Size = New System.Drawing.Size(320, 567)
        Me.基準定義.TabIndex = 1
        Me.基準定義.Text = "基準定義"
        Me.基準定義.UseVisualStyleBackColor = True
        '
        'TreeView_基準定義
        '
        Me.TreeView_基準定義.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView_基準定義.Location = New System.Drawing.Point(3, 3)
        Me.TreeView_基準定義.Name = "TreeView_基準定義"
        Me.TreeView_基準定義.Size = New System.Drawing.Size(314, 561)
        Me.TreeView_基準定義.TabIndex = 0
        '
        'Label_派生ファイル
        '
        Me.Label_派生ファイル.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_派生ファイル.Location = New System.Drawing.Point(87, 5)
        Me.Label_派生ファイル.Name = "Label_派生ファイル"
        Me.Label_派生ファイル.Size = New System.Drawing.Size(177, 39)
        Me.Label_派生ファイル.TabIndex = 1
        Me.Label_派生ファイル.Text = "派生定義"
        '
        'Button_派生定義新規
        '
        Me.Button_派生定義新規.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_派生定義新規.Location = New System.Drawing.Point(146, 17)
        Me.Button_派生定義新規.Name = "Button_派生定義新規"
        Me.Button_派生定義新規.Size = New System.Drawing.Size(54, 25)
        Me.Button_派生定義新規.TabIndex = 0
        Me.Button_派生定義新規.Text = "新規"
        Me.Button_派生定義新規.UseVisualStyleBackColor = True
        '
        'Button_画像読込
        '
        Me.Button_画像読込.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.Button_画像読込.Location = New System.Drawing.Point(133, 0)
        Me.Button_画像読込.Name = "Button_画像読込"
        Me.Button_画像読込.Size = New System.Drawing.Size(80, 36)
        Me.Button_画像読込.TabIndex = 3
        Me.Button_画像読込.Text = "画像読込"
        Me.Button_画像読込.UseVisualStyleBackColor = True
        '
        'View_OCR帳票定義編集
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1246, 645)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "View_OCR帳票定義編集"
        Me.Text = "View_OCR帳票定義編集"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.PictureBox_画像, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.TabControl_定義.ResumeLayout(False)
        Me.派生定義.ResumeLayout(False)
        Me.基準定義.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label_Y座標 As System.Windows.Forms.Label
    Friend WithEvents Label_X座標 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Y座標 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_X座標 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox_画像 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl_定義 As System.Windows.Forms.TabControl
    Friend WithEvents 派生定義 As System.Windows.Forms.TabPage
    Friend WithEvents 基準定義 As System.Windows.Forms.TabPage
    Friend WithEvents TreeView_基準定義 As System.Windows.Forms.TreeView
    Friend WithEvents ComboBox_派生定義 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_基準定義 As System.Windows.Forms.ComboBox
    Friend WithEvents Label_派生定義 As System.Windows.Forms.Label
    Friend WithEvents Label_基準定義 As System.Windows.Forms.Label
    Friend WithEvents TreeView_派生定義 As System.Windows.Forms.TreeView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button_終了 As System.Windows.Forms.Button
    Friend WithEvents Button1_派生定義保存 As System.Windows.Forms.Button
    Friend WithEvents Button_派生定義読込 As System.Windows.Forms.Button
    Friend WithEvents Button_基準定義読込 As System.Windows.Forms.Button
    Friend WithEvents Button_画像読込 As System.Windows.Forms.Button
    Friend WithEvents Button_派生定義新規 As System.Windows.Forms.Button
    Friend WithEvents Label_派生ファイル As System.Windows.Forms.Label
End Class
