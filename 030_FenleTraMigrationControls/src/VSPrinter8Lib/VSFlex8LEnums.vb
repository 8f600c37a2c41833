' Option sets for a print preview and document control: print actions, appearance, borders,
' brushes and pens, export formats, navigation, page and table borders, guides and zoom. Every
' member carries an explicit value, counting up from 0.
Namespace VSPrinter8Lib
Public Enum AbortWindowPosSettings
   awAppWindow = 0
   awScreenCenter = 1
End Enum

''' <summary>
''' Actions run 0 to 14 with no gaps, so each value maps to exactly one member.
''' </summary>
Public Enum ActionSettings
   paNone = 0
   paPrintFile = 1
   paChoosePrintFile = 2
   paStartDoc = 3
   paNewPage = 4
   paNewCol = 5
   paEndDoc = 6
   paAbortDoc = 7
   paPrintPage = 8
   paChoosePrintPage = 9
   paCopyPage = 10
   paPrintAll = 11
   paChoosePrintAll = 12
   paChoosePrinter = 13
   paPageSetup = 14
End Enum

Public Enum AppearanceSettings
   apFlat = 0
   ap3D = 1
   ap3DLight = 2
End Enum

Public Enum BorderStyleSettings
   bsNone = 0
   bsSingle = 1
End Enum

Public Enum BrushStyleSettings
   bsSolid = 0
   bsTransparent = 1
   bsHorzLine = 2
   bsVertLine = 3
   bsDiagonalUp = 4
   bsDiagonalDown = 5
   bsCross = 6
   bsDiagonalCross = 7
End Enum

Public Enum ExportFormatSettings
   vpxPlainHTML = 0
   vpxDHTML = 1
   vpxPagedHTML = 2
   vpxPagedDHTML = 3
   vpxRTF = 4
   vpxRTFExtended = 5
   vpxDHTMLExtended = 6
End Enum

Public Enum NavBarSettings
   vpnbNone = 0
   vpnbTop = 1
   vpnbBottom = 2
   vpnbTopPrint = 3
   vpnbBottomPrint = 4
End Enum

''' <summary>
''' Mouse 1, Wheel 2 and Keyboard 4 are bits; the rest are their sums, e.g. vpnvMouseKeyboard 5 = 1
''' Or 4 and vpnvAll 7.
''' </summary>
Public Enum NavigationSettings
   vpnvNone = 0
   vpnvMouse = 1
   vpnvWheel = 2
   vpnvMouseWheel = 3
   vpnvKeyboard = 4
   vpnvMouseKeyboard = 5
   vpnvWheelKeyboard = 6
   vpnvAll = 7
End Enum

Public Enum OrientationSettings
   orPortrait = 0
   orLandscape = 1
End Enum

''' <summary>
''' These are not bit flags: pbTopBottom 3 equals pbBottom Or pbTop, but 5 is pbColumns rather than
''' pbBox Or pbBottom, so compare whole values.
''' </summary>
Public Enum PageBorderSettings
   pbNone = 0
   pbBottom = 1
   pbTop = 2
   pbTopBottom = 3
   pbBox = 4
   pbColumns = 5
   pbColTopBottom = 6
   pbAll = 7
   pbColTop = 8
   pbColBottom = 9
End Enum

Public Enum PenStyleSettings
   psSolid = 0
   psDash = 1
   psDot = 2
   psDashDot = 3
   psDashDotDot = 4
   psTransparent = 5
   psInsideSolid = 6
End Enum

Public Enum ShowGuideSettings
   gdHide = 0
   gdShow = 1
   gdDesignTime = 2
End Enum

''' <summary>
''' Like PageBorderSettings, the values 0 to 11 are a plain sequence, not combinable bits.
''' </summary>
Public Enum TableBorderSettings
   tbNone = 0
   tbBottom = 1
   tbTop = 2
   tbTopBottom = 3
   tbBox = 4
   tbColumns = 5
   tbColTopBottom = 6
   tbAll = 7
   tbBoxRows = 8
   tbBoxColumns = 9
   tbBelowHeader = 10
   tbRows = 11
End Enum

Public Enum ZoomModeSettings
   zmPercentage = 0
   zmThumbnail = 1
   zmTwoPages = 2
   zmWholePage = 3
   zmPageWidth = 4
   zmStretch = 5
End Enum
End Namespace
