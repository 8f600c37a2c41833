Imports System.Globalization
Imports System.Windows.Data

Public Class ConverterDate
    Implements IValueConverter

    ''' <summary>
    ''' Maps a bound source value to what the target shows; targetType, parameter and culture are
    ''' not used.
    ''' </summary>
    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        ' An empty binding value shows today's date rather than a blank.
        If value Is Nothing Then
            Return Today
        ElseIf TypeOf value Is Date? Then
            Return CDate(value)
        Else
            ' Any other value reaches the target unchanged, with no parsing or formatting here.
            Return value
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        ' Converting back always throws, so this converter suits only bindings that flow from
        ' source to target.
        Throw New NotImplementedException()
    End Function

End Class
