' Applies a stored outline format to one shape on an Excel worksheet through late-bound COM calls.
' F100OutLine takes the shape index that GetShapesIndex returns for 9 on the sheet. It then reads
' eight consecutive PropertyArray entries from a block chosen by intMod and turns each stored
' integer into a line colour, compound style, dash pattern, weight, arrowhead styles, or Office
' arrowhead length and width enums. The line is made visible last. Any exception is logged and
' reported through strException with a False result.
Imports FarPoint.Win.Spread
Imports VB = Microsoft.VisualBasic
Imports excel = Microsoft.Office.Interop.Excel
Imports office = Microsoft.Office.Core


Partial Module F100B
    ''' <summary>
    ''' Each intMod selects a block 19 entries wide, and only offsets 14 to 21 of it are read here.
    ''' For example, intMod = 2 gives a base of 38, so indices 52 through 59 are used. strException
    ''' is written only when an exception is caught; on success it keeps whatever the caller passed
    ''' in.
    ''' </summary>
    Function F100OutLine(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef intMod As Short, ByRef strException As String) As Boolean
        Try
            ' Every later Shapes call reuses this index, so all settings land on the same shape.
            Dim shp As Integer = GetShapesIndex(9, wSheetExcel)
            ' The stored long is assigned unchanged as the RGB colour value.
            wSheetExcel.Shapes(shp).Line.ForeColor.RGB = PropertyArray(intMod * 19 + 14).lngDat ' F0000_RGB
            ' Codes 0 to 4 select a compound line style. Because there is no Case Else, any other
            ' code leaves the shape's current style as it is.
            Select Case PropertyArray(intMod * 19 + 15).lngDat ' F0000_Style
                Case 0
                    wSheetExcel.Shapes(shp).Line.Style = office.MsoLineStyle.msoLineSingle
                Case 1
                    wSheetExcel.Shapes(shp).Line.Style = office.MsoLineStyle.msoLineThinThin
                Case 2
                    wSheetExcel.Shapes(shp).Line.Style = office.MsoLineStyle.msoLineThinThick
                Case 3
                    wSheetExcel.Shapes(shp).Line.Style = office.MsoLineStyle.msoLineThickThin
                Case 4
                    wSheetExcel.Shapes(shp).Line.Style = office.MsoLineStyle.msoLineThickBetweenThin
            End Select
            ' Codes 0 to 7 select a dash pattern. Any other code leaves the existing dash style
            ' untouched.
            Select Case PropertyArray(intMod * 19 + 16).lngDat ' F0000_DashStyle
                Case 0
                    wSheetExcel.Shapes(shp).Line.DashStyle = office.MsoLineDashStyle.msoLineSolid
                Case 1
                    wSheetExcel.Shapes(shp).Line.DashStyle = office.MsoLineDashStyle.msoLineRoundDot
                Case 2
                    wSheetExcel.Shapes(shp).Line.DashStyle = office.MsoLineDashStyle.msoLineSquareDot
                Case 3
                    wSheetExcel.Shapes(shp).Line.DashStyle = office.MsoLineDashStyle.msoLineDash
                Case 4
                    wSheetExcel.Shapes(shp).Line.DashStyle = office.MsoLineDashStyle.msoLineDashDot
                Case 5
                    wSheetExcel.Shapes(shp).Line.DashStyle = office.MsoLineDashStyle.msoLineLongDash
                Case 6
                    wSheetExcel.Shapes(shp).Line.DashStyle = office.MsoLineDashStyle.msoLineLongDashDot
                Case 7
                    wSheetExcel.Shapes(shp).Line.DashStyle = office.MsoLineDashStyle.msoLineDashDotDot
            End Select
            ' Line.Weight is measured in points. Because lngDat is a whole number, only
            ' whole-point weights can be applied.
            wSheetExcel.Shapes(shp).Line.Weight = PropertyArray(intMod * 19 + 17).lngDat ' F0000_Weight
            ' The stored code is zero-based, while MsoArrowheadStyle starts at 1 with
            ' msoArrowheadNone, hence the +1. For example, a stored 0 becomes 1, meaning no
            ' arrowhead.
            wSheetExcel.Shapes(shp).Line.BeginArrowheadStyle = PropertyArray(intMod * 19 + 18).lngDat + 1 ' F0000_BeginArrowheadStyle
            wSheetExcel.Shapes(shp).Line.EndArrowheadStyle = PropertyArray(intMod * 19 + 19).lngDat + 1 ' F0000_EndArrowheadStyle
            ' One code packs both length and width. The length cycles short, medium, long by code
            ' mod 3, and the width steps narrow, medium, wide by code \ 3. For example, 5 gives 5
            ' mod 3 = 2 (long) and 5 \ 3 = 1 (medium width). Codes outside 0 to 8 change neither
            ' property.
            Select Case PropertyArray(intMod * 19 + 20).lngDat ' F0000_BeginArrowheadLength
                Case 0
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadLength = office.MsoArrowheadLength.msoArrowheadShort
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadNarrow
                Case 1
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadLength = office.MsoArrowheadLength.msoArrowheadLengthMedium
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadNarrow
                Case 2
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadLength = office.MsoArrowheadLength.msoArrowheadLong
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadNarrow
                Case 3
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadLength = office.MsoArrowheadLength.msoArrowheadShort
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWidthMedium
                Case 4
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadLength = office.MsoArrowheadLength.msoArrowheadLengthMedium
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWidthMedium
                Case 5
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadLength = office.MsoArrowheadLength.msoArrowheadLong
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWidthMedium
                Case 6
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadLength = office.MsoArrowheadLength.msoArrowheadShort
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWide
                Case 7
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadLength = office.MsoArrowheadLength.msoArrowheadLengthMedium
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWide
                Case 8
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadLength = office.MsoArrowheadLength.msoArrowheadLong
                    wSheetExcel.Shapes(shp).Line.BeginArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWide
            End Select
            ' This uses the same packed length-and-width mapping as the begin arrowhead, applied
            ' to the end of the line. For example, code 6 gives short length and wide width.
            Select Case PropertyArray(intMod * 19 + 21).lngDat ' F0000_EndArrowheadLength
                Case 0
                    wSheetExcel.Shapes(shp).Line.EndArrowheadLength = office.MsoArrowheadLength.msoArrowheadShort
                    wSheetExcel.Shapes(shp).Line.EndArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadNarrow
                Case 1
                    wSheetExcel.Shapes(shp).Line.EndArrowheadLength = office.MsoArrowheadLength.msoArrowheadLengthMedium
                    wSheetExcel.Shapes(shp).Line.EndArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadNarrow
                Case 2
                    wSheetExcel.Shapes(shp).Line.EndArrowheadLength = office.MsoArrowheadLength.msoArrowheadLong
                    wSheetExcel.Shapes(shp).Line.EndArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadNarrow
                Case 3
                    wSheetExcel.Shapes(shp).Line.EndArrowheadLength = office.MsoArrowheadLength.msoArrowheadShort
                    wSheetExcel.Shapes(shp).Line.EndArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWidthMedium
                Case 4
                    wSheetExcel.Shapes(shp).Line.EndArrowheadLength = office.MsoArrowheadLength.msoArrowheadLengthMedium
                    wSheetExcel.Shapes(shp).Line.EndArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWidthMedium
                Case 5
                    wSheetExcel.Shapes(shp).Line.EndArrowheadLength = office.MsoArrowheadLength.msoArrowheadLong
                    wSheetExcel.Shapes(shp).Line.EndArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWidthMedium
                Case 6
                    wSheetExcel.Shapes(shp).Line.EndArrowheadLength = office.MsoArrowheadLength.msoArrowheadShort
                    wSheetExcel.Shapes(shp).Line.EndArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWide
                Case 7
                    wSheetExcel.Shapes(shp).Line.EndArrowheadLength = office.MsoArrowheadLength.msoArrowheadLengthMedium
                    wSheetExcel.Shapes(shp).Line.EndArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWide
                Case 8
                    wSheetExcel.Shapes(shp).Line.EndArrowheadLength = office.MsoArrowheadLength.msoArrowheadLong
                    wSheetExcel.Shapes(shp).Line.EndArrowheadWidth = office.MsoArrowheadWidth.msoArrowheadWide
            End Select
            ' Visibility is set only after every other property has been assigned, so a line that
            ' was hidden before is shown with its new format.
            wSheetExcel.Shapes(shp).Line.Visible = office.MsoTriState.msoTrue
        Catch ex As Exception
            ' Settings assigned before the failing call stay on the shape, because nothing is
            ' undone here. Only the exception message is kept, not the stack trace.
            Log(1, ex.Message, EventLogEntryType.Error)
            ' Because strException is ByRef, the caller receives the message alongside the False
            ' return value.
            strException = ex.Message
            Return False
        End Try
        ' Reached only when every assignment above completed without throwing.
        Return True
    End Function

End Module
