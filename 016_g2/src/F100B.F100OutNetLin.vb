' Computes where a horizontal line segment belongs on an Excel sheet for records linked to one
' user, tool and mode, and hands those positions to F100OutNetLinSub. Three queries run in nested
' order: the outer one lists link rows, each link row's key fetches a t_0102 row holding a date
' range and a record number, and that number is then searched for in an ordered scan of t_0101
' while a target cell steps across the sheet. The shared PropertyArray settings control the
' layout: index 6 picks monthly, daily or continuous scaling, and indexes 1 to 4 decide how the
' target cell steps and where the line sits inside a cell. Merged-cell geometry read late-bound
' from the sheet turns dates into point coordinates. VB6.Format from the imported compatibility
' namespace pads the table number. A failure is logged through GlobB.Log, copied into strException
' and reported as False.
Imports Microsoft.VisualBasic.Compatibility

Partial Module F100B

    ''' <summary>
    ''' Returns False on the first failed Open, exception or False result from F100OutNetLinSub.
    ''' Otherwise it returns True, including when the outer query is empty. wRangeExcel is the
    ''' anchor cell that each link row starts from, and wSheetExcel supplies cell positions and
    ''' sizes. datSta and datEnd bound a record's start date, and datBaS and datBaE bound the base
    ''' window shown on the sheet.
    ''' </summary>
    Function F100OutNetLin(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef intMod As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef datSta As Date, ByRef datEnd As Date, ByRef datBaS As Date, ByRef datBaE As Date, ByRef lngKouDay As Integer, ByRef sinHan As Single, ByRef sngGrd As Single, ByRef lng001 As Integer, ByRef dat010 As Date, ByRef dat011 As Date, ByRef lngCou As Integer, ByRef sngX1 As Single, ByRef sngY1 As Single, ByRef sngX2 As Single, ByRef sngY2 As Single, ByRef strException As String) As Boolean

        ' Columns from the target cell to the cell where the segment starts. Its unit depends on
        ' the scale mode: month blocks in mode 0, day columns in mode 1 and days in mode 2.
        Dim intCelOfs As Integer
        ' sngPos_0 and sngPos_2 are the left and right x of the segment, and sngPos_1 and sngPos_3
        ' the y of each end. Every assignment sets sngPos_3 equal to sngPos_1, so the segment is
        ' horizontal.
        Dim sngPos_0 As Single
        Dim sngPos_1 As Single
        Dim sngPos_2 As Single
        Dim sngPos_3 As Single
        ' One rs2 helper opens all three queries, and each result goes into its own slot of
        ' objRst. When Open returns False, its Exception text is logged and returned.
        Dim rs2 As New ADODB_Processing.Recordset
        ' Start and end dates of the current record, read from the t_0102 row.
        Dim datTrans1 As Date
        Dim datTrans2 As Date

        Dim lngRowSta As Short
        Dim lngColSta As Short
        ' Filter value for tin001 in the t_0101 query, taken from PropertyArray(101).
        Dim shtMax As Short
        Dim intRig As Short
        Dim intLef As Short

        Dim intTool As Integer
        Dim lngTblNr As Integer
        Dim lngFieNr As Integer
        Dim intCelWid As Integer
        Dim lngCelCol As Integer
        ' 1-based position of the current t_0101 row in the scan. It decides both the height of
        ' the line inside its cell and whether the target cell moves on.
        Dim yi1 As Integer
        ' Day count of a month, used to place a date in proportion within that month's cell.
        Dim intCeltt As Integer
        Dim lngMID As Integer
        Dim lngCelRow As Integer
        ' Record number from t_0102 that the scan of t_0101 looks for.
        Dim lngRecNr As Integer
        Dim lngUID As Integer

        ' Slot 0 holds the link rows, slot 1 the t_0102 row and slot 2 the t_0101 rows. Each slot
        ' is closed in the Finally block of its own stage.
        Dim objRst(2) As ADODB.Recordset

        ' These late-bound reads run before the Try. A form without these members therefore raises
        ' to the caller instead of producing False.
        intTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID

        Dim ParValue As String
        Dim ParArray() As String

        Try
            ' CShort throws when the stored value exceeds the Short range, and that throw ends in
            ' the outer Catch with log code 7.
            shtMax = CShort(PropertyArray(101).lngDat)
            ' Base index into PropertyArray. PropertyArray(9) is the column shift used in mode 2,
            ' and PropertyArray(11) is the number of columns per month in mode 0.
            lngColSta = 9
            lngRowSta = 10

            ' Each query is built from an array sized exactly to its pieces and joined with
            ' String.Concat, with the numeric values inserted as CStr text.
            ReDim ParArray(9)
            ' With lngTbl = 42, the table name becomes t_0042.
            ParArray(0) = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
            ParArray(1) = " WHERE tin000 = "
            ' The tool filter is 20 above frm.intTool, so for intTool 3 the query asks for tin000
            ' = 23.
            ParArray(2) = CStr(intTool + 20)
            ParArray(3) = " AND int000 = "
            ParArray(4) = CStr(lngUID)
            ParArray(5) = " AND tin001 = "
            ParArray(6) = CStr(intMod)
            ParArray(7) = " AND int002 = "
            ParArray(8) = CStr(lng001)
            ' Ordering by int001 fixes the order in which the link rows are handled.
            ParArray(9) = " ORDER BY int001"
            ParValue = String.Concat(ParArray)
            ' A query failure makes Open return False rather than throw. That path logs code 6 as
            ' a warning.
            If rs2.Open(My.Settings.ADODB_ConnectionClass, objRst(0), ParValue) Then
                Try
                    ' When MoveFirst returns False, the loop is skipped and the function goes on
                    ' to return True.
                    If rs2.MoveFirst(objRst(0)) Then
                        ' Each pass handles one link row completely. A failure anywhere inside
                        ' returns False at once, after the Finally blocks have closed the open
                        ' recordsets.
                        Do While objRst(0).BOF = False And objRst(0).EOF = False

                            ' Key of this link row, used to look up its t_0102 row.
                            lngTblNr = objRst(0).Fields("int003").Value

                            ' yi1 and the target cell restart from the anchor for every link row,
                            ' so each scan of t_0101 counts slots from the same place.
                            yi1 = 1

                            lngCelCol = wRangeExcel.Column
                            ' The anchor's Row and Column are read late-bound from wRangeExcel.
                            lngCelRow = wRangeExcel.Row

                            ' Looks up the t_0102 row whose int001 equals the link row's key,
                            ' under the same tool, user and mode filters.
                            ReDim ParArray(8)
                            ParArray(0) = SQL_SELECT_FROM("t_0102")
                            ParArray(1) = " WHERE tin000 = "
                            ParArray(2) = CStr(intTool + 20)
                            ParArray(3) = " AND int000 = "
                            ParArray(4) = CStr(lngUID)
                            ParArray(5) = " AND tin001 = "
                            ParArray(6) = CStr(intMod)
                            ParArray(7) = " AND int001 = "
                            ParArray(8) = CStr(lngTblNr)
                            ParValue = String.Concat(ParArray)
                            If rs2.Open(My.Settings.ADODB_ConnectionClass, objRst(1), ParValue) Then
                                Try
                                    ' Only the first t_0102 row is used, without a MoveFirst call.
                                    ' An empty result skips this link row with no error.
                                    If objRst(1).BOF = False And objRst(1).EOF = False Then

                                        lngRecNr = objRst(1).Fields("int002").Value

                                        ' This query does not depend on the link row. It returns
                                        ' every row with int001 of 10000 or more for the tin001
                                        ' value in shtMax, ordered so that yi1 counts positions in
                                        ' a fixed order.
                                        ReDim ParArray(7)
                                        ParArray(0) = SQL_SELECT_FROM("t_0101")
                                        ParArray(1) = " WHERE tin000 = "
                                        ParArray(2) = CStr(intTool + 20)
                                        ParArray(3) = " AND int000 = "
                                        ParArray(4) = CStr(lngUID)
                                        ParArray(5) = " AND tin001 = "
                                        ParArray(6) = CStr(shtMax)
                                        ParArray(7) = " AND int001 >= 10000 ORDER BY int001"
                                        ParValue = String.Concat(ParArray)
                                        If rs2.Open(My.Settings.ADODB_ConnectionClass, objRst(2), ParValue) Then
                                            Try
                                                If rs2.MoveFirst(objRst(2)) Then
                                                    ' The scan stops at the last row or as soon as the
                                                    ' Q000F_CyuShi setting becomes True. Stopping this
                                                    ' way is not an error and still leads to a True
                                                    ' result.
                                                    Do While objRst(2).EOF = False And My.Settings.Q000F_CyuShi = False
                                                        lngFieNr = objRst(2).Fields("int001").Value

                                                        ' Only the first row whose int001 equals lngRecNr is
                                                        ' handled. The Exit Do below ends the scan after
                                                        ' that row, whether or not a position was computed.
                                                        If objRst(2).Fields("int001").Value = lngRecNr Then
                                                            ' A matching row whose sin010 field is not True
                                                            ' produces no position and no call.
                                                            If objRst(2).Fields("sin010").Value = True Then

                                                                ' The dates come from the t_0102 row in objRst(1),
                                                                ' not from the matched t_0101 row.
                                                                datTrans1 = objRst(1).Fields("dat010").Value
                                                                datTrans2 = objRst(1).Fields("dat011").Value

                                                                ' A record is used only if it does not end before it
                                                                ' starts and its start date lies in datSta to
                                                                ' datEnd, with the time of day ignored. A record
                                                                ' overlapping the window datBaS to datBaE is
                                                                ' positioned by the scale mode in PropertyArray(6).
                                                                ' One ending before datBaS gets a zero-length mark,
                                                                ' and one starting after datBaE is skipped.
                                                                If datTrans1.Date <= datTrans2.Date And
                                                                   datTrans1.Date >= datSta.Date And
                                                                   datTrans1.Date <= datEnd.Date Then
                                                                    'period in
                                                                    If datTrans1.Date <= datBaE.Date And
                                                                       datTrans2.Date >= datBaS.Date Then
                                                                        'basismaand wordt geraakt
                                                                        Select Case PropertyArray(6).lngDat
                                                                            ' Mode 0 treats each month as a block of
                                                                            ' PropertyArray(11) columns, counting months from
                                                                            ' datBaS across year boundaries. The four branches
                                                                            ' depend on whether the record starts before datBaS
                                                                            ' and whether it ends after datBaE.
                                                                            Case 0
                                                                                ' A start before datBaS is clipped to the left edge
                                                                                ' of the first month cell at the target.
                                                                                If datTrans1.Date < datBaS.Date Then
                                                                                    intCelOfs = 0
                                                                                    sngPos_0 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Left
                                                                                    intLef = False
                                                                                    If datTrans2.Date > datBaE.Date Then
                                                                                        'Out>BL>BR
                                                                                        intCeltt = Day(DateSerial(Year(datEnd), Month(datEnd) + 1, 0))
                                                                                        ' An end after datBaE is clipped to the right edge
                                                                                        ' of datBaE's month block. With datBaS in January,
                                                                                        ' datBaE in March of the same year and 2 columns per
                                                                                        ' month, intCelWid is (0 * 12 + 3 - 1) * 2 = 4.
                                                                                        intCelWid = ((Year(datBaE) - Year(datBaS)) * 12 + (Month(datBaE) - Month(datBaS))) * PropertyArray(lngColSta + 2).lngDat
                                                                                        sngPos_2 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.Left + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.width
                                                                                        intRig = False
                                                                                    Else
                                                                                        'Out>BL<BR
                                                                                        intCeltt = Day(DateSerial(Year(datTrans2), Month(datTrans2) + 1, 0))
                                                                                        ' intCeltt above is the last day of datTrans2's
                                                                                        ' month, because DateSerial with day 0 of the next
                                                                                        ' month rolls back one day. For February 2024 it
                                                                                        ' gives 29.
                                                                                        intCelWid = ((Year(datTrans2) - Year(datBaS)) * 12 + (Month(datTrans2) - Month(datBaS))) * PropertyArray(lngColSta + 2).lngDat
                                                                                        ' The end is placed inside its month cell at width /
                                                                                        ' days * day. For 15 April in a 60-point cell, that
                                                                                        ' is 60 / 30 * 15 = 30 points past the cell's left
                                                                                        ' edge.
                                                                                        sngPos_2 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.Left + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.width / intCeltt * Day(datTrans2)
                                                                                        intRig = True
                                                                                    End If
                                                                                ElseIf datTrans2.Date > datBaE.Date Then
                                                                                    'Out<BL>BR
                                                                                    intCeltt = Day(DateSerial(Year(datTrans1), Month(datTrans1) + 1, 0))
                                                                                    ' The month offset counts across years. With datBaS
                                                                                    ' in November 2023 and datTrans1 in February 2024,
                                                                                    ' (1 * 12 + 2 - 11) = 3 months, times
                                                                                    ' PropertyArray(11) columns. The start is scaled by
                                                                                    ' the day count of datTrans1's month.
                                                                                    intCelOfs = ((Year(datTrans1) - Year(datBaS)) * 12 + (Month(datTrans1) - Month(datBaS))) * PropertyArray(lngColSta + 2).lngDat
                                                                                    sngPos_0 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Left + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.width / intCeltt * Day(datTrans1)
                                                                                    intCeltt = Day(DateSerial(Year(datEnd), Month(datEnd) + 1, 0))
                                                                                    ' The width runs from datTrans1's month to datBaE's
                                                                                    ' month. intCelOfs + intCelWid therefore lands on
                                                                                    ' datBaE's block, and its right edge ends the
                                                                                    ' segment.
                                                                                    intCelWid = ((Year(datBaE) - Year(datTrans1)) * 12 + (Month(datBaE) - Month(datTrans1))) * PropertyArray(lngColSta + 2).lngDat
                                                                                    sngPos_2 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.Left + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.width
                                                                                    intLef = True
                                                                                    intRig = False
                                                                                Else
                                                                                    'Out<BL<BR
                                                                                    intCeltt = Day(DateSerial(Year(datTrans1), Month(datTrans1) + 1, 0))
                                                                                    ' Both ends fall inside the window, so each end is
                                                                                    ' placed in proportion within its own month cell,
                                                                                    ' using its own month's day count.
                                                                                    intCelOfs = ((Year(datTrans1) - Year(datBaS)) * 12 + (Month(datTrans1) - Month(datBaS))) * PropertyArray(lngColSta + 2).lngDat
                                                                                    sngPos_0 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Left + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.width / intCeltt * Day(datTrans1)
                                                                                    intCeltt = Day(DateSerial(Year(datTrans2), Month(datTrans2) + 1, 0))
                                                                                    intCelWid = ((Year(datTrans2) - Year(datTrans1)) * 12 + (Month(datTrans2) - Month(datTrans1))) * PropertyArray(lngColSta + 2).lngDat
                                                                                    sngPos_2 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.Left + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.width / intCeltt * Day(datTrans2)
                                                                                    intLef = True
                                                                                    intRig = True
                                                                                End If

                                                                                ' Rows before PropertyArray(2) sit on the top edge
                                                                                ' of the start cell, rows from PropertyArray(2)
                                                                                ' through PropertyArray(3) at its middle, and later
                                                                                ' rows on its bottom edge. With PropertyArray(2) = 3
                                                                                ' and PropertyArray(3) = 5, rows 1 and 2 are at the
                                                                                ' top, rows 3 to 5 in the middle and row 6 onward at
                                                                                ' the bottom. A PropertyArray(3) of 0 keeps every
                                                                                ' later row in the middle.
                                                                                If yi1 < PropertyArray(2).lngDat Then
                                                                                    sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Top
                                                                                    sngPos_3 = sngPos_1
                                                                                ElseIf yi1 >= PropertyArray(2).lngDat Then
                                                                                    If yi1 <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                                                                                        sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Top + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.height / 2
                                                                                        sngPos_3 = sngPos_1
                                                                                    Else
                                                                                        sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Top + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.height
                                                                                        sngPos_3 = sngPos_1
                                                                                    End If
                                                                                End If

                                                                            ' Mode 1 gives every month exactly 31 day columns,
                                                                            ' whatever its real length. A date therefore sits
                                                                            ' months * 31 + day - 1 columns from day 1 of
                                                                            ' datBaS's month. With datBaS in January 2024, 5
                                                                            ' February 2024 is (0 * 12 + 1) * 31 + 5 - 1 = 35
                                                                            ' columns from it.
                                                                            Case 1
                                                                                If datTrans1.Date < datBaS.Date Then
                                                                                    intCelOfs = 0
                                                                                    intLef = False
                                                                                    If datTrans2.Date > datBaE.Date Then
                                                                                        'Out>BL>BR
                                                                                        intCelWid = ((Year(datBaE) - Year(datBaS)) * 12 + (Month(datBaE) - Month(datBaS))) * 31 + (Day(datBaE) - Day(datBaS))
                                                                                        intRig = False
                                                                                    Else
                                                                                        'Out>BL<BR
                                                                                        intCelWid = ((Year(datTrans2) - Year(datBaS)) * 12 + (Month(datTrans2) - Month(datBaS))) * 31 + (Day(datTrans2) - Day(datBaS))
                                                                                        intRig = True
                                                                                    End If
                                                                                ElseIf datTrans2.Date > datBaE.Date Then
                                                                                    'Out<BL>BR
                                                                                    intCelOfs = ((Year(datTrans1) - Year(datBaS)) * 12 + (Month(datTrans1) - Month(datBaS))) * 31 + Day(datTrans1) - 1
                                                                                    intCelWid = ((Year(datBaE) - Year(datTrans1)) * 12 + (Month(datBaE) - Month(datTrans1))) * 31 + (Day(datBaE) - Day(datTrans1))
                                                                                    intLef = True
                                                                                    intRig = False
                                                                                Else
                                                                                    'Out<BL<BR
                                                                                    intCelOfs = ((Year(datTrans1) - Year(datBaS)) * 12 + (Month(datTrans1) - Month(datBaS))) * 31 + Day(datTrans1) - 1
                                                                                    ' The width counts the extra day columns. From 5 to
                                                                                    ' 10 February it is 5, so the end cell is column 40,
                                                                                    ' which is the column for 10 February.
                                                                                    intCelWid = ((Year(datTrans2) - Year(datTrans1)) * 12 + (Month(datTrans2) - Month(datTrans1))) * 31 + (Day(datTrans2) - Day(datTrans1))
                                                                                    intLef = True
                                                                                    intRig = True
                                                                                End If
                                                                                ' Unlike mode 0, both ends snap to whole cells. The
                                                                                ' start takes the left edge of its day cell and the
                                                                                ' end the right edge of the last day cell, so the
                                                                                ' end day is covered.
                                                                                sngPos_0 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Left
                                                                                sngPos_2 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.Left + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs + intCelWid).MergeArea.width

                                                                                If yi1 < PropertyArray(2).lngDat Then
                                                                                    sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Top
                                                                                    sngPos_3 = sngPos_1
                                                                                ElseIf yi1 >= PropertyArray(2).lngDat Then
                                                                                    If yi1 <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                                                                                        sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Top + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.height / 2
                                                                                        sngPos_3 = sngPos_1
                                                                                    Else
                                                                                        sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Top + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.height
                                                                                        sngPos_3 = sngPos_1
                                                                                    End If
                                                                                End If

                                                                            ' Mode 2 measures in days instead of cells. Both
                                                                            ' ends are offsets from the left edge of the cell
                                                                            ' PropertyArray(9) - 1 columns right of the target,
                                                                            ' scaled at sinHan points per lngKouDay days, so
                                                                            ' lngKouDay must not be zero.
                                                                            Case 2
                                                                                ' With sinHan = 100, lngKouDay = 50 and datTrans1
                                                                                ' ten days after datBaS, the start lies 100 * (10 /
                                                                                ' 50) = 20 points right of that edge.
                                                                                intCelOfs = CInt(DateDiff(DateInterval.Day, datBaS, datTrans1))
                                                                                sngPos_0 = wSheetExcel.Cells(lngCelRow, lngCelCol + PropertyArray(lngColSta).lngDat - 1).MergeArea.Left + sinHan * (intCelOfs / lngKouDay)
                                                                                ' The length counts both end days, so 1 to 5 January
                                                                                ' is 5 days, which is 10 points at the scale above.
                                                                                intCelWid = CInt(DateDiff(DateInterval.Day, datTrans1, datTrans2) + 1)
                                                                                sngPos_2 = wSheetExcel.Cells(lngCelRow, lngCelCol + PropertyArray(lngColSta).lngDat - 1).MergeArea.Left + sinHan * (intCelOfs / lngKouDay) + sinHan * (intCelWid / lngKouDay)
                                                                                intLef = True
                                                                                intRig = True

                                                                                ' In this mode the heights come from the target cell
                                                                                ' itself, not from an offset cell.
                                                                                If yi1 < PropertyArray(2).lngDat Then
                                                                                    sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol).MergeArea.Top
                                                                                    sngPos_3 = sngPos_1
                                                                                ElseIf yi1 >= PropertyArray(2).lngDat Then
                                                                                    If yi1 <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                                                                                        sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol).MergeArea.Top + wSheetExcel.Cells(lngCelRow, lngCelCol).MergeArea.height / 2
                                                                                        sngPos_3 = sngPos_1
                                                                                    Else
                                                                                        sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol).MergeArea.Top + wSheetExcel.Cells(lngCelRow, lngCelCol).MergeArea.height
                                                                                        sngPos_3 = sngPos_1
                                                                                    End If
                                                                                End If
                                                                        End Select

                                                                    ElseIf datTrans2.Date > datBaE.Date Then

                                                                    ElseIf datTrans2.Date < datBaS.Date Then
                                                                        'Lining out basics
                                                                        Select Case PropertyArray(6).lngDat
                                                                            ' A record ending before datBaS gets a zero-length
                                                                            ' mark at the left edge of the target cell in each
                                                                            ' of the three modes. Any other mode value leaves
                                                                            ' the earlier positions in place.
                                                                            Case 0, 1, 2
                                                                                intCelOfs = 0
                                                                                sngPos_0 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Left
                                                                                intCelWid = 0
                                                                                sngPos_2 = sngPos_0
                                                                        End Select
                                                                        intLef = False
                                                                        intRig = True

                                                                        If yi1 < PropertyArray(2).lngDat Then
                                                                            sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Top
                                                                            sngPos_3 = sngPos_1
                                                                        ElseIf yi1 >= PropertyArray(2).lngDat Then
                                                                            If yi1 <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                                                                                sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Top + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.height / 2
                                                                                sngPos_3 = sngPos_1
                                                                            Else
                                                                                sngPos_1 = wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.Top + wSheetExcel.Cells(lngCelRow, lngCelCol + intCelOfs).MergeArea.height
                                                                                sngPos_3 = sngPos_1
                                                                            End If
                                                                        End If
                                                                    End If

                                                                    ' No call is made for a record ending after datBaE,
                                                                    ' nor when both lngCou and yi1 lie below
                                                                    ' PropertyArray(2), nor when both lie above
                                                                    ' PropertyArray(3). Otherwise the call is made in
                                                                    ' three cases: when both lie within PropertyArray(2)
                                                                    ' to PropertyArray(3); when the record ends on or
                                                                    ' after datBaS and dat010 is on or before datBaE;
                                                                    ' or, failing those, when yi1 is in range or dat010
                                                                    ' lies inside the window.
                                                                    If datTrans2.Date > datBaE.Date Then

                                                                    ElseIf lngCou < PropertyArray(2).lngDat And yi1 < PropertyArray(2).lngDat Then

                                                                    ElseIf lngCou > PropertyArray(3).lngDat And yi1 > PropertyArray(3).lngDat Then

                                                                    ElseIf (yi1 >= PropertyArray(2).lngDat And yi1 <= PropertyArray(3).lngDat) And (lngCou >= PropertyArray(2).lngDat And lngCou <= PropertyArray(3).lngDat) Then
                                                                        ' The computed positions and datTrans2 are passed
                                                                        ' on. A False result ends the whole function with
                                                                        ' False.
                                                                        If F100OutNetLinSub(Q000F, frm, wSheetExcel, wRangeExcel, intMod, datBaS, datBaE, yi1, sngGrd, sngX1, sngY1, sngX2, sngY2, dat010, dat011, lngCou, sngPos_0, sngPos_1, sngPos_2, sngPos_3, datTrans2, strException) Then
                                                                        Else
                                                                            Return False
                                                                        End If
                                                                    ElseIf datTrans2.Date >= datBaS.Date And dat010.Date <= datBaE.Date Then
                                                                        If F100OutNetLinSub(Q000F, frm, wSheetExcel, wRangeExcel, intMod, datBaS, datBaE, yi1, sngGrd, sngX1, sngY1, sngX2, sngY2, dat010, dat011, lngCou, sngPos_0, sngPos_1, sngPos_2, sngPos_3, datTrans2, strException) Then
                                                                        Else
                                                                            Return False
                                                                        End If
                                                                    Else
                                                                        If (yi1 >= PropertyArray(2).lngDat And yi1 <= PropertyArray(3).lngDat) And datTrans2.Date <= datBaE.Date Then
                                                                            If F100OutNetLinSub(Q000F, frm, wSheetExcel, wRangeExcel, intMod, datBaS, datBaE, yi1, sngGrd, sngX1, sngY1, sngX2, sngY2, dat010, dat011, lngCou, sngPos_0, sngPos_1, sngPos_2, sngPos_3, datTrans2, strException) Then
                                                                            Else
                                                                                Return False
                                                                            End If
                                                                        ElseIf datTrans2.Date <= datBaE.Date And (dat010.Date >= datBaS.Date And dat010.Date <= datBaE.Date) Then
                                                                            If F100OutNetLinSub(Q000F, frm, wSheetExcel, wRangeExcel, intMod, datBaS, datBaE, yi1, sngGrd, sngX1, sngY1, sngX2, sngY2, dat010, dat011, lngCou, sngPos_0, sngPos_1, sngPos_2, sngPos_3, datTrans2, strException) Then
                                                                            Else
                                                                                Return False
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If 'period
                                                            End If 'sin010
                                                            ' Stops the t_0101 scan for this link row, and the
                                                            ' outer loop then moves to the next link row.
                                                            Exit Do
                                                        End If 'objRst(2).Fields("int001").Value = lngRecNr

                                                        ' Rows that did not match move the target cell from
                                                        ' PropertyArray(2) up to, but not including,
                                                        ' PropertyArray(3). Each moves it by
                                                        ' PropertyArray(4), down when PropertyArray(1) is 0
                                                        ' and across when it is 1. With PropertyArray(2) =
                                                        ' 3, PropertyArray(3) = 5 and PropertyArray(4) = 2,
                                                        ' rows 3 and 4 move it 2 rows each, so row 5 onward
                                                        ' shares the cell 4 rows below the anchor.
                                                        If yi1 < PropertyArray(2).lngDat Then
                                                        ElseIf yi1 >= PropertyArray(2).lngDat Then
                                                            ' This strict comparison, set against the inclusive
                                                            ' one in the placement, makes the row equal to
                                                            ' PropertyArray(3) the last one placed in the middle
                                                            ' without moving on.
                                                            If yi1 < PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                                                                Select Case PropertyArray(1).lngDat
                                                                    Case 0
                                                                        lngCelRow = lngCelRow + PropertyArray(4).lngDat
                                                                    Case 1
                                                                        lngCelCol = lngCelCol + PropertyArray(4).lngDat
                                                                End Select
                                                                ' With PropertyArray(3) = 0 the scan ends after the
                                                                ' first move, at yi1 = PropertyArray(2). Later
                                                                ' t_0101 rows are then never compared with lngRecNr.
                                                                If PropertyArray(3).lngDat = 0 Then
                                                                    Exit Do
                                                                End If
                                                            End If
                                                        End If
                                                        ' The row and the slot number advance together,
                                                        ' which keeps yi1 equal to the 1-based position of
                                                        ' the current row.
                                                        objRst(2).MoveNext()
                                                        yi1 = yi1 + 1
                                                    Loop
                                                End If
                                            Catch ex As Exception
                                                ' Errors while scanning t_0101 log code 1. The
                                                ' Return still runs every enclosing Finally, closing
                                                ' objRst(2), then objRst(1), then objRst(0).
                                                GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                                                strException = ex.Message
                                                Return False
                                            Finally
                                                rs2.Close(objRst(2))
                                            End Try
                                        Else
                                            ' Open failures log as warnings with codes 2, 4 and 6
                                            ' and pass the helper's message back. Exceptions log
                                            ' as errors with codes 1, 3, 5 and 7.
                                            GlobB.Log(2, rs2.Exception, EventLogEntryType.Warning)
                                            strException = rs2.Exception
                                            Return False
                                        End If
                                    End If 'BOF EOF
                                Catch ex As Exception
                                    ' Errors at the t_0102 stage log code 3.
                                    GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    ' The t_0102 recordset is closed on every path out, including
                                    ' when it is empty.
                                    rs2.Close(objRst(1))
                                End Try
                            Else
                                GlobB.Log(4, rs2.Exception, EventLogEntryType.Warning)
                                strException = rs2.Exception
                                Return False
                            End If

                            ' The move to the next link row comes only after all nested stages for
                            ' the current one have finished.
                            objRst(0).MoveNext()
                        Loop 'objRst(0).BOF = False And objRst(0).EOF = False
                    End If
                Catch ex As Exception
                    ' Errors in the outer loop log code 5.
                    GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                    strException = ex.Message
                    Return False
                Finally
                    rs2.Close(objRst(0))
                End Try
            Else
                GlobB.Log(6, rs2.Exception, EventLogEntryType.Warning)
                strException = rs2.Exception
                Return False
            End If

        Catch ex As Exception
            ' Catches failures in the setup, such as the CShort conversion, and anything raised by
            ' the outer Open call.
            GlobB.Log(7, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
        ' Reached after all link rows, after an empty outer result, or after a stop through
        ' Q000F_CyuShi.
        Return True
    End Function

End Module
