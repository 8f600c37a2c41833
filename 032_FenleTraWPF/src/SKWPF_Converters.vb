Imports System.Globalization

' The two value converters DalvoNorView's View_単価資料変換 declares as resources (prefix FenleTra).

''' <summary>True (selected) gives the highlight brush, anything else a transparent one.</summary>
Public Class SKWPF_IsSelected2Color
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        If TypeOf value Is Boolean AndAlso CBool(value) Then Return SystemColors.HighlightBrush
        Return Brushes.Transparent
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Return Binding.DoNothing
    End Function
End Class

''' <summary>A colour name or "#AARRGGBB" text gives its brush; empty or unknown text a transparent one.</summary>
Public Class SKWPF_StringToColor
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        Try
            Return New SolidColorBrush(CType(System.Windows.Media.ColorConverter.ConvertFromString(CStr(value)), Color))
        Catch ex As Exception
            Return Brushes.Transparent
        End Try
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Return Binding.DoNothing
    End Function
End Class
