<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class E310F
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(E310F))
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType6 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType7 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType8 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType9 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType10 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType11 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType12 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType13 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType4 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim DateTimeCellType5 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim NumberCellType14 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType15 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType16 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType17 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType18 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType19 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType20 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType21 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType22 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType23 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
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
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType24 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType25 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType26 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType27 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType28 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Me.t_0040_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_0040_DataSet = New g2.t_0040_DataSet
        Me.T_0040_TableAdapter = New g2.t_0040_DataSetTableAdapters.t_0040TableAdapter
        Me.AxFramerControl1 = New AxDSOFramer.AxFramerControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.FpSpread1 = New FarPoint.Win.Spread.FpSpread
        Me.FpSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me._OLE_5 = New AxDSOFramer.AxFramerControl
        Me._Label_5 = New System.Windows.Forms.Label
        Me._VSViewPort_5 = New System.Windows.Forms.Panel
        CType(Me.t_0040_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_0040_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxFramerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._OLE_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        't_0040_BindingSource
        '
        Me.t_0040_BindingSource.DataMember = "t_0040"
        Me.t_0040_BindingSource.DataSource = Me.T_0040_DataSet
        '
        'T_0040_DataSet
        '
        Me.T_0040_DataSet.DataSetName = "t_0040_DataSet"
        Me.T_0040_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'T_0040_TableAdapter
        '
        Me.T_0040_TableAdapter.ClearBeforeFill = True
        '
        'AxFramerControl1
        '
        Me.AxFramerControl1.Enabled = True
        Me.AxFramerControl1.Location = New System.Drawing.Point(3, 12)
        Me.AxFramerControl1.Name = "AxFramerControl1"
        Me.AxFramerControl1.OcxState = CType(resources.GetObject("AxFramerControl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramerControl1.Size = New System.Drawing.Size(132, 29)
        Me.AxFramerControl1.TabIndex = 14
        Me.AxFramerControl1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 577)
        Me.Panel1.TabIndex = 15
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.FpSpread1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me._OLE_5)
        Me.SplitContainer1.Panel2.Controls.Add(Me._Label_5)
        Me.SplitContainer1.Panel2.Controls.Add(Me._VSViewPort_5)
        Me.SplitContainer1.Size = New System.Drawing.Size(992, 577)
        Me.SplitContainer1.SplitterDistance = 840
        Me.SplitContainer1.TabIndex = 1
        '
        'FpSpread1
        '
        Me.FpSpread1.AccessibleDescription = ""
        Me.FpSpread1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpSpread1.Location = New System.Drawing.Point(0, 0)
        Me.FpSpread1.Name = "FpSpread1"
        Me.FpSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread1_Sheet1})
        Me.FpSpread1.Size = New System.Drawing.Size(840, 577)
        Me.FpSpread1.TabIndex = 0
        Me.FpSpread1.SetActiveViewport(0, 1, 0)
        '
        'FpSpread1_Sheet1
        '
        Me.FpSpread1_Sheet1.Reset()
        Me.FpSpread1_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.FpSpread1_Sheet1.ColumnCount = 60
        Me.FpSpread1_Sheet1.Columns.Get(0).DataField = "tin000"
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(1).CellType = NumberCellType1
        Me.FpSpread1_Sheet1.Columns.Get(1).DataField = "int000"
        Me.FpSpread1_Sheet1.Columns.Get(2).DataField = "tin001"
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(3).CellType = NumberCellType2
        Me.FpSpread1_Sheet1.Columns.Get(3).DataField = "int001"
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(4).CellType = NumberCellType3
        Me.FpSpread1_Sheet1.Columns.Get(4).DataField = "int002"
        Me.FpSpread1_Sheet1.Columns.Get(5).DataField = "tin010"
        Me.FpSpread1_Sheet1.Columns.Get(6).DataField = "tin011"
        Me.FpSpread1_Sheet1.Columns.Get(7).DataField = "tin012"
        Me.FpSpread1_Sheet1.Columns.Get(8).DataField = "tin013"
        Me.FpSpread1_Sheet1.Columns.Get(9).DataField = "tin014"
        Me.FpSpread1_Sheet1.Columns.Get(10).CellType = NumberCellType4
        Me.FpSpread1_Sheet1.Columns.Get(10).DataField = "mon010"
        Me.FpSpread1_Sheet1.Columns.Get(11).CellType = NumberCellType5
        Me.FpSpread1_Sheet1.Columns.Get(11).DataField = "mon011"
        Me.FpSpread1_Sheet1.Columns.Get(12).CellType = NumberCellType6
        Me.FpSpread1_Sheet1.Columns.Get(12).DataField = "mon012"
        Me.FpSpread1_Sheet1.Columns.Get(13).CellType = NumberCellType7
        Me.FpSpread1_Sheet1.Columns.Get(13).DataField = "mon013"
        Me.FpSpread1_Sheet1.Columns.Get(14).CellType = NumberCellType8
        Me.FpSpread1_Sheet1.Columns.Get(14).DataField = "mon014"
        Me.FpSpread1_Sheet1.Columns.Get(15).CellType = NumberCellType9
        Me.FpSpread1_Sheet1.Columns.Get(15).DataField = "mon015"
        Me.FpSpread1_Sheet1.Columns.Get(16).CellType = NumberCellType10
        Me.FpSpread1_Sheet1.Columns.Get(16).DataField = "mon016"
        Me.FpSpread1_Sheet1.Columns.Get(17).CellType = NumberCellType11
        Me.FpSpread1_Sheet1.Columns.Get(17).DataField = "mon017"
        Me.FpSpread1_Sheet1.Columns.Get(18).CellType = NumberCellType12
        Me.FpSpread1_Sheet1.Columns.Get(18).DataField = "mon018"
        Me.FpSpread1_Sheet1.Columns.Get(19).CellType = NumberCellType13
        Me.FpSpread1_Sheet1.Columns.Get(19).DataField = "mon019"
        DateTimeCellType1.Calendar = CType(resources.GetObject("DateTimeCellType1.Calendar"), System.Globalization.Calendar)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateDefault = New Date(2010, 8, 25, 16, 59, 1, 574)
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2010, 8, 25, 16, 59, 1, 574)
        Me.FpSpread1_Sheet1.Columns.Get(20).CellType = DateTimeCellType1
        Me.FpSpread1_Sheet1.Columns.Get(20).DataField = "dat010"
        DateTimeCellType2.Calendar = CType(resources.GetObject("DateTimeCellType2.Calendar"), System.Globalization.Calendar)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateDefault = New Date(2010, 8, 25, 16, 59, 1, 581)
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.TimeDefault = New Date(2010, 8, 25, 16, 59, 1, 581)
        Me.FpSpread1_Sheet1.Columns.Get(21).CellType = DateTimeCellType2
        Me.FpSpread1_Sheet1.Columns.Get(21).DataField = "dat011"
        DateTimeCellType3.Calendar = CType(resources.GetObject("DateTimeCellType3.Calendar"), System.Globalization.Calendar)
        DateTimeCellType3.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType3.DateDefault = New Date(2010, 8, 25, 16, 59, 1, 581)
        DateTimeCellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType3.TimeDefault = New Date(2010, 8, 25, 16, 59, 1, 581)
        Me.FpSpread1_Sheet1.Columns.Get(22).CellType = DateTimeCellType3
        Me.FpSpread1_Sheet1.Columns.Get(22).DataField = "dat012"
        DateTimeCellType4.Calendar = CType(resources.GetObject("DateTimeCellType4.Calendar"), System.Globalization.Calendar)
        DateTimeCellType4.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType4.DateDefault = New Date(2010, 8, 25, 16, 59, 1, 582)
        DateTimeCellType4.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType4.TimeDefault = New Date(2010, 8, 25, 16, 59, 1, 582)
        Me.FpSpread1_Sheet1.Columns.Get(23).CellType = DateTimeCellType4
        Me.FpSpread1_Sheet1.Columns.Get(23).DataField = "dat013"
        DateTimeCellType5.Calendar = CType(resources.GetObject("DateTimeCellType5.Calendar"), System.Globalization.Calendar)
        DateTimeCellType5.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType5.DateDefault = New Date(2010, 8, 25, 16, 59, 1, 582)
        DateTimeCellType5.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType5.TimeDefault = New Date(2010, 8, 25, 16, 59, 1, 582)
        Me.FpSpread1_Sheet1.Columns.Get(24).CellType = DateTimeCellType5
        Me.FpSpread1_Sheet1.Columns.Get(24).DataField = "dat014"
        NumberCellType14.DecimalPlaces = 0
        NumberCellType14.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(25).CellType = NumberCellType14
        Me.FpSpread1_Sheet1.Columns.Get(25).DataField = "sin010"
        NumberCellType15.DecimalPlaces = 0
        NumberCellType15.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(26).CellType = NumberCellType15
        Me.FpSpread1_Sheet1.Columns.Get(26).DataField = "sin011"
        NumberCellType16.DecimalPlaces = 0
        NumberCellType16.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(27).CellType = NumberCellType16
        Me.FpSpread1_Sheet1.Columns.Get(27).DataField = "sin012"
        NumberCellType17.DecimalPlaces = 0
        NumberCellType17.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(28).CellType = NumberCellType17
        Me.FpSpread1_Sheet1.Columns.Get(28).DataField = "sin013"
        NumberCellType18.DecimalPlaces = 0
        NumberCellType18.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(29).CellType = NumberCellType18
        Me.FpSpread1_Sheet1.Columns.Get(29).DataField = "sin014"
        NumberCellType19.DecimalPlaces = 0
        NumberCellType19.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(30).CellType = NumberCellType19
        Me.FpSpread1_Sheet1.Columns.Get(30).DataField = "int010"
        NumberCellType20.DecimalPlaces = 0
        NumberCellType20.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(31).CellType = NumberCellType20
        Me.FpSpread1_Sheet1.Columns.Get(31).DataField = "int011"
        NumberCellType21.DecimalPlaces = 0
        NumberCellType21.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(32).CellType = NumberCellType21
        Me.FpSpread1_Sheet1.Columns.Get(32).DataField = "int012"
        NumberCellType22.DecimalPlaces = 0
        NumberCellType22.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(33).CellType = NumberCellType22
        Me.FpSpread1_Sheet1.Columns.Get(33).DataField = "int013"
        NumberCellType23.DecimalPlaces = 0
        NumberCellType23.LeadingZero = FarPoint.Win.Spread.CellType.LeadingZero.Yes
        Me.FpSpread1_Sheet1.Columns.Get(34).CellType = NumberCellType23
        Me.FpSpread1_Sheet1.Columns.Get(34).DataField = "int014"
        Me.FpSpread1_Sheet1.Columns.Get(35).CellType = TextCellType1
        Me.FpSpread1_Sheet1.Columns.Get(35).DataField = "vch010"
        Me.FpSpread1_Sheet1.Columns.Get(36).CellType = TextCellType2
        Me.FpSpread1_Sheet1.Columns.Get(36).DataField = "vch011"
        Me.FpSpread1_Sheet1.Columns.Get(37).CellType = TextCellType3
        Me.FpSpread1_Sheet1.Columns.Get(37).DataField = "vch012"
        Me.FpSpread1_Sheet1.Columns.Get(38).CellType = TextCellType4
        Me.FpSpread1_Sheet1.Columns.Get(38).DataField = "vch013"
        Me.FpSpread1_Sheet1.Columns.Get(39).CellType = TextCellType5
        Me.FpSpread1_Sheet1.Columns.Get(39).DataField = "vch014"
        Me.FpSpread1_Sheet1.Columns.Get(40).CellType = TextCellType6
        Me.FpSpread1_Sheet1.Columns.Get(40).DataField = "vch015"
        Me.FpSpread1_Sheet1.Columns.Get(41).CellType = TextCellType7
        Me.FpSpread1_Sheet1.Columns.Get(41).DataField = "vch016"
        Me.FpSpread1_Sheet1.Columns.Get(42).CellType = TextCellType8
        Me.FpSpread1_Sheet1.Columns.Get(42).DataField = "vch017"
        Me.FpSpread1_Sheet1.Columns.Get(43).CellType = TextCellType9
        Me.FpSpread1_Sheet1.Columns.Get(43).DataField = "vch018"
        Me.FpSpread1_Sheet1.Columns.Get(44).CellType = TextCellType10
        Me.FpSpread1_Sheet1.Columns.Get(44).DataField = "vch019"
        Me.FpSpread1_Sheet1.Columns.Get(45).CellType = TextCellType11
        Me.FpSpread1_Sheet1.Columns.Get(45).DataField = "vch020"
        Me.FpSpread1_Sheet1.Columns.Get(46).CellType = TextCellType12
        Me.FpSpread1_Sheet1.Columns.Get(46).DataField = "vch021"
        Me.FpSpread1_Sheet1.Columns.Get(47).CellType = TextCellType13
        Me.FpSpread1_Sheet1.Columns.Get(47).DataField = "vch022"
        Me.FpSpread1_Sheet1.Columns.Get(48).CellType = TextCellType14
        Me.FpSpread1_Sheet1.Columns.Get(48).DataField = "vch023"
        Me.FpSpread1_Sheet1.Columns.Get(49).CellType = TextCellType15
        Me.FpSpread1_Sheet1.Columns.Get(49).DataField = "vch024"
        Me.FpSpread1_Sheet1.Columns.Get(50).CellType = TextCellType16
        Me.FpSpread1_Sheet1.Columns.Get(50).DataField = "tex010"
        Me.FpSpread1_Sheet1.Columns.Get(51).CellType = TextCellType17
        Me.FpSpread1_Sheet1.Columns.Get(51).DataField = "tex011"
        Me.FpSpread1_Sheet1.Columns.Get(52).CellType = TextCellType18
        Me.FpSpread1_Sheet1.Columns.Get(52).DataField = "tex012"
        Me.FpSpread1_Sheet1.Columns.Get(53).CellType = TextCellType19
        Me.FpSpread1_Sheet1.Columns.Get(53).DataField = "tex013"
        Me.FpSpread1_Sheet1.Columns.Get(54).CellType = TextCellType20
        Me.FpSpread1_Sheet1.Columns.Get(54).DataField = "tex014"
        Me.FpSpread1_Sheet1.Columns.Get(55).CellType = NumberCellType24
        Me.FpSpread1_Sheet1.Columns.Get(55).DataField = "rea010"
        Me.FpSpread1_Sheet1.Columns.Get(56).CellType = NumberCellType25
        Me.FpSpread1_Sheet1.Columns.Get(56).DataField = "rea011"
        Me.FpSpread1_Sheet1.Columns.Get(57).CellType = NumberCellType26
        Me.FpSpread1_Sheet1.Columns.Get(57).DataField = "rea012"
        Me.FpSpread1_Sheet1.Columns.Get(58).CellType = NumberCellType27
        Me.FpSpread1_Sheet1.Columns.Get(58).DataField = "rea013"
        Me.FpSpread1_Sheet1.Columns.Get(59).CellType = NumberCellType28
        Me.FpSpread1_Sheet1.Columns.Get(59).DataField = "rea014"
        Me.FpSpread1_Sheet1.DataSource = Me.t_0040_BindingSource
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        '_OLE_5
        '
        Me._OLE_5.Enabled = True
        Me._OLE_5.Location = New System.Drawing.Point(26, 461)
        Me._OLE_5.Name = "_OLE_5"
        Me._OLE_5.OcxState = CType(resources.GetObject("_OLE_5.OcxState"), System.Windows.Forms.AxHost.State)
        Me._OLE_5.Size = New System.Drawing.Size(97, 96)
        Me._OLE_5.TabIndex = 29
        '
        '_Label_5
        '
        Me._Label_5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me._Label_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_5.Location = New System.Drawing.Point(24, 238)
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_5.Size = New System.Drawing.Size(100, 100)
        Me._Label_5.TabIndex = 25
        '
        '_VSViewPort_5
        '
        Me._VSViewPort_5.BackColor = System.Drawing.SystemColors.ControlDark
        Me._VSViewPort_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._VSViewPort_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._VSViewPort_5.Location = New System.Drawing.Point(24, 30)
        Me._VSViewPort_5.Name = "_VSViewPort_5"
        Me._VSViewPort_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VSViewPort_5.Size = New System.Drawing.Size(100, 100)
        Me._VSViewPort_5.TabIndex = 24
        Me._VSViewPort_5.TabStop = True
        '
        'E310F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 577)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxFramerControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "E310F"
        CType(Me.t_0040_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_0040_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxFramerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._OLE_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents t_0040_BindingSource As System.Windows.Forms.BindingSource
    Public WithEvents T_0040_DataSet As g2.t_0040_DataSet
    Public WithEvents T_0040_TableAdapter As g2.t_0040_DataSetTableAdapters.t_0040TableAdapter
    Friend WithEvents AxFramerControl1 As AxDSOFramer.AxFramerControl
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents FpSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents FpSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents _Label_5 As System.Windows.Forms.Label
    Public WithEvents _VSViewPort_5 As System.Windows.Forms.Panel
    Public WithEvents _OLE_5 As AxDSOFramer.AxFramerControl
End Class
