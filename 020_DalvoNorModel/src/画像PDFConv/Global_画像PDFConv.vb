Namespace 画像PDFConv
    ''' <summary>
    ''' set帳票定義.Get全帳票種類 が読む、画像変換の設定と処理中の画像のパス
    ''' </summary>
    Public Module Global_画像PDFConv
        ''' <summary>
        ''' Created once, when the module is first used, so every reader of g_Cnst shares one
        ''' settings object.
        ''' </summary>
        Public g_Cnst As New Cnst
        ''' <summary>
        ''' Stays Nothing until something assigns it.
        ''' </summary>
        Public g_MyImagePath As String
    End Module

    Public Class Cnst
        Public Property ImageConv As New H2_システム設定Class
    End Class

    ''' <summary>
    ''' 画像毎の帳票の種類（1:見積書、2:内訳書）。画像のパスで引く
    ''' </summary>
    Public Class 積算_全体工種関連
        ''' <summary>
        ''' Shared process-wide. As a Dictionary, Add with an existing path throws and the indexer
        ''' throws on a missing path, so lookups need ContainsKey or TryGetValue.
        ''' </summary>
        Public Shared 項目_K As New Dictionary(Of String, Integer)
    End Class

    Partial Public Class set帳票定義
        ''' <summary>
        ''' 個別設定した見積書の帳票定義。その定義は無いので、何も加えない
        ''' </summary>
        Private Sub Get帳票定義_見積書(ByRef 全帳票定義 As H2_全帳票定義Class)
        End Sub

        ''' <summary>
        ''' 個別設定した内訳書の帳票定義。その定義は無いので、何も加えない
        ''' </summary>
        Private Sub Get帳票定義_内訳書(ByRef 全帳票定義 As H2_全帳票定義Class)
        End Sub
    End Class
End Namespace
