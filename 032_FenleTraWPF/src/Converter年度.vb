' Turns a date into its Japanese fiscal-year label, written with the era name and a two-digit era
' year. Nothing means today, and any value that is not a date passes through unchanged.
Imports System.Globalization
Imports System.Windows.Data

Public Class Converter年度
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        Dim DayTime As Date
        If value Is Nothing Then
            DayTime = Today
        ElseIf TypeOf value Is Date? Then
            DayTime = CType(value, Date?).Value
        ElseIf TypeOf value Is Date Then
            DayTime = CDate(value)
        Else
            Return value
        End If

        Dim Jcalendar As New System.Globalization.CultureInfo("ja-JP", False)
        Jcalendar.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()
        ' Going back three months makes the year start in April: 2024-02-10 becomes 2023-11-10, so
        ' January to March count toward the previous year.
        Return DayTime.AddMonths(-3).ToString("gggyy年度", Jcalendar)
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function
End Class
