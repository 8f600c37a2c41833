<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class View_誤認識確認画面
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage_システム = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.PageNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Level = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.定義区分 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.項目名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.画像 = New System.Windows.Forms.DataGridViewImageColumn
        Me.採用文字列 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chk訂正 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.訂正 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.認識文字列１ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.認識文字列２ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button_終了 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage_システム)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1000, 24)
        '
        'TabPage_システム
        '
        Me.TabPage_システム.Name = "TabPage_システム"
        Me.TabPage_システム.Text = "システムで検知した誤認識"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PageNo, Me.Level, Me.定義区分, Me.項目名, Me.画像, Me.採用文字列, Me.chk訂正, Me.訂正, Me.認識文字列１, Me.認識文字列２})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        '
        'columns
        '
        Me.PageNo.HeaderText = "頁"
        Me.PageNo.Name = "PageNo"
        Me.PageNo.ReadOnly = True
        Me.Level.HeaderText = "レベル"
        Me.Level.Name = "Level"
        Me.Level.ReadOnly = True
        Me.定義区分.HeaderText = "定義区分"
        Me.定義区分.Name = "定義区分"
        Me.定義区分.ReadOnly = True
        Me.項目名.HeaderText = "項目名"
        Me.項目名.Name = "項目名"
        Me.項目名.ReadOnly = True
        Me.画像.HeaderText = "画像"
        Me.画像.Name = "画像"
        Me.画像.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.画像.ReadOnly = True
        Me.画像.Width = 300
        Me.採用文字列.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.採用文字列.HeaderText = "採用文字列"
        Me.採用文字列.Name = "採用文字列"
        Me.採用文字列.Width = 250
        Me.chk訂正.HeaderText = "訂正"
        Me.chk訂正.Name = "chk訂正"
        Me.chk訂正.Visible = False
        Me.訂正.HeaderText = "訂正"
        Me.訂正.Name = "訂正"
        Me.訂正.ReadOnly = True
        Me.認識文字列１.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.認識文字列１.HeaderText = "認識文字列１"
        Me.認識文字列１.Name = "認識文字列１"
        Me.認識文字列１.ReadOnly = True
        Me.認識文字列２.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.認識文字列２.HeaderText = "認識文字列２"
        Me.認識文字列２.Name = "認識文字列２"
        Me.認識文字列２.ReadOnly = True
        '
        'Button_終了
        '
        Me.Button_終了.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button_終了.Name = "Button_終了"
        Me.Button_終了.Size = New System.Drawing.Size(1000, 30)
        Me.Button_終了.Text = "確認終了"
        '
        'View_誤認識確認画面
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button_終了)
        Me.Name = "View_誤認識確認画面"
        Me.Text = "誤認識確認"
        Me.TabControl1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_システム As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents PageNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 定義区分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 項目名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 画像 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents 採用文字列 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chk訂正 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 訂正 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 認識文字列１ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 認識文字列２ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button_終了 As System.Windows.Forms.Button
End Class
