' Extends the WPF AutoCompleteBox with an EnterKeyDown event, optional keyboard focus on the inner
' text box once the template is applied, and a culture-aware partial-match predicate.
' SelectionChanged records a candidate text and a state flag, and the next left-button mouse-up
' writes that text into Text and clears both, so a chosen item is committed on click.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input

Namespace Windows.Controls
    Public Class ExAutoCompleteBox
        Inherits AutoCompleteBox

        ''' <summary>
        ''' When True before the template is applied, OnApplyTemplate focuses the inner text box and
        ''' puts the caret after its text.
        ''' </summary>
        Public Property loaded_KeyboardFocus As Boolean = False


        ''' <summary>
        ''' The base handler runs first, so EnterKeyDown is raised after the control has processed
        ''' Enter itself.
        ''' </summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Key = Key.Enter Then
                Me.RaiseEnterKeyDownEvent()
            End If
        End Sub

        Public Event EnterKeyDown As Action(Of Object)

        Private Sub RaiseEnterKeyDownEvent()
            RaiseEvent EnterKeyDown(Me)
        End Sub

        Dim selectionText As String = ""
        ''' <summary>
        ''' State of the pending click commit: 0 nothing pending, 1 the selected item equals Text, 2
        ''' an item is highlighted in the selection adapter.
        ''' </summary>
        Dim int同名一致 As Integer = 0
        Protected Overrides Sub OnMouseUp(e As MouseButtonEventArgs)
            MyBase.OnMouseUp(e)
            If e.ChangedButton = MouseButton.Left Then
                ' Only a pending state writes Text; both fields reset on every left-button
                ' release, so a pending value applies at most once.
                If int同名一致 <> 0 Then Me.Text = selectionText
                int同名一致 = 0
                selectionText = ""
            End If

        End Sub

        Private Sub ExAutoCompleteBox_MouseDown(sender As Object, e As MouseButtonEventArgs) Handles Me.MouseDown

        End Sub

        Private Sub ExAutoCompleteBox_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles Me.MouseUp

        End Sub

        Private Sub ExAutoCompleteBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles Me.SelectionChanged
            If Me.SelectionAdapter.SelectedItem Is Nothing Then
                ' A state of 2 is never downgraded to 1, so a highlighted item keeps priority
                ' until the next mouse-up.
                If Me.SelectedItem IsNot Nothing And Me.Text = Me.SelectedItem AndAlso int同名一致 < 2 Then
                    selectionText = Me.SelectedItem
                    int同名一致 = 1
                End If
            Else
                selectionText = Me.SelectionAdapter.SelectedItem
                int同名一致 = 2
            End If
        End Sub

        Public Overrides Sub OnApplyTemplate()
            MyBase.OnApplyTemplate()

            If loaded_KeyboardFocus Then
                ' Looks up the template part named Text; if the template has no such TextBox,
                ' nothing is focused.
                Dim t As TextBox = TryCast(Me.Template.FindName("Text", Me), TextBox)
                If t IsNot Nothing Then
                    Keyboard.Focus(t)
                    t.SelectionStart = t.Text.Length
                End If
            End If
        End Sub

        ''' <summary>
        ''' True when search occurs anywhere in value, ignoring case, hiragana/katakana and
        ''' full/half width, so "abc" matches "xＡＢＣ".
        ''' </summary>
        Public Function [Search_部分一致](ByVal search As String, ByVal value As Object) As Boolean
            If value Is Nothing Then
                Return False
            Else
                ' Get the culture correct version of index 
                Return CultureInfo.CurrentCulture.CompareInfo.IndexOf(value, search, CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth) > -1
            End If
        End Function

    End Class
End Namespace
