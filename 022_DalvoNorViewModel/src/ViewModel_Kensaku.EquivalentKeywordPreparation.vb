' Prepares search keywords for the Kensaku view model. 文字列分割 converts a string to full-width form
' and inserts a space wherever the character class changes. 同等検索キーワード準備 rebuilds the class field
' _lst同等検索候補 as a fixed table of paired keyword strings. set同等検索キーワード_dic rebuilds a keyword
' dictionary by passing each key through the class's set同等検索キーワード. Each method catches its own
' exceptions, writes the message as a warning to both myEventlog and myFilelog, and returns a
' failure value ("" or False) instead of throwing.
Imports DalvoNor.Model
Imports FenleTra.ViewModel.SkDataGridViewModel
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.SkLog
Imports DalvoNor.Model.Row_Select_作業内訳

Partial Public Class ViewModel_Kensaku


    ''' <summary>
    ''' Splits a string into space-separated runs by character class: number, katakana, alphabet, or
    ''' none of these (class ""). One pass tracks the previous character's class, and a space is
    ''' emitted only where the class changes.
    ''' </summary>
    Public Function 文字列分割(str対象文字列 As String) As String
        Try
            ' An empty string is returned as is. Nothing fails on .Length, reaches the Catch
            ' block, and yields "".
            If str対象文字列.Length < 1 Then Return str対象文字列
            Dim retVal As String = ""
            ' The full-width conversion turns half-width input such as "-", "." and "," into the
            ' full-width "－", "．" and "，" that the comparisons below test, so both widths are
            ' handled the same way.
            str対象文字列 = StrConv(str対象文字列, VbStrConv.Wide)
            ' str区分 holds the class of the previous character and str右文字 the class of the current
            ' one. Class "" covers kanji, hiragana, spaces and other symbols, so consecutive
            ' characters of that kind form one group.
            Dim str区分, str右文字 As String
            str区分 = ""
            str右文字 = ""
            For ilen = 0 To str対象文字列.Length - 1
                Dim strThisChar As String = str対象文字列.Substring(ilen, 1)
                str右文字 = ""
                ' A full-width period counts as a number only when the characters on both sides
                ' are numeric, which keeps a decimal point inside its number. At the start or end
                ' of the string, the missing neighbour leaves the period in class "".
                If strThisChar = "．" Then

                    Dim bsekibun As Boolean = False
                    Dim i As Integer = ilen - 1
                    If i >= 0 Then
                        Dim strTmp = str対象文字列.Substring(i, 1)
                        If IsNumeric(strTmp) Then bsekibun = True
                    End If
                    If bsekibun Then
                        i = ilen + 1
                        If i < str対象文字列.Length Then
                            Dim strTmp = str対象文字列.Substring(i, 1)
                            If IsNumeric(strTmp) Then str右文字 = "数値"
                        End If
                    End If
                Else
                    ' The full-width hyphen is grouped with katakana, so a word written like
                    ' "コンクリ－ト" stays in one run.
                    If skData.IsKatakana(strThisChar, "") Or strThisChar = "－" Then str右文字 = "カタカナ"

                    ' AndAlso binds tighter than OrElse, so this reads as (no class yet and
                    ' numeric) or (previous class was a number and the character is a comma). A
                    ' comma therefore continues a number such as "１，０００" but gets class ""
                    ' anywhere else.
                    If String.IsNullOrWhiteSpace(str右文字) AndAlso IsNumeric(strThisChar) OrElse (str区分 = "数値" And StrConv(strThisChar, VbStrConv.Wide) = "，") Then str右文字 = "数値"
                    ' The alphabet check runs only when neither the katakana nor the number test
                    ' set a class.
                    If String.IsNullOrWhiteSpace(str右文字) AndAlso skData.Isアルファベット(strThisChar) Then str右文字 = "アルファベット"

                End If

                ' No space is added while retVal is empty or whitespace only, so the output never
                ' starts with a separator. Example: "ab12.5mm" becomes "ａｂ１２．５ｍｍ", and if the
                ' helpers classify those characters as expected, the result is "ａｂ １２．５ ｍｍ".
                If str区分 = str右文字 OrElse String.IsNullOrWhiteSpace(retVal) Then
                    retVal &= strThisChar
                Else
                    retVal &= " " & strThisChar
                End If
                ' The class is updated for every character, including class "", so a change back
                ' from "" to a named class also gets a space.
                str区分 = str右文字
            Next
            Return retVal
        Catch ex As Exception
            ' On any failure the caller receives "" rather than a partial result.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Rebuilds _lst同等検索候補 as an ordered list of Row_Select_同等キーワード entries, each pairing a first
    ''' string with a second string. Returns True when every entry is added. If an exception occurs,
    ''' it logs the message and returns False, and the list keeps only the entries added before the
    ''' failure.
    ''' </summary>
    Private Function 同等検索キーワード準備() As Boolean
        '検索キーワード準備
        Try
            ' Clearing first means repeated calls replace the table instead of appending a second
            ' copy of it.
            _lst同等検索候補.Clear()
            ' Pairs the full-width hyphen with the katakana long-vowel mark. Many later strings
            ' are written with "－" in place of "ー" (for example "コンクリ－ト"), which matches this
            ' pairing.
            _lst同等検索候補.Add(New Row_Select_同等キーワード("－", "ー"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("アスコン", "アスファルト合材"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("アスコン", "アスファルトコンクリ－ト"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("アスコン", "アスファルト・コンクリ－ト"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("アスコン", "ＡＳ・ＣＯ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("アスコン", "アスファルト混合物"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("アスコン", "ａｓ混合物"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("アスコン", "アスファルト"))
            ' This entry is built in a variable so 前にスペースがある時だけ置換する can be set to True before it
            ' is added. It is the only entry in the table with that flag set.
            Dim rec同等キーワード As New Row_Select_同等キーワード("アスコン", "合材")
            rec同等キーワード.前にスペースがある時だけ置換する = True
            _lst同等検索候補.Add(rec同等キーワード)
            _lst同等検索候補.Add(New Row_Select_同等キーワード("粒度調整", "粒調"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("軟岩１", "軟岩i"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("軟岩１", "軟岩ⅰ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("軟岩２", "軟岩ii"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("軟岩２", "軟岩ⅱ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("積み下ろし", "積下ろし"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("蛇かご", "じゃかご"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("蛇かご", "蛇籠"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("溜桝", "ためます"))


            _lst同等検索候補.Add(New Row_Select_同等キーワード("桝", "ます"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("桝", "枡"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("桝", "升"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("蓋", "ふた"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("蓋", "ぶた"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("ビニル", "ビニ－ル"))


            _lst同等検索候補.Add(New Row_Select_同等キーワード("° 曲管", "°曲管"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("度", "°"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("径", "φ"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("内径", "θ"))

            ' "<数値>" is literal text inside these second strings. These groups pair a letter or
            ' word prefix followed by that marker with the single kanji 高, 幅, 長 or 厚.
            _lst同等検索候補.Add(New Row_Select_同等キーワード("高", "H＝<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("高", "H-<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("高", "H<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("高", "高さ<数値>"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("WC", "W/C"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("幅", "W＝<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("幅", "W-<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("幅", "W<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("幅", "巾"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("長", "L＝<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("長", "L-<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("長", "L<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("長", "長さ<数値>"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("厚", "T＝<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("厚", "T-<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("厚", "T<数値>"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("厚", "厚さ<数値>"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("籠", "かご"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("籠", "カゴ"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＰＣＢ", "ポリ塩化ビフィニル"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ビ管", "ＰＶＣ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ビ管", "硬質ポリ塩化ビニル管"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ビ管", "硬質ポリ塩化ビニル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ビ管", "硬質塩化ビニル管"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ビ管", "硬質塩ビ管"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ビ管", "塩化ビニル管"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ビ管", "ポリ塩化ビニル"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ビ管", "ビニル管"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ビ管　厚肉", "一般管（ＶＰ）（ＪＩＳＫ６７４１）ＰＥ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("厚肉", "ＶＰ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("薄肉", "ＶＵ"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("杉", "スギ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("松", "マツ"))

            ' Pairs the Roman numeral characters Ⅰ to Ⅹ with their ASCII digit strings "1" to
            ' "10".
            _lst同等検索候補.Add(New Row_Select_同等キーワード("1", "Ⅰ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("2", "Ⅱ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("3", "Ⅲ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("4", "Ⅳ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("5", "Ⅴ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("6", "Ⅵ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("7", "Ⅶ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("8", "Ⅷ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("9", "Ⅸ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("10", "Ⅹ"))

            ' Both the multiplication sign and the full-width asterisk are paired with a lowercase
            ' ASCII "x".
            _lst同等検索候補.Add(New Row_Select_同等キーワード("x", "×"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("x", "＊"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("排対１･２次含", "排対型２次"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("防水キャップ", "防水ＣＡＰ"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("金網", "鉄網"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("滑止", "滑り止め"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("差し筋", "さし鉄筋"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("空気抜き弁", "エア抜弁"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("可とう継手", "フレキシブルジョイント"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("可とう継手", "可撓継手 "))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("排ガス対策型", "排対"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("金物", "金具"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("くい", "杭"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("≦", "以下"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("≧", "以上"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("ｂｈ", "バックホウ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("瀝青", "歴清"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("瀝青", "歴青"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("構造物取壊し工", "構造物とりこわし工"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＢＢ", "高炉"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＣＯ", "生コンクリ－ト"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＣＯ", "レディ－ミクストコンクリ－ト"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＣＯ", "コンクリ－ト"))


            _lst同等検索候補.Add(New Row_Select_同等キーワード("クラッシャラン", "クラッシャ－ラン"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("再生 ＲＣ クラッシャラン", "再生クラッシャラン"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("Ｇｒ", "ガ－ドレ－ル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("Ｇｐ", "ガ－ドパイプ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("Ｇｃ", "ガ－ドケ－ブル"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("グレ－チング", "グレ－チング蓋"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("シ－リング", "目地シ－リング　"))


            _lst同等検索候補.Add(New Row_Select_同等キーワード("枡", "桝"))


            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＴＶ", "テレビカメラ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＴＶ", "テレビ"))

            ' Leading and trailing spaces, as in " ＩＶ ", are part of the stored strings. Changing
            ' or trimming them changes the text each entry carries.
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ＩＶ ", "ビニル絶縁電線"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ＣＶＶ ", "制御用ビニル絶縁ビニルシ－スケ－ブル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ＦＰ ", "耐火電線"))

            ' For these two entries the first string is a single half-width space. The entry at
            ' 238 uses a full-width space instead, so the two are different values.
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ", "一般通信ケ－ブル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ", "ケ－ブル"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("あげ", "上げ"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ＳＵＳ ", "ステンレス"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("設置", "敷設"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("設置", "布設"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("設置", "据付"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("撹拌", "攪拌"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ウォ－タ－ジェット併 ", "ＷＪ併"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 接合材 ", "接アスコン"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("ハケ", "はけ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("　", "施工パッケ－ジ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("鉄筋", "有筋"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＣＯ殻", "ＣＯ塊"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("視覚障害者誘導表示", "視覚障害者誘導標示"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("片持", "オ－バ－ハング"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("門型", "オ－バ－ヘッド"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＣＯ殻", "２次製品受入費"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＣＯ殻", "瓦がら受入費"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＣＯ殻", "Ｕ字製品受入費"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("アスコン殻", "アスコン塊"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("アスコン殻", "ＡＳ切削屑受入費"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ディ－ゼルエンジン", "Ｄエンジン"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("剪定", "せん定"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("蓋", "鉄蓋"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ＰＥ ", "ポリエチレン"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 円形 ", "円筒"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 灌水 ", "かん水"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 灌水 ", "潅水"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("起こし", "起し"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 建込 ", "建て込み"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 建込 ", "建てこみ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 建込 ", "たて込み"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 建込 ", "立て込み"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" Ｈ型 ", "Ｈ形"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 型鋼 ", "形鋼"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("かくし", "隠し"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("りょう ", "梁"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("プレ－ンエンド　直管 ", "プレ－ンエンド"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("パット", "パッド"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("めっき", "メッキ"))

            ' The first string here is written with half-width katakana, unlike the full-width
            ' "塩ビ管" entries above.
            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ﾋﾞ", "硬質塩化ビニル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ﾋﾞ", "塩化ビニル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("塩ﾋﾞ", "硬質塩ビ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ＣＶ ", "架橋 ＰＥ 絶縁ビニルシ－ス"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 菱形 ", "ひし形"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ＣＯ積", "ＣＯ積み"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("型", "形"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("鋼板", "厚板"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("リ－ド端子", "接地棒用リ－ド端子"))


            _lst同等検索候補.Add(New Row_Select_同等キーワード("ケミカル カプセル アンカー ", "ＡＲケミカルセッター"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ケミカル カプセル アンカー ", "デンカクイックカプセル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ケミカル カプセル アンカー ", "ケミカルアンカ－レジンカプセル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ケミカル カプセル アンカー ", "接着系カプセル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ケミカル カプセル アンカー ", "樹脂カプセル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("ケミカル カプセル アンカー ", "樹脂アンカ"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("インサート", "ＰＣニュ－サ－ト"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("エンジン駆動", "Ｅ駆動"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("立型２槽", "上下２槽"))


            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 足掛け金物 ", "足場 金物"))


            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 油かす ", "油粕"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード(" コンベア ", "コンベヤ"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 無　", "なし"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 有　", "あり"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" 賃料　", "賃貸"))

            _lst同等検索候補.Add(New Row_Select_同等キーワード("孔加", "穴あけ加"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("剪定", "せん定"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" ＣＶ ", "絶縁ビニルシ－スケ－ブル"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード(" さく岩 ", "削岩"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("管", "パイプ"))
            _lst同等検索候補.Add(New Row_Select_同等キーワード("立入防護柵", "立入防止柵"))


            ' True is reached only after every Add has succeeded.
            Return True

        Catch ex As Exception

            ' The list is not cleared on failure, so it may hold a partial table.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Builds a new dictionary whose keys are the original keys passed through set同等検索キーワード with
    ''' rec検索キーワード, each carrying its original value. The new dictionary is then assigned back
    ''' through the ByRef argument. Returns False after logging if any step throws.
    ''' </summary>
    Public Function set同等検索キーワード_dic(ByRef dic検索キーワード As Dictionary(Of String, String), rec検索キーワード As Row_Select_検索キーワード) As Boolean

        Try
            ''キーワードの記号等を置き換える。
            Dim dic検索キーワード_new As New Dictionary(Of String, String)
            ' Keys are read from the caller's dictionary, but all additions go to dic検索キーワード_new,
            ' so the collection being enumerated is never modified.
            For Each kvp_kw In dic検索キーワード
                Dim str検索キーワード As String = kvp_kw.Key
                str検索キーワード = set同等検索キーワード(str検索キーワード, rec検索キーワード)
                ' If two original keys convert to the same string, Add throws ArgumentException
                ' and the method returns False. Because of that, the caller's dictionary is never
                ' partly updated.
                dic検索キーワード_new.Add(str検索キーワード, kvp_kw.Value)
            Next
            ' An empty input leaves the caller's original dictionary object in place. Otherwise
            ' the ByRef variable is pointed at the new dictionary, and the old object is left as
            ' it was.
            If dic検索キーワード_new.Count > 0 Then
                dic検索キーワード = dic検索キーワード_new
            End If

        Catch ex As Exception

            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
        ' True is returned both when the dictionary was replaced and when the input was empty.
        Return True
    End Function


End Class
