' Draws one line or shape over a worksheet cell, or over the cell's merged area, and styles it
' from fixed slots of PropertyArray. Slot 9 switches drawing on, slot 11 gives an inset from the
' cell edges, and slot 10 picks the figure. Slots 12 to 17 set the fill, line colour, line style,
' dash style and line weight. The shape is added first and then found again as the last member of
' the sheet's Shapes collection, so the styling must run straight after the add. Failures are
' logged and reported through strException instead of being thrown.
Partial Module ModuB
    ''' <summary>
    ''' Returns True when nothing is drawn or the drawing succeeds, and False when an exception
    ''' occurs. wRangeExcel is overwritten with the target cell, so the caller's range reference
    ''' changes.
    ''' </summary>
    Public Function Out_null(ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef strException As String) As Boolean
        Try
            ' A value of 0 draws nothing, -1 draws, and any other value also draws nothing but
            ' still returns True.
            If PropertyArray(9).lngDat = 0 Then

            ElseIf PropertyArray(9).lngDat = -1 Then
                wRangeExcel = wSheetExcel.Cells(lngRow, lngCol)
                Dim mSngOrigY As Single
                Dim mSngOrigX As Single
                Dim mSngHeight As Single
                Dim mSngWidth As Single
                ' For a merged cell the whole merged block is used, so the figure spans the
                ' visible cell and not just its top-left part.
                If wRangeExcel.MergeCells = True Then
                    mSngOrigX = wRangeExcel.MergeArea.Left
                    mSngOrigY = wRangeExcel.MergeArea.Top
                    mSngHeight = wRangeExcel.MergeArea.Height
                    mSngWidth = wRangeExcel.MergeArea.Width
                Else
                    mSngOrigX = wRangeExcel.Left
                    mSngOrigY = wRangeExcel.Top
                    mSngHeight = wRangeExcel.Height
                    mSngWidth = wRangeExcel.Width
                End If

                ' The vertical inset applies to every mode, and the height loses the inset on both
                ' sides, clamped at 0. For example, a top of 100, a height of 30 and an inset of 5
                ' give a top of 105 and a height of 20.
                mSngOrigY = mSngOrigY + PropertyArray(11).lngDat
                Const mVgaDistance As Single = 0
                If mSngHeight - PropertyArray(11).lngDat * 2 < mVgaDistance Then
                    mSngHeight = 0
                Else
                    mSngHeight = mSngHeight - PropertyArray(11).lngDat * 2
                End If
                Dim mVbeBorder As Integer? = PropertyArray(10).lngDat

                If mVbeBorder = 0 OrElse mVbeBorder = 1 Then
                    ' Modes 0 and 1 keep the vertical inset from the first pass and add only the
                    ' horizontal inset here.
                    mSngOrigX = mSngOrigX + PropertyArray(11).lngDat
                    If mSngWidth - PropertyArray(11).lngDat * 2 < mVgaDistance Then
                        mSngWidth = 0
                    Else
                        mSngWidth = mSngWidth - PropertyArray(11).lngDat * 2
                    End If
                ElseIf mVbeBorder = 2 Then
                    ' Halving the inset height puts the line drawn at top plus height on the
                    ' vertical middle of the cell. In the example above, 105 plus 10 gives 115,
                    ' which is 100 plus 30 divided by 2.
                    If mSngHeight > 0 Then
                        mSngHeight = mSngHeight / 2
                    End If

                    mSngOrigX = mSngOrigX + PropertyArray(11).lngDat
                    If mSngWidth - PropertyArray(11).lngDat * 2 < mVgaDistance Then
                        mSngWidth = 0
                    Else
                        mSngWidth = mSngWidth - PropertyArray(11).lngDat * 2
                    End If
                ElseIf mVbeBorder = 3 Then
                    ' Mode 3 takes no horizontal inset, so the vertical line at left plus width
                    ' sits on the cell's horizontal middle. For example, a left of 50 and a width
                    ' of 80 give a line at 90.
                    If mSngWidth > 0 Then
                        mSngWidth = mSngWidth / 2
                    End If
                ElseIf mVbeBorder = 4 OrElse mVbeBorder = 6 Then
                    mSngOrigX = mSngOrigX + PropertyArray(11).lngDat
                    If mSngWidth - PropertyArray(11).lngDat * 2 < mVgaDistance Then
                        mSngWidth = 0
                    Else
                        mSngWidth = mSngWidth - PropertyArray(11).lngDat * 2
                    End If
                ElseIf mVbeBorder = 5 Then
                    ' Turns the box into a square as tall as the inset height, centred
                    ' horizontally. A width of 80 and a height of 20 at left 50 give a left of 80
                    ' and a width of 20, so mode 5 draws a circle centred at 90.
                    mSngOrigX = mSngOrigX + ((mSngWidth - mSngHeight) / 2)
                    mSngWidth = mSngHeight
                End If

                ' In mode 0 the line runs from bottom-left to top-right, and in mode 1 from
                ' top-left to bottom-right. Mode 2 draws a horizontal line and mode 3 a vertical
                ' one. Modes 4 and 5 draw an oval and mode 6 a rectangle.
                Select Case PropertyArray(10).lngDat
                    Case 0
                        wSheetExcel.Shapes.AddLine(mSngOrigX, mSngOrigY + mSngHeight, mSngOrigX + mSngWidth, mSngOrigY).Select()
                    Case 1
                        wSheetExcel.Shapes.AddLine(mSngOrigX, mSngOrigY, mSngOrigX + mSngWidth, mSngOrigY + mSngHeight).Select()
                    Case 2
                        wSheetExcel.Shapes.AddLine(mSngOrigX, mSngOrigY + mSngHeight, mSngOrigX + mSngWidth, mSngOrigY + mSngHeight).Select()
                    Case 3
                        wSheetExcel.Shapes.AddLine(mSngOrigX + mSngWidth, mSngOrigY + mSngHeight, mSngOrigX + mSngWidth, mSngOrigY).Select()
                    Case 4, 5
                        wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, mSngOrigX, mSngOrigY, mSngWidth, mSngHeight).Select()
                    Case 6
                        wSheetExcel.Shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeRectangle, mSngOrigX, mSngOrigY, mSngWidth, mSngHeight).Select()
                End Select
                ' The shape just added is the last item of Shapes, and the collection is 1-based,
                ' so Count addresses it directly.
                With wSheetExcel.Shapes.Item(wSheetExcel.Shapes.Count)

                    Select Case PropertyArray(10).lngDat
                        Case 0, 1, 2, 3
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                        Case 4, 5, 6
                            ' A value of 0 fills the shape solid and fully opaque with the colour
                            ' in slot 12, and -1 leaves it unfilled. Any other value leaves the
                            ' default fill unchanged.
                            Select Case PropertyArray(13).lngDat
                                Case 0
                                    .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
                                    .Fill.Solid()
                                    .Fill.ForeColor.RGB = PropertyArray(12).lngDat
                                    .Fill.Transparency = 0.0
                                Case -1
                                    .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            End Select
                    End Select


                    ' Values outside 0 to 4 leave the line style unchanged, and in the dash
                    ' selection below, values outside 0 to 7 leave the dash style unchanged.
                    Select Case PropertyArray(15).lngDat
                        Case 0
                            .Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineSingle
                        Case 1
                            .Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineThinThin
                        Case 2
                            .Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineThinThick
                        Case 3
                            .Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineThickThin
                        Case 4
                            .Line.Style = Microsoft.Office.Core.MsoLineStyle.msoLineThickBetweenThin
                    End Select
                    Select Case PropertyArray(16).lngDat
                        Case 0
                            .Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSolid
                        Case 1
                            .Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineRoundDot
                        Case 2
                            .Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineSquareDot
                        Case 3
                            .Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDash
                        Case 4
                            .Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDot
                        Case 5
                            .Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineLongDash
                        Case 6
                            .Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineLongDashDot
                        Case 7
                            .Line.DashStyle = Microsoft.Office.Core.MsoLineDashStyle.msoLineDashDotDot
                    End Select
                    ' The line is made visible explicitly with the weight and colour from slots 17
                    ' and 14, so even unfilled line modes always show.
                    .Line.Weight = PropertyArray(17).lngDat
                    .Line.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
                    .Line.ForeColor.RGB = PropertyArray(14).lngDat
                End With
            End If
        Catch ex As Exception
            ' The message is both logged and handed back through strException, so the caller can
            ' show it without catching anything.
            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        Return True
    End Function
End Module
