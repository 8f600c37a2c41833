' Converts Japanese text between full-width and half-width forms with the VB StrConv function,
' either on a whole string or only on runs matched by a regular expression. The Match overloads of
' Zenkaku and Hankaku are the MatchEvaluator callbacks: each Regex.Replace hands every matching
' run to the string overload and leaves the text between runs as it was. Nothing as input gives an
' empty string in every public method.
Imports System.Text.RegularExpressions
Namespace ObraNex
Public Class StringConvert
    ''' <summary>
    ''' 半角から全角に変換
    ''' </summary>
    ''' <param name="TargetMoji"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Zenkaku(ByVal TargetMoji As String) As String
        If TargetMoji Is Nothing Then Return ""
        Dim moji As String = StrConv(TargetMoji, VbStrConv.Wide)
        '▲全角化すると \ が全角化されて\ に変換すると、半角でも表示された時に全角になってしまうので
        moji = moji.Replace("＼", "￥")
        Return moji
    End Function
    ''' <summary>
    ''' Lets Zenkaku serve as a MatchEvaluator, so a matched run gets the same widening and ＼ to ￥
    ''' replacement as a whole string would.
    ''' </summary>
    Public Function Zenkaku(ByVal regmatch As Match) As String
        Return Zenkaku(regmatch.ToString())
    End Function
    ''' <summary>
    ''' 全角から半角へ変換
    ''' </summary>
    ''' <param name="TargetMoji"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Hankaku(ByVal TargetMoji As String) As String
        If TargetMoji Is Nothing Then Return ""
        Return StrConv(TargetMoji, VbStrConv.Narrow)
    End Function
    Public Function Hankaku(ByVal regmatch As Match) As String
        Dim moji As String = regmatch.ToString()
        Return Hankaku(moji)
    End Function
    ''' <summary>
    ''' 英数字を半角変換
    ''' </summary>
    ''' <param name="TargetMoji"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EisuHankakuHenkan(ByVal TargetMoji As String) As String
        If TargetMoji Is Nothing Then Return ""
        ' Only runs of full-width digits, letters, hyphen and period are narrowed, so "ＡＢ１２あ"
        ' becomes "AB12あ" because あ is outside the class.
        Return Regex.Replace(TargetMoji, "[－．０-９ａ-ｚＡ-Ｚ]+", New MatchEvaluator(AddressOf Hankaku))
    End Function
    ''' <summary>
    ''' 英数字を全角変換
    ''' </summary>
    ''' <param name="TargetMoji"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EisuZenkakuHenkan(ByVal TargetMoji As String) As String
        If TargetMoji Is Nothing Then Return ""
        ' Runs of ASCII digits, letters, hyphen and period are widened, so "ab-1" becomes "ａｂ－１";
        ' a backslash is not in the class, so the ￥ replacement in Zenkaku never applies here.
        Return Regex.Replace(TargetMoji, "[-.0-9a-zA-Z]+", New MatchEvaluator(AddressOf Zenkaku))
    End Function
    ''' <summary>
    ''' カナを全角に変換
    ''' </summary>
    ''' <param name="TargetMoji"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function KanaZenkakuHenkan(ByVal TargetMoji As String) As String
        If TargetMoji Is Nothing Then Return ""
        ' The range ｦ to ﾟ includes the half-width voiced and semi-voiced marks, so a mark such as
        ' ﾞ is converted in the same run as the kana before it.
        Return Regex.Replace(TargetMoji, "[ｦ-ﾟ]+", New MatchEvaluator(AddressOf Zenkaku))
    End Function
    ''' <summary>
    ''' カナを半角に変換
    ''' </summary>
    ''' <param name="TargetMoji"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function KanaHankakuHenkan(ByVal TargetMoji As String) As String
        If TargetMoji Is Nothing Then Return ""
        ' Covers full-width katakana ァ through ヴ plus the long mark ー; hiragana and kanji are
        ' outside the class and are never passed to Hankaku.
        Return Regex.Replace(TargetMoji, "[ァ-ヴー]+", New MatchEvaluator(AddressOf Hankaku))
    End Function
    ''' <summary>
    ''' カナ以外を半角に変換
    ''' </summary>
    ''' <param name="TargetMoji"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function KanaIgaiHankakuHenkan(ByVal TargetMoji As String) As String
        If TargetMoji Is Nothing Then Return ""
        ' Negated class: everything except full-width katakana and ー is narrowed, so "ＡＢカ" becomes
        ' "ABカ" with the katakana kept wide.
        Return Regex.Replace(TargetMoji, "[^ァ-ヴー]+", New MatchEvaluator(AddressOf Hankaku))
    End Function

End Class
End Namespace
