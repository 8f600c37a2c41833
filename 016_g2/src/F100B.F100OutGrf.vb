' Draws a monthly line graph as Excel shapes onto a worksheet laid out as a calendar grid, taking
' one value per month from the first month of datSta through the month of datEnd. F100OutGrf first
' reads a setting row from t_0101, then derives the chart frame from merged-cell positions, then
' walks month by month, querying each month's rea010 value and turning it into a point. In
' per-block mode, months before the configured start index only seed the first point; each later
' month adds a line segment, calls F100OutLine and may add a value label. Layout comes from the
' shared PropertyArray: entry 1 picks the orientation, entry 6 picks whether each month has its
' own cell block or all months share one proportional span, and entries 2, 3, 4 and 104 give
' indexes and offsets. lngRow, lngCol and intKch are ByRef and hand the moved grid position and a
' flag back to the caller.
Imports System.Math
Imports System.Console
Imports ADODB
Imports Microsoft.Office.Core
Imports Scripting
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module F100B
    ''' <summary>
    ''' Returns True when the month loop ends, by running out of months or by an early exit rule. It
    ''' returns False with strException set when a query fails or throws, and False when F100OutLine
    ''' fails. rea010 is treated as a percentage of the value axis. In orientation 0, value runs
    ''' left to right and time runs down. In orientation 1, value runs bottom to top and time runs
    ''' right. Coordinates are held in Integer variables, so each computed position is rounded to a
    ''' whole point.
    ''' </summary>
    Public Function F100OutGrf(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef intMod As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef datSta As Date, ByRef datEnd As Date, ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef intPch As Short, ByRef intKch As Short, ByRef strException As String) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim strSQL As String
        Dim intSin020 As Short
        Dim intTool As Integer
        Dim lngMID As Integer, lngUID As Integer
        Dim Code As Short
        Dim Code_Type As Short
        Dim arsDAT(0) As ADODB.Recordset
        Dim shsRectangle As Integer
        Dim sHEI As Integer
        Dim sWID As Integer
        Dim sLEF As Integer
        Dim [sTOP] As Integer
        Dim dteDAT As Date
        Dim dteDAT_ As Date
        Dim dteMON As Date

        Dim intCyuShi As Integer
        Dim sRectLeft As Integer
        Dim sRectTop As Integer
        Dim sRectLeft_ As Integer
        Dim sRectTop_ As Integer
        Dim sRectLeft0 As Integer
        Dim sRectTop0 As Integer
        Dim sGetValue As Single
        Dim sDAY As Integer
        Dim sDAY0 As Integer

        ' intTool and lngUID are read late-bound from frm; intTool + 20 is the tin000 key and
        ' lngUID the int000 key in every query below.
        intTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID

        ' Selects the t_0101 row with tin001 = 0 and int001 = -1 for this key; sin020 is read only
        ' when a row exists, otherwise intSin020 keeps its default of 0.
        strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = 0 AND int001 = -1"
        ' rs.Open reports success as a Boolean and leaves the rows in arsDAT(0); on failure its
        ' message is logged and returned through strException.
        If rs.Open(My.Settings.ADODB_ConnectionClass, arsDAT(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If arsDAT(0).BOF = False And arsDAT(0).EOF = False Then
                    intSin020 = arsDAT(0).Fields("sin020").Value
                End If
            Catch exError As Exception
                ' Each failure path logs under its own number, 1 to 6, so the log shows which
                ' query step stopped the graph.
                Log(1, exError.Message, EventLogEntryType.Error)

                strException = exError.Message

                F100OutGrf = False

                Exit Function
            Finally
                ' Finally also runs when the Catch exits the function, so the recordset is closed
                ' whether reading succeeded or threw.
                rs.Close(arsDAT(0))
            End Try
        Else
            Log(2, rs.Exception, EventLogEntryType.Warning)

            strException = rs.Exception

            F100OutGrf = False

            Exit Function
        End If

        ' Day 0 of the next month is the last day of this month, so sDAY0 starts as the number of
        ' days in datSta's month, e.g. 30 for a 30-day month; it is the divisor that places datSta
        ' inside its month's cell.
        sDAY0 = Day(DateSerial(Year(datSta), Month(datSta) + 1, 0))
        Select Case PropertyArray(1).lngDat
            Case 0
                ' Orientation 0 starts one row below the caller's row, and the caller sees this
                ' because lngRow is ByRef.
                lngRow = lngRow + 1
                Select Case PropertyArray(6).lngDat
                    Case 0
                        ' With one cell block per month, the first point starts partway down the
                        ' block by datSta's day: a block 60 points tall in a 30-day month, on day
                        ' 15, gives Top + 60 / 30 * 15 = Top + 30.
                        [sTOP] = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol).MergeArea.height / sDAY0 * Day(datSta)
                    Case 1
                        ' With a shared span, the time axis starts at the top of row lngRow +
                        ' PropertyArray(2) - 1.
                        [sTOP] = wSheetExcel.Cells(lngRow + PropertyArray(2).lngDat - 1, lngCol).MergeArea.Top
                End Select
                ' The value axis runs from the base cell's left edge to the right edge of the cell
                ' PropertyArray(104) - 1 columns further; merge areas are used so a merged range
                ' counts as one cell.
                sLEF = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(104).lngDat - 1).MergeArea.Left
                sWID = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(104).lngDat - 1).MergeArea.width
                sRectLeft_ = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Left
                sRectTop_ = [sTOP]
                sRectLeft = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Left
                ' sRectLeft is value 0 and sRectLeft0 value 100; with sRectLeft 100 and a right
                ' edge at 300, a value of 40 maps to 100 + 200 * 0.4 = 180. The first start point
                ' (sRectLeft_, sRectTop_) is value 0 at datSta's time position.
                sRectLeft0 = sLEF + sWID
            Case 1
                Select Case PropertyArray(6).lngDat
                    Case 0
                        ' Orientation 1 mirrors the above: the first point sits partway across the
                        ' base cell by datSta's day, or at column lngCol + PropertyArray(2) - 1
                        ' for a shared span.
                        sLEF = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol).MergeArea.width / sDAY0 * Day(datSta)
                    Case 1
                        sLEF = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(2).lngDat - 1).MergeArea.Left
                End Select
                ' The value axis baseline is the bottom edge of the cell PropertyArray(104) rows
                ' below the base row.
                [sTOP] = wSheetExcel.Cells(lngRow + PropertyArray(104).lngDat, lngCol).MergeArea.Top
                sHEI = wSheetExcel.Cells(lngRow + PropertyArray(104).lngDat, lngCol).MergeArea.height
                sRectLeft_ = sLEF
                ' The first start point sits at value 0, on the baseline.
                sRectTop_ = [sTOP] + sHEI
                ' sRectTop, the base cell's bottom edge, is value 100 and sRectTop0 value 0; with
                ' sRectTop 50 and sRectTop0 250, a value of 25 maps to 250 - 200 * 0.25 = 200.
                sRectTop = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRow, lngCol).MergeArea.height
                sRectTop0 = [sTOP] + sHEI
        End Select

        ' intCyuShi counts months against the range PropertyArray(2) to PropertyArray(3).
        ' Per-block mode starts it at 1 and raises it each month; shared-span mode fixes it at
        ' PropertyArray(2), so every month goes to the drawing branch and none only seeds the
        ' start point.
        Select Case PropertyArray(6).lngDat
            Case 0
                intCyuShi = 1
            Case 1
                intCyuShi = PropertyArray(2).lngDat
                ' In shared-span mode sDAY0 becomes the inclusive day count from datSta to datEnd,
                ' e.g. 90, and dteDAT keeps datSta as the fixed origin for every month's offset.
                dteDAT = datSta : dteDAT_ = datEnd : sDAY0 = datEnd.ToOADate - datSta.ToOADate + 1

                ' sGetValue ends as the span width along the time axis, from the left of column
                ' lngCol + PropertyArray(2) - 1 to the right edge of column lngCol +
                ' PropertyArray(3) - 1; a left of 200 and a right edge of 500 give 300. Only
                ' orientation 1 uses it.
                sGetValue = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(2).lngDat - 1).MergeArea.Left
                sGetValue = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(3).lngDat - 1).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + PropertyArray(3).lngDat - 1).MergeArea.width - sGetValue
        End Select

        'CYUUSI ROOP FRONT.
        dteMON = DateSerial(Year(datSta), Month(datSta), 1)
        ' Months run from the first of datSta's month up to the last day of datEnd's month, so
        ' datEnd's month is included; My.Settings.Q000F_CyuShi is checked before each month and
        ' ends the loop when True, still returning True.
        Do While dteMON <= DateSerial(Year(datEnd), Month(datEnd) + 1, 0) And Not My.Settings.Q000F_CyuShi
            ' Months counted below PropertyArray(2) draw nothing; they only move the start point
            ' to that month's value at the top or left edge of the current cell, so the first
            ' drawn segment begins from the preceding month's value.
            If intCyuShi < PropertyArray(2).lngDat Then
                ' Each month query keys the table named t_ plus lngTbl padded to four digits on
                ' the tool key, lngUID, intMod and the first of the month, written as a
                ' #yyyy/mm/dd# date literal.
                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intMod & " AND dat000 = #" & VB6.Format(dteMON, "yyyy/mm/dd") & "#"
                If rs.Open(My.Settings.ADODB_ConnectionClass, arsDAT(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' A missing row or a null rea010 leaves the start point as it was.
                        If arsDAT(0).BOF = False And arsDAT(0).EOF = False AndAlso Not IsDBNull(arsDAT(0).Fields("rea010").Value) Then
                            'DAY.
                            Select Case PropertyArray(1).lngDat
                                Case 0
                                    sRectLeft_ = sRectLeft + (sRectLeft0 - sRectLeft) * (arsDAT(0).Fields("rea010").Value / 100)
                                    sRectTop_ = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Top
                                Case 1
                                    sRectLeft_ = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Left
                                    sRectTop_ = sRectTop0 - (sRectTop0 - sRectTop) * (arsDAT(0).Fields("rea010").Value / 100)
                            End Select
                        End If
                    Catch exError As Exception
                        Log(3, exError.Message, EventLogEntryType.Error)

                        strException = exError.Message

                        F100OutGrf = False

                        Exit Function
                    Finally
                        rs.Close(arsDAT(0))
                    End Try
                Else
                    Log(4, rs.Exception, EventLogEntryType.Warning)

                    strException = rs.Exception

                    F100OutGrf = False

                    Exit Function
                End If
            ElseIf intCyuShi >= PropertyArray(2).lngDat Then
                ' Months from PropertyArray(2) through PropertyArray(3) are drawn;
                ' PropertyArray(3) = 0 lets the first such month through, after which the loop
                ' ends.
                If intCyuShi <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                    Select Case PropertyArray(6).lngDat
                        Case 0
                            ' In per-block mode the grid position moves PropertyArray(4) rows or
                            ' columns before the query, so the month's own block lies
                            ' PropertyArray(4) behind the new position and the new position marks
                            ' that block's far edge, the month's end. Shared-span mode leaves the
                            ' position alone.
                            Select Case PropertyArray(1).lngDat
                                Case 0
                                    lngRow = lngRow + PropertyArray(4).lngDat
                                Case 1
                                    lngCol = lngCol + PropertyArray(4).lngDat
                            End Select
                        Case 1
                    End Select

                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intMod & " AND dat000 = #" & VB6.Format(dteMON, "yyyy/mm/dd") & "#"
                    If rs.Open(My.Settings.ADODB_ConnectionClass, arsDAT(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If arsDAT(0).BOF = False And arsDAT(0).EOF = False Then
                                If Not IsDBNull(arsDAT(0).Fields("rea010").Value) Then
                                    Select Case PropertyArray(1).lngDat
                                        Case 0
                                            'CHECK WAKU OUT.
                                            Select Case PropertyArray(6).lngDat
                                                Case 0
                                                    ' A dat000 equal to the first of datEnd's month
                                                    ' marks the last month, which ends at datEnd's day
                                                    ' rather than at the block edge.
                                                    If arsDAT(0).Fields("dat000").Value = DateSerial(Year(datEnd), Month(datEnd), 1) Then
                                                        ' sDAY0 still holds the day count of datSta's month,
                                                        ' so it is recomputed for datEnd's month before
                                                        ' scaling.
                                                        sDAY0 = Day(DateSerial(Year(datEnd), Month(datEnd) + 1, 0))

                                                        ' Same proportion as the start point: day 10 of a
                                                        ' 31-day month in a block 62 points tall gives Top +
                                                        ' 20.
                                                        [sTOP] = wSheetExcel.Cells(lngRow - PropertyArray(4).lngDat, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRow - PropertyArray(4).lngDat, lngCol).MergeArea.height / sDAY0 * Day(datEnd)
                                                    Else
                                                        ' Any other month ends at the top of the current
                                                        ' lngRow, which is the edge after that month's
                                                        ' block.
                                                        [sTOP] = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Top
                                                    End If
                                                Case 1
                                                    If arsDAT(0).Fields("dat000").Value = DateSerial(Year(datEnd), Month(datEnd), 1) Then
                                                        ' In shared-span mode the last month ends at the
                                                        ' bottom of row lngRow + PropertyArray(3) - 1, the
                                                        ' end of the span.
                                                        [sTOP] = wSheetExcel.Cells(lngRow + PropertyArray(3).lngDat - 1, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRow + PropertyArray(3).lngDat - 1, lngCol).MergeArea.height
                                                    Else
                                                        ' sDAY is the number of days from datSta to the last
                                                        ' day of this month, and the point lies that
                                                        ' fraction of sDAY0 along the span; 30 of 90 days
                                                        ' over a 300-point span lands 100 points past the
                                                        ' span start.
                                                        sDAY = DateSerial(Year(dteMON), Month(dteMON) + 1, 0).ToOADate - dteDAT.ToOADate
                                                        [sTOP] = wSheetExcel.Cells(lngRow + PropertyArray(2).lngDat - 1, lngCol).MergeArea.Top + (wSheetExcel.Cells(lngRow + PropertyArray(3).lngDat - 1, lngCol).MergeArea.Top + wSheetExcel.Cells(lngRow + PropertyArray(3).lngDat - 1, lngCol).MergeArea.height - wSheetExcel.Cells(lngRow + PropertyArray(2).lngDat - 1, lngCol).MergeArea.Top) * (sDAY / sDAY0)
                                                    End If
                                            End Select

                                            'LINE INSERT.
                                            wSheetExcel.Shapes.AddLine(sRectLeft_, sRectTop_, sRectLeft + (sRectLeft0 - sRectLeft) * (arsDAT(0).Fields("rea010").Value / 100), [sTOP])

                                            'FUNTANDER DRAW.
                                            If F100OutLine(Q000F, frm, wSheetExcel, wRangeExcel, intMod, strException) Then

                                            Else
                                                ' F100OutLine runs after each new segment; its
                                                ' failure ends the function with False, and
                                                ' strException is not set here.
                                                F100OutGrf = False

                                                Exit Function
                                            End If

                                            ' Label settings for each intMod sit in blocks of 19
                                            ' PropertyArray entries: +12 switches the label, +13
                                            ' picks its corner and +14 gives its colour; a null or
                                            ' zero-length entry counts as 0.
                                            If IsDBNull(PropertyArray(intMod * 19 + 12).lngDat) Or Len(PropertyArray(intMod * 19 + 12).lngDat) = 0 Then
                                                Code = 0
                                            Else
                                                Code = PropertyArray(intMod * 19 + 12).lngDat
                                            End If

                                            If IsDBNull(PropertyArray(intMod * 19 + 13).lngDat) Or Len(PropertyArray(intMod * 19 + 13).lngDat) = 0 Then
                                                Code_Type = 0
                                            Else
                                                Code_Type = PropertyArray(intMod * 19 + 13).lngDat
                                            End If

                                            'Txt_Set1.
                                            Select Case Code
                                                Case 0
                                                Case 1
                                                    ' Label switch 1 adds a text box holding the raw
                                                    ' rea010 value; it is created 1 point square at (1,
                                                    ' 1) and only moved after it has been styled.
                                                    wSheetExcel.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = CStr(arsDAT(0).Fields("rea010").Value)
                                                    ' The new box is reached again through the index
                                                    ' GetShapesIndex returns, not through the AddTextbox
                                                    ' result.
                                                    shsRectangle = GetShapesIndex(17, wSheetExcel)
                                                    With wSheetExcel.Shapes(shsRectangle).TextFrame.Characters.Font
                                                        .Name = "ＭＳ 明朝"
                                                    End With
                                                    wSheetExcel.Shapes(shsRectangle).Fill.Visible = MsoTriState.msoFalse
                                                    wSheetExcel.Shapes(shsRectangle).Line.Visible = MsoTriState.msoFalse
                                                    ' AutoSize and the font size must be applied before
                                                    ' Width and Height are read below, because those two
                                                    ' values set the box's offset from the point.
                                                    wSheetExcel.Shapes(shsRectangle).TextFrame.AutoSize = True

                                                    With wSheetExcel.Shapes(shsRectangle).TextFrame.Characters.Font
                                                        ' The colour comes from the mode's block, while the
                                                        ' font size comes from PropertyArray(68), shared by
                                                        ' all modes.
                                                        .Color = PropertyArray(intMod * 19 + 14).lngDat
                                                    End With
                                                    With wSheetExcel.Shapes(shsRectangle).TextFrame.Characters.Font
                                                        .Size = PropertyArray(68).lngDat
                                                    End With
                                                    ' Code_Type picks which box corner touches the
                                                    ' point: 0 bottom-right, so the box sits above and
                                                    ' left; 1 bottom-left; 2 top-right; 3 top-left. Any
                                                    ' other value leaves the box at (1, 1).
                                                    Select Case Code_Type
                                                        Case 0
                                                            wSheetExcel.Shapes(shsRectangle).Left = sRectLeft + (sRectLeft0 - sRectLeft) * (arsDAT(0).Fields("rea010").Value / 100) - wSheetExcel.Shapes(shsRectangle).Width
                                                            wSheetExcel.Shapes(shsRectangle).Top = [sTOP] - wSheetExcel.Shapes(shsRectangle).Height
                                                        Case 1
                                                            wSheetExcel.Shapes(shsRectangle).Left = sRectLeft + (sRectLeft0 - sRectLeft) * (arsDAT(0).Fields("rea010").Value / 100)
                                                            wSheetExcel.Shapes(shsRectangle).Top = [sTOP] - wSheetExcel.Shapes(shsRectangle).Height
                                                        Case 2
                                                            wSheetExcel.Shapes(shsRectangle).Left = sRectLeft + (sRectLeft0 - sRectLeft) * (arsDAT(0).Fields("rea010").Value / 100) - wSheetExcel.Shapes(shsRectangle).Width
                                                            wSheetExcel.Shapes(shsRectangle).Top = [sTOP]
                                                        Case 3
                                                            wSheetExcel.Shapes(shsRectangle).Left = sRectLeft + (sRectLeft0 - sRectLeft) * (arsDAT(0).Fields("rea010").Value / 100)
                                                            wSheetExcel.Shapes(shsRectangle).Top = [sTOP]
                                                        Case Else
                                                    End Select
                                            End Select

                                            ' The end of this segment becomes the start of the
                                            ' next month's segment.
                                            sRectLeft_ = sRectLeft + (sRectLeft0 - sRectLeft) * (arsDAT(0).Fields("rea010").Value / 100)
                                            sRectTop_ = [sTOP]
                                        Case 1
                                            'CHECK WAKU OUT.
                                            Select Case PropertyArray(6).lngDat
                                                Case 0
                                                    ' Orientation 1 applies the same rules along
                                                    ' columns: the last month ends at datEnd's day
                                                    ' within the block at lngCol - PropertyArray(4), and
                                                    ' other months end at the left edge of the current
                                                    ' column.
                                                    If arsDAT(0).Fields("dat000").Value = DateSerial(Year(datEnd), Month(datEnd), 1) Then
                                                        sDAY0 = Day(DateSerial(Year(datEnd), Month(datEnd) + 1, 0))

                                                        sLEF = wSheetExcel.Cells(lngRow, lngCol - PropertyArray(4).lngDat).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol - PropertyArray(4).lngDat).MergeArea.width / sDAY0 * Day(datEnd)
                                                    Else
                                                        sLEF = wSheetExcel.Cells(lngRow, lngCol).MergeArea.Left
                                                    End If
                                                Case 1
                                                    If arsDAT(0).Fields("dat000").Value = DateSerial(Year(datEnd), Month(datEnd), 1) Then
                                                        ' In shared-span mode the last month ends at the
                                                        ' right edge of column lngCol + PropertyArray(3) -
                                                        ' 1.
                                                        sLEF = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(3).lngDat - 1).MergeArea.Left + wSheetExcel.Cells(lngRow, lngCol + PropertyArray(3).lngDat - 1).MergeArea.width
                                                    Else
                                                        sDAY = DateSerial(Year(dteMON), Month(dteMON) + 1, 0).ToOADate - dteDAT.ToOADate
                                                        ' Uses the precomputed span width sGetValue with the
                                                        ' same day fraction as the vertical case.
                                                        sLEF = wSheetExcel.Cells(lngRow, lngCol + PropertyArray(2).lngDat - 1).MergeArea.Left + sGetValue * (sDAY / sDAY0)
                                                    End If
                                            End Select

                                            'LINE INSERT.
                                            wSheetExcel.Shapes.AddLine(sRectLeft_, sRectTop_, sLEF, sRectTop0 - (sRectTop0 - sRectTop) * (arsDAT(0).Fields("rea010").Value / 100))

                                            'FUNTANDER DRAW.
                                            If F100OutLine(Q000F, frm, wSheetExcel, wRangeExcel, intMod, strException) Then

                                            Else
                                                F100OutGrf = False

                                                Exit Function
                                            End If

                                            If IsDBNull(PropertyArray(intMod * 19 + 12).lngDat) Or Len(PropertyArray(intMod * 19 + 12).lngDat) = 0 Then
                                                Code = 0
                                            Else
                                                Code = PropertyArray(intMod * 19 + 12).lngDat
                                            End If

                                            If IsDBNull(PropertyArray(intMod * 19 + 13).lngDat) Or Len(PropertyArray(intMod * 19 + 13).lngDat) = 0 Then
                                                Code_Type = 0
                                            Else
                                                Code_Type = PropertyArray(intMod * 19 + 13).lngDat
                                            End If

                                            'Txt_Set1.
                                            Select Case Code
                                                Case 0
                                                Case 1
                                                    wSheetExcel.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = CStr(arsDAT(0).Fields("rea010").Value)
                                                    shsRectangle = GetShapesIndex(17, wSheetExcel)
                                                    With wSheetExcel.Shapes(shsRectangle).TextFrame.Characters.Font
                                                        .Name = "ＭＳ 明朝"
                                                    End With
                                                    wSheetExcel.Shapes(shsRectangle).Fill.Visible = MsoTriState.msoFalse
                                                    wSheetExcel.Shapes(shsRectangle).Line.Visible = MsoTriState.msoFalse
                                                    wSheetExcel.Shapes(shsRectangle).TextFrame.AutoSize = True

                                                    With wSheetExcel.Shapes(shsRectangle).TextFrame.Characters.Font
                                                        .Color = PropertyArray(intMod * 19 + 14).lngDat
                                                    End With
                                                    With wSheetExcel.Shapes(shsRectangle).TextFrame.Characters.Font
                                                        .Size = PropertyArray(68).lngDat
                                                    End With
                                                    Select Case Code_Type
                                                        Case 0
                                                            ' The same corner rule applies, with sLEF and the
                                                            ' scaled value height as the point.
                                                            wSheetExcel.Shapes(shsRectangle).Left = sLEF - wSheetExcel.Shapes(shsRectangle).Width
                                                            wSheetExcel.Shapes(shsRectangle).Top = sRectTop0 - (sRectTop0 - sRectTop) * (arsDAT(0).Fields("rea010").Value / 100) - wSheetExcel.Shapes(shsRectangle).Height
                                                        Case 1
                                                            wSheetExcel.Shapes(shsRectangle).Left = sLEF
                                                            wSheetExcel.Shapes(shsRectangle).Top = sRectTop0 - (sRectTop0 - sRectTop) * (arsDAT(0).Fields("rea010").Value / 100) - wSheetExcel.Shapes(shsRectangle).Height
                                                        Case 2
                                                            wSheetExcel.Shapes(shsRectangle).Left = sLEF - wSheetExcel.Shapes(shsRectangle).Width
                                                            wSheetExcel.Shapes(shsRectangle).Top = sRectTop0 - (sRectTop0 - sRectTop) * (arsDAT(0).Fields("rea010").Value / 100)
                                                        Case 3
                                                            wSheetExcel.Shapes(shsRectangle).Left = sLEF
                                                            wSheetExcel.Shapes(shsRectangle).Top = sRectTop0 - (sRectTop0 - sRectTop) * (arsDAT(0).Fields("rea010").Value / 100)
                                                        Case Else
                                                    End Select
                                            End Select

                                            sRectLeft_ = sLEF
                                            sRectTop_ = sRectTop0 - (sRectTop0 - sRectTop) * (arsDAT(0).Fields("rea010").Value / 100)
                                    End Select
                                End If
                            End If
                        Catch exError As Exception
                            Log(5, exError.Message, EventLogEntryType.Error)

                            strException = exError.Message

                            F100OutGrf = False

                            Exit Function
                        Finally
                            rs.Close(arsDAT(0))
                        End Try
                    Else
                        Log(6, rs.Exception, EventLogEntryType.Warning)

                        strException = rs.Exception

                        F100OutGrf = False

                        Exit Function
                    End If

                    ' PropertyArray(3) = 0 limits the graph to the first drawn month.
                    If PropertyArray(3).lngDat = 0 Then
                        Exit Do
                    End If
                Else
                    ' Past PropertyArray(3): if PropertyArray(2) is greater than PropertyArray(3),
                    ' the range is empty and the loop ends. Otherwise intKch is set to -1, so the
                    ' caller learns that months remained beyond the last allowed index.
                    If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                        Exit Do
                    End If

                    intKch = -1

                    Exit Do
                End If
            End If

            ' Only per-block mode advances the counter; shared-span mode keeps it at
            ' PropertyArray(2).
            Select Case PropertyArray(6).lngDat
                Case 0
                    intCyuShi = intCyuShi + 1
                Case 1
            End Select

            ' dteMON stays on day 1, and DateSerial rolls month 13 over into January of the next
            ' year.
            dteMON = DateSerial(Year(dteMON), Month(dteMON) + 1, Day(dteMON))
        Loop

        ' Reached after the last month, after an early Exit Do, or when Q000F_CyuShi stops the
        ' loop before any month.
        F100OutGrf = True
    End Function

End Module
