Partial Module F100B
    ''' <summary>
    ''' Day(x) of Microsoft.VisualBasic. Under the project's System.Windows.Forms import the bare
    ''' name would bind to the Day enum, so the F100B pieces reach the function through this one.
    ''' </summary>
    Private Function Day(ByVal DateValue As Date) As Integer
        Return DateAndTime.Day(DateValue)
    End Function
End Module
