Imports System.Globalization

Namespace Windows.Controls
    ''' <summary>
    ''' Visible when the value equals the parameter (True when none is given), otherwise Collapsed.
    ''' </summary>
    Public Class boolToVisibilityConverter
        Implements IValueConverter

        ''' <summary>
        ''' A shared instance lets code use the converter without creating one.
        ''' </summary>
        Public Shared ReadOnly Instance As New boolToVisibilityConverter

        Private Shared Function VisibleValue(parameter As Object) As Boolean
            ' A text parameter "False" goes through CBool and inverts the converter, so False
            ' shows the element and True collapses it.
            Return parameter Is Nothing OrElse CBool(parameter)
        End Function

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
            Return If(CBool(value) = VisibleValue(parameter), Visibility.Visible, Visibility.Collapsed)
        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
            ' This is the inverse of Convert: with parameter False, Collapsed gives (False =
            ' False), which is True, so the value round-trips.
            Return (CType(value, Visibility) = Visibility.Visible) = VisibleValue(parameter)
        End Function
    End Class
End Namespace
