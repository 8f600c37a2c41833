' Pairs a keyword string with an integer offset, both public fields filled by the constructor.
' Clone calls that constructor with the current values to produce an independent copy.
Option Strict Off
Option Explicit On

Namespace 画像PDFConv
    Public Class H2_表題文字基準キーワードClass
        Public 表題文字基準キーワード As String
        Public 帳票判定キーワードOffSet As Integer

        Public Sub New(表題文字基準キーワード As String, 帳票判定キーワードOffSet As Integer)
            Me.表題文字基準キーワード = 表題文字基準キーワード
            Me.帳票判定キーワードOffSet = 帳票判定キーワードOffSet
        End Sub

        Public Function Clone() As H2_表題文字基準キーワードClass
            Return New H2_表題文字基準キーワードClass(Me.表題文字基準キーワード, Me.帳票判定キーワードOffSet)
        End Function

    End Class
End Namespace
