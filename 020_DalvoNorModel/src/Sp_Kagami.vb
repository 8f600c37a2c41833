''' <summary>
''' Record of three strings; the empty constructor leaves them Nothing, and the other copies C_code,
''' C_Name and C_Tani unchanged.
''' </summary>
Public Class Sp_Kagami
	Public Property C_code As String
	Public Property C_Name As String
	Public Property C_Tani As String


	Public Sub New()

	End Sub
	Public Sub New(C_code As String, C_Name As String, C_Tani As String)
		Me.C_code = C_code
		Me.C_Name = C_Name
		Me.C_Tani = C_Tani
	End Sub
End Class
