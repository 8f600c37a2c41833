' Stand-in for the Office core library (Microsoft.Office.Core) as the code names it: the command bar button whose
' Click the forms handle (no Office menu exists here, so nothing clicks it), and the Mso enums with Office's values.

Public Delegate Sub _CommandBarButtonEvents_ClickEventHandler(Ctrl As CommandBarButton, ByRef CancelDefault As Boolean)

Public Class CommandBarButton
    Public Event Click As _CommandBarButtonEvents_ClickEventHandler
End Class

Public Enum MsoTriState
    msoFalse = 0
    msoTrue = -1
End Enum

Public Enum MsoLineStyle
    msoLineSingle = 1
    msoLineThinThin = 2
    msoLineThinThick = 3
    msoLineThickThin = 4
    msoLineThickBetweenThin = 5
End Enum

Public Enum MsoLineDashStyle
    msoLineSolid = 1
    msoLineSquareDot = 2
    msoLineRoundDot = 3
    msoLineDash = 4
    msoLineDashDot = 5
    msoLineDashDotDot = 6
    msoLineLongDash = 7
    msoLineLongDashDot = 8
End Enum

Public Enum MsoArrowheadLength
    msoArrowheadShort = 1
    msoArrowheadLengthMedium = 2
    msoArrowheadLong = 3
End Enum

Public Enum MsoArrowheadWidth
    msoArrowheadNarrow = 1
    msoArrowheadWidthMedium = 2
    msoArrowheadWide = 3
End Enum

Public Enum MsoAutoShapeType
    msoShapeRectangle = 1
    msoShapeOval = 9
    msoShapeArc = 25
End Enum

Public Enum MsoFlipCmd
    msoFlipVertical = 1
End Enum

Public Enum MsoTextOrientation
    msoTextOrientationHorizontal = 1
End Enum

Public Enum MsoShapeType
    msoAutoShape = 1
    msoLine = 9
End Enum
