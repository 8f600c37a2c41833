''' <summary> 画像PDFのその他の画面：OCRの帳票定義編集 </summary>
Public Class View_画像PDF
    Inherits View_OCR帳票定義編集
End Class
