<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class M020F
#Region "Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
	Public WithEvents _VSE_1 As System.Windows.Forms.Panel
	Public WithEvents _Timer_0 As System.Windows.Forms.Timer
	Public WithEvents CheckBox As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents Frame As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents OLE As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Option_Renamed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents TDBGrid As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents Timer_Renamed As Microsoft.VisualBasic.Compatibility.VB6.TimerArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSIF As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSViewPort As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType4 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType5 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim DateTimeCellType6 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType7 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType8 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType9 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType10 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType6 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType7 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType8 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType9 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(M020F))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Frame_0 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me._TDBGrid_0 = New FarPoint.Win.Spread.FpSpread
        Me._TDBGrid_0_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.T_2020_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_2020_DataSet = New g2.t_2020_DataSet
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me._TDBGrid_1 = New FarPoint.Win.Spread.FpSpread
        Me._TDBGrid_1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.T_2021_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_2021_DataSet = New g2.t_2021_DataSet
        Me._VSViewPort_5 = New System.Windows.Forms.Panel
        Me._Label_5 = New System.Windows.Forms.Label
        Me._OLE_5 = New AxDSOFramer.AxFramerControl
        Me._Timer_0 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Frame = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.OLE = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Option_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me._Option_1 = New System.Windows.Forms.RadioButton
        Me._Option_0 = New System.Windows.Forms.RadioButton
        Me.TDBGrid = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.Timer_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.TimerArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSIF = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSViewPort = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.T_2020_TableAdapter = New g2.t_2020_DataSetTableAdapters.t_2020TableAdapter
        Me.T_2021_TableAdapter = New g2.t_2021_DataSetTableAdapters.t_2021TableAdapter
        Me._VSE_1.SuspendLayout()
        Me._Frame_0.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me._TDBGrid_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TDBGrid_0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2020_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2020_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me._TDBGrid_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TDBGrid_1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2021_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_2021_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._OLE_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Frame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OLE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDBGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSIF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSViewPort, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me._VSE_1.TabIndex = 11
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
        Me._Frame_0.TabIndex = 17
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
        Me.SplitContainer1.SplitterDistance = 329
        Me.SplitContainer1.TabIndex = 23
        '
        '_TDBGrid_0
        '
        Me._TDBGrid_0.AccessibleDescription = ""
        Me._TDBGrid_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_0.Location = New System.Drawing.Point(0, 0)
        Me._TDBGrid_0.Name = "_TDBGrid_0"
        Me._TDBGrid_0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_0_Sheet1})
        Me._TDBGrid_0.Size = New System.Drawing.Size(329, 502)
        Me._TDBGrid_0.TabIndex = 0
        Me._TDBGrid_0.SetActiveViewport(0, 1, 0)
        '
        '_TDBGrid_0_Sheet1
        '
        Me._TDBGrid_0_Sheet1.Reset()
        Me._TDBGrid_0_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me._TDBGrid_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me._TDBGrid_0_Sheet1.ColumnCount = 27
        Me._TDBGrid_0_Sheet1.Columns.Get(0).DataField = "tin000"
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.No
        Me._TDBGrid_0_Sheet1.Columns.Get(1).CellType = NumberCellType1
        Me._TDBGrid_0_Sheet1.Columns.Get(1).DataField = "int000"
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.No
        Me._TDBGrid_0_Sheet1.Columns.Get(2).CellType = NumberCellType2
        Me._TDBGrid_0_Sheet1.Columns.Get(2).DataField = "int001"
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.No
        Me._TDBGrid_0_Sheet1.Columns.Get(3).CellType = NumberCellType3
        Me._TDBGrid_0_Sheet1.Columns.Get(3).DataField = "int002"
        NumberCellType4.DecimalPlaces = 0
        NumberCellType4.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.No
        Me._TDBGrid_0_Sheet1.Columns.Get(4).CellType = NumberCellType4
        Me._TDBGrid_0_Sheet1.Columns.Get(4).DataField = "int003"
        Me._TDBGrid_0_Sheet1.Columns.Get(5).DataField = "tin001"
        Me._TDBGrid_0_Sheet1.Columns.Get(6).DataField = "tin010"
        DateTimeCellType1.Calendar = CType(resources.GetObject("DateTimeCellType1.Calendar"), System.Globalization.Calendar)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        Me._TDBGrid_0_Sheet1.Columns.Get(7).CellType = DateTimeCellType1
        Me._TDBGrid_0_Sheet1.Columns.Get(7).DataField = "dat010"
        DateTimeCellType2.Calendar = CType(resources.GetObject("DateTimeCellType2.Calendar"), System.Globalization.Calendar)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        Me._TDBGrid_0_Sheet1.Columns.Get(8).CellType = DateTimeCellType2
        Me._TDBGrid_0_Sheet1.Columns.Get(8).DataField = "dat011"
        DateTimeCellType3.Calendar = CType(resources.GetObject("DateTimeCellType3.Calendar"), System.Globalization.Calendar)
        DateTimeCellType3.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType3.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        DateTimeCellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType3.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        Me._TDBGrid_0_Sheet1.Columns.Get(9).CellType = DateTimeCellType3
        Me._TDBGrid_0_Sheet1.Columns.Get(9).DataField = "dat012"
        DateTimeCellType4.Calendar = CType(resources.GetObject("DateTimeCellType4.Calendar"), System.Globalization.Calendar)
        DateTimeCellType4.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType4.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        DateTimeCellType4.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType4.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        Me._TDBGrid_0_Sheet1.Columns.Get(10).CellType = DateTimeCellType4
        Me._TDBGrid_0_Sheet1.Columns.Get(10).DataField = "dat013"
        DateTimeCellType5.Calendar = CType(resources.GetObject("DateTimeCellType5.Calendar"), System.Globalization.Calendar)
        DateTimeCellType5.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType5.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        DateTimeCellType5.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType5.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 406)
        Me._TDBGrid_0_Sheet1.Columns.Get(11).CellType = DateTimeCellType5
        Me._TDBGrid_0_Sheet1.Columns.Get(11).DataField = "dat014"
        Me._TDBGrid_0_Sheet1.Columns.Get(12).CellType = TextCellType1
        Me._TDBGrid_0_Sheet1.Columns.Get(12).DataField = "vch010"
        Me._TDBGrid_0_Sheet1.Columns.Get(13).CellType = TextCellType2
        Me._TDBGrid_0_Sheet1.Columns.Get(13).DataField = "vch011"
        Me._TDBGrid_0_Sheet1.Columns.Get(14).CellType = TextCellType3
        Me._TDBGrid_0_Sheet1.Columns.Get(14).DataField = "vch012"
        Me._TDBGrid_0_Sheet1.Columns.Get(15).CellType = TextCellType4
        Me._TDBGrid_0_Sheet1.Columns.Get(15).DataField = "vch013"
        Me._TDBGrid_0_Sheet1.Columns.Get(16).CellType = TextCellType5
        Me._TDBGrid_0_Sheet1.Columns.Get(16).DataField = "vch014"
        Me._TDBGrid_0_Sheet1.Columns.Get(17).CellType = TextCellType6
        Me._TDBGrid_0_Sheet1.Columns.Get(17).DataField = "vch015"
        Me._TDBGrid_0_Sheet1.Columns.Get(18).CellType = TextCellType7
        Me._TDBGrid_0_Sheet1.Columns.Get(18).DataField = "vch016"
        Me._TDBGrid_0_Sheet1.Columns.Get(19).CellType = TextCellType8
        Me._TDBGrid_0_Sheet1.Columns.Get(19).DataField = "vch017"
        Me._TDBGrid_0_Sheet1.Columns.Get(20).CellType = TextCellType9
        Me._TDBGrid_0_Sheet1.Columns.Get(20).DataField = "vch018"
        Me._TDBGrid_0_Sheet1.Columns.Get(21).CellType = TextCellType10
        Me._TDBGrid_0_Sheet1.Columns.Get(21).DataField = "vch019"
        Me._TDBGrid_0_Sheet1.Columns.Get(22).CellType = TextCellType11
        Me._TDBGrid_0_Sheet1.Columns.Get(22).DataField = "tex010"
        Me._TDBGrid_0_Sheet1.Columns.Get(23).CellType = TextCellType12
        Me._TDBGrid_0_Sheet1.Columns.Get(23).DataField = "tex011"
        Me._TDBGrid_0_Sheet1.Columns.Get(24).CellType = TextCellType13
        Me._TDBGrid_0_Sheet1.Columns.Get(24).DataField = "tex012"
        Me._TDBGrid_0_Sheet1.Columns.Get(25).CellType = TextCellType14
        Me._TDBGrid_0_Sheet1.Columns.Get(25).DataField = "tex013"
        Me._TDBGrid_0_Sheet1.Columns.Get(26).CellType = TextCellType15
        Me._TDBGrid_0_Sheet1.Columns.Get(26).DataField = "tex014"
        Me._TDBGrid_0_Sheet1.DataSource = Me.T_2020_BindingSource
        Me._TDBGrid_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'T_2020_BindingSource
        '
        Me.T_2020_BindingSource.DataMember = "t_2020"
        Me.T_2020_BindingSource.DataSource = Me.T_2020_DataSet
        '
        'T_2020_DataSet
        '
        Me.T_2020_DataSet.DataSetName = "t_2020_DataSet"
        Me.T_2020_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.SplitContainer2.Panel2.AutoScroll = True
        Me.SplitContainer2.Panel2.Controls.Add(Me._VSViewPort_5)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label_5)
        Me.SplitContainer2.Panel2.Controls.Add(Me._OLE_5)
        Me.SplitContainer2.Size = New System.Drawing.Size(655, 502)
        Me.SplitContainer2.SplitterDistance = 218
        Me.SplitContainer2.TabIndex = 0
        '
        '_TDBGrid_1
        '
        Me._TDBGrid_1.AccessibleDescription = ""
        Me._TDBGrid_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_1.Location = New System.Drawing.Point(0, 0)
        Me._TDBGrid_1.Name = "_TDBGrid_1"
        Me._TDBGrid_1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_1_Sheet1})
        Me._TDBGrid_1.Size = New System.Drawing.Size(218, 502)
        Me._TDBGrid_1.TabIndex = 0
        Me._TDBGrid_1.SetActiveViewport(0, 1, 0)
        '
        '_TDBGrid_1_Sheet1
        '
        Me._TDBGrid_1_Sheet1.Reset()
        Me._TDBGrid_1_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me._TDBGrid_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me._TDBGrid_1_Sheet1.ColumnCount = 19
        Me._TDBGrid_1_Sheet1.Columns.Get(0).DataField = "tin000"
        NumberCellType5.DecimalPlaces = 0
        NumberCellType5.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.No
        Me._TDBGrid_1_Sheet1.Columns.Get(1).CellType = NumberCellType5
        Me._TDBGrid_1_Sheet1.Columns.Get(1).DataField = "int000"
        NumberCellType6.DecimalPlaces = 0
        NumberCellType6.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.No
        Me._TDBGrid_1_Sheet1.Columns.Get(2).CellType = NumberCellType6
        Me._TDBGrid_1_Sheet1.Columns.Get(2).DataField = "int001"
        NumberCellType7.DecimalPlaces = 0
        NumberCellType7.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.No
        Me._TDBGrid_1_Sheet1.Columns.Get(3).CellType = NumberCellType7
        Me._TDBGrid_1_Sheet1.Columns.Get(3).DataField = "int002"
        NumberCellType8.DecimalPlaces = 0
        NumberCellType8.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.No
        Me._TDBGrid_1_Sheet1.Columns.Get(4).CellType = NumberCellType8
        Me._TDBGrid_1_Sheet1.Columns.Get(4).DataField = "int003"
        Me._TDBGrid_1_Sheet1.Columns.Get(5).DataField = "tin001"
        Me._TDBGrid_1_Sheet1.Columns.Get(6).DataField = "tin010"
        Me._TDBGrid_1_Sheet1.Columns.Get(7).DataField = "tin011"
        DateTimeCellType6.Calendar = CType(resources.GetObject("DateTimeCellType6.Calendar"), System.Globalization.Calendar)
        DateTimeCellType6.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType6.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        DateTimeCellType6.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType6.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        Me._TDBGrid_1_Sheet1.Columns.Get(8).CellType = DateTimeCellType6
        Me._TDBGrid_1_Sheet1.Columns.Get(8).DataField = "dat010"
        DateTimeCellType7.Calendar = CType(resources.GetObject("DateTimeCellType7.Calendar"), System.Globalization.Calendar)
        DateTimeCellType7.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType7.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        DateTimeCellType7.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType7.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        Me._TDBGrid_1_Sheet1.Columns.Get(9).CellType = DateTimeCellType7
        Me._TDBGrid_1_Sheet1.Columns.Get(9).DataField = "dat011"
        DateTimeCellType8.Calendar = CType(resources.GetObject("DateTimeCellType8.Calendar"), System.Globalization.Calendar)
        DateTimeCellType8.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType8.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        DateTimeCellType8.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType8.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        Me._TDBGrid_1_Sheet1.Columns.Get(10).CellType = DateTimeCellType8
        Me._TDBGrid_1_Sheet1.Columns.Get(10).DataField = "dat012"
        DateTimeCellType9.Calendar = CType(resources.GetObject("DateTimeCellType9.Calendar"), System.Globalization.Calendar)
        DateTimeCellType9.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType9.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        DateTimeCellType9.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType9.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        Me._TDBGrid_1_Sheet1.Columns.Get(11).CellType = DateTimeCellType9
        Me._TDBGrid_1_Sheet1.Columns.Get(11).DataField = "dat013"
        DateTimeCellType10.Calendar = CType(resources.GetObject("DateTimeCellType10.Calendar"), System.Globalization.Calendar)
        DateTimeCellType10.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType10.DateDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        DateTimeCellType10.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType10.TimeDefault = New Date(2010, 8, 10, 9, 21, 59, 483)
        Me._TDBGrid_1_Sheet1.Columns.Get(12).CellType = DateTimeCellType10
        Me._TDBGrid_1_Sheet1.Columns.Get(12).DataField = "dat014"
        NumberCellType9.DecimalPlaces = 0
        NumberCellType9.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.No
        Me._TDBGrid_1_Sheet1.Columns.Get(13).CellType = NumberCellType9
        Me._TDBGrid_1_Sheet1.Columns.Get(13).DataField = "int010"
        Me._TDBGrid_1_Sheet1.Columns.Get(14).CellType = TextCellType16
        Me._TDBGrid_1_Sheet1.Columns.Get(14).DataField = "vch010"
        Me._TDBGrid_1_Sheet1.Columns.Get(15).CellType = TextCellType17
        Me._TDBGrid_1_Sheet1.Columns.Get(15).DataField = "vch011"
        Me._TDBGrid_1_Sheet1.Columns.Get(16).CellType = TextCellType18
        Me._TDBGrid_1_Sheet1.Columns.Get(16).DataField = "vch012"
        Me._TDBGrid_1_Sheet1.Columns.Get(17).CellType = TextCellType19
        Me._TDBGrid_1_Sheet1.Columns.Get(17).DataField = "vch013"
        Me._TDBGrid_1_Sheet1.Columns.Get(18).CellType = TextCellType20
        Me._TDBGrid_1_Sheet1.Columns.Get(18).DataField = "vch014"
        Me._TDBGrid_1_Sheet1.DataSource = Me.T_2021_BindingSource
        Me._TDBGrid_1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'T_2021_BindingSource
        '
        Me.T_2021_BindingSource.DataMember = "t_2021"
        Me.T_2021_BindingSource.DataSource = Me.T_2021_DataSet
        '
        'T_2021_DataSet
        '
        Me.T_2021_DataSet.DataSetName = "t_2021_DataSet"
        Me.T_2021_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '_VSViewPort_5
        '
        Me._VSViewPort_5.BackColor = System.Drawing.SystemColors.ControlDark
        Me._VSViewPort_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSViewPort_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._VSViewPort_5.Location = New System.Drawing.Point(22, 94)
        Me._VSViewPort_5.Name = "_VSViewPort_5"
        Me._VSViewPort_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSViewPort_5.Size = New System.Drawing.Size(100, 100)
        Me._VSViewPort_5.TabIndex = 23
        Me._VSViewPort_5.TabStop = True
        '
        '_Label_5
        '
        Me._Label_5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me._Label_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.SetIndex(Me._Label_5, CType(5, Short))
        Me._Label_5.Location = New System.Drawing.Point(166, 222)
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_5.Size = New System.Drawing.Size(100, 100)
        Me._Label_5.TabIndex = 24
        '
        '_OLE_5
        '
        Me._OLE_5.Enabled = True
        Me._OLE_5.Location = New System.Drawing.Point(303, 227)
        Me._OLE_5.Name = "_OLE_5"
        Me._OLE_5.OcxState = CType(resources.GetObject("_OLE_5.OcxState"), System.Windows.Forms.AxHost.State)
        Me._OLE_5.Size = New System.Drawing.Size(78, 94)
        Me._OLE_5.TabIndex = 28
        '
        '_Timer_0
        '
        Me.Timer_Renamed.SetIndex(Me._Timer_0, CType(0, Short))
        Me._Timer_0.Interval = 1
        '
        '_Option_1
        '
        Me._Option_1.BackColor = System.Drawing.SystemColors.Window
        Me._Option_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Option_Renamed.SetIndex(Me._Option_1, CType(1, Short))
        Me._Option_1.Location = New System.Drawing.Point(150, 44)
        Me._Option_1.Name = "_Option_1"
        Me._Option_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_1.Size = New System.Drawing.Size(89, 25)
        Me._Option_1.TabIndex = 16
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
        Me._Option_0.Location = New System.Drawing.Point(150, 12)
        Me._Option_0.Name = "_Option_0"
        Me._Option_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option_0.Size = New System.Drawing.Size(89, 25)
        Me._Option_0.TabIndex = 15
        Me._Option_0.TabStop = True
        Me._Option_0.Text = "選択"
        Me._Option_0.UseVisualStyleBackColor = False
        Me._Option_0.Visible = False
        '
        'T_2020_TableAdapter
        '
        Me.T_2020_TableAdapter.ClearBeforeFill = True
        '
        'T_2021_TableAdapter
        '
        Me.T_2021_TableAdapter.ClearBeforeFill = True
        '
        'M020F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(992, 506)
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
        Me.Name = "M020F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "その他保守"
        Me._VSE_1.ResumeLayout(False)
        Me._Frame_0.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me._TDBGrid_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TDBGrid_0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2020_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2020_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me._TDBGrid_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TDBGrid_1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2021_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_2021_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._OLE_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Frame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDBGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSIF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSViewPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents T_2020_BindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents T_2021_BindingSource As System.Windows.Forms.BindingSource
	Public WithEvents _VSViewPort_5 As System.Windows.Forms.Panel
	Public WithEvents _Label_5 As System.Windows.Forms.Label
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents _Frame_0 As System.Windows.Forms.Panel
	Friend WithEvents _TDBGrid_0_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents _TDBGrid_1_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents _Option_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option_0 As System.Windows.Forms.RadioButton
    Public WithEvents _TDBGrid_0 As FarPoint.Win.Spread.FpSpread
    Public WithEvents _TDBGrid_1 As FarPoint.Win.Spread.FpSpread
    Public WithEvents T_2020_DataSet As g2.t_2020_DataSet
    Public WithEvents T_2020_TableAdapter As g2.t_2020_DataSetTableAdapters.t_2020TableAdapter
    Public WithEvents T_2021_DataSet As g2.t_2021_DataSet
    Public WithEvents T_2021_TableAdapter As g2.t_2021_DataSetTableAdapters.t_2021TableAdapter
    Public WithEvents _OLE_5 As AxDSOFramer.AxFramerControl
#End Region
End Class
