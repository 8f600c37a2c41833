' Holds an integer key and a string value, both freely readable and writable.
Namespace LanleTor
Public Class skKeyValuePair
    Public Property Valye As String
    Public Property Key As Integer

End Class
End Namespace
