' Provides a date-entry control built on C1DateEdit, with helper classes, that exposes the
' property and event names of an older date control. Many of its properties are stubs: the getter
' returns a fixed value and the setter discards its input. The real logic converts between dates
' and yyyymmdd integers. ObjectToDate turns strings, dates and 8-digit integers into nullable
' dates, and MinDate, MaxDate and Number read back through the encoding year*10000 + month*100 +
' day. Text, Year and Number all read the base control's Value, and the Change and DropOpen paths
' are bridged from the TextChanged and ModalButtonClick events.
Imports C1.Win.C1Input
Imports Microsoft.VisualBasic.Information
Imports System.Windows.Forms

Namespace imDate6

''' <summary>
''' Placeholder for caption settings: each getter returns Nothing or zero, and each setter ignores
''' its value, so nothing assigned here is kept.
''' </summary>
Public Class Caption
    Public Property Font() As System.Drawing.Font
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Font)

        End Set
    End Property

    Public Property Size() As System.Int16
        Get
            Return 0
        End Get
        Set(ByVal value As System.Int16)

        End Set
    End Property

    Public Property Spacing() As System.Int16
        Get
            Return 0
        End Get
        Set(ByVal value As System.Int16)

        End Set
    End Property
End Class

''' <summary>
''' Like Caption, every getter returns a fixed default and every setter drops the value.
''' </summary>
Public Class DropDown
    Public Property Enabled() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property Position() As imDropPosConst
        Get
            Return imDropPosConst.imDropPosInside
        End Get
        Set(ByVal value As imDropPosConst)

        End Set
    End Property

    Public Property Visible() As imVisibleConst
        Get
            Return imVisibleConst.imNotShown
        End Get
        Set(ByVal value As imVisibleConst)

        End Set
    End Property
End Class

''' <summary>
''' Clear always reads as an empty string, whatever was assigned.
''' </summary>
Public Class Key
    Public Property Clear() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)

        End Set
    End Property
End Class

Public Class ImDate
    Inherits C1.Win.C1Input.C1DateEdit

    'プロパティ互換性フィールド_CHG_START
    Dim _readonly_migname As Boolean
    ''' <summary>
    ''' Nullable bounds. Nothing means no bound was set or the input could not be converted, and the
    ''' getters then fall back to 1900-01-01 or 2099-12-31.
    ''' </summary>
    Private _MinDate As DateTime?
    Private _MaxDate As DateTime?

    ''' <summary>
    ''' Like most properties in this block, this one returns a fixed value and ignores assignments.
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

    Public Property ClipMode() As imClipModeConst
        Get
            Return imClipModeConst.imIncludeLiterals
        End Get
        Set(ByVal Value As imClipModeConst)

        End Set
    End Property

    Public Property EditMode() As imEditModeConst
        Get
            Return imEditModeConst.imInsert
        End Get
        Set(ByVal Value As imEditModeConst)

        End Set
    End Property

    Public Property ErrorBeep() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Always returns 0, not the Handle of the underlying control.
    ''' </summary>
    Public ReadOnly Property hWnd() As Integer
        Get
            Return 0
        End Get
    End Property

    Public Property MarginBottom() As System.Int16
        Get
            Return 0
        End Get
        Set(ByVal Value As System.Int16)

        End Set
    End Property

    Public Property MarginLeft() As System.Int16
        Get
            Return 0
        End Get
        Set(ByVal Value As System.Int16)

        End Set
    End Property

    Public Property MarginRight() As System.Int16
        Get
            Return 0
        End Get
        Set(ByVal Value As System.Int16)

        End Set
    End Property

    Public Property MarginTop() As System.Int16
        Get
            Return 0
        End Get
        Set(ByVal Value As System.Int16)

        End Set
    End Property

    Public Property MouseIcon() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)

        End Set
    End Property

    Public Property MousePointer() As imMousePointerConst
        Get
            Return imMousePointerConst.imDefault
        End Get
        Set(ByVal Value As imMousePointerConst)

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

    Public Property ShowLiterals() As imShowLiteralsConst
        Get
            Return imShowLiteralsConst.imShowLiteralsAlways
        End Get
        Set(ByVal Value As imShowLiteralsConst)

        End Set
    End Property

    Public Property Appearance() As imAppearanceConst
        Get
            Return imAppearanceConst.imFlat
        End Get
        Set(ByVal Value As imAppearanceConst)

        End Set
    End Property

    Public Property BtnPositioning() As imBtnPositioningConst
        Get
            Return imBtnPositioningConst.imSpinOnLeft
        End Get
        Set(ByVal Value As imBtnPositioningConst)

        End Set
    End Property

    ''' <summary>
    ''' A new, empty Caption is created on every read, so settings made through it are lost.
    ''' </summary>
    Public Property Caption() As Caption
        Get
            Return New Caption()
        End Get
        Set(ByVal Value As Caption)

        End Set
    End Property

    Public Property CenturyMode() As imCenturyModeConst
        Get
            Return imCenturyModeConst.imDateWindow
        End Get
        Set(ByVal Value As imCenturyModeConst)

        End Set
    End Property

    Public Property CursorPosition() As imCursorPositionConst
        Get
            Return imCursorPositionConst.imCurPosDefault
        End Get
        Set(ByVal Value As imCursorPositionConst)

        End Set
    End Property

    Public Property DataProperty() As imDataPropertyConst
        Get
            Return imDataPropertyConst.imValueProperty
        End Get
        Set(ByVal Value As imDataPropertyConst)

        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing, so callers must check before touching DropDown members.
    ''' </summary>
    Public Property DropDown() As DropDown
        Get
            Return Nothing
        End Get
        Set(ByVal Value As DropDown)

        End Set
    End Property

    Public Property FirstMonth() As imMonthConst
        Get
            Return imMonthConst.imJanuary
        End Get
        Set(ByVal Value As imMonthConst)

        End Set
    End Property

    Public Property Format() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Property HighlightText() As imHighlightTextConst
        Get
            Return imHighlightTextConst.imHighlightNone
        End Get
        Set(ByVal Value As imHighlightTextConst)

        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing as well; reading Key.Clear through it would throw.
    ''' </summary>
    Public Property Key() As Key
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Key)

        End Set
    End Property

    ''' <summary>
    ''' Normalises the loose inputs accepted by MinDate, MaxDate and Number into a nullable date.
    ''' Nothing, DBNull, unparsable strings, unsupported types and any conversion error give
    ''' Nothing. A Date passes through, and a string goes through IsDate and CDate.
    ''' </summary>
    Private Function ObjectToDate(ByVal objValue As Object) As DateTime?
        Dim result As DateTime
        Try
            If objValue Is Nothing OrElse IsDBNull(objValue) Then
                Return Nothing
            ElseIf TypeOf objValue Is Date Then
                result = objValue
            ElseIf TypeOf objValue Is String Then
                If IsDate(objValue) Then
                    result = CDate(objValue)
                Else
                    Return Nothing
                End If
            ElseIf TypeOf objValue Is Integer Then
                If objValue.ToString.Length = 8 Then
                    ' Example: 20240615 / 10000 gives 2024.0615, which becomes year 2024. 615 /
                    ' 100 gives 6.15, which becomes month 6. 20240615 Mod 100 gives day 15.
                    result = New DateTime(objValue / 10000, (objValue Mod 10000) / 100, objValue Mod 100)
                Else
                    ' Integers with any other digit count, including 0, map to DateTime.MinValue
                    ' rather than Nothing.
                    result = DateTime.MinValue
                End If
            Else
                Return Nothing
            End If
            Return New DateTime?(result)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads as a yyyymmdd Integer boxed in Object, falling back to 20991231 when no bound is
    ''' stored. The setter only records the value in _MaxDate; nothing here passes it to the base
    ''' control's own limits.
    ''' </summary>
    Public Property MaxDate() As Object
        Get
            Dim result As New DateTime
            If _MaxDate.HasValue Then
                result = _MaxDate.Value
            Else
                result = New DateTime(2099, 12, 31)
            End If
            Return 10000 * result.Year + 100 * result.Month + result.Day
        End Get
        Set(ByVal value As Object)
            ' Nothing clears the bound, and unconvertible input also ends up as Nothing through
            ' ObjectToDate.
            If value Is Nothing Then
                _MaxDate = Nothing
            Else
                _MaxDate = ObjectToDate(value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same encoding and storage as MaxDate, with a fallback of 19000101.
    ''' </summary>
    Public Property MinDate() As Object
        Get
            Dim result As New DateTime
            If _MinDate.HasValue Then
                result = _MinDate.Value
            Else
                result = New DateTime(1900, 1, 1)
            End If
            Return 10000 * result.Year + 100 * result.Month + result.Day
        End Get
        Set(ByVal value As Object)
            If value Is Nothing Then
                _MinDate = Nothing
            Else
                _MinDate = ObjectToDate(value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Hides the base member of the same name so the date reads and writes as a yyyymmdd Integer.
    ''' For example, a Value of 2024-06-15 reads as 20240615, and a non-date Value reads as 0.
    ''' </summary>
    Public Shadows Property Number() As Integer
        Get
            If TypeOf MyBase.Value Is Date Then
                Dim dateVal As Date = CDate(MyBase.Value)
                Return 10000 * dateVal.Year + 100 * dateVal.Month + dateVal.Day
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Integer)
            ' Writing goes through ObjectToDate, so 20240615 stores that date, while a number
            ' without 8 digits, such as 0, stores DateTime.MinValue.
            MyBase.Value = ObjectToDate(value)
        End Set
    End Property

    Public Property PromptChar() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Property TabAction() As imTabActionConst
        Get
            Return imTabActionConst.imTabControl
        End Get
        Set(ByVal Value As imTabActionConst)

        End Set
    End Property

    ''' <summary>
    ''' A blank base text reads as "1997/01/01". A Value that parses reads back in the current
    ''' culture's default DateTime.ToString format, not the base control's display format.
    ''' </summary>
    Public Shadows Property Text() As String
        Get
            Dim d As DateTime
            If String.IsNullOrWhiteSpace(MyBase.Text) Then
                Return "1997/01/01"
            ElseIf DateTime.TryParse(CStr(Me.Value), d) Then
                Return d.ToString
            Else
                ' Leaving here returns the String default, Nothing.
                Exit Property
            End If

        End Get
        Set(value As String)
            ' A parsable string is passed to the base Value as the string itself. Anything
            ' unparsable, including empty text or Nothing, sets 1997-01-01 instead of clearing the
            ' control.
            If DateTime.TryParse(value, Nothing) Then
                MyBase.Value = value
            Else
                MyBase.Value = #01/01/1997#
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored only; nothing in this class reads it to change validation.
    ''' </summary>
    Private _ValidateMode As imValidateDateConst
    Public Property ValidateMode() As imValidateDateConst
        Get
            Return _ValidateMode
        End Get
        Set(ByVal Value As imValidateDateConst)
            _ValidateMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Year of the current Value, or 1900 when there is no value or it cannot be read as a date.
    ''' When Value is already a Date, DirectCast reads it without a string conversion.
    ''' </summary>
    Public ReadOnly Property Year() As Int16
        Get
            If Me.Value Is Nothing OrElse Not IsDate(Me.Value) Then
                Return 1900
            ElseIf TypeOf Me.Value Is Date Then
                Return DirectCast(Me.Value, Date).Year
            Else
                Return CDate(Me.Value).Year
            End If
        End Get
    End Property


    ''' <summary>
    ''' Stored and returned unchanged; nothing in this class applies it to the control.
    ''' </summary>
    Private _OcxState As System.Windows.Forms.AxHost.State
    Public Property OcxState() As System.Windows.Forms.AxHost.State
        Get
            Return _OcxState
        End Get
        Set(ByVal Value As System.Windows.Forms.AxHost.State)
            _OcxState = Value
        End Set
    End Property

    '将来的にC1Inputを使っていれば気にしなくても・・・
    Public Event Change As EventHandler

    ''' <summary>
    ''' Change fires only for text changes while the control has focus, so values set from code on
    ''' an unfocused control raise TextChanged but not Change.
    ''' </summary>
    Private Sub ImDate_Change(sender As Object, e As EventArgs) Handles Me.TextChanged
        If Me.Focused Then
            RaiseEvent Change(Me, New System.EventArgs())
        End If
    End Sub

    '将来的にC1Inputを使っていれば気にしなくても・・・
    Public Event DropOpen As IDateEvents_DropOpenEventHandler

    ''' <summary>
    ''' Maps read-only onto Enabled: setting True disables the control, and reading returns True
    ''' whenever the control is disabled, whatever the cause.
    ''' </summary>
    Public Property ReadOnly_Migname() As Boolean
        Get
            Return Not MyBase.Enabled
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Enabled = Not (Value)
        End Set
    End Property

    ''' <summary>
    ''' Ctrl+C, Ctrl+V, Ctrl+X and Ctrl+Z run the control's own Copy, Paste, Cut and Undo. Returning
    ''' True keeps those keys from reaching the base handling, and every other key goes to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = (Keys.C Or Keys.Control) Then
            Copy()
            Return True
        ElseIf keyData = (Keys.V Or Keys.Control) Then
            Paste()
            Return True
        ElseIf keyData = (Keys.X Or Keys.Control) Then
            Cut()
            Return True
        ElseIf keyData = (Keys.Z Or Keys.Control) Then
            Undo()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Private Sub ImDate_ModalButtonClick(sender As Object, e As EventArgs) Handles Me.ModalButtonClick
        Dim cm As New ControlManager
        ' The declared DropOpen event is not raised with RaiseEvent. Instead, only when
        ' クラス内メソッドの存在 returns True for the parent container, 汎用メソッド呼び出し is asked to call
        ' "DropOpen" by name with this control and a new IDateEvents_DropOpenEvent.
        If cm.クラス内メソッドの存在(ControlManager.getParentContainerControl(Me), Me, "DropOpen") Then
            cm.汎用メソッド呼び出し(Me, "DropOpen", New Object() {Me, New IDateEvents_DropOpenEvent()})
        End If
    End Sub
End Class
''' <summary>
''' Argument object handed to the DropOpen call. noDefault starts False, and nothing in this file
''' reads it afterward.
''' </summary>
Public Class IDateEvents_DropOpenEvent
    Public noDefault As Boolean
End Class

''' <summary>
''' The font getters have empty bodies and so return Nothing, TitleFormat returns an empty string,
''' and no setter keeps its value. KeyDownEvent is declared but never raised here.
''' </summary>
Public Class Calendar
    Public Property DayFont() As System.Drawing.Font
        Get

        End Get
        Set(ByVal Value As System.Drawing.Font)

        End Set
    End Property

    Public Property TitleFont() As System.Drawing.Font
        Get

        End Get
        Set(ByVal Value As System.Drawing.Font)

        End Set
    End Property

    Public Property WeekFont() As System.Drawing.Font
        Get

        End Get
        Set(ByVal Value As System.Drawing.Font)

        End Set
    End Property

    Public Property TitleFormat() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Event KeyDownEvent As IDateEvents_KeyDownEventHandler


End Class
''' <summary>
''' Holds a key code and shift state as Int16 fields; this file creates no instance of it.
''' </summary>
Public Class IDateEvents_KeyDownEvent
    Public keyCode As System.Int16
    Public shift As System.Int16
End Class
End Namespace
