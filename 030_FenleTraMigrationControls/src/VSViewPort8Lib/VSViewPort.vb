' A Windows Forms control exposing scrolling, virtual-area and focus-tracking members that keeps
' no state. Each setter discards its value, and each getter returns a fixed value: False, zero, an
' empty string, Color.Black, Nothing or one chosen enum member. The class has no methods or
' events, so scrolling and focus following cannot be driven through it.
Namespace VSViewPort8Lib
Public Class VSViewPort
    Inherits control


    ''' <summary>
    ''' Not declared Overrides, this hides Control.Enabled only for VSViewPort-typed callers, who
    ''' always read False. A Control reference reaches the real base property.
    ''' </summary>
    Public Property Enabled As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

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
    ''' This overrides Control.BackColor, so every reader, including one holding a Control
    ''' reference, sees Color.Black, and assignments are dropped.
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

    Public Property AutoScroll As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' VirtualWidth and VirtualHeight read 0. Code computing the scrollable range as VirtualWidth -
    ''' Width with Width = 300 therefore gets -300.
    ''' </summary>
    Public Property VirtualWidth As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    Public Property VirtualHeight As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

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

    Public Property MouseScroll As Boolean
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

    Public Property FocusTrack As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' The focus margins read 0 whatever was set, and FocusTrack reads False.
    ''' </summary>
    Public Property FocusMarginLeft As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

    Public Property FocusMarginTop As Double
        Get
            Return 0
        End Get
        Set(ByVal value As Double)
        End Set
    End Property

#Region " MS Accessibility Properties  "
    ''' <summary>
    ''' Like Enabled, the accessibility properties that Control also declares are hidden only for
    ''' VSViewPort-typed callers. Through a Control reference the base values are read and kept.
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

    Public Property AccessibleValue As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Typed Object and returning Nothing, this hides the enum-typed Control.AccessibleRole only
    ''' when reached through a VSViewPort reference.
    ''' </summary>
    Public Property AccessibleRole As Object
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property
#End Region

End Class

End Namespace
