' Wraps a single integer, 列開始位置, with a Clone that returns a new instance carrying the same value,
' so changes to the copy leave the original untouched.
Namespace 画像PDFConv
    Public Class H2_表_行Class
        Private _列開始位置 As Integer

        Public Property 列開始位置 As Integer
            Get
                Return Me._列開始位置
            End Get
            Set(value As Integer)
                Me._列開始位置 = value
            End Set
        End Property

        Public Function Clone() As H2_表_行Class
            Return New H2_表_行Class With {
                .列開始位置 = 列開始位置
            }
        End Function

    End Class
End Namespace
