' Defines option sets for toolbar bands, captions, docking, menu fonts and tools; members without
' a value count up from 0 in declaration order.
Namespace ActiveBarLibrary
Public Enum BandTypes
   DDBTNormal
   DDBTMenuBar
   DDBTPopup
End Enum

Public Enum CaptionPositions
   DDCPStandard
   DDCPLeft
   DDCPRight
   DDCPAbove
   DDCPBelow
   DDCPCenter
End Enum

''' <summary>
''' Each value is a distinct bit, so areas can be combined with Or; no member is 0.
''' </summary>
Public Enum DockingArea
   DDDATop = 1
   DDDABottom = 2
   DDDALeft = 4
   DDDARight = 8
   DDDAFloat = 16
   DDDAPopup = 32
End Enum

Public Enum MenuFontStyles
   DDMSSystem
   DDMSCustom
End Enum

Public Enum ToolAlignment
   DDALeftTop
   DDACenterTop
   DDARightTop
   DDALeftCenter
   DDACenterCenter
   DDARightCenter
   DDALeftBottom
   DDACenterBottom
   DDARightBottom
End Enum

Public Enum ToolStyles
   DDSStandard
   DDSText
   DDSIcon
   DDSIconText
End Enum

Public Enum ToolTypes
   DDTTButton
   DDTTButtonDropDown
   DDTTCombobox
   DDTTEdit
   DDTTStatic
End Enum
End Namespace
