Module StringExtension

    ''' <summary>
    ''' 文字列が指定されたキーで始まるかを返す。
    ''' </summary>
    ''' <param name="s"></param>
    ''' <param name="key"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function StartWithEx(ByVal s As String, ByVal key As String) As Boolean
        ' String.StartsWith(String) compares culture-sensitively, and a Nothing s or key throws.
        Return s.StartsWith(key)
    End Function


End Module
