Option Explicit On

Imports DORVEVIA.IMPDFConv
''' <summary>
''' Merges with the Partial declaration that creates and lays out every control.
''' </summary>
Public Class View_OCR帳票定義編集

End Class
