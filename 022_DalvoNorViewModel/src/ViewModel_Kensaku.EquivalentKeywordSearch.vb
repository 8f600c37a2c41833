' Builds search strings for the search view model by widening, narrowing and rewriting a user
' keyword with the equivalent-term list _lst同等検索候補, which both main methods fill on demand through
' 同等検索キーワード準備 before use. set同等検索キーワード_OR条件用 appends each equivalent variant of the keyword joined
' by "[,]", while set同等検索キーワード rewrites the keyword in place, after dropping separators inside
' numbers, then passes the result to 追加同等キーワード. set単位換算 expands length, weight and volume figures
' in a record's 名称_規格 into their other units and stores the bare figures in 数値換算. The remaining
' helpers pull nonzero numbers or katakana runs out of free text.
Option Explicit On
Option Strict On

Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DalvoNor.Model
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.ObraNex.StringConvert
Imports FenleTra.Model

Partial Public Class ViewModel_Kensaku


#Region "メンバー変数"
#End Region


#Region "同等検索"
    ''' <summary>
    ''' OR検索での置換用キーワードを作成する
    ''' </summary>
    ''' <param name="arg検索キーワード"></param>
    ''' <returns></returns>
    Public Function set同等検索キーワード_OR条件用(arg検索キーワード As String) As String
        Try
            ' The equivalent list is prepared on first use; if it is still empty and preparation
            ' fails, the text "False" is returned instead of a keyword.
            If _lst同等検索候補.Count <= 0 _
            AndAlso Not 同等検索キーワード準備() Then Return CStr(False)

            Dim str検索 = arg検索キーワード

            ' A keyword that already holds "[,]" has been expanded before, and expanding it again
            ' would add duplicate variants.
            If str検索.Contains("[,]") Then Return str検索      '検索候補に置き換えられているキーワードは処理をパス

            '同等検索キーワードを0件置換して追加
            Dim myCI = CultureInfo.CurrentCulture.CompareInfo
            ' Matching ignores case, kana type and width, so half-width, full-width, hiragana and
            ' katakana forms of a term all count as a hit.
            Dim co = CompareOptions.IgnoreCase Or
                     CompareOptions.IgnoreKanaType Or
                     CompareOptions.IgnoreWidth
            ' Variants are always built from the original arg検索キーワード, never from the growing
            ' str検索, so each variant differs from the input by a single term substitution.
            For Each rec同等キーワード In _lst同等検索候補
                Dim VM = New ViewModel_Kensaku
                Dim str置換キーワード As String

                ' Forward hit: the term is swapped for its target and for every other source term
                ' sharing that target. With records A→X and B→X, "ABC" becomes "ABC[,]XBC[,]BBC";
                ' the sibling loop also yields "ABC" itself, which the Contains check drops.
                If myCI.IndexOf(arg検索キーワード, rec同等キーワード.置換される文字, co) > -1 Then
                    'NOTE 置換される文字で見つかった場合に置換.同時にすべてのパターンが検索対象になるため置換候補が居れば全て入れておく
                    str置換キーワード = Replace(arg検索キーワード, rec同等キーワード.置換される文字, rec同等キーワード.置換後文字, Compare:=vbTextCompare)
                    ' Replace uses vbTextCompare and may not change a form that the culture-aware
                    ' IndexOf matched; the unchanged result then equals the input, which str検索
                    ' already starts with, so Contains keeps it out.
                    If Not str検索.Contains(str置換キーワード) Then str検索 += "[,]" & str置換キーワード

                    For Each rec置換候補 In _lst同等検索候補.Where(Function(n) n.置換後文字 = rec同等キーワード.置換後文字)
                        str置換キーワード = Replace(arg検索キーワード, rec同等キーワード.置換される文字, rec置換候補.置換される文字, Compare:=vbTextCompare)
                        If Not str検索.Contains(str置換キーワード) Then str検索 += "[,]" & str置換キーワード
                    Next
                ElseIf myCI.IndexOf(arg検索キーワード, rec同等キーワード.置換後文字, co) > -1 AndAlso
                    Not Integer.TryParse(rec同等キーワード.置換後文字, 0) Then
                    'NOTE 置換後文字で見つかった場合に置換. 可能性として複数ある場合あり
                    For Each rec置換候補 In _lst同等検索候補.Where(Function(n) n.置換される文字 = rec同等キーワード.置換後文字)
                        ' Reverse hit: the target term found in the input is swapped for the
                        ' source of every record whose source equals this record's target; purely
                        ' numeric targets are excluded from this direction.
                        str置換キーワード = Replace(arg検索キーワード, rec同等キーワード.置換後文字, rec置換候補.置換される文字, Compare:=vbTextCompare)
                        If Not str検索.Contains(str置換キーワード) Then str検索 += "[,]" & str置換キーワード
                    Next
                End If
            Next

            If arg検索キーワード.Contains("再生") Then
                If arg検索キーワード.Contains("ｸﾗｯｼｬ-ﾗﾝ") OrElse arg検索キーワード.Contains("ｸﾗｯｼｬﾗﾝ") Then
                    arg検索キーワード = skData.skReplace(arg検索キーワード, "ｸﾗｯｼｬ-ﾗﾝ", " RC ")
                    arg検索キーワード = skData.skReplace(arg検索キーワード, "ｸﾗｯｼｬﾗﾝ", " RC ")
                End If
            End If

            If arg検索キーワード.Contains("ﾎﾟﾘｴﾁﾚﾝｹ-ﾌﾞﾙ") AndAlso arg検索キーワード.Contains("CV") Then
                arg検索キーワード = skData.skReplace(arg検索キーワード, "ﾎﾟﾘｴﾁﾚﾝｹ-ﾌﾞﾙ", "")
            End If

            ' str検索 is the original keyword followed by each distinct variant, separated by "[,]".
            Return str検索

        Catch ex As Exception
            ' Failures are logged as warnings to both the event log and the file log.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Function

    ''' <summary>
    ''' Returns the full-width keyword untouched unless the record's マスター区分 is a substring of "B D
    ''' DZ"; returns an empty string when the list cannot be prepared, the cleaned keyword is blank,
    ''' or an error occurs; otherwise applies every equivalent record in list order before 追加同等キーワード
    ''' adds its terms.
    ''' </summary>
    Public Function set同等検索キーワード(str検索キーワード As String,
                               rec検索キーワード As Row_Select_検索キーワード) As String
        Try
            ' Widening first means the separator test below only has to look for the full-width
            ' "，" and "、".
            str検索キーワード = StrConv(str検索キーワード, VbStrConv.Wide)
            If IsNothing(rec検索キーワード) OrElse IsNothing(rec検索キーワード.マスター区分) OrElse Not "B D DZ".Contains(rec検索キーワード.マスター区分) Then Return str検索キーワード

            ' Flag stays set while scanning a run of numeric characters; a separator inside that
            ' run is dropped when the next three characters are numeric, so "1，000，000" is rebuilt
            ' as "1000000".
            Dim Flag = False
            Dim str検索キーワード_退避 As String = ""
            For i = 0 To str検索キーワード.Length - 1
                If IsNumeric(str検索キーワード.Substring(i, 1)) Then Flag = True

                If Flag Then
                    ' The length test keeps Substring(i + 1, 3) inside the string; a separator
                    ' with fewer than three characters after it is kept.
                    If (str検索キーワード.Substring(i, 1) = "，" OrElse str検索キーワード.Substring(i, 1) = "、") _
                AndAlso str検索キーワード.Length > i + 3 Then
                        If IsNumeric(str検索キーワード.Substring(i + 1, 3)) Then
                            'NOTE 数値の間のカンマ'読点は無視する
                            Continue For
                        End If
                    End If
                End If

                str検索キーワード_退避 += str検索キーワード.Substring(i, 1)
                ' Skipped separators bypass this reset, so the digits after them still count as
                ' part of the same number.
                If Not IsNumeric(str検索キーワード.Substring(i, 1)) Then Flag = False
            Next
            str検索キーワード = str検索キーワード_退避


            '置き換えキーワードが準備されているか
            If _lst同等検索候補.Count <= 0 _
            AndAlso Not 同等検索キーワード準備() Then Return ""

            If String.IsNullOrWhiteSpace(str検索キーワード) Then Return ""

            Dim sc As New StringConvert
            str検索キーワード = sc.EisuHankakuHenkan(str検索キーワード)

            '全角スペースを半角にする
            str検索キーワード = Replace(str検索キーワード, "　", " ")

            For Each rec置換対象文字 In _lst同等検索候補
                ' Records flagged 前にスペースがある時だけ置換する are skipped when their first occurrence follows
                ' a character other than a space; an occurrence at the very start, or no
                ' occurrence at all, does not skip the record.
                If rec置換対象文字.前にスペースがある時だけ置換する Then
                    Dim iPos1 = InStr(str検索キーワード, rec置換対象文字.置換される文字)
                    If iPos1 > 1 Then
                        ' InStr is 1-based, so iPos1 - 2 is the zero-based index of the preceding
                        ' character.
                        Dim str前の1文字 = str検索キーワード.Substring(iPos1 - 2, 1)
                        If str前の1文字 = " " _
                        Or str前の1文字 = "　" Then
                        Else
                            Continue For
                        End If
                    End If
                End If

                Dim lstOLD = New List(Of String)
                Dim lstNEW = New List(Of String)
                ' A "<数値>" record is expanded into one concrete pair per occurrence of its
                ' stripped prefix directly followed by a digit. Example: record "AB<数値>"→"X" on
                ' "AB5 AB7" yields AB5→X5 and AB7→X7; an "AB" followed by a letter adds nothing.
                If rec置換対象文字.置換される文字.Contains("<数値>") Then
                    Dim str置換対象文字 = Replace(rec置換対象文字.置換される文字, "<数値>", "")
                    Dim iPos2 As Integer = -1
                    Do
                        ' Each search restarts one character past the previous hit; IndexOf
                        ' returns -1 after the last hit, which ends the loop.
                        iPos2 = CultureInfo.CurrentCulture.CompareInfo.IndexOf(str検索キーワード, str置換対象文字, iPos2 + 1,
                                                         (CompareOptions.IgnoreCase Or
                                                          CompareOptions.IgnoreKanaType Or
                                                          CompareOptions.IgnoreWidth))
                        If iPos2 > -1 Then
                            ' The length test guards the one-character Substring after the prefix,
                            ' and Integer.TryParse accepts that character only when it parses as
                            ' an integer.
                            If str検索キーワード.Length > iPos2 + str置換対象文字.Length _
                            AndAlso Integer.TryParse(str検索キーワード.Substring(iPos2 + str置換対象文字.Length, 1), 0) Then

                                'NOTE 数値の置換およびパターンを追加
                                lstOLD.Add(str置換対象文字 & str検索キーワード.Substring(iPos2 + str置換対象文字.Length, 1))
                                lstNEW.Add(rec置換対象文字.置換後文字 & str検索キーワード.Substring(iPos2 + str置換対象文字.Length, 1))
                            End If
                        End If
                    Loop While iPos2 >= 0
                Else
                    lstOLD.Add(rec置換対象文字.置換される文字)
                    lstNEW.Add(rec置換対象文字.置換後文字)
                End If

                Dim i置換候補 = 0
                ' Both lists are always filled together, so they have the same length.
                If lstOLD.Count > 0 And lstNEW.Count > 0 Then
                    For i置換候補 = 0 To lstOLD.Count - 1
                        If CultureInfo.CurrentCulture.CompareInfo.IndexOf(str検索キーワード, lstOLD(i置換候補),
                                                                      (CompareOptions.IgnoreCase Or
                                                                       CompareOptions.IgnoreKanaType Or
                                                                       CompareOptions.IgnoreWidth)) > -1 Then
                            ' The whole keyword is widened for the replacement and then narrowed,
                            ' so after the first applied pair the later records see a narrowed
                            ' keyword, including text the pair did not touch.
                            str検索キーワード = StrConv(str検索キーワード, VbStrConv.Wide)
                            str検索キーワード = Replace(str検索キーワード, lstOLD(i置換候補), lstNEW(i置換候補), Compare:=vbTextCompare)
                            str検索キーワード = StrConv(str検索キーワード, VbStrConv.Narrow)
                        End If
                    Next
                End If
            Next

            '追加されるキーワードを置換後に足しこむ
            str検索キーワード = 追加同等キーワード(str検索キーワード, rec検索キーワード)

            Return str検索キーワード

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Builds a unit-expanded search string from 名称_規格 and, as a side effect, writes the bare
    ''' converted figures to 数値換算; any exception is logged and the text "False" is returned.
    ''' </summary>
    Friend Function set単位換算(Row_Select_検索キーワード1 As Row_Select_検索キーワード) As String

        Try
            ' Lowercasing then narrowing lets the unit suffixes below match full-width and
            ' upper-case input such as "ＭＭ".
            Dim text_full_half_hiragana_lowercase =
                StrConv(StrConv(Row_Select_検索キーワード1.名称_規格, VbStrConv.Lowercase), VbStrConv.Narrow)

            Dim lst入力文字 = Split(
                        text_full_half_hiragana_lowercase.Replace("　", " "),
                        " "
                        )

            Dim str単位換算キーワード = ""
            Dim str数値最後 = ""
            Dim lst単位 As New List(Of String)
            ' Each token is tested against every unit: "10mm" also ends with "m", but the
            ' character before that "m" is not numeric, so no figure is found and only the "mm"
            ' branch emits text; "kl" against "l" behaves the same way.
            lst単位.Add("mm")
            lst単位.Add("cm")
            lst単位.Add("m")
            lst単位.Add("kg")
            lst単位.Add("t")
            lst単位.Add("l")
            lst単位.Add("kl")
            For Each str入力文字 In lst入力文字
                Dim blnIN = False
                For Each str単位 In lst単位
                    If str入力文字.EndsWith(str単位) Then
                        Dim str単位なし入力文字 As String = ""
                        Dim str数値 As String = ""
                        Dim i As Integer
                        ' Scans backwards from just before the unit, collecting digits and dots;
                        ' at the first other character i is moved forward to where the figure
                        ' starts, and if the scan runs off the front, i ends at -1 and is clamped
                        ' to 0.
                        For i = str入力文字.Length - str単位.Length - 1 To 0 Step -1
                            Dim n As Integer
                            Dim c = str入力文字.Substring(i, 1)
                            If Integer.TryParse(c, n) _
                            Or c = "." Then
                                str数値 = c & str数値
                            Else
                                i += 1
                                Exit For
                            End If
                        Next
                        If i < 0 Then i = 0
                        If Not str数値 = "" Then
                            'NOTE ｘｘK - ｌ1000
                            str単位なし入力文字 = str入力文字.Substring(0, i)
                            Select Case str単位
                                Case "mm"
                                    str単位換算キーワード &= str単位なし入力文字 & str数値 & "mm[,]" _
                                                        & str単位なし入力文字 & CDbl(str数値) / 10 & "cm[,]" _
                                                        & str単位なし入力文字 & CDbl(str数値) / 1000 & "m[,]"
                                    str数値最後 &= " " & str数値 & "mm[,]" _
                                                        & CDbl(str数値) / 10 & "cm[,]" _
                                                        & CDbl(str数値) / 1000 & "m[,]"
                                    blnIN = True
                                Case "cm"
                                    str単位換算キーワード &= str単位なし入力文字 & CDbl(str数値) * 10 & "mm[,]" _
                                                        & str単位なし入力文字 & str数値 & "cm[,]" _
                                                        & str単位なし入力文字 & CDbl(str数値) / 100 & "m"
                                    str数値最後 &= " " & CDbl(str数値) * 10 & "mm[,]" _
                                                        & str数値 & "cm[,]" _
                                                        & CDbl(str数値) / 100 & "m"
                                Case "m"
                                    str単位換算キーワード &= str単位なし入力文字 & CDbl(str数値) * 1000 & "mm[,]" _
                                                        & str単位なし入力文字 & CDbl(str数値) * 100 & "cm[,]" _
                                                        & str単位なし入力文字 & str数値 & "m[,]"
                                    str数値最後 &= " " & CDbl(str数値) * 1000 & "mm[,]" _
                                                        & CDbl(str数値) * 100 & "cm[,]" _
                                                        & str数値 & "m[,]"
                                    blnIN = True
                                Case "kg"
                                    str単位換算キーワード &= str単位なし入力文字 & str数値 & "kg[,]" _
                                                        & str単位なし入力文字 & CDbl(str数値) / 1000 & "t"
                                    str数値最後 &= " " & str数値 & "kg[,]" _
                                                        & CDbl(str数値) / 1000 & "t"
                                    blnIN = True
                                Case "t"
                                    str単位換算キーワード &= str単位なし入力文字 & CDbl(str数値) * 1000 & "kg[,]" _
                                                        & str単位なし入力文字 & str数値 & "t"
                                    str数値最後 &= " " & CDbl(str数値) * 1000 & "kg[,]" _
                                                        & str単位なし入力文字 & str数値 & "t"
                                    blnIN = True
                                Case "l"
                                    str単位換算キーワード &= str単位なし入力文字 & str数値 & "l[,]" _
                                                        & str単位なし入力文字 & CDbl(str数値) / 1000 & "kl"
                                    str数値最後 &= " " & str数値 & "l[,]" _
                                                        & CDbl(str数値) / 1000 & "kl"
                                    blnIN = True
                                Case "kl"
                                    str単位換算キーワード &= str単位なし入力文字 & CDbl(str数値) * 1000 & "l[,]" _
                                                        & str単位なし入力文字 & str数値 & "kl"
                                    str数値最後 &= " " & CDbl(str数値) * 1000 & "l[,]" _
                                                       & str数値 & "kl"
                                    blnIN = True
                            End Select
                        End If
                    End If
                Next
                ' Every token adds a space, and a token that produced no conversion is also copied
                ' through unchanged, so ordinary words survive in the result.
                str単位換算キーワード &= " "
                If Not blnIN Then str単位換算キーワード &= str入力文字 & " "
            Next
            ' 数値換算 receives only the figures, with the "[,]" separators turned into spaces.
            Row_Select_検索キーワード1.数値換算 = Replace(str数値最後, "[,]", " ")
            ' When nothing but spaces was collected, the normalized source text is returned
            ' instead.
            If String.IsNullOrWhiteSpace(str単位換算キーワード) Then str単位換算キーワード = text_full_half_hiragana_lowercase

            Return str単位換算キーワード.Trim

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return CStr(False)
        End Try
    End Function

    ''' <summary>
    ''' 文字列の中にある数値のみを数値にする
    ''' </summary>
    ''' <param name="対象文字列"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 文字列の中の数値のみを数値として取り出す(対象文字列 As String) As List(Of Decimal)
        ' Narrowing first turns full-width digits and periods into ASCII so the pattern matches
        ' them; each integer or decimal found is parsed and zeros are dropped. Example:
        ' "A12B0.5C0" returns 12 and 0.5.
        Dim lst数値 As New List(Of Decimal)
        対象文字列 = StrConv(対象文字列, VbStrConv.Narrow)

        Dim results As MatchCollection = Regex.Matches(対象文字列, "\d+(\.\d+)?")
        Dim d As Decimal
        For cnt = 0 To results.Count - 1
            If Decimal.TryParse(results(cnt).Value, d) Then
                If d <> 0 Then
                    lst数値.Add(d)
                End If
            End If
        Next

        Return lst数値
    End Function

#End Region

#Region "仮名キーワードの抽出"

    ''' <summary>
    ''' 前後の記号を除いた仮名キーワードのみを戻し値にする
    ''' </summary>
    ''' <param name="strText"></param>
    ''' <returns></returns>
    Public Function KeyWord_Select_Kana(strText As String) As String
        ' Fresh empty buffers are passed, so the ByRef outputs of the full overload are discarded.
        Dim strKeyWord As String = ""
        Dim strTextOrg As String = ""
        Return KeyWord_Select_Kana(strText, strKeyWord, strTextOrg)
    End Function
    ''' <summary>
    ''' 前後の記号を除いた仮名キーワードのみを戻し値にして引数の変数に記号を除去した検索文字列を戻す
    ''' </summary>
    ''' <param name="strText"></param>
    ''' <returns></returns>
    Public Function KeyWord_Select_Kana(strText As String,
                                            ByRef strKeyWord As String,
                                            ByRef strTextOrg As String) As String

        ' Widening turns half-width katakana into full-width so it can be compared with the
        ' widened character sets below.
        strText = StrConv(strText, VbStrConv.Wide)

        strTextOrg = Trim(strText)

        ' strKanaAll lists characters that may start a run; strKanaKana adds the long-vowel and
        ' hyphen marks, so those can continue a run but never start one.
        Dim strKanaAll As String = StrConv("ガギグゲゴザジズゼゾダジヅデドバビブベボパピプペポﾟﾞｧｨｩｪｫｯｬｭｮｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜｦﾝ", VbStrConv.Wide)
        Dim strKanaKana As String = StrConv("ー－ガギグゲゴザジズゼゾダジヅデドバビブベボパピプペポﾟﾞｰ-ｧｨｩｪｫｯｬｭｮｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜｦﾝ", VbStrConv.Wide)
        Dim str仮名キーワード As String

        'NOTE 仮名キーワードだけにする
        Do While Len(strText) > 0
            ' Characters outside the start set are discarded one at a time; each run found is
            ' appended to strKeyWord with a space between runs, so a non-empty strKeyWord from the
            ' caller is extended rather than replaced.
            If strKanaAll.Contains(strText.Substring(0, 1)) Then
                str仮名キーワード = ""
                Do While Len(strText) > 0 AndAlso strKanaKana.Contains(strText.Substring(0, 1)) '仮名であればキーワード追加
                    str仮名キーワード &= strText.Substring(0, 1)
                    strText = strText.Substring(1)
                    If Len(strText) = 0 Then Exit Do
                Loop
                If strKeyWord = "" Then
                    strKeyWord = Trim(str仮名キーワード)
                Else
                    strKeyWord &= " " & Trim(str仮名キーワード)
                End If
            Else
                strText = strText.Substring(1)
            End If
        Loop

        ' Each extracted run is cut out of the trimmed original and replaced by a space, leaving
        ' the non-kana remainder in strTextOrg.
        For Each strKey In Split(strKeyWord, " ")
            strTextOrg = Replace(strTextOrg, strKey, " ")
        Next

        ' The result is the kana runs followed by the remainder, with full-width spaces made
        ' half-width; strTextOrg itself keeps its full-width spaces.
        Return Replace(strKeyWord & " " & strTextOrg, "　", " ")

    End Function

#End Region

End Class
