<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class E410F
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.t_0050_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_0050_DataSet = New g2.t_0050_DataSet
        Me.T_0050_TableAdapter = New g2.t_0050_DataSetTableAdapters.t_0050TableAdapter
        Me.t_0051_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_0051_DataSet = New g2.t_0051_DataSet
        Me.T_0051_TableAdapter = New g2.t_0051_DataSetTableAdapters.t_0051TableAdapter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.FpSpread1 = New FarPoint.Win.Spread.FpSpread
        Me.FpSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.FpSpread2 = New FarPoint.Win.Spread.FpSpread
        Me.FpSpread2_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me._OLE_5 = New AxDSOFramer.AxFramerControl
        Me._Label_5 = New System.Windows.Forms.Label
        Me._VSViewPort_5 = New System.Windows.Forms.Panel
        CType(Me.t_0050_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_0050_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_0051_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_0051_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        Me.t_0050_BindingSource.DataMember = "t_0050"
        Me.t_0050_BindingSource.DataSource = Me.T_0050_DataSet
        Me.T_0050_DataSet.DataSetName = "t_0050_DataSet"
        Me.T_0050_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.T_0050_TableAdapter.ClearBeforeFill = True
        Me.t_0051_BindingSource.DataMember = "t_0051"
        Me.t_0051_BindingSource.DataSource = Me.T_0051_DataSet
        Me.T_0051_DataSet.DataSetName = "t_0051_DataSet"
        Me.T_0051_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.T_0051_TableAdapter.ClearBeforeFill = True
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 577)
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me._OLE_5)
        Me.SplitContainer1.Panel2.Controls.Add(Me._Label_5)
        Me.SplitContainer1.Panel2.Controls.Add(Me._VSViewPort_5)
        Me.SplitContainer1.Size = New System.Drawing.Size(992, 577)
        Me.SplitContainer1.SplitterDistance = 840
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer2.Panel1.Controls.Add(Me.FpSpread1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.FpSpread2)
        Me.SplitContainer2.Size = New System.Drawing.Size(840, 577)
        Me.SplitContainer2.SplitterDistance = 280
        Me.FpSpread1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpSpread1.Name = "FpSpread1"
        Me.FpSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread1_Sheet1})
        Me.FpSpread1_Sheet1.Reset()
        Me.FpSpread1_Sheet1.SheetName = "Sheet1"
        Me.FpSpread1_Sheet1.DataSource = Me.t_0050_BindingSource
        Me.FpSpread2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpSpread2.Name = "FpSpread2"
        Me.FpSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread2_Sheet1})
        Me.FpSpread2_Sheet1.Reset()
        Me.FpSpread2_Sheet1.SheetName = "Sheet1"
        Me.FpSpread2_Sheet1.DataSource = Me.t_0051_BindingSource
        Me._OLE_5.Location = New System.Drawing.Point(26, 461)
        Me._OLE_5.Name = "_OLE_5"
        Me._OLE_5.Size = New System.Drawing.Size(97, 96)
        Me._Label_5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me._Label_5.Location = New System.Drawing.Point(24, 238)
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.Size = New System.Drawing.Size(100, 100)
        Me._VSViewPort_5.BackColor = System.Drawing.SystemColors.ControlDark
        Me._VSViewPort_5.Location = New System.Drawing.Point(24, 30)
        Me._VSViewPort_5.Name = "_VSViewPort_5"
        Me._VSViewPort_5.Size = New System.Drawing.Size(100, 100)
        Me._VSViewPort_5.TabStop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 577)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "E410F"
        CType(Me.t_0050_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_0050_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_0051_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_0051_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents t_0050_BindingSource As System.Windows.Forms.BindingSource
    Public WithEvents T_0050_DataSet As g2.t_0050_DataSet
    Public WithEvents T_0050_TableAdapter As g2.t_0050_DataSetTableAdapters.t_0050TableAdapter
    Friend WithEvents t_0051_BindingSource As System.Windows.Forms.BindingSource
    Public WithEvents T_0051_DataSet As g2.t_0051_DataSet
    Public WithEvents T_0051_TableAdapter As g2.t_0051_DataSetTableAdapters.t_0051TableAdapter
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents FpSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents FpSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents FpSpread2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents FpSpread2_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents _Label_5 As System.Windows.Forms.Label
    Public WithEvents _VSViewPort_5 As System.Windows.Forms.Panel
    Public WithEvents _OLE_5 As AxDSOFramer.AxFramerControl
End Class
