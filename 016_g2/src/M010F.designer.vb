<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class M010F
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _VSE_1 As System.Windows.Forms.Panel
	Public WithEvents CheckBox As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents Frame As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents Option_Renamed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TDBGrid_0_NumberCellType1 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_0_NumberCellType2 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_0_NumberCellType3 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_0_NumberCellType4 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_0_NumberCellType5 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_0_TextCellType1 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_0_TextCellType2 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_0_TextCellType3 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_0_TextCellType4 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_0_TextCellType5 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_0_TextCellType6 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_0_TextCellType7 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_0_TextCellType8 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_0_TextCellType9 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_0_TextCellType10 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_NumberCellType1 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_1_NumberCellType2 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_1_NumberCellType3 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_1_NumberCellType4 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_1_NumberCellType5 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_1_TextCellType1 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_TextCellType2 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_TextCellType3 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_TextCellType4 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_TextCellType5 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_TextCellType6 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_TextCellType7 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_TextCellType8 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_TextCellType9 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_1_TextCellType10 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_NumberCellType1 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_2_NumberCellType2 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_2_NumberCellType3 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_2_NumberCellType4 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_2_NumberCellType5 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_2_TextCellType1 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_TextCellType2 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_TextCellType3 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_TextCellType4 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_TextCellType5 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_TextCellType6 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_TextCellType7 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_TextCellType8 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_TextCellType9 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_2_TextCellType10 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_NumberCellType1 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_3_NumberCellType2 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_3_NumberCellType3 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_3_NumberCellType4 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_3_NumberCellType5 As New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TDBGrid_3_TextCellType1 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_TextCellType2 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_TextCellType3 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_TextCellType4 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_TextCellType5 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_TextCellType6 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_TextCellType7 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_TextCellType8 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_TextCellType9 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim TDBGrid_3_TextCellType10 As New FarPoint.Win.Spread.CellType.TextCellType
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Frame_0 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me._TDBGrid_0 = New FarPoint.Win.Spread.FpSpread
        Me._TDBGrid_0_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.T_2010_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_2010_DataSet = New g2.t_2010_DataSet
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me._TDBGrid_1 = New FarPoint.Win.Spread.FpSpread
        Me._TDBGrid_1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.T_2011_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_2011_DataSet = New g2.t_2011_DataSet
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me._TDBGrid_2 = New FarPoint.Win.Spread.FpSpread
        Me._TDBGrid_2_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.T_2012_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_2012_DataSet = New g2.t_2012_DataSet
        Me._TDBGrid_3 = New FarPoint.Win.Spread.FpSpread
        Me._TDBGrid_3_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.T_2013_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_2013_DataSet = New g2.t_2013_DataSet
        Me.CheckBox = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Frame = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.Option_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me._Option_0 = New System.Windows.Forms.RadioButton
        Me._Option_1 = New System.Windows.Forms.RadioButton
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.T_2010_TableAdapter = New g2.t_2010_DataSetTableAdapters.t_2010TableAdapter
        Me.T_2011_TableAdapter = New g2.t_2011_DataSetTableAdapters.t_2011TableAdapter
        Me.T_2012_TableAdapter = New g2.t_2012_DataSetTableAdapters.t_2012TableAdapter
        Me.T_2013_TableAdapter = New g2.t_2013_DataSetTableAdapters.t_2013TableAdapter
        Me._VSE_1.SuspendLayout()
        Me._Frame_0.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me._TDBGrid_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TDBGrid_0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2010_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2010_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me._TDBGrid_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TDBGrid_1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2011_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2011_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me._TDBGrid_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TDBGrid_2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2012_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2012_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TDBGrid_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TDBGrid_3_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2013_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2013_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Frame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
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
        Me._VSE_1.Size = New System.Drawing.Size(992, 506)
        Me._VSE_1.TabIndex = 14
        '
        '_Frame_0
        '
        Me._Frame_0.BackColor = System.Drawing.SystemColors.Highlight
        Me._Frame_0.Controls.Add(Me.SplitContainer1)
        Me._Frame_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Frame_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame.SetIndex(Me._Frame_0, CType(0, Short))
        Me._Frame_0.Location = New System.Drawing.Point(0, 0)
        Me._Frame_0.Name = "_Frame_0"
        Me._Frame_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_0.Size = New System.Drawing.Size(988, 502)
        Me._Frame_0.TabIndex = 19
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me._TDBGrid_0)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(988, 502)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 31
        '
        '_TDBGrid_0
        '
        Me._TDBGrid_0.AccessibleDescription = ""
        Me._TDBGrid_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_0.Location = New System.Drawing.Point(0, 0)
        Me._TDBGrid_0.Name = "_TDBGrid_0"
        Me._TDBGrid_0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_0_Sheet1})
        Me._TDBGrid_0.Size = New System.Drawing.Size(250, 502)
        Me._TDBGrid_0.TabIndex = 29
        Me._TDBGrid_0.SetActiveViewport(0, 1, 0)
        '
        '_TDBGrid_0_Sheet1
        '
        Me._TDBGrid_0_Sheet1.Reset()
        Me._TDBGrid_0_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me._TDBGrid_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me._TDBGrid_0_Sheet1.ColumnCount = 17
        Me._TDBGrid_0_Sheet1.Columns.Get(0).DataField = "tin000"
        TDBGrid_0_NumberCellType1.DecimalPlaces = 0
        TDBGrid_0_NumberCellType1.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_0_Sheet1.Columns.Get(1).CellType = TDBGrid_0_NumberCellType1
        Me._TDBGrid_0_Sheet1.Columns.Get(1).DataField = "int000"
        TDBGrid_0_NumberCellType2.DecimalPlaces = 0
        TDBGrid_0_NumberCellType2.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_0_Sheet1.Columns.Get(2).CellType = TDBGrid_0_NumberCellType2
        Me._TDBGrid_0_Sheet1.Columns.Get(2).DataField = "int001"
        TDBGrid_0_NumberCellType3.DecimalPlaces = 0
        TDBGrid_0_NumberCellType3.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_0_Sheet1.Columns.Get(3).CellType = TDBGrid_0_NumberCellType3
        Me._TDBGrid_0_Sheet1.Columns.Get(3).DataField = "int002"
        TDBGrid_0_NumberCellType4.DecimalPlaces = 0
        TDBGrid_0_NumberCellType4.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_0_Sheet1.Columns.Get(4).CellType = TDBGrid_0_NumberCellType4
        Me._TDBGrid_0_Sheet1.Columns.Get(4).DataField = "int003"
        Me._TDBGrid_0_Sheet1.Columns.Get(5).DataField = "tin001"
        TDBGrid_0_NumberCellType5.DecimalPlaces = 0
        TDBGrid_0_NumberCellType5.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_0_Sheet1.Columns.Get(6).CellType = TDBGrid_0_NumberCellType5
        Me._TDBGrid_0_Sheet1.Columns.Get(6).DataField = "sin010"
        Me._TDBGrid_0_Sheet1.Columns.Get(7).CellType = TDBGrid_0_TextCellType1
        Me._TDBGrid_0_Sheet1.Columns.Get(7).DataField = "vch010"
        Me._TDBGrid_0_Sheet1.Columns.Get(8).CellType = TDBGrid_0_TextCellType2
        Me._TDBGrid_0_Sheet1.Columns.Get(8).DataField = "vch011"
        Me._TDBGrid_0_Sheet1.Columns.Get(9).CellType = TDBGrid_0_TextCellType3
        Me._TDBGrid_0_Sheet1.Columns.Get(9).DataField = "vch012"
        Me._TDBGrid_0_Sheet1.Columns.Get(10).CellType = TDBGrid_0_TextCellType4
        Me._TDBGrid_0_Sheet1.Columns.Get(10).DataField = "vch013"
        Me._TDBGrid_0_Sheet1.Columns.Get(11).CellType = TDBGrid_0_TextCellType5
        Me._TDBGrid_0_Sheet1.Columns.Get(11).DataField = "vch014"
        Me._TDBGrid_0_Sheet1.Columns.Get(12).CellType = TDBGrid_0_TextCellType6
        Me._TDBGrid_0_Sheet1.Columns.Get(12).DataField = "tex010"
        Me._TDBGrid_0_Sheet1.Columns.Get(13).CellType = TDBGrid_0_TextCellType7
        Me._TDBGrid_0_Sheet1.Columns.Get(13).DataField = "tex011"
        Me._TDBGrid_0_Sheet1.Columns.Get(14).CellType = TDBGrid_0_TextCellType8
        Me._TDBGrid_0_Sheet1.Columns.Get(14).DataField = "tex012"
        Me._TDBGrid_0_Sheet1.Columns.Get(15).CellType = TDBGrid_0_TextCellType9
        Me._TDBGrid_0_Sheet1.Columns.Get(15).DataField = "tex013"
        Me._TDBGrid_0_Sheet1.Columns.Get(16).CellType = TDBGrid_0_TextCellType10
        Me._TDBGrid_0_Sheet1.Columns.Get(16).DataField = "tex014"
        Me._TDBGrid_0_Sheet1.DataSource = Me.T_2010_BindingSource
        '  Restore to current design time default
        Me._TDBGrid_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'T_2010_BindingSource
        '
        Me.T_2010_BindingSource.DataMember = "t_2010"
        Me.T_2010_BindingSource.DataSource = Me.T_2010_DataSet
        '
        'T_2010_DataSet
        '
        Me.T_2010_DataSet.DataSetName = "t_2010_DataSet"
        Me.T_2010_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me._TDBGrid_1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(734, 502)
        Me.SplitContainer2.SplitterDistance = 250
        Me.SplitContainer2.TabIndex = 0
        '
        '_TDBGrid_1
        '
        Me._TDBGrid_1.AccessibleDescription = ""
        Me._TDBGrid_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_1.Location = New System.Drawing.Point(0, 0)
        Me._TDBGrid_1.Name = "_TDBGrid_1"
        Me._TDBGrid_1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_1_Sheet1})
        Me._TDBGrid_1.Size = New System.Drawing.Size(250, 502)
        Me._TDBGrid_1.TabIndex = 0
        Me._TDBGrid_1.SetActiveViewport(0, 1, 0)
        '
        '_TDBGrid_1_Sheet1
        '
        Me._TDBGrid_1_Sheet1.Reset()
        Me._TDBGrid_1_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me._TDBGrid_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me._TDBGrid_1_Sheet1.ColumnCount = 17
        Me._TDBGrid_1_Sheet1.Columns.Get(0).DataField = "tin000"
        TDBGrid_1_NumberCellType1.DecimalPlaces = 0
        TDBGrid_1_NumberCellType1.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_1_Sheet1.Columns.Get(1).CellType = TDBGrid_1_NumberCellType1
        Me._TDBGrid_1_Sheet1.Columns.Get(1).DataField = "int000"
        TDBGrid_1_NumberCellType2.DecimalPlaces = 0
        TDBGrid_1_NumberCellType2.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_1_Sheet1.Columns.Get(2).CellType = TDBGrid_1_NumberCellType2
        Me._TDBGrid_1_Sheet1.Columns.Get(2).DataField = "int001"
        TDBGrid_1_NumberCellType3.DecimalPlaces = 0
        TDBGrid_1_NumberCellType3.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_1_Sheet1.Columns.Get(3).CellType = TDBGrid_1_NumberCellType3
        Me._TDBGrid_1_Sheet1.Columns.Get(3).DataField = "int002"
        TDBGrid_1_NumberCellType4.DecimalPlaces = 0
        TDBGrid_1_NumberCellType4.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_1_Sheet1.Columns.Get(4).CellType = TDBGrid_1_NumberCellType4
        Me._TDBGrid_1_Sheet1.Columns.Get(4).DataField = "int003"
        Me._TDBGrid_1_Sheet1.Columns.Get(5).DataField = "tin001"
        TDBGrid_1_NumberCellType5.DecimalPlaces = 0
        TDBGrid_1_NumberCellType5.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_1_Sheet1.Columns.Get(6).CellType = TDBGrid_1_NumberCellType5
        Me._TDBGrid_1_Sheet1.Columns.Get(6).DataField = "sin010"
        Me._TDBGrid_1_Sheet1.Columns.Get(7).CellType = TDBGrid_1_TextCellType1
        Me._TDBGrid_1_Sheet1.Columns.Get(7).DataField = "vch010"
        Me._TDBGrid_1_Sheet1.Columns.Get(8).CellType = TDBGrid_1_TextCellType2
        Me._TDBGrid_1_Sheet1.Columns.Get(8).DataField = "vch011"
        Me._TDBGrid_1_Sheet1.Columns.Get(9).CellType = TDBGrid_1_TextCellType3
        Me._TDBGrid_1_Sheet1.Columns.Get(9).DataField = "vch012"
        Me._TDBGrid_1_Sheet1.Columns.Get(10).CellType = TDBGrid_1_TextCellType4
        Me._TDBGrid_1_Sheet1.Columns.Get(10).DataField = "vch013"
        Me._TDBGrid_1_Sheet1.Columns.Get(11).CellType = TDBGrid_1_TextCellType5
        Me._TDBGrid_1_Sheet1.Columns.Get(11).DataField = "vch014"
        Me._TDBGrid_1_Sheet1.Columns.Get(12).CellType = TDBGrid_1_TextCellType6
        Me._TDBGrid_1_Sheet1.Columns.Get(12).DataField = "tex010"
        Me._TDBGrid_1_Sheet1.Columns.Get(13).CellType = TDBGrid_1_TextCellType7
        Me._TDBGrid_1_Sheet1.Columns.Get(13).DataField = "tex011"
        Me._TDBGrid_1_Sheet1.Columns.Get(14).CellType = TDBGrid_1_TextCellType8
        Me._TDBGrid_1_Sheet1.Columns.Get(14).DataField = "tex012"
        Me._TDBGrid_1_Sheet1.Columns.Get(15).CellType = TDBGrid_1_TextCellType9
        Me._TDBGrid_1_Sheet1.Columns.Get(15).DataField = "tex013"
        Me._TDBGrid_1_Sheet1.Columns.Get(16).CellType = TDBGrid_1_TextCellType10
        Me._TDBGrid_1_Sheet1.Columns.Get(16).DataField = "tex014"
        Me._TDBGrid_1_Sheet1.DataSource = Me.T_2011_BindingSource
        '  Restore to current design time default
        Me._TDBGrid_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'T_2011_BindingSource
        '
        Me.T_2011_BindingSource.DataMember = "t_2011"
        Me.T_2011_BindingSource.DataSource = Me.T_2011_DataSet
        '
        'T_2011_DataSet
        '
        Me.T_2011_DataSet.DataSetName = "t_2011_DataSet"
        Me.T_2011_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me._TDBGrid_2)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me._TDBGrid_3)
        Me.SplitContainer3.Size = New System.Drawing.Size(480, 502)
        Me.SplitContainer3.SplitterDistance = 250
        Me.SplitContainer3.TabIndex = 0
        '
        '_TDBGrid_2
        '
        Me._TDBGrid_2.AccessibleDescription = ""
        Me._TDBGrid_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_2.Location = New System.Drawing.Point(0, 0)
        Me._TDBGrid_2.Name = "_TDBGrid_2"
        Me._TDBGrid_2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_2_Sheet1})
        Me._TDBGrid_2.Size = New System.Drawing.Size(250, 502)
        Me._TDBGrid_2.TabIndex = 0
        Me._TDBGrid_2.SetActiveViewport(0, 1, 0)
        '
        '_TDBGrid_2_Sheet1
        '
        Me._TDBGrid_2_Sheet1.Reset()
        Me._TDBGrid_2_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me._TDBGrid_2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me._TDBGrid_2_Sheet1.ColumnCount = 17
        Me._TDBGrid_2_Sheet1.Columns.Get(0).DataField = "tin000"
        TDBGrid_2_NumberCellType1.DecimalPlaces = 0
        TDBGrid_2_NumberCellType1.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_2_Sheet1.Columns.Get(1).CellType = TDBGrid_2_NumberCellType1
        Me._TDBGrid_2_Sheet1.Columns.Get(1).DataField = "int000"
        TDBGrid_2_NumberCellType2.DecimalPlaces = 0
        TDBGrid_2_NumberCellType2.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_2_Sheet1.Columns.Get(2).CellType = TDBGrid_2_NumberCellType2
        Me._TDBGrid_2_Sheet1.Columns.Get(2).DataField = "int001"
        TDBGrid_2_NumberCellType3.DecimalPlaces = 0
        TDBGrid_2_NumberCellType3.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_2_Sheet1.Columns.Get(3).CellType = TDBGrid_2_NumberCellType3
        Me._TDBGrid_2_Sheet1.Columns.Get(3).DataField = "int002"
        TDBGrid_2_NumberCellType4.DecimalPlaces = 0
        TDBGrid_2_NumberCellType4.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_2_Sheet1.Columns.Get(4).CellType = TDBGrid_2_NumberCellType4
        Me._TDBGrid_2_Sheet1.Columns.Get(4).DataField = "int003"
        Me._TDBGrid_2_Sheet1.Columns.Get(5).DataField = "tin001"
        TDBGrid_2_NumberCellType5.DecimalPlaces = 0
        TDBGrid_2_NumberCellType5.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_2_Sheet1.Columns.Get(6).CellType = TDBGrid_2_NumberCellType5
        Me._TDBGrid_2_Sheet1.Columns.Get(6).DataField = "sin010"
        Me._TDBGrid_2_Sheet1.Columns.Get(7).CellType = TDBGrid_2_TextCellType1
        Me._TDBGrid_2_Sheet1.Columns.Get(7).DataField = "vch010"
        Me._TDBGrid_2_Sheet1.Columns.Get(8).CellType = TDBGrid_2_TextCellType2
        Me._TDBGrid_2_Sheet1.Columns.Get(8).DataField = "vch011"
        Me._TDBGrid_2_Sheet1.Columns.Get(9).CellType = TDBGrid_2_TextCellType3
        Me._TDBGrid_2_Sheet1.Columns.Get(9).DataField = "vch012"
        Me._TDBGrid_2_Sheet1.Columns.Get(10).CellType = TDBGrid_2_TextCellType4
        Me._TDBGrid_2_Sheet1.Columns.Get(10).DataField = "vch013"
        Me._TDBGrid_2_Sheet1.Columns.Get(11).CellType = TDBGrid_2_TextCellType5
        Me._TDBGrid_2_Sheet1.Columns.Get(11).DataField = "vch014"
        Me._TDBGrid_2_Sheet1.Columns.Get(12).CellType = TDBGrid_2_TextCellType6
        Me._TDBGrid_2_Sheet1.Columns.Get(12).DataField = "tex010"
        Me._TDBGrid_2_Sheet1.Columns.Get(13).CellType = TDBGrid_2_TextCellType7
        Me._TDBGrid_2_Sheet1.Columns.Get(13).DataField = "tex011"
        Me._TDBGrid_2_Sheet1.Columns.Get(14).CellType = TDBGrid_2_TextCellType8
        Me._TDBGrid_2_Sheet1.Columns.Get(14).DataField = "tex012"
        Me._TDBGrid_2_Sheet1.Columns.Get(15).CellType = TDBGrid_2_TextCellType9
        Me._TDBGrid_2_Sheet1.Columns.Get(15).DataField = "tex013"
        Me._TDBGrid_2_Sheet1.Columns.Get(16).CellType = TDBGrid_2_TextCellType10
        Me._TDBGrid_2_Sheet1.Columns.Get(16).DataField = "tex014"
        Me._TDBGrid_2_Sheet1.DataSource = Me.T_2012_BindingSource
        '  Restore to current design time default
        Me._TDBGrid_2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'T_2012_BindingSource
        '
        Me.T_2012_BindingSource.DataMember = "t_2012"
        Me.T_2012_BindingSource.DataSource = Me.T_2012_DataSet
        '
        'T_2012_DataSet
        '
        Me.T_2012_DataSet.DataSetName = "t_2012_DataSet"
        Me.T_2012_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '_TDBGrid_3
        '
        Me._TDBGrid_3.AccessibleDescription = ""
        Me._TDBGrid_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_3.Location = New System.Drawing.Point(0, 0)
        Me._TDBGrid_3.Name = "_TDBGrid_3"
        Me._TDBGrid_3.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_3_Sheet1})
        Me._TDBGrid_3.Size = New System.Drawing.Size(226, 502)
        Me._TDBGrid_3.TabIndex = 0
        Me._TDBGrid_3.SetActiveViewport(0, 1, 0)
        '
        '_TDBGrid_3_Sheet1
        '
        Me._TDBGrid_3_Sheet1.Reset()
        Me._TDBGrid_3_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me._TDBGrid_3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me._TDBGrid_3_Sheet1.ColumnCount = 17
        Me._TDBGrid_3_Sheet1.Columns.Get(0).DataField = "tin000"
        TDBGrid_3_NumberCellType1.DecimalPlaces = 0
        TDBGrid_3_NumberCellType1.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_3_Sheet1.Columns.Get(1).CellType = TDBGrid_3_NumberCellType1
        Me._TDBGrid_3_Sheet1.Columns.Get(1).DataField = "int000"
        TDBGrid_3_NumberCellType2.DecimalPlaces = 0
        TDBGrid_3_NumberCellType2.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_3_Sheet1.Columns.Get(2).CellType = TDBGrid_3_NumberCellType2
        Me._TDBGrid_3_Sheet1.Columns.Get(2).DataField = "int001"
        TDBGrid_3_NumberCellType3.DecimalPlaces = 0
        TDBGrid_3_NumberCellType3.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_3_Sheet1.Columns.Get(3).CellType = TDBGrid_3_NumberCellType3
        Me._TDBGrid_3_Sheet1.Columns.Get(3).DataField = "int002"
        TDBGrid_3_NumberCellType4.DecimalPlaces = 0
        TDBGrid_3_NumberCellType4.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_3_Sheet1.Columns.Get(4).CellType = TDBGrid_3_NumberCellType4
        Me._TDBGrid_3_Sheet1.Columns.Get(4).DataField = "int003"
        Me._TDBGrid_3_Sheet1.Columns.Get(5).DataField = "tin001"
        TDBGrid_3_NumberCellType5.DecimalPlaces = 0
        TDBGrid_3_NumberCellType5.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me._TDBGrid_3_Sheet1.Columns.Get(6).CellType = TDBGrid_3_NumberCellType5
        Me._TDBGrid_3_Sheet1.Columns.Get(6).DataField = "sin010"
        Me._TDBGrid_3_Sheet1.Columns.Get(7).CellType = TDBGrid_3_TextCellType1
        Me._TDBGrid_3_Sheet1.Columns.Get(7).DataField = "vch010"
        Me._TDBGrid_3_Sheet1.Columns.Get(8).CellType = TDBGrid_3_TextCellType2
        Me._TDBGrid_3_Sheet1.Columns.Get(8).DataField = "vch011"
        Me._TDBGrid_3_Sheet1.Columns.Get(9).CellType = TDBGrid_3_TextCellType3
        Me._TDBGrid_3_Sheet1.Columns.Get(9).DataField = "vch012"
        Me._TDBGrid_3_Sheet1.Columns.Get(10).CellType = TDBGrid_3_TextCellType4
        Me._TDBGrid_3_Sheet1.Columns.Get(10).DataField = "vch013"
        Me._TDBGrid_3_Sheet1.Columns.Get(11).CellType = TDBGrid_3_TextCellType5
        Me._TDBGrid_3_Sheet1.Columns.Get(11).DataField = "vch014"
        Me._TDBGrid_3_Sheet1.Columns.Get(12).CellType = TDBGrid_3_TextCellType6
        Me._TDBGrid_3_Sheet1.Columns.Get(12).DataField = "tex010"
        Me._TDBGrid_3_Sheet1.Columns.Get(13).CellType = TDBGrid_3_TextCellType7
        Me._TDBGrid_3_Sheet1.Columns.Get(13).DataField = "tex011"
        Me._TDBGrid_3_Sheet1.Columns.Get(14).CellType = TDBGrid_3_TextCellType8
        Me._TDBGrid_3_Sheet1.Columns.Get(14).DataField = "tex012"
        Me._TDBGrid_3_Sheet1.Columns.Get(15).CellType = TDBGrid_3_TextCellType9
        Me._TDBGrid_3_Sheet1.Columns.Get(15).DataField = "tex013"
        Me._TDBGrid_3_Sheet1.Columns.Get(16).CellType = TDBGrid_3_TextCellType10
        Me._TDBGrid_3_Sheet1.Columns.Get(16).DataField = "tex014"
        Me._TDBGrid_3_Sheet1.DataSource = Me.T_2013_BindingSource
        '  Restore to current design time default
        Me._TDBGrid_3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'T_2013_BindingSource
        '
        Me.T_2013_BindingSource.DataMember = "t_2013"
        Me.T_2013_BindingSource.DataSource = Me.T_2013_DataSet
        '
        'T_2013_DataSet
        '
        Me.T_2013_DataSet.DataSetName = "t_2013_DataSet"
        Me.T_2013_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me._Option_0.TabIndex = 18
        Me._Option_0.TabStop = True
        Me._Option_0.Text = "選択"
        Me._Option_0.UseVisualStyleBackColor = False
        Me._Option_0.Visible = False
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
        Me._Option_1.TabIndex = 17
        Me._Option_1.TabStop = True
        Me._Option_1.Text = "編集"
        Me._Option_1.UseVisualStyleBackColor = False
        Me._Option_1.Visible = False
        '
        'T_2010_TableAdapter
        '
        Me.T_2010_TableAdapter.ClearBeforeFill = True
        '
        'T_2011_TableAdapter
        '
        Me.T_2011_TableAdapter.ClearBeforeFill = True
        '
        'T_2012_TableAdapter
        '
        Me.T_2012_TableAdapter.ClearBeforeFill = True
        '
        'T_2013_TableAdapter
        '
        Me.T_2013_TableAdapter.ClearBeforeFill = True
        '
        'M010F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(992, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._Option_0)
        Me.Controls.Add(Me._Option_1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "M010F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "その他保守"
        Me._VSE_1.ResumeLayout(False)
        Me._Frame_0.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me._TDBGrid_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TDBGrid_0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2010_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2010_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me._TDBGrid_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TDBGrid_1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2011_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2011_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me._TDBGrid_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TDBGrid_2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2012_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2012_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TDBGrid_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TDBGrid_3_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2013_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2013_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Frame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents T_2010_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents T_2010_DataSet As t_2010_DataSet
    Friend WithEvents T_2010_TableAdapter As t_2010_DataSetTableAdapters.t_2010TableAdapter
    Friend WithEvents T_2011_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents T_2011_DataSet As t_2011_DataSet
    Friend WithEvents T_2011_TableAdapter As t_2011_DataSetTableAdapters.t_2011TableAdapter
    Friend WithEvents T_2012_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents T_2012_DataSet As t_2012_DataSet
    Friend WithEvents T_2012_TableAdapter As t_2012_DataSetTableAdapters.t_2012TableAdapter
    Friend WithEvents T_2013_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents T_2013_DataSet As t_2013_DataSet
    Friend WithEvents T_2013_TableAdapter As t_2013_DataSetTableAdapters.t_2013TableAdapter
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents _Frame_0 As System.Windows.Forms.Panel
    Friend WithEvents _TDBGrid_0_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents _TDBGrid_1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents _TDBGrid_2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents _TDBGrid_3_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents _Option_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option_1 As System.Windows.Forms.RadioButton
    Public WithEvents _TDBGrid_0 As FarPoint.Win.Spread.FpSpread
    Public WithEvents _TDBGrid_1 As FarPoint.Win.Spread.FpSpread
    Public WithEvents _TDBGrid_2 As FarPoint.Win.Spread.FpSpread
    Public WithEvents _TDBGrid_3 As FarPoint.Win.Spread.FpSpread
#End Region
End Class
