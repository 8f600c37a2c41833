' Holds the values that tie a derived definition to a base one by name: X and Y scales, a
' two-level distance, and coordinate objects.
Namespace 画像PDFConv

    Public Class H2_派生定義Class
        ''' <summary>
        ''' Creates all three coordinate objects, so none is Nothing right after construction.
        ''' </summary>
        Public Sub New()
            表のサイズと位置 = New H2_座標Class
            基準点座標 = New H2_座標点Class
            領域座標 = New H2_座標Class
        End Sub

        Public Property 基準帳票名 As String
        Public Property 派生帳票名 As String

        Public Property 表のサイズと位置 As H2_座標Class
        Public Property 縮尺X As Decimal
        Public Property 縮尺Y As Decimal
        Public Property 上下の距離_2段 As Decimal

        Public Property 基準点座標 As H2_座標点Class
        Public Property 領域座標 As H2_座標Class

    End Class
End Namespace
