' Stand-in for Excel's Range, Font and Border (Microsoft.Office.Interop.Excel). A range names cells of a worksheet;
' values, formulas, merges, comments, number formats, borders, column widths and row heights go into the
' sheet's NPOI cells, so they are saved with the workbook. Sizes are in points, from the column widths and row
' heights. Setting a value raises the application's SheetChange. Fonts are held beside the file.
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Public Class Range
    Implements IEnumerable
    Friend ReadOnly Sheet As Worksheet
    ''' <summary>Rectangles {row1, column1, row2, column2}, 1-based.</summary>
    Friend ReadOnly Areas As List(Of Integer())
    ''' <summary>What Count, Item and For Each walk: 0 cells, 1 rows, 2 columns.</summary>
    Private ReadOnly _kind As Integer

    Friend Sub New(ws As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, Optional kind As Integer = 0)
        Me.New(ws, New List(Of Integer()) From {New Integer() {Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2)}}, kind)
    End Sub

    Friend Sub New(ws As Worksheet, areas As List(Of Integer()), Optional kind As Integer = 0)
        Sheet = ws
        Me.Areas = areas
        _kind = kind
    End Sub

    Private ReadOnly Property A As Integer()
        Get
            Return Areas(0)
        End Get
    End Property

    Public ReadOnly Property Application As Application
        Get
            Return Sheet.Application
        End Get
    End Property

    Public ReadOnly Property Row As Integer
        Get
            Return A(0)
        End Get
    End Property

    Public ReadOnly Property Column As Integer
        Get
            Return A(1)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Select Case _kind
                Case 1 : Return A(2) - A(0) + 1
                Case 2 : Return A(3) - A(1) + 1
            End Select
            Return Areas.Sum(Function(x) (x(2) - x(0) + 1) * (x(3) - x(1) + 1))
        End Get
    End Property

    ''' <summary>The cell at RowIndex, ColumnIndex from the top left (or the n-th cell, row or column alone).</summary>
    Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Range
        Get
            Dim i = CInt(RowIndex)
            If Workbook.IsMissing(ColumnIndex) Then
                Select Case _kind
                    Case 1 : Return Rows(i)
                    Case 2 : Return Columns(i)
                End Select
                Dim w = A(3) - A(1) + 1
                Return Cell(A(0) + (i - 1) \ w, A(1) + (i - 1) Mod w)
            End If
            Dim c = If(TypeOf ColumnIndex Is String, ColumnNumber(CStr(ColumnIndex)), CInt(ColumnIndex))
            Return Cell(A(0) + i - 1, A(1) + c - 1)
        End Get
    End Property

    Private Function Cell(r As Integer, c As Integer) As Range
        Return New Range(Sheet, r, c, r, c)
    End Function

    Public ReadOnly Property Cells(Optional RowIndex As Object = Nothing, Optional ColumnIndex As Object = Nothing) As Range
        Get
            If RowIndex Is Nothing Then Return New Range(Sheet, Areas)
            Return Item(RowIndex, ColumnIndex)
        End Get
    End Property

    ''' <summary>Range("B2"), Range("A1:C3"), Range("A:A"), Range("1:2") from this range's top left, or the block between two cells.</summary>
    Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
        Get
            Dim a1 = Corner(Cell1)
            Dim a2 = If(Workbook.IsMissing(Cell2), a1, Corner(Cell2))
            Return New Range(Sheet, Math.Min(a1(0), a2(0)), Math.Min(a1(1), a2(1)), Math.Max(a1(2), a2(2)), Math.Max(a1(3), a2(3)))
        End Get
    End Property

    Private Function Corner(c As Object) As Integer()
        If TypeOf c Is Range Then Return DirectCast(c, Range).A
        Dim p = Parse(CStr(c), Sheet.MaxRow, Sheet.MaxColumn)
        Return {p(0) + A(0) - 1, p(1) + A(1) - 1, p(2) + A(0) - 1, p(3) + A(1) - 1}
    End Function

    Public ReadOnly Property Rows(Optional RowIndex As Object = Nothing) As Range
        Get
            If RowIndex Is Nothing Then Return New Range(Sheet, Areas, 1)
            Dim p = If(TypeOf RowIndex Is String, Parse(If(CStr(RowIndex).Contains(":"), CStr(RowIndex), RowIndex & ":" & RowIndex), Sheet.MaxRow, Sheet.MaxColumn), {CInt(RowIndex), 0, CInt(RowIndex), 0})
            Return New Range(Sheet, A(0) + p(0) - 1, A(1), A(0) + p(2) - 1, A(3), 1)
        End Get
    End Property

    Public ReadOnly Property Columns(Optional ColumnIndex As Object = Nothing) As Range
        Get
            If ColumnIndex Is Nothing Then Return New Range(Sheet, Areas, 2)
            Dim s = CStr(ColumnIndex)
            Dim c1, c2 As Integer
            If TypeOf ColumnIndex Is String Then
                Dim parts = s.Split(":"c)
                c1 = ColumnNumber(parts(0))
                c2 = ColumnNumber(parts(parts.Length - 1))
            Else
                c1 = CInt(ColumnIndex)
                c2 = c1
            End If
            Return New Range(Sheet, A(0), A(1) + c1 - 1, A(2), A(1) + c2 - 1, 2)
        End Get
    End Property

    ''' <summary>"$A$1", "$A$1:$C$3", areas joined by ",".</summary>
    Public ReadOnly Property Address(Optional RowAbsolute As Object = Nothing, Optional ColumnAbsolute As Object = Nothing) As String
        Get
            Dim rd = If(Workbook.IsMissing(RowAbsolute) OrElse CBool(RowAbsolute), "$", "")
            Dim cd = If(Workbook.IsMissing(ColumnAbsolute) OrElse CBool(ColumnAbsolute), "$", "")
            Dim one = Function(r As Integer, c As Integer) cd & ColumnLetters(c) & rd & r
            ' Whole rows or columns come out as corner-to-corner blocks ending at MaxRow or
            ' MaxColumn, where Excel writes "$1:$1" or "$A:$A".
            Return String.Join(",", Areas.Select(Function(x) If(x(0) = x(2) AndAlso x(1) = x(3), one(x(0), x(1)), one(x(0), x(1)) & ":" & one(x(2), x(3)))))
        End Get
    End Property

    ' ---- cells and values ----

    Friend Function GetCell(r As Integer, c As Integer, create As Boolean) As ICell
        Dim rw = Sheet.Sheet.GetRow(r - 1)
        If rw Is Nothing Then
            If Not create Then Return Nothing
            rw = Sheet.Sheet.CreateRow(r - 1)
        End If
        Dim cl = rw.GetCell(c - 1)
        If cl Is Nothing AndAlso create Then cl = rw.CreateCell(c - 1)
        Return cl
    End Function

    Private Iterator Function Each1() As IEnumerable(Of Integer())
        For Each x In Areas
            For r = x(0) To x(2)
                For c = x(1) To x(3)
                    Yield {r, c}
                Next
            Next
        Next
    End Function

    Private Shared Function CellValue(cl As ICell) As Object
        If cl Is Nothing Then Return Nothing
        Dim t = If(cl.CellType = CellType.Formula, cl.CachedFormulaResultType, cl.CellType)
        Select Case t
            Case CellType.Numeric
                If DateUtil.IsCellDateFormatted(cl) Then Return cl.DateCellValue
                Return cl.NumericCellValue
            Case CellType.String : Return cl.StringCellValue
            Case CellType.Boolean : Return cl.BooleanCellValue
        End Select
        Return Nothing
    End Function

    ''' <summary>As Excel takes a typed value: "" empties the cell, text that reads as a number becomes one unless the cell's format is "@".</summary>
    Private Sub PutValue(cl As ICell, v As Object)
        If v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
            cl.SetCellType(CellType.Blank)
        ElseIf TypeOf v Is Boolean Then
            cl.SetCellValue(CBool(v))
        ElseIf TypeOf v Is Date Then
            cl.SetCellValue(CDate(v))
            If Not DateUtil.IsCellDateFormatted(cl) Then SetFormat(cl, "yyyy/m/d")
        ElseIf TypeOf v Is String OrElse TypeOf v Is Char Then
            Dim s = CStr(v)
            Dim d As Double
            ' Only plain numbers are converted; text such as "10%", a currency amount or a date
            ' stays text here, where Excel converts it as if typed.
            If cl.CellStyle.GetDataFormatString() <> "@" AndAlso Double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, d) Then
                cl.SetCellValue(d)
            Else
                cl.SetCellValue(If(s.StartsWith("'"), s.Substring(1), s))
            End If
        Else
            cl.SetCellValue(CDbl(v))
        End If
    End Sub

    ''' <summary>The value of a single cell, or a 1-based array of the values of the first area.</summary>
    Public Property Value(Optional RangeValueDataType As Object = Nothing) As Object
        Get
            If A(0) = A(2) AndAlso A(1) = A(3) Then Return CellValue(GetCell(A(0), A(1), False))
            Dim arr = Array.CreateInstance(GetType(Object), {A(2) - A(0) + 1, A(3) - A(1) + 1}, {1, 1})
            For r = A(0) To A(2)
                For c = A(1) To A(3)
                    arr.SetValue(CellValue(GetCell(r, c, False)), r - A(0) + 1, c - A(1) + 1)
                Next
            Next
            Return arr
        End Get
        Set(v As Object)
            Dim arr = TryCast(v, Array)
            For Each rc In Each1()
                If arr IsNot Nothing AndAlso arr.Rank = 2 Then
                    Dim i = rc(0) - A(0) + arr.GetLowerBound(0), j = rc(1) - A(1) + arr.GetLowerBound(1)
                    ' Cells beyond a smaller array are emptied here; Excel fills them with #N/A.
                    PutValue(GetCell(rc(0), rc(1), True), If(i <= arr.GetUpperBound(0) AndAlso j <= arr.GetUpperBound(1), arr.GetValue(i, j), Nothing))
                Else
                    ' A one-dimensional array is not laid along the row as Excel lays it; it goes
                    ' to PutValue whole.
                    PutValue(GetCell(rc(0), rc(1), True), v)
                End If
            Next
            Sheet.Book.Changed(Sheet, Me)
        End Set
    End Property

    Public Property Value2 As Object
        Get
            ' Same as Value here, so dates come back as Date; Excel's Value2 gives them as serial
            ' numbers.
            Return Value
        End Get
        Set(v As Object)
            Value = v
        End Set
    End Property

    ''' <summary>The first cell as shown, by its number format.</summary>
    Public ReadOnly Property Text As Object
        Get
            ' Only the first cell is read, and column width is not considered, so Excel's "####"
            ' for text that doesn't fit never appears.
            Dim cl = GetCell(A(0), A(1), False)
            Return If(cl Is Nothing, "", New DataFormatter().FormatCellValue(cl))
        End Get
    End Property

    Private Sub SetFormat(cl As ICell, fmt As String)
        Dim id = Sheet.Book.Book.CreateDataFormat().GetFormat(fmt)
        Sheet.Book.Restyle(cl, "f" & fmt, Sub(st) st.DataFormat = id)
    End Sub

    Public Property NumberFormatLocal As Object
        Get
            Dim cl = GetCell(A(0), A(1), False)
            ' This is the format code as the file stores it, not the user-language form Excel's
            ' NumberFormatLocal returns; the setter stores its text the same way, untranslated.
            Return If(cl Is Nothing, "General", cl.CellStyle.GetDataFormatString())
        End Get
        Set(v As Object)
            For Each rc In Each1()
                SetFormat(GetCell(rc(0), rc(1), True), CStr(v))
            Next
        End Set
    End Property

    Public Property WrapText As Object
        Get
            Dim cl = GetCell(A(0), A(1), False)
            ' Read from the first cell only; Excel returns Null when the cells differ.
            Return cl IsNot Nothing AndAlso cl.CellStyle.WrapText
        End Get
        Set(v As Object)
            Dim b = CBool(v)
            For Each rc In Each1()
                Sheet.Book.Restyle(GetCell(rc(0), rc(1), True), "w" & b, Sub(st) st.WrapText = b)
            Next
        End Set
    End Property

    ' ---- merges ----

    Private Function Region(r As Integer, c As Integer) As CellRangeAddress
        For i = 0 To Sheet.Sheet.NumMergedRegions - 1
            Dim m = Sheet.Sheet.GetMergedRegion(i)
            If m.IsInRange(r - 1, c - 1) Then Return m
        Next
        Return Nothing
    End Function

    Public ReadOnly Property MergeArea As Range
        Get
            Dim m = Region(A(0), A(1))
            If m Is Nothing Then Return Cell(A(0), A(1))
            Return New Range(Sheet, m.FirstRow + 1, m.FirstColumn + 1, m.LastRow + 1, m.LastColumn + 1)
        End Get
    End Property

    Public Property MergeCells As Object
        Get
            ' Only the top left cell is checked; Excel returns Null for a range that is partly
            ' merged.
            Return Region(A(0), A(1)) IsNot Nothing
        End Get
        Set(v As Object)
            If CBool(v) Then Merge() Else UnMerge()
        End Set
    End Property

    ''' <summary>Merges each area (each of its rows when Across); only the top left value stays.</summary>
    Public Sub Merge(Optional Across As Object = Nothing)
        UnMerge()
        Dim acr = Not Workbook.IsMissing(Across) AndAlso CBool(Across)
        For Each x In Areas
            For r = x(0) To If(acr, x(2), x(0))
                Dim r2 = If(acr, r, x(2))
                If r2 = r AndAlso x(1) = x(3) Then Continue For
                For Each rc In New Range(Sheet, r, x(1), r2, x(3)).Each1().Skip(1)
                    GetCell(rc(0), rc(1), False)?.SetCellType(CellType.Blank)
                Next
                Sheet.Sheet.AddMergedRegion(New CellRangeAddress(r - 1, r2 - 1, x(1) - 1, x(3) - 1))
            Next
        Next
        Sheet.Book.Saved = False
    End Sub

    Public Sub UnMerge()
        For Each x In Areas
            For i = Sheet.Sheet.NumMergedRegions - 1 To 0 Step -1
                Dim m = Sheet.Sheet.GetMergedRegion(i)
                If m.Intersects(New CellRangeAddress(x(0) - 1, x(2) - 1, x(1) - 1, x(3) - 1)) Then Sheet.Sheet.RemoveMergedRegion(i)
            Next
        Next
    End Sub

    ' ---- layout (points) ----

    Private Function ColumnPoints(c As Integer) As Double
        If Sheet.Sheet.IsColumnHidden(c - 1) Then Return 0
        ' Pixels are taken as characters × 7 + 5, then × 0.75 for points; Excel measures with the
        ' standard font instead. A stored width of 2048 (8 characters) gives (8 × 7 + 5) × 0.75 =
        ' 45.75 points.
        Return (Sheet.Sheet.GetColumnWidth(c - 1) / 256.0 * 7 + 5) * 0.75
    End Function

    Private Function RowPoints(r As Integer) As Double
        Dim rw = Sheet.Sheet.GetRow(r - 1)
        If rw Is Nothing Then Return Sheet.Sheet.DefaultRowHeightInPoints
        Return If(rw.ZeroHeight, 0, rw.HeightInPoints)
    End Function

    Public ReadOnly Property Left As Double
        Get
            Return Enumerable.Range(1, A(1) - 1).Sum(Function(c) ColumnPoints(c))
        End Get
    End Property

    Public ReadOnly Property Top As Double
        Get
            Return Enumerable.Range(1, A(0) - 1).Sum(Function(r) RowPoints(r))
        End Get
    End Property

    Public ReadOnly Property Width As Double
        Get
            Return Enumerable.Range(A(1), A(3) - A(1) + 1).Sum(Function(c) ColumnPoints(c))
        End Get
    End Property

    Public ReadOnly Property Height As Double
        Get
            Return Enumerable.Range(A(0), A(2) - A(0) + 1).Sum(Function(r) RowPoints(r))
        End Get
    End Property

    Public Property RowHeight As Object
        Get
            Return RowPoints(A(0))
        End Get
        Set(v As Object)
            For r = A(0) To A(2)
                Dim rw = If(Sheet.Sheet.GetRow(r - 1), Sheet.Sheet.CreateRow(r - 1))
                rw.HeightInPoints = CSng(v)
            Next
        End Set
    End Property

    ''' <summary>In characters, as the file keeps it.</summary>
    Public Property ColumnWidth As Object
        Get
            Return Sheet.Sheet.GetColumnWidth(A(1) - 1) / 256.0
        End Get
        Set(v As Object)
            For c = A(1) To A(3)
                Sheet.Sheet.SetColumnWidth(c - 1, CInt(Math.Min(CDbl(v), 255) * 256))
            Next
        End Set
    End Property

    ''' <summary>Rows get the height of their tallest text (in lines); columns the width of their longest text.</summary>
    Public Sub AutoFit()
        ' Excel allows AutoFit only on whole rows or columns; here a plain cell range fits its
        ' rows.
        If _kind = 2 Then
            For c = A(1) To A(3)
                Dim len = 0
                For r = Math.Max(Sheet.Sheet.FirstRowNum, 0) + 1 To Sheet.Sheet.LastRowNum + 1
                    ' Characters are counted, not measured, so a kanji takes as much room as a
                    ' digit.
                    len = Math.Max(len, CStr(Cell(r, c).Text).Split(ChrW(10)).Max(Function(s) s.Length))
                Next
                If len > 0 Then ColumnWidth = len + 1
            Next
        Else
            For r = A(0) To A(2)
                Dim rw = Sheet.Sheet.GetRow(r - 1)
                If rw Is Nothing Then Continue For
                Dim lines = rw.Cells.Select(Function(x) New DataFormatter().FormatCellValue(x).Split(ChrW(10)).Length).DefaultIfEmpty(1).Max()
                rw.HeightInPoints = lines * Sheet.Sheet.DefaultRowHeightInPoints
            Next
        End If
    End Sub

    ' ---- fonts, borders, comments ----

    Public ReadOnly Property Font As Font
        Get
            ' Font settings go into the worksheet's Fonts dictionary, not the cell styles, so a
            ' saved file keeps its old fonts.
            Return New Font(Function() Each1().Select(Function(rc) FontOf(rc(0), rc(1))),
                            Function()
                                Dim cl = GetCell(A(0), A(1), False)
                                Return If(cl Is Nothing, Sheet.Book.Book.GetFontAt(0), cl.CellStyle.GetFont(Sheet.Book.Book))
                            End Function)
        End Get
    End Property

    Private Function FontOf(r As Integer, c As Integer) As Dictionary(Of String, Object)
        Dim k = CLng(r) * 20000 + c
        Dim d As Dictionary(Of String, Object) = Nothing
        If Not Sheet.Fonts.TryGetValue(k, d) Then
            d = New Dictionary(Of String, Object)
            Sheet.Fonts(k) = d
        End If
        Return d
    End Function

    Public ReadOnly Property Borders(Index As XlBordersIndex) As Border
        Get
            Return New Border(Me, Index)
        End Get
    End Property

    Public Sub BorderAround(Optional LineStyle As Object = Nothing, Optional Weight As Object = Nothing, Optional ColorIndex As Object = Nothing, Optional Color As Object = Nothing)
        For Each i In {XlBordersIndex.xlEdgeLeft, XlBordersIndex.xlEdgeTop, XlBordersIndex.xlEdgeRight, XlBordersIndex.xlEdgeBottom}
            Dim b = Borders(i)
            ' The Color argument is ignored; Excel would draw the edges in that RGB colour.
            b.Apply(If(Workbook.IsMissing(LineStyle), XlLineStyle.xlContinuous, CInt(LineStyle)), If(Workbook.IsMissing(Weight), XlBorderWeight.xlThin, CInt(Weight)), If(Workbook.IsMissing(ColorIndex), XlColorIndex.xlColorIndexAutomatic, CInt(ColorIndex)))
        Next
    End Sub

    Public ReadOnly Property Comment As Comment
        Get
            If GetCell(A(0), A(1), False)?.CellComment Is Nothing Then Return Nothing
            Return New Comment(Cell(A(0), A(1)))
        End Get
    End Property

    Public Function AddComment(Optional Text As Object = Nothing) As Comment
        If GetCell(A(0), A(1), False)?.CellComment IsNot Nothing Then Throw New COMException("The cell " & Address & " already has a comment.")
        Worksheet.NewComment(Sheet.Sheet, A(0) - 1, A(1) - 1, If(Workbook.IsMissing(Text), "", CStr(Text)))
        Sheet.Book.Saved = False
        Return New Comment(Cell(A(0), A(1)))
    End Function

    ' ---- finding ----

    ''' <summary>
    ''' The cells of one kind (-4144 comments, 11 the last cell, 2 constants, -4123 formulas, 4 blanks) in this range,
    ''' or in the used range when this is a single cell; COMException when there are none, as in Excel.
    ''' </summary>
    Public Function SpecialCells(Type As Integer, Optional Value As Object = Nothing) As Range
        Dim used = Sheet.UsedRange.A
        If Type = 11 Then Return Cell(used(2), used(3))
        Dim scope = If(Count = 1, used, {Math.Max(A(0), used(0)), Math.Max(A(1), used(1)), Math.Min(A(2), used(2)), Math.Min(A(3), used(3))})
        Dim found As New List(Of Integer())
        If Type = -4144 Then
            If Sheet.Sheet.DrawingPatriarch IsNot Nothing Then
                For Each k In Sheet.Sheet.GetCellComments().Keys.OrderBy(Function(x) x.Row).ThenBy(Function(x) x.Column)
                    If k.Row + 1 >= scope(0) AndAlso k.Row + 1 <= scope(2) AndAlso k.Column + 1 >= scope(1) AndAlso k.Column + 1 <= scope(3) Then found.Add({k.Row + 1, k.Column + 1, k.Row + 1, k.Column + 1})
                Next
            End If
        Else
            ' For formulas (-4123) the Value filter is ignored, while Excel applies it to the
            ' formulas' results; any other Type, such as 12 for visible cells, finds nothing and
            ' raises below.
            Dim want = If(Workbook.IsMissing(Value), 23, CInt(Value))
            For r = scope(0) To scope(2)
                For c = scope(1) To scope(3)
                    Dim cl = GetCell(r, c, False)
                    Dim blank = cl Is Nothing OrElse cl.CellType = CellType.Blank OrElse (cl.CellType = CellType.String AndAlso cl.StringCellValue = "")
                    Dim hit As Boolean
                    Select Case Type
                        Case 4 : hit = blank
                        Case -4123 : hit = Not blank AndAlso cl.CellType = CellType.Formula
                        Case 2
                            If Not blank AndAlso cl.CellType <> CellType.Formula Then
                                hit = (want And If(cl.CellType = CellType.Numeric, 1, If(cl.CellType = CellType.String, 2, If(cl.CellType = CellType.Boolean, 4, 16)))) <> 0
                            End If
                    End Select
                    If hit Then found.Add({r, c, r, c})
                Next
            Next
        End If
        If found.Count = 0 Then Throw New COMException("No cells were found.")
        Return New Range(Sheet, found)
    End Function

    ' ---- selection, copying, deleting ----

    Public Sub [Select]()
        ' The sheet is activated first; Excel's Select fails on a range whose sheet is not active.
        Sheet.Activate()
        Application.Selection = Me
    End Sub

    Public Sub Activate()
        [Select]()
    End Sub

    ''' <summary>Copies the values to Destination, or their text (tab-separated) to the clipboard.</summary>
    Public Sub Copy(Optional Destination As Object = Nothing)
        If Workbook.IsMissing(Destination) Then
            Dim lines = Enumerable.Range(A(0), A(2) - A(0) + 1).Select(Function(r) String.Join(vbTab, Enumerable.Range(A(1), A(3) - A(1) + 1).Select(Function(c) CStr(Cell(r, c).Text))))
            Try
                Global.System.Windows.Forms.Clipboard.SetText(String.Join(vbCrLf, lines) & vbCrLf)
            Catch ex As Exception
                ' No clipboard (no desktop session): nothing is copied.
            End Try
        Else
            Dim d = DirectCast(Destination, Range)
            Dim target As New Range(d.Sheet, d.Row, d.Column, d.Row + A(2) - A(0), d.Column + A(3) - A(1))
            ' Only values reach the destination: formulas arrive as their results, and formats,
            ' borders, merges and comments stay behind, whereas Excel copies them all.
            target.Value = Value
        End If
    End Sub

    Public Sub Cut(Optional Destination As Object = Nothing)
        Copy(Destination)
        ' Without Destination nothing is cleared here, while Excel marks the cells to move on the
        ' next paste; with one, only the values move.
        If Not Workbook.IsMissing(Destination) Then Value = Nothing
    End Sub


    ''' <summary>Removes the cells; the values below move up (whole rows move with their heights).</summary>
    Public Sub Delete(Optional Shift As Object = Nothing)
        Dim h = A(2) - A(0) + 1
        Dim last = Sheet.Sheet.LastRowNum + 1
        ' Shift is ignored: cells always move up, whereas Excel can shift left and, with Shift
        ' omitted, picks the direction from the range's shape.
        If _kind = 1 OrElse (A(1) = 1 AndAlso A(3) = Sheet.MaxColumn) Then
            For r = A(0) To A(2)
                Dim rw = Sheet.Sheet.GetRow(r - 1)
                If rw IsNot Nothing Then Sheet.Sheet.RemoveRow(rw)
            Next
            If A(2) < last Then Sheet.Sheet.ShiftRows(A(2), last - 1, -h)
        Else
            ' Only values move up on this path; styles, comments and merges stay where they were,
            ' unlike Excel.
            For c = A(1) To A(3)
                For r = A(0) To last
                    Dim src = GetCell(r + h, c, False)
                    PutValue(GetCell(r, c, True), If(r + h <= last, CellValue(src), Nothing))
                Next
            Next
        End If
        Sheet.Book.Changed(Sheet, Me)
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Select Case _kind
            Case 1 : Return Enumerable.Range(1, Count).Select(Function(i) Rows(i)).GetEnumerator()
            Case 2 : Return Enumerable.Range(1, Count).Select(Function(i) Columns(i)).GetEnumerator()
        End Select
        Return Each1().Select(Function(rc) Cell(rc(0), rc(1))).GetEnumerator()
    End Function

    ' ---- addresses ----

    Friend Shared Function ColumnNumber(letters As String) As Integer
        Dim n = 0
        For Each ch In letters.Trim("$"c).ToUpperInvariant()
            n = n * 26 + AscW(ch) - 64
        Next
        Return n
    End Function

    Friend Shared Function ColumnLetters(c As Integer) As String
        Dim s = ""
        Do While c > 0
            s = ChrW(65 + (c - 1) Mod 26) & s
            c = (c - 1) \ 26
        Loop
        Return s
    End Function

    ''' <summary>"A1", "$A$1:$C$3", "A:C" or "1:3" as {row1, column1, row2, column2}.</summary>
    Friend Shared Function Parse(address As String, maxRow As Integer, maxCol As Integer) As Integer()
        ' Only A1-style addresses are taken; a defined name or a sheet-qualified address, which
        ' Excel's Range accepts, raises COMException here.
        Dim parts = address.Replace("$", "").Split(":"c)
        Dim one = Function(p As String) As Integer()
                      Dim m = Regex.Match(p.Trim(), "^([A-Za-z]*)([0-9]*)$")
                      If Not m.Success OrElse p.Trim() = "" Then Throw New COMException("Not a cell address: " & address)
                      Dim c = If(m.Groups(1).Value = "", 0, ColumnNumber(m.Groups(1).Value))
                      Dim r = If(m.Groups(2).Value = "", 0, CInt(m.Groups(2).Value))
                      Return {r, c}
                  End Function
        Dim p1 = one(parts(0))
        Dim p2 = one(parts(parts.Length - 1))
        Return {If(p1(0) = 0, 1, p1(0)), If(p1(1) = 0, 1, p1(1)), If(p2(0) = 0, maxRow, p2(0)), If(p2(1) = 0, maxCol, p2(1))}
    End Function
End Class

''' <summary>Font of cells or of shape text. Changes are held beside the file; unchanged values are read from it.</summary>
Public Class Font
    Private ReadOnly _targets As Func(Of IEnumerable(Of Dictionary(Of String, Object)))
    Private ReadOnly _file As Func(Of IFont)

    Friend Sub New(targets As Func(Of IEnumerable(Of Dictionary(Of String, Object))), Optional file As Func(Of IFont) = Nothing)
        _targets = targets
        _file = file
    End Sub

    Private Function [Get](key As String, fromFile As Func(Of IFont, Object), unset As Object) As Object
        Dim first = _targets().FirstOrDefault()
        Dim v As Object = Nothing
        If first IsNot Nothing AndAlso first.TryGetValue(key, v) Then Return v
        Return If(_file Is Nothing, unset, fromFile(_file()))
    End Function

    Private Sub [Set](key As String, v As Object)
        For Each d In _targets()
            d(key) = v
        Next
    End Sub

    Public Property Name As Object
        Get
            Return [Get]("Name", Function(f) f.FontName, "")
        End Get
        Set(v As Object)
            [Set]("Name", v)
        End Set
    End Property

    Public Property Size As Object
        Get
            Return [Get]("Size", Function(f) f.FontHeightInPoints, 11.0)
        End Get
        Set(v As Object)
            [Set]("Size", v)
        End Set
    End Property

    Public Property Bold As Object
        Get
            Return [Get]("Bold", Function(f) f.IsBold, False)
        End Get
        Set(v As Object)
            [Set]("Bold", v)
        End Set
    End Property

    Public Property Italic As Object
        Get
            Return [Get]("Italic", Function(f) f.IsItalic, False)
        End Get
        Set(v As Object)
            [Set]("Italic", v)
        End Set
    End Property

    ''' <summary>An RGB value as Excel takes it (red in the low byte).</summary>
    Public Property Color As Object
        Get
            ' The file's colour is never read: an unchanged font reports 0 (black) here, whatever
            ' colour Excel would report.
            Return [Get]("Color", Function(f) 0, 0)
        End Get
        Set(v As Object)
            [Set]("Color", v)
        End Set
    End Property
End Class

''' <summary>One edge of a range: its colour is read from the cells' styles in the file; BorderAround writes them.</summary>
Public Class Border
    Private ReadOnly _r As Range
    Private ReadOnly _index As XlBordersIndex

    Friend Sub New(r As Range, index As XlBordersIndex)
        _r = r
        _index = index
    End Sub

    ''' <summary>The cells along the edge and, for reading, the neighbours that share it.</summary>
    Private Function EdgeCells() As IEnumerable(Of Integer())
        Dim a = _r.Areas(0)
        Select Case _index
            Case XlBordersIndex.xlEdgeLeft : Return Enumerable.Range(a(0), a(2) - a(0) + 1).Select(Function(r) New Integer() {r, a(1)})
            Case XlBordersIndex.xlEdgeRight : Return Enumerable.Range(a(0), a(2) - a(0) + 1).Select(Function(r) New Integer() {r, a(3)})
            Case XlBordersIndex.xlEdgeTop : Return Enumerable.Range(a(1), a(3) - a(1) + 1).Select(Function(c) New Integer() {a(0), c})
            Case XlBordersIndex.xlEdgeBottom : Return Enumerable.Range(a(1), a(3) - a(1) + 1).Select(Function(c) New Integer() {a(2), c})
        End Select
        ' Inside and diagonal borders, which Excel supports, raise here.
        Throw New NotSupportedException("Border " & _index)
    End Function

    Private Function Read() As (Style As BorderStyle, Color As Short)
        Dim rc = EdgeCells().First()
        Dim own = Side(_r.GetCell(rc(0), rc(1), False), _index)
        If own.Style <> BorderStyle.None Then Return own
        Dim dr = If(_index = XlBordersIndex.xlEdgeBottom, 1, If(_index = XlBordersIndex.xlEdgeTop, -1, 0))
        Dim dc = If(_index = XlBordersIndex.xlEdgeRight, 1, If(_index = XlBordersIndex.xlEdgeLeft, -1, 0))
        If rc(0) + dr < 1 OrElse rc(1) + dc < 1 Then Return own
        Dim opposite = If(_index = XlBordersIndex.xlEdgeLeft, XlBordersIndex.xlEdgeRight, If(_index = XlBordersIndex.xlEdgeRight, XlBordersIndex.xlEdgeLeft, If(_index = XlBordersIndex.xlEdgeTop, XlBordersIndex.xlEdgeBottom, XlBordersIndex.xlEdgeTop)))
        Return Side(_r.GetCell(rc(0) + dr, rc(1) + dc, False), opposite)
    End Function

    Private Shared Function Side(cl As ICell, i As XlBordersIndex) As (Style As BorderStyle, Color As Short)
        If cl Is Nothing Then Return (BorderStyle.None, 0S)
        Dim s = cl.CellStyle
        Select Case i
            Case XlBordersIndex.xlEdgeLeft : Return (s.BorderLeft, s.LeftBorderColor)
            Case XlBordersIndex.xlEdgeRight : Return (s.BorderRight, s.RightBorderColor)
            Case XlBordersIndex.xlEdgeTop : Return (s.BorderTop, s.TopBorderColor)
        End Select
        Return (s.BorderBottom, s.BottomBorderColor)
    End Function

    ''' <summary>Excel's palette number (1 black, 2 white ...), xlColorIndexAutomatic, or xlColorIndexNone without a line.</summary>
    Public ReadOnly Property ColorIndex As Object
        Get
            Dim b = Read()
            If b.Style = BorderStyle.None Then Return XlColorIndex.xlColorIndexNone
            If b.Color < 8 OrElse b.Color = 64 Then Return XlColorIndex.xlColorIndexAutomatic
            Return b.Color - 7
        End Get
    End Property

    Friend Sub Apply(lineStyle As Integer, weight As Integer, colorIndex As Integer)
        Dim medium = weight = XlBorderWeight.xlMedium OrElse weight = XlBorderWeight.xlThick
        Dim st As BorderStyle
        Select Case lineStyle
            Case XlLineStyle.xlLineStyleNone : st = BorderStyle.None
            Case XlLineStyle.xlDash : st = If(medium, BorderStyle.MediumDashed, BorderStyle.Dashed)
            Case XlLineStyle.xlDot : st = BorderStyle.Dotted
            Case XlLineStyle.xlDouble : st = BorderStyle.Double
            Case XlLineStyle.xlDashDot : st = If(medium, BorderStyle.MediumDashDot, BorderStyle.DashDot)
            Case XlLineStyle.xlDashDotDot : st = If(medium, BorderStyle.MediumDashDotDot, BorderStyle.DashDotDot)
            Case XlLineStyle.xlSlantDashDot : st = BorderStyle.SlantedDashDot
            Case Else
                st = If(weight = XlBorderWeight.xlHairline, BorderStyle.Hair, If(weight = XlBorderWeight.xlMedium, BorderStyle.Medium, If(weight = XlBorderWeight.xlThick, BorderStyle.Thick, BorderStyle.Thin)))
        End Select
        Dim color = If(colorIndex <= 0, 64S, CShort(colorIndex + 7))
        Dim i = _index
        For Each rc In EdgeCells()
            _r.Sheet.Book.Restyle(_r.GetCell(rc(0), rc(1), True), "b" & i & st & color,
                Sub(s)
                    Select Case i
                        Case XlBordersIndex.xlEdgeLeft : s.BorderLeft = st : s.LeftBorderColor = color
                        Case XlBordersIndex.xlEdgeRight : s.BorderRight = st : s.RightBorderColor = color
                        Case XlBordersIndex.xlEdgeTop : s.BorderTop = st : s.TopBorderColor = color
                        Case Else : s.BorderBottom = st : s.BottomBorderColor = color
                    End Select
                End Sub)
        Next
        _r.Sheet.Book.Saved = False
    End Sub
End Class
