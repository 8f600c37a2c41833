' Stand-in for Microsoft Excel's object model (Microsoft.Office.Interop.Excel), driven by COM in the original:
' Application, Workbooks, Workbook, Windows and Names. No Excel runs here. Each workbook is held in memory as an
' NPOI workbook: Open reads an .xls/.xlsx file into it, Save and SaveAs write it back, so a saved file holds the
' values, sheets, merges and comments the code wrote. Windows are recorded, not shown. The application events
' are raised by the stand-in's own Close, Quit, activation and value changes.
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.HSSF.UserModel
Imports NPOI.XSSF.UserModel

<ProgId("Excel.Application")>
Public Class Application
    Public Event WorkbookBeforeClose(Wb As Workbook, ByRef Cancel As Boolean)
    Public Event WorkbookActivate(Wb As Workbook)
    Public Event WorkbookDeactivate(Wb As Workbook)
    Public Event SheetChange(Sh As Object, Target As Range)

    Public ReadOnly Property Workbooks As Workbooks
    Public Property Visible As Boolean
    Public Property WindowState As XlWindowState = XlWindowState.xlNormal
    Public Property Left As Double
    Public Property Top As Double
    Public Property Width As Double = 800
    Public Property Height As Double = 600
    Public Property DisplayAlerts As Boolean = True
    Public Property DisplayFormulaBar As Boolean = True
    Public Property ScreenUpdating As Boolean = True
    ''' <summary>
    ''' Fixed here; Excel reports the version actually installed.
    ''' </summary>
    Public ReadOnly Property Version As String = "16.0"
    ''' <summary>What the last Select chose: a Range, a Shape or a ShapeRange.</summary>
    Public Property Selection As Object
    Public ReadOnly Property ActiveWorkbook As Workbook
    Public ReadOnly Property CommandBars As New Microsoft.Office.Core.CommandBars

    Public Sub New()
        Workbooks = New Workbooks(Me)
    End Sub

    Public ReadOnly Property Caption As String
        Get
            Return If(ActiveWorkbook Is Nothing, "Excel", ActiveWorkbook.Name & " - Excel")
        End Get
    End Property

    Public ReadOnly Property ActiveSheet As Object
        Get
            Return ActiveWorkbook?.ActiveSheet
        End Get
    End Property

    Public ReadOnly Property Sheets As Sheets
        Get
            Return ActiveWorkbook?.Worksheets
        End Get
    End Property

    Public ReadOnly Property Application As Application
        Get
            Return Me
        End Get
    End Property

    ''' <summary>No XLM macro is run here.</summary>
    Public Function ExecuteExcel4Macro(ByVal [String] As String) As Object
        Return Nothing
    End Function

    ''' <summary>Closes every workbook without saving (no one answers a prompt here).</summary>
    Public Sub Quit()
        Workbooks.Close()
    End Sub

    Friend Sub Activate(wb As Workbook)
        If wb Is _ActiveWorkbook Then Exit Sub
        Dim old = _ActiveWorkbook
        _ActiveWorkbook = wb
        If old IsNot Nothing Then RaiseEvent WorkbookDeactivate(old)
        If wb IsNot Nothing Then RaiseEvent WorkbookActivate(wb)
    End Sub

    Friend Function BeforeClose(wb As Workbook) As Boolean
        Dim cancel As Boolean
        RaiseEvent WorkbookBeforeClose(wb, cancel)
        Return Not cancel
    End Function

    Friend Sub Changed(sh As Worksheet, target As Range)
        RaiseEvent SheetChange(sh, target)
    End Sub
End Class

Public Class Workbooks
    Implements IEnumerable
    Friend ReadOnly List As New List(Of Workbook)
    Private _made As Integer

    Public ReadOnly Property Application As Application

    Friend Sub New(app As Application)
        Application = app
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(Index As Object) As Workbook
        Get
            ' Only a position is taken: a workbook name such as "Book1" fails in CInt, while Excel
            ' also accepts the name.
            Return List(CInt(Index) - 1)
        End Get
    End Property

    ''' <summary>A new workbook of one empty sheet.</summary>
    Public Function Add(Optional Template As Object = Nothing) As Workbook
        ' Template is ignored and the new book is always an in-memory .xls (HSSF) workbook; Excel
        ' would base it on the template.
        _made += 1
        Dim book As New HSSFWorkbook()
        book.CreateSheet("Sheet1")
        Return Attach(New Workbook(Me, book, "Book" & _made))
    End Function

    ''' <summary>
    ''' UpdateLinks and ReadOnly are ignored: the book opens writable even when Excel would open it
    ''' read-only.
    ''' </summary>
    Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing) As Workbook
        Dim full = Global.System.IO.Path.GetFullPath(Filename)
        Return Attach(New Workbook(Me, Workbook.Load(full), full))
    End Function

    Private Function Attach(wb As Workbook) As Workbook
        List.Add(wb)
        Application.Activate(wb)
        Return wb
    End Function

    ''' <summary>Closes every workbook without saving; a handler that cancels a close stops the rest.</summary>
    Public Sub Close()
        For Each wb In List.ToArray()
            If Not wb.Close(False) Then Exit Sub
        Next
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.ToArray().GetEnumerator()
    End Function
End Class

''' <summary>The members that code reaches through the _Workbook interface.</summary>
Public Interface _Workbook
    Property Saved As Boolean
    Sub Save()
End Interface

Public Class Workbook
    Implements _Workbook
    Friend Book As IWorkbook
    Friend ReadOnly SheetList As New List(Of Worksheet)
    Private ReadOnly _styles As New Dictionary(Of String, ICellStyle)
    Private ReadOnly _books As Workbooks

    Friend FullName As String
    Public Property Saved As Boolean = True Implements _Workbook.Saved
    Public ReadOnly Property Windows As Windows
    Public ReadOnly Property Worksheets As Sheets

    Friend Sub New(books As Workbooks, book As IWorkbook, fullName As String)
        _books = books
        Me.Book = book
        Me.FullName = fullName
        For i = 0 To book.NumberOfSheets - 1
            SheetList.Add(New Worksheet(Me, book.GetSheetAt(i)))
        Next
        Worksheets = New Sheets(Me)
        Windows = New Windows(Me)
    End Sub

    Friend Shared Function Load(path As String) As IWorkbook
        ' The whole file is read into memory first, so it stays unlocked while the book is open,
        ' unlike Excel, which keeps it locked until Close.
        Using ms As New MemoryStream(File.ReadAllBytes(path))
            Return WorkbookFactory.Create(ms)
        End Using
    End Function

    Public ReadOnly Property Application As Application
        Get
            Return _books.Application
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            Return Global.System.IO.Path.GetFileName(FullName)
        End Get
    End Property

    Friend ReadOnly Property Path As String
        Get
            Return If(Global.System.IO.Path.IsPathRooted(FullName), Global.System.IO.Path.GetDirectoryName(FullName), "")
        End Get
    End Property

    Public ReadOnly Property Sheets As Sheets
        Get
            Return Worksheets
        End Get
    End Property

    Public ReadOnly Property ActiveSheet As Object
        Get
            Return SheetList(Book.ActiveSheetIndex)
        End Get
    End Property

    Public ReadOnly Property Names As Names
        Get
            Return New Names(Me)
        End Get
    End Property

    Public Sub Activate()
        Application.Activate(Me)
    End Sub

    Public Sub Save() Implements _Workbook.Save
        If Path = "" Then Throw New COMException("The workbook " & Name & " has no file yet: use SaveAs.")
        Write(FullName)
    End Sub

    ''' <summary>FileFormat 56 and -4143 (and an .xls name) write the 97-2003 format, any other the .xlsx one.</summary>
    Public Sub SaveAs(Filename As Object, Optional FileFormat As Object = Nothing)
        Dim full = Global.System.IO.Path.GetFullPath(CStr(Filename))
        ' With FileFormat omitted the name's extension decides; a FileFormat other than 56 or
        ' -4143, CSV included, still writes .xlsx content, where Excel writes the format asked
        ' for.
        Dim xls = If(IsMissing(FileFormat), full.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), CInt(FileFormat) = 56 OrElse CInt(FileFormat) = -4143)
        If xls <> (TypeOf Book Is HSSFWorkbook) Then Convert(If(xls, CType(New HSSFWorkbook(), IWorkbook), New XSSFWorkbook()))
        FullName = full
        Write(full)
    End Sub

    Private Sub Write(path As String)
        ' FileMode.Create overwrites an existing file silently, even with DisplayAlerts True,
        ' where Excel would ask first.
        Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
            Book.Write(fs)
        End Using
        Saved = True
    End Sub

    ''' <summary>Moves every sheet into a workbook of the other file format: values, formulas, merges, sizes, comments and cell styles.</summary>
    Private Sub Convert(target As IWorkbook)
        Dim styles As New Dictionary(Of Short, ICellStyle)
        For Each ws In SheetList
            Dim src = ws.Sheet
            Dim dst = target.CreateSheet(src.SheetName)
            For r = Math.Max(src.FirstRowNum, 0) To src.LastRowNum
                Dim row = src.GetRow(r)
                If row Is Nothing Then Continue For
                Dim nr = dst.CreateRow(r)
                nr.HeightInPoints = row.HeightInPoints
                For Each c In row.Cells
                    Dim nc = nr.CreateCell(c.ColumnIndex)
                    Dim st As ICellStyle = Nothing
                    If Not styles.TryGetValue(c.CellStyle.Index, st) Then
                        st = CopyStyle(c.CellStyle, target)
                        styles(c.CellStyle.Index) = st
                    End If
                    nc.CellStyle = st
                    Select Case c.CellType
                        Case CellType.Numeric : nc.SetCellValue(c.NumericCellValue)
                        Case CellType.String : nc.SetCellValue(c.StringCellValue)
                        Case CellType.Boolean : nc.SetCellValue(c.BooleanCellValue)
                        Case CellType.Formula : nc.SetCellFormula(c.CellFormula)
                    End Select
                Next
                For i = 0 To row.LastCellNum - 1
                    dst.SetColumnWidth(i, src.GetColumnWidth(i))
                Next
            Next
            For i = 0 To src.NumMergedRegions - 1
                dst.AddMergedRegion(src.GetMergedRegion(i))
            Next
            Worksheet.CopyComments(src, dst)
        Next
        target.SetActiveSheet(Book.ActiveSheetIndex)
        Book = target
        _styles.Clear()
        For i = 0 To SheetList.Count - 1
            SheetList(i).Sheet = target.GetSheetAt(i)
        Next
    End Sub

    ''' <summary>The style's borders, alignment, wrapping, number format, fill and font, made again in target.</summary>
    Private Function CopyStyle(src As ICellStyle, target As IWorkbook) As ICellStyle
        Dim st = target.CreateCellStyle()
        st.BorderLeft = src.BorderLeft : st.LeftBorderColor = src.LeftBorderColor
        st.BorderRight = src.BorderRight : st.RightBorderColor = src.RightBorderColor
        st.BorderTop = src.BorderTop : st.TopBorderColor = src.TopBorderColor
        st.BorderBottom = src.BorderBottom : st.BottomBorderColor = src.BottomBorderColor
        st.Alignment = src.Alignment
        st.VerticalAlignment = src.VerticalAlignment
        st.WrapText = src.WrapText
        st.DataFormat = target.CreateDataFormat().GetFormat(src.GetDataFormatString())
        st.FillPattern = src.FillPattern
        st.FillForegroundColor = src.FillForegroundColor
        Dim f = src.GetFont(Book)
        Dim nf = target.CreateFont()
        nf.FontName = f.FontName
        nf.FontHeightInPoints = f.FontHeightInPoints
        nf.IsBold = f.IsBold
        nf.IsItalic = f.IsItalic
        nf.Color = f.Color
        st.SetFont(nf)
        Return st
    End Function

    ''' <summary>Closes the workbook after WorkbookBeforeClose; False when a handler cancelled it.</summary>
    Public Function Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing) As Boolean
        ' With SaveChanges omitted an unsaved book closes without saving or asking; Excel would
        ' prompt when DisplayAlerts is True.
        If Not Application.BeforeClose(Me) Then Return False
        If Not IsMissing(SaveChanges) AndAlso CBool(SaveChanges) Then
            If IsMissing(Filename) Then Save() Else SaveAs(Filename)
        End If
        _books.List.Remove(Me)
        If Application.ActiveWorkbook Is Me Then Application.Activate(_books.List.LastOrDefault())
        Return True
    End Function

    Friend Shared Function IsMissing(o As Object) As Boolean
        Return o Is Nothing OrElse TypeOf o Is Global.System.Reflection.Missing
    End Function

    ''' <summary>Gives the cell a copy of its style changed by change; copies are shared by equal changes.</summary>
    Friend Sub Restyle(cell As ICell, key As String, change As Action(Of ICellStyle))
        Dim k = cell.CellStyle.Index & "|" & key
        Dim st As ICellStyle = Nothing
        If Not _styles.TryGetValue(k, st) Then
            st = Book.CreateCellStyle()
            st.CloneStyleFrom(cell.CellStyle)
            change(st)
            _styles(k) = st
        End If
        cell.CellStyle = st
    End Sub

    Friend Sub Changed(ws As Worksheet, target As Range)
        Saved = False
        Application.Changed(ws, target)
    End Sub
End Class

''' <summary>The workbook's one window: gridlines and headings belong to its active sheet and are saved with it.</summary>
Public Class Window
    Private ReadOnly _wb As Workbook
    Public Property Visible As Boolean = True

    Friend Sub New(wb As Workbook)
        _wb = wb
    End Sub

    Private ReadOnly Property Sheet As ISheet
        Get
            Return _wb.Book.GetSheetAt(_wb.Book.ActiveSheetIndex)
        End Get
    End Property

    Public Property DisplayGridlines As Boolean
        Get
            Return Sheet.DisplayGridlines
        End Get
        Set(value As Boolean)
            Sheet.DisplayGridlines = value
        End Set
    End Property

    Public Property DisplayHeadings As Boolean
        Get
            Return Sheet.DisplayRowColHeadings
        End Get
        Set(value As Boolean)
            Sheet.DisplayRowColHeadings = value
        End Set
    End Property
End Class

Public Class Windows
    Implements IEnumerable
    Private ReadOnly _window As Window

    Friend Sub New(wb As Workbook)
        _window = New Window(wb)
    End Sub

    Default Public ReadOnly Property Item(Index As Object) As Window
        Get
            ' Only index 1 exists; Excel also takes a window caption and can hold more than one
            ' window per book.
            If CInt(Index) <> 1 Then Throw New ArgumentOutOfRangeException(NameOf(Index))
            Return _window
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return {_window}.GetEnumerator()
    End Function
End Class

''' <summary>The workbook's defined names, read from the file.</summary>
Public Class Names
    Implements IEnumerable
    Private ReadOnly _list As New List(Of Name)

    Friend Sub New(wb As Workbook)
        For Each n In wb.Book.GetAllNames()
            _list.Add(New Name(wb, n))
        Next
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return _list.GetEnumerator()
    End Function
End Class

Public Class Name
    Private ReadOnly _wb As Workbook
    Private ReadOnly _name As IName

    Friend Sub New(wb As Workbook, n As IName)
        _wb = wb
        _name = n
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return _name.NameName
        End Get
    End Property

    ''' <summary>The range of a "Sheet!$A$1" name.</summary>
    Public ReadOnly Property RefersToRange As Range
        Get
            Dim f = _name.RefersToFormula
            Dim i = f.LastIndexOf("!"c)
            Dim sheetName = f.Substring(0, i).Trim("'"c)
            Return _wb.Worksheets(sheetName).Range(f.Substring(i + 1))
        End Get
    End Property
End Class
