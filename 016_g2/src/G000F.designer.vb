<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class G000F
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで必要です。"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    Public WithEvents _Combo_200 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_600 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_300 As System.Windows.Forms.ComboBox
    Public WithEvents _Check_200 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_201 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_300 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_600 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_301 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_2 As System.Windows.Forms.Label
    Public WithEvents _Label_4 As System.Windows.Forms.Label
    Public WithEvents _Label_10 As System.Windows.Forms.Label
    Public WithEvents _Label_5 As System.Windows.Forms.Label
    Public WithEvents _Label_6 As System.Windows.Forms.Label
    Public WithEvents Check As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents imText As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents VSIT As Microsoft.VisualBasic.Compatibility.VB6.TabControlArray 'ﾀﾌﾞｺﾝﾄﾛｰﾙ配列
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents _ImDate_201 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _ImDate_200 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _ImText_600 As System.Windows.Forms.TextBox
    Friend WithEvents _ImNumber_301 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _ImNumber_300 As System.Windows.Forms.NumericUpDown
    Public WithEvents _TDBGrid_0 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents _TDBGrid_0_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents _Label_8 As System.Windows.Forms.Label
    Public WithEvents _Label_12 As System.Windows.Forms.Label
    Public WithEvents _Label_15 As System.Windows.Forms.Label
    Public WithEvents _Check_10 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_610 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_210 As System.Windows.Forms.CheckBox
    Friend WithEvents _ImDate_211 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _ImDate_210 As System.Windows.Forms.DateTimePicker
    Public WithEvents _Check_211 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_3 As System.Windows.Forms.Label
    Friend WithEvents _ImText_610 As System.Windows.Forms.TextBox
    Public WithEvents _Combo_10 As System.Windows.Forms.ComboBox
    Public WithEvents _Check_12 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_620 As System.Windows.Forms.CheckBox
    Public WithEvents _Check_11 As System.Windows.Forms.CheckBox
    Public WithEvents _Label_16 As System.Windows.Forms.Label
    Public WithEvents _Label_17 As System.Windows.Forms.Label
    Public WithEvents _Label_18 As System.Windows.Forms.Label
    Friend WithEvents _ImText_620 As System.Windows.Forms.TextBox
    Public WithEvents _Combo_12 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ' メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    ' Windows フォーム デザイナを使用して変更できます。  
    ' コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_0 = New System.Windows.Forms.Panel()
        Me._Command_1 = New System.Windows.Forms.Button()
        Me._Command_0 = New System.Windows.Forms.Button()
        Me._Combo_200 = New System.Windows.Forms.ComboBox()
        Me._Combo_600 = New System.Windows.Forms.ComboBox()
        Me._Combo_300 = New System.Windows.Forms.ComboBox()
        Me._Check_200 = New System.Windows.Forms.CheckBox()
        Me._Check_201 = New System.Windows.Forms.CheckBox()
        Me._Check_300 = New System.Windows.Forms.CheckBox()
        Me._Check_600 = New System.Windows.Forms.CheckBox()
        Me._Check_301 = New System.Windows.Forms.CheckBox()
        Me._Label_2 = New System.Windows.Forms.Label()
        Me._Label_4 = New System.Windows.Forms.Label()
        Me._Label_10 = New System.Windows.Forms.Label()
        Me._Label_5 = New System.Windows.Forms.Label()
        Me._Label_6 = New System.Windows.Forms.Label()
        Me.Check = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me._Check_12 = New System.Windows.Forms.CheckBox()
        Me._Check_620 = New System.Windows.Forms.CheckBox()
        Me._Check_11 = New System.Windows.Forms.CheckBox()
        Me._Check_211 = New System.Windows.Forms.CheckBox()
        Me._Check_10 = New System.Windows.Forms.CheckBox()
        Me._Check_610 = New System.Windows.Forms.CheckBox()
        Me._Check_210 = New System.Windows.Forms.CheckBox()
        Me.Combo = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me._Combo_12 = New System.Windows.Forms.ComboBox()
        Me._Combo_11 = New System.Windows.Forms.ComboBox()
        Me._Combo_10 = New System.Windows.Forms.ComboBox()
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.imText = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me._ImText_620 = New System.Windows.Forms.TextBox()
        Me._ImText_610 = New System.Windows.Forms.TextBox()
        Me._ImText_600 = New System.Windows.Forms.TextBox()
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me._Label_16 = New System.Windows.Forms.Label()
        Me._Label_17 = New System.Windows.Forms.Label()
        Me._Label_18 = New System.Windows.Forms.Label()
        Me._Label_3 = New System.Windows.Forms.Label()
        Me._Label_8 = New System.Windows.Forms.Label()
        Me._Label_12 = New System.Windows.Forms.Label()
        Me._Label_15 = New System.Windows.Forms.Label()
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.TabControlArray(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me._ImDate_211 = New System.Windows.Forms.DateTimePicker()
        Me._ImDate_210 = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._ImDate_201 = New System.Windows.Forms.DateTimePicker()
        Me._ImNumber_301 = New System.Windows.Forms.NumericUpDown()
        Me._ImNumber_300 = New System.Windows.Forms.NumericUpDown()
        Me._ImDate_200 = New System.Windows.Forms.DateTimePicker()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me._TDBGrid_0 = New FarPoint.Win.Spread.FpSpread()
        Me._TDBGrid_0_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._VSE_0.SuspendLayout()
        CType(Me.Check, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me._ImNumber_301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._ImNumber_300, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me._TDBGrid_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TDBGrid_0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        '_VSE_0
        '
        Me._VSE_0.BackColor = System.Drawing.SystemColors.Control
        Me._VSE_0.Controls.Add(Me._Command_1)
        Me._VSE_0.Controls.Add(Me._Command_0)
        Me._VSE_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSE_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._VSE_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VSE.SetIndex(Me._VSE_0, CType(0, Short))
        Me._VSE_0.Location = New System.Drawing.Point(883, 6)
        Me._VSE_0.Name = "_VSE_0"
        Me._VSE_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSE_0.Size = New System.Drawing.Size(109, 494)
        Me._VSE_0.TabIndex = 0
        '
        '_Command_1
        '
        Me._Command_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command_1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._Command_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command_Renamed.SetIndex(Me._Command_1, CType(1, Short))
        Me._Command_1.Location = New System.Drawing.Point(8, 48)
        Me._Command_1.Name = "_Command_1"
        Me._Command_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command_1.Size = New System.Drawing.Size(90, 25)
        Me._Command_1.TabIndex = 2
        Me._Command_1.Text = "検索終了"
        Me._Command_1.UseVisualStyleBackColor = False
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
        Me._Command_0.TabIndex = 1
        Me._Command_0.Text = "検索実行"
        Me._Command_0.UseVisualStyleBackColor = False
        '
        '_Combo_200
        '
        Me._Combo_200.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_200.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_200.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_200, CType(200, Short))
        Me._Combo_200.Location = New System.Drawing.Point(179, 37)
        Me._Combo_200.Name = "_Combo_200"
        Me._Combo_200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_200.Size = New System.Drawing.Size(153, 20)
        Me._Combo_200.TabIndex = 41
        '
        '_Combo_600
        '
        Me._Combo_600.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_600.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_600.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_600.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_600, CType(600, Short))
        Me._Combo_600.Location = New System.Drawing.Point(179, 11)
        Me._Combo_600.Name = "_Combo_600"
        Me._Combo_600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_600.Size = New System.Drawing.Size(153, 20)
        Me._Combo_600.TabIndex = 40
        '
        '_Combo_300
        '
        Me._Combo_300.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_300.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_300.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_300.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_300, CType(300, Short))
        Me._Combo_300.Location = New System.Drawing.Point(179, 63)
        Me._Combo_300.Name = "_Combo_300"
        Me._Combo_300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_300.Size = New System.Drawing.Size(153, 20)
        Me._Combo_300.TabIndex = 39
        '
        '_Check_200
        '
        Me._Check_200.BackColor = System.Drawing.SystemColors.Control
        Me._Check_200.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_200.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_200, CType(200, Short))
        Me._Check_200.Location = New System.Drawing.Point(348, 37)
        Me._Check_200.Name = "_Check_200"
        Me._Check_200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_200.Size = New System.Drawing.Size(25, 17)
        Me._Check_200.TabIndex = 38
        Me._Check_200.UseVisualStyleBackColor = False
        '
        '_Check_201
        '
        Me._Check_201.BackColor = System.Drawing.SystemColors.Control
        Me._Check_201.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_201.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_201, CType(201, Short))
        Me._Check_201.Location = New System.Drawing.Point(631, 35)
        Me._Check_201.Name = "_Check_201"
        Me._Check_201.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_201.Size = New System.Drawing.Size(25, 17)
        Me._Check_201.TabIndex = 37
        Me._Check_201.UseVisualStyleBackColor = False
        '
        '_Check_300
        '
        Me._Check_300.BackColor = System.Drawing.SystemColors.Control
        Me._Check_300.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_300.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_300, CType(300, Short))
        Me._Check_300.Location = New System.Drawing.Point(348, 63)
        Me._Check_300.Name = "_Check_300"
        Me._Check_300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_300.Size = New System.Drawing.Size(25, 17)
        Me._Check_300.TabIndex = 36
        Me._Check_300.UseVisualStyleBackColor = False
        '
        '_Check_600
        '
        Me._Check_600.BackColor = System.Drawing.SystemColors.Control
        Me._Check_600.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_600.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_600, CType(600, Short))
        Me._Check_600.Location = New System.Drawing.Point(348, 13)
        Me._Check_600.Name = "_Check_600"
        Me._Check_600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_600.Size = New System.Drawing.Size(25, 17)
        Me._Check_600.TabIndex = 35
        Me._Check_600.UseVisualStyleBackColor = False
        '
        '_Check_301
        '
        Me._Check_301.BackColor = System.Drawing.SystemColors.Control
        Me._Check_301.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_301.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_301, CType(301, Short))
        Me._Check_301.Location = New System.Drawing.Point(631, 63)
        Me._Check_301.Name = "_Check_301"
        Me._Check_301.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_301.Size = New System.Drawing.Size(25, 17)
        Me._Check_301.TabIndex = 34
        Me._Check_301.UseVisualStyleBackColor = False
        '
        '_Label_2
        '
        Me._Label_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_2, CType(2, Short))
        Me._Label_2.Location = New System.Drawing.Point(4, 11)
        Me._Label_2.Name = "_Label_2"
        Me._Label_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_2.Size = New System.Drawing.Size(169, 19)
        Me._Label_2.TabIndex = 51
        Me._Label_2.Text = "文字列の条件"
        '
        '_Label_4
        '
        Me._Label_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_4, CType(4, Short))
        Me._Label_4.Location = New System.Drawing.Point(4, 37)
        Me._Label_4.Name = "_Label_4"
        Me._Label_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_4.Size = New System.Drawing.Size(169, 18)
        Me._Label_4.TabIndex = 50
        Me._Label_4.Text = "日付の条件"
        '
        '_Label_10
        '
        Me._Label_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_10, CType(10, Short))
        Me._Label_10.Location = New System.Drawing.Point(4, 63)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_10.Size = New System.Drawing.Size(169, 25)
        Me._Label_10.TabIndex = 49
        Me._Label_10.Text = "金額の条件"
        '
        '_Label_5
        '
        Me._Label_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_5, CType(5, Short))
        Me._Label_5.Location = New System.Drawing.Point(546, 35)
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_5.Size = New System.Drawing.Size(57, 19)
        Me._Label_5.TabIndex = 48
        Me._Label_5.Text = "～"
        '
        '_Label_6
        '
        Me._Label_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_6, CType(6, Short))
        Me._Label_6.Location = New System.Drawing.Point(546, 63)
        Me._Label_6.Name = "_Label_6"
        Me._Label_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_6.Size = New System.Drawing.Size(57, 19)
        Me._Label_6.TabIndex = 47
        Me._Label_6.Text = "～"
        '
        '_Check_12
        '
        Me._Check_12.BackColor = System.Drawing.SystemColors.Control
        Me._Check_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_12, CType(12, Short))
        Me._Check_12.Location = New System.Drawing.Point(178, 59)
        Me._Check_12.Name = "_Check_12"
        Me._Check_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_12.Size = New System.Drawing.Size(25, 17)
        Me._Check_12.TabIndex = 62
        Me._Check_12.UseVisualStyleBackColor = False
        '
        '_Check_620
        '
        Me._Check_620.BackColor = System.Drawing.SystemColors.Control
        Me._Check_620.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_620.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_620, CType(620, Short))
        Me._Check_620.Location = New System.Drawing.Point(178, 9)
        Me._Check_620.Name = "_Check_620"
        Me._Check_620.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_620.Size = New System.Drawing.Size(25, 17)
        Me._Check_620.TabIndex = 61
        Me._Check_620.UseVisualStyleBackColor = False
        '
        '_Check_11
        '
        Me._Check_11.BackColor = System.Drawing.SystemColors.Control
        Me._Check_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_11, CType(11, Short))
        Me._Check_11.Location = New System.Drawing.Point(178, 33)
        Me._Check_11.Name = "_Check_11"
        Me._Check_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_11.Size = New System.Drawing.Size(25, 17)
        Me._Check_11.TabIndex = 63
        Me._Check_11.UseVisualStyleBackColor = False
        '
        '_Check_211
        '
        Me._Check_211.BackColor = System.Drawing.SystemColors.Control
        Me._Check_211.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_211.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_211, CType(211, Short))
        Me._Check_211.Location = New System.Drawing.Point(467, 35)
        Me._Check_211.Name = "_Check_211"
        Me._Check_211.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_211.Size = New System.Drawing.Size(25, 17)
        Me._Check_211.TabIndex = 59
        Me._Check_211.UseVisualStyleBackColor = False
        '
        '_Check_10
        '
        Me._Check_10.BackColor = System.Drawing.SystemColors.Control
        Me._Check_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_10, CType(10, Short))
        Me._Check_10.Location = New System.Drawing.Point(179, 59)
        Me._Check_10.Name = "_Check_10"
        Me._Check_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_10.Size = New System.Drawing.Size(25, 17)
        Me._Check_10.TabIndex = 56
        Me._Check_10.UseVisualStyleBackColor = False
        '
        '_Check_610
        '
        Me._Check_610.BackColor = System.Drawing.SystemColors.Control
        Me._Check_610.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_610.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_610, CType(610, Short))
        Me._Check_610.Location = New System.Drawing.Point(179, 9)
        Me._Check_610.Name = "_Check_610"
        Me._Check_610.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_610.Size = New System.Drawing.Size(25, 17)
        Me._Check_610.TabIndex = 55
        Me._Check_610.UseVisualStyleBackColor = False
        '
        '_Check_210
        '
        Me._Check_210.BackColor = System.Drawing.SystemColors.Control
        Me._Check_210.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check_210.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check.SetIndex(Me._Check_210, CType(210, Short))
        Me._Check_210.Location = New System.Drawing.Point(179, 33)
        Me._Check_210.Name = "_Check_210"
        Me._Check_210.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check_210.Size = New System.Drawing.Size(25, 17)
        Me._Check_210.TabIndex = 57
        Me._Check_210.UseVisualStyleBackColor = False
        '
        '_Combo_12
        '
        Me._Combo_12.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_12, CType(12, Short))
        Me._Combo_12.Items.AddRange(New Object() {"条件なし", "チェック", "コンボ", "データコンボ", "日付", "日付時間", "数値", "マスク", "文字", "メモ", "時間"})
        Me._Combo_12.Location = New System.Drawing.Point(214, 59)
        Me._Combo_12.Name = "_Combo_12"
        Me._Combo_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_12.Size = New System.Drawing.Size(219, 20)
        Me._Combo_12.TabIndex = 65
        '
        '_Combo_11
        '
        Me._Combo_11.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_11, CType(11, Short))
        Me._Combo_11.Location = New System.Drawing.Point(214, 30)
        Me._Combo_11.Name = "_Combo_11"
        Me._Combo_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_11.Size = New System.Drawing.Size(219, 20)
        Me._Combo_11.TabIndex = 64
        '
        '_Combo_10
        '
        Me._Combo_10.BackColor = System.Drawing.SystemColors.Window
        Me._Combo_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo.SetIndex(Me._Combo_10, CType(10, Short))
        Me._Combo_10.Location = New System.Drawing.Point(216, 61)
        Me._Combo_10.Name = "_Combo_10"
        Me._Combo_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo_10.Size = New System.Drawing.Size(219, 20)
        Me._Combo_10.TabIndex = 63
        '
        '_ImText_620
        '
        Me.imText.SetIndex(Me._ImText_620, CType(620, Short))
        Me._ImText_620.Location = New System.Drawing.Point(214, 9)
        Me._ImText_620.Name = "_ImText_620"
        Me._ImText_620.Size = New System.Drawing.Size(440, 19)
        Me._ImText_620.TabIndex = 66
        '
        '_ImText_610
        '
        Me.imText.SetIndex(Me._ImText_610, CType(610, Short))
        Me._ImText_610.Location = New System.Drawing.Point(216, 9)
        Me._ImText_610.Name = "_ImText_610"
        Me._ImText_610.Size = New System.Drawing.Size(440, 19)
        Me._ImText_610.TabIndex = 58
        '
        '_ImText_600
        '
        Me.imText.SetIndex(Me._ImText_600, CType(600, Short))
        Me._ImText_600.Location = New System.Drawing.Point(383, 13)
        Me._ImText_600.Name = "_ImText_600"
        Me._ImText_600.Size = New System.Drawing.Size(440, 19)
        Me._ImText_600.TabIndex = 52
        '
        '_Label_16
        '
        Me._Label_16.BackColor = System.Drawing.SystemColors.Control
        Me._Label_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_16, CType(16, Short))
        Me._Label_16.Location = New System.Drawing.Point(3, 9)
        Me._Label_16.Name = "_Label_16"
        Me._Label_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_16.Size = New System.Drawing.Size(169, 19)
        Me._Label_16.TabIndex = 60
        Me._Label_16.Text = "名称の条件"
        '
        '_Label_17
        '
        Me._Label_17.BackColor = System.Drawing.SystemColors.Control
        Me._Label_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_17, CType(17, Short))
        Me._Label_17.Location = New System.Drawing.Point(3, 35)
        Me._Label_17.Name = "_Label_17"
        Me._Label_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_17.Size = New System.Drawing.Size(169, 18)
        Me._Label_17.TabIndex = 59
        Me._Label_17.Text = "区分の条件"
        '
        '_Label_18
        '
        Me._Label_18.BackColor = System.Drawing.SystemColors.Control
        Me._Label_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_18, CType(18, Short))
        Me._Label_18.Location = New System.Drawing.Point(3, 61)
        Me._Label_18.Name = "_Label_18"
        Me._Label_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_18.Size = New System.Drawing.Size(169, 25)
        Me._Label_18.TabIndex = 58
        Me._Label_18.Text = "タイプの条件"
        '
        '_Label_3
        '
        Me._Label_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_3, CType(3, Short))
        Me._Label_3.Location = New System.Drawing.Point(382, 35)
        Me._Label_3.Name = "_Label_3"
        Me._Label_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_3.Size = New System.Drawing.Size(57, 19)
        Me._Label_3.TabIndex = 60
        Me._Label_3.Text = "～"
        '
        '_Label_8
        '
        Me._Label_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_8, CType(8, Short))
        Me._Label_8.Location = New System.Drawing.Point(4, 9)
        Me._Label_8.Name = "_Label_8"
        Me._Label_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_8.Size = New System.Drawing.Size(169, 19)
        Me._Label_8.TabIndex = 54
        Me._Label_8.Text = "名称の条件"
        '
        '_Label_12
        '
        Me._Label_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_12, CType(12, Short))
        Me._Label_12.Location = New System.Drawing.Point(4, 35)
        Me._Label_12.Name = "_Label_12"
        Me._Label_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_12.Size = New System.Drawing.Size(169, 18)
        Me._Label_12.TabIndex = 53
        Me._Label_12.Text = "更新日の条件"
        '
        '_Label_15
        '
        Me._Label_15.BackColor = System.Drawing.SystemColors.Control
        Me._Label_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_15, CType(15, Short))
        Me._Label_15.Location = New System.Drawing.Point(4, 61)
        Me._Label_15.Name = "_Label_15"
        Me._Label_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_15.Size = New System.Drawing.Size(169, 25)
        Me._Label_15.TabIndex = 52
        Me._Label_15.Text = "種類の条件"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 6)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(877, 494)
        Me.SplitContainer1.SplitterDistance = 131
        Me.SplitContainer1.TabIndex = 4
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(873, 127)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(865, 101)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "簡易"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me._ImText_620)
        Me.Panel3.Controls.Add(Me._Combo_12)
        Me.Panel3.Controls.Add(Me._Combo_11)
        Me.Panel3.Controls.Add(Me._Check_12)
        Me.Panel3.Controls.Add(Me._Check_620)
        Me.Panel3.Controls.Add(Me._Check_11)
        Me.Panel3.Controls.Add(Me._Label_16)
        Me.Panel3.Controls.Add(Me._Label_17)
        Me.Panel3.Controls.Add(Me._Label_18)
        Me.Panel3.Location = New System.Drawing.Point(8, 214)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(855, 97)
        Me.Panel3.TabIndex = 59
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me._Combo_10)
        Me.Panel2.Controls.Add(Me._ImDate_211)
        Me.Panel2.Controls.Add(Me._ImDate_210)
        Me.Panel2.Controls.Add(Me._Check_211)
        Me.Panel2.Controls.Add(Me._Label_3)
        Me.Panel2.Controls.Add(Me._ImText_610)
        Me.Panel2.Controls.Add(Me._Check_10)
        Me.Panel2.Controls.Add(Me._Check_610)
        Me.Panel2.Controls.Add(Me._Check_210)
        Me.Panel2.Controls.Add(Me._Label_8)
        Me.Panel2.Controls.Add(Me._Label_12)
        Me.Panel2.Controls.Add(Me._Label_15)
        Me.Panel2.Location = New System.Drawing.Point(6, 109)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(855, 97)
        Me.Panel2.TabIndex = 58
        '
        '_ImDate_211
        '
        Me._ImDate_211.Checked = False
        Me._ImDate_211.Location = New System.Drawing.Point(499, 36)
        Me._ImDate_211.Name = "_ImDate_211"
        Me._ImDate_211.ShowCheckBox = True
        Me._ImDate_211.Size = New System.Drawing.Size(157, 19)
        Me._ImDate_211.TabIndex = 62
        Me._ImDate_211.Tag = "211"
        '
        '_ImDate_210
        '
        Me._ImDate_210.Checked = False
        Me._ImDate_210.Location = New System.Drawing.Point(216, 36)
        Me._ImDate_210.Name = "_ImDate_210"
        Me._ImDate_210.ShowCheckBox = True
        Me._ImDate_210.Size = New System.Drawing.Size(157, 19)
        Me._ImDate_210.TabIndex = 61
        Me._ImDate_210.Tag = "210"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me._Label_2)
        Me.Panel1.Controls.Add(Me._Check_300)
        Me.Panel1.Controls.Add(Me._Check_600)
        Me.Panel1.Controls.Add(Me._ImDate_201)
        Me.Panel1.Controls.Add(Me._ImNumber_301)
        Me.Panel1.Controls.Add(Me._Check_200)
        Me.Panel1.Controls.Add(Me._ImNumber_300)
        Me.Panel1.Controls.Add(Me._Check_301)
        Me.Panel1.Controls.Add(Me._Check_201)
        Me.Panel1.Controls.Add(Me._Label_4)
        Me.Panel1.Controls.Add(Me._Combo_300)
        Me.Panel1.Controls.Add(Me._Label_6)
        Me.Panel1.Controls.Add(Me._Label_5)
        Me.Panel1.Controls.Add(Me._ImDate_200)
        Me.Panel1.Controls.Add(Me._Label_10)
        Me.Panel1.Controls.Add(Me._ImText_600)
        Me.Panel1.Controls.Add(Me._Combo_600)
        Me.Panel1.Controls.Add(Me._Combo_200)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(855, 97)
        Me.Panel1.TabIndex = 57
        '
        '_ImDate_201
        '
        Me._ImDate_201.Checked = False
        Me._ImDate_201.Location = New System.Drawing.Point(666, 37)
        Me._ImDate_201.Name = "_ImDate_201"
        Me._ImDate_201.ShowCheckBox = True
        Me._ImDate_201.Size = New System.Drawing.Size(157, 19)
        Me._ImDate_201.TabIndex = 54
        Me._ImDate_201.Tag = "201"
        '
        '_ImNumber_301
        '
        Me._ImNumber_301.Location = New System.Drawing.Point(666, 64)
        Me._ImNumber_301.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me._ImNumber_301.Name = "_ImNumber_301"
        Me._ImNumber_301.Size = New System.Drawing.Size(157, 19)
        Me._ImNumber_301.TabIndex = 56
        Me._ImNumber_301.Tag = "301"
        Me._ImNumber_301.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImNumber_300
        '
        Me._ImNumber_300.Location = New System.Drawing.Point(383, 63)
        Me._ImNumber_300.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me._ImNumber_300.Name = "_ImNumber_300"
        Me._ImNumber_300.Size = New System.Drawing.Size(157, 19)
        Me._ImNumber_300.TabIndex = 55
        Me._ImNumber_300.Tag = "300"
        Me._ImNumber_300.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ImDate_200
        '
        Me._ImDate_200.Checked = False
        Me._ImDate_200.Location = New System.Drawing.Point(383, 37)
        Me._ImDate_200.Name = "_ImDate_200"
        Me._ImDate_200.ShowCheckBox = True
        Me._ImDate_200.Size = New System.Drawing.Size(157, 19)
        Me._ImDate_200.TabIndex = 53
        Me._ImDate_200.Tag = "200"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me._TDBGrid_0)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(865, 101)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "詳細"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        '_TDBGrid_0
        '
        Me._TDBGrid_0.AccessibleDescription = ""
        Me._TDBGrid_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_0.Location = New System.Drawing.Point(81, 3)
        Me._TDBGrid_0.Name = "_TDBGrid_0"
        Me._TDBGrid_0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_0_Sheet1})
        Me._TDBGrid_0.Size = New System.Drawing.Size(781, 95)
        Me._TDBGrid_0.TabIndex = 13
        '
        '_TDBGrid_0_Sheet1
        '
        Me._TDBGrid_0_Sheet1.Reset()
        Me._TDBGrid_0_Sheet1.SheetName = "Sheet1"
        Me._TDBGrid_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me._TDBGrid_0_Sheet1.ColumnCount = 2
        Me._TDBGrid_0_Sheet1.Columns.Get(0).Locked = True
        Me._TDBGrid_0_Sheet1.Columns.Get(0).Width = 142.0!
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_0_Sheet1.Columns.Get(1).CellType = NumberCellType1
        Me._TDBGrid_0_Sheet1.Columns.Get(1).Width = 154.0!
        Me._TDBGrid_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 95)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = vbCrLf & vbCrLf & "抽出条件" & vbCrLf & vbCrLf & "または" & vbCrLf
        '
        'G000F
        '
        Me.AcceptButton = Me._Command_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._Command_1
        Me.ClientSize = New System.Drawing.Size(998, 506)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me._VSE_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "G000F"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "検索"
        Me._VSE_0.ResumeLayout(False)
        CType(Me.Check, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me._ImNumber_301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._ImNumber_300, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me._TDBGrid_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TDBGrid_0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
