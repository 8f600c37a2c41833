' Plain stand-in for VB PowerPacks' printing compatibility library: the VB6 Printer object and
' PrintForm. No printer is driven here. The Printer keeps the settings its callers make, moves
' its pen as VB6 does, measures text with the set font and records what is printed as text.
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Public Enum PrintOption
            CompatibleModeClientAreaOnly = 4
        End Enum

        ''' <summary>The form last handed over, as the stand-in has no printer to send it to.</summary>
        Public Property Form As Form

        ''' <summary>
        ''' Prints nothing and ignores printFormOption, unlike the PowerPacks PrintForm, which
        ''' prints the form; here the form is only kept in Form.
        ''' </summary>
        Public Sub Print(frm As Form, printFormOption As PrintOption)
            Form = frm
        End Sub
    End Class

End Namespace

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    Public Class Printer
        Private ReadOnly _document As New System.Text.StringBuilder

        Public Property ColorMode As Short = 1
        Public Property Copies As Short = 1
        Public Property CurrentX As Single
        Public Property CurrentY As Single
        ''' <summary>
        ''' Fixed empty, where the real property gives the printer's name.
        ''' </summary>
        Public ReadOnly Property DeviceName As String = ""
        Public Property DocumentName As String = "document"
        Public Property Duplex As Short = 1
        Public Property DrawStyle As Short
        Public Property DrawWidth As Short = 1
        Public Property FillColor As Integer
        Public Property FillStyle As Short = 1
        Public Property Font As Font = SystemFonts.DefaultFont
        Public Property ForeColor As Integer
        Public Property Height As Integer = 16838
        Public ReadOnly Property IsDefaultPrinter As Boolean = True
        Public Property Orientation As Short = 1
        Public ReadOnly Property Page As Short = 1
        Public Property PaperBin As Short = 7
        Public Property PaperSize As Short = 9
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrintFileName As String = ""
        Public Property PrintQuality As Short = -4
        Public Property RightToLeft As Boolean
        Public Property ScaleHeight As Single = 16838
        Public Property ScaleLeft As Single
        Public Property ScaleMode As Short = 1
        Public Property ScaleTop As Single
        Public Property ScaleWidth As Single = 11906
        Public ReadOnly Property TwipsPerPixelX As Single = 15
        Public ReadOnly Property TwipsPerPixelY As Single = 15
        Public Property Width As Integer = 11906
        Public Property FontTransparent As Boolean = True

        ''' <summary>The text printed on the document not yet ended.</summary>
        Public ReadOnly Property Document As String
            Get
                Return _document.ToString()
            End Get
        End Property

        Public ReadOnly Property FontCount As Short
            Get
                Return CShort(FontFamily.Families.Length)
            End Get
        End Property

        Public Property FontBold As Boolean
            Get
                Return Font.Bold
            End Get
            Set(value As Boolean)
                SetStyle(FontStyle.Bold, value)
            End Set
        End Property

        Public Property FontItalic As Boolean
            Get
                Return Font.Italic
            End Get
            Set(value As Boolean)
                SetStyle(FontStyle.Italic, value)
            End Set
        End Property

        Public Property FontStrikethru As Boolean
            Get
                Return Font.Strikeout
            End Get
            Set(value As Boolean)
                SetStyle(FontStyle.Strikeout, value)
            End Set
        End Property

        Public Property FontUnderline As Boolean
            Get
                Return Font.Underline
            End Get
            Set(value As Boolean)
                SetStyle(FontStyle.Underline, value)
            End Set
        End Property

        Public Property FontName As String
            Get
                Return Font.Name
            End Get
            Set(value As String)
                Font = New Font(value, Font.Size, Font.Style)
            End Set
        End Property

        Public Property FontSize As Single
            Get
                Return Font.Size
            End Get
            Set(value As Single)
                Font = New Font(Font.FontFamily, value, Font.Style)
            End Set
        End Property

        Private Sub SetStyle(style As FontStyle, value As Boolean)
            Font = New Font(Font, If(value, Font.Style Or style, Font.Style And Not style))
        End Sub

        Public Sub Circle(x As Single, y As Single, radius As Single, color As Integer, startAngle As Single, endAngle As Single, aspect As Single)
            Circle(False, x, y, radius, color, startAngle, endAngle, aspect)
        End Sub

        ''' <summary>
        ''' Draws nothing, unlike the PowerPacks Printer. Only the pen moves to the centre, which is
        ''' also where the real Circle leaves CurrentX and CurrentY.
        ''' </summary>
        Public Sub Circle(relativeStart As Boolean, x As Single, y As Single, radius As Single, color As Integer, startAngle As Single, endAngle As Single, aspect As Single)
            MoveTo(relativeStart, x, y)
        End Sub

        Public Sub Line(x2 As Single, y2 As Single)
            MoveTo(False, x2, y2)
        End Sub

        ''' <summary>
        ''' Draws no line or box and ignores x1, y1, colour, box and fill. As with the real Line,
        ''' the pen is left at the end point.
        ''' </summary>
        Public Sub Line(x1 As Single, y1 As Single, x2 As Single, y2 As Single, color As Integer, box As Boolean, fill As Boolean)
            MoveTo(False, x2, y2)
        End Sub

        Public Sub Line(relativeStart As Boolean, x1 As Single, y1 As Single, relativeEnd As Boolean, x2 As Single, y2 As Single, color As Integer, box As Boolean, fill As Boolean)
            MoveTo(relativeStart, x1, y1)
            MoveTo(relativeEnd, x2, y2)
        End Sub

        ''' <summary>
        ''' Sets no point; only the pen moves to it.
        ''' </summary>
        Public Sub PSet(x As Single, y As Single)
            MoveTo(False, x, y)
        End Sub

        Public Sub PSet(x As Single, y As Single, color As Integer)
            MoveTo(False, x, y)
        End Sub

        Public Sub PSet(relativeStart As Boolean, x As Single, y As Single, color As Integer)
            MoveTo(relativeStart, x, y)
        End Sub

        Private Sub MoveTo(relative As Boolean, x As Single, y As Single)
            CurrentX = If(relative, CurrentX + x, x)
            CurrentY = If(relative, CurrentY + y, y)
        End Sub

        ''' <summary>
        ''' Empty body, where the real PaintPicture draws the image on the page.
        ''' </summary>
        Public Sub PaintPicture(picture As Image, x1 As Single, y1 As Single, width1 As Single, height1 As Single, x2 As Single, y2 As Single, width2 As Single, height2 As Single)
        End Sub

        ''' <summary>Prints the values side by side and ends the line, as VB6's Print does.</summary>
        Public Sub Print(ParamArray args As Object())
            Write(args)
            _document.AppendLine()
            CurrentX = ScaleLeft
            CurrentY += TextHeight("X")
        End Sub

        Public Sub Write(ParamArray args As Object())
            Dim text = String.Concat(args.Select(Function(a) Convert.ToString(a)))
            _document.Append(text)
            CurrentX += TextWidth(text)
        End Sub

        Public Sub NewPage()
            _document.Append(vbFormFeed)
            _Page = CShort(_Page + 1)
            CurrentX = ScaleLeft
            CurrentY = ScaleTop
        End Sub

        ''' <summary>
        ''' Sends nothing to a printer, unlike the real EndDoc, which prints the pages. Here the
        ''' recorded text is thrown away and the page count reset, as KillDoc does.
        ''' </summary>
        Public Sub EndDoc()
            KillDoc()
        End Sub

        Public Sub KillDoc()
            _document.Clear()
            _Page = 1
            CurrentX = ScaleLeft
            CurrentY = ScaleTop
        End Sub

        Public Sub Scale()
            ScaleMode = 1
            ScaleLeft = 0
            ScaleTop = 0
            ScaleWidth = Width
            ScaleHeight = Height
        End Sub

        Public Sub Scale(x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            ScaleMode = 0
            ScaleLeft = x1
            ScaleTop = y1
            ScaleWidth = x2 - x1
            ScaleHeight = y2 - y1
        End Sub

        Public Function ScaleX(value As Single, fromScale As Short, toScale As Short) As Single
            Return value * TwipsPer(fromScale, True) / TwipsPer(toScale, True)
        End Function

        Public Function ScaleY(value As Single, fromScale As Short, toScale As Short) As Single
            Return value * TwipsPer(fromScale, False) / TwipsPer(toScale, False)
        End Function

        Public Function TextWidth(text As String) As Single
            Return MeasurePixels(text).Width * TwipsPerPixelX / TwipsPer(ScaleMode, True)
        End Function

        Public Function TextHeight(text As String) As Single
            Return MeasurePixels(text).Height * TwipsPerPixelY / TwipsPer(ScaleMode, False)
        End Function

        Private Function MeasurePixels(text As String) As Size
            Return TextRenderer.MeasureText(text, Font)
        End Function

        ''' <summary>Twips in one unit of a VB6 scale mode; user scale (0) is taken from the scale set.</summary>
        Private Function TwipsPer(mode As Short, horizontal As Boolean) As Single
            Select Case mode
                Case 0 : Return If(horizontal, Width / ScaleWidth, Height / ScaleHeight)
                Case 2 : Return 20
                Case 3 : Return If(horizontal, TwipsPerPixelX, TwipsPerPixelY)
                Case 4 : Return If(horizontal, 120, 240)
                Case 5 : Return 1440
                Case 6 : Return 1440 / 25.4F
                Case 7 : Return 1440 / 2.54F
                Case Else : Return 1
            End Select
        End Function
    End Class

End Namespace
