<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class M040F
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
    Public WithEvents _TreeView_0 As System.Windows.Forms.TreeView
    Public WithEvents _TDBGrid_1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents _TDBGrid_1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents T_2041_BindingSource As System.Windows.Forms.BindingSource
    Public WithEvents T_2041_DataSet As g2.t_2041_DataSet
    Public WithEvents T_2041_TableAdapter As g2.t_2041_DataSetTableAdapters.t_2041TableAdapter
    Public WithEvents _TDBGrid_2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents _TDBGrid_2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents T_2042_BindingSource As System.Windows.Forms.BindingSource
    Public WithEvents T_2042_DataSet As g2.t_2042_DataSet
    Public WithEvents T_2042_TableAdapter As g2.t_2042_DataSetTableAdapters.t_2042TableAdapter
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Public WithEvents Frame As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Option_Renamed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents TreeView As Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me._VSE_1 = New System.Windows.Forms.Panel
        Me._Frame_0 = New System.Windows.Forms.Panel
        Me._Option_0 = New System.Windows.Forms.RadioButton
        Me._Option_1 = New System.Windows.Forms.RadioButton
        Me._Label_5 = New System.Windows.Forms.Label
        Me._VSViewPort_5 = New System.Windows.Forms.Panel
        Me._OLE_5 = New AxDSOFramer.AxFramerControl
        Me._TreeView_0 = New System.Windows.Forms.TreeView
        Me._TDBGrid_1 = New FarPoint.Win.Spread.FpSpread
        Me._TDBGrid_1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.T_2041_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_2041_DataSet = New g2.t_2041_DataSet
        Me.T_2041_TableAdapter = New g2.t_2041_DataSetTableAdapters.t_2041TableAdapter
        Me._TDBGrid_2 = New FarPoint.Win.Spread.FpSpread
        Me._TDBGrid_2_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.T_2042_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_2042_DataSet = New g2.t_2042_DataSet
        Me.T_2042_TableAdapter = New g2.t_2042_DataSetTableAdapters.t_2042TableAdapter
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.Frame = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Option_Renamed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.TreeView = New Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray(Me.components)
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
        Me.SplitContainer1.Panel1.Controls.Add(Me._TreeView_0)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(988, 502)
        Me.SplitContainer1.SplitterDistance = 300
        Me._TreeView_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TreeView_0.Name = "_TreeView_0"
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Panel1.Controls.Add(Me._TDBGrid_1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(988, 502)
        Me.SplitContainer2.SplitterDistance = 300
        Me._TDBGrid_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_1.Name = "_TDBGrid_1"
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Panel1.Controls.Add(Me._TDBGrid_2)
        Me.SplitContainer3.Panel2.AutoScroll = True
        Me.SplitContainer3.Panel2.Controls.Add(Me._VSViewPort_5)
        Me.SplitContainer3.Panel2.Controls.Add(Me._Label_5)
        Me.SplitContainer3.Panel2.Controls.Add(Me._OLE_5)
        Me.SplitContainer3.Size = New System.Drawing.Size(988, 502)
        Me.SplitContainer3.SplitterDistance = 300
        Me._TDBGrid_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._TDBGrid_2.Name = "_TDBGrid_2"
        Me.TreeView.SetIndex(Me._TreeView_0, CType(0, Short))
        Me._TreeView_0.HideSelection = False
        Me._TreeView_0.LabelEdit = True
        Me._TDBGrid_1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_1_Sheet1})
        Me._TDBGrid_1.Tag = "1"
        Me._TDBGrid_1_Sheet1.Reset()
        Me._TDBGrid_1_Sheet1.SheetName = "Sheet1"
        Me._TDBGrid_1_Sheet1.DataSource = Me.T_2041_BindingSource
        Me.T_2041_BindingSource.DataMember = "t_2041"
        Me.T_2041_BindingSource.DataSource = Me.T_2041_DataSet
        Me.T_2041_DataSet.DataSetName = "t_2041_DataSet"
        Me.T_2041_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.T_2041_TableAdapter.ClearBeforeFill = True
        Me._TDBGrid_2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me._TDBGrid_2_Sheet1})
        Me._TDBGrid_2.Tag = "2"
        Me._TDBGrid_2_Sheet1.Reset()
        Me._TDBGrid_2_Sheet1.SheetName = "Sheet1"
        Me._TDBGrid_2_Sheet1.DataSource = Me.T_2042_BindingSource
        Me.T_2042_BindingSource.DataMember = "t_2042"
        Me.T_2042_BindingSource.DataSource = Me.T_2042_DataSet
        Me.T_2042_DataSet.DataSetName = "t_2042_DataSet"
        Me.T_2042_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.T_2042_TableAdapter.ClearBeforeFill = True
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
        Me.Name = "M040F"
        Me.Text = "文章保守"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
