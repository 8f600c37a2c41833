<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class P100F
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _ListView_0 As System.Windows.Forms.ListView
    Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Label_3 As System.Windows.Forms.Label
    Public WithEvents _Option0_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option0_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Command_10 As System.Windows.Forms.Button
    Public WithEvents _Label_0 As System.Windows.Forms.Label
    Public WithEvents _Label_1 As System.Windows.Forms.Label
    Public WithEvents _Label_2 As System.Windows.Forms.Label
    Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Combo_0 As System.Windows.Forms.ComboBox
    Public WithEvents _Label_4 As System.Windows.Forms.Label
    Public WithEvents _Label_5 As System.Windows.Forms.Label
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents ImText As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents ListView As Microsoft.VisualBasic.Compatibility.VB6.ListViewArray
    Public WithEvents Option0 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel()
        Me._Command_4 = New System.Windows.Forms.Button()
        Me._Command_3 = New System.Windows.Forms.Button()
        Me._Command_2 = New System.Windows.Forms.Button()
        Me._Command_0 = New System.Windows.Forms.Button()
        Me._Command_1 = New System.Windows.Forms.Button()
        Me._ListView_0 = New System.Windows.Forms.ListView()
        Me._ImNumber_1 = New System.Windows.Forms.NumericUpDown()
        Me._Option1_0 = New System.Windows.Forms.RadioButton()
        Me._Option1_1 = New System.Windows.Forms.RadioButton()
        Me._Label_3 = New System.Windows.Forms.Label()
        Me._ImNumber_0 = New System.Windows.Forms.NumericUpDown()
        Me._Option0_1 = New System.Windows.Forms.RadioButton()
        Me._Option0_0 = New System.Windows.Forms.RadioButton()
        Me._Command_10 = New System.Windows.Forms.Button()
        Me._Label_0 = New System.Windows.Forms.Label()
        Me._Label_1 = New System.Windows.Forms.Label()
        Me._Label_2 = New System.Windows.Forms.Label()
        Me._ImText_0 = New System.Windows.Forms.TextBox()
        Me._Option2_1 = New System.Windows.Forms.RadioButton()
        Me._Option2_0 = New System.Windows.Forms.RadioButton()
        Me._Combo_0 = New System.Windows.Forms.ComboBox()
        Me._Label_4 = New System.Windows.Forms.Label()
        Me._Label_5 = New System.Windows.Forms.Label()
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.ImText = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.ListView = New Microsoft.VisualBasic.Compatibility.VB6.ListViewArray(Me.components)
        Me.Option0 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._VSE_0.SuspendLayout()
        CType(Me._ImNumber_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        '_VSE_0
        '
        Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_0.Controls.Add(Me._Command_4)
        Me._VSE_0.Controls.Add(Me._Command_3)
        Me._VSE_0.Controls.Add(Me._Command_2)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(625, 0)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 447)
        Me._VSE_0.TabIndex = 2
        '
        '_Command_4
        '
        Me._Command_4.BackColor = System.Drawing.SystemColors.Control
        Me._Command_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_4, CType(4, Short))
        Me._Command_4.Location = New System.Drawing.Point(8, 104)
        Me._Command_4.Name = "_Command_4"
        Me._Command_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_4.Size = New System.Drawing.Size(90, 25)
        Me._Command_4.TabIndex = 4
        Me._Command_4.Text = "更新"
        Me._Command_4.UseVisualStyleBackColor = False
        '
        '_Command_3
        '
        Me._Command_3.BackColor = System.Drawing.SystemColors.Control
        Me._Command_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_3, CType(3, Short))
        Me._Command_3.Location = New System.Drawing.Point(8, 240)
        Me._Command_3.Name = "_Command_3"
        Me._Command_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_3.Size = New System.Drawing.Size(90, 25)
        Me._Command_3.TabIndex = 3
        Me._Command_3.Text = "解除"
        Me._Command_3.UseVisualStyleBackColor = False
        '
        '_Command_2
        '
        Me._Command_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_2, CType(2, Short))
        Me._Command_2.Location = New System.Drawing.Point(7, 209)
        Me._Command_2.Name = "_Command_2"
        Me._Command_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_2.Size = New System.Drawing.Size(90, 25)
        Me._Command_2.TabIndex = 2
        Me._Command_2.Text = "設定"
        Me._Command_2.UseVisualStyleBackColor = False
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
        '_ListView_0
        '
        Me._ListView_0.AllowColumnReorder = True
        Me._ListView_0.AllowDrop = True
        Me._ListView_0.BackColor = System.Drawing.SystemColors.Window
        Me._ListView_0.CheckBoxes = True
        Me._ListView_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._ListView_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._ListView_0.FullRowSelect = True
        Me._ListView_0.HideSelection = False
        Me.ListView.SetIndex(Me._ListView_0, CType(0, Short))
        Me._ListView_0.Location = New System.Drawing.Point(0, 0)
        Me._ListView_0.Name = "_ListView_0"
        Me._ListView_0.Size = New System.Drawing.Size(281, 443)
        Me._ListView_0.TabIndex = 25
        Me._ListView_0.UseCompatibleStateImageBehavior = False
        Me._ListView_0.View = System.Windows.Forms.View.Details
        '
        '_ImNumber_1
        '
        Me._ImNumber_1.Location = New System.Drawing.Point(117, 68)
        Me._ImNumber_1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me._ImNumber_1.Name = "_ImNumber_1"
        Me._ImNumber_1.Size = New System.Drawing.Size(89, 19)
        Me._ImNumber_1.TabIndex = 10
        Me._ImNumber_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ImNumber_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '_Option1_0
        '
        Me._Option1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
        Me._Option1_0.Location = New System.Drawing.Point(13, 40)
        Me._Option1_0.Name = "_Option1_0"
        Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_0.Size = New System.Drawing.Size(81, 25)
        Me._Option1_0.TabIndex = 7
        Me._Option1_0.TabStop = True
        Me._Option1_0.Text = "する"
        Me._Option1_0.UseVisualStyleBackColor = False
        '
        '_Option1_1
        '
        Me._Option1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
        Me._Option1_1.Location = New System.Drawing.Point(99, 40)
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_1.Size = New System.Drawing.Size(81, 25)
        Me._Option1_1.TabIndex = 6
        Me._Option1_1.TabStop = True
        Me._Option1_1.Text = "しない"
        Me._Option1_1.UseVisualStyleBackColor = False
        '
        '_Label_3
        '
        Me._Label_3.BackColor = System.Drawing.Color.Transparent
        Me._Label_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_3, CType(3, Short))
        Me._Label_3.Location = New System.Drawing.Point(37, 68)
        Me._Label_3.Name = "_Label_3"
        Me._Label_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_3.Size = New System.Drawing.Size(80, 17)
        Me._Label_3.TabIndex = 9
        Me._Label_3.Text = "開始番号："
        Me._Label_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_ImNumber_0
        '
        Me._ImNumber_0.Location = New System.Drawing.Point(116, 65)
        Me._ImNumber_0.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me._ImNumber_0.Name = "_ImNumber_0"
        Me._ImNumber_0.Size = New System.Drawing.Size(89, 19)
        Me._ImNumber_0.TabIndex = 18
        Me._ImNumber_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._ImNumber_0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '_Option0_1
        '
        Me._Option0_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option0_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option0.SetIndex(Me._Option0_1, CType(1, Short))
        Me._Option0_1.Location = New System.Drawing.Point(99, 39)
        Me._Option0_1.Name = "_Option0_1"
        Me._Option0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option0_1.Size = New System.Drawing.Size(81, 25)
        Me._Option0_1.TabIndex = 14
        Me._Option0_1.TabStop = True
        Me._Option0_1.Text = "しない"
        Me._Option0_1.UseVisualStyleBackColor = False
        '
        '_Option0_0
        '
        Me._Option0_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option0_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option0_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option0.SetIndex(Me._Option0_0, CType(0, Short))
        Me._Option0_0.Location = New System.Drawing.Point(12, 39)
        Me._Option0_0.Name = "_Option0_0"
        Me._Option0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option0_0.Size = New System.Drawing.Size(81, 25)
        Me._Option0_0.TabIndex = 13
        Me._Option0_0.TabStop = True
        Me._Option0_0.Text = "する"
        Me._Option0_0.UseVisualStyleBackColor = False
        '
        '_Command_10
        '
        Me._Command_10.BackColor = System.Drawing.SystemColors.Control
        Me._Command_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_10, CType(10, Short))
        Me._Command_10.Location = New System.Drawing.Point(228, 123)
        Me._Command_10.Name = "_Command_10"
        Me._Command_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_10.Size = New System.Drawing.Size(90, 25)
        Me._Command_10.TabIndex = 11
        Me._Command_10.Text = "出力設定"
        Me._Command_10.UseVisualStyleBackColor = False
        '
        '_Label_0
        '
        Me._Label_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_0, CType(0, Short))
        Me._Label_0.Location = New System.Drawing.Point(116, 95)
        Me._Label_0.Name = "_Label_0"
        Me._Label_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_0.Size = New System.Drawing.Size(201, 25)
        Me._Label_0.TabIndex = 17
        Me._Label_0.Tag = "付番方法："
        '
        '_Label_1
        '
        Me._Label_1.BackColor = System.Drawing.Color.Transparent
        Me._Label_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_1, CType(1, Short))
        Me._Label_1.Location = New System.Drawing.Point(36, 67)
        Me._Label_1.Name = "_Label_1"
        Me._Label_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_1.Size = New System.Drawing.Size(80, 17)
        Me._Label_1.TabIndex = 16
        Me._Label_1.Text = "開始番号："
        Me._Label_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_2
        '
        Me._Label_2.BackColor = System.Drawing.Color.Transparent
        Me._Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_2, CType(2, Short))
        Me._Label_2.Location = New System.Drawing.Point(36, 95)
        Me._Label_2.Name = "_Label_2"
        Me._Label_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_2.Size = New System.Drawing.Size(80, 17)
        Me._Label_2.TabIndex = 15
        Me._Label_2.Text = "付番方法："
        Me._Label_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_ImText_0
        '
        Me.ImText.SetIndex(Me._ImText_0, CType(0, Short))
        Me._ImText_0.Location = New System.Drawing.Point(116, 102)
        Me._ImText_0.Name = "_ImText_0"
        Me._ImText_0.Size = New System.Drawing.Size(201, 19)
        Me._ImText_0.TabIndex = 25
        '
        '_Option2_1
        '
        Me._Option2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
        Me._Option2_1.Location = New System.Drawing.Point(99, 46)
        Me._Option2_1.Name = "_Option2_1"
        Me._Option2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_1.Size = New System.Drawing.Size(81, 25)
        Me._Option2_1.TabIndex = 21
        Me._Option2_1.TabStop = True
        Me._Option2_1.Text = "しない"
        Me._Option2_1.UseVisualStyleBackColor = False
        '
        '_Option2_0
        '
        Me._Option2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
        Me._Option2_0.Location = New System.Drawing.Point(13, 46)
        Me._Option2_0.Name = "_Option2_0"
        Me._Option2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_0.Size = New System.Drawing.Size(81, 25)
        Me._Option2_0.TabIndex = 20
        Me._Option2_0.TabStop = True
        Me._Option2_0.Text = "する"
        Me._Option2_0.UseVisualStyleBackColor = False
        '
        '_Combo_0
        '
        Me._Combo_0.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_0.Enabled = False
        Me._Combo_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_0, CType(0, Short))
        Me._Combo_0.Location = New System.Drawing.Point(117, 74)
        Me._Combo_0.Name = "_Combo_0"
        Me._Combo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_0.Size = New System.Drawing.Size(200, 20)
        Me._Combo_0.TabIndex = 19
        Me._Combo_0.Tag = "目次の種類："
        '
        '_Label_4
        '
        Me._Label_4.BackColor = System.Drawing.Color.Transparent
        Me._Label_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_4, CType(4, Short))
        Me._Label_4.Location = New System.Drawing.Point(37, 74)
        Me._Label_4.Name = "_Label_4"
        Me._Label_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_4.Size = New System.Drawing.Size(80, 17)
        Me._Label_4.TabIndex = 24
        Me._Label_4.Text = "作成先："
        Me._Label_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_5
        '
        Me._Label_5.BackColor = System.Drawing.Color.Transparent
        Me._Label_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_5, CType(5, Short))
        Me._Label_5.Location = New System.Drawing.Point(37, 102)
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_5.Size = New System.Drawing.Size(80, 17)
        Me._Label_5.TabIndex = 23
        Me._Label_5.Text = "ﾀﾌﾞﾘｰﾀﾞｰ："
        Me._Label_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me._ListView_0)
        Me.SplitContainer1.Size = New System.Drawing.Size(625, 447)
        Me.SplitContainer1.SplitterDistance = 336
        Me.SplitContainer1.TabIndex = 4
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel1.Controls.Add(Me._ImNumber_0)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Option0_0)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Option0_1)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label_2)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label_1)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Command_10)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label_0)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(336, 447)
        Me.SplitContainer2.SplitterDistance = 156
        Me.SplitContainer2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 25)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "ﾍﾟｰｼﾞ番号の更新"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer3.Panel1.Controls.Add(Me._ImNumber_1)
        Me.SplitContainer3.Panel1.Controls.Add(Me._Option1_0)
        Me.SplitContainer3.Panel1.Controls.Add(Me._Label_3)
        Me.SplitContainer3.Panel1.Controls.Add(Me._Option1_1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer3.Panel2.Controls.Add(Me._ImText_0)
        Me.SplitContainer3.Panel2.Controls.Add(Me._Option2_0)
        Me.SplitContainer3.Panel2.Controls.Add(Me._Option2_1)
        Me.SplitContainer3.Panel2.Controls.Add(Me._Label_5)
        Me.SplitContainer3.Panel2.Controls.Add(Me._Label_4)
        Me.SplitContainer3.Panel2.Controls.Add(Me._Combo_0)
        Me.SplitContainer3.Size = New System.Drawing.Size(336, 287)
        Me.SplitContainer3.SplitterDistance = 108
        Me.SplitContainer3.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 25)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "ﾀｲﾄﾙ番号の更新"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(14, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 25)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "目次の更新"
        '
        'P100F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(734, 447)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "P100F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "ﾍﾟｰｼﾞ番号、ﾀｲﾄﾙ番号の更新　（目次の更新）"
        Me._VSE_0.ResumeLayout(False)
        CType(Me._ImNumber_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _ImNumber_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImText_0 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _Command_3 As System.Windows.Forms.Button
    Public WithEvents _Command_2 As System.Windows.Forms.Button
    Public WithEvents _Command_4 As System.Windows.Forms.Button
End Class
