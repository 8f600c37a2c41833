''' <summary>A PDF folder (prefecture, city, 部局, 工種) that the protection key does not permit.</summary>
Public Class 権限無しフォルダ
    Public Property 県 As String
    Public Property 市 As String
    Public Property 部局 As String
    Public Property 工種 As String

    Public Sub New(ByVal 県 As String, ByVal 市 As String, ByVal 部局 As String, ByVal 工種 As String)
        Me.県 = 県
        Me.市 = 市
        Me.部局 = 部局
        Me.工種 = 工種
    End Sub
End Class
