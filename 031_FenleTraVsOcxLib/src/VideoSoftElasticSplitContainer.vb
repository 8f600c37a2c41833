' Presents a control derived from SplitContainer that has many formatting, layout and caption
' properties and a set of events, but keeps almost no state of its own. Nearly every getter
' returns a fixed value and every explicit setter discards its input, so reading a property after
' writing it gives the constant, not the assigned value. FloodDirection and FloodPercent are the
' exceptions, because they are auto-implemented. The overridden members never call the
' SplitContainer base.
Imports System
Imports System.Security.Permissions

''' <summary>
''' Implementing IEnumerable lets instances be passed where an enumerable is expected. GetEnumerator
''' is the only member of that contract.
''' </summary>
Public Class VideoSoftElasticSplitContainer
    Inherits SplitContainer
    Implements Collections.IEnumerable

    ''' <summary>
    ''' Returns Nothing instead of an enumerator, so no child items are exposed through this
    ''' interface.
    ''' </summary>
    Public Function GetEnumerator() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
        Return Nothing
    End Function

    ''' <summary>
    ''' Overrides the inherited BackColor without calling MyBase. Reads always return Black, and
    ''' assignments never reach the base control's stored background color.
    ''' </summary>
    Public Overrides Property BackColor As System.Drawing.Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As System.Drawing.Color)

        End Set
    End Property

    ''' <summary>
    ''' ForeColor works the same way as BackColor: it reads as Black whatever was assigned.
    ''' </summary>
    Public Overrides Property ForeColor As System.Drawing.Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As System.Drawing.Color)

        End Set
    End Property

    ''' <summary>
    ''' FontName and FontSize are separate from the inherited Font property. They read as an empty
    ''' string and 0, and they leave the control's actual font unchanged.
    ''' </summary>
    Public Property FontName As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property FontSize As Single
        Get
            Return 0
        End Get
        Set(ByVal value As Single)

        End Set
    End Property

    ''' <summary>
    ''' Align, AutoSizeChildren and Splitter return the fixed members asNone, azNone and ssNoSplit.
    ''' Setting them changes neither docking nor the base splitter.
    ''' </summary>
    Public Property Align As AlignSettings
        Get
            Return AlignSettings.asNone
        End Get
        Set(ByVal value As AlignSettings)

        End Set
    End Property

    Public Property AutoSizeChildren As AutoSizeSettings
        Get
            Return AutoSizeSettings.azNone
        End Get
        Set(ByVal value As AutoSizeSettings)

        End Set
    End Property

    ''' <summary>
    ''' Each Short width or spacing property reads 0 whatever is assigned, so layout arithmetic
    ''' built on them sees zero.
    ''' </summary>
    Public Property BorderWidth As Short
        Get
            Return 0
        End Get
        Set(ByVal value As Short)

        End Set
    End Property

    Public Property ChildSpacing As Short
        Get
            Return 0
        End Get
        Set(ByVal value As Short)

        End Set
    End Property

    Public Property Splitter As SplitterSettings
        Get
            Return SplitterSettings.ssNoSplit
        End Get
        Set(ByVal value As SplitterSettings)

        End Set
    End Property

    Public Property BevelOuter As BevelStyleSettings
        Get
            Return BevelStyleSettings.bsNone
        End Get
        Set(ByVal value As BevelStyleSettings)

        End Set
    End Property

    Public Property BevelInnerWidth As Short
        Get
            Return 0
        End Get
        Set(ByVal value As Short)

        End Set
    End Property

    Public Property BevelOuterWidth As Short
        Get
            Return 0
        End Get
        Set(ByVal value As Short)

        End Set
    End Property

    ''' <summary>
    ''' FloodColor, ShadowColor, CornerColor and ForeColorDisabled follow the same rule and read as
    ''' Black.
    ''' </summary>
    Public Property FloodColor As System.Drawing.Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As System.Drawing.Color)

        End Set
    End Property

    Public Property CaptionPos As CaptionPosSettings
        Get
            Return CaptionPosSettings.cpLeftTop
        End Get
        Set(ByVal value As CaptionPosSettings)

        End Set
    End Property

    Public Property AccessKey As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' MinChildSize is unrelated to the base Panel1MinSize and Panel2MinSize. It reads 0 and
    ''' enforces no minimum.
    ''' </summary>
    Public Property MinChildSize As Integer
        Get
            Return 0
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Public Property TagWidth As Integer
        Get
            Return 0
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Public Property TagPosition As TagPositionSettings
        Get
            Return TagPositionSettings.tpLeft
        End Get
        Set(ByVal value As TagPositionSettings)

        End Set
    End Property

    Public Property ShadowColor As System.Drawing.Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As System.Drawing.Color)

        End Set
    End Property

    Public Property Style As ElasticStyleSettings
        Get
            Return ElasticStyleSettings.esClassic
        End Get
        Set(ByVal value As ElasticStyleSettings)

        End Set
    End Property

    Public Property QuickPaint As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property TagSplit As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property Picture As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)

        End Set
    End Property

    Public Property PicturePos As PicturePosSettings
        Get
            Return PicturePosSettings.ppLeftTop
        End Get
        Set(ByVal value As PicturePosSettings)

        End Set
    End Property

    Public Property CornerColor As System.Drawing.Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As System.Drawing.Color)

        End Set
    End Property

    Public Property CaptionStyle As CapStyleSettings
        Get
            Return CapStyleSettings.csFlat
        End Get
        Set(ByVal value As CapStyleSettings)

        End Set
    End Property

    Public Property ForeColorDisabled As System.Drawing.Color
        Get
            Return Color.Black
        End Get
        Set(ByVal value As System.Drawing.Color)

        End Set
    End Property

    Public Property ShowFocusRect As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property ShowOutline As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Property Caption As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    ''' <summary>
    ''' Caption and _Caption are distinct properties that each read as an empty string. Neither is
    ''' linked to the other or to the inherited Text.
    ''' </summary>
    Public Property _Caption As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property MousePointer As MousePointerSettings
        Get
            Return MousePointerSettings.mpDefault
        End Get
        Set(ByVal value As MousePointerSettings)

        End Set
    End Property

    Public Property MouseIcon As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Drawing.Image)

        End Set
    End Property

    ''' <summary>
    ''' hWnd has no access modifier, so it is Public by default. It always reads IntPtr.Zero, while
    ''' the inherited Handle keeps the real window handle.
    ''' </summary>
    Property hWnd As IntPtr
        Get
            Return IntPtr.Zero
        End Get
        Set(ByVal value As IntPtr)

        End Set
    End Property

    Property ToolTipText As String
        Get
            ' CInt turns IntPtr.Zero into the Integer 0, and CStr makes that the text "0", so
            ' ToolTipText reads "0" rather than an empty string.
            Return CStr(CInt(IntPtr.Zero))
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    ''' <summary>
    ''' This empty override does not call MyBase.Refresh, so calling Refresh neither invalidates nor
    ''' repaints the control or its children.
    ''' </summary>
    Public Overrides Sub Refresh()
    End Sub

    ''' <summary>
    ''' Being auto-implemented, FloodDirection and FloodPercent keep the last assigned value.
    ''' FloodPercent starts at 0, and nothing here limits its range.
    ''' </summary>
    Property FloodDirection As FloodDirSettings

    Property FloodPercent As Double

    ''' <summary>
    ''' Nothing in this class raises these events. ClickEvent, KeyDownEvent and the others exist
    ''' alongside the inherited Click and KeyDown events, so handlers attached to one set are not
    ''' called for the other.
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
