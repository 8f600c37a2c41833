' Normalizes free-text construction item descriptions and their units so that differently written
' strings compare equal during search. MojiSeiri_Itigenka widens, lowercases and folds punctuation
' and vocabulary variants. It then passes the text to MojiSeiri_Itigenka_単位, the unit scanner that
' the extraction and deletion wrappers also call, which collects units into a tab-separated ByRef
' string. MojiSeiri_Itigenka_単位一致判定 compares two units by group, and 記号除去 turns bracket and
' separator symbols into spaces and drops digit-grouping commas. The last two methods keep only
' the non-hiragana characters or only the katakana runs. Most methods wrap their work in Try and,
' on any exception, write the message to myEventlog and myFilelog as a warning and return a
' fallback instead of rethrowing.
Option Strict Off
Option Explicit On

Partial Public Class ViewModel_Kensaku

    '-----------------------------------------------------------------------------------------------
    ' 機能      :文字列整理
    '-----------------------------------------------------------------------------------------------
    '（引　数）Arg1:str文字列
    '----------------------------------------------------------------
    Public Function MojiSeiri_Itigenka(str文字列 As String, strMode As String) As String
        ' Runs a fixed chain of substitutions on the widened, lowercased text, and the order
        ' matters because later patterns assume earlier results. strMode is tested only by
        ' substring: "検索" skips the punctuation step, "空白許可" keeps spaces within that step, and
        ' "単位" keeps units instead of stripping them at the end. On an exception the partly
        ' processed text is returned as it stood.
        Try

            ' Widening first lets every later pattern be written only in full-width form, and
            ' LCase also lowers full-width Latin letters, which is why patterns such as ａｓ混合物 and
            ' ｉｉ型 are written in lower case.
            str文字列 = LCase(StrConv(str文字列, VbStrConv.Wide))
            If strMode.Contains("検索") = False Then
                If strMode.Contains("空白許可") = False Then
                    ' Spaces are removed before the parentheses below become spaces, so in this
                    ' mode the only spaces left are the ones standing where （ and ） were.
                    str文字列 = skData.skReplace(str文字列, " ", "")
                    str文字列 = skData.skReplace(str文字列, "　", "")
                End If
                ' The ideographic comma is first turned into ， so that the next line removes both
                ' kinds of comma.
                str文字列 = skData.skReplace(str文字列, "、", "，")
                str文字列 = skData.skReplace(str文字列, "，", "")
                str文字列 = skData.skReplace(str文字列, "・", "")
                str文字列 = skData.skReplace(str文字列, "（", " ")
                str文字列 = skData.skReplace(str文字列, "）", " ")
            End If

            ' The long-vowel mark is unified with the full-width hyphen here, so every later
            ' katakana pattern with a long vowel, such as コンクリ－ト or クラッシャ－, is spelled with －.
            str文字列 = skData.skReplace(str文字列, "ー", "－")

            ' Per-time phrases are dropped longest first, because removing １回当 before １回当たり would
            ' leave たり behind.
            str文字列 = skData.skReplace(str文字列, "１回あたり", "")
            str文字列 = skData.skReplace(str文字列, "１回当たり", "")
            str文字列 = skData.skReplace(str文字列, "１回当り", "")
            str文字列 = skData.skReplace(str文字列, "１回当", "")
            str文字列 = skData.skReplace(str文字列, "／１回", "")
            ' A bare １回 is removed only when it is not the whole text and the text has no 回数１回,
            ' e.g. 運搬１回 becomes 運搬 while １回 on its own stays.
            If str文字列 <> "１回" Then
                If str文字列.Contains("回数１回") = False Then
                    str文字列 = skData.skReplace(str文字列, "１回", "")
                End If
            End If
            ' Presence and absence wording is folded to the single kanji 有 and 無, and 超え to 超.
            str文字列 = skData.skReplace(str文字列, "あり", "有")
            str文字列 = skData.skReplace(str文字列, "有り", "有")
            str文字列 = skData.skReplace(str文字列, "なし", "無")
            str文字列 = skData.skReplace(str文字列, "無し", "無")
            str文字列 = skData.skReplace(str文字列, "超え", "超")

            ' Specific asphalt phrases are mapped before the bare アスファルト rule below; in the other
            ' order アスファルトコンクリ－ト would become アスコンコンクリ－ト and then アスコンｃｏ.
            str文字列 = skData.skReplace(str文字列, "アスファルトコンクリ－ト", "アスコン")
            str文字列 = skData.skReplace(str文字列, "アスファルト混合物", "アスコン")
            str文字列 = skData.skReplace(str文字列, "ａｓ混合物", "アスコン")
            str文字列 = skData.skReplace(str文字列, "ａｓ版", "アスコン")
            ' Bituminous-material wordings become 乳剤, and the 紛 spelling of powder coating is
            ' mapped to 粉.
            str文字列 = skData.skReplace(str文字列, "瀝青材料", "乳剤")
            str文字列 = skData.skReplace(str文字列, "瀝青材類", "乳剤")
            str文字列 = skData.skReplace(str文字列, "瀝青類", "乳剤")
            str文字列 = skData.skReplace(str文字列, "紛体塗装", "粉体塗装")

            ' 瀝青 becomes 乳剤 only when the text has 瀝青質 and has neither 瀝青質板 nor 瀝青質目地板; because
            ' the test covers the whole string, one 瀝青質板 anywhere blocks every replacement in it.
            If String.IsNullOrWhiteSpace(str文字列) = False Then
                If str文字列.Contains("瀝青質板") = False AndAlso
                    str文字列.Contains("瀝青質目地板") = False Then
                    If str文字列.Contains("瀝青質") Then
                        str文字列 = skData.skReplace(str文字列, "瀝青", "乳剤")
                    End If
                End If
            End If

            str文字列 = skData.skReplace(str文字列, "アスファルト", "アスコン")

            ' 生コンクリ－ト must come before コンクリ－ト, otherwise it would end as 生ｃｏ; all three forms end
            ' as ｃｏ.
            str文字列 = skData.skReplace(str文字列, "生コンクリ－ト", "ｃｏ")
            str文字列 = skData.skReplace(str文字列, "コンクリ－ト", "ｃｏ")
            str文字列 = skData.skReplace(str文字列, "生コン", "ｃｏ")

            ' 粒調 is expanded first so that the 再生 reorderings below also catch abbreviated input,
            ' e.g. 再生粒調 becomes 再生粒度調整 and then 粒度再生調整.
            str文字列 = skData.skReplace(str文字列, "粒調", "粒度調整")
            str文字列 = skData.skReplace(str文字列, "再生粒度調整", "粒度再生調整")
            str文字列 = skData.skReplace(str文字列, "再生密粒度", "密粒度再生")
            str文字列 = skData.skReplace(str文字列, "再生細粒度", "細粒度再生")
            str文字列 = skData.skReplace(str文字列, "再生粗粒度", "粗粒度再生")

            ' Multi-letter numerals are replaced before single ones, since mapping 軟岩ｉ first would
            ' turn 軟岩ｉｉ into 軟岩ⅰｉ; LCase on the literals keeps them in the same case as the text.
            str文字列 = skData.skReplace(str文字列, "軟岩ｉｉ", "軟岩ⅱ")
            str文字列 = skData.skReplace(str文字列, "軟岩１", "軟岩ⅰ")
            str文字列 = skData.skReplace(str文字列, LCase("軟岩ｉ"), "軟岩ⅰ")
            str文字列 = skData.skReplace(str文字列, "軟岩２", "軟岩ⅱ")

            str文字列 = skData.skReplace(str文字列, "硬岩ｉｉ", "硬岩ⅱ")
            str文字列 = skData.skReplace(str文字列, "硬岩１", "硬岩ⅰ")
            str文字列 = skData.skReplace(str文字列, LCase("硬岩Ｉ"), "硬岩ⅰ")
            str文字列 = skData.skReplace(str文字列, "硬岩２", "硬岩ⅱ")

            ' The same longest-first rule applies: ｉｉｉ型 before ｉｉ型 before ｉ型.
            str文字列 = skData.skReplace(str文字列, "ｉｉｉ型", "ⅲ型")
            str文字列 = skData.skReplace(str文字列, "ｉｉ型", "ⅱ型")
            str文字列 = skData.skReplace(str文字列, "ｉ型", "ⅰ型")

            ' Both katakana spellings of crusher, and the trailing － left by the long-vowel step,
            ' end as クラッシャ so the ｒｃ rules below see one spelling.
            str文字列 = skData.skReplace(str文字列, "クラッシヤ", "クラッシャ")
            str文字列 = skData.skReplace(str文字列, "クラッシャ－", "クラッシャ")

            ' Recycled crusher-run wording collapses to ｒｃ. The ｒｃｒｃ rule joins the doubled form
            ' left when ｒｃ already sat next to the long name, and the ｒｃ－ rule drops the hyphen,
            ' so ｒｃ－４０ becomes ｒｃ４０.
            str文字列 = skData.skReplace(str文字列, "再生クラッシャラン", "ｒｃ")
            str文字列 = skData.skReplace(str文字列, "ｒｃｒｃ", "ｒｃ")
            str文字列 = skData.skReplace(str文字列, "ｒｃ－", "ｒｃ")
            str文字列 = skData.skReplace(str文字列, "再生ｃ", "ｒｃ")

            str文字列 = skData.skReplace(str文字列, "混り", "混")
            str文字列 = skData.skReplace(str文字列, "混じり", "混")

            str文字列 = skData.skReplace(str文字列, "積み込み", "積込")
            str文字列 = skData.skReplace(str文字列, "積込み", "積込")

            ' Grading ranges that start or end at ０ keep only the nonzero size, e.g. ｒｃ０～４０
            ' becomes ｒｃ４０ and ４０～０ becomes ４０; any other ～ then turns into a space, so ２０～３０
            ' becomes ２０ ３０.
            str文字列 = skData.skReplace(str文字列, "０～２０", "２０")
            str文字列 = skData.skReplace(str文字列, "０～３０", "３０")
            str文字列 = skData.skReplace(str文字列, "０～４０", "４０")
            str文字列 = skData.skReplace(str文字列, "０～５０", "５０")
            str文字列 = skData.skReplace(str文字列, "０～６０", "６０")
            str文字列 = skData.skReplace(str文字列, "２０～０", "２０")
            str文字列 = skData.skReplace(str文字列, "３０～０", "３０")
            str文字列 = skData.skReplace(str文字列, "４０～０", "４０")
            str文字列 = skData.skReplace(str文字列, "５０～０", "５０")
            str文字列 = skData.skReplace(str文字列, "６０～０", "６０")

            str文字列 = skData.skReplace(str文字列, "～", " ")

            '単位表記統一
            '"m3", "M3", "mm", "cm", "km"
            str文字列 = skData.MojiSeiri_Itigenka_単位(str文字列)

            '縦横の表記
            If Not IsNothing(str文字列) AndAlso
                    str文字列.IndexOf("ｍ") > -1 AndAlso
                    str文字列.Length > str文字列.IndexOf("ｍ") + 1 AndAlso
                    IsNumeric(str文字列.Substring(str文字列.IndexOf("ｍ") + 1, 1)) = True Then
                ' Reached when the first ｍ is followed by a digit; an ｍ２ or ｍ３ anywhere in the
                ' text disables the split, so area and volume units are left alone.
                If str文字列.Contains("ｍ２") = False AndAlso
                        str文字列.Contains("ｍ３") = False Then
                    ' The pattern needs an ｍ followed by a digit and either at the start or after
                    ' a character that is not a Latin letter, so ｍｍ１０ or ｃｍ５ do not match; .NET \d
                    ' also accepts full-width digits.
                    If System.Text.RegularExpressions.Regex.IsMatch(str文字列, "[^Ａ-Ｚａ-ｚA-Za-z]ｍ\d|^ｍ\d") = True Then
                        Dim str一時文字列 As String
                        str一時文字列 = str文字列
                        str一時文字列 = skData.skReplace(str一時文字列, " ", "")
                        str一時文字列 = skData.skReplace(str一時文字列, "　", "")
                        ' The space-free copy is used to look at the character before the first ｍ.
                        ' When that character is neither a digit nor ／ and at least two characters
                        ' precede it, the ｍ is replaced by a space, e.g. 鉄筋ｍ１０ becomes 鉄筋 １０ while
                        ' １２ｍ５ stays.
                        If str文字列.Substring(0, str一時文字列.IndexOf("ｍ")).Length > 1 AndAlso
                            IsNumeric(str一時文字列.Substring(str一時文字列.IndexOf("ｍ") - 1, 1)) = False AndAlso
                               str一時文字列.Substring(str一時文字列.IndexOf("ｍ") - 1, 1) <> "／" Then

                            str文字列 = str文字列.Substring(0, str文字列.IndexOf("ｍ")) & " " & str文字列.Substring(str文字列.IndexOf("ｍ") + 1)
                        End If
                    End If
                End If
            End If

            ' Unless strMode contains 単位, units are cut out through 単位削除, which also discards the
            ' list of what it cut.
            If strMode.Contains("単位") = False Then
                str文字列 = MojiSeiri_Itigenka_単位削除(str文字列)
            End If

            ' A Nothing result is turned into an empty string, so the method returns "" rather
            ' than Nothing.
            If str文字列 Is Nothing Then str文字列 = ""

            ' Lowercased again because the unit step returns its text in upper case.
            Return LCase(str文字列)
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return str文字列

        Finally

        End Try
    End Function


    ''' <summary>
    ''' Widens the text, removes full-width spaces, runs the unit scanner, and returns every unit
    ''' found joined by tabs, also split into strArray; the text with units cut out is discarded.
    ''' With no unit found the return is "" and Split gives strArray one empty element.
    ''' </summary>
    Public Function MojiSeiri_Itigenka_単位抽出(str文字列 As String, ByRef strArray() As String) As String
        Try
            str文字列 = StrConv(str文字列, VbStrConv.Wide)
            str文字列 = skData.skReplace(str文字列, "　", "")

            Dim str抽出単位 As String = ""
            ' str抽出単位 starts empty because the scanner appends to it rather than resetting it.
            MojiSeiri_Itigenka_単位(str文字列, str抽出単位)

            strArray = Split(str抽出単位, vbTab)
            Return str抽出単位

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Returns the unit only when exactly one was found, e.g. １０ｍ３ yields Ｍ３ in upper case, while
    ''' text holding both Ｍ３ and Ｔ yields "".
    ''' </summary>
    Public Function MojiSeiri_Itigenka_単位抽出(str文字列 As String) As String
        Try
            Dim strArray() As String = {} '抽出単位

            MojiSeiri_Itigenka_単位抽出(str文字列, strArray)

            Dim str抽出単位 As String = ""
            ' If the inner call fails before assigning strArray, the empty array set above stays,
            ' Count is 0 and the result is "".
            If strArray.Count <> 1 Then
                str抽出単位 = ""
            Else
                str抽出単位 = strArray(0)
            End If

            Return str抽出単位

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Runs the scanner with a throwaway list and returns only the remaining text, in upper-case
    ''' full-width form with each cut unit marked by _.
    ''' </summary>
    Public Function MojiSeiri_Itigenka_単位削除(str文字列 As String) As String
        Try
            Dim strWork As String = ""
            Return MojiSeiri_Itigenka_単位(str文字列, strWork)

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        Finally

        End Try
    End Function

    Function MojiSeiri_Itigenka_単位一致判定_Test(str単位_1 As String, str単位_2 As String) As Boolean
        ' If str単位_1=当社単位, str単位_2=工事名

        Dim boolReturn As Boolean
        Return boolReturn
    End Function


    '単位一致判定（全角小文字に揃えて比較する）
    Public Function MojiSeiri_Itigenka_単位一致判定(str単位_1 As String, str単位_2 As String) As Boolean
        ' Both units are trimmed, passed through 単位変換, widened and lowercased before comparing.
        ' They match when equal, when the first is blank, or when both fall in one of the listed
        ' groups. A Nothing argument makes Trim throw, which is caught and returns False.
        Try

            str単位_1 = 単位変換(str単位_1.Trim)
            str単位_2 = 単位変換(str単位_2.Trim)
            str単位_1 = StrConv(StrConv(str単位_1, VbStrConv.Wide), VbStrConv.Lowercase)
            str単位_2 = StrConv(StrConv(str単位_2, VbStrConv.Wide), VbStrConv.Lowercase)

            Dim boolReturn As Boolean = False
            If str単位_1 = str単位_2 OrElse String.IsNullOrWhiteSpace(str単位_1) Then
                boolReturn = True
            End If
            ' Group tests use String.Contains on the list text, so any piece of a list counts,
            ' e.g. 人 alone falls in the 日/人日 group; 供用日 and 人日 share no list, so they do not match
            ' each other even though each matches 日.
            If "本　個　枚".Contains(str単位_1) Then
                If "本　個　枚".Contains(str単位_2) Then
                    boolReturn = True
                End If
            End If
            If "日　供用日".Contains(str単位_1) Then
                If "日　供用日".Contains(str単位_2) Then
                    boolReturn = True
                End If
            End If
            '人工系
            If "日　人日".Contains(str単位_1) Then
                If "日　人日".Contains(str単位_2) Then
                    boolReturn = True
                End If
            End If
            If "％　式".Contains(str単位_1) Then
                If "％　式".Contains(str単位_2) Then
                    boolReturn = True
                End If
            End If

            ' This rule is one-sided: when the second unit is ｔ, 本 or 枚, the first only has to
            ' contain it, so ｔ／ｍ３ matches ｔ.
            If "ｔ 本 枚".Contains(str単位_2) Then
                If str単位_1.Trim.Contains(str単位_2) Then
                    boolReturn = True
                End If
            End If
            If "ｈ 時間".Contains(str単位_2) Then
                If "ｈ 時間".Contains(str単位_1) Then
                    boolReturn = True
                End If
            End If
            Return boolReturn
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        Finally

        End Try
    End Function


    ''' <summary>
    ''' Uppercases the widened text, removes the two compound units outright, then walks the
    ''' candidate list in order, cutting each unit that follows a digit, ／ or （ and putting _ in its
    ''' place. It returns the cut text and appends each distinct unit to str抽出単位 with tabs, without
    ''' clearing what the caller passed in.
    ''' </summary>
    Public Function MojiSeiri_Itigenka_単位(str文字列 As String, ByRef str抽出単位 As String) As String
        '複数単位も抽出
        Try
            If String.IsNullOrWhiteSpace(str文字列) Then
                Return ""
            End If

            Dim str対象単位 As String = ""
            Dim dic抽出単位 As New Dictionary(Of String, String)

            str文字列 = StrConv(StrConv(str文字列, VbStrConv.Wide), VbStrConv.Uppercase)


            ' The compound units are removed without a _ marker and before the candidate scan, so
            ' their inner Ｍ and Ｍ２ are not extracted again as separate units.
            Dim strWorkUnitArray() As String = Split("t/100m2;m3/10m", ";")
            Dim i As Integer
            For i = 0 To strWorkUnitArray.Length - 1
                Dim strWork単位 As String = strWorkUnitArray(i)
                strWork単位 = StrConv(StrConv(strWork単位, VbStrConv.Wide), VbStrConv.Uppercase)
                If str文字列.IndexOf(strWork単位) > -1 Then
                    'この場合ｍともとれるため、2重抽出への対応する。
                    str文字列 = skData.skReplace(str文字列, strWork単位, "")
                    If Not String.IsNullOrWhiteSpace(str抽出単位) Then
                        str抽出単位 &= vbTab
                    End If

                    str対象単位 = strWork単位
                    str抽出単位 &= str対象単位
                    skDic.ValueSet(dic抽出単位, str対象単位, "")
                End If
            Next


            ' Longer spellings come before the ones they contain (ＭＭ３ before ＭＭ before Ｍ, ＫＮ
            ' before Ｎ, ＭＩＮ and ＭＰＡ before Ｍ), so a short unit is not cut out of a longer one;
            ' each candidate is widened and uppercased before use.
            Dim str単位Candidate As String = "min;mpa;kva;t/m3;m3/h;mm3;mm2;mm;cm2;cm3;cm;km2;km3;km;m3;m2;m;t;㎏;kn;g;n;≦;%;個所;箇所;ケ所;か所;カ所;ヶ所;ヵ所;個;日;人;回;時;ｾｯﾄ"

            Dim strWorkArray() As String = Split(str単位Candidate, ";")
            Dim strBefor As String = str文字列
            Dim boolFind As Boolean = False

            For Each strWorkUnit As String In strWorkArray
                boolFind = False

                ' Each pass looks only at the first occurrence. One at index 0, or one preceded by
                ' anything other than a digit, ／ or （, leaves the text unchanged and ends the
                ' loop, so later occurrences of that unit are then skipped.
                Do Until boolFind = True Or String.IsNullOrWhiteSpace(str文字列)
                    If String.IsNullOrWhiteSpace(strWorkUnit) Then Exit Do
                    strWorkUnit = StrConv(StrConv(strWorkUnit, VbStrConv.Wide), VbStrConv.Uppercase)
                    If str文字列.IndexOf(strWorkUnit) > 0 Then
                        Dim strKigou As String
                        strKigou = str文字列.Substring(str文字列.IndexOf(strWorkUnit) - 1, 1)
                        ' After ／ or （ the symbol is cut together with the unit, and a preceding 円
                        ' is folded in as well, e.g. １２００円／Ｍ３ becomes １２００_ with unit 円／Ｍ３.
                        If strKigou = StrConv("/", VbStrConv.Wide) OrElse strKigou = StrConv("(", VbStrConv.Wide) Then
                            If str文字列.IndexOf(strWorkUnit) > 1 AndAlso
                                    str文字列.Substring(str文字列.IndexOf(strWorkUnit) - 2, 2) = "円／" Then
                                str対象単位 = "円／" & strWorkUnit
                                str文字列 = str文字列.Substring(0, str文字列.IndexOf(strWorkUnit) - 2) & "_" & str文字列.Substring(str文字列.IndexOf(strWorkUnit) + strWorkUnit.Length)

                            Else
                                str対象単位 = strWorkUnit
                                str文字列 = str文字列.Substring(0, str文字列.IndexOf(strWorkUnit) - 1) & "_" & str文字列.Substring(str文字列.IndexOf(strWorkUnit) + strWorkUnit.Length)
                            End If

                        End If

                        ' After a digit the digit stays and only the unit is cut, e.g. １０Ｍ３
                        ' becomes １０_ with unit Ｍ３; strKigou still holds the old character, so
                        ' this branch does not also fire after the ／ branch.
                        If IsNumeric(strKigou) Then
                            str対象単位 = strWorkUnit
                            str文字列 = str文字列.Substring(0, str文字列.IndexOf(strWorkUnit)) & "_" & str文字列.Substring(str文字列.IndexOf(strWorkUnit) + strWorkUnit.Length)
                        End If
                        ' Comparing with the text from before this pass detects when nothing was
                        ' cut; strBefor is kept equal to the current text, so the first unchanged
                        ' pass of each candidate stops its loop.
                        If strBefor = str文字列 Then
                            boolFind = True
                        Else
                            strBefor = str文字列
                        End If
                    Else
                        Exit Do
                    End If
                Loop

                ' Only the last unit form cut for this candidate is recorded, and dic抽出単位 keeps a
                ' unit from being listed twice; str対象単位 is then cleared so the next candidate
                ' starts empty.
                If String.IsNullOrWhiteSpace(str対象単位) = False AndAlso
                    dic抽出単位.ContainsKey(str対象単位) = False Then
                    If String.IsNullOrWhiteSpace(str抽出単位) = False Then
                        str抽出単位 &= vbTab
                    End If
                    str抽出単位 &= str対象単位
                    skDic.ValueSet(dic抽出単位, str対象単位, "")
                End If
                str対象単位 = ""

            Next

            Return str文字列
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        Finally

        End Try
    End Function


    ''' <summary>
    ''' Leading characters that let 記号除去 treat the two characters before a comma as a dimension
    ''' label and drop the comma, e.g. 幅１，０００ becomes 幅１０００.
    ''' </summary>
    Private Function get1文字単位一覧() As List(Of String)
        Return New List(Of String) From {"幅", "高", "長", "経", "厚", "量", "間", "x"}
    End Function
    ''' <summary>
    ''' Half-width units that, when found in the two narrowed characters before a comma, keep that
    ''' comma in 記号除去.
    ''' </summary>
    Private Function get2文字単位一覧() As List(Of String)
        Return New List(Of String) From {"m2", "m3", "mm", "cm"}
    End Function

    ''' <summary>
    ''' Public entry that returns the result of 記号除去 as is.
    ''' </summary>
    Public Function 記号除去_キーワード(str対象文字列 As String) As String
        str対象文字列 = 記号除去(str対象文字列)
        Return str対象文字列

    End Function
    ''' <summary>
    ''' Widens the text and splits it on full-width spaces. For each word whose ＝ sits at index 2 or
    ''' later, only the part between the first and second ＝ is kept; the words are then joined with
    ''' spaces and narrowed, e.g. 規格＝ＳＳ４００ becomes SS400, while Ａ＝Ｂ stays whole.
    ''' </summary>
    Private Function 条件キー名カット(str対象文字列 As String) As String
        Try
            'キーワードに「機械名・規格＝」が含まれていた場合は除去する。
            str対象文字列 = StrConv(str対象文字列, VbStrConv.Wide)
            Dim strArray() As String = str対象文字列.Split("　")
            Dim stカット後 As New List(Of String)
            For Each st As String In strArray
                If st.IndexOf("＝") > 1 Then
                    Dim strWork() As String = st.Split("＝")
                    stカット後.Add(strWork(1))
                Else
                    stカット後.Add(st)
                End If
            Next

            str対象文字列 = StrConv(String.Join(" ", stカット後), VbStrConv.Narrow)

            Return str対象文字列
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return str対象文字列
        End Try

    End Function

    ''' <summary>
    ''' Widens the text and turns brackets, slashes, colons, underscores, hyphens and the
    ''' ideographic comma into half-width spaces. It then removes each ， that is followed by three
    ''' digits and preceded by a number or dimension word, and finally turns full-width spaces into
    ''' half-width ones.
    ''' </summary>
    Public Function 記号除去(str対象文字列 As String) As String
        Try
            str対象文字列 = StrConv(str対象文字列, VbStrConv.Wide)


            str対象文字列 = skData.skReplace(str対象文字列, StrConv("(", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv(")", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("【", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("】", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("/", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("･", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("｢", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("｣", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("[", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("]", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, "〔", " ")
            str対象文字列 = skData.skReplace(str対象文字列, "〕", " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("\", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("{", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("}", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv(":", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("_", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("＿", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("、", VbStrConv.Wide), " ")
            str対象文字列 = skData.skReplace(str対象文字列, StrConv("-", VbStrConv.Wide), " ")

            ' 20/RC-１・40/RC-１
            If str対象文字列 Is Nothing Then
                str対象文字列 = ""
                Return str対象文字列
            End If

            ' Each ， that is not the last character is tested; the scan resumes just after it, so
            ' every comma in the text is visited once.
            Dim i As Integer = 0
            Do
                i = str対象文字列.IndexOf("，", i)
                If Not (i >= 0 And i < str対象文字列.Length - 1) Then Exit Do

                Dim str１つ上 As String = ""
                ' Fewer than three characters after the comma leave str１つ上 empty, so the comma in
                ' １，５ is kept.
                If str対象文字列.Substring(i + 1).Length > 2 Then str１つ上 = str対象文字列.Substring(i + 1, 3)

                str１つ上 = StrConv(str１つ上, VbStrConv.Narrow)
                Dim mynum As Integer
                Dim boolDataTypeNumeric As Boolean = False

                '後ろ
                If str１つ上.Length > 2 AndAlso
                        Integer.TryParse(str１つ上, mynum) Then
                    '140 + 110　は除去しない。
                    If i > 1 Then
                        Dim str一つ前 As String

                        ' In ２０，０００ the two characters before the comma narrow to 20, which
                        ' parses, so the comma goes and the text becomes ２００００; in ｍ２，１００ they
                        ' contain m2 and the comma stays.
                        str一つ前 = str対象文字列.Substring(i - 2, 2).Trim
                        str一つ前 = StrConv(str一つ前, VbStrConv.Narrow)

                        Dim boolHaitou As Boolean = False
                        For Each stKey As String In get2文字単位一覧()
                            If str一つ前.Contains(stKey) Then
                                boolHaitou = True
                                Exit For
                            End If
                        Next

                        If boolHaitou = False Then
                            If Integer.TryParse(str一つ前, mynum) Then
                                boolDataTypeNumeric = True
                            Else

                                For Each stKey As String In get1文字単位一覧()
                                    If str一つ前.StartsWith(stKey) Then
                                        boolDataTypeNumeric = True
                                    End If
                                Next
                            End If
                        End If
                    Else
                        ' A comma at index 0 or 1 is dropped only when the text starts with a
                        ' digit, e.g. １，５００ becomes １５００.
                        If IsNumeric(str対象文字列.Substring(0, 1)) Then
                            boolDataTypeNumeric = True
                        Else
                            boolDataTypeNumeric = False
                        End If
                    End If


                    If boolDataTypeNumeric = True Then
                        str対象文字列 = str対象文字列.Substring(0, i) & str対象文字列.Substring(i + 1)
                    End If
                End If
                ' After a removal, i+1 skips the character that moved into the comma's place,
                ' which is the first of the three characters just tested.
                i += 1
            Loop

            str対象文字列 = skData.skReplace(str対象文字列, "　", " ")

            Return str対象文字列
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return str対象文字列
        End Try
    End Function
    ''' <summary>
    ''' Builds a new string from every character that skData.IsHiragana rejects; an empty input
    ''' comes back as is, and Nothing throws inside the Try, so "" is returned.
    ''' </summary>
    Public Function ひらがな除去(str対象文字列 As String) As String
        Try
            If str対象文字列.Length < 1 Then Return str対象文字列

            Dim strひらがな除去後 As String = ""
            For index As Integer = 0 To str対象文字列.Length - 1
                If skData.IsHiragana(str対象文字列.Substring(index, 1), "") = False Then
                    strひらがな除去後 = strひらがな除去後 & str対象文字列.Substring(index, 1)
                End If
            Next

            Return strひらがな除去後
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Collects runs of characters that skData.IsKatakana accepts and returns each run after a
    ''' space, dropping everything else, so ポンプ車 gives " ポンプ". Runs need two characters, except that
    ''' a katakana first character is seeded into the run and is emitted even alone, so ア鉄 gives "
    ''' ア" while 鉄ア鉄 gives "".
    ''' </summary>
    Public Function カタカナ分割(str対象文字列 As String) As String
        'Pythonの処理に合わせて作成
        Try
            If IsNothing(str対象文字列) OrElse String.IsNullOrWhiteSpace(str対象文字列) Then Return ""
            ' The appended space ends any run at the last character, so the final run is flushed
            ' inside the loop.
            str対象文字列 = str対象文字列 & " "

            Dim str_Work群 As String = ""
            Dim str_Results As String = ""

            If str対象文字列.Length > 0 Then
                If skData.IsKatakana(str対象文字列.Substring(0, 1), "") Then
                    str_Work群 = str_Work群 & str対象文字列.Substring(0, 1)
                End If
            End If

            For index As Integer = 1 To str対象文字列.Length - 1
                If skData.IsKatakana(str対象文字列.Substring(index - 1, 1), "") AndAlso
                        skData.IsKatakana(str対象文字列.Substring(index, 1), "") Then
                    If String.IsNullOrWhiteSpace(str_Work群) Then
                        str_Work群 = str対象文字列.Substring(index - 1, 1)
                    End If
                    str_Work群 = str_Work群 & str対象文字列.Substring(index, 1)
                Else
                    If String.IsNullOrWhiteSpace(str_Work群) = False Then
                        str_Results = str_Results & " " & str_Work群
                        str_Work群 = ""
                    End If
                End If
            Next

            Return str_Results

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try
    End Function


End Class
