' Provides a calendar control whose settings have no effect, plus a helper that raises an event
' once a burst of calls has gone quiet. CSCalendar's getters return fixed values and its setters
' ignore their input, so it keeps no state. TypeAssistant shares one timer between TextChanged and
' the timer callback. Every call to TextChanged pushes the callback further out, so Idled fires
' only after a full wait with no new calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace CSCalLib
''' <summary>
''' Assigning a property and reading it back returns the constant, for example MaxDate always reads
''' 0. Change and DblClick are never raised inside this class.
''' </summary>
Public Class CSCalendar
    Inherits Control
    Property date_migname As Integer
        Get
            Return 0
        End Get
        Set(value As Integer)
        End Set
    End Property
    Property MaxDate As Integer
        Get
            Return 0
        End Get
        Set(value As Integer)
        End Set
    End Property
    Property MinDate As Integer
        Get
            Return 0
        End Get
        Set(value As Integer)
        End Set
    End Property
    Property ThreeD As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property
    Public Property ScrollBar() As enumSBType
        Get
            Return enumSBType._CS_SB_NONE
        End Get
        Set(value As enumSBType)
        End Set
    End Property
    Property GetArrows As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property
    Property DayTitles As String
        Get
            Return String.Empty
        End Get
        Set(value As String)
        End Set
    End Property
    Property MonthNames As String
        Get
            Return String.Empty
        End Get
        Set(value As String)
        End Set
    End Property
    Public Overrides Property BackColor As Color
        Get
            Return Color.White
        End Get
        Set(value As Color)
        End Set
    End Property
    Public Overrides Property ForeColor As Color
        Get
            Return Color.Black
        End Get
        Set(value As Color)
        End Set
    End Property
    Property ToolTip As String
        Get
            Return String.Empty
        End Get
        Set(value As String)
        End Set
    End Property
    Property BorderStyle As Short
        Get
            Return 0
        End Get
        Set(value As Short)
        End Set
    End Property
    Event Change As EventHandler
    Event DblClick As EventHandler
End Class
End Namespace
Public Class TypeAssistant
    Public Event Idled As EventHandler
    Property WaitingMilliSeconds As Integer
    Private waitingTimer As System.Threading.Timer
    ''' <summary>
    ''' The wait defaults to 60 ms; changing WaitingMilliSeconds later only affects the next
    ''' TextChanged call.
    ''' </summary>
    Public Sub New(Optional argwaitingMilliSeconds As Integer = 60)
        WaitingMilliSeconds = argwaitingMilliSeconds
        ' A timer built with only a callback starts with an infinite due time, so nothing fires
        ' until TextChanged schedules it.
        waitingTimer = New System.Threading.Timer(AddressOf waitingTimerCallback)
    End Sub

    ''' <summary>
    ''' With a 60 ms wait, calls at 0 ms and 40 ms give a single Idled at 100 ms.
    ''' </summary>
    Public Sub TextChanged()
        'Set the timer to go off once, WaitingMilliSeconds milliseconds into the future
        waitingTimer.Change(WaitingMilliSeconds, System.Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' The callback runs on a thread-pool thread, so Idled handlers must marshal to the UI thread
    ''' before they touch any controls.
    ''' </summary>
    Private Sub waitingTimerCallback(state As Object)
        'When this timer goes off, raise the Idled event
        RaiseEvent Idled(Me, EventArgs.Empty)
    End Sub
End Class
