<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class M000F
#Region "Windows フォーム デザイナで生成されたコード "
	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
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
	Public WithEvents CheckBox As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents Frame As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents Option_Renamed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
		Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me._VSE_1 = New System.Windows.Forms.Panel
		Me._Frame_0 = New System.Windows.Forms.Panel
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
		Me._TDBGrid_0 = New FarPoint.Win.Spread.FpSpread
		Me._TDBGrid_0_Sheet1 = New FarPoint.Win.Spread.SheetView
		Me.T_2000_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.T_2000_DataSet = New g2.t_2000_DataSet
		Me.CheckBox = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.Command_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.Frame = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.Option_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me._Option_1 = New System.Windows.Forms.RadioButton
		Me._Option_0 = New System.Windows.Forms.RadioButton
		Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
		Me.T_2000_TableAdapter = New g2.t_2000_DataSetTableAdapters.t_2000TableAdapter
		Me._VSE_1.SuspendLayout()
		Me._Frame_0.SuspendLayout()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		CType(Me._TDBGrid_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._TDBGrid_0_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_2000_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_2000_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Frame, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.ToolTip1.IsBalloon = True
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
		Me._Frame_0.TabIndex = 16
		Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
		Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer1.Name = "SplitContainer1"
		Me.SplitContainer1.Panel1.Controls.Add(Me._TDBGrid_0)
		Me.SplitContainer1.Size = New System.Drawing.Size(988, 502)
		Me.SplitContainer1.SplitterDistance = 738
		Me.SplitContainer1.TabIndex = 19
		Me._TDBGrid_0.AccessibleDescription = ""
		Me._TDBGrid_0.Dock = System.Windows.Forms.DockStyle.Fill
		Me._TDBGrid_0.Location = New System.Drawing.Point(0, 0)
		Me._TDBGrid_0.Name = "_TDBGrid_0"
		Me._TDBGrid_0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_0_Sheet1})
		Me._TDBGrid_0.Size = New System.Drawing.Size(738, 502)
		Me._TDBGrid_0.TabIndex = 2
		Me._TDBGrid_0.SetActiveViewport(0, 1, 0)
		Me._TDBGrid_0_Sheet1.Reset()
		Me._TDBGrid_0_Sheet1.SheetName = "Sheet1"
		Me._TDBGrid_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
		Me._TDBGrid_0_Sheet1.ColumnCount = 10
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
		Me._TDBGrid_0_Sheet1.Columns.Get(3).DataField = "int003"
		Me._TDBGrid_0_Sheet1.Columns.Get(4).DataField = "tin001"
		Me._TDBGrid_0_Sheet1.Columns.Get(5).CellType = TextCellType1
		Me._TDBGrid_0_Sheet1.Columns.Get(5).DataField = "vch010"
		Me._TDBGrid_0_Sheet1.Columns.Get(6).CellType = TextCellType2
		Me._TDBGrid_0_Sheet1.Columns.Get(6).DataField = "vch011"
		Me._TDBGrid_0_Sheet1.Columns.Get(7).CellType = TextCellType3
		Me._TDBGrid_0_Sheet1.Columns.Get(7).DataField = "vch012"
		Me._TDBGrid_0_Sheet1.Columns.Get(8).CellType = TextCellType4
		Me._TDBGrid_0_Sheet1.Columns.Get(8).DataField = "vch013"
		Me._TDBGrid_0_Sheet1.Columns.Get(9).CellType = TextCellType5
		Me._TDBGrid_0_Sheet1.Columns.Get(9).DataField = "vch014"
		Me._TDBGrid_0_Sheet1.DataSource = Me.T_2000_BindingSource
		Me._TDBGrid_0_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
		Me.T_2000_BindingSource.DataMember = "t_2000"
		Me.T_2000_BindingSource.DataSource = Me.T_2000_DataSet
		Me.T_2000_DataSet.DataSetName = "t_2000_DataSet"
		Me.T_2000_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
		Me.T_2000_TableAdapter.ClearBeforeFill = True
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
		Me.Name = "M000F"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "その他保守"
		Me._VSE_1.ResumeLayout(False)
		Me._Frame_0.ResumeLayout(False)
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.ResumeLayout(False)
		CType(Me._TDBGrid_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._TDBGrid_0_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.T_2000_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.T_2000_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CheckBox, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Command_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents T_2000_BindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents T_2000_DataSet As t_2000_DataSet
	Friend WithEvents T_2000_TableAdapter As t_2000_DataSetTableAdapters.t_2000TableAdapter
	Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
	Friend WithEvents _Frame_0 As System.Windows.Forms.Panel
	Friend WithEvents _TDBGrid_0_Sheet1 As FarPoint.Win.Spread.SheetView
	Public WithEvents _Option_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option_0 As System.Windows.Forms.RadioButton
	Public WithEvents _TDBGrid_0 As FarPoint.Win.Spread.FpSpread
#End Region
End Class
