' Declares the key-down handler signature for a text control.
Namespace imText6
Public Delegate Sub ITextEvents_KeyDownEventHandler(sender As Object, e As ITextEvents_KeyDownEvent)
End Namespace
