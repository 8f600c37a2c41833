''' <summary>
''' A Windows Forms flat button that adds a separate set of properties and events on top of Button.
''' VB6_BackColor, Caption and Picture read and write the inherited BackColor, Text and
''' BackgroundImage. Most other properties return a fixed value from their getter. On mouse-up the
''' button first calls ControlManager's 汎用メソッド呼び出し and raises MouseUpEvent only when that call
''' returns False. Key-down and key-up are always re-raised with their arguments wrapped.
''' </summary>
Public Class VideoSoftElasticButton : Inherits System.Windows.Forms.Button : Implements IEnumerable

	Private _VB6_BackColor As Integer

	
	Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
		
	End Function

	''' <summary>
	''' The designer compares the current value with this default when it decides whether to
	''' serialize the property.
	''' </summary>
	<System.ComponentModel.DefaultValue(GetType(Integer), "&H8000000F")>
	Public Overloads Property VB6_BackColor() As Integer
		Get
			' The getter converts the live BackColor rather than reading the stored field, so a
			' color assigned straight to BackColor shows up here too. For example, Color.Red gives
			' 255, because OLE colors keep red in the low byte.
			Return ColorTranslator.ToOle(Me.BackColor)
		End Get
		Set(ByVal Value As Integer)
			' The setter converts the OLE integer to a Color and applies it to the inherited
			' BackColor, which repaints the button.
			BackColor = System.Drawing.ColorTranslator.FromOle(value)
			_VB6_BackColor = Value
		End Set
	End Property

	Public Property HelpContextID() As Integer
	Public Property ParentControl() As Control

	Public Overloads Property VB6_Left() As Integer
		Get

		End Get
		Set

		End Set
	End Property

	Public Overloads Property FontName() As string
		Get
			Return ""
		End Get
		Set

		End Set
	End Property
	Public Overloads Property FontSize() As Single
		Get
			Return 0
		End Get
		Set

		End Set
	End Property
	Public Property Align() As AlignSettings
		Get
			Return AlignSettings.asNone
		End Get
		Set

		End Set
	End Property

	Public Property AutoSizeChildren() As AutoSizeSettings
		Get
			Return AutoSizeSettings.azNone
		End Get
		Set

		End Set
	End Property

	Public Property BorderWidth() As Short
		Get
			Return 0
		End Get
		Set

		End Set
	End Property

	Public Property ChildSpacing() As Short
		Get
			Return 0
		End Get
		Set

		End Set
	End Property

	Public Property Splitter() As SplitterSettings
		Get
			Return SplitterSettings.ssNoSplit
		End Get
		Set

		End Set
	End Property

	Public Property BevelOuter() As BevelStyleSettings
		Get
			Return BevelStyleSettings.bsNone
		End Get
		Set

		End Set
	End Property

	Public Property BevelInnerWidth() As Short
		Get
			Return 0
		End Get
		Set

		End Set
	End Property

	Public Property BevelOuterWidth() As Short
		Get
			Return 0
		End Get
		Set

		End Set
	End Property

	<System.ComponentModel.DefaultValue(GetType(Color), "Highlight")>
	Public Overloads Property FloodColor() As Color

	Public Property CaptionPos() As CaptionPosSettings
		Get
			Return CaptionPosSettings.cpLeftTop
		End Get
		Set

		End Set
	End Property

	Public Overloads Property AccessKey() As Boolean
		Get
			Return False
		End Get
		Set

		End Set
	End Property

	Public Property MinChildSize() As Integer
		Get
			Return 0
		End Get
		Set

		End Set
	End Property

	Public Property TagWidth() As Integer
		Get
			Return 0
		End Get
		Set

		End Set
	End Property
	Public Property TagPosition() As TagPositionSettings
		Get
			Return TagPositionSettings.tpLeft
		End Get
		Set

		End Set
	End Property
	Public Property ShadowColor() As Color

	Public Property Style() As ElasticStyleSettings
		Get
			Return ElasticStyleSettings.esClassic
		End Get
		Set

		End Set
	End Property

	Public Property QuickPaint() As Boolean
		Get
			Return False
		End Get
		Set

		End Set
	End Property
	Public Property TagSplit() As Boolean
		Get
			Return False
		End Get
		Set

		End Set
	End Property

	''' <summary>
	''' Picture is the inherited BackgroundImage, so the base button paint draws it as the
	''' background.
	''' </summary>
	Public Property Picture() As Image
		Get
			Return BackgroundImage
		End Get
		Set(Value As Image)
			BackgroundImage = Value
		End Set
	End Property
	Public Property PicturePos() As PicturePosSettings
		Get
			Return PicturePosSettings.ppLeftTop
		End Get
		Set

		End Set
	End Property
	Public Property CornerColor() As Color
		Get
			Return Color.Black
		End Get
		Set

		End Set
	End Property

	Public Property CaptionStyle() As CapStyleSettings
		Get
			Return CapStyleSettings.csFlat
		End Get
		Set

		End Set
	End Property
	Public Property ForeColorDisabled() As Color
		Get
			Return Color.Black
		End Get
		Set

		End Set
	End Property
	Public Property ShowFocusRect() As Boolean
		Get
			Return False
		End Get
		Set

		End Set
	End Property
	Public Property ShowOutline() As Boolean
		Get
			Return False
		End Get
		Set

		End Set
	End Property


	''' <summary>
	''' Caption is another name for the inherited Text, so both show the same string. _Caption below
	''' keeps no link to either of them.
	''' </summary>
	Public Overloads Property Caption() As string
		Get
			Return Me.Text
		End Get
		Set(Value As string)
			Text = Value
		End Set
	End Property

	Public Property _Caption() As string
		Get
			Return ""
		End Get
		Set(Value As string)

		End Set
	End Property


	Public Overloads Property MousePointer() As MousePointerSettings
		Get
			Return MousePointerSettings.mpDefault	
		End Get
		Set(Value As MousePointerSettings)
			
		End Set
	End Property

	Public Overloads Property MouseIcon() As Image
		Get
			return Nothing
		End Get
		Set(Value As Image)
			
		End Set
	End Property
	Public Overloads Property hWnd As IntPtr
		Get
			Return IntPtr.Zero
		End Get
		Set(value As IntPtr)
			
		End Set
	End Property

	Public Overloads Property ToolTipText() As string
		Get
			Return CType(IntPtr.Zero, String)
		End Get
		Set(Value As string)
			
		End Set
	End Property
	''' <summary>
	''' This body is empty and does not call the base Refresh, so calling Refresh on this control
	''' triggers no repaint.
	''' </summary>
	Public Overrides Sub Refresh()

	End Sub

	<System.ComponentModel.DefaultValue(GetType(Integer), "0")>
	Public Property FloodDirection() As FloodDirSettings

	<System.ComponentModel.DefaultValue(GetType(Double), "0")>
	Public Property FloodPercent() As Double

	''' <summary>
	''' Only MouseUpEvent, KeyDownEvent and KeyUpEvent are raised in this class, by the handlers
	''' below.
	''' </summary>
	Public Event ClickEvent As System.EventHandler
	Public Event DblClick As System.EventHandler
	Public Event KeyDownEvent As _DvsElasticEvents_KeyDownEventHandler
	Public Event KeyUpEvent As _DvsElasticEvents_KeyUpEventHandler
	Public Event MouseDownEvent As _DvsElasticEvents_MouseDownEventHandler
	Public Event MouseMoveEvent As _DvsElasticEvents_MouseMoveEventHandler
	Public Event MouseUpEvent As _DvsElasticEvents_MouseUpEventHandler
	Public Event ResizeChildren As System.EventHandler


	''' <summary>
	''' Handles the button's own MouseUp, so sender is always this control.
	''' </summary>
	Private Sub VideoSoftElasticButton_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
		' A new ControlManager is built on every mouse-up, so no state carries over from one call
		' to the next inside this class.
		Dim Stat = New FenleTra.Migration.Controls.ControlManager
		' Passes this control, the name "MouseUp" and the wrapped mouse arguments. A True result
		' means the call has handled the event.
		Dim SkTrace As Boolean = Stat.汎用メソッド呼び出し(Me,"MouseUp",Me, new _DvsElasticEvents_MouseUpEvent(e))
		' When 汎用メソッド呼び出し returns True, MouseUpEvent is not raised at all. A new wrapper is then
		' built for the listeners, separate from the one passed above.
		If Not SkTrace Then
			RaiseEvent MouseUpEvent(sender, New _DvsElasticEvents_MouseUpEvent(e))
		End If
	End Sub

	Sub New()
		' FlatAppearance.BorderColor only takes effect once FlatStyle is Flat, which the next line
		' sets. The border then follows the system ButtonShadow color.
		FlatAppearance.BorderColor = SystemColors.ButtonShadow
		FlatStyle = System.Windows.Forms.FlatStyle.Flat
	End Sub

	''' <summary>
	''' Unlike mouse-up, key-down goes to listeners straight away, with no ControlManager check
	''' first.
	''' </summary>
	Private Sub VideoSoftElasticButton_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		RaiseEvent KeyDownEvent(sender, New _DvsElasticEvents_KeyDownEvent(e))
	End Sub

	Private Sub VideoSoftElasticButton_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
		RaiseEvent KeyUpEvent(sender, New _DvsElasticEvents_KeyUpEvent(e))
	End Sub
	''' <summary>
	''' Painting is left entirely to the base button, so the Flood, Bevel and Shadow properties have
	''' no effect on what is drawn.
	''' </summary>
	Protected Overrides Sub OnPaint(ByVal pevent As PaintEventArgs)
		Call MyBase.OnPaint(pevent)
	End Sub

End Class
