Partial Class T000F
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents ListView As Microsoft.VisualBasic.Compatibility.VB6.ListViewArray
	Public WithEvents TreeView As Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSIT As Microsoft.VisualBasic.Compatibility.VB6.TabControlArray
	Public WithEvents _TreeView_0 As System.Windows.Forms.TreeView
	Public WithEvents _ListView_0 As System.Windows.Forms.ListView
#End Region 
End Class
