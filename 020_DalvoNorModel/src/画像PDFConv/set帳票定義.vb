Option Explicit On 
Option Strict On

Imports System.Drawing.Imaging
Imports FenleTra
Imports FenleTra.DataModel
Imports FenleTra.DataModel.DbEx

Namespace 画像PDFConv

Partial Public Class set帳票定義

End Class
End Namespace
