' Extends the Windows Forms TextBox with the property and event surface of another text control. A
' few properties pass through to TextBox members. Most other getters return a constant, and their
' setters keep nothing. Change is raised from two places that split on focus: the TextChanged
' handler raises it while the box has focus, and the Text setter raises it when the box does not.
' KeyDown is repackaged into KeyDownEvent, and entering the control may forward a GotFocus call
' through ControlManager.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms
Imports FenleTra.Common
Imports FenleTra.Common.Win32
Imports C1.Win.C1Input

Namespace imText6

Public Class ImText
    Inherits System.Windows.Forms.TextBox

    Public Property HelpContextID() As Integer
        Get
            Return _HelpContextID
        End Get
        Set(ByVal Value As Integer)
            _HelpContextID = Value
        End Set
    End Property
    Dim _HelpContextID As Integer

    ''' <summary>
    ''' Like most properties below, the getter returns a constant (here imAlignHLeft) and the setter
    ''' discards its value, so reading after setting never reflects the assignment.
    ''' </summary>
    Public Property AlignHorizontal() As imAlignHConst
        Get
            Return imAlignHConst.imAlignHLeft
        End Get
        Set(ByVal Value As imAlignHConst)
        End Set
    End Property

    Public Property AlignVertical() As imAlignVConst
        Get
            Return imAlignVConst.imAlignVTop
        End Get
        Set(ByVal Value As imAlignVConst)
        End Set
    End Property

    Public Property EditMode() As imEditModeConst
        Get
            Return imEditModeConst.imInsert
        End Get
        Set(ByVal Value As imEditModeConst)
        End Set
    End Property

    ''' <summary>
    ''' Passes straight through to TextBox.ReadOnly, so a value set through either name is seen
    ''' through both.
    ''' </summary>
    Public Property ReadOnly_Migname() As Boolean
        Get
            Return Me.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            Me.ReadOnly = Value
        End Set
    End Property

    Dim _readonly_migname As Boolean

    Public Property ShowContextMenu() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property MarginBottom() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)
        End Set
    End Property

    Public Property MarginLeft() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)
        End Set
    End Property

    Public Property MarginRight() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)
        End Set
    End Property

    Public Property MarginTop() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)
        End Set
    End Property

    Public Property MousePointer() As imMousePointerConst
        Get
            Return imMousePointerConst.imDefault
        End Get
        Set(ByVal Value As imMousePointerConst)
        End Set
    End Property

    Public Property MouseIcon() As Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Image)
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 on every call; it does not report the value held in Control.Handle.
    ''' </summary>
    Public ReadOnly Property hWnd() As Integer
        Get
            Return 0
        End Get
    End Property

    Public Property ErrorBeep() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property MoveOnLRKey() As imMoveOnLRKeyConst
        Get
            Return imMoveOnLRKeyConst.imMoveOnLRKeyNone
        End Get
        Set(ByVal Value As imMoveOnLRKeyConst)
        End Set
    End Property

    Public Property OLEDragMode() As imOLEDragModeConst
        Get
            Return imOLEDragModeConst.imOLEDragManual
        End Get
        Set(ByVal Value As imOLEDragModeConst)
        End Set
    End Property

    Public Property OLEDropMode() As imOLEDropModeConst
        Get
            Return imOLEDropModeConst.imOLEDropNone
        End Get
        Set(ByVal Value As imOLEDropModeConst)
        End Set
    End Property

    Public Property SelLength() As Integer
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property SelStart() As Integer
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    ''' <summary>
    ''' Each read builds a new Caption, so changes made to a returned object are gone by the next
    ''' read.
    ''' </summary>
    Public Property Caption() As Caption
        Get
            Return New Caption
        End Get
        Set(ByVal Value As Caption)
        End Set
    End Property

    Public Property Appearance() As imAppearanceConst
        Get
            Return imAppearanceConst.imFlat
        End Get
        Set(ByVal Value As imAppearanceConst)
        End Set
    End Property

    Public Property ScrollBarMode() As imScrollBarModeConst
        Get
            Return imScrollBarModeConst.imSBModeFixed
        End Get
        Set(ByVal Value As imScrollBarModeConst)
        End Set
    End Property

    ''' <summary>
    ''' Shadows the Char-typed TextBox.PasswordChar with a String. Under Option Strict Off, the
    ''' getter widens the Char to a one-character String, and the setter narrows the String to a
    ''' Char by taking its first character.
    ''' </summary>
    Public Shadows Property PasswordChar() As String
        Get
            Return MyBase.PasswordChar
        End Get
        Set(ByVal Value As String)
            MyBase.PasswordChar = Value
        End Set
    End Property

    Public Property AllowSpace() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property Format() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property FormatMode() As imFormatModeConst
        Get
            Return imFormatModeConst.imIncludeFormat
        End Get
        Set(ByVal Value As imFormatModeConst)

        End Set
    End Property

    Public Property AutoConvert() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property LengthAsByte() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Raises Change only for assignments that alter the text, and works with ImText_TextChanged so
    ''' that each such assignment raises it once.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            ' An assignment of equal text is skipped entirely, so it raises no Change from either
            ' path.
            If MyBase.Text <> Value Then
                MyBase.Text = Value
                ' Setting MyBase.Text raises TextChanged synchronously, and if the box is focused
                ' that handler has already raised Change. Raising here only when unfocused avoids
                ' a second event. For example, assigning "abc" to an unfocused box raises Change
                ' once, from this line alone.
                If Not Me.Focused Then
                    RaiseEvent Change(Me, New System.EventArgs)
                End If
            End If
        End Set
    End Property

    Public Property HighlightText() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IMEStatus() As imIMEStatusConst
        Get
            Return imIMEStatusConst.imIMENormal
        End Get
        Set(ByVal Value As imIMEStatusConst)
        End Set
    End Property

    Public Property DropWndHeight() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)
        End Set
    End Property

    Public Property DropWndWidth() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)
        End Set
    End Property

    ''' <summary>
    ''' Handles Ctrl+C, Ctrl+V, Ctrl+X and Ctrl+Z here and returns True, so these keys are consumed
    ''' and never reach KeyDown or KeyDownEvent. Matching is exact: Ctrl+Shift+C also carries the
    ''' Shift flag, equals no tested value, and falls through to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.C Or Keys.Control) Then
            Me.Copy()
            Return True
        End If

        If keyData = (Keys.V Or Keys.Control) Then
            MyBase.Paste()
            Return True
        End If

        If keyData = (Keys.X Or Keys.Control) Then
            Me.Cut()
            Return True
        End If

        If keyData = (Keys.Z Or Keys.Control) Then
            Me.Undo()
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Public Property OcxState() As System.Windows.Forms.AxHost.State
        Get
            Return _OcxState
        End Get
        Set(ByVal Value As System.Windows.Forms.AxHost.State)
            _OcxState = Value
        End Set
    End Property

    Dim _OcxState As System.Windows.Forms.AxHost.State

    Event Change As System.EventHandler

    Event KeyDownEvent As ITextEvents_KeyDownEventHandler

    ''' <summary>
    ''' Covers every text change made while focused, typing included; unfocused changes made through
    ''' the Text setter raise Change there instead.
    ''' </summary>
    Private Sub ImText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        If Me.Focused Then
            RaiseEvent Change(Me, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Shift is a Boolean converted to Short, so it arrives as -1 when Shift is held and 0
    ''' otherwise; Control and Alt states are not passed on.
    ''' </summary>
    Private Sub ImText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim eInfo As New ITextEvents_KeyDownEvent
        eInfo.keyCode = e.KeyCode
        eInfo.shift = e.Shift
        RaiseEvent KeyDownEvent(sender, eInfo)
    End Sub

    ''' <summary>
    ''' On each entry a new ControlManager is asked, through クラス内メソッドの存在 with the parent container
    ''' control, this control and the name "GotFocus", whether to proceed. Only when that returns
    ''' True does 汎用メソッド呼び出し get called with the same name and a sender and EventArgs pair;
    ''' otherwise nothing is forwarded.
    ''' </summary>
    Private Sub ImText_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Dim mev As New ControlManager
        If mev.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "GotFocus") Then
            Dim sendEvent As New System.EventArgs()
            mev.汎用メソッド呼び出し(Me, "GotFocus", New Object() {Me, sendEvent})
        End If
    End Sub

    ''' <summary>
    ''' Owned by this control and released in Dispose; ToolTipText reads and writes this control's
    ''' entry in it.
    ''' </summary>
    Dim ToolTip1 As ToolTip = New ToolTip()

    Public Property ToolTipText() As String
        Get
            Return ToolTip1.GetToolTip(Me)
        End Get
        Set(ByVal Value As String)
            ToolTip1.SetToolTip(Me, Value)
        End Set
    End Property

    ''' <summary>
    ''' The ToolTip is released only on the managed path, when disposing is True, and the base
    ''' TextBox cleanup runs in both cases.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ToolTip1.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

''' <summary>
''' Argument object for KeyDownEvent, filled by ImText_KeyDown with the key code and the -1 or 0
''' Shift flag.
''' </summary>
Public Class ITextEvents_KeyDownEvent
    Public keyCode As Short
    Public shift As Short
End Class

End Namespace
