' Stand-in for the WPF Toolkit's AutoCompleteBox (System.Windows.Controls.Input.Toolkit), which no
' registry serves: a control holding the text and the selected item, raising SelectionChanged when
' the selection changes. It draws no drop-down of its own.
Namespace System.Windows.Controls
    Public Interface ISelectionAdapter
        Property SelectedItem As Object
    End Interface

    Public Class AutoCompleteBox
        Inherits Control

        Public Shared ReadOnly TextProperty As DependencyProperty =
            DependencyProperty.Register("Text", GetType(String), GetType(AutoCompleteBox), New FrameworkPropertyMetadata(""))

        Public Shared ReadOnly SelectedItemProperty As DependencyProperty =
            DependencyProperty.Register("SelectedItem", GetType(Object), GetType(AutoCompleteBox),
                                        New FrameworkPropertyMetadata(Nothing, AddressOf OnSelectedItemChanged))

        Public Event SelectionChanged As SelectionChangedEventHandler

        ''' <summary>
        ''' Setting Text only stores it; unlike the toolkit control, no search, Populating event or
        ''' drop-down follows.
        ''' </summary>
        Public Property Text As String
            Get
                Return CStr(GetValue(TextProperty))
            End Get
            Set(value As String)
                SetValue(TextProperty, value)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return GetValue(SelectedItemProperty)
            End Get
            Set(value As Object)
                SetValue(SelectedItemProperty, value)
            End Set
        End Property

        Public Property SelectionAdapter As ISelectionAdapter

        Private Shared Sub OnSelectedItemChanged(d As DependencyObject, e As DependencyPropertyChangedEventArgs)
            DirectCast(d, AutoCompleteBox).OnSelectionChanged(New SelectionChangedEventArgs(Primitives.Selector.SelectionChangedEvent,
                If(e.OldValue Is Nothing, New Object() {}, {e.OldValue}), If(e.NewValue Is Nothing, New Object() {}, {e.NewValue})))
        End Sub

        Protected Overridable Sub OnSelectionChanged(e As SelectionChangedEventArgs)
            RaiseEvent SelectionChanged(Me, e)
        End Sub
    End Class
End Namespace
