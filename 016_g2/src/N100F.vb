' Declares the controls and form-level state of the N100F Windows Forms form: context menus, menu
' and toolbar items, status bar parts, a progress bar, a timer, a panel and a button. Each control
' field is WithEvents, so any method with a Handles clause naming it is attached to whatever
' instance the field holds, and reassigning the field moves those handlers to the new object.
' Option Strict Off allows late binding, so member calls on the Object-typed actFrm are resolved
' only at run time and fail at run time if the member is absent.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports CLASSSql_Helper
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class N100F
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents p08m0203 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents p08m0111 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents p08m0160 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p08m0161 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip appears only when shown, either from code or by being assigned to a
    ''' control's ContextMenuStrip property. Declaring it here does not attach it anywhere.
    ''' </summary>
    Friend WithEvents m0309 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents m03m0390 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m03m0391 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _StatusBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A ToolStripProgressBar throws ArgumentOutOfRangeException if Value is set outside
    ''' Minimum..Maximum, which default to 0..100. Any code that advances it must clamp or rescale
    ''' its count to that range.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents m0006 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents m00m000600 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m00m000601 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m0007 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents m00m000700 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m00m000701 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m01m0130 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m01m0150 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents t01m0150 As System.Windows.Forms.ToolStripButton
    Friend WithEvents p05 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p06 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents p06m0203 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents p06m0150 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p06m0151 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m05m0560 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True. Its handlers
    ''' can therefore touch these controls directly, but a long handler blocks the form until it
    ''' returns.
    ''' </summary>
    Friend WithEvents _Timer_2 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' p11 and p12 are Public, while the other controls are Friend. Because the class itself is
    ''' Friend, both are still reachable only from within the same assembly.
    ''' </summary>
    Public WithEvents p11 As System.Windows.Forms.ContextMenuStrip
    Public WithEvents p12 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents p10m0142 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m01m0190 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m01m0191 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents t01m0190 As System.Windows.Forms.ToolStripButton
    Friend WithEvents t01m0191 As System.Windows.Forms.ToolStripButton
    Friend WithEvents m02m0220 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m01m0160 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents t01m0160 As System.Windows.Forms.ToolStripButton
    Friend WithEvents m0250 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents m02m0251 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m02m0252 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSplitButton raises ButtonClick for its main face and item clicks for its
    ''' drop-down entries separately. Handling only Click on this field will not distinguish the
    ''' two.
    ''' </summary>
    Friend WithEvents t02m0250 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents m02m0250 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p09m0172 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents p06m0109 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p09m0173 As System.Windows.Forms.ToolStripMenuItem

    ''データーセットタイプ モード予備2
    Dim vintMode As Short
    ''データーセットタイプ ツール予備2
    Dim vintTool As Short
    ''データーセットタイプ 格納データ
    Dim vintData As Short
    '    >>>>>窓の参照
    Public actFrm As Object
    ''' <summary>
    ''' Boolean field that stays at its default of False until something assigns it. It is Public,
    ''' so any code in the assembly holding a reference to the form can set it.
    ''' </summary>
    Public blnStart As Boolean
End Class
