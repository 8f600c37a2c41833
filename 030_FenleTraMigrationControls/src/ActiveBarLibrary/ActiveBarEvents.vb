' Declares the handler signatures for toolbar events, such as a click, a mouse entering or
' leaving, a reset, a new toolbar, or a band opening, closing or moving. Each delegate takes the
' raising object as sender and an argument object specific to that one event.
Namespace ActiveBarLibrary
Public Delegate Sub IActiveBarEvents_PreCustomizeMenuEventHandler(sender As Object, e As IActiveBarEvents_PreCustomizeMenuEvent)

Public Delegate Sub IActiveBarEvents_NewToolbarHandeler(sender As Object, e As IActiveBarEvents_NewToolbarEvent)

Public Delegate Sub IActiveBarEvents_MouseExitEventHandeler(sender As Object, e As IActiveBarEvents_MouseExitEvent)

Public Delegate Sub IActiveBarEvents_MouseEnterEventHandler(sender As Object, e As IActiveBarEvents_MouseEnterEvent)

Public Delegate Sub IActiveBarEvents_ClickEventHandler(sender As Object, e As IActiveBarEvents_ClickEvent)

Public Delegate Sub IActiveBarEvents_ResetEventHandler(sender As Object, e As IActiveBarEvents_ResetEvent)

Public Delegate Sub IActiveBarEvents_BandOpenEventHandler(sender As Object, e As IActiveBarEvents_BandOpenEvent)

Public Delegate Sub IActiveBarEvents_BandCloseEventHandler(sender As Object, e As IActiveBarEvents_BandCloseEvent)

Public Delegate Sub IActiveBarEvents_BandMoveEventHandler(sender As Object, e As IActiveBarEvents_BandMoveEvent)
End Namespace
