' Declares the fields of a Windows Forms form. These are the designer-built controls
' (VB6-compatibility control arrays, tab pages, split containers, spreadsheet sheet views and
' status strip labels), Excel interop objects and public state variables that other code reads and
' sets directly. The constructor builds the control tree through InitializeComponent, and Dispose
' releases the designer's component container. Members declared WithEvents let Handles clauses
' attach handlers to them. The DataTable and DataSet pairs are created by field initializers, so
' they exist before any other code touches them.
Imports VB = Microsoft.VisualBasic
Imports DgrHelper
Imports Common
Imports ModuB.EnvironmentInfo
Imports Microsoft.Office.Interop
Imports DgrHelper.DgrHelperExtension
Imports Microsoft.Office.Core
Imports ModuB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class F100F
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Controls declared below stay Nothing until InitializeComponent runs, so no code may use them
	''' before this constructor finishes.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Follows the .NET dispose pattern: managed components are released only on an explicit
		' Dispose, not on the finalizer path, where they may already be finalized.
		If Disposing Then
			' The container is Nothing when no component needed one, so this check keeps Dispose
			' from throwing.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs on both paths, so the base form always releases its own resources.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets a Tick handler bind to this timer with a Handles clause.
	''' </summary>
	Public WithEvents _Timer_0 As System.Windows.Forms.Timer
	Public WithEvents _Timer_1 As System.Windows.Forms.Timer
	''' <summary>
	''' A control array groups controls under one name by index, so one handler can serve every
	''' member.
	''' </summary>
	Public WithEvents Activity As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents HScroll_Renamed As Microsoft.VisualBasic.Compatibility.VB6.HScrollBarArray
	Public WithEvents Label As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Option_Renamed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Summary As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Timer_Renamed As Microsoft.VisualBasic.Compatibility.VB6.TimerArray
    Public WithEvents TreeView As Microsoft.VisualBasic.Compatibility.VB6.TreeViewArray
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VSViewPort As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents VScroll_Renamed As Microsoft.VisualBasic.Compatibility.VB6.VScrollBarArray
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents FpSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Public WithEvents FpSpread2_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents FpSpread3_Sheet1 As FarPoint.Win.Spread.SheetView

    Public WithEvents _TreeView_0 As System.Windows.Forms.TreeView
    Public WithEvents FpSpread4_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents FpSpread4_SheetView1 As FarPoint.Win.Spread.SheetView
    Public WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel

    Public WithEvents FpSpread5_Sheet1 As FarPoint.Win.Spread.SheetView
    Public WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' Declared WithEvents so Excel application events can reach this form once an instance is
    ''' assigned at runtime.
    ''' </summary>
    Public WithEvents tAppExcel As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' Both buttons are WithEvents so their Click events can be handled here after they are
    ''' assigned.
    ''' </summary>
    Public WithEvents tButton1 As Microsoft.Office.Core.CommandBarButton
    Public WithEvents tButton2 As Microsoft.Office.Core.CommandBarButton


#End Region

    ''' <summary>
    ''' Late-bound Object fields resolve Excel members at runtime, so a wrong member name fails only
    ''' when called.
    ''' </summary>
    Public tBooksExcel As Object
    Public tBookExcel As Object, cAppExcel As Object, cBooksExcel As Object, cBookExcel As Object, cSheetExcel As Object
    Public wAppExcel As Object, wBooksExcel As Object, wBookExcel As Object, wSheetExcel As Object
    Private Spread As FarPoint.Win.Spread.FpSpread
    ''' <summary>
    ''' In VB.NET, every name before an As clause takes that type, so both fields here are Short.
    ''' </summary>
    Public intCancel, intChange As Short
    Public frm As E000F, frmE900 As E900F, intID As Integer

    Public intTool, intMode As Short
    Public lngUID, lngMID As Integer '20100409
    Public intTyp, intChk, intInd As Short, strNam As String
    Public blnShown, blnClose As Boolean
    Public strFile As String, strGet As String, strPut As String, strSet As String
    Public intKet As Short
    Public lng1001 As Integer, lng1003 As Integer
    Public lng1020, lng1021, lng1022 As Integer
    Public lng1030, lng1031, lng1032 As Integer
    Public lng1040, lng1041, lng1042 As Integer
    ''' <summary>
    ''' Starts as True without any assignment, unlike the other Boolean fields, which default to
    ''' False.
    ''' </summary>
    Public blnCopVer As Boolean = True '20100510
    Public blnCopSuu As Boolean = True

    ''' <summary>
    ''' datSta and datEnd are both Date, and sngCol and sngRow are both Single, because each As
    ''' clause covers the names before it.
    ''' </summary>
    Public sngCol, sngRow As Single, datSta, datEnd As Date, strLin As String
    ''' <summary>
    ''' Field initializers run after MyBase.New and before InitializeComponent, so these tables and
    ''' sets are never Nothing during form setup.
    ''' </summary>
    Public intCmbCha As Short, SpreadDT1 As DataTable = New DataTable, SpreadDS1 As DataSet = New DataSet
    Public SpreadDT2 As DataTable = New DataTable, SpreadDS2 As DataSet = New DataSet
    Public SpreadDT3 As DataTable = New DataTable, SpreadDS3 As DataSet = New DataSet
    Public SpreadDT5 As DataTable = New DataTable, SpreadDS5 As DataSet = New DataSet

    ''' <summary>
    ''' Arrays declared without bounds are Nothing until ReDim or assignment, so code must fill them
    ''' before indexing.
    ''' </summary>
    Public ControlArray() As ModuB.Control_Parameter
    Public TabPageArray() As ModuB.TabPage_Parameter
    Public GridArray() As ModuB.Grid_Parameter
    Public BarArray() As ModuB.Bar_Parameter
    Public LinkArray() As ModuB.Link_Parameter

    Public intKub, intSta As Short '20100426
    ''' <summary>
    ''' addMode is a Byte, so it holds only 0 to 255.
    ''' </summary>
    Private oldColumn As Integer, oldRow As Integer, addMode As Byte
    Private addX As Integer
    Private NumUD As NumericUpDown
    Private blnNumUD As Boolean
    Private blnSC1SD As Boolean, blnSC2SD As Boolean
    Private blnSC4SD As Boolean
End Class
