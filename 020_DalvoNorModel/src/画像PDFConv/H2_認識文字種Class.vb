' Holds seven on/off flags for character kinds, plus a string and an integer setting, with a Clone
' that H2_表_列Class uses when copying a column.
Namespace 画像PDFConv
    Public Class H2_認識文字種Class

        Public Property 漢字1種 As Boolean

        Public Property 漢字2種 As Boolean
        Public Property ひらがな As Boolean

        Public Property カタカナ As Boolean
        Public Property アルファベット As Boolean
        Public Property 数字 As Boolean
        Public Property シンボル As Boolean

        Public Property 優先文字指定 As String
        Public Property 二重認識指定 As Integer


        ''' <summary>
        ''' All nine properties are value types or strings, so the initializer's direct assignments
        ''' yield a fully independent copy. Unset flags copy as False.
        ''' </summary>
        Public Function Clone() As H2_認識文字種Class
            Return New H2_認識文字種Class With {
                .漢字1種 = 漢字1種,
                .漢字2種 = 漢字2種,
                .ひらがな = ひらがな,
                .カタカナ = カタカナ,
                .アルファベット = アルファベット,
                .数字 = 数字,
                .シンボル = シンボル,
                .優先文字指定 = 優先文字指定,
                .二重認識指定 = 二重認識指定
            }
        End Function

    End Class
End Namespace
