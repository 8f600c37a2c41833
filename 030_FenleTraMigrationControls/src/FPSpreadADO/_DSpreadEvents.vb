' Declares the handler signatures for the grid's events, each taking the raising object as sender
' and an argument object specific to the event. Option Strict Off lets this file use implicit
' narrowing conversions and late binding, while Option Explicit On still requires every variable
' to be declared.
Option Strict Off
Option Explicit On

Namespace FPSpreadADO
Public Delegate Sub _DSpreadEvents_BeforeEditModeEventHandler(sender As Object, e As _DSpreadEvents_BeforeEditModeEvent)

Public Delegate Sub _DSpreadEvents_ButtonClickedEventHandler(sender As Object, e As _DSpreadEvents_ButtonClickedEvent)

Public Delegate Sub _DSpreadEvents_ChangeEventHandler(sender As Object, e As _DSpreadEvents_ChangeEvent)

Public Delegate Sub _DSpreadEvents_ClickEventHandler(sender As Object, e As _DSpreadEvents_ClickEvent)

''' <summary>
''' A single method cannot serve both this and the row height event, since their argument types
''' differ.
''' </summary>
Public Delegate Sub _DSpreadEvents_ColWidthChangeEventHandler(sender As Object, e As _DSpreadEvents_ColWidthChangeEvent)

Public Delegate Sub _DSpreadEvents_RowHeightChangeEventHandler(sender As Object, e As _DSpreadEvents_RowHeightChangeEvent)

''' <summary>
''' Combo box close-up, drop-down and selection changes each get their own handler type.
''' </summary>
Public Delegate Sub _DSpreadEvents_ComboCloseUpEventHandler(sender As Object, e As _DSpreadEvents_ComboCloseUpEvent)

Public Delegate Sub _DSpreadEvents_ComboDropDownEventHandler(sender As Object, e As _DSpreadEvents_ComboDropDownEvent)

Public Delegate Sub _DSpreadEvents_ComboSelChangeEventHandler(sender As Object, e As _DSpreadEvents_ComboSelChangeEvent)

Public Delegate Sub _DSpreadEvents_DblClickEventHandler(sender As Object, e As _DSpreadEvents_DblClickEvent)

Public Delegate Sub _DSpreadEvents_EditModeEventHandler(sender As Object, e As _DSpreadEvents_EditModeEvent)

''' <summary>
''' Key and mouse events each split into separate down, up and move handler types with their own
''' argument objects.
''' </summary>
Public Delegate Sub _DSpreadEvents_KeyDownEventHandler(sender As Object, e As _DSpreadEvents_KeyDownEvent)

Public Delegate Sub _DSpreadEvents_KeyUpEventHandler(sender As Object, e As _DSpreadEvents_KeyUpEvent)

Public Delegate Sub _DSpreadEvents_LeaveCellEventHandler(sender As Object, e As _DSpreadEvents_LeaveCellEvent)

Public Delegate Sub _DSpreadEvents_MouseDownEventHandler(sender As Object, e As _DSpreadEvents_MouseDownEvent)

Public Delegate Sub _DSpreadEvents_MouseMoveEventHandler(sender As Object, e As _DSpreadEvents_MouseMoveEvent)

Public Delegate Sub _DSpreadEvents_MouseUpEventHandler(sender As Object, e As _DSpreadEvents_MouseUpEvent)

Public Delegate Sub _DSpreadEvents_TopLeftChangeEventHandler(sender As Object, e As _DSpreadEvents_TopLeftChangeEvent)

End Namespace
