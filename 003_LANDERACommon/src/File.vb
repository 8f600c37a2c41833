''' <summary>File and folder name helpers.</summary>
Public Class File
    ''' <summary>
    ''' A 和暦 code of era letter, 2-digit year and 2-digit month (H3104 = 2019/04/01, R0204 =
    ''' 2020/04/01) as the first day of that month; an unknown code gives Date.MinValue.
    ''' </summary>
    Public Function conv和暦ToDate(ByVal str和暦 As String) As Date
        Dim intYear, intMonth As Integer
        If str和暦 Is Nothing OrElse str和暦.Length <> 5 OrElse
           Not Integer.TryParse(str和暦.Substring(1, 2), intYear) OrElse
           Not Integer.TryParse(str和暦.Substring(3, 2), intMonth) OrElse intMonth < 1 OrElse intMonth > 12 Then
            Return Date.MinValue
        End If
        Dim int元年前 As Integer
        Select Case str和暦.Substring(0, 1).ToUpper
            Case "M" : int元年前 = 1867
            Case "T" : int元年前 = 1911
            Case "S" : int元年前 = 1925
            Case "H" : int元年前 = 1988
            Case "R" : int元年前 = 2018
            Case Else : Return Date.MinValue
        End Select
        Return New Date(int元年前 + intYear, intMonth, 1)
    End Function
End Class
