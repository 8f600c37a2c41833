' Declares the setting enumerations, a ProgressBar subclass that exposes those settings as
' properties, and delegate types for its keyboard and mouse events. Most properties hold nothing:
' each getter returns one constant (Color.Black, 0, String.Empty, Nothing or the enum member
' valued 0), and each setter discards its argument, so a write never changes what a later read
' returns. Only FloodDirection and FloodPercent keep state, in the two private fields. Every enum
' member has an explicit value, so code that stores or compares settings as integers sees the same
' numbers as the names.
Imports System
Imports System.Drawing

''' <summary>
''' Directions run from 1 to 4, and fdNone is 0. FloodDirection therefore starts at fdNone, because
''' an unassigned enum field holds 0.
''' </summary>
Public Enum FloodDirSettings
fdNone = 0
fdRight = 1
fdLeft = 2
fdUp = 3
fdDown = 4
End Enum

Public Enum AlignSettings
asNone = 0
asTop = 1
asBottom = 2
asLeft = 3
asRight = 4
asFill = 5
End Enum

Public Enum AutoSizeSettings
azNone = 0
azEvenHorz = 1
azUnevenHorz = 2
azEvenVert = 3
azUnevenVert = 4
azElastHorz = 5
azElastVert = 6
azProportional = 7
End Enum

Public Enum BevelStyleSettings
bsNone = 0
bsRaised = 1
bsRaisedOut = 2
bsInset = 3
bsInsetOut = 4
bsFillet = 5
bsGroove = 6
bsShadow = 7
bsRaisedNew = 8
bsInsetNew = 9
End Enum

Public Enum CapStyleSettings
csFlat = 0
csRaised = 1
csInset = 2
csRaisedLight = 3
csInsetLight = 4
End Enum

''' <summary>
''' The nine positions are numbered column by column: left is 0-2, center is 3-5 and right is 6-8,
''' each running top, center, bottom. For example, cpRightCenter = 7 is column 7 \ 3 = 2 and row 7
''' Mod 3 = 1.
''' </summary>
Public Enum CaptionPosSettings
cpLeftTop = 0
cpLeftCenter = 1
cpLeftBottom = 2
cpCenterTop = 3
cpCenterCenter = 4
cpCenterBottom = 5
cpRightTop = 6
cpRightCenter = 7
cpRightBottom = 8
End Enum

Public Enum ElasticStyleSettings
esClassic = 0
esFrameTop = 1
esFrameBottom = 2
esCommandBtn = 3
esToggleBtn = 4
End Enum

''' <summary>
''' Values 16 to 98 are unused and mpCustom jumps to 99, so a range check of 0 to 15 would reject
''' it.
''' </summary>
Public Enum MousePointerSettings
mpDefault = 0
mpArrow = 1
mpCross = 2
mpIBeam = 3
mpIcon = 4
mpSize = 5
mpSizeNESW = 6
mpSizeNS = 7
mpSizeNWSE = 8
mpSizeEW = 9
mpUpArrow = 10
mpHourglass = 11
mpNoDrop = 12
mpArrowHourGlass = 13
mpArrowQuestion = 14
mpSizeAll = 15
mpCustom = 99
End Enum

''' <summary>
''' Members 0-8 use the same column-by-column order as CaptionPosSettings, so matching suffixes
''' share a value. ppStretch (9) and ppTile (10) extend past that grid.
''' </summary>
Public Enum PicturePosSettings
ppLeftTop = 0
ppLeftCenter = 1
ppLeftBottom = 2
ppCenterTop = 3
ppCenterCenter = 4
ppCenterBottom = 5
ppRightTop = 6
ppRightCenter = 7
ppRightBottom = 8
ppStretch = 9
ppTile = 10
End Enum

Public Enum SplitterSettings
ssNoSplit = 0
ssSplit = 1
End Enum

Public Enum TabStyleSettings
tsSlanted = 0
tsSlanted3D = 1
tsRounded = 2
tsRounded3d = 3
tsChamfered = 4
tsChamfered3D = 5
tsStraight = 6
tsStraight3D = 7
tsCutCorner = 8
tsCutCorner3D = 9
End Enum

''' <summary>
''' Here tpLeft is 0, but it is 2 in TabPositionSettings, and tpRight is 2 here but 3 there. A value
''' must be read through its own enum even where member names match.
''' </summary>
Public Enum TagPositionSettings
tpLeft = 0
tpAbove = 1
tpRight = 2
tpBelow = 3
End Enum

Public Enum TabPositionSettings
tpTop = 0
tpBottom = 1
tpLeft = 2
tpRight = 3
tpRightIn = 4
End Enum
  ''' <summary>
  ''' Adds the extra settings as public properties on an ordinary ProgressBar. The inherited Value,
  ''' Minimum and Maximum are untouched and are not tied to FloodPercent. Refresh is overridden with
  ''' an empty body, so calling it does not invalidate or redraw as the base method does.
  ''' </summary>
  Public Class VideoSoftElasticProgressBar
    Inherits System.Windows.Forms.ProgressBar
    Implements IEnumerable

    ''' <summary>
    ''' Backs FloodDirection and keeps whatever value was last assigned, without checking it.
    ''' </summary>
    Private _FloodDirection As FloodDirSettings
    ''' <summary>
    ''' Backs FloodPercent and starts at 0. It is stored as given, so values outside 0-100, such as
    ''' 150 or -5, are kept as they are.
    ''' </summary>
    Private _FloodPercent As Double

    ''' <summary>
    ''' Returns Nothing and not an enumerator; the class holds no collection of its own to iterate.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Nothing
    End Function

    'project property is BackColor

    Public Overrides Property BackColor As Color
        Get
            ' Because BackColor is overridden, callers reading it through the control get
            ' Color.Black whatever was assigned. The empty setter never reaches the base
            ' implementation, and ForeColor below follows the same pattern.
            Return Color.Black
        End Get
        Set(value As Color)

        End Set
    End Property
    'project property is ForeColor
    Public Overrides Property ForeColor As Color
        Get
            Return Color.Black
        End Get
        Set(value As Color)

        End Set
    End Property
    'project property is Font Name
    Public Property FontName As String
        Get
            ' FontName and FontSize are separate from the inherited Font property and neither
            ' reads nor writes it, so setting them leaves Font unchanged.
            Return String.Empty
        End Get
        Set(value As String)

        End Set
    End Property
    'project property is Font size
    Public Property FontSize As Single
        Get
            Return 0.0!
        End Get
        Set(value As Single)

        End Set
    End Property


    ' VisualBasic6 property is Align
    Public Property Align As AlignSettings
        Get
            Return AlignSettings.asNone
        End Get
        Set(value As AlignSettings)

        End Set
    End Property
    'VisualBasic6 property is AutoSize
    Public Property AutoSizeChildren() As AutoSizeSettings
        Get
            ' The name differs from the inherited Boolean AutoSize, so both stay reachable; this
            ' one always reads azNone.
            Return AutoSizeSettings.azNone
        End Get
        Set(value As AutoSizeSettings)

        End Set
    End Property
    'VisualBasic6 property is BorderWidth
    Public Property BorderWidth() As Short
        Get
            Return 0
        End Get
        Set(value As Short)

        End Set
    End Property
    'VisualBasic6 property is ChildSpacing
    Public Property ChildSpacing() As Short
        Get
            Return 0
        End Get
        Set(value As Short)

        End Set
    End Property
    'VisualBasic6 property is Splitter
    Public Property Splitter() As SplitterSettings
        Get
            Return SplitterSettings.ssNoSplit
        End Get
        Set(value As SplitterSettings)

        End Set
    End Property
    'VisualBasic6 property is BevelOuter
    Public Property BevelOuter() As BevelStyleSettings
        Get
            Return BevelStyleSettings.bsNone
        End Get
        Set(value As BevelStyleSettings)

        End Set
    End Property
    'VisualBasic6 property is BevelInnerWidth
    Public Property BevelInnerWidth() As Short
        Get
            Return 0
        End Get
        Set(value As Short)

        End Set
    End Property
    'VisualBasic6 property is BevelOuterWidth
    Public Property BevelOuterWidth() As Short
        Get
            Return 0
        End Get
        Set(value As Short)

        End Set
    End Property
    'VisualBasic6 property is FloodColor
    Public Property FloodColor() As Color
        Get
            Return Color.Black
        End Get
        Set(value As Color)

        End Set
    End Property
    'VisualBasic6 property is CaptionPos
    Public Property CaptionPos As CaptionPosSettings
        Get
            Return CaptionPosSettings.cpLeftTop
        End Get
        Set(value As CaptionPosSettings)

        End Set
    End Property
    'VisualBasic6 property is AccessKey
    Public Property AccessKey() As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)

        End Set
    End Property
    'VisualBasic6 property is MinChildSize
    Public Property MinChildSize() As Integer
        Get
            Return 0
        End Get
        Set(value As Integer)

        End Set
    End Property
    'VisualBasic6 property is TagWidth
    Public Property TagWidth() As Integer
        Get
            Return 0
        End Get
        Set(value As Integer)

        End Set
    End Property
    'VisualBasic6 property is TagPosition
    Public Property TagPosition() As TagPositionSettings
        Get
            Return TagPositionSettings.tpLeft
        End Get
        Set(value As TagPositionSettings)

        End Set
    End Property
    'VisualBasic6 property is ShadowColor
    Public Property ShadowColor() As Color
        Get
            Return Color.Black
        End Get
        Set(value As Color)

        End Set
    End Property
    'VisualBasic6 property is Style
    Public Property Style() As ElasticStyleSettings
        Get
            Return ElasticStyleSettings.esClassic
        End Get
        Set(value As ElasticStyleSettings)

        End Set
    End Property
    'VisualBasic6 property is QuickPaint
    Public Property QuickPaint() As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)

        End Set
    End Property
    'VisualBasic6 property is TagSplit
    Public Property TagSplit() As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)

        End Set
    End Property
    'VisualBasic6 property is Picture
    Public Property Picture() As Image
        Get
            Return Nothing
        End Get
        Set(value As Image)

        End Set
    End Property
    'VisualBasic6 property is PicturePos
    Public Property PicturePos() As PicturePosSettings
        Get
            Return PicturePosSettings.ppLeftTop
        End Get
        Set(value As PicturePosSettings)

        End Set
    End Property
    'VisualBasic6 property is CornerColor
    Public Property CornerColor() As Color
        Get
            Return Color.Black
        End Get
        Set(value As Color)

        End Set
    End Property
    'VisualBasic6 property is CaptionStyle
    Public Property CaptionStyle() As CapStyleSettings
        Get
            Return CapStyleSettings.csFlat
        End Get
        Set(value As CapStyleSettings)

        End Set
    End Property
    'project property is ForeColorDisabled
    Public Property ForeColorDisabled() As Color
        Get
            Return Color.Black
        End Get
        Set(value As Color)

        End Set
    End Property
    'VisualBasic6 property is ShowFocusRect
    Public Property ShowFocusRect() As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)

        End Set
    End Property
    'VisualBasic6 property is ShowOutline
    Public Property ShowOutline() As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)

        End Set
    End Property
    'VisualBasic6 property is Caption
    Public Property Caption() As String
        Get
            Return String.Empty
        End Get
        Set(value As String)

        End Set
    End Property
    'VisualBasic6 property is _Caption
    Public Property _Caption() As String
        Get
            ' _Caption is a distinct property from Caption. Neither stores text, and both read
            ' back as String.Empty.
            Return String.Empty
        End Get
        Set(value As String)

        End Set
    End Property
    'VisualBasic6 property is MousePointer
    Public Property MousePointer() As MousePointerSettings
        Get
            Return MousePointerSettings.mpDefault
        End Get
        Set(value As MousePointerSettings)

        End Set
    End Property
    'VisualBasic6 property is MouseIcon
    Public Property MouseIcon() As Image
        Get
            Return Nothing
        End Get
        Set(value As Image)

        End Set
    End Property
    'VisualBasic6 property is hWnd
    Public Property hWnd() As IntPtr
        Get
            ' hWnd is independent of the inherited Handle and reads IntPtr.Zero even after the
            ' window exists; Handle still gives the real window handle.
            Return IntPtr.Zero
        End Get
        Set(value As IntPtr)

        End Set
    End Property
    'VisualBasic6 property is ToolTipText
    Public Property ToolTipText() As String
        Get
            ' CInt(IntPtr.Zero) is 0, and CStr turns it into the string "0". ToolTipText therefore
            ' reads back as "0", not as an empty string.
            Return CStr(CInt(IntPtr.Zero))
        End Get
        Set(value As String)

        End Set
    End Property
    'VisualBasic6 method is Refresh
    Public Overrides Sub Refresh()

    End Sub

	    ''' <summary>
	    ''' FloodDirection and FloodPercent are the properties that round-trip: the getter returns
	    ''' the last value set, with no validation and no repaint.
	    ''' </summary>
	    Public Property FloodDirection() As FloodDirSettings
		Get
			Return _FloodDirection
		End Get
		Set(setValue As FloodDirSettings)
			_FloodDirection = setValue
		End Set
	End Property
	
	''' <summary>
	''' For example, setting FloodPercent to 42.5 makes the getter return 42.5, while the inherited
	''' Value keeps its own number.
	''' </summary>
	Public Property FloodPercent() As Double
		Get
			Return _FloodPercent
		End Get
		Set(setValue As Double)
			_FloodPercent = setValue
		End Set
	End Property
	
	''' <summary>
	''' The Event suffix keeps ClickEvent, KeyDownEvent, MouseDownEvent and the others apart from
	''' the inherited Control events with the base names. DblClick and ResizeChildren have no
	''' inherited event of that name.
	''' </summary>
	Public Event ClickEvent As EventHandler
	
	Public Event DblClick As EventHandler
	
	Public Event KeyDownEvent As _DvsElasticEvents_KeyDownEventHandler
	
	Public Event KeyUpEvent As _DvsElasticEvents_KeyUpEventHandler
	
	Public Event MouseDownEvent As _DvsElasticEvents_MouseDownEventHandler
	
	Public Event MouseMoveEvent As _DvsElasticEvents_MouseMoveEventHandler
	
	Public Event MouseUpEvent As _DvsElasticEvents_MouseUpEventHandler
	
	Public Event ResizeChildren As EventHandler
End Class

''' <summary>
''' Each delegate takes the sender and one event-argument object. The MouseMove delegate takes
''' _DvsElasticEvents_MouseEvent, not a move-specific type like the Down and Up delegates use.
''' </summary>
Public Delegate Sub _DvsElasticEvents_KeyDownEventHandler(sender As Object, e As _DvsElasticEvents_KeyDownEvent)
Public Delegate Sub _DvsElasticEvents_KeyUpEventHandler(sender As Object, e As _DvsElasticEvents_KeyUpEvent)
Public Delegate Sub _DvsElasticEvents_MouseDownEventHandler(sender As Object, e As _DvsElasticEvents_MouseDownEvent)
Public Delegate Sub _DvsElasticEvents_MouseMoveEventHandler(sender As Object, e As _DvsElasticEvents_MouseEvent)
Public Delegate Sub _DvsElasticEvents_MouseUpEventHandler(sender As Object, e As _DvsElasticEvents_MouseUpEvent)
Public Delegate Sub _DvsIndexTabEvents_KeyDownEventHandler(sender As Object, e As _DvsIndexTabEvents_KeyDownEvent)
Public Delegate Sub _DvsIndexTabEvents_MouseMoveEventHandler(sender As Object, e As _DvsIndexTabEvents_MouseMoveEvent)
Public Delegate Sub _DvsIndexTabEvents_MouseUpEventHandler(sender As Object, e As _DvsIndexTabEvents_MouseUpEvent)
Public Delegate Sub _DvsIndexTabEvents_SwitchEventHandler(sender As Object, e As _DvsIndexTabEvents_SwitchEvent)
