''' <summary>
''' Row holding one dated setting with display text and flags. The two-argument constructor sets
''' only the date and the permission flag. Clone returns a shallow MemberwiseClone copy.
''' </summary>
Public Class Row_歩掛年月日
	Public Property 歩掛年度 As String
	Public Property 歩掛年月日 As Date
	Public Property 設定変更日 As Date
	Public Property DispLabel As String
	Public Property Rule As String
	Public Property Comments As String
	Public Property 年度内最新 As Boolean
	Public Property 権限 As Boolean
	Public Property 表示区分 As String

	Public Sub New()

	End Sub
	Public Sub New(arg歩掛年月日 As Date, arg権限 As Boolean)
		Me.歩掛年月日 = arg歩掛年月日
		Me.権限 = arg権限
	End Sub

	Public Function Clone() As Row_歩掛年月日
		Return CType(MemberwiseClone(), Row_歩掛年月日)
	End Function

End Class
