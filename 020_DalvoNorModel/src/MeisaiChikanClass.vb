''' <summary>
''' Plain holder of six strings; its only constructor requires all six and copies each unchanged,
''' nulls included, into the property of the same name.
''' </summary>
Public Class MeisaiChikanClass

	Public Property 基準_名称 As String
	Public Property 基準_規格 As String
	Public Property 照合キーワード As String
	Public Property 発注者_名称 As String
	Public Property 発注者_規格 As String
	Public Property コード As String

	Public Sub New(基準_名称 As String, 基準_規格 As String, 照合キーワード As String, 発注者_名称 As String, 発注者_規格 As String, コード As String)
		Me.基準_名称 = 基準_名称
		Me.基準_規格 = 基準_規格
		Me.照合キーワード = 照合キーワード
		Me.発注者_名称 = 発注者_名称
		Me.発注者_規格 = 発注者_規格
		Me.コード = コード
	End Sub
End Class
