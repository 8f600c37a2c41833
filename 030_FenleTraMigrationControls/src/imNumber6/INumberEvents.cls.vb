' Declares handler signatures for a number control's close-up, drop-open, invalid-range, key-down
' and mouse-up events, each taking the raising object as sender and an event-specific argument.
Option Strict Off
Option Explicit On
Namespace imNumber6
    Public Delegate Sub INumEvents_CloseUpEventHandler(sender As Object, e As INumEvents_CloseUpEvent)

    Public Delegate Sub INumEvents_DropOpenEventHandler(sender As Object, e As INumEvents_DropOpenEvent)

    Public Delegate Sub INumEvents_InvalidRangeEventHandler(sender As Object, e As INumEvents_InvalidRangeEvent)

    Public Delegate Sub INumEvents_KeyDownEventHandler(sender As Object, e As INumEvents_KeyDownEvent)

    Public Delegate Sub INumEvents_MouseUpEventHandler(sender As Object, e As INumEvents_MouseUpEvent)
End Namespace
