' Declares the designer half of a form. Its constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container. The fields hold
' the form's controls and the state the rest of the class shares. Excel objects are typed as
' Object, so calls on them are bound at run time, which needs Option Strict Off.
Option Strict Off
Option Explicit On
imports VB = Microsoft.VisualBasic
Imports FarPoint.Win
Imports Microsoft.VisualBasic.Compatibility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class T000F
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub
    'フォームは ComponentModel.Component を実装するクラスをオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Owned components are released only on an explicit dispose; when Disposing is False, only
        ' the base call runs.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs in every case, whether or not a component container was ever created.
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Command_2 As System.Windows.Forms.Button
    Public WithEvents _Combo_1 As System.Windows.Forms.ComboBox
    Public WithEvents _Combo_0 As System.Windows.Forms.ComboBox
    Public WithEvents _Command_1 As System.Windows.Forms.Button
    Public WithEvents _Command_0 As System.Windows.Forms.Button
    Public WithEvents _VSE_1 As System.Windows.Forms.Panel
    Public WithEvents _VSE_0 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A compatibility control array, whose event handlers receive the index of the control that
    ''' raised the event.
    ''' </summary>
    Public WithEvents Combo As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents Command_Renamed As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Friend WithEvents m00m0011 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m02m0201 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
#End Region 
	''' <summary>
	''' Two separate groups of late-bound Excel references, prefixed t and c, kept at form level so
	''' they outlive any single method.
	''' </summary>
	Public tAppExcel As Object
	Public tBooksExcel As Object
	Public tBookExcel As Object
	Public tSheetExcel As Object
	Public cAppExcel As Object
	Public cBooksExcel As Object
	Public cBookExcel As Object
	Public cSheetExcel As Object
	Public intCancel As Short
	Public intChange As Short
	Public bytKub() As Byte
	Public lngRec() As Integer
	Public intMode As Short
	Public intTool As Short
	Private vintData As Short
	Public lngUID As Integer
	Public lngKID As Integer
	Public frm As T200F
	Public actFrm As Object
	Public blnShown As Boolean
	Public strFile As String
	' プロジェクト移動
	Public drgMode As Short
	''' <summary>
	''' Kept at form level so the nodes survive between separate mouse and drag events.
	''' </summary>
	Public drgNodeF As System.Windows.Forms.TreeNode
	Public drgNodeT As System.Windows.Forms.TreeNode
	Public drgText() As String
	Private drgButton As System.Windows.Forms.MouseButtons
End Class
