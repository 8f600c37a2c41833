''' <summary>
''' Three-string record; the empty constructor leaves all three as Nothing, and the other copies
''' code, Name and List as given.
''' </summary>
Public Class SP_ItiranClass

	Public Property code As String
	Public Property Name As String
	Public Property List As String

	Public Sub New()

	End Sub
	Public Sub New(code As String, Name As String, List As String)
		Me.code = code
		Me.Name = Name
		Me.List = List
	End Sub
End Class
