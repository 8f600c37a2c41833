' Extends the base spread grid so that, while EnterToTabAction is true (its default), an Enter key
' press is caught in the preview phase and replayed through the input manager as a Tab key press,
' so focus moves as Tab would move it.
Imports GrapeCity.Windows.SpreadGrid
Imports System.Windows
Imports System.Windows.Input

Namespace Windows.Controls
Public Class ExDataGrid
    Inherits ExDataGrid_Base
    Private _EnterToTabAction As Boolean = True
    Public Property EnterToTabAction As Boolean
        Get
            Return _EnterToTabAction
        End Get
        Set(value As Boolean)
            _EnterToTabAction = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

    End Sub
    Private Sub ExDataGrid_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles Me.PreviewKeyDown

        If _EnterToTabAction Then
            If e.Key = Key.Enter Then
                Dim eventArg As KeyEventArgs = New KeyEventArgs(e.KeyboardDevice, e.InputSource, e.Timestamp, Key.Tab)
                eventArg.RoutedEvent = Keyboard.KeyDownEvent
                InputManager.Current.ProcessInput(eventArg)
                ' Marking the original Enter as handled stops the grid from also acting on Enter
                ' after the replayed Tab.
                e.Handled = True
            End If
        End If

    End Sub



End Class

End Namespace
