' An empty Windows Forms control that adds no members to Control.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Imports FenleTra.Common
Imports FenleTra.Common.Win32
Imports C1.Win.C1Input

Namespace MSMAPI

Public Class MAPISession
    Inherits System.Windows.Forms.Control

End Class
End Namespace
