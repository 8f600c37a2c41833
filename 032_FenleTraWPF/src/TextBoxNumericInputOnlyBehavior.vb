' An attached Boolean property turns a TextBox into a numeric-only field. When the property is set
' to True, key-filter and focus handlers are hooked to that box; when set to False, they are
' removed. On focus the IME is switched off, and on losing focus the IME state captured at focus
' is restored. The key filter lets through digits, one decimal point, a leading minus, editing
' keys, arrows and Enter. Enter also pushes the text to its binding source. The saved IME state is
' a single shared field for all boxes.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Input

Public Class TextBoxNumericInputOnlyBehavior

    Private Shared _imemode As InputMethodState

    ''' <summary>
    ''' The default is False; the callback runs whenever the value changes on any element.
    ''' </summary>
    Public Shared ReadOnly AllowInputOnlyNumericProperty As DependencyProperty = DependencyProperty.RegisterAttached(
        "AllowInputOnlyNumeric",
        GetType(Boolean),
        GetType(TextBoxNumericInputOnlyBehavior),
        New UIPropertyMetadata(False, AddressOf OnAllowInputOnlyNumericPropertyChanged))

    Public Shared Sub SetAllowInputOnlyNumeric(element As UIElement, value As Boolean)
        element.SetValue(AllowInputOnlyNumericProperty, value)
    End Sub

    Public Shared Function GetAllowInputOnlyNumeric(element As UIElement) As Boolean
        Return CBool(element.GetValue(AllowInputOnlyNumericProperty))
    End Function

    Private Shared Sub OnAllowInputOnlyNumericPropertyChanged(dpObj As DependencyObject, e As DependencyPropertyChangedEventArgs)

        Dim txt As TextBox = TryCast(dpObj, TextBox)

        If txt IsNot Nothing Then
            ' Removing before adding means setting True twice never double-subscribes, and False
            ' leaves the box unhooked. Elements that are not TextBoxes are ignored.
            RemoveHandler txt.PreviewKeyDown, AddressOf TextBox_PreviewKeyDown
            RemoveHandler txt.GotFocus, AddressOf TextBox_GotFocus
            RemoveHandler txt.LostFocus, AddressOf TextBox_LostFocus
            If DirectCast(e.NewValue, Boolean) Then
                AddHandler txt.PreviewKeyDown, AddressOf TextBox_PreviewKeyDown
                AddHandler txt.GotFocus, AddressOf TextBox_GotFocus
                AddHandler txt.LostFocus, AddressOf TextBox_LostFocus
            End If
        End If
    End Sub

    '<summary>
    'GotFocusイベントにより「IMEオフ」とする
    '</summary>
    '<param name="sender"></param>
    '<param name="e"></param>
    '<remarks></remarks>
    Private Shared Sub TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)

        ' The state is saved in a shared field, so it holds whatever was current when the most
        ' recently focused box received focus.
        _imemode = InputMethod.Current.ImeState
        If InputMethod.Current.ImeState <> Input.InputMethodState.Off Then
            InputMethod.Current.ImeState = Input.InputMethodState.Off
        End If
    End Sub

    '<summary>
    'LostFocusイベントにより元に戻す
    '</summary>
    '<param name="sender"></param>
    '<param name="e"></param>
    '<remarks></remarks>
    Private Shared Sub TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
        InputMethod.Current.ImeState = _imemode
    End Sub


    ''' <summary>
    ''' "Not True" sets Handled to False, which lets the key through; "Not False" sets it to True,
    ''' which blocks it. Apps keeps the incoming Handled value. Every other key is blocked,
    ''' including shifted characters.
    ''' </summary>
    Private Shared Sub TextBox_PreviewKeyDown(sender As Object, e As KeyEventArgs)

        Dim txt As TextBox = TryCast(sender, TextBox)

        If txt IsNot Nothing Then
            ' Top-row digit keys are allowed only while Shift is not held.
            If (e.Key >= Key.D0 AndAlso e.Key <= Key.D9 AndAlso (Keyboard.Modifiers And ModifierKeys.Shift) = ModifierKeys.None) OrElse (e.Key >= Key.NumPad0 AndAlso e.Key <= Key.NumPad9) Then
                '数字キーであれば入力を許可
                e.Handled = Not True

            ElseIf e.Key = Key.Delete OrElse e.Key = Key.Back Then
                e.Handled = Not True

            ElseIf (e.Key = Key.OemPeriod AndAlso (Keyboard.Modifiers And ModifierKeys.Shift) = ModifierKeys.None) OrElse e.Key = Key.Decimal Then

                ' A second period is blocked unless the whole text is selected, so typing replaces
                ' it. For example, "1.5" with the caret at the end rejects ".".
                If (txt.Text.Contains(".")) Then
                    If txt.SelectedText = txt.Text Then
                        '以前の入力値がすべて選択されており上書きで入力を始める場合
                        e.Handled = Not True
                    Else
                        e.Handled = Not False
                    End If
                Else
                    e.Handled = Not True
                End If

            ElseIf (e.Key = Key.OemMinus AndAlso (Keyboard.Modifiers And ModifierKeys.Shift) = ModifierKeys.None) OrElse e.Key = Key.Subtract Then

                ' A minus is allowed in an empty box, over a full selection, or at caret 0 when no
                ' minus leads yet. For example, "12" with the caret at 0 gives "-12", but with the
                ' caret at 2 it is blocked.
                Dim stText As String = txt.Text
                If String.IsNullOrEmpty(stText) Then
                    e.Handled = Not True
                Else
                    If txt.SelectedText = txt.Text Then
                        '以前の入力値がすべて選択されており上書きで入力を始める場合
                        e.Handled = Not True
                    Else

                        If txt.SelectionStart = 0 AndAlso stText.StartsWith("-") = False Then
                            'マイナス記号が先頭にないないから入力では先頭に入力されるのでOK
                            e.Handled = Not True
                        Else

                            e.Handled = Not False
                        End If
                    End If

                End If
            ElseIf e.Key = Key.Enter OrElse e.Key = Key.Return Then

                e.Handled = Not True

                ' Enter still passes through, and it also commits the text to the source, but only
                ' when validation without updating succeeds.
                Dim bexp As BindingExpression = txt.GetBindingExpression(TextBox.TextProperty)

                If bexp IsNot Nothing AndAlso bexp.ValidateWithoutUpdate = True Then
                    bexp.UpdateSource()
                End If

            ElseIf Key.Left <= e.Key AndAlso e.Key <= Key.Down Then
                'カーソル操作は、入力を許可
                e.Handled = Not True

            ElseIf e.Key = Key.ImeProcessed Then

                ' IME-composed keystrokes are rejected, so text cannot arrive through the IME.
                e.Handled = Not False

            ElseIf e.Key = Key.Apps Then

            Else

                '数字キー以外は入力を許可しない
                e.Handled = Not False
            End If

        End If

    End Sub

End Class
