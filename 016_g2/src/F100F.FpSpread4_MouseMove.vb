' Handles mouse movement over the FpSpread4 grid, either showing a date tooltip for the cell under
' the pointer or, while the left button is held, tracking drag progress and nudging the viewport
' one column at a time. Tooltip work runs only when the pointer reaches a new cell, remembered
' through oldMouseRow and the class-level oldColumn. The shape names and tags on sheet 0 are
' matched against the bar list read through BarArray_Count and BarArray_Get. Columns map to days
' counted from datSta.
Imports ADODB
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.DrawingSpace
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports System.Globalization


Partial Friend Class F100F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row of the last cell that got a tooltip; together with oldColumn it suppresses rebuilding
    ''' while the pointer stays inside one cell.
    ''' </summary>
    Private oldMouseRow As Integer

    '■ マウス位置にあるセルのToolTips
    Private Sub FpSpread4_MouseMove(ByVal sender As Object,
              ByVal e As MouseEventArgs
              ) Handles FpSpread4.MouseMove

        Dim rs As New ADODB_Processing.Recordset
        Dim udt As Bar_Parameter
        Dim ci As CultureInfo
        Dim d1 As DateTime   '開始年月日（工期開始）
        Dim d2 As DateTime   '終了年月日（工期開始）
        Dim index As Short
        Dim jcal As JapaneseCalendar
        Dim rect As FarPoint.Win.Spread.DrawingSpace.RectangleShape
        Dim colwidth As Integer
        Dim shp As FarPoint.Win.Spread.DrawingSpace.PSShape
        jcal = New JapaneseCalendar()
        ci = New CultureInfo("ja-JP")
        Dim strF As String
        Dim rngMouse As FarPoint.Win.Spread.Model.CellRange
        Dim ctl As Object
        Dim crgMouse As FarPoint.Win.Spread.Model.CellRange

        ' sender is typed Object, so every member call inside this block is resolved at run time
        ' against the spread control.
        With sender

            Select Case e.Button
                Case MouseButtons.None

                    ' Row -1 means the pointer is outside the cell area, and the handler then
                    ' leaves without touching the tooltip.
                    rngMouse = .GetCellFromPixel(0, 0, e.X, e.Y)

                    If rngMouse.Row <> -1 Then
                        ' The tooltip is rebuilt only when the mouse enters a different cell.
                        ' Leaving the cell area does not reset oldColumn.
                        If rngMouse.Column <> oldColumn Or rngMouse.Row <> oldMouseRow Then
                            oldColumn = rngMouse.Column
                            oldMouseRow = rngMouse.Row
                        Else
                            Return
                        End If
                    Else
                        Return
                    End If

                    ' Looks for a bar on the mouse row whose date span covers the hovered column's
                    ' day; the first match wins and ends the loop.
                    For Each ctl In .Sheets(0).DrawingContainer.ContainedObjects
                        shp = .ActiveSheet.GetShape(CType(ctl, FarPoint.Win.Spread.DrawingSpace.PSShape).Name)

                        ' Only names starting with "A" or "S" are checked as bars; "E", "W" and
                        ' any other prefix are passed over.
                        Select Case shp.Name.Substring(0, 1)
                            Case "A"
                                rect = .ActiveSheet.GetShape(CType(ctl, FarPoint.Win.Spread.DrawingSpace.RectangleShape).Name)

                                ' The shape's Tag holds its position in the bar list; a tag at or
                                ' beyond the count is ignored.
                                index = CType(rect.Tag, Short)

                                If index >= BarArray_Count() Then
                                    Exit Select
                                End If

                                BarArray_Get(index, udt)

                                If udt.lngRow <> rngMouse.Row Then
                                    Exit Select
                                End If

                                ' Column n stands for datSta plus n days: with column 5, a bar
                                ' running from datSta+3 to datSta+7 matches because both ends are
                                ' inclusive.
                                If (udt.dat010 <= datSta.AddDays(rngMouse.Column)) And _
                                    (udt.dat011 >= datSta.AddDays(rngMouse.Column)) Then
                                    d1 = udt.dat010
                                    d2 = udt.dat011

                                    ' -1 flags a match for the tooltip branch below; without a
                                    ' match index keeps whatever the last tag or its default gave.
                                    index = -1

                                    Exit For
                                End If

                            Case "S"
                                rect = .ActiveSheet.GetShape(CType(ctl, FarPoint.Win.Spread.DrawingSpace.RectangleShape).Name)

                                index = CType(rect.Tag, Short)

                                If index >= BarArray_Count() Then
                                    Exit Select
                                End If

                                BarArray_Get(index, udt)

                                If udt.lngRow <> rngMouse.Row Then
                                    Exit Select
                                End If

                                If (udt.dat010 <= datSta.AddDays(rngMouse.Column)) And _
                                    (udt.dat011 >= datSta.AddDays(rngMouse.Column)) Then
                                    d1 = udt.dat010
                                    d2 = udt.dat011

                                    index = -1

                                    Exit For
                                End If

                            Case "E"

                            Case "W"

                        End Select
                    Next

                    '線の上にカーソルがあったらツールチップを表示
                    If index = -1 Then
                        ' A format containing "gg" (era) switches the ja-JP culture to the
                        ' Japanese calendar so eras and era years are shown.
                        strF = My.Settings.S100F_date_format
                        If strF.IndexOf("gg") > -1 Then
                            ci.DateTimeFormat.Calendar = jcal
                            ' This pattern takes effect only when the format string falls back to
                            ' the culture's long date pattern.
                            ci.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                            ToolTip.SetToolTip( _
                                  sender, d1.ToString(strF, ci) + " - " + _
                                  d2.ToString(strF, ci))

                        Else
                            ToolTip.SetToolTip( _
                                  sender, d1.ToString(strF) + " - " + d2.ToString(strF))
                        End If
                    Else

                        ' With no bar under the pointer, the tooltip shows just the single day of
                        ' the hovered column.
                        d1 = datSta.AddDays(rngMouse.Column)

                        strF = My.Settings.S100F_date_format
                        If strF.IndexOf("gg") > -1 Then
                            ci.DateTimeFormat.Calendar = jcal
                            ci.DateTimeFormat.LongDatePattern = "gg yy'年'MM'月'dd'日'"
                            ToolTip.SetToolTip( _
                                                      sender, d1.ToString(strF, ci) _
                                                      )
                        Else
                            ToolTip.SetToolTip( _
                                                      sender, d1.ToString(strF) _
                                                      )
                        End If

                    End If

                Case MouseButtons.Left
                    ' Column 1's width sets the drag step: with width 20 and addX 100, e.X must
                    ' pass 110 before addX moves.
                    colwidth = .Sheets(0).GetColumnWidth(1)
                    If (e.X > addX + colwidth / 2) Then
                        addX = e.X

                        ' The first drag step past the threshold turns mode 1 into mode 2; other
                        ' modes stay as they are.
                        If addMode = 1 Then
                            addMode = 2
                        End If

                    End If
                    crgMouse = .GetCellFromPixel(0, 0, e.X, e.Y)

                    If crgMouse.Row <> -1 Then
                        ' Hovering the leftmost visible column scrolls one column left, stopping
                        ' at column 0.
                        If crgMouse.Column = .GetViewportLeftColumn(0) Then
                            If .GetViewportLeftColumn(0) > 0 Then
                                .SetViewportLeftColumn(0,
                                                       .GetViewportLeftColumn(0) - 1)
                            End If

                        ElseIf crgMouse.Column = .GetViewportRightColumn(0) Then
                            ' Hovering the rightmost visible column scrolls one column right
                            ' unless the sheet's last column is already showing.
                            If .GetViewportRightColumn(0) < .Sheets(0).ColumnCount - 1 Then
                                .SetViewportLeftColumn(0, .GetViewportLeftColumn(0) + 1)
                            End If
                        End If

                    End If

                ' Right-button movement is accepted but does nothing.
                Case MouseButtons.Right

            End Select

        End With

    End Sub

End Class
