' Draws one Excel autoshape or line over a worksheet cell and styles it from the settings held in
' PropertyArray. The cell's bounds in points, or those of its merged area, are shrunk by the
' margin in PropertyArray(11) in a way chosen by the mode in PropertyArray(10). An oval, rectangle
' or line is then added and fetched back through GetShapesIndex, and its fill, line style, dash
' pattern, weight and colour are set. Any exception is logged and its message passed back through
' strException, with False as the result.
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core

Partial Module ModuB

    ''' <summary>
    ''' Returns True once the shape is drawn and styled. wRangeExcel is overwritten with the target
    ''' cell, so the caller gets back the range that was drawn on.
    ''' </summary>
    Function Out_tinOut(ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef lngOutCol As Integer, ByRef lngOutRow As Integer, ByRef strException As String) As Boolean
        ' Draw an Excel shape for the cell at position <lngOutCol>,<lngOutRow> in worksheet <wSheetExcel>.
        ' <strException> contains the exception message, if needed.

        Dim objShape As Object
        Dim lngShapeIndex As Integer
        Dim sngLeftPoints As Single
        Dim sngTopPoints As Single
        Dim sngWidthPoints As Single
        Dim sngHeightPoints As Single
        Try

            ' Cells takes the row first and the column second, the reverse of the parameter order.
            wRangeExcel = wSheetExcel.Cells(lngOutRow, lngOutCol)

            ' Set dimensions of the new shape.
            If wRangeExcel.MergeCells = True Then  ' calc shape size if cell is part of a merged area
                ' For a merged cell the whole merged area is used, so the shape spans every cell
                ' of the merge instead of only the first one.
                sngLeftPoints = wRangeExcel.MergeArea.Left
                sngTopPoints = wRangeExcel.MergeArea.Top
                sngHeightPoints = wRangeExcel.MergeArea.Height
                sngWidthPoints = wRangeExcel.MergeArea.Width
            Else  ' calc shape size if cell is NOT part of a merged area
                sngLeftPoints = wRangeExcel.Left
                sngTopPoints = wRangeExcel.Top
                sngHeightPoints = wRangeExcel.Height
                sngWidthPoints = wRangeExcel.Width
            End If

            ' Based on mode, remove margins.
            Select Case PropertyArray(10).lngDat
                Case 0, 2
                    ' The margin is taken from each side, for example a cell 48 wide and 15 high
                    ' with a margin of 2 gives top + 2, height 11, left + 2 and width 44.
                    sngTopPoints = sngTopPoints + PropertyArray(11).lngDat
                    ' Clamping at zero keeps a margin larger than half the cell from giving a
                    ' negative size.
                    If sngHeightPoints - PropertyArray(11).lngDat * 2 < 0 Then
                        sngHeightPoints = 0
                    Else
                        sngHeightPoints = sngHeightPoints - PropertyArray(11).lngDat * 2
                    End If
                    sngLeftPoints = sngLeftPoints + PropertyArray(11).lngDat
                    If sngWidthPoints - PropertyArray(11).lngDat * 2 < 0 Then
                        sngWidthPoints = 0
                    Else
                        sngWidthPoints = sngWidthPoints - PropertyArray(11).lngDat * 2
                    End If

                Case 1 ' equal width and height, centered in the cell
                    ' Mode 1 pads only the smaller side and centres a square along the larger
                    ' side. For example width 48, height 15 and margin 2 give height 11, left
                    ' moved by (48 - 11) / 2 = 18.5 and width 11.
                    If sngHeightPoints < sngWidthPoints Then
                        sngTopPoints = sngTopPoints + PropertyArray(11).lngDat
                        If sngHeightPoints - PropertyArray(11).lngDat * 2 < 0 Then
                            sngHeightPoints = 0
                        Else
                            sngHeightPoints = sngHeightPoints - PropertyArray(11).lngDat * 2
                        End If
                        ' The height used here has already been reduced by the margin, so the
                        ' square is centred on the padded size.
                        sngLeftPoints = sngLeftPoints + (sngWidthPoints - sngHeightPoints) / 2
                        sngWidthPoints = sngHeightPoints
                    Else
                        ' When the width is the smaller or equal side, the same steps run with
                        ' width and height swapped.
                        sngLeftPoints = sngLeftPoints + PropertyArray(11).lngDat
                        If sngWidthPoints - PropertyArray(11).lngDat * 2 < 0 Then
                            sngWidthPoints = 0
                        Else
                            sngWidthPoints = sngWidthPoints - PropertyArray(11).lngDat * 2
                        End If
                        sngTopPoints = sngTopPoints + (sngHeightPoints - sngWidthPoints) / 2
                        sngHeightPoints = sngWidthPoints
                    End If

                Case 3, 4 ' line
                    sngTopPoints = sngTopPoints + PropertyArray(11).lngDat
                    If sngHeightPoints - PropertyArray(11).lngDat * 2 < 0 Then
                        sngHeightPoints = 0
                    Else
                        sngHeightPoints = sngHeightPoints - PropertyArray(11).lngDat * 2
                    End If
                    If sngHeightPoints > 0 Then
                        ' Halving the padded height places the line at the vertical middle of the
                        ' padded box, because the line is drawn at top plus height.
                        sngHeightPoints = sngHeightPoints / 2
                    End If
                    sngLeftPoints = sngLeftPoints + PropertyArray(11).lngDat
                    If sngWidthPoints - PropertyArray(11).lngDat * 2 < 0 Then
                        sngWidthPoints = 0
                    Else
                        sngWidthPoints = sngWidthPoints - PropertyArray(11).lngDat * 2
                    End If

            End Select

            ' Draw the shape.
            Select Case PropertyArray(10).lngDat
                Case 0, 1 ' draw an ellipse
                    ' Select makes the new shape the active selection on the sheet.
                    wSheetExcel.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, sngLeftPoints, sngTopPoints, sngWidthPoints, sngHeightPoints).Select()
                    lngShapeIndex = GetShapesIndex(MsoShapeType.msoAutoShape, wSheetExcel)  ' Get index of the new shape.

                Case 2 ' draw a rectangle
                    wSheetExcel.Shapes.AddShape(MsoAutoShapeType.msoShapeRectangle, sngLeftPoints, sngTopPoints, sngWidthPoints, sngHeightPoints).Select()
                    lngShapeIndex = GetShapesIndex(MsoShapeType.msoAutoShape, wSheetExcel)  ' Get index of the new shape.

                Case 3, 4 ' draw a line
                    ' AddLine takes begin X, begin Y, end X and end Y. Both ends share the same Y,
                    ' so the line is horizontal across the padded width.
                    wSheetExcel.Shapes.AddLine(sngLeftPoints, sngTopPoints + sngHeightPoints, sngLeftPoints + sngWidthPoints, sngTopPoints + sngHeightPoints).Select()
                    lngShapeIndex = GetShapesIndex(MsoShapeType.msoLine, wSheetExcel)  ' Get index of the new shape.

            End Select

            ' Select the new shape. 
            ' =====================

            objShape = wSheetExcel.Shapes(lngShapeIndex)

            ' Set background color
            ' ====================
            Select Case PropertyArray(10).lngDat
                Case 0, 1, 2
                    ' PropertyArray(13) set to 0 gives a solid fill in the colour from
                    ' PropertyArray(12), and -1 hides the fill. Any other value leaves the fill as
                    ' Excel created it.
                    Select Case PropertyArray(13).lngDat
                        Case 0
                            objShape.Fill.Visible = MsoTriState.msoTrue
                            objShape.Fill.Solid()
                            objShape.Fill.ForeColor.RGB = PropertyArray(12).lngDat
                            ' A transparency of 0 makes the fill fully opaque.
                            objShape.Fill.Transparency = 0.0#
                        Case -1 ' background color is invisible
                            objShape.Fill.Visible = MsoTriState.msoFalse
                    End Select
                Case 3, 4 ' background color is invisible
                    ' Line modes get no fill.
                    objShape.Fill.Visible = MsoTriState.msoFalse
            End Select

            ' set line style
            Select Case PropertyArray(15).lngDat
                ' PropertyArray(15) codes 0 to 4 map to Office line styles. Other values leave the
                ' style unchanged.
                Case 0
                    objShape.Line.Style = MsoLineStyle.msoLineSingle
                Case 1
                    objShape.Line.Style = MsoLineStyle.msoLineThinThin
                Case 2
                    objShape.Line.Style = MsoLineStyle.msoLineThinThick
                Case 3
                    objShape.Line.Style = MsoLineStyle.msoLineThickThin
                Case 4
                    objShape.Line.Style = MsoLineStyle.msoLineThickBetweenThin
            End Select

            ' set line pattern
            Select Case PropertyArray(16).lngDat
                ' PropertyArray(16) codes 0 to 7 map to Office dash styles. Other values leave the
                ' dash style unchanged.
                Case 0
                    objShape.Line.DashStyle = MsoLineDashStyle.msoLineSolid
                Case 1
                    objShape.Line.DashStyle = MsoLineDashStyle.msoLineRoundDot
                Case 2
                    objShape.Line.DashStyle = MsoLineDashStyle.msoLineSquareDot
                Case 3
                    objShape.Line.DashStyle = MsoLineDashStyle.msoLineDash
                Case 4
                    objShape.Line.DashStyle = MsoLineDashStyle.msoLineDashDot
                Case 5
                    objShape.Line.DashStyle = MsoLineDashStyle.msoLineLongDash
                Case 6
                    objShape.Line.DashStyle = MsoLineDashStyle.msoLineLongDashDot
                Case 7
                    objShape.Line.DashStyle = MsoLineDashStyle.msoLineDashDotDot
            End Select

            ' set line size
            objShape.Line.Weight = PropertyArray(17).lngDat
            ' set line visibility
            objShape.Line.Visible = MsoTriState.msoTrue

            ' set line color
            Select Case PropertyArray(10).lngDat
                ' Shape modes and line modes both take their outline or line colour from
                ' PropertyArray(14).
                Case 0, 1, 2
                    objShape.Line.ForeColor.RGB = PropertyArray(14).lngDat
                Case 3, 4
                    objShape.Line.ForeColor.RGB = PropertyArray(14).lngDat
            End Select

            ' Drops the reference to the COM shape object once styling is finished.
            objShape = Nothing
            Out_tinOut = True

        Catch exp As Exception
            ' The message is written to the log at level 1 as an error entry and is also copied to
            ' strException for the caller.
            Log(1, exp.Message, EventLogEntryType.Error)
            strException = exp.Message
            Out_tinOut = False

        End Try

    End Function
End Module
