Namespace 画像PDFConv
    ''' <summary>
    ''' 用紙サイズの基準：帳票定義の座標は 300dpi の画素
    ''' </summary>
    Public Class PaperSizeInfo
        Public Const PixelPerMillimeterBase As Double = 300 / 25.4
    End Class
End Namespace
