Namespace SkCollections
''' <summary>
''' A list item that shows Value and carries Key, as the VB6 combo boxes' item data did.
''' </summary>
Public Class skKeyValuePair
    Public Property Key As Integer
    Public Property Value As String

    Public Overrides Function ToString() As String
        Return Value
    End Function
End Class
End Namespace
