' Stand-in for the Office core library (Microsoft.Office.Core) as the code names it: the command bar button whose
' Click the forms handle (no Office menu exists here, so nothing clicks it), the command bars that hold them, and the
' Mso enums with Office's values.

Public Delegate Sub _CommandBarButtonEvents_ClickEventHandler(Ctrl As CommandBarButton, ByRef CancelDefault As Boolean)

Public Class CommandBarButton
    Public Event Click As _CommandBarButtonEvents_ClickEventHandler
    Public Property Caption As String
    Public Property BeginGroup As Boolean
    Public Property Style As Integer
    Friend Bar As CommandBarControls

    ''' <summary>Takes the control off its bar.</summary>
    Public Sub Delete()
        Bar.List.Remove(Me)
    End Sub
End Class

''' <summary>The application's command bars by name ("Cell", "Standard"); a bar is made when first asked for.</summary>
Public Class CommandBars
    Private ReadOnly _bars As New Dictionary(Of String, CommandBar)

    Default Public ReadOnly Property Item(Index As Object) As CommandBar
        Get
            Dim bar As CommandBar = Nothing
            If Not _bars.TryGetValue(CStr(Index), bar) Then
                bar = New CommandBar
                _bars(CStr(Index)) = bar
            End If
            Return bar
        End Get
    End Property
End Class

Public Class CommandBar
    Public ReadOnly Property Controls As New CommandBarControls
End Class

''' <summary>A bar's controls: Add puts a button on the bar, the button's Delete takes it off.</summary>
Public Class CommandBarControls
    Friend ReadOnly List As New List(Of CommandBarButton)

    Public Function Add(Optional Type As Object = Nothing, Optional Temporary As Object = Nothing) As CommandBarButton
        Dim b As New CommandBarButton With {.Bar = Me}
        List.Add(b)
        Return b
    End Function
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
