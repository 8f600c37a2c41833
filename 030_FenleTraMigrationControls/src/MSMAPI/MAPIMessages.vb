' Declares a Windows Forms control that carries message and attachment details as public fields.
' The class itself never assigns or reads any of them, so callers set and read every value
' directly.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Imports FenleTra.Common
Imports FenleTra.Common.Win32
Imports C1.Win.C1Input

Namespace MSMAPI

Public Class MAPIMessages
    Inherits System.Windows.Forms.Control

    Public AttachmentName As String
    Public AttachmentPathName As String
    Public AttachmentIndex As Integer
    Public AttachmentCount As Integer
    Public MsgCount As Integer
    Public MsgOrigDisplayName As String
    Public MsgSubject As String
    Public MsgDateReceived As System.DateTime
    Public MsgIndex As Integer
End Class
End Namespace
