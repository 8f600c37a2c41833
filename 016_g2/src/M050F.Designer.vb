<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class M050F
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Friend WithEvents _Frame_0 As System.Windows.Forms.Panel
    Public WithEvents _Option_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Label_5 As System.Windows.Forms.Label
    Public WithEvents _VSViewPort_5 As System.Windows.Forms.Panel
    Public WithEvents _OLE_5 As AxDSOFramer.AxFramerControl
    Public WithEvents _TDBGrid_0 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents _TDBGrid_0_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents T_2050_BindingSource As System.Windows.Forms.BindingSource
    Public WithEvents T_2050_DataSet As g2.t_2050_DataSet
    Public WithEvents T_2050_TableAdapter As g2.t_2050_DataSetTableAdapters.t_2050TableAdapter
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents Frame As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Option_Renamed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Frame_0 = New System.Windows.Forms.Panel
        Me._Option_0 = New System.Windows.Forms.RadioButton
        Me._Option_1 = New System.Windows.Forms.RadioButton
        Me._Label_5 = New System.Windows.Forms.Label
        Me._VSViewPort_5 = New System.Windows.Forms.Panel
        Me._OLE_5 = New AxDSOFramer.AxFramerControl
        Me._TDBGrid_0 = New FarPoint.Win.Spread.FpSpread
        Me._TDBGrid_0_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.T_2050_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_2050_DataSet = New g2.t_2050_DataSet
        Me.T_2050_TableAdapter = New g2.t_2050_DataSetTableAdapters.t_2050TableAdapter
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Frame = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Option_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        Me._VSE_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._VSE_1.Controls.Add(Me._Frame_0)
        Me._VSE_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSE.SetIndex(Me._VSE_1, CType(1, Short))
        Me._VSE_1.Name = "_VSE_1"
        Me._Frame_0.Controls.Add(Me.SplitContainer1)
        Me._Frame_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frame.SetIndex(Me._Frame_0, CType(0, Short))
        Me._Frame_0.Name = "_Frame_0"
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.Controls.Add(Me._TDBGrid_0)
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me._VSViewPort_5)
        Me.SplitContainer1.Panel2.Controls.Add(Me._Label_5)
        Me.SplitContainer1.Panel2.Controls.Add(Me._OLE_5)
        Me.SplitContainer1.Size = New System.Drawing.Size(988, 502)
        Me.SplitContainer1.SplitterDistance = 300
        Me._TDBGrid_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_0.Name = "_TDBGrid_0"
        Me._TDBGrid_0.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_0_Sheet1})
        Me._TDBGrid_0.Tag = "0"
        Me._TDBGrid_0_Sheet1.Reset()
        Me._TDBGrid_0_Sheet1.SheetName = "Sheet1"
        Me._TDBGrid_0_Sheet1.DataSource = Me.T_2050_BindingSource
        Me.T_2050_BindingSource.DataMember = "t_2050"
        Me.T_2050_BindingSource.DataSource = Me.T_2050_DataSet
        Me.T_2050_DataSet.DataSetName = "t_2050_DataSet"
        Me.T_2050_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.T_2050_TableAdapter.ClearBeforeFill = True
        Me._VSViewPort_5.BackColor = System.Drawing.SystemColors.ControlDark
        Me._VSViewPort_5.Name = "_VSViewPort_5"
        Me._VSViewPort_5.Size = New System.Drawing.Size(100, 100)
        Me._Label_5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label.SetIndex(Me._Label_5, CType(5, Short))
        Me._Label_5.Name = "_Label_5"
        Me._Label_5.Size = New System.Drawing.Size(100, 100)
        Me._OLE_5.Name = "_OLE_5"
        Me._OLE_5.Size = New System.Drawing.Size(78, 94)
        Me.Option_Renamed.SetIndex(Me._Option_0, CType(0, Short))
        Me._Option_0.Location = New System.Drawing.Point(150, 12)
        Me._Option_0.Name = "_Option_0"
        Me._Option_0.Size = New System.Drawing.Size(89, 25)
        Me._Option_0.Text = "選択"
        Me._Option_0.Visible = False
        Me.Option_Renamed.SetIndex(Me._Option_1, CType(1, Short))
        Me._Option_1.Location = New System.Drawing.Point(150, 44)
        Me._Option_1.Name = "_Option_1"
        Me._Option_1.Size = New System.Drawing.Size(89, 25)
        Me._Option_1.Text = "編集"
        Me._Option_1.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me._VSE_1)
        Me.Controls.Add(Me._Option_1)
        Me.Controls.Add(Me._Option_0)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "M050F"
        Me.Text = "図保守"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
