' Draws one connector between two chart points on an Excel worksheet, adding straight lines and
' sometimes a 5-point arc corner through the sheet's Shapes collection. The start point is the
' previous end (sinLefE, sinTopE) and the end point is (sngX1, sngY1); date tests and two
' count-range tests pick which segments are drawn and where they are trimmed. Each branch records
' in strMode how many shapes it added, and a styling pass then walks back over exactly that many
' newest shapes. The pass applies colour, line style, dash, weight and arrowheads from
' PropertyArray. Failures are logged and reported through strException with a False result.
#Region "Imports"

Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

#End Region

Partial Module F100B

    ''' <summary>
    ''' Returns True when drawing and styling finish, including when nothing needed drawing, and
    ''' False after any exception. The shapes must be added in the order each branch uses, because
    ''' the styling pass finds them by their position at the end of the Shapes collection.
    ''' </summary>
    Public Function F100OutNetLinSub(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef intMod As Short, _
                                    ByRef datBaS As Date, ByRef datBaE As Date, ByRef lngCos As Integer, ByRef sngGrd As Single, _
                                    ByRef sngX1 As Single, ByRef sngY1 As Single, ByRef sngX2 As Single, ByRef sngY2 As Single, ByRef dat010 As Date, ByRef dat011 As Date, _
                                    ByRef lngCou As Integer, ByRef sinLefS As Single, ByRef sinTopS As Single, ByRef sinLefE As Single, ByRef sinTopE As Single, _
                                    ByRef rstdat011 As Date, ByRef strException As String) As Boolean

        Dim sngLefS As Single
        Dim sngTopS As Single
        Dim sngLefE As Single
        Dim sngTopE As Single
        Dim Q010Item As Short
        ' Shape counter for the styling pass: -1 means nothing was added, 0 means two lines were
        ' added, and 1 means an arc plus two lines were added. A branch that changes how many
        ' shapes it adds must change this value to match.
        Dim strMode As Short
        Dim lngBar As Integer
        Dim intLin As Short
        '
        Try

            ' The connector starts where the previous one ended and runs to the new point (sngX1,
            ' sngY1).
            sngLefS = sinLefE
            sngTopS = sinTopE
            sngLefE = sngX1
            sngTopE = sngY1

            ' When dat010 falls after datBaE, only a horizontal line at the start height is drawn
            ' to sngLefE. The target height sngTopE is ignored here.
            If dat010.Date > datBaE.Date Then                'since it is out of the network, we dont draw the line for the start date
                strMode = 0

                ' This date test picks the x where the horizontal starts: sngLefS itself, or half
                ' a grid step to the right. For example, with sngLefS = 100 and sngGrd = 20, the
                ' second form starts at 110.
                If rstdat011.Date < datBaS.Date Then
                    ' This is a zero-length line. As the second-to-last shape added, it receives
                    ' the begin arrowhead in the styling pass, so it marks the start point.
                    wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefS + sngGrd / 2, sngTopS)
                    wSheetExcel.Shapes.AddLine(sngLefS, sngTopS, sngLefE, sngTopS)
                Else
                    wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefS + sngGrd / 2, sngTopS)
                    wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefE, sngTopS)
                End If

            Else
                ' lngCou is tested against the inclusive range PropertyArray(2).lngDat to
                ' PropertyArray(3).lngDat. Outside the range, segments end exactly on the target;
                ' inside it (the branch at the Else further down), they stop half a grid step
                ' short.
                If lngCou < PropertyArray(2).lngDat Or lngCou > PropertyArray(3).lngDat Then

                    ' When lngCos is also outside the range, only a vertical segment at the target
                    ' x is drawn, from the start height to the target height. If the heights are
                    ' equal, nothing is drawn.
                    If lngCos < PropertyArray(2).lngDat Or lngCos > PropertyArray(3).lngDat Then

                        strMode = 0
                        Select Case sngTopS
                            Case Is = sngTopE
                                strMode = -1
                            Case Is < sngTopE
                                ' The downward and upward cases add identical shapes, because
                                ' AddLine accepts end points in either vertical order.
                                wSheetExcel.Shapes.AddLine(sngLefE, sngTopS, sngLefE, sngTopS)
                                wSheetExcel.Shapes.AddLine(sngLefE, sngTopS, sngLefE, sngTopE)
                            Case Is > sngTopE
                                wSheetExcel.Shapes.AddLine(sngLefE, sngTopS, sngLefE, sngTopS)
                                wSheetExcel.Shapes.AddLine(sngLefE, sngTopS, sngLefE, sngTopE)
                        End Select

                    Else
                        ' Here the horizontal runs from sngLefS itself and turns into the vertical
                        ' through a rounded corner. Equal heights draw nothing.
                        If rstdat011.Date < datBaS.Date Then                                                                            'if we are going left
                            Select Case sngTopS
                                Case Is = sngTopE
                                    strMode = -1
                                Case Is < sngTopE
                                    strMode = 1
                                    ' The 5x5 arc box has its top-left at (sngLefE - 5, sngTopS),
                                    ' so the horizontal stops at sngLefE - 5 and the vertical
                                    ' starts at sngTopS + 5, where the arc ends. For example, with
                                    ' sngLefE = 200 and sngTopS = 50, the box spans x 195–200 and
                                    ' y 50–55.
                                    wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeArc, sngLefE - 5, sngTopS, 5, 5)
                                    wSheetExcel.Shapes.AddLine(sngLefS, sngTopS, sngLefE - 5, sngTopS)
                                    wSheetExcel.Shapes.AddLine(sngLefE, sngTopS + 5, sngLefE, sngTopE)
                                Case Is > sngTopE
                                    strMode = 1
                                    ' When going up, the box is moved to sngTopS - 5 and then
                                    ' flipped vertically so that the arc bends upward. The flip
                                    ' happens before the two lines are added, which keeps the arc,
                                    ' horizontal, vertical order the styling pass expects.
                                    wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeArc, sngLefE - 5, sngTopS - 5, 5, 5)
                                    lngBar = GetShapesIndex(1, wSheetExcel)
                                    wSheetExcel.Shapes(lngBar).Flip(Microsoft.Office.Core.MsoFlipCmd.msoFlipVertical)   'FLIP THE LAST BAR
                                    wSheetExcel.Shapes.AddLine(sngLefS, sngTopS, sngLefE - 5, sngTopS)
                                    wSheetExcel.Shapes.AddLine(sngLefE, sngTopS - 5, sngLefE, sngTopE)
                            End Select
                        Else                                                                                                            'if we are going right
                            ' Comparing x picks the shape of the path. The same x gives a vertical
                            ' only, a start left of the target gives a corner path starting half a
                            ' grid step right of sngLefS, and a start right of the target draws
                            ' nothing.
                            Select Case sngLefS
                                Case Is = sngLefE
                                    strMode = 0
                                    Select Case sngTopS
                                        Case Is = sngTopE
                                            strMode = -1
                                        Case Is < sngTopE
                                            ' The vertical begins half a grid step from the start,
                                            ' toward the target. For example, with sngTopS = 50
                                            ' and sngGrd = 20 going down, it begins at 60, and the
                                            ' zero-length marker at that point takes the begin
                                            ' arrowhead.
                                            wSheetExcel.Shapes.AddLine(sngLefS, sngTopS + sngGrd / 2, sngLefS, sngTopS + sngGrd / 2)        'VERTICAL LINE ARROW HEAD
                                            wSheetExcel.Shapes.AddLine(sngLefS, sngTopS + sngGrd / 2, sngLefE, sngTopE)
                                        Case Is > sngTopE
                                            wSheetExcel.Shapes.AddLine(sngLefS, sngTopS - sngGrd / 2, sngLefS, sngTopS - sngGrd / 2)        'VERTICAL LINE ARROW HEAD
                                            wSheetExcel.Shapes.AddLine(sngLefS, sngTopS - sngGrd / 2, sngLefE, sngTopE)
                                    End Select
                                Case Is < sngLefE
                                    Select Case sngTopS
                                        Case Is = sngTopE
                                            strMode = -1
                                        Case Is < sngTopE
                                            strMode = 1
                                            wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeArc, sngLefE - 5, sngTopS, 5, 5)
                                            wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefE - 5, sngTopS)
                                            wSheetExcel.Shapes.AddLine(sngLefE, sngTopS + 5, sngLefE, sngTopE)
                                        Case Is > sngTopE
                                            strMode = 1
                                            wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeArc, sngLefE - 5, sngTopS - 5, 5, 5)
                                            lngBar = GetShapesIndex(1, wSheetExcel)
                                            wSheetExcel.Shapes(lngBar).Flip(Microsoft.Office.Core.MsoFlipCmd.msoFlipVertical)   'FLIP THE LAST BAR
                                            wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefE - 5, sngTopS)
                                            wSheetExcel.Shapes.AddLine(sngLefE, sngTopS - 5, sngLefE, sngTopE)
                                    End Select
                                ' When the start lies right of the target, no shapes are added,
                                ' and strMode = -1 skips the styling pass.
                                Case Is > sngLefE
                                    strMode = -1
                            End Select
                        End If
                    End If
                Else

                    ' From here on lngCou is inside the range, so vertical ends are pulled back
                    ' half a grid step. For example, with sngTopE = 100 and sngGrd = 20, a
                    ' downward segment ends at 90 and an upward one ends at 110.
                    If lngCos < PropertyArray(2).lngDat Or lngCos > PropertyArray(3).lngDat Then

                        strMode = 0
                        Select Case sngTopS
                            Case Is = sngTopE
                                strMode = -1
                            Case Is < sngTopE
                                wSheetExcel.Shapes.AddLine(sngLefE, sngTopS, sngLefE, sngTopS)
                                wSheetExcel.Shapes.AddLine(sngLefE, sngTopS, sngLefE, sngTopE - sngGrd / 2)
                            Case Is > sngTopE
                                wSheetExcel.Shapes.AddLine(sngLefE, sngTopS, sngLefE, sngTopS)
                                wSheetExcel.Shapes.AddLine(sngLefE, sngTopS, sngLefE, sngTopE + sngGrd / 2)
                        End Select
                    Else

                        ' Unlike the out-of-range branch, equal heights here draw a straight
                        ' horizontal (strMode 0) instead of nothing. That horizontal ends half a
                        ' grid step before sngLefE.
                        If rstdat011.Date < datBaS.Date Then
                            Select Case sngTopS
                                Case Is = sngTopE
                                    strMode = 0
                                    wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefS + sngGrd / 2, sngTopS)
                                    wSheetExcel.Shapes.AddLine(sngLefS, sngTopS, sngLefE - sngGrd / 2, sngTopE)
                                Case Is < sngTopE
                                    strMode = 1
                                    wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeArc, sngLefE - 5, sngTopS, 5, 5)
                                    wSheetExcel.Shapes.AddLine(sngLefS, sngTopS, sngLefE - 5, sngTopS)
                                    wSheetExcel.Shapes.AddLine(sngLefE, sngTopS + 5, sngLefE, sngTopE - sngGrd / 2)
                                Case Is > sngTopE
                                    strMode = 1
                                    wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeArc, sngLefE - 5, sngTopS - 5, 5, 5)
                                    lngBar = GetShapesIndex(1, wSheetExcel)
                                    wSheetExcel.Shapes(lngBar).Flip(Microsoft.Office.Core.MsoFlipCmd.msoFlipVertical)   'FLIP THE LAST BAR
                                    wSheetExcel.Shapes.AddLine(sngLefS, sngTopS, sngLefE - 5, sngTopS)
                                    wSheetExcel.Shapes.AddLine(sngLefE, sngTopS - 5, sngLefE, sngTopE + sngGrd / 2)
                            End Select
                        Else
                            ' In the same-x case below, the vertical is trimmed at both ends. For
                            ' example, 50→150 with sngGrd = 20 becomes 60→140.
                            Select Case sngLefS
                                Case Is = sngLefE
                                    strMode = 0
                                    Select Case sngTopS
                                        Case Is = sngTopE
                                            strMode = -1
                                        Case Is < sngTopE
                                            wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefS + sngGrd / 2, sngTopS)
                                            wSheetExcel.Shapes.AddLine(sngLefS, sngTopS + sngGrd / 2, sngLefE, sngTopE - sngGrd / 2)
                                        Case Is > sngTopE
                                            wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefS + sngGrd / 2, sngTopS)
                                            wSheetExcel.Shapes.AddLine(sngLefS, sngTopS - sngGrd / 2, sngLefE, sngTopE + sngGrd / 2)
                                    End Select
                                Case Is < sngLefE
                                    Select Case sngTopS
                                        Case Is = sngTopE
                                            strMode = 0
                                            wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefS + sngGrd / 2, sngTopS)
                                            ' The horizontal is trimmed half a grid step at each
                                            ' end. For example, 100→300 with sngGrd = 20 becomes
                                            ' 110→290.
                                            wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefE - sngGrd / 2, sngTopE)
                                        Case Is < sngTopE
                                            strMode = 1
                                            wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeArc, sngLefE - 5, sngTopS, 5, 5)
                                            wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefE - 5, sngTopS)
                                            wSheetExcel.Shapes.AddLine(sngLefE, sngTopS + 5, sngLefE, sngTopE - sngGrd / 2)
                                        Case Is > sngTopE
                                            strMode = 1
                                            wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeArc, sngLefE - 5, sngTopS - 5, 5, 5)
                                            lngBar = GetShapesIndex(1, wSheetExcel)
                                            wSheetExcel.Shapes(lngBar).Flip(Microsoft.Office.Core.MsoFlipCmd.msoFlipVertical)   'FLIP THE LAST BAR
                                            wSheetExcel.Shapes.AddLine(sngLefS + sngGrd / 2, sngTopS, sngLefE - 5, sngTopS)
                                            wSheetExcel.Shapes.AddLine(sngLefE, sngTopS - 5, sngLefE, sngTopE + sngGrd / 2)
                                    End Select

                                ' When the start lies right of the target, nothing is drawn, as in
                                ' the out-of-range branch.
                                Case Is > sngLefE
                                    strMode = -1
                            End Select
                        End If
                    End If
                End If
            End If

            ' Skipping the pass for -1 keeps it from restyling shapes that belong to earlier
            ' connectors.
            If strMode = -1 Then
                'do nothing
            Else

                ' Q010Item is fixed at 1, so each lookup uses base 1 * 19 = 19. The offsets 14 to
                ' 21 therefore read PropertyArray entries 33 to 40.
                Q010Item = 1
                ' The loop treats this index as the newest shape and walks back strMode + 1
                ' places. strMode 0 styles lngBar - 1 to lngBar (two shapes), and strMode 1 styles
                ' lngBar - 2 to lngBar (three shapes). intLin is a Short, so an index above 32767
                ' raises an overflow, which the Catch handles.
                lngBar = GetShapesIndex(9, wSheetExcel)
                For intLin = lngBar - 1 - strMode To lngBar
                    ' Entry 33 is assigned directly as the RGB colour value.
                    wSheetExcel.Shapes(intLin).Line.ForeColor.RGB = PropertyArray(Q010Item * 19 + 14).lngDat
                    ' Entry 34 codes 0 to 4 map to single, double and the three mixed thick/thin
                    ' line styles. Any other value leaves the shape's current style.
                    If PropertyArray(Q010Item * 19 + 15).lngDat = 0 Then
                        wSheetExcel.Shapes(intLin).Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineSingle
                    ElseIf PropertyArray(Q010Item * 19 + 15).lngDat = 1 Then
                        wSheetExcel.Shapes(intLin).Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineThinThin               'DOUBLE
                    ElseIf PropertyArray(Q010Item * 19 + 15).lngDat = 2 Then
                        wSheetExcel.Shapes(intLin).Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineThinThick
                    ElseIf PropertyArray(Q010Item * 19 + 15).lngDat = 3 Then
                        wSheetExcel.Shapes(intLin).Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineThickThin
                    ElseIf PropertyArray(Q010Item * 19 + 15).lngDat = 4 Then
                        wSheetExcel.Shapes(intLin).Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineThickBetweenThin
                    End If

                    ' Entry 35 codes 0 to 7 map to solid and seven dash or dot patterns. Any other
                    ' value leaves the current dash style.
                    If PropertyArray(Q010Item * 19 + 16).lngDat = 0 Then
                        wSheetExcel.Shapes(intLin).Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
                    ElseIf PropertyArray(Q010Item * 19 + 16).lngDat = 1 Then
                        wSheetExcel.Shapes(intLin).Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineRoundDot
                    ElseIf PropertyArray(Q010Item * 19 + 16).lngDat = 2 Then
                        wSheetExcel.Shapes(intLin).Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSquareDot
                    ElseIf PropertyArray(Q010Item * 19 + 16).lngDat = 3 Then
                        wSheetExcel.Shapes(intLin).Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDash
                    ElseIf PropertyArray(Q010Item * 19 + 16).lngDat = 4 Then
                        wSheetExcel.Shapes(intLin).Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDot
                    ElseIf PropertyArray(Q010Item * 19 + 16).lngDat = 5 Then
                        wSheetExcel.Shapes(intLin).Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineLongDash
                    ElseIf PropertyArray(Q010Item * 19 + 16).lngDat = 6 Then
                        wSheetExcel.Shapes(intLin).Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineLongDashDot
                    ElseIf PropertyArray(Q010Item * 19 + 16).lngDat = 7 Then
                        wSheetExcel.Shapes(intLin).Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDotDot
                    End If
                    ' Entry 36 sets the line weight, which Office measures in points.
                    wSheetExcel.Shapes(intLin).Line.Weight = PropertyArray(Q010Item * 19 + 17).lngDat

                    ' The begin arrowhead goes only on the second-to-last shape of the whole
                    ' sheet, tested against Shapes.Count rather than lngBar. In strMode 1 that
                    ' shape is the horizontal line; in strMode 0 it is the zero-length marker
                    ' line.
                    If intLin = wSheetExcel.Shapes.Count - 1 Then
                        ' Entry 37 stores the style zero-based, and adding one maps it onto
                        ' MsoArrowheadStyle. For example, a stored 0 becomes 1 (msoArrowheadNone)
                        ' and a stored 1 becomes 2 (msoArrowheadTriangle).
                        wSheetExcel.Shapes(intLin).Line.BeginArrowheadStyle = PropertyArray(Q010Item * 19 + 18).lngDat + 1
                        ' Entry 39 packs the size as a code from 0 to 8: length is code Mod 3
                        ' (short, medium, long) and width is code \ 3 (narrow, medium, wide). For
                        ' example, 5 gives a long, medium-width head. Codes outside 0 to 8 leave
                        ' the size unchanged.
                        If PropertyArray(Q010Item * 19 + 20).lngDat = 0 Then
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadShort
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadNarrow
                        ElseIf PropertyArray(Q010Item * 19 + 20).lngDat = 1 Then
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLengthMedium
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadNarrow
                        ElseIf PropertyArray(Q010Item * 19 + 20).lngDat = 2 Then
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLong
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadNarrow
                        ElseIf PropertyArray(Q010Item * 19 + 20).lngDat = 3 Then
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadShort
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWidthMedium
                        ElseIf PropertyArray(Q010Item * 19 + 20).lngDat = 4 Then
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLengthMedium
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWidthMedium
                        ElseIf PropertyArray(Q010Item * 19 + 20).lngDat = 5 Then
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLong
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWidthMedium
                        ElseIf PropertyArray(Q010Item * 19 + 20).lngDat = 6 Then
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadShort
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWide
                        ElseIf PropertyArray(Q010Item * 19 + 20).lngDat = 7 Then
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLengthMedium
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWide
                        ElseIf PropertyArray(Q010Item * 19 + 20).lngDat = 8 Then
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLong
                            wSheetExcel.Shapes(intLin).Line.BeginArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWide
                        End If
                    End If

                    ' The end arrowhead goes only on the last shape of the sheet. In strMode 1
                    ' that is the vertical segment; in strMode 0 it is the main line.
                    If intLin = wSheetExcel.Shapes.Count Then
                        ' The end style comes from entry 38 with the same one-step shift. The end
                        ' size comes from entry 40 using the same 0–8 length and width code as the
                        ' begin arrowhead.
                        wSheetExcel.Shapes(intLin).Line.EndArrowheadStyle = PropertyArray(Q010Item * 19 + 19).lngDat + 1
                        If PropertyArray(Q010Item * 19 + 21).lngDat = 0 Then
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadShort
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadNarrow
                        ElseIf PropertyArray(Q010Item * 19 + 21).lngDat = 1 Then
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLengthMedium
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadNarrow
                        ElseIf PropertyArray(Q010Item * 19 + 21).lngDat = 2 Then
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLong
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadNarrow
                        ElseIf PropertyArray(Q010Item * 19 + 21).lngDat = 3 Then
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadShort
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWidthMedium
                        ElseIf PropertyArray(Q010Item * 19 + 21).lngDat = 4 Then
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLengthMedium
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWidthMedium
                        ElseIf PropertyArray(Q010Item * 19 + 21).lngDat = 5 Then
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLong
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWidthMedium
                        ElseIf PropertyArray(Q010Item * 19 + 21).lngDat = 6 Then
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadShort
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWide
                        ElseIf PropertyArray(Q010Item * 19 + 21).lngDat = 7 Then
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLengthMedium
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWide
                        ElseIf PropertyArray(Q010Item * 19 + 21).lngDat = 8 Then
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadLength = Microsoft.Office.Core.MsoArrowheadLength.msoArrowheadLong
                            wSheetExcel.Shapes(intLin).Line.EndArrowheadWidth = Microsoft.Office.Core.MsoArrowheadWidth.msoArrowheadWide
                        End If
                    End If

                    ' Every shape the pass touches, including the arc corner, is made visible once
                    ' its formatting is set.
                    wSheetExcel.Shapes(intLin).Line.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
                Next intLin

            End If

        Catch btnErr As Exception
            ' Any failure from the worksheet calls or PropertyArray lands here. Shapes added
            ' before the failure stay on the sheet, and the message is both logged and passed back
            ' through strException.
            Log(1, btnErr.Message, EventLogEntryType.Error)
            strException = btnErr.Message
            Return False
        End Try

        ' This line is reached after every branch completes, including strMode -1 where nothing
        ' was added.
        Return True

    End Function

End Module
