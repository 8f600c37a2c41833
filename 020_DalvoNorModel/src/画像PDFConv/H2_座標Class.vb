Namespace 画像PDFConv
    ''' <summary>
    ''' 矩形の座標（左上 x,y ・右下 x1,y1）
    ''' </summary>
    Public Class H2_座標Class
        Public Property x As Integer
        Public Property x1 As Integer
        Public Property y As Integer
        Public Property y1 As Integer

        ''' <summary>
        ''' Returns a separate object holding the same four values. All four are Integer, so
        ''' changing the copy leaves the original untouched.
        ''' </summary>
        Public Function Clone() As H2_座標Class
            Return New H2_座標Class With {
                .x = x,
                .x1 = x1,
                .y = y,
                .y1 = y1
            }
        End Function

    End Class

    ''' <summary>
    ''' 点の座標
    ''' </summary>
    Public Class H2_座標点Class
        Public Property x As Integer
        Public Property y As Integer
    End Class
End Namespace
