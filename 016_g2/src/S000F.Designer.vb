<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S000F
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームはコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _Command_5 As System.Windows.Forms.Button
    Public WithEvents _Command_11 As System.Windows.Forms.Button
    Public WithEvents _Command_20 As System.Windows.Forms.Button
    Public WithEvents _Command_10 As System.Windows.Forms.Button
    Public WithEvents _TextBox_3 As System.Windows.Forms.TextBox
    Public WithEvents _TextBox_2 As System.Windows.Forms.TextBox
    Public WithEvents _TextBox_1 As System.Windows.Forms.TextBox
    Public WithEvents _TextBox_0 As System.Windows.Forms.TextBox
    Public WithEvents Combo As System.Windows.Forms.ComboBox
    Public WithEvents _Label_5 As System.Windows.Forms.Label
    Public WithEvents _Label_11 As System.Windows.Forms.Label
    Public WithEvents _Label_20 As System.Windows.Forms.Label
    Public WithEvents _Label_10 As System.Windows.Forms.Label
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Public WithEvents _Label_0 As System.Windows.Forms.Label
    Public WithEvents _TextBox_7 As System.Windows.Forms.TextBox
    Public WithEvents _Label_7 As System.Windows.Forms.Label
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents TextBox As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel
        Me._Command_0 = New System.Windows.Forms.Button
        Me._Command_1 = New System.Windows.Forms.Button
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Label_41 = New System.Windows.Forms.Label
        Me._Label_40 = New System.Windows.Forms.Label
        Me._Command_41 = New System.Windows.Forms.Button
        Me._Command_40 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me._Label_30 = New System.Windows.Forms.Label
        Me._Command_30 = New System.Windows.Forms.Button
        Me._Label_7 = New System.Windows.Forms.Label
        Me._TextBox_7 = New System.Windows.Forms.TextBox
        Me._Label_0 = New System.Windows.Forms.Label
        Me._TextBox_3 = New System.Windows.Forms.TextBox
        Me._TextBox_2 = New System.Windows.Forms.TextBox
        Me._TextBox_1 = New System.Windows.Forms.TextBox
        Me._TextBox_0 = New System.Windows.Forms.TextBox
        Me._Command_5 = New System.Windows.Forms.Button
        Me._Command_11 = New System.Windows.Forms.Button
        Me._Command_20 = New System.Windows.Forms.Button
        Me._Command_10 = New System.Windows.Forms.Button
        Me.Combo = New System.Windows.Forms.ComboBox
        Me._Label_5 = New System.Windows.Forms.Label
        Me._Label_11 = New System.Windows.Forms.Label
        Me._Label_20 = New System.Windows.Forms.Label
        Me._Label_10 = New System.Windows.Forms.Label
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.TextBox = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me._VSE_0.SuspendLayout()
        Me._VSE_1.SuspendLayout()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ToolTip1.IsBalloon = True
        '
        '_VSE_0
        '
        Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(751, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 493)
        Me._VSE_0.TabIndex = 11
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
        Me._Command_0.TabIndex = 0
        Me._Command_0.Text = "OK"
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
        Me._Command_1.TabIndex = 1
        Me._Command_1.Text = "ｷｬﾝｾﾙ"
        Me._Command_1.UseVisualStyleBackColor = False
        '
        '_VSE_1
        '
        Me._VSE_1.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_1.Controls.Add(Me._Label_41)
        Me._VSE_1.Controls.Add(Me._Label_40)
        Me._VSE_1.Controls.Add(Me._Command_41)
        Me._VSE_1.Controls.Add(Me._Command_40)
        Me._VSE_1.Controls.Add(Me.Label1)
        Me._VSE_1.Controls.Add(Me._Label_30)
        Me._VSE_1.Controls.Add(Me._Command_30)
        Me._VSE_1.Controls.Add(Me._Label_7)
        Me._VSE_1.Controls.Add(Me._TextBox_7)
        Me._VSE_1.Controls.Add(Me._Label_0)
        Me._VSE_1.Controls.Add(Me._TextBox_3)
        Me._VSE_1.Controls.Add(Me._TextBox_2)
        Me._VSE_1.Controls.Add(Me._TextBox_1)
        Me._VSE_1.Controls.Add(Me._TextBox_0)
        Me._VSE_1.Controls.Add(Me._Command_5)
        Me._VSE_1.Controls.Add(Me._Command_11)
        Me._VSE_1.Controls.Add(Me._Command_20)
        Me._VSE_1.Controls.Add(Me._Command_10)
        Me._VSE_1.Controls.Add(Me.Combo)
        Me._VSE_1.Controls.Add(Me._Label_5)
        Me._VSE_1.Controls.Add(Me._Label_11)
        Me._VSE_1.Controls.Add(Me._Label_20)
        Me._VSE_1.Controls.Add(Me._Label_10)
        Me._VSE_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._VSE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Location = New System.Drawing.Point(0, 0)
        Me._VSE_1.Name = "_VSE_1"
        Me._VSE_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_1.Size = New System.Drawing.Size(860, 493)
        Me._VSE_1.TabIndex = 12
        '
        '_Label_41
        '
        Me._Label_41.BackColor = System.Drawing.SystemColors.Control
        Me._Label_41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_41, CType(41, Short))
        Me._Label_41.Location = New System.Drawing.Point(175, 433)
        Me._Label_41.Name = "_Label_41"
        Me._Label_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_41.Size = New System.Drawing.Size(561, 41)
        Me._Label_41.TabIndex = 30
        Me._Label_41.Text = "指定したﾏｽﾀｰ保守ﾃﾞｰﾀをｲﾝﾎﾟｰﾄします。"
        '
        '_Label_40
        '
        Me._Label_40.BackColor = System.Drawing.SystemColors.Control
        Me._Label_40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_40, CType(40, Short))
        Me._Label_40.Location = New System.Drawing.Point(175, 384)
        Me._Label_40.Name = "_Label_40"
        Me._Label_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_40.Size = New System.Drawing.Size(561, 41)
        Me._Label_40.TabIndex = 29
        Me._Label_40.Text = "指定したﾏｽﾀｰ保守ﾃﾞｰﾀをｴｸｽﾎﾟｰﾄします。"
        '
        '_Command_41
        '
        Me._Command_41.BackColor = System.Drawing.SystemColors.Control
        Me._Command_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_41, CType(41, Short))
        Me._Command_41.Location = New System.Drawing.Point(16, 433)
        Me._Command_41.Name = "_Command_41"
        Me._Command_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_41.Size = New System.Drawing.Size(153, 25)
        Me._Command_41.TabIndex = 28
        Me._Command_41.Text = "保守ﾃﾞｰﾀのｲﾝﾎﾟｰﾄ"
        Me._Command_41.UseVisualStyleBackColor = False
        '
        '_Command_40
        '
        Me._Command_40.BackColor = System.Drawing.SystemColors.Control
        Me._Command_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_40, CType(40, Short))
        Me._Command_40.Location = New System.Drawing.Point(16, 384)
        Me._Command_40.Name = "_Command_40"
        Me._Command_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_40.Size = New System.Drawing.Size(153, 25)
        Me._Command_40.TabIndex = 27
        Me._Command_40.Text = "保守ﾃﾞｰﾀのｴｸｽﾎﾟｰﾄ"
        Me._Command_40.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(215, 137)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(522, 25)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "2版以降　注意）他のﾏｼﾝでｼｽﾃﾑを起動されていないのを確認して実行してください。"
        Me.Label1.Visible = False
        '
        '_Label_30
        '
        Me._Label_30.BackColor = System.Drawing.SystemColors.Control
        Me._Label_30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_30, CType(30, Short))
        Me._Label_30.Location = New System.Drawing.Point(175, 323)
        Me._Label_30.Name = "_Label_30"
        Me._Label_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_30.Size = New System.Drawing.Size(561, 41)
        Me._Label_30.TabIndex = 25
        Me._Label_30.Text = "定期的にﾃﾞｰﾀの最適化を実行してください。　（ﾃﾞｰﾀﾍﾞｰｽのｻｲｽﾞが大きくなった場合に実行し" & _
            "てください。）"
        '
        '_Command_30
        '
        Me._Command_30.BackColor = System.Drawing.SystemColors.Control
        Me._Command_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_30, CType(30, Short))
        Me._Command_30.Location = New System.Drawing.Point(16, 323)
        Me._Command_30.Name = "_Command_30"
        Me._Command_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_30.Size = New System.Drawing.Size(153, 25)
        Me._Command_30.TabIndex = 24
        Me._Command_30.Text = "ﾃﾞｰﾀの最適化"
        Me._Command_30.UseVisualStyleBackColor = False
        '
        '_Label_7
        '
        Me._Label_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label_7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_7, CType(7, Short))
        Me._Label_7.Location = New System.Drawing.Point(16, 113)
        Me._Label_7.Name = "_Label_7"
        Me._Label_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_7.Size = New System.Drawing.Size(153, 18)
        Me._Label_7.TabIndex = 23
        Me._Label_7.Text = "ｻｰﾊﾞｰ名："
        Me._Label_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._Label_7.Visible = False
        '
        '_TextBox_7
        '
        Me.TextBox.SetIndex(Me._TextBox_7, CType(7, Short))
        Me._TextBox_7.Location = New System.Drawing.Point(175, 112)
        Me._TextBox_7.Name = "_TextBox_7"
        Me._TextBox_7.Size = New System.Drawing.Size(204, 19)
        Me._TextBox_7.TabIndex = 22
        Me._TextBox_7.Visible = False
        '
        '_Label_0
        '
        Me._Label_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_0, CType(0, Short))
        Me._Label_0.Location = New System.Drawing.Point(16, 41)
        Me._Label_0.Name = "_Label_0"
        Me._Label_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_0.Size = New System.Drawing.Size(153, 18)
        Me._Label_0.TabIndex = 21
        Me._Label_0.Text = "ﾃﾞｰﾀの種類："
        Me._Label_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_TextBox_3
        '
        Me.TextBox.SetIndex(Me._TextBox_3, CType(3, Short))
        Me._TextBox_3.Location = New System.Drawing.Point(175, 137)
        Me._TextBox_3.Name = "_TextBox_3"
        Me._TextBox_3.Size = New System.Drawing.Size(18, 19)
        Me._TextBox_3.TabIndex = 20
        Me._TextBox_3.Visible = False
        '
        '_TextBox_2
        '
        Me.TextBox.SetIndex(Me._TextBox_2, CType(2, Short))
        Me._TextBox_2.Location = New System.Drawing.Point(151, 137)
        Me._TextBox_2.Name = "_TextBox_2"
        Me._TextBox_2.Size = New System.Drawing.Size(18, 19)
        Me._TextBox_2.TabIndex = 19
        Me._TextBox_2.Visible = False
        '
        '_TextBox_1
        '
        Me.TextBox.SetIndex(Me._TextBox_1, CType(1, Short))
        Me._TextBox_1.Location = New System.Drawing.Point(127, 137)
        Me._TextBox_1.Name = "_TextBox_1"
        Me._TextBox_1.Size = New System.Drawing.Size(18, 19)
        Me._TextBox_1.TabIndex = 18
        Me._TextBox_1.Visible = False
        '
        '_TextBox_0
        '
        Me.TextBox.SetIndex(Me._TextBox_0, CType(0, Short))
        Me._TextBox_0.Location = New System.Drawing.Point(103, 137)
        Me._TextBox_0.Name = "_TextBox_0"
        Me._TextBox_0.Size = New System.Drawing.Size(18, 19)
        Me._TextBox_0.TabIndex = 17
        Me._TextBox_0.Visible = False
        '
        '_Command_5
        '
        Me._Command_5.BackColor = System.Drawing.SystemColors.Control
        Me._Command_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_5, CType(5, Short))
        Me._Command_5.Location = New System.Drawing.Point(16, 97)
        Me._Command_5.Name = "_Command_5"
        Me._Command_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_5.Size = New System.Drawing.Size(153, 25)
        Me._Command_5.TabIndex = 2
        Me._Command_5.Text = "ﾃﾞｰﾀﾍﾞｰｽの選択"
        Me._Command_5.UseVisualStyleBackColor = False
        Me._Command_5.Visible = False
        '
        '_Command_11
        '
        Me._Command_11.BackColor = System.Drawing.SystemColors.Control
        Me._Command_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_11, CType(11, Short))
        Me._Command_11.Location = New System.Drawing.Point(16, 216)
        Me._Command_11.Name = "_Command_11"
        Me._Command_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_11.Size = New System.Drawing.Size(153, 25)
        Me._Command_11.TabIndex = 4
        Me._Command_11.Text = "ﾃﾞｰﾀのﾘｽﾄｱ"
        Me._Command_11.UseVisualStyleBackColor = False
        '
        '_Command_20
        '
        Me._Command_20.BackColor = System.Drawing.SystemColors.Control
        Me._Command_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_20, CType(20, Short))
        Me._Command_20.Location = New System.Drawing.Point(16, 272)
        Me._Command_20.Name = "_Command_20"
        Me._Command_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_20.Size = New System.Drawing.Size(153, 25)
        Me._Command_20.TabIndex = 5
        Me._Command_20.Text = "作業領域のｸﾘｱ"
        Me._Command_20.UseVisualStyleBackColor = False
        '
        '_Command_10
        '
        Me._Command_10.BackColor = System.Drawing.SystemColors.Control
        Me._Command_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_10, CType(10, Short))
        Me._Command_10.Location = New System.Drawing.Point(16, 168)
        Me._Command_10.Name = "_Command_10"
        Me._Command_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_10.Size = New System.Drawing.Size(153, 25)
        Me._Command_10.TabIndex = 3
        Me._Command_10.Text = "ﾃﾞｰﾀのﾊﾞｯｸｱｯﾌﾟ"
        Me._Command_10.UseVisualStyleBackColor = False
        '
        'Combo
        '
        Me.Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo.Enabled = False
        Me.Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.Items.AddRange(New Object() {"Access (accdb)", "SQL Server(local)", "SQL Server"})
        Me.Combo.Location = New System.Drawing.Point(175, 39)
        Me.Combo.Name = "Combo"
        Me.Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo.Size = New System.Drawing.Size(204, 20)
        Me.Combo.TabIndex = 6
        Me.Combo.Tag = "ﾃﾞｰﾀﾍﾞｰｽ："
        '
        '_Label_5
        '
        Me._Label_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_5, CType(5, Short))
        Me._Label_5.Location = New System.Drawing.Point(175, 97)
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_5.Size = New System.Drawing.Size(561, 25)
        Me._Label_5.TabIndex = 16
        Me._Label_5.Visible = False
        '
        '_Label_11
        '
        Me._Label_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_11, CType(11, Short))
        Me._Label_11.Location = New System.Drawing.Point(176, 216)
        Me._Label_11.Name = "_Label_11"
        Me._Label_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_11.Size = New System.Drawing.Size(561, 41)
        Me._Label_11.TabIndex = 15
        Me._Label_11.Text = "ﾊﾞｯｸｱｯﾌﾟをしたﾃﾞｰﾀより復元します。"
        '
        '_Label_20
        '
        Me._Label_20.BackColor = System.Drawing.SystemColors.Control
        Me._Label_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_20, CType(20, Short))
        Me._Label_20.Location = New System.Drawing.Point(176, 272)
        Me._Label_20.Name = "_Label_20"
        Me._Label_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_20.Size = New System.Drawing.Size(561, 41)
        Me._Label_20.TabIndex = 14
        Me._Label_20.Text = "作業領域をｸﾘｱします。（ﾃﾞｰﾀﾍﾞｰｽのｻｲｽﾞが大きくなった場合に最適化の前に実行してください" & _
            "。）"
        '
        '_Label_10
        '
        Me._Label_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_10, CType(10, Short))
        Me._Label_10.Location = New System.Drawing.Point(176, 168)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_10.Size = New System.Drawing.Size(561, 41)
        Me._Label_10.TabIndex = 13
        Me._Label_10.Text = "定期的にﾃﾞｰﾀのﾊﾞｯｸｱｯﾌﾟを実行してください。"
        '
        'S000F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(860, 493)
        Me.Controls.Add(Me._VSE_0)
        Me.Controls.Add(Me._VSE_1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(876, 530)
        Me.Name = "S000F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ｼｽﾃﾑ関連"
        Me._VSE_0.ResumeLayout(False)
        Me._VSE_1.ResumeLayout(False)
        Me._VSE_1.PerformLayout()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents _Label_30 As System.Windows.Forms.Label
    Public WithEvents _Command_30 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _Command_41 As System.Windows.Forms.Button
    Public WithEvents _Command_40 As System.Windows.Forms.Button
    Public WithEvents _Label_40 As System.Windows.Forms.Label
    Public WithEvents _Label_41 As System.Windows.Forms.Label
#End Region
End Class
