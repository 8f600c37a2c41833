' Picks a text brush for a bound value: the string "Z" shows in orange, and every other value,
' Nothing included, shows in the system control text color. Conversion back is not supported.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data
Imports System.Windows.Media

Public Class ColorConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        If value = "Z" Then
            Return New SolidColorBrush(Colors.Orange)
        Else
            Return New SolidColorBrush(SystemColors.ControlTextColor)
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function
End Class
