' A Windows Forms control that exposes document, page, drawing, tagging, preview and scrolling
' members but keeps no state. Each property setter discards its value. Each getter returns a fixed
' constant, such as an empty string, zero, False, Color.Black, Nothing or one chosen enum member;
' the Font getter returns the inherited base font. Every method body is empty. StartDoc, NewPage,
' SaveDoc and the rest can be called in any order or number of times, with no output and no
' errors. The second class only carries four public mouse-down fields.
Namespace VSPrinter8Lib
Public Class VSPrinter
    Inherits control


    ''' <summary>
    ''' This is not declared Overrides, so it hides Control.Enabled only for callers typed as
    ''' VSPrinter, and those always read False. Code holding a Control reference still reads and
    ''' sets the real base Enabled.
    ''' </summary>
    Public Property Enabled As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' BorderStyle, Appearance and MousePointer each return one fixed member of their setting
    ''' types, so code that branches on the current style always takes the same branch, whatever was
    ''' assigned.
    ''' </summary>
    Public Property BorderStyle As BorderStyleSettings
        Get
            Return BorderStyleSettings.bsNone
        End Get
        Set(ByVal value As BorderStyleSettings)
        End Set
    End Property

    Public Property Appearance As AppearanceSettings
        Get
            Return AppearanceSettings.apFlat
        End Get
        Set(ByVal value As AppearanceSettings)
        End Set
    End Property

    ''' <summary>
    ''' Unlike Enabled, this overrides Control.BackColor, so every reader, including one holding a
    ''' Control reference, sees Color.Black, and assignments made through either reference are
    ''' dropped.
    ''' </summary>
    Public Overrides Property BackColor As Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As Color)
        End Set
    End Property

    Public Property MousePointer As MousePointerSettings
        Get
            Return MousePointerSettings.mpDefault
        End Get
        Set(ByVal value As MousePointerSettings)
        End Set
    End Property

    ''' <summary>
    ''' This overrides Control.Font, so every reader, including one holding a Control reference,
    ''' gets the inherited base font. Assignments are discarded, so the base font never changes.
    ''' </summary>
    Public Overrides Property Font As Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As Font)
        End Set
    End Property

    ''' <summary>
    ''' Orientation always reads orPortrait, so a landscape setting made before printing cannot be
    ''' read back.
    ''' </summary>
    Public Property Orientation As OrientationSettings
        Get
            Return OrientationSettings.orPortrait
        End Get
        Set(ByVal value As OrientationSettings)
        End Set
    End Property

    ''' <summary>
    ''' Returning Nothing gives the default value of PaperSizeSettings: the zero value if that type
    ''' is an enum or structure, or a null reference if it is a class.
    ''' </summary>
    Public Property PaperSize As PaperSizeSettings
        Get
            Return Nothing
        End Get
        Set(ByVal value As PaperSizeSettings)
        End Set
    End Property

    Public Property DefaultDevice As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' PageWidth and PageHeight read 0. Centering content at (PageWidth - w) / 2 with w = 1440
    ''' therefore gives -720, a position left of the page origin.
    ''' </summary>
    Public Property PageWidth As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    Public Property PageHeight As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    ''' <summary>
    ''' Zoom reads 0 whatever was set. Scaling by Zoom / 100 yields 0, and dividing a positive
    ''' Double by Zoom gives positive infinity rather than an exception.
    ''' </summary>
    Public Property Zoom As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    Public Property PhysicalPage As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' All five color properties read Color.Black regardless of assignment. Saving PenColor,
    ''' changing it and restoring it therefore always hands back black.
    ''' </summary>
    Public Property EmptyColor As Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As Color)
        End Set
    End Property

    Public Property BrushColor As Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As Color)
        End Set
    End Property

    Public Property PenColor As Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As Color)
        End Set
    End Property

    Public Property TextColor As Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As Color)
        End Set
    End Property

    Public Property HdrColor As Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As Color)
        End Set
    End Property

    ''' <summary>
    ''' The four scroll step sizes read 0, so a caller that advances a position by LargeChangeVert
    ''' leaves it unchanged.
    ''' </summary>
    Public Property LargeChangeHorz As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    Public Property LargeChangeVert As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    Public Property SmallChangeHorz As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    Public Property SmallChangeVert As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    Public Property Track As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property ProportionalBars As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' ScrollLeft and ScrollTop read 0, so saving and restoring a scroll position always returns
    ''' the origin.
    ''' </summary>
    Public Property ScrollLeft As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    Public Property ScrollTop As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    ''' <summary>
    ''' The margin, indent, spacing and position properties are typed Object, so they accept numbers
    ''' or strings alike. Their getters return Nothing, which CDbl or CInt turn into 0; for example,
    ''' CDbl(MarginLeft) + 720 gives 720.
    ''' </summary>
    Public Property MarginLeft As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property MarginTop As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property MarginRight As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property MarginBottom As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property IndentLeft As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property IndentRight As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property IndentFirst As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property IndentTab As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property LineSpacing As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    ''' <summary>
    ''' Columns reads 0, so a loop such as For c = 1 To Columns runs no iterations.
    ''' </summary>
    Public Property Columns As Short
        Get
            Return 0
        End Get
        Set(ByVal value As Short)
        End Set
    End Property

    Public Property ColumnSpacing As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    ''' <summary>
    ''' ShowGuides always reads gdHide.
    ''' </summary>
    Public Property ShowGuides As ShowGuideSettings
        Get
            Return ShowGuideSettings.gdHide
        End Get
        Set(ByVal value As ShowGuideSettings)
        End Set
    End Property

    Public Property MarginHeader As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property MarginFooter As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property SpaceBefore As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property SpaceAfter As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    ''' <summary>
    ''' Action is write-only. Assigning it compiles and has no effect, and reading it is a
    ''' compile-time error, so no caller can check the last action given.
    ''' </summary>
    Public WriteOnly Property Action As ActionSettings
        Set(ByVal value As ActionSettings)
        End Set
    End Property

    ''' <summary>
    ''' BrushStyle and PenStyle read their solid members regardless of assignment.
    ''' </summary>
    Public Property BrushStyle As BrushStyleSettings
        Get
            Return BrushStyleSettings.bsSolid
        End Get
        Set(ByVal value As BrushStyleSettings)
        End Set
    End Property

    Public Property PenStyle As PenStyleSettings
        Get
            Return PenStyleSettings.psSolid
        End Get
        Set(ByVal value As PenStyleSettings)
        End Set
    End Property

    ''' <summary>
    ''' PenWidth is Object like the margins; its Nothing converts to 0 under CDbl.
    ''' </summary>
    Public Property PenWidth As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    ''' <summary>
    ''' X1, Y1, X2 and Y2 share nothing with DrawLine's parameters of the same names. A DrawLine
    ''' call that omits X2 and Y2 receives Nothing for them, not the values assigned here.
    ''' </summary>
    Public Property X1 As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property Y1 As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property X2 As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property Y2 As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    ''' <summary>
    ''' PreviewPage reads 0 even right after being set to 3, so stepping pages with PreviewPage += 1
    ''' assigns 1 every time.
    ''' </summary>
    Public Property PreviewPage As Short
        Get
            Return 0
        End Get
        Set(ByVal value As Short)
        End Set
    End Property

    ''' <summary>
    ''' PageCount is read-only and returns 0. A loop For p = 1 To PageCount never runs, and a
    ''' PageCount &gt; 0 test is always False.
    ''' </summary>
    Public ReadOnly Property PageCount As Short
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' PageBorder always reads pbNone.
    ''' </summary>
    Public Property PageBorder As PageBorderSettings
        Get
            Return PageBorderSettings.pbNone
        End Get
        Set(ByVal value As PageBorderSettings)
        End Set
    End Property

    ''' <summary>
    ''' Header and Footer read an empty string, so concatenating onto the current header starts from
    ''' nothing each time.
    ''' </summary>
    Public Property Header As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Footer As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' HdrFont returns Nothing, a null reference because Font is a class. Unlike Font, reading a
    ''' member such as HdrFont.Size therefore throws NullReferenceException.
    ''' </summary>
    Public Property HdrFont As Font
        Get
            Return Nothing
        End Get
        Set(ByVal value As Font)
        End Set
    End Property

    ''' <summary>
    ''' Paragraph is write-only, and the text assigned is dropped. Nothing accumulates, which is why
    ''' PageCount still reads 0 after any number of paragraphs.
    ''' </summary>
    Public WriteOnly Property Paragraph As String
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' CurrentX and CurrentY return Nothing, so CDbl(CurrentY) is 0 even after text has been sent
    ''' through Paragraph.
    ''' </summary>
    Public Property CurrentX As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property CurrentY As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    ''' <summary>
    ''' ZoomMax, ZoomMin and ZoomStep all read 0. Clamping with Math.Max(ZoomMin, Math.Min(ZoomMax,
    ''' z)) therefore yields 0: for z = 150, Min(0, 150) = 0 and Max(0, 0) = 0.
    ''' </summary>
    Public Property ZoomMax As Short
        Get
            Return 0
        End Get
        Set(ByVal value As Short)
        End Set
    End Property

    Public Property ZoomMin As Short
        Get
            Return 0
        End Get
        Set(ByVal value As Short)
        End Set
    End Property

    Public Property ZoomStep As Short
        Get
            Return 0
        End Get
        Set(ByVal value As Short)
        End Set
    End Property

    ''' <summary>
    ''' Preview and AutoRTF read False regardless of assignment.
    ''' </summary>
    Public Property Preview As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property AutoRTF As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' TableSep reads an empty string, so splitting a row on it does not separate any cells.
    ''' </summary>
    Public Property TableSep As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property TableBorder As TableBorderSettings
        Get
            Return TableBorderSettings.tbNone
        End Get
        Set(ByVal value As TableBorderSettings)
        End Set
    End Property

    ''' <summary>
    ''' FileName is independent of the FileName parameters of SaveDoc and LoadDoc, and always reads
    ''' empty.
    ''' </summary>
    Public Property FileName As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' The abort caption and texts read empty strings whatever was assigned.
    ''' </summary>
    Public Property AbortCaption As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property AbortTextButton As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property AbortTextDevice As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property AbortTextPage As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' AbortWindow reads False, and AbortWindowPos reads awAppWindow.
    ''' </summary>
    Public Property AbortWindow As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property AbortWindowPos As AbortWindowPosSettings
        Get
            Return AbortWindowPosSettings.awAppWindow
        End Get
        Set(ByVal value As AbortWindowPosSettings)
        End Set
    End Property

    ''' <summary>
    ''' TablePen, TablePenLR and TablePenTB are Object-typed and return Nothing; CDbl turns each
    ''' into 0.
    ''' </summary>
    Public Property TablePen As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property TablePenLR As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Property TablePenTB As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    ''' <summary>
    ''' ZoomMode always reads zmPercentage, so callers that switch on it always take the percentage
    ''' path.
    ''' </summary>
    Public Property ZoomMode As ZoomModeSettings
        Get
            Return ZoomModeSettings.zmPercentage
        End Get
        Set(ByVal value As ZoomModeSettings)
        End Set
    End Property

    ''' <summary>
    ''' NavBar reads vpnbNone, and NavBarColor reads Color.Black like the other colors.
    ''' </summary>
    Public Property NavBar As NavBarSettings
        Get
            Return NavBarSettings.vpnbNone
        End Get
        Set(ByVal value As NavBarSettings)
        End Set
    End Property

    Public Property NavBarColor As Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As Color)
        End Set
    End Property

    ''' <summary>
    ''' ExportFormat always reads vpxPlainHTML, whatever format was assigned.
    ''' </summary>
    Public Property ExportFormat As ExportFormatSettings
        Get
            Return ExportFormatSettings.vpxPlainHTML
        End Get
        Set(ByVal value As ExportFormatSettings)
        End Set
    End Property

    ''' <summary>
    ''' URL, Navigation, NavBarMenuText and AutoLinkNavigate return empty, vpnvNone, empty and
    ''' False.
    ''' </summary>
    Public Property URL As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Navigation As NavigationSettings
        Get
            Return NavigationSettings.vpnvNone
        End Get
        Set(ByVal value As NavigationSettings)
        End Set
    End Property

    Public Property NavBarMenuText As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property AutoLinkNavigate As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property


#Region " MS Accessibility Properties  "
    ''' <summary>
    ''' These are not Overrides, so AccessibleName and AccessibleDescription hide the Control
    ''' members only for VSPrinter-typed callers, who read an empty string. A Control reference
    ''' still reaches and keeps the base values.
    ''' </summary>
    Public Property AccessibleName As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property AccessibleDescription As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Control has no AccessibleValue member, so this property exists only on this class and always
    ''' reads empty.
    ''' </summary>
    Public Property AccessibleValue As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Typed Object, this hides the enum-typed Control.AccessibleRole for VSPrinter-typed callers,
    ''' who read Nothing; through a Control reference the base role is used.
    ''' </summary>
    Public Property AccessibleRole As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' StartDoc, EndDoc and NewPage do nothing, and no open-document state is tracked. Calling
    ''' EndDoc without StartDoc, or NewPage twice, raises no error.
    ''' </summary>
    Public Sub StartDoc()

    End Sub

    Public Sub EndDoc()

    End Sub

    Public Sub NewPage()

    End Sub

    ''' <summary>
    ''' X2 and Y2 default to Nothing when omitted. The call has no effect either way.
    ''' </summary>
    Public Sub DrawLine(ByVal X1 As Object, ByVal Y1 As Object, Optional ByVal X2 As Object = Nothing, Optional ByVal Y2 As Object = Nothing)

    End Sub

    ''' <summary>
    ''' No file is written, and FromPage and ToPage are not checked, so any path or page range is
    ''' accepted silently.
    ''' </summary>
    Public Sub SaveDoc(ByVal FileName As String, Optional ByVal Compress As Object = Nothing, Optional ByVal FromPage As Object = Nothing, Optional ByVal ToPage As Object = Nothing)

    End Sub

    ''' <summary>
    ''' No file is read, so a missing or invalid path raises no exception, and Append has no effect.
    ''' </summary>
    Public Sub LoadDoc(ByVal FileName As String, Optional ByVal Append As Object = Nothing)

    End Sub

    ''' <summary>
    ''' StartOverlay and EndOverlay are not paired or checked, so Page can be any Short value.
    ''' </summary>
    Public Sub StartOverlay(ByVal Page As Short, Optional ByVal Preserve As Object = Nothing)

    End Sub

    Public Sub EndOverlay()

    End Sub

    ''' <summary>
    ''' The function has no Return statement, so Visual Basic returns the Integer default, 0, on
    ''' every call.
    ''' </summary>
    Public Function PrintDialog(ByVal DialogType As PrintDialogSettings) As Integer

    End Function

    ''' <summary>
    ''' Clear has no effect, and nothing needs resetting since no state is held.
    ''' </summary>
    Public Sub Clear()

    End Sub

    ''' <summary>
    ''' As the Default property, indexer syntax such as vsp("Total") calls FindTag and reads 0 for
    ''' any text and options. Assignments through that syntax are discarded.
    ''' </summary>
    Default Public Property FindTag(ByVal Text As String,
                              Optional ByVal CaseSensitive As Object = Nothing,
                              Optional ByVal StartPage As Object = Nothing,
                              Optional ByVal EndPage As Object = Nothing,
                              Optional ByVal StartY As Object = Nothing) As Integer
        Get
            Return 0
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    ''' <summary>
    ''' RetrieveTag reads an empty string for any rectangle, page or coordinate mode, and its setter
    ''' discards the value.
    ''' </summary>
    Public Property RetrieveTag(ByVal Left As Object,
                                                     ByVal Top As Object,
                                                     Optional ByVal Right As Object = Nothing,
                                                     Optional ByVal Bottom As Object = Nothing,
                                                     Optional ByVal Page As Object = Nothing,
                                                     Optional ByVal ClientCoords As Object = Nothing) As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    ''' <summary>
    ''' StartTag and EndTag do not track nesting, so unmatched or repeated calls raise nothing.
    ''' </summary>
    Public Sub StartTag(ByVal Text As String,
                                     Optional ByVal Left As Object = Nothing,
                                     Optional ByVal Top As Object = Nothing,
                                     Optional ByVal Right As Object = Nothing,
                                     Optional ByVal Bottom As Object = Nothing)

    End Sub

    Public Sub EndTag()

    End Sub

    ''' <summary>
    ''' First and Last are not range-checked against PageCount, and bToFront has no effect.
    ''' </summary>
    Public Sub MovePages(ByVal First As Integer, ByVal Last As Integer, ByVal bToFront As Boolean)

    End Sub

    ''' <summary>
    ''' The handler delegate type for MouseDownEvent is declared elsewhere. AfterUserZoom and
    ''' AfterUserPage use the standard EventHandler signature of sender and EventArgs.
    ''' </summary>
    Public Event MouseDownEvent As _IVSPrinterEvents_MouseDownEventHandler
    Public Event AfterUserZoom As EventHandler
    Public Event AfterUserPage As EventHandler

End Class


''' <summary>
''' Carries mouse-down data as public fields, not properties: button and shift are 16-bit integers,
''' and x and y are Single. Property-based binding or property reflection does not see these fields.
''' </summary>
Public Class _IVSPrinterEvents_MouseDownEvent
    Public button As System.Int16
    Public shift As System.Int16
    Public x As Single
    Public y As Single
End Class

End Namespace
