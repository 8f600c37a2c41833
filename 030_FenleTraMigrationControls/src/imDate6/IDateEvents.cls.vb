' Declares handler signatures for a date control's drop-open and key-down events.
Namespace imDate6
Public Delegate Sub IDateEvents_DropOpenEventHandler(sender As Object, e As IDateEvents_DropOpenEvent)

Public Delegate Sub IDateEvents_KeyDownEventHandler(sender As Object, e As IDateEvents_KeyDownEvent)
End Namespace
