''' <summary>One authority of the 発注者 combo and the number of its prefecture.</summary>
Public Class 発注者コンボ
    Public Property 発注者 As String
    Public Property 県コード As Integer

    Public Sub New(ByVal 発注者 As String, ByVal 県コード As Integer)
        Me.発注者 = 発注者
        Me.県コード = 県コード
    End Sub
End Class
