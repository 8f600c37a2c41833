' A WinForms Panel that takes the place of an elastic container control. It maps legacy-style
' properties onto Panel members: twip positions, OLE colors, alignment and captions. It also
' paints an optional percentage flood fill and a positioned, word-wrapped caption, and re-raises
' mouse input through its own event argument types. Several properties return fixed values and
' ignore assignments. OnPaint reads state left by the setters (FloodPercent, FloodDirection,
' FloodColor, Caption, CaptionPos, _ChildSpacing), and OnResize invalidates so the fill and
' caption are recomputed at the new size.
Imports FenleTra.Migration.Controls
Imports FenleTra.Migration.DataStore
Imports FenleTra.Migration.Globals
Imports FenleTra.Migration.UserSettings
Imports FenleTra.Migration.VB6Globals

Public Class VideoSoftElastic
    Inherits Panel
    Implements IEnumerable

    ''' <summary>
    ''' Cached alignment; the Align getter overwrites it from Dock on every read, so Dock is what
    ''' actually decides alignment.
    ''' </summary>
    Private _Align As AlignSettings = AlignSettings.asNone
    Private _AutoSizeChildren As AutoSizeSettings
    ''' <summary>
    ''' Inset in pixels between the panel edges and the caption rectangle drawn in OnPaint.
    ''' </summary>
    Protected _ChildSpacing As Short = 6
    Private _Splitter As SplitterSettings
    Private _BevelOuter As BevelStyleSettings
    Private _Visible As Boolean

#Region "IEnumerable"

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Nothing
    End Function

#End Region

#Region "From Base class Control"

    ''' <summary>
    ''' The getter converts BackColor to an OLE color integer. The setter accepts OLE values,
    ''' including system-color values, which ColorTranslator.FromOle resolves to a Color.
    ''' </summary>
    <ComponentModel.DefaultValue(GetType(Integer), "-2147483633")>
    Public Property VB6_BackColor() As Integer
        Get
            Return ColorTranslator.ToOle(BackColor)
        End Get
        Set(ByVal Value As Integer)
            BackColor = ColorTranslator.FromOle(Value)
        End Set
    End Property

    ''' <summary>
    ''' Exposes Left in twips at a fixed 15 twips per pixel. For example, Left 10 reads as 150, and
    ''' setting 100 gives 100 / 15 = 6.67, which CInt rounds to 7 pixels.
    ''' </summary>
    <ComponentModel.DefaultValue(GetType(Integer), "0")>
    Public Property VB6_Left() As Integer
        Get
            Return Left * 15
        End Get
        Set(ByVal Value As Integer)
            Left = CInt(Value / 15)
        End Set
    End Property

    Public Overloads Property FontName() As String
        Get
            Return ""
        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Property FontSize() As Single
        Get
            Return 0
        End Get
        Set(ByVal Value As Single)

        End Set
    End Property

    ''' <summary>
    ''' Repositions the panel against its siblings when alignment is fill. It resolves the container
    ''' first, and returns True without moving anything when there is no container.
    ''' </summary>
    Function SetAlign() As Boolean

        Dim ctrl As Control
        Dim statusBarHeight As Integer
        Dim parentName As String = Name

        ' ParentControl is filled from Parent only while it is unset, so a value assigned earlier
        ' wins over the current Parent.
        If (ParentControl Is Nothing) Then
            ParentControl = Parent
        End If

        If (ParentControl Is Nothing) Then
            Return True
        End If

        For Each ctrl In ParentControl.Controls
            If (TypeOf ctrl Is System.Windows.Forms.StatusStrip) Then
                statusBarHeight = ctrl.Height
            End If
        Next

        Dim l As Integer, t As Integer, w As Integer, h As Integer
        Dim r As Integer

        Dim maxLeft, maxTop As Integer

        ' Only asFill moves the panel; every other setting leaves it where it is. Only Left and
        ' Top change here, never the size.
        Select Case _Align

            ' Example: a visible sibling at Left 0 with Width 100 gives r = 100. With this panel
            ' at Left 150, w becomes 100, so the panel moves to Left 100. If no sibling edge
            ' qualifies, the panel snaps to 0 on that axis.
            Case AlignSettings.asFill

                maxLeft = 0
                maxTop = 0
                w = 0
                h = 0

                ' For each axis, the visible sibling whose far edge lies nearest before this
                ' panel's edge wins.
                For Each ctrl In ParentControl.Controls
                    ' Skipping itself and hidden siblings keeps them from constraining the
                    ' position.
                    If ctrl Is Me Or Not ctrl.Visible Then Continue For
                    r = ctrl.Left + ctrl.Width

                    ' The sibling's right edge must lie strictly left of this panel's Left, and
                    ' the largest such edge wins. Siblings count whatever their vertical position,
                    ' and an edge at or below 0 is never chosen because w starts at 0.
                    If Left > r AndAlso r > w Then
                        w = r
                    End If

                    t = ctrl.Top + ctrl.Height

                    If Top > t AndAlso t > h Then
                        h = t
                    End If
                Next

                If w > 0 Then
                    Left = w
                Else
                    Left = 0
                End If

                If h > 0 Then
                    Top = h
                Else
                    Top = 0
                End If

            Case Else
        End Select

        Return True

    End Function

#End Region
    ''' <summary>
    ''' Container whose children SetAlign measures against. Once set, it is kept even if the panel
    ''' is later moved to another parent.
    ''' </summary>
    Public Property ParentControl As Control

    <ComponentModel.DefaultValue(GetType(Integer), "0")>
    Public Overloads Property Align() As AlignSettings
        Get
            ' Re-reading Dock means a Dock change made directly on the control shows up here too.
            _Align = Dock.ToInt
            Return _Align
        End Get
        Set(Value As AlignSettings)
            ' Dock is written first, so the value takes effect on the control before it is cached.
            Dock = Value.ToInt
            _Align = Value
        End Set
    End Property

    Public Property AutoSizeChildren As AutoSizeSettings
        Get
            Return _AutoSizeChildren
        End Get
        Set(Value As AutoSizeSettings)
            _AutoSizeChildren = Value
        End Set
    End Property

    ''' <summary>
    ''' Maps to a uniform Padding on all four sides. The getter reports only Padding.Top, so a
    ''' non-uniform Padding set elsewhere reads back as its top value.
    ''' </summary>
    Public Property BorderWidth() As Int16
        Get
            Return Padding.Top
        End Get
        Set(value As Int16)
            Padding = New Padding(value)
        End Set
    End Property

    ''' <summary>
    ''' Changing this does not repaint; the new inset applies from the next paint.
    ''' </summary>
    <ComponentModel.DefaultValue(GetType(Integer), "6")>
    Public Overloads Property ChildSpacing() As Int16
        Get
            Return _ChildSpacing
        End Get
        Set(Value As Int16)
            _ChildSpacing = Value
        End Set
    End Property

    Public Overloads Property Splitter As SplitterSettings
        Get
            Return _Splitter
        End Get
        Set(Value As SplitterSettings)
            _Splitter = Value
        End Set
    End Property

    Public Property BevelOuter() As BevelStyleSettings
        Get
            Return _BevelOuter
        End Get
        Set(value As BevelStyleSettings)
            _BevelOuter = value
        End Set
    End Property

    Public Property BevelInnerWidth As Int16
        Get
            Return 0
        End Get
        Set(ByVal value As Int16)

        End Set
    End Property
    Public Property BevelOuterWidth As Int16
        Get
            Return 0
        End Get
        Set(ByVal value As Int16)

        End Set
    End Property

    ''' <summary>
    ''' The getter is the base visibility. The setter can also collapse the second pane of an
    ''' enclosing SplitContainer.
    ''' </summary>
    Overloads Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(value As Boolean)

            ' Frames are SplitContainers that have a second invisible panel.
            ' Assume we're working with that.
            Dim sc As SplitContainer = ControlManager.getParentSplitContainer(Me)

            ' Only controls whose Name contains "VSEF" (case-sensitive) touch the SplitContainer.
            ' Panel2 is collapsed when hiding and expanded when showing.
            If (Name.IndexOf("VSEF") < 0) Then
                ' We're working with a GroupBox
            Else
                If (sc IsNot Nothing) Then
                    sc.Panel2Collapsed = Not value
                End If
            End If

            ' The panel's own visibility is set in both branches, after any SplitContainer change.
            MyBase.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' No repaint on assignment; OnPaint picks up the new color the next time it runs.
    ''' </summary>
    <ComponentModel.DefaultValue(GetType(Color), "Highlight")>
    Public Overloads Property FloodColor() As Color
        Get
            Return _FloodColor
        End Get
        Set(ByVal Value As Color)
            _FloodColor = Value
        End Set
    End Property

    Private _FloodColor As Color = SystemColors.Highlight

    Private _CaptionPos As CaptionPosSettings

    ''' <summary>
    ''' The setter only stores the position and does not repaint. OnPaint turns it into text
    ''' alignment flags.
    ''' </summary>
    Public Property CaptionPos() As CaptionPosSettings
        Get
            Return _CaptionPos
        End Get
        Set(value As CaptionPosSettings)
            Dim captionHeight As Integer
            Select Case (value)
                Case CaptionPosSettings.cpCenterCenter
                    captionHeight = CInt(Height / 2)
            End Select

            _CaptionPos = value
        End Set
    End Property

    ''' <summary>
    ''' Empty accessors: the getter returns False and assignments are discarded. MinChildSize and
    ''' TagWidth below return 0 the same way.
    ''' </summary>
    <ComponentModel.DefaultValue(GetType(Boolean), "False")>
    Public Overloads Property AccessKey() As Boolean
        Get

        End Get
        Set(Value As Boolean)

        End Set
    End Property

    Public Overloads Property MinChildSize() As Integer
        Get

        End Get
        Set(Value As Integer)

        End Set
    End Property

    Public Overloads Property TagWidth() As Integer
        Get

        End Get
        Set(Value As Integer)

        End Set
    End Property

    Overloads Property TagPosition() As TagPositionSettings
        Get
            Return TagPositionSettings.tpLeft
        End Get
        Set(value As TagPositionSettings)

        End Set
    End Property

    Overloads Property ShadowColor() As Color
        Get
            Return Color.Black
        End Get
        Set(Value As Color)

        End Set
    End Property

    <ComponentModel.DefaultValue(GetType(Integer), "0")>
    Overloads Property Style() As ElasticStyleSettings
        Get
            Return _VSOcxStyle
        End Get
        Set(value As ElasticStyleSettings)
            _VSOcxStyle = value
        End Set
    End Property
    Private _VSOcxStyle As ElasticStyleSettings = ElasticStyleSettings.esClassic

    <ComponentModel.DefaultValue(GetType(Boolean), "False")>
    Overloads Property QuickPaint() As Boolean
        Get

        End Get
        Set(Value As Boolean)

        End Set
    End Property

    <ComponentModel.DefaultValue(GetType(Boolean), "False")>
    Overloads Property TagSplit() As Boolean
        Get

        End Get
        Set(Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Alias for BackgroundImage, so setting it draws the image through the base Panel background
    ''' painting.
    ''' </summary>
    Overloads Property Picture() As Image
        Get
            Return BackgroundImage
        End Get
        Set(value As Image)
            BackgroundImage = value
        End Set
    End Property

    Overloads Property PicturePos() As PicturePosSettings
        Get
            Return PicturePosSettings.ppLeftTop
        End Get
        Set(value As PicturePosSettings)

        End Set
    End Property

    Overloads Property CornerColor() As Color
        Get
            Return Color.Black
        End Get
        Set(Value As Color)

        End Set
    End Property

    <ComponentModel.DefaultValue(GetType(Integer), "0")>
    Overloads Property CaptionStyle() As CapStyleSettings
        Get
            Return CapStyleSettings.csFlat
        End Get
        Set(value As CapStyleSettings)

        End Set
    End Property

    Overloads Property ForeColorDisabled() As Color
        Get
            Return Color.Black
        End Get
        Set(Value As Color)

        End Set
    End Property

    <ComponentModel.DefaultValue(GetType(Boolean), "False")>
    Overloads Property ShowFocusRect() As Boolean
        Get

        End Get
        Set(Value As Boolean)

        End Set
    End Property

    <ComponentModel.DefaultValue(GetType(Boolean), "False")>
    Overloads Property ShowOutline() As Boolean
        Get

        End Get
        Set(Value As Boolean)

        End Set
    End Property

    Event ChangeCaption()
    ''' <summary>
    ''' Caption text drawn in OnPaint. Null, empty or whitespace-only text draws nothing.
    ''' </summary>
    <ComponentModel.DefaultValue(GetType(String), "")>
    Overloads Property Caption() As String
        Get
            Return _CaptionText
        End Get
        Set(ByVal value As String)
            _CaptionText = value
            ' MyBase.Refresh is needed because this class overrides Refresh to do nothing; without
            ' it the new caption would not appear until the next paint.
            MyBase.Refresh()
            RaiseEvent ChangeCaption()
        End Set
    End Property

    <ComponentModel.DefaultValue(GetType(String), "")>
    Overloads Property _Caption() As String
        Get
            Return Caption
        End Get
        Set(ByVal value As String)
            Caption = value
        End Set
    End Property

    Property MousePointer() As MousePointerSettings
        Get
            Return MousePointerSettings.mpDefault
        End Get
        Set(value As MousePointerSettings)

        End Set
    End Property


    Property MouseIcon() As Image
        Get
            Return Nothing
        End Get
        Set(value As Image)
        End Set
    End Property

    ''' <summary>
    ''' Reading Handle creates the window handle if it does not exist yet; assignments are ignored.
    ''' </summary>
    Property hWnd As IntPtr
        Get
            Return Handle
        End Get
        Set(ByVal value As IntPtr)
        End Set
    End Property

    Property ToolTipText() As String
        Get
            Return IntPtr.Zero
        End Get
        Set(value As String)

        End Set
    End Property

    ''' <summary>
    ''' MyBase.OnMouseUp is not called, so only MouseUpEvent fires on release, not the standard
    ''' MouseUp event.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        ' The button argument reports the released button. Only shift is filled in, and only for
        ' the Shift key.
        Dim VideoSoftElasticMouseUpEventArgs = New _DvsElasticEvents_MouseUpEvent(ControlManager.conv_MouseEvent(e).shortButton, 0S, e.X, e.Y)

        ' ModifierKeys is sampled when the handler runs and tested as a bit mask, so Shift is
        ' detected even with Ctrl or Alt also down.
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            VideoSoftElasticMouseUpEventArgs.shift = 1
        End If

        RaiseEvent MouseUpEvent(Me, VideoSoftElasticMouseUpEventArgs)
    End Sub

    ''' <summary>
    ''' Moves the panel to the top of its container's z-order; there is no position argument.
    ''' </summary>
    Public Shadows Sub ZOrder()
        BringToFront()
    End Sub

    ''' <summary>
    ''' Calls to Refresh on this panel neither invalidate nor repaint. Code here that needs an
    ''' immediate redraw calls MyBase.Refresh instead; Invalidate still works.
    ''' </summary>
    Public Overrides Sub Refresh()
    End Sub


#Region "VideoSoft properties and methods"
    Event ChangeFloodDirection()

    Private _FloodDirection As FloodDirSettings

    <ComponentModel.DefaultValue(GetType(Integer), "0")>
    Public Property FloodDirection() As FloodDirSettings
        Get
            Return _FloodDirection
        End Get
        Set(value As FloodDirSettings)
            ' Raises ChangeFloodDirection but does not repaint; the new direction shows on the
            ' next paint.
            _FloodDirection = value
            RaiseEvent ChangeFloodDirection()
        End Set
    End Property

    Event ChangeFloodPercent()

    <ComponentModel.DefaultValue(GetType(Integer), "0")>
    Public Property FloodPercent() As Integer
        Get
            Return _FloodPercent
        End Get
        Set(value As Integer)

            ' Clamps to 0 through 100 before storing, so 150 is stored as 100 and -5 as 0.
            If value < 0 Then
                value = 0
            ElseIf value > 100 Then
                value = 100
            Else
            End If

            _FloodPercent = value

            ' The repaint is skipped for fdNone because OnPaint draws no fill in that case.
            If (FloodDirection <> FloodDirSettings.fdNone) Then
                MyBase.Refresh()
            End If

            RaiseEvent ChangeFloodPercent()
        End Set
    End Property
#End Region

#Region "VideoSoft appearance properties"
    Protected _CaptionText As String = String.Empty
    Protected _FloodPercent As Integer = 0

#End Region
    Event ClickEvent As EventHandler
    Event DblClick As EventHandler
    Event KeyDownEvent As _DvsElasticEvents_KeyDownEventHandler
    Event KeyUpEvent As _DvsElasticEvents_KeyUpEventHandler
    Event MouseDownEvent As _DvsElasticEvents_MouseDownEventHandler
    Event MouseMoveEvent As _DvsElasticEvents_MouseMoveEventHandler
    Event MouseUpEvent As _DvsElasticEvents_MouseUpEventHandler
    Event ResizeChildren As EventHandler

    ''' <summary>
    ''' Double-buffered user painting with all drawing in WM_PAINT, so the flood and caption are
    ''' drawn in one pass without background flicker.
    ''' </summary>
    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
    End Sub

    Private Sub VideoSoftElastic_ResizeChildren(sender As Object, e As EventArgs) Handles Me.SizeChanged
    End Sub

    ''' <summary>
    ''' The sender passes through unchanged, and the button comes from
    ''' ControlManager.conv_MouseEvent.
    ''' </summary>
    Private Sub VideoSoftElastic_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' This handler runs alongside the standard MouseMove event, so both fire. The shift
        ' argument is fixed.
        RaiseEvent MouseMoveEvent(sender, New _DvsElasticEvents_MouseEvent(ControlManager.conv_MouseEvent(e).shortButton, 0S, e.X, e.Y))
    End Sub

    ''' <summary>
    ''' The base painting runs first, then the flood fill, then the caption, so the text sits on top
    ''' of the fill.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)

        ' The fill is painted with FillRectangle and needs no visual styles. A percent of 0 draws
        ' nothing.
        If (FloodDirection <> FloodDirSettings.fdNone) AndAlso FloodPercent > 0 Then
            ' Example: ClientSize 202 x 52 with FloodPercent 50 gives percent 0.5, width (202 - 2)
            ' * 0.5 = 100 and height (52 - 2) * 0.5 = 25. The Double results are rounded when
            ' assigned to Integer.
            Dim percent As Double = CDbl(FloodPercent) / 100.0
            Dim width As Integer = (Me.ClientSize.Width() - 2) * percent
            Dim height As Integer = (Me.ClientSize.Height() - 2) * percent

            ' Every rectangle leaves a 1-pixel margin inside the client area. With the numbers
            ' above, fdLeft gives x = 202 - 1 - 100 = 101, so the rectangle is (101, 1, 100, 50).
            ' fdDown gives (1, 1, 200, 25).
            Dim rectangle As Rectangle
            Select Case (FloodDirection)
                Case FloodDirSettings.fdLeft
                    ' The fill is anchored at the right edge and grows leftward. fdUp does the
                    ' same from the bottom edge.
                    rectangle = New Rectangle(Me.ClientSize.Width - 1 - width, 1, width, Me.ClientSize.Height - 2)
                Case FloodDirSettings.fdDown
                    rectangle = New Rectangle(1, 1, Me.ClientSize.Width - 2, height)
                Case FloodDirSettings.fdUp
                    rectangle = New Rectangle(1, Me.ClientSize.Height - 1 - height, Me.ClientSize.Width - 2, height)
                Case Else
                    ' Directions other than fdLeft, fdDown and fdUp fill from the left edge
                    ' rightward, for example (1, 1, 100, 50).
                    rectangle = New Rectangle(1, 1, width, Me.ClientSize.Height - 2)
            End Select
            Select Case (FloodDirection)
                Case FloodDirSettings.fdUp,
                     FloodDirSettings.fdDown
                    e.Graphics.FillRectangle(New SolidBrush(FloodColor), rectangle)
                Case Else
                    e.Graphics.FillRectangle(New SolidBrush(FloodColor), rectangle)
            End Select
        End If

        ' Leaving here skips all caption work, but any flood fill above has already been drawn.
        If String.IsNullOrWhiteSpace(Caption) Then
            Exit Sub
        End If

        Dim CaptionFlags As TextFormatFlags

        ' Every case adds WordBreak so long captions wrap inside the text rectangle. Left and Top
        ' alignment are the zero defaults of TextFormatFlags. A CaptionPos outside these cases
        ' leaves the flags at 0, which draws at the top left with no wrapping.
        Select Case (CaptionPos)

            Case CaptionPosSettings.cpLeftTop : CaptionFlags = _
                    TextFormatFlags.WordBreak

            Case CaptionPosSettings.cpLeftCenter : CaptionFlags = _
                    TextFormatFlags.VerticalCenter Or _
                    TextFormatFlags.WordBreak

            Case CaptionPosSettings.cpLeftBottom : CaptionFlags = _
                    TextFormatFlags.Bottom Or _
                    TextFormatFlags.WordBreak

            Case CaptionPosSettings.cpCenterTop : CaptionFlags = _
                    TextFormatFlags.HorizontalCenter Or _
                    TextFormatFlags.WordBreak

            Case CaptionPosSettings.cpCenterCenter : CaptionFlags = _
                    TextFormatFlags.HorizontalCenter Or _
                    TextFormatFlags.VerticalCenter Or _
                    TextFormatFlags.WordBreak

            Case CaptionPosSettings.cpCenterBottom : CaptionFlags = _
                    TextFormatFlags.Bottom Or _
                    TextFormatFlags.HorizontalCenter Or _
                    TextFormatFlags.WordBreak

            Case CaptionPosSettings.cpRightTop : CaptionFlags = _
                    TextFormatFlags.Right Or _
                    TextFormatFlags.WordBreak

            Case CaptionPosSettings.cpRightCenter : CaptionFlags = _
                    TextFormatFlags.Right Or _
                    TextFormatFlags.VerticalCenter Or _
                    TextFormatFlags.WordBreak

            Case CaptionPosSettings.cpRightBottom : CaptionFlags = _
                    TextFormatFlags.Bottom Or _
                    TextFormatFlags.Right Or _
                    TextFormatFlags.WordBreak

        End Select

        ' The caption area is the client rectangle inset by _ChildSpacing on every side, but its
        ' height comes from Me.Height rather than the client height. Example: spacing 6, client
        ' width 200, Height 50 gives (6, 6, 188, 38).
        Dim TextRectangle As Rectangle =
            New Rectangle(Me.ClientRectangle.X + _ChildSpacing,
                          Me.ClientRectangle.Y + _ChildSpacing,
                          Me.ClientRectangle.Width - (_ChildSpacing * 2),
                          Me.Height - (_ChildSpacing * 2)
                         )

        ' TextRenderer draws with GDI in the control's Font and ForeColor, applying the alignment
        ' flags chosen above.
        TextRenderer.DrawText(e.Graphics,
                              Caption,
                              Font,
                              TextRectangle,
                              ForeColor,
                              CaptionFlags)
    End Sub

    ''' <summary>
    ''' Invalidate makes the whole panel repaint after a resize. The fill size and caption wrapping
    ''' depend on the client size, and the constructor does not set ResizeRedraw.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal eventargs As System.EventArgs)
        MyBase.OnResize(eventargs)
        Invalidate()
    End Sub
End Class
