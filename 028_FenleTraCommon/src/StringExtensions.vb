Imports System.Text.RegularExpressions

''' <summary>
''' Normalizes Japanese address strings, checks whether a string is all hiragana, and converts
''' hiragana to katakana. NormalizeAddressStr widens every character and strips half- and full-width
''' spaces. It then splits off the leading part up to 市, 区, 町 or 村. In the rest, it rewrites kanji
''' numerals as full-width digits and turns 丁目, 番地, 番 and 号 into full-width hyphens before rejoining
''' the two parts. KanjiNumberToWide is used only as the regex callback for numeral runs, and the
''' two hiragana helpers are extension methods.
''' </summary>
Public Module StringExtensions
    ''' <summary>
    ''' 住所文字列を正規化する（全角化→ハイフン統一→余分なスペース除去）
    ''' </summary>
    Public Function NormalizeAddressStr(ByVal address As String) As String
        ' Nothing, empty or whitespace-only input is returned unchanged, without widening.
        If String.IsNullOrWhiteSpace(address) Then Return address

        Dim result As String = address

        ' 全角化（英数字・記号などすべて）
        result = StrConv(result, VbStrConv.Wide)

        ' 余計なスペースの除去
        result = result.Replace("　", "").Replace(" ", "")

        '念のため、市、区、町、村までの文字列を取り出し一旦分離（結合する前提で)
        Dim address_me As Match = Regex.Match(result, "^(.*?市|.*?区|.*?町|.*?村)")
        Dim city As String = ""
        Dim restAddress As String = result

        ' The alternatives are tried in order, so a 市 anywhere in the string wins over an earlier
        ' 区; with no match the whole string is treated as the rest.
        If address_me.Success Then
            city = address_me.Value
            restAddress = result.Substring(city.Length)
        End If

        Dim unitMap = New Dictionary(Of Char, String) From {
            {"〇"c, "０"},
            {"一"c, "１"}, {"二"c, "２"}, {"三"c, "３"}, {"四"c, "４"},
            {"五"c, "５"}, {"六"c, "６"}, {"七"c, "７"}, {"八"c, "８"}, {"九"c, "９"}
        }

        ' Runs containing 十, 百 or 千 are evaluated as numbers, while runs of plain digit kanji come
        ' back unchanged and are mapped one character at a time below, so 二〇三 becomes ２０３.
        restAddress = Regex.Replace(restAddress, "[〇一二三四五六七八九十百千]+", AddressOf KanjiNumberToWide)

        For Each pair In unitMap
            restAddress = restAddress.Replace(pair.Key, pair.Value)
        Next

        ' 「丁目」「番地」「番」「号」→ すべて「－」
        Dim hyphenUnits = {"丁目", "番地", "番", "号"}
        ' 番地 is listed before 番 so that 番地 becomes one hyphen rather than a hyphen followed by 地.
        For Each unit In hyphenUnits
            restAddress = restAddress.Replace(unit, "－")
        Next

        ' 連続するハイフン統合
        restAddress = Regex.Replace(restAddress, "－{2,}", "－")

        ' 前後に残った－は取り除く
        restAddress = restAddress.Trim("－"c)
        result = city & restAddress

        Return result
    End Function

    Private Function KanjiNumberToWide(ByVal m As Match) As String
        Dim s As String = m.Value
        If s.IndexOfAny({"十"c, "百"c, "千"c}) < 0 Then Return s
        Dim digits As String = "〇一二三四五六七八九"
        Dim total As Long = 0
        Dim current As Long = 0
        For Each c As Char In s
            Dim d As Integer = digits.IndexOf(c)
            If d >= 0 Then
                current = d
            Else
                Dim unitValue As Long = If(c = "十"c, 10L, If(c = "百"c, 100L, 1000L))
                ' A unit with no digit before it counts as one, so 二十三 gives 20 then 3 for a total
                ' of 23, and 十五 gives 15.
                total += If(current = 0, 1L, current) * unitValue
                current = 0
            End If
        Next
        Return StrConv((total + current).ToString(), VbStrConv.Wide)
    End Function


    ''' <summary>
    ''' 文字列がすべてひらがなであるか判定する
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function IsHiragana(ByVal str As String) As Boolean
        If String.IsNullOrEmpty(str) Then Return False
        ' Hiragana is the block U+3040 to U+309F. The long-vowel mark ー is outside it, so "らーめん"
        ' returns False.
        Return Regex.IsMatch(str, "^\p{IsHiragana}+$")
    End Function

    ''' <summary>
    ''' ひらがなをカタカナに変換する
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function HiraganaToKatakana(ByVal str As String) As String
        ' Nothing and "" are returned as given.
        If String.IsNullOrEmpty(str) Then Return str
        Return StrConv(str, VbStrConv.Katakana)
    End Function

End Module
