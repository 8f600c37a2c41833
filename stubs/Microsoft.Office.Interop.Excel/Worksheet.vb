' Stand-in for Excel's Sheets, Worksheet, PageSetup, Comments and page breaks (Microsoft.Office.Interop.Excel).
' A worksheet is an NPOI sheet of its workbook: names, order, visibility, copies, comments and the page setup
' the file can hold go into it; shapes and fonts are held beside it (recorded, not drawn).

Public Class Sheets
    Implements IEnumerable
    Private ReadOnly _wb As Workbook

    Friend Sub New(wb As Workbook)
        _wb = wb
    End Sub

    Public ReadOnly Property Application As Application
        Get
            Return _wb.Application
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return _wb.SheetList.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(Index As Object) As Worksheet
        Get
            ' A name that matches no sheet throws InvalidOperationException here, where Excel
            ' raises a COM error; as in Excel, the match ignores case.
            If TypeOf Index Is String Then Return _wb.SheetList.First(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
            Return _wb.SheetList(CInt(Index) - 1)
        End Get
    End Property

    ''' <summary>A new empty sheet before Before, after After, or before the active sheet; it becomes the active sheet.</summary>
    Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing) As Worksheet
        Dim n = _wb.SheetList.Count + 1
        Do While _wb.SheetList.Any(Function(s) s.Name = "Sheet" & n)
            n += 1
        Loop
        Dim ws As New Worksheet(_wb, _wb.Book.CreateSheet("Sheet" & n))
        Dim pos = If(Workbook.IsMissing(After), If(Workbook.IsMissing(Before), _wb.Book.ActiveSheetIndex, DirectCast(Before, Worksheet).Index - 1), DirectCast(After, Worksheet).Index)
        _wb.SheetList.Insert(pos, ws)
        _wb.Book.SetSheetOrder(ws.Name, pos)
        ws.Activate()
        Return ws
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return _wb.SheetList.ToArray().GetEnumerator()
    End Function
End Class

Public Class Worksheet
    Friend Book As Workbook
    Friend Sheet As ISheet
    ''' <summary>Font changes by cell (row * 20000 + column), held beside the file.</summary>
    Friend ReadOnly Fonts As New Dictionary(Of Long, Dictionary(Of String, Object))
    Public ReadOnly Property Shapes As Shapes
    Public ReadOnly Property PageSetup As PageSetup

    Public Sub New()
    End Sub

    Friend Sub New(wb As Workbook, sh As ISheet)
        Book = wb
        Sheet = sh
        Shapes = New Shapes(Me)
        PageSetup = New PageSetup(Me)
    End Sub

    Public ReadOnly Property Application As Application
        Get
            Return Book.Application
        End Get
    End Property

    Public ReadOnly Property Index As Integer
        Get
            Return Book.SheetList.IndexOf(Me) + 1
        End Get
    End Property

    Friend ReadOnly Property BookIndex As Integer
        Get
            Return Book.Book.GetSheetIndex(Sheet)
        End Get
    End Property

    Public Property Name As String
        Get
            Return Sheet.SheetName
        End Get
        Set(value As String)
            Book.Book.SetSheetName(BookIndex, value)
        End Set
    End Property

    ''' <summary>-1 visible, 0 hidden, 2 very hidden (True and False also do).</summary>
    Public Property Visible As Object
        Get
            Return If(Book.Book.IsSheetHidden(BookIndex), 0, If(Book.Book.IsSheetVeryHidden(BookIndex), 2, -1))
        End Get
        Set(value As Object)
            Dim v = CInt(value)
            Book.Book.SetSheetHidden(BookIndex, If(v = 2, SheetState.VeryHidden, If(v = 0, SheetState.Hidden, SheetState.Visible)))
        End Set
    End Property

    Friend ReadOnly Property MaxRow As Integer
        Get
            Return Book.Book.SpreadsheetVersion.MaxRows
        End Get
    End Property

    Friend ReadOnly Property MaxColumn As Integer
        Get
            Return Book.Book.SpreadsheetVersion.MaxColumns
        End Get
    End Property

    Public ReadOnly Property Cells(Optional RowIndex As Object = Nothing, Optional ColumnIndex As Object = Nothing) As Range
        Get
            Dim all As New Range(Me, 1, 1, MaxRow, MaxColumn)
            If RowIndex Is Nothing Then Return all
            Return all(RowIndex, ColumnIndex)
        End Get
    End Property

    Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
        Get
            Return Cells.Range(Cell1, Cell2)
        End Get
    End Property

    Public ReadOnly Property Rows(Optional RowIndex As Object = Nothing) As Range
        Get
            Return Cells.Rows(RowIndex)
        End Get
    End Property

    Public ReadOnly Property Columns(Optional ColumnIndex As Object = Nothing) As Range
        Get
            Return Cells.Columns(ColumnIndex)
        End Get
    End Property

    Friend ReadOnly Property UsedRange As Range
        Get
            Dim r2 = Math.Max(Sheet.LastRowNum, 0) + 1
            Dim c2 = 1
            For r = Sheet.FirstRowNum To Sheet.LastRowNum
                Dim row = Sheet.GetRow(r)
                If row IsNot Nothing Then c2 = Math.Max(c2, CInt(row.LastCellNum))
            Next
            Return New Range(Me, Math.Max(Sheet.FirstRowNum, 0) + 1, 1, r2, c2)
        End Get
    End Property

    Public ReadOnly Property Comments As Comments
        Get
            Return New Comments(Me)
        End Get
    End Property

    ''' <summary>
    ''' Index is ignored and the whole collection comes back, whereas Excel returns the single
    ''' picture that Index names.
    ''' </summary>
    Public Function Pictures(Optional Index As Object = Nothing) As Pictures
        Return New Pictures(Me)
    End Function

    ''' <summary>
    ''' Only Count is offered, taken from the manual breaks stored in the sheet at the time of the
    ''' call; Excel's collection also has items and Add.
    ''' </summary>
    Public ReadOnly Property HPageBreaks As PageBreaks
        Get
            Return New PageBreaks(Sheet.RowBreaks.Length)
        End Get
    End Property

    Public ReadOnly Property VPageBreaks As PageBreaks
        Get
            Return New PageBreaks(Sheet.ColumnBreaks.Length)
        End Get
    End Property

    ''' <summary>
    ''' Replace is ignored and every other sheet is deselected, whereas Excel, with Replace set to
    ''' False, adds this sheet to the current selection.
    ''' </summary>
    Public Sub [Select](Optional Replace As Object = Nothing)
        Activate()
    End Sub

    Public Sub Activate()
        For Each ws In Book.SheetList
            ws.Sheet.IsSelected = ws Is Me
        Next
        Book.Book.SetActiveSheet(BookIndex)
        Book.Activate()
    End Sub

    ''' <summary>
    ''' No confirmation is asked here, whereas Excel prompts before deleting a sheet unless
    ''' DisplayAlerts is off.
    ''' </summary>
    Public Sub Delete()
        Dim wasActive = Book.ActiveSheet Is Me
        Book.Book.RemoveSheetAt(BookIndex)
        Book.SheetList.Remove(Me)
        If wasActive Then Book.SheetList(Math.Min(Book.Book.ActiveSheetIndex, Book.SheetList.Count - 1)).Activate()
    End Sub

    ''' <summary>A copy of this sheet before Before or after After, in that sheet's workbook; it becomes the active sheet.</summary>
    Public Sub Copy(Optional Before As Object = Nothing, Optional After As Object = Nothing)
        ' With neither Before nor After, the copy goes after the first sheet of a workbook from
        ' Workbooks.Add, and that sheet stays; Excel puts the copy alone in a new workbook.
        Dim target = DirectCast(If(Workbook.IsMissing(Before), After, Before), Worksheet)
        Dim wb = If(target Is Nothing, Application.Workbooks.Add(), target.Book)
        If target Is Nothing Then target = wb.SheetList(0)
        Dim name = Me.Name
        Dim n = 1
        Do While wb.SheetList.Any(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
            n += 1
            name = Me.Name & " (" & n & ")"
        Loop
        Dim sh As ISheet
        If wb Is Book Then
            sh = Book.Book.CloneSheet(BookIndex)
            Book.Book.SetSheetName(Book.Book.GetSheetIndex(sh), name)
        Else
            Sheet.CopyTo(wb.Book, name, True, True)
            sh = wb.Book.GetSheet(name)
            CopyComments(Sheet, sh)
        End If
        Dim ws As New Worksheet(wb, sh)
        For Each kv In Fonts
            ws.Fonts(kv.Key) = New Dictionary(Of String, Object)(kv.Value)
        Next
        Shapes.CopyTo(ws.Shapes)
        Dim pos = target.Index - If(Workbook.IsMissing(Before), 0, 1)
        wb.SheetList.Insert(pos, ws)
        wb.Book.SetSheetOrder(name, pos)
        ws.Activate()
    End Sub

    Public Sub SaveAs(Filename As Object, Optional FileFormat As Object = Nothing)
        Book.SaveAs(Filename, FileFormat)
    End Sub

    ''' <summary>Puts the cell comments of src on the same cells of dst (a copy into another workbook leaves them out, or some).</summary>
    Friend Shared Sub CopyComments(src As ISheet, dst As ISheet)
        If src.DrawingPatriarch Is Nothing Then Exit Sub
        For Each kv In src.GetCellComments()
            If dst.GetCellComment(kv.Key) IsNot Nothing Then Continue For
            NewComment(dst, kv.Key.Row, kv.Key.Column, kv.Value.String.String).Visible = kv.Value.Visible
        Next
    End Sub

    ''' <summary>A comment on the cell at row, column (0-based), in a box beside it.</summary>
    Friend Shared Function NewComment(sh As ISheet, row As Integer, column As Integer, text As String) As IComment
        Dim helper = sh.Workbook.GetCreationHelper()
        Dim anchor = helper.CreateClientAnchor()
        anchor.Col1 = column + 1
        anchor.Row1 = row
        anchor.Col2 = column + 3
        anchor.Row2 = row + 4
        Dim cm = If(sh.DrawingPatriarch, sh.CreateDrawingPatriarch()).CreateCellComment(anchor)
        cm.String = helper.CreateRichTextString(text)
        Dim r = If(sh.GetRow(row), sh.CreateRow(row))
        Dim cl = If(r.GetCell(column), r.CreateCell(column))
        cl.CellComment = cm
        Return cm
    End Function
End Class

''' <summary>The sheet's print settings, kept in the file where it has a place for them.</summary>
Public Class PageSetup
    Private ReadOnly _ws As Worksheet
    ''' <summary>
    ''' Only held on this object and never written to the file, so it is lost on save; Excel keeps
    ''' it with the sheet's page setup.
    ''' </summary>
    Public Property PrintQuality As Object

    Friend Sub New(ws As Worksheet)
        _ws = ws
    End Sub

    ''' <summary>Like "$A$1:$H$40"; empty when none is set.</summary>
    Public Property PrintArea As String
        Get
            Dim a = _ws.Book.Book.GetPrintArea(_ws.BookIndex)
            If a Is Nothing Then Return ""
            Return a.Substring(a.LastIndexOf("!"c) + 1)
        End Get
        Set(value As String)
            If String.IsNullOrEmpty(value) Then _ws.Book.Book.RemovePrintArea(_ws.BookIndex) Else _ws.Book.Book.SetPrintArea(_ws.BookIndex, value)
        End Set
    End Property

    ''' <summary>A percentage, or False to fit the pages by FitToPagesWide and FitToPagesTall.</summary>
    Public Property Zoom As Object
        Get
            If _ws.Sheet.FitToPage Then Return False
            Return CInt(_ws.Sheet.PrintSetup.Scale)
        End Get
        Set(value As Object)
            ' No check for the range 10 to 400 is made here; Excel raises an error for a
            ' percentage outside it.
            _ws.Sheet.FitToPage = TypeOf value Is Boolean AndAlso Not CBool(value)
            If Not _ws.Sheet.FitToPage Then _ws.Sheet.PrintSetup.Scale = CShort(value)
        End Set
    End Property

    Public Property FitToPagesWide As Object
        Get
            Return CInt(_ws.Sheet.PrintSetup.FitWidth)
        End Get
        Set(value As Object)
            _ws.Sheet.PrintSetup.FitWidth = CShort(value)
        End Set
    End Property

    Public Property FitToPagesTall As Object
        Get
            Return CInt(_ws.Sheet.PrintSetup.FitHeight)
        End Get
        Set(value As Object)
            _ws.Sheet.PrintSetup.FitHeight = CShort(value)
        End Set
    End Property

    Public Property FirstPageNumber As Integer
        Get
            Return If(_ws.Sheet.PrintSetup.UsePage, _ws.Sheet.PrintSetup.PageStart, -4105)
        End Get
        Set(value As Integer)
            _ws.Sheet.PrintSetup.UsePage = value <> -4105
            If value <> -4105 Then _ws.Sheet.PrintSetup.PageStart = CShort(value)
        End Set
    End Property

    Public Property CenterFooter As String
        Get
            Return _ws.Sheet.Footer.Center
        End Get
        Set(value As String)
            _ws.Sheet.Footer.Center = value
        End Set
    End Property
End Class

Public Class PageBreaks
    Public ReadOnly Property Count As Integer

    Friend Sub New(n As Integer)
        Count = n
    End Sub
End Class

''' <summary>The cell comments of a sheet.</summary>
Public Class Comments
    Public ReadOnly Property Count As Integer

    Friend Sub New(ws As Worksheet)
        If ws.Sheet.DrawingPatriarch IsNot Nothing Then Count = ws.Sheet.GetCellComments().Count
    End Sub
End Class

''' <summary>A cell's comment, held in the file.</summary>
Public Class Comment
    Private ReadOnly _cell As Range

    Friend Sub New(cell As Range)
        _cell = cell
    End Sub

    Private ReadOnly Property Npoi As IComment
        Get
            Return _cell.GetCell(_cell.Row, _cell.Column, True).CellComment
        End Get
    End Property

    ''' <summary>Returns the text; with NewText given, puts it in from Start (all of it when Start is left out).</summary>
    Public Function Text(Optional NewText As Object = Nothing, Optional Start As Object = Nothing, Optional Overwrite As Object = Nothing) As String
        Dim c = Npoi
        Dim old = If(c.String?.String, "")
        If Not Workbook.IsMissing(NewText) Then
            Dim s = CStr(NewText)
            If Not Workbook.IsMissing(Start) Then
                Dim at = Math.Min(CInt(Start) - 1, old.Length)
                Dim keep = If(Workbook.IsMissing(Overwrite) OrElse Not CBool(Overwrite), old.Substring(at), If(at + s.Length < old.Length, old.Substring(at + s.Length), ""))
                s = old.Substring(0, at) & s & keep
            End If
            c.String = _cell.Sheet.Book.Book.GetCreationHelper().CreateRichTextString(s)
            _cell.Sheet.Book.Saved = False
        End If
        Return If(c.String?.String, "")
    End Function

    Public Property Visible As Boolean
        Get
            Return Npoi.Visible
        End Get
        Set(value As Boolean)
            Npoi.Visible = value
        End Set
    End Property

    Public Sub Delete()
        _cell.GetCell(_cell.Row, _cell.Column, True).RemoveCellComment()
        _cell.Sheet.Book.Saved = False
    End Sub
End Class
