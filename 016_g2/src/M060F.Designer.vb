<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class M060F
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        '呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Frame_0 As System.Windows.Forms.Panel
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Public WithEvents CheckBox As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Frame As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents Option_Renamed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Frame_0 = New System.Windows.Forms.Panel
        Me._TreeView_0 = New System.Windows.Forms.TreeView
        Me.CheckBox = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Frame = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.Option_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me._Option_1 = New System.Windows.Forms.RadioButton
        Me._Option_0 = New System.Windows.Forms.RadioButton
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.TreeView = New Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray(Me.components)
        Me._VSE_1.SuspendLayout()
        Me._Frame_0.SuspendLayout()
        CType(Me.CheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Frame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ToolTip1.IsBalloon = True
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me._Frame_0)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(1008, 731)
        Me._VSE_1.TabIndex = 11
        '
        '_Frame_0
        '
        Me._Frame_0.BackColor = System.Drawing.SystemColors.Highlight
        Me._Frame_0.Controls.Add(Me._TreeView_0)
        Me._Frame_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Frame_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame.SetIndex(Me._Frame_0, CType(0, Short))
        Me._Frame_0.Location = New System.Drawing.Point(0, 0)
        Me._Frame_0.Name = "_Frame_0"
        Me._Frame_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_0.Size = New System.Drawing.Size(1004, 727)
        Me._Frame_0.TabIndex = 16
        '
        '_TreeView_0
        '
        Me._TreeView_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TreeView_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._TreeView_0.HideSelection = False
        Me._TreeView_0.Indent = 0
        Me.TreeView.SetIndex(Me._TreeView_0, CType(0, Short))
        Me._TreeView_0.LabelEdit = True
        Me._TreeView_0.Location = New System.Drawing.Point(0, 0)
        Me._TreeView_0.Name = "_TreeView_0"
        Me._TreeView_0.Size = New System.Drawing.Size(1004, 727)
        Me._TreeView_0.TabIndex = 2
        '
        '_Option_1
        '
        Me._Option_1.BackColor = System.Drawing.SystemColors.Window
        Me._Option_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Option_Renamed.SetIndex(Me._Option_1, CType(1, Short))
        Me._Option_1.Location = New System.Drawing.Point(12, 44)
        Me._Option_1.Name = "_Option_1"
        Me._Option_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_1.Size = New System.Drawing.Size(89, 25)
        Me._Option_1.TabIndex = 15
        Me._Option_1.TabStop = True
        Me._Option_1.Text = "編集"
        Me._Option_1.UseVisualStyleBackColor = False
        Me._Option_1.Visible = False
        '
        '_Option_0
        '
        Me._Option_0.BackColor = System.Drawing.SystemColors.Window
        Me._Option_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Option_Renamed.SetIndex(Me._Option_0, CType(0, Short))
        Me._Option_0.Location = New System.Drawing.Point(12, 12)
        Me._Option_0.Name = "_Option_0"
        Me._Option_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_0.Size = New System.Drawing.Size(89, 25)
        Me._Option_0.TabIndex = 14
        Me._Option_0.TabStop = True
        Me._Option_0.Text = "選択"
        Me._Option_0.UseVisualStyleBackColor = False
        Me._Option_0.Visible = False
        '
        'M060F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1008, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._Option_1)
        Me.Controls.Add(Me._Option_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "M060F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "その他保守"
        Me._VSE_1.ResumeLayout(False)
        Me._Frame_0.ResumeLayout(False)
        CType(Me.CheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Frame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
    Public WithEvents _TreeView_0 As System.Windows.Forms.TreeView
    Public WithEvents TreeView As Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray
    Public WithEvents _Option_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option_0 As System.Windows.Forms.RadioButton
End Class
