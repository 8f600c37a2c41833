' The event arguments of the VideoSoft controls' VB6 events, with the VB6 values: mouse button
' (1 left, 2 right, 4 middle), shift state (1 Shift, 2 Ctrl, 4 Alt) and key code.

Public Class _DvsElasticEvents_MouseEvent
    ''' <summary>
    ''' The fields hold VB6 values as they are: button and shift use the bit codes listed above, and
    ''' x and y are stored without any unit conversion.
    ''' </summary>
    Public button As Short
    Public shift As Short
    Public x As Single
    Public y As Single

    Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Single, ByVal y As Single)
        Me.button = button
        Me.shift = shift
        Me.x = x
        Me.y = y
    End Sub

    ''' <summary>
    ''' ControlManager.conv_MouseEvent is called twice with the same argument, once for the button
    ''' code and once for the shift code, because a Me.New call must be the first statement and
    ''' cannot use a local; x and y come straight from e.
    ''' </summary>
    Public Sub New(ByVal e As MouseEventArgs)
        Me.New(FenleTra.Migration.Controls.ControlManager.conv_MouseEvent(e).shortButton, FenleTra.Migration.Controls.ControlManager.conv_MouseEvent(e).shortShift, e.X, e.Y)
    End Sub
End Class

''' <summary>
''' Only a MouseEventArgs can build this event; unlike the MouseUp class, it does not offer the
''' four-value constructor.
''' </summary>
Public Class _DvsElasticEvents_MouseDownEvent
    Inherits _DvsElasticEvents_MouseEvent

    Public Sub New(ByVal e As MouseEventArgs)
        MyBase.New(e)
    End Sub
End Class

Public Class _DvsElasticEvents_MouseUpEvent
    Inherits _DvsElasticEvents_MouseEvent

    Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Single, ByVal y As Single)
        MyBase.New(button, shift, x, y)
    End Sub

    Public Sub New(ByVal e As MouseEventArgs)
        MyBase.New(e)
    End Sub
End Class

Public Class _DvsElasticEvents_KeyDownEvent
    Public keyCode As Short
    Public shift As Short

    ''' <summary>
    ''' keyCode and shift both come from ControlManager.conv_KeyEvent, which is called separately
    ''' for each field.
    ''' </summary>
    Public Sub New(ByVal e As KeyEventArgs)
        keyCode = FenleTra.Migration.Controls.ControlManager.conv_KeyEvent(e).shortKey
        shift = FenleTra.Migration.Controls.ControlManager.conv_KeyEvent(e).shortShift
    End Sub
End Class

Public Class _DvsElasticEvents_KeyUpEvent
    Inherits _DvsElasticEvents_KeyDownEvent

    Public Sub New(ByVal e As KeyEventArgs)
        MyBase.New(e)
    End Sub
End Class

''' <summary>
''' There is no constructor, so keyCode and shift start at 0 and whoever raises the event sets them
''' field by field.
''' </summary>
Public Class _DvsIndexTabEvents_KeyDownEvent
    Public keyCode As Short
    Public shift As Short
End Class

Public Class _DvsIndexTabEvents_MouseMoveEvent
    Inherits _DvsElasticEvents_MouseEvent

    Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Single, ByVal y As Single)
        MyBase.New(button, shift, x, y)
    End Sub
End Class

''' <summary>
''' This class does not inherit the mouse event base, so it has only the implicit empty constructor
''' and its four fields start at 0.
''' </summary>
Public Class _DvsIndexTabEvents_MouseUpEvent
    Public button As Short
    Public shift As Short
    Public x As Single
    Public y As Single
End Class

''' <summary>
''' The tab switch about to happen; a handler sets cancel to a nonzero value to stay on oldTab.
''' </summary>
Public Class _DvsIndexTabEvents_SwitchEvent
    ''' <summary>
    ''' cancel is a Short rather than a Boolean, which keeps the VB6 argument shape; the constructor
    ''' takes its starting value.
    ''' </summary>
    Public oldTab As Short
    Public newTab As Short
    Public cancel As Short

    Public Sub New(ByVal oldTab As Short, ByVal newTab As Short, ByVal cancel As Short)
        Me.oldTab = oldTab
        Me.newTab = newTab
        Me.cancel = cancel
    End Sub
End Class
