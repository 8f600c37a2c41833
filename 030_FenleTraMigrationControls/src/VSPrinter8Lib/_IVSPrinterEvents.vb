' Declares the printer control's mouse-down handler, taking sender and an event argument object.
Option Strict Off
Option Explicit On

Imports System
Namespace VSPrinter8Lib
Public Delegate Sub _IVSPrinterEvents_MouseDownEventHandler(sender As Object, e As _IVSPrinterEvents_MouseDownEvent)

End Namespace
