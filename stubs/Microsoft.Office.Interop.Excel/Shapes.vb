' Stand-in for Excel's drawing objects (Shapes, Shape, LineFormat, FillFormat, TextFrame, Characters, Pictures)
' and the enums the code names (Microsoft.Office.Interop.Excel). Shapes are recorded with their position, size,
' line, fill and text, in points; they are not drawn and are not written to the file.

Public Class Shapes
    Implements IEnumerable
    Friend ReadOnly List As New List(Of Shape)
    Private ReadOnly _ws As Worksheet
    Private _made As Integer

    Friend Sub New(ws As Worksheet)
        _ws = ws
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(Index As Object) As Shape
        Get
            If TypeOf Index Is String Then Return List.First(Function(s) s.Name = CStr(Index))
            Return List(CInt(Index) - 1)
        End Get
    End Property

    Friend Function Add(type As Integer, kind As String, left As Single, top As Single, width As Single, height As Single) As Shape
        _made += 1
        Dim s As New Shape(_ws, Me) With {.Type = type, .Name = kind & " " & _made, .Left = left, .Top = top, .Width = width, .Height = height}
        List.Add(s)
        _ws.Book.Saved = False
        Return s
    End Function

    ''' <summary>A line from (BeginX, BeginY) to (EndX, EndY); a line drawn leftwards or upwards is recorded as flipped.</summary>
    Public Function AddLine(BeginX As Single, BeginY As Single, EndX As Single, EndY As Single) As Shape
        Dim s = Add(Microsoft.Office.Core.MsoShapeType.msoLine, "Line", Math.Min(BeginX, EndX), Math.Min(BeginY, EndY), Math.Abs(EndX - BeginX), Math.Abs(EndY - BeginY))
        s.HorizontalFlip = EndX < BeginX
        s.VerticalFlip = EndY < BeginY
        Return s
    End Function

    Public Function AddShape(Type As Integer, Left As Single, Top As Single, Width As Single, Height As Single) As Shape
        Dim s = Add(Microsoft.Office.Core.MsoShapeType.msoAutoShape, "AutoShape", Left, Top, Width, Height)
        s.AutoShapeType = Type
        Return s
    End Function

    Public Function AddTextbox(Orientation As Integer, Left As Single, Top As Single, Width As Single, Height As Single) As Shape
        ' The Orientation argument is ignored here and the text box keeps no text direction,
        ' unlike Excel, which applies the given orientation to the box's text.
        Return Add(17, "TextBox", Left, Top, Width, Height)
    End Function

    Public Sub SelectAll()
        _ws.Activate()
        _ws.Application.Selection = New ShapeRange(List.ToList())
    End Sub

    Friend Sub CopyTo(other As Shapes)
        For Each s In List
            Dim c = other.Add(s.Type, s.Name.Split(" "c)(0), s.Left, s.Top, s.Width, s.Height)
            c.AutoShapeType = s.AutoShapeType
            c.HorizontalFlip = s.HorizontalFlip
            c.VerticalFlip = s.VerticalFlip
            c.TextFrame.Characters().Text = s.TextFrame.Characters().Text
        Next
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.ToArray().GetEnumerator()
    End Function
End Class

''' <summary>A recorded drawing object. Type is Office's MsoShapeType: 1 auto shape, 9 line, 13 picture, 17 text box.</summary>
Public Class Shape
    Private ReadOnly _ws As Worksheet
    Private ReadOnly _owner As Shapes
    Public Property Name As String
    Public Property Type As Integer
    Public Property AutoShapeType As Integer
    Public Property Left As Single
    Public Property Top As Single
    Public Property Width As Single
    Public Property Height As Single
    Public Property HorizontalFlip As Boolean
    Public Property VerticalFlip As Boolean
    Public ReadOnly Property Line As New LineFormat
    Public ReadOnly Property Fill As New FillFormat
    Public ReadOnly Property TextFrame As New TextFrame

    Friend Sub New(ws As Worksheet, owner As Shapes)
        _ws = ws
        _owner = owner
    End Sub

    Public ReadOnly Property Parent As Worksheet
        Get
            Return _ws
        End Get
    End Property

    ''' <summary>Office's MsoFlipCmd: 0 horizontal, 1 vertical.</summary>
    Public Sub Flip(FlipCmd As Integer)
        ' Any FlipCmd other than 0 flips vertically here, unlike Excel, which accepts only the two
        ' MsoFlipCmd values.
        If FlipCmd = 0 Then HorizontalFlip = Not HorizontalFlip Else VerticalFlip = Not VerticalFlip
    End Sub

    Public Sub [Select]()
        _ws.Application.Selection = Me
    End Sub

    Public Sub Delete()
        _owner.List.Remove(Me)
        _ws.Book.Saved = False
    End Sub
End Class

''' <summary>Several selected shapes: their bounding box, and what is done to them all.</summary>
Public Class ShapeRange
    Friend ReadOnly List As List(Of Shape)

    Friend Sub New(shapes As List(Of Shape))
        List = shapes
    End Sub

    Public ReadOnly Property Left As Single
        Get
            Return List.Min(Function(s) s.Left)
        End Get
    End Property

    Public ReadOnly Property Top As Single
        Get
            Return List.Min(Function(s) s.Top)
        End Get
    End Property

    Public ReadOnly Property Width As Single
        Get
            Return List.Max(Function(s) s.Left + s.Width) - Left
        End Get
    End Property

    Public ReadOnly Property Height As Single
        Get
            Return List.Max(Function(s) s.Top + s.Height) - Top
        End Get
    End Property

    Public Sub Delete()
        For Each s In List.ToArray()
            s.Delete()
        Next
    End Sub

    ''' <summary>No picture of the shapes is made here.</summary>
    Public Sub Copy()
    End Sub

    ''' <summary>
    ''' Cut does nothing in this stub, so the shapes stay on the sheet and the clipboard is
    ''' unchanged, unlike Excel, which removes them and places them on the clipboard.
    ''' </summary>
    Public Sub Cut()
    End Sub

    ''' <summary>
    ''' Appearance and Format are ignored and nothing reaches the clipboard, unlike Excel, which
    ''' puts a picture of the shapes on the clipboard in the requested form.
    ''' </summary>
    Public Sub CopyPicture(Optional Appearance As Object = Nothing, Optional Format As Object = Nothing)
        Copy()
    End Sub
End Class

Public Class ColorFormat
    Public Property RGB As Integer
End Class

Public Class LineFormat
    Public Property Visible As Integer = -1
    Public Property Style As Integer = 1
    Public Property DashStyle As Integer = 1
    Public Property Weight As Single = 0.75
    Public ReadOnly Property ForeColor As New ColorFormat
    Public ReadOnly Property BackColor As New ColorFormat
    Public Property BeginArrowheadStyle As Integer = 1
    Public Property BeginArrowheadLength As Integer = 2
    Public Property BeginArrowheadWidth As Integer = 2
    Public Property EndArrowheadStyle As Integer = 1
    Public Property EndArrowheadLength As Integer = 2
    Public Property EndArrowheadWidth As Integer = 2
End Class

Public Class FillFormat
    Public Property Visible As Integer = -1
    Public Property Transparency As Single
    Public ReadOnly Property ForeColor As New ColorFormat

    ''' <summary>A uniform fill in ForeColor, shown.</summary>
    Public Sub Solid()
        Visible = -1
    End Sub
End Class

Public Class TextFrame
    Private ReadOnly _font As New Dictionary(Of String, Object)
    Private _text As String = ""
    Public Property AutoSize As Boolean

    ''' <summary>The text from Start for Length characters (all of it when left out).</summary>
    Public Function Characters(Optional Start As Object = Nothing, Optional Length As Object = Nothing) As Characters
        Return New Characters(Me, If(Workbook.IsMissing(Start), 1, CInt(Start)), If(Workbook.IsMissing(Length), -1, CInt(Length)))
    End Function

    Friend Property Text As String
        Get
            Return _text
        End Get
        Set(value As String)
            _text = If(value, "")
        End Set
    End Property

    Friend ReadOnly Property FontState As Dictionary(Of String, Object)
        Get
            Return _font
        End Get
    End Property
End Class

Public Class Characters
    Private ReadOnly _frame As TextFrame
    Private ReadOnly _start As Integer
    Private ReadOnly _length As Integer

    Friend Sub New(frame As TextFrame, start As Integer, length As Integer)
        _frame = frame
        _start = start
        _length = length
    End Sub

    Public Property Text As String
        Get
            Dim t = _frame.Text
            Dim at = Math.Min(_start - 1, t.Length)
            Return If(_length < 0, t.Substring(at), t.Substring(at, Math.Min(_length, t.Length - at)))
        End Get
        Set(value As String)
            Dim t = _frame.Text
            Dim at = Math.Min(_start - 1, t.Length)
            Dim rest = If(_length < 0, "", t.Substring(Math.Min(at + _length, t.Length)))
            _frame.Text = t.Substring(0, at) & value & rest
        End Set
    End Property

    ''' <summary>One font for the whole text of the frame.</summary>
    Public ReadOnly Property Font As Font
        Get
            Return New Font(Function() {_frame.FontState})
        End Get
    End Property
End Class

''' <summary>Pictures of a sheet: Insert records a picture shape the size of the image file (96 dpi).</summary>
Public Class Pictures
    Private ReadOnly _ws As Worksheet

    Friend Sub New(ws As Worksheet)
        _ws = ws
    End Sub

    Public Function Insert(Filename As String) As Shape
        Dim w, h As Single
        Using img = Drawing.Image.FromFile(Filename)
            w = img.Width * 0.75F
            h = img.Height * 0.75F
        End Using
        ' The picture is always placed at the sheet's top-left corner (0, 0) here, unlike Excel,
        ' which places an inserted picture at the active cell.
        Return _ws.Shapes.Add(13, "Picture", 0, 0, w, h)
    End Function
End Class

Public Enum XlWindowState
    xlMaximized = -4137
    xlMinimized = -4140
    xlNormal = -4143
End Enum

Public Enum XlBordersIndex
    xlDiagonalDown = 5
    xlDiagonalUp = 6
    xlEdgeLeft = 7
    xlEdgeTop = 8
    xlEdgeBottom = 9
    xlEdgeRight = 10
    xlInsideVertical = 11
    xlInsideHorizontal = 12
End Enum

Public Enum XlLineStyle
    xlContinuous = 1
    xlDash = -4115
    xlDashDot = 4
    xlDashDotDot = 5
    xlDot = -4118
    xlDouble = -4119
    xlSlantDashDot = 13
    xlLineStyleNone = -4142
End Enum

Public Enum XlBorderWeight
    xlHairline = 1
    xlThin = 2
    xlMedium = -4138
    xlThick = 4
End Enum

Public Enum XlColorIndex
    xlColorIndexAutomatic = -4105
    xlColorIndexNone = -4142
End Enum

Public Enum XlPictureAppearance
    xlScreen = 1
    xlPrinter = 2
End Enum

Public Enum XlCopyPictureFormat
    xlPicture = -4147
    xlBitmap = 2
End Enum
