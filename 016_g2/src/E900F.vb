' Designer-generated part of the E900F dialog form, plus the public fields that hold its state.
' The constructor builds the controls. Dispose releases the designer's component container before
' the base form cleans up. The buttons, radio buttons and panels are also gathered into
' VB6-compatibility control arrays, so they can be reached by index. The public fields after the
' region are not set here, so each starts at its type's default value.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class E900F
	Inherits System.Windows.Forms.Form
	'＜汎用＞単価選択(明細)
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only for an explicit Dispose call, not for finalization, so the
		' managed components are released only on that path.
		If Disposing Then
			' components stays Nothing when no designer component needed a container, so this
			' check keeps Dispose from failing.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs whether or not Disposing is set, so the base form always releases its own window
		' resources.
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip As System.Windows.Forms.ToolTip
	Public WithEvents _Command_0 As System.Windows.Forms.Button
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Public WithEvents _Command_2 As System.Windows.Forms.Button
	Public WithEvents _Command_3 As System.Windows.Forms.Button
	Public WithEvents _Command_20 As System.Windows.Forms.Button
	Public WithEvents _Command_21 As System.Windows.Forms.Button
	Public WithEvents _Command_22 As System.Windows.Forms.Button
	Public WithEvents _Command_10 As System.Windows.Forms.Button
	Public WithEvents _VSE_0 As System.Windows.Forms.Panel
	''' <summary>
	''' The compatibility arrays let controls be reached by an index and share one event handler,
	''' which is why the individual controls are declared with numeric suffixes.
	''' </summary>
	Public WithEvents VSE As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents Option_Renamed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents _Command_38 As System.Windows.Forms.Button
	Public WithEvents _Command_25 As System.Windows.Forms.Button
	Public WithEvents _Command_24 As System.Windows.Forms.Button
	Public WithEvents _Command_4 As System.Windows.Forms.Button
	Public WithEvents _Option_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option_0 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButtonArray As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents _Command_37 As System.Windows.Forms.Button
	Public WithEvents _Command_35 As System.Windows.Forms.Button
	Public WithEvents _Command_36 As System.Windows.Forms.Button
	Public WithEvents _Command_30 As System.Windows.Forms.Button
	Public WithEvents _Command_9 As System.Windows.Forms.Button
	Public WithEvents _Command_40 As System.Windows.Forms.Button
	Public WithEvents _Command_23 As System.Windows.Forms.Button
	Public WithEvents CheckBox3 As System.Windows.Forms.CheckBox
	Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
	Public WithEvents _Command_8 As System.Windows.Forms.Button
	Public WithEvents ComboBox0 As System.Windows.Forms.ComboBox
	Public WithEvents _Radio_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Radio_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Command_45 As System.Windows.Forms.Button
	Public WithEvents CheckBox1 As System.Windows.Forms.CheckBox
#End Region

	''' <summary>
	''' A Short field starts at 0, so a dialog closed before any code sets intCancel reads as
	''' Cancel.
	''' </summary>
	Public intCancel As Short '0:Cancel, 1〜:OK
	Public intChange As Short
	Public frm As E000F
	Public frmWork As Object
	Public intData As Short
	Public intTool As Short
	Public intMode As Short
	Public lngUID As Integer '    UID
	Public lngMID As Integer '    MID
	Public intTyp As Short
	Public intOut As Short
	Public intChk As Short
	Public strNam As String
	Public strFile As String
	Public strNo As String
	Public strSet As String
	Public lngRec As Integer    'SELECT MAX(ID) FROM Com02Dtl;

	Public intSek As Short
	Public lngKai As Integer
	Public intKei As Short
	Public intTok As Short
	Public strTok As String '1:'Days'(0:'に統一) 2:原価(Com02Typ = 'Z')
	Public intDsp As Short
	Public intInd As Short
	''' <summary>
	''' Starts False; as a Boolean it has no other default.
	''' </summary>
	Public blnShown As Boolean
	Public intCopyIndex As Short
	''' <summary>
	''' String fields start as Nothing rather than an empty string until code assigns them.
	''' </summary>
	Public strCopyAddress As String
End Class
