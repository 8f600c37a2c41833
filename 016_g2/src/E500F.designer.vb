<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class E500F
#Region "Windows Form Designer generated code "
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip As System.Windows.Forms.ToolTip
	Public WithEvents ImNumber As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents ImText As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents ImText_Multi As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents LabelOLEDat As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents OLE As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents OLEdat As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSEB As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSEF As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents VSIF As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSIT As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSViewPort As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents imMask As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents imText_Bun As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	Public WithEvents imTime As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(E500F))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImNumber = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.ImText = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.ImText_Multi = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.Label = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.LabelOLEDat = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.OLE = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.OLEdat = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VSE = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSEB = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSEF = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.VSIF = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSIT = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.VSViewPort = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.imMask = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.imText_Bun = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.imTime = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.Sheet0 = New System.Windows.Forms.TabPage
        Me.AxFramer0 = New AxDSOFramer.AxFramerControl
        Me.Panel0 = New System.Windows.Forms.Panel
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImText_Multi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelOLEDat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OLE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OLEdat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSEB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSEF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSIF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSViewPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imMask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imText_Bun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.Sheet0.SuspendLayout()
        CType(Me.AxFramer0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(878, 731)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6)
        Me.TabPage1.Size = New System.Drawing.Size(870, 705)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "項目入力"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl2.Controls.Add(Me.Sheet0)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(6, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(858, 693)
        Me.TabControl2.TabIndex = 1
        '
        'Sheet0
        '
        Me.Sheet0.BackColor = System.Drawing.Color.Transparent
        Me.Sheet0.Controls.Add(Me.AxFramer0)
        Me.Sheet0.Controls.Add(Me.Panel0)
        Me.Sheet0.Location = New System.Drawing.Point(4, 4)
        Me.Sheet0.Name = "Sheet0"
        Me.Sheet0.Padding = New System.Windows.Forms.Padding(3)
        Me.Sheet0.Size = New System.Drawing.Size(850, 667)
        Me.Sheet0.TabIndex = 0
        Me.Sheet0.Text = "Sheet0"
        Me.Sheet0.UseVisualStyleBackColor = True
        '
        'AxFramer0
        '
        Me.AxFramer0.Enabled = True
        Me.AxFramer0.Location = New System.Drawing.Point(0, 0)
        Me.AxFramer0.Name = "AxFramer0"
        Me.AxFramer0.OcxState = CType(resources.GetObject("AxFramer0.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxFramer0.Size = New System.Drawing.Size(0, 0)
        Me.AxFramer0.TabIndex = 1
        '
        'Panel0
        '
        Me.Panel0.Location = New System.Drawing.Point(6, 6)
        Me.Panel0.Name = "Panel0"
        Me.Panel0.Size = New System.Drawing.Size(36, 36)
        Me.Panel0.TabIndex = 0
        '
        'E500F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(878, 731)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "E500F"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "文章"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.ImNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImText_Multi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelOLEDat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OLEdat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSEB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSEF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSIF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSViewPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imMask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imText_Bun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.Sheet0.ResumeLayout(False)
        CType(Me.AxFramer0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents TabControl2 As System.Windows.Forms.TabControl
    Public WithEvents Sheet0 As System.Windows.Forms.TabPage
    Public WithEvents AxFramer0 As AxDSOFramer.AxFramerControl
    Public WithEvents Panel0 As System.Windows.Forms.Panel
#End Region 
End Class
