' Holds a remark string, a keyword string and an H2_座標Class coordinate object, with no behaviour
' of its own.
Imports FenleTra.WPF.ViewModel
Imports FenleTra.Common.Common

Namespace 画像PDFConv
    Public Class H2_基本情報取得座標Class

        Public Property 備考 As String
        Public Property キーワード As String
        Public Property 座標 As H2_座標Class
    End Class
End Namespace
