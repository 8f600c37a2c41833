''' <summary>
''' Holds one equivalent-keyword pair: the replacement text, the text it replaces, and a
''' space-condition flag defaulting to False.
''' </summary>
Public Class Row_Select_同等キーワード
    Public Sub New()

    End Sub

    Public Sub New(ByVal arg置換後文字 As String, ByVal arg置換される文字 As String)
        Me.置換後文字 = arg置換後文字
        Me.置換される文字 = arg置換される文字
    End Sub

    Public Property 置換後文字 As String
    Public Property 置換される文字 As String

    Public Property 前にスペースがある時だけ置換する As Boolean = False
End Class
