Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Windows.Forms

Namespace ObraNex
    ''' <summary>
    ''' The class declares no fields, so an instance carries no state and any instance gives the
    ''' same results; ParameterCenter_値取得 creates its own instance to call the other ParameterCenter
    ''' methods.
    ''' </summary>
    Public Class DalviLin

        ''' <summary>
        ''' ファイル名に使用できない文字を全角に変換する
        ''' </summary>
        ''' <param name="strFileName"></param>
        ''' <returns></returns>
        Public Function ファイル名禁則文字処理(strFileName As String) As String
            ' Each of the eleven characters is replaced by its full-width form, so "<" becomes "＜".
            ' Backslash and double quote are in the list too. On failure the message text is
            ' returned as the file name.
            Try
                For Each s In Split("< > ? [ ] : | * / \ """, " ")
                    ' skReplace turns a Nothing file name into "", so the loop finishes with ""
                    ' rather than failing. The list is built by splitting on spaces, so a space
                    ' itself can never be one of the converted characters.
                    strFileName = skReplace(strFileName, s, StrConv(s, VbStrConv.Wide))
                Next
                Return strFileName
            Catch ex As Exception
                strFileName = "ファイル名禁則文字処＿に失敗しました。"
                Return strFileName
            End Try
        End Function

        ''' <summary>
        ''' ch_Date_文字列 関数の代替関数
        ''' </summary>
        ''' <param name="strKata">YYYY/MM/DD などの 日付文字列関数中の型</param>
        ''' <param name="strAtai">MM/DD/YYYY 等で変換したい日付</param>
        ''' <returns></returns>
        Public Function 日付文字列(strKata As String, ByRef strAtai As String) As Boolean
            ' Rewrites strAtai in place according to the pattern strKata and returns True unless
            ' an exception is rethrown. Patterns containing 年度 take a fiscal-year path that
            ' returns early; other patterns pass a parseable date to ObraNex.Date_Time with a
            ' format chosen from strKata. When the value cannot be used and strKata ends in the
            ' full-width digit ２, a blank template made of full-width spaces is written instead of
            ' "".
            Try

                Dim objDate As New ObraNex
                ' A Nothing or blank value is normalized to "", so every later branch sees a
                ' non-null string; such a value skips the 年度 path and ends as "" or as the blank
                ' template.
                If String.IsNullOrWhiteSpace(strAtai) Then
                    strAtai = ""
                Else

                End If


                If strKata.Contains("年度") AndAlso Not String.IsNullOrWhiteSpace(strAtai) Then
                    ' Only values ending in 年度 or 年 are expanded into a full date here. The length
                    ' test uses the untrimmed value, so a two-character value such as "5年" skips
                    ' this branch and is handed to IsDate instead.
                    If strAtai.Length > 2 AndAlso (strAtai.Trim().Substring(strAtai.Trim().Length - 2, 2) = "年度" OrElse strAtai.Trim.Substring(strAtai.Trim.Length - 1, 1) = "年") Then
                        ' The value is narrowed and uppercased before lookup, so "ｈ３１年度" and
                        ' "H31年度" are treated alike. The lookup is Contains on the space-separated
                        ' list, so any substring of the list, such as "31年", also matches. The
                        ' three branches map their spellings to three different fixed dates in
                        ' April 2019; that fixed text contains no 年, so the replacements below
                        ' leave it unchanged.
                        If ("平成31年度 平成31年 H31年度 H31年").Contains(StrConv(StrConv(strAtai.Trim(), vbNarrow), VbStrConv.Uppercase)) Then
                            strAtai = "2019/04/10"
                        ElseIf ("令和1年度 令和1年 R1年度 R1年　令和01年度 令和01年 R01年度 R01年").Contains(StrConv(StrConv(strAtai.Trim(), vbNarrow), VbStrConv.Uppercase)) Then
                            strAtai = "2019/04/02"
                        ElseIf ("令和元年度 令和元年 R元年度 R元年").Contains(StrConv(StrConv(strAtai.Trim(), vbNarrow), VbStrConv.Uppercase)) Then
                            strAtai = "2019/04/01"
                        Else

                        End If
                        ' For any other year text the two replacements build a first-of-April
                        ' date: "令和3年度" becomes "令和3年" and then "令和3年4月1日". The order matters,
                        ' because replacing 年 first would leave 度 after the inserted day.
                        strAtai = skReplace(strAtai, "年度", "年")
                        strAtai = skReplace(strAtai, "年", "年4月1日")


                        ' The formatting itself is delegated to ObraNex.Date_Time with strKata as
                        ' the format; its result becomes the output value.
                        strAtai = objDate.Date_Time(strKata, strAtai)
                    ElseIf IsDate(strAtai) Then
                        strAtai = objDate.Date_Time(strKata, strAtai)

                    Else
                        ' A trailing full-width ２ in strKata selects the blank-template variant;
                        ' strKata cannot be empty here because it contains 年度.
                        If strKata.Substring(strKata.Length - 1, 1) = "２" Then
                            strAtai = "　年度"
                        Else
                            strAtai = ""
                        End If

                    End If
                    Return True
                End If

                ' 元年 is rewritten as 1年 before the IsDate test, so "令和元年5月1日" is tested as
                ' "令和1年5月1日".
                strAtai = skReplace(strAtai, "元年", "1年")

                If IsDate(strAtai) Then
                    ' The 和暦年月日 test comes first because 和暦年月 is a substring of it; reversing the
                    ' order would format full-date patterns without the day. A parseable value
                    ' whose pattern names none of the three keeps its text unchanged.
                    If strKata.Contains("和暦年月日") Then
                        strAtai = objDate.Date_Time("ggyy年MM月dd日", strAtai)
                    ElseIf strKata.Contains("和暦年月") Then
                        strAtai = objDate.Date_Time("ggyy年MM月", strAtai)
                    ElseIf strKata.Contains("西暦年月") Then
                        strAtai = objDate.Date_Time("yyyy年MM月", strAtai)
                    End If

                ElseIf strKata.Substring(strKata.Length - 1, 1) = "２" Then
                    If strKata.Contains("年月日") Then
                        strAtai = "　年　月　日"
                    ElseIf strKata.Contains("年月") Then
                        strAtai = "　年　月"
                    End If

                Else
                    strAtai = ""
                End If

                Return True
            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' Returns the runs of katakana found in InputText in order of appearance; with
        ''' ModeDistinct repeated runs are dropped, keeping the first occurrence of each. Blank or
        ''' Nothing input gives an empty array.
        ''' </summary>
        Public Function GetKatakana(InputText As String, ModeDistinct As Boolean) As String()
            Dim TargetList As New List(Of String)
            Try

                If String.IsNullOrWhiteSpace(InputText) Then Return {}

                Dim mc As MatchCollection

                ' A full-width run must start with a letter ァ–ヴ and may continue with letters, ー,
                ' ― or －; a half-width run must start with ｦ–ﾝ and may continue with anything up
                ' to the sound marks ﾞﾟ (which includes ｰ) or an ASCII hyphen. A leading
                ' prolonged-sound mark is never captured, so "ーカナ" gives "カナ", and "テスト用ｶﾀｶﾅ"
                ' gives "テスト" and "ｶﾀｶﾅ".
                mc = Regex.Matches(InputText, "[ァ-ヴ][ァ-ヴー―－]*|[ｦ-ﾝ][ｦ-ﾟ-]*")

                TargetList = New List(Of String)
                TargetList.Clear()
                For Each m As Object In mc
                    TargetList.Add(m.ToString)
                Next

                If ModeDistinct Then
                    Return TargetList.Distinct.ToArray()
                Else
                    Return TargetList.ToArray
                End If
            Catch ex As Exception
                Throw
            Finally
                ' ToArray and Distinct.ToArray have already built new arrays when Finally runs, so
                ' clearing the list here does not empty the returned result.
                If TargetList IsNot Nothing Then
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    '日付:  2018/04/20  時刻: 11:47
                    '作業:  ﾒﾓﾘの開放  Object
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    TargetList.Clear()
                    TargetList = Nothing
                End If
            End Try
        End Function

        ''' <summary>
        ''' 相当古い。
        ''' 単に正規化すればよいのでは？
        ''' 一元化されていない単位を一元化する
        ''' </summary>
        ''' <param name="str文字列"></param>
        ''' <returns></returns>
        Public Function MojiSeiri_Itigenka_単位(str文字列 As String) As String

            ' Unit signs are spelled out first in full-width letters, then the whole text is
            ' widened and lowercased, then the katakana word for litre becomes ｌ; Nothing gives
            ' "".
            Try
                'Nothingの場合
                If IsNothing(str文字列) Then Return ""

                str文字列 = skReplace(str文字列, "㎝", "ｃｍ")
                str文字列 = skReplace(str文字列, "㎏", "ｋｇ")
                str文字列 = skReplace(str文字列, "㎜", "ｍｍ")
                str文字列 = skReplace(str文字列, "㎡", "ｍ２")
                str文字列 = skReplace(str文字列, "㎥", "ｍ３")
                str文字列 = skReplace(str文字列, "㎞", "ｋｍ")
                str文字列 = skReplace(str文字列, "㎢", "ｋｍ２")
                str文字列 = skReplace(str文字列, "㎦", "ｋｍ３")
                str文字列 = skReplace(str文字列, "㍑", "ｌ")

                str文字列 = skReplace(str文字列, "㌢", "ｃｍ")
                str文字列 = skReplace(str文字列, "㍍", "ｍ")

                ' Widening runs after the unit-sign replacements and before the リットル and φ
                ' patterns, so half-width input such as "ﾘｯﾄﾙ" or "100mmx500" reaches those
                ' patterns in its full-width form.
                str文字列 = StrConv(str文字列, VbStrConv.Wide)
                str文字列 = StrConv(str文字列, VbStrConv.Lowercase)
                str文字列 = skReplace(str文字列, "リットル", "ｌ")

                '数値 + ゜ → ° 変換
                str文字列 = System.Text.RegularExpressions.Regex.Replace(str文字列, "(\d)゜", "$1°")

                'φ100mmx500 → φ100mm×500 変換
                str文字列 = System.Text.RegularExpressions.Regex.Replace(str文字列, "φ(\d+)ｍｍｘ(\d+)", "φ$1ｍｍ×$2")

                ' Because the text is full-width by now, the two patterns above rely on \d, which
                ' in .NET matches any Unicode decimal digit: "φ100mmx500" became "φ１００ｍｍｘ５００" and
                ' then "φ１００ｍｍ×５００", and "90゜" became "９０°".
                Return str文字列


            Catch ex As Exception
                Throw
            End Try

        End Function

        ''' <summary>
        ''' ひらがな確認 判定用配列に無い場合謹全文字を判定する
        ''' </summary>
        ''' <param name="c"></param>
        ''' <param name="strChr"></param>
        ''' <returns></returns>
        Public Function IsHiragana(c As Char, Optional strChr As String = "") As Boolean
            ' The range U+3041–U+309F covers the hiragana block including its voiced-sound marks;
            ' any other character counts as hiragana only when it appears in strChr, so
            ' IsHiragana("ー"c, "ー") is True although ー lies in the katakana block.
            If AscW(c) >= &H3041 AndAlso AscW(c) <= &H309F Then
                Return True
            Else
                For k As Integer = 0 To strChr.Length - 1
                    If strChr.Substring(k, 1) = c Then
                        Return True
                    End If
                Next
                Return False
            End If
        End Function

        ''' <summary>
        ''' カタカナ判定用
        ''' </summary>
        ''' <param name="c"></param>
        ''' <returns></returns>
        Public Function IsKatakana(c As Char, Optional strChr As String = "") As Boolean

            ' AndAlso binds tighter than OrElse, so the condition reads as four ranges: the
            ' katakana block U+30A0–U+30FF (including ・ and ー), the phonetic extensions
            ' U+31F0–U+31FF, the voiced-sound marks U+3099–U+309C, and half-width katakana
            ' U+FF65–U+FF9F. The marks ゛ and ゜ therefore satisfy both IsHiragana and IsKatakana.
            ' As in IsHiragana, strChr lists extra characters to accept.
            If AscW(c) >= &H30A0 AndAlso AscW(c) <= &H30FF OrElse
            AscW(c) >= &H31F0 AndAlso AscW(c) <= &H31FF OrElse
            AscW(c) >= &H3099 AndAlso AscW(c) <= &H309C OrElse
            AscW(c) >= &HFF65 AndAlso AscW(c) <= &HFF9F Then
                Return True
            Else
                For k As Integer = 0 To strChr.Length - 1
                    If strChr.Substring(k, 1) = c Then
                        Return True
                    End If
                Next
                Return False
            End If
        End Function

        Public Function Isアルファベット(c As Char) As Boolean

            ' The Char is converted implicitly to a one-character string; the anchored patterns
            ' accept exactly one ASCII letter or one full-width Latin letter, so digits, kana and
            ' symbols give False.
            If Regex.IsMatch(c, "^[a-zA-Z]+$") Then
                Return True
            End If

            If Regex.IsMatch(c, "^[ａ-ｚＡ-Ｚ]+$") Then
                Return True
            End If

            Return False
        End Function

        ''' <summary>
        ''' キーワードを表示に適した文字に置き換える
        ''' </summary>
        ''' <param name="strMojiretu">処理対象文字</param>
        ''' <returns></returns>
        Public Function KeywordHenkanToWord(strMojiretu As Object) As String
            ' Turns the characters that would split a semicolon/equals/comma parameter string or a
            ' one-line display into bracketed markers; KeywordHenkanToKey reverses the mapping.
            ' Nothing gives "".
            Dim str As String
            If strMojiretu Is Nothing Then Return ""
            str = CStr(strMojiretu)
            ' CRLF is replaced before a bare LF so that a Windows line break becomes one marker
            ' instead of leaving a stray CR; a lone CR is not replaced. Because the reverse
            ' mapping always produces CRLF, an LF-only break comes back from a round trip as CRLF.
            str = str.Replace(vbCrLf, "[改行]")
            str = str.Replace(vbLf, "[改行]")
            str = str.Replace(";", "[セミコロン]")
            str = str.Replace("=", "[イコール]")
            str = str.Replace(",", "[カンマ]")
            str = str.Replace(vbTab, "[タブ]")
            Return str
        End Function

        ''' <summary>
        ''' 表示文字をキーワードに置き換える
        ''' </summary>
        ''' <param name="strMojiretu">処理対象文字</param>
        ''' <returns></returns>
        Public Function KeywordHenkanToKey(strMojiretu As Object) As String
            Dim str As String
            If strMojiretu Is Nothing Then Return ""
            str = CStr(strMojiretu)
            ' Each marker is accepted in three spellings: as written here, narrowed below
            ' (half-width brackets and half-width katakana, such as [ｾﾐｺﾛﾝ]) and widened further
            ' down (full-width brackets, such as ［改行］). The イコ－ル form with a full-width minus is
            ' accepted alongside イコール.
            str = str.Replace("[改行]", vbCrLf)
            str = str.Replace("[セミコロン]", ";")

            str = str.Replace("[イコール]", "=")
            str = str.Replace("[イコ－ル]", "=")
            str = str.Replace("[カンマ]", ",")
            str = str.Replace("[タブ]", vbTab)

            str = str.Replace(StrConv("[改行]", vbNarrow), vbCrLf)
            str = str.Replace(StrConv("[セミコロン]", vbNarrow), ";")
            str = str.Replace(StrConv("[イコール]", vbNarrow), "=")
            str = str.Replace(StrConv("[イコ－ル]", vbNarrow), "=")
            str = str.Replace(StrConv("[カンマ]", vbNarrow), ",")
            str = str.Replace(StrConv("[タブ]", vbNarrow), vbTab)

            str = str.Replace(StrConv("[改行]", vbWide), vbCrLf)
            str = str.Replace(StrConv("[セミコロン]", vbWide), ";")
            str = str.Replace(StrConv("[イコール]", vbWide), "=")
            str = str.Replace(StrConv("[イコ－ル]", vbWide), "=")
            str = str.Replace(StrConv("[カンマ]", vbWide), ",")
            str = str.Replace(StrConv("[タブ]", vbWide), vbTab)


            Return str
        End Function

        ''' <summary>
        ''' キーワードは [ 区切り文字 ] 半角
        ''' </summary>
        ''' <param name="strMojiretu"></param>
        ''' <returns></returns>
        Public Function Delimita_Keyword_Nrrow(strMojiretu As String) As String
            ' The default list names the five delimiters [ ] ( ) and |. Entries are separated by
            ' commas, which is why a comma itself cannot be listed.
            If strMojiretu Is Nothing Then Return ""
            Dim Delimita_Keyword As String = "[,],(,),|"
            Return Delimita_Keyword_Nrrow(strMojiretu, Delimita_Keyword)
        End Function

        ''' <summary>
        ''' キーワードは [ 区切り文字 ] 半角
        ''' </summary>
        ''' <param name="strMojiretu"></param>
        ''' <returns></returns>
        Public Function Delimita_Keyword_Nrrow(strMojiretu As String, strKeyword As String) As String
            If strMojiretu Is Nothing Then Return ""
            ' Each entry is trimmed, widened and replaced by its narrowed form, so "［単価］" becomes
            ' "[単価]". ParameterCenter_値取得 runs this before parsing, which lets full-width brackets
            ' act as attribute delimiters.
            For Each s In Split(strKeyword, ",")
                strMojiretu = Replace(strMojiretu, StrConv(s.Trim, VbStrConv.Wide), StrConv(s.Trim, VbStrConv.Narrow))
            Next
            Return strMojiretu
        End Function

        ''' <summary>
        ''' SQL文作成のための文字列のエスケープ
        ''' </summary>
        ''' <param name="SQL文"></param>
        ''' <returns></returns>
        Public Function SQL文字列エスケープ(SQL文 As String) As String

            '1つのでは SQL文の中にはいれこんでしまう
            'として「シングルクォート」はデータの中に
            'あった場合、それを表示する場合、二つ連続で使用する。
            SQL文 = SQL文.Replace("'", "''")


            ' A Nothing argument makes String.Replace throw here, whereas skReplace returns "" for
            ' Nothing.
            Return SQL文
        End Function

        ''' <summary>
        ''' 数値型変換のためのカンマの取り 半角以外に全角
        ''' </summary>
        ''' <param name="str文字列"></param>
        ''' <returns></returns>
        Public Function 数値の中のカンマを取る(str文字列 As String) As String

            ' Drops thousands separators: an interior comma, half-width or full-width (each
            ' character is narrowed before the test), is removed only when both neighbours in the
            ' original text are numeric. The first and last characters are always copied
            ' unchanged.
            Dim strATAI As String = ""

            If str文字列.Length > 0 Then
                strATAI = str文字列.Substring(0, 1)
            End If

            ' Trace for "1,234,567": the first "1" is copied, the commas at indexes 1 and 5 have
            ' digits on both sides and are skipped, and the final "7" is appended, giving
            ' "1234567". ",12" keeps its leading comma, and "1,a" keeps its comma because "a" is
            ' not numeric.
            For tp_seq = 1 To str文字列.Length - 2
                Dim temp As String = StrConv(str文字列.Substring(tp_seq, 1), VbStrConv.Narrow)
                If temp = "," Then
                    ' Neighbours are read from the original string, not from strATAI, so "1,2,3"
                    ' loses both commas and gives "123". Both indexes stay inside the string for
                    ' every tp_seq in the loop range.
                    If IsNumeric(str文字列.Substring(tp_seq - 1, 1)) And IsNumeric(str文字列.Substring(tp_seq + 1, 1)) Then
                        Continue For
                    End If
                End If
                strATAI = strATAI + str文字列.Substring(tp_seq, 1)
            Next tp_seq

            ' A one-character input was fully copied by the first step, so the last character is
            ' appended only when the length exceeds one; "" yields "", and Nothing throws at the
            ' first Length check.
            If str文字列.Length > 1 Then
                strATAI = strATAI + str文字列.Substring(str文字列.Length - 1, 1)
            End If

            str文字列 = strATAI

            Return str文字列

        End Function

        Public Function skSplit(strmojiretu As String, strDelimita As String) As String()
            Try
                ' Wraps Microsoft.VisualBasic Split, which treats the delimiter as a whole string
                ' and returns a one-element array holding "" for empty input.
                Return Split(strmojiretu, strDelimita)
            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' A Nothing source gives "", and a Nothing or empty search string returns the source
        ''' unchanged where String.Replace would throw. Otherwise every occurrence is replaced with
        ''' ordinal, case-sensitive matching, and a Nothing replacement removes the matches.
        ''' </summary>
        Public Function skReplace(str元 As String, strA As String, strB As String) As String
            Try
                If str元 Is Nothing Then
                    Return ""
                End If
                Dim str置換後 As String = ""
                '2018/02/17に以下が追加されています。
                'str元で制御された文字列を返すよう補正
                If IsNothing(strA) Then
                    Return str元
                ElseIf strA.Length = 0 Then
                    Return str元
                End If
                str置換後 = str元.Replace(strA, strB)
                If str置換後 Is Nothing Then Return ""
                Return str置換後

            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' ディクショナリー文字列よりキーに対する値を取得（チェック無し）
        ''' </summary>
        ''' <param name="strMoijiretu"></param>
        ''' <param name="strPrmKey"></param>
        ''' <returns></returns>
        Public Function PrmGet(strMoijiretu As String, strPrmKey As String) As String
            ' Reads one value from a "key=value;key=value" string using ';' as the delimiter; key
            ' matching and the search for keys written with a space before '=' happen in
            ' PrmGet_KeySplit.
            Return PrmGet(strMoijiretu, strPrmKey, ";")
        End Function

        ''' <summary>
        ''' ディクショナリー文字列よりキーに対する値を取得（チェック無し）
        ''' </summary>
        ''' <param name="strMoijiretu"></param>
        ''' <param name="strPrmKey"></param>
        ''' <returns></returns>
        Public Function PrmGet(strMoijiretu As String, strPrmKey As String, strdelmita As String) As String
            ' Any exception is returned as its text, so a caller receives an error description in
            ' place of a value; the four-argument overload returns "" instead.
            Try
                Return PrmGet_KeySplit(strMoijiretu, strPrmKey, strdelmita)
            Catch ex As Exception
                Return ex.ToString
            End Try
        End Function

        Public Function PrmGet(strMoijiretu As String, strPrmKey As String, strdelmita As String, blnCompareMethodBinary As Boolean) As String
            Try
                Return PrmGet_KeySplit(strMoijiretu, strPrmKey, strdelmita, blnCompareMethodBinary)
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Overwrites all three arguments with fixed samples and executes Stop, which suspends
        ''' execution like a breakpoint, whenever PrmGet_KeySplit returns something other than the
        ''' expected text. The cases cover a plain key, a key followed by a half-width or full-width
        ''' space before '=', and a spaced key whose value is cut off at the end of the string,
        ''' which must give "".
        ''' </summary>
        Private Function PrmGet_KeySplit_Test(strMoijiretu As String, strPrmKey As String, strdelmita As String) As String
            strMoijiretu = ""
            strPrmKey = ""
            strdelmita = ";"

            strPrmKey = "表示設定"
            strMoijiretu = "表示設定=架空町,架空町水道局;条件自動設定=1;条件クリア設定=1;"
            If "架空町,架空町水道局" <> PrmGet_KeySplit(strMoijiretu, strPrmKey, strdelmita) Then Stop

            strMoijiretu = "表示設定 =架空町,架空町水道局;条件自動設定　=1;条件クリア設定=1;"
            If "架空町,架空町水道局" <> PrmGet_KeySplit(strMoijiretu, strPrmKey, strdelmita) Then Stop

            strPrmKey = "条件自動設定"
            strMoijiretu = "表示設定 =架空町,架空町水道局;条件自動設定　=1;条件クリア設定=1;"
            If "1" <> PrmGet_KeySplit(strMoijiretu, strPrmKey, strdelmita) Then Stop

            strMoijiretu = "表示設定 =架空町,架空町水道局;条件自動設定　="
            If "" <> PrmGet_KeySplit(strMoijiretu, strPrmKey, strdelmita) Then Stop

            Return ""

        End Function

        ''' <summary>
        ''' 指定された区切り文字列で分割し、特定のキーの値を取得します。
        ''' </summary>
        ''' <param name="strMoijiretu">処理対象の文字列</param>
        ''' <param name="strPrmKey">取得したいキー</param>
        ''' <param name="strdelmita">区切り文字列</param>
        ''' <returns>キーに対応する値。キーが見つからない場合は空文字列を返します。</returns>
        Private Function PrmGet_KeySplit(strMoijiretu As String, strPrmKey As String, strdelmita As String) As String

            Try
                '例外処理
                If strPrmKey = "" Then
                    ' An empty key returns an explanatory message rather than "", so a caller
                    ' comparing against "" sees non-empty text; a Nothing key also equals "" in VB
                    ' string comparison and takes this branch.
                    Return "キーの指定がありません。nullです。"
                ElseIf String.IsNullOrEmpty(strMoijiretu) Then
                    Return ""
                End If

                Dim result As String = ""

                ' Wrapping the text in delimiters lets the first and the last entry be found with
                ' the same ";key=" pattern, and requiring the leading delimiter keeps key "b" from
                ' matching inside "ab=1". TrimStart keeps leading spaces from hiding the first
                ' key.
                strMoijiretu = strdelmita & strMoijiretu.TrimStart() & strdelmita

                ' キーを検索するための文字列を作成
                Dim searchKey As String = strdelmita & strPrmKey.Trim() & "="
                ' The split is case-insensitive and only the part after the first match is used.
                ' Example: ";A=1;b=2;" searched for "B" gives items(1) = "2;", which is cut at the
                ' delimiter to "2".
                Dim items() As String = Split(strMoijiretu, searchKey, , vbTextCompare)

                '判定
                If items.Length >= 2 Then
                    ' キーに対応する値を取得
                    result = items(1)
                    Dim idx As Integer = result.IndexOf(strdelmita)
                    If idx = -1 Then
                        'そのまま
                    Else
                        result = result.Substring(0, idx)
                    End If
                End If

                ' A blank result, either because the key is absent or because its value is blank,
                ' falls through to a second search that allows spaces between the key and '='.
                If Not String.IsNullOrWhiteSpace(result) Then Return result

                Dim idxB As Integer
                idxB = -1

                'なかった場合 = の前に空白があるキーを探す
                Do While (strMoijiretu.IndexOf(" =", idxB + 1) > -1 OrElse
                    strMoijiretu.IndexOf("　=", idxB + 1) > -1)
                    'キーの表示はスペース許容
                    If strMoijiretu.IndexOf(" =", idxB + 1) > -1 AndAlso (strMoijiretu.IndexOf("　=", idxB + 1) = -1 OrElse strMoijiretu.IndexOf(" =", idxB + 1) < strMoijiretu.IndexOf("　=", idxB + 1)) Then
                        idxB = strMoijiretu.IndexOf(" =", idxB + 1) + 2
                    Else
                        idxB = strMoijiretu.IndexOf("　=", idxB + 1) + 2
                    End If

                    Dim str値 As String = ""
                    If strMoijiretu.Length >= idxB Then
                        str値 = strMoijiretu.Substring(idxB)
                    End If

                    Dim strKey As String()
                    strKey = Split(strMoijiretu.Substring(0, idxB - 2), strdelmita, , Microsoft.VisualBasic.CompareMethod.Binary)
                    If strKey(strKey.Count - 1).Trim <> strPrmKey Then Continue Do

                    If str値.IndexOf(strdelmita) > -1 Then str値 = str値.Substring(0, str値.IndexOf(strdelmita))

                    ' If a second spaced entry for the same key follows a non-blank value, result
                    ' is reset to "" and the search stops, so such duplicated keys yield "".
                    If Not String.IsNullOrWhiteSpace(result) Then
                        result = ""
                        Exit Do
                    Else
                        result = str値.Trim
                    End If
                Loop
                Return result

            Catch ex As Exception
                Return ex.ToString
            End Try

        End Function

        ''' <summary>
        ''' 指定された区切り文字列で分割し、特定のキーの値を取得します。
        ''' </summary>
        ''' <param name="strMoijiretu">処理対象の文字列</param>
        ''' <param name="strPrmKey">取得したいキー</param>
        ''' <param name="strdelmita">区切り文字列</param>
        ''' <param name="blnCompareMethodBinary">比較方法（True:バイナリ比較、False:テキスト比較）</param>
        ''' <returns>キーに対応する値。キーが見つからない場合は空文字列を返します。</returns>
        Private Function PrmGet_KeySplit(strMoijiretu As String, strPrmKey As String, strdelmita As String, blnCompareMethodBinary As Boolean) As String
            ' An empty or Nothing key and an empty source both give "" here, unlike the
            ' three-argument overload.
            Try
                ' パラメータチェック
                If strPrmKey = "" OrElse strPrmKey Is Nothing Then
                    Return ""
                ElseIf String.IsNullOrEmpty(strMoijiretu) Then
                    Return ""
                End If

                ' Binary mode repeats the delimiter-wrapped search case-sensitively and returns ""
                ' when the key is absent, with no second search for spaced keys.
                If blnCompareMethodBinary Then
                    ' バイナリ比較の場合
                    Dim result As String = ""
                    strMoijiretu = strdelmita & strMoijiretu.TrimStart() & strdelmita

                    ' キーを検索するための文字列を作成
                    Dim searchString As String = strdelmita & strPrmKey.Trim() & "="
                    Dim items() As String = Split(strMoijiretu, searchString, , Microsoft.VisualBasic.CompareMethod.Binary)

                    ' 分割結果のチェック
                    If items.Length >= 2 Then
                        result = items(1)
                    Else
                        Return ""
                    End If

                    ' 最初の区切り文字までを取得
                    Dim strDelimiterIndex As Integer = result.IndexOf(strdelmita)
                    If strDelimiterIndex = -1 Then
                        ' 区切り文字が見つからない場合は文字列全体を使用
                    Else
                        ' 区切り文字の直前までを取得
                        result = result.Substring(0, strDelimiterIndex)
                    End If
                    Return result

                Else
                    ' テキスト比較の場合
                    Dim result As String = ""
                    ' Text mode compares each entry's key after trimming and widening both sides,
                    ' ignoring case in the current culture, so "ｋｅｙ", "KEY" and "key" all match
                    ' the key "key".
                    Dim strSplit() As String = Split(strMoijiretu, strdelmita, , Microsoft.VisualBasic.CompareMethod.Binary)
                    strPrmKey = strPrmKey.Trim

                    Dim strStringPRMArray() As String
                    '　全角化比較してみる
                    For Each stritemB As String In strSplit

                        strStringPRMArray = stritemB.Split("="c)

                        If String.Equals(StrConv(strPrmKey, VbStrConv.Wide), StrConv(strStringPRMArray(0).Trim, VbStrConv.Wide), StringComparison.CurrentCultureIgnoreCase) Then
                            If strStringPRMArray.Length < 2 Then
                                Continue For
                            End If
                            ' The value is everything after the first '=' of the untrimmed entry,
                            ' so "f=a=b" gives "a=b" and spaces after '=' are kept; entries
                            ' without '=' are skipped.
                            result = stritemB.Substring(strStringPRMArray(0).Length + 1)
                            Return result
                        End If

                    Next

                    '　このあたりの処理が問題?　バイナリにする方法を取らない方法??
                    result = PrmGet_KeySplit(strMoijiretu, strPrmKey, strdelmita)
                    ' When no entry matches, the three-argument search runs on the same text with
                    ' the trimmed key, which adds its handling of spaces before '='.
                    Return result

                End If

            Catch ex As Exception
                Return ex.ToString
            End Try

        End Function


        ''' <summary>
        ''' parameters 文字列を Dictionary型 に変換します。
        ''' </summary>
        ''' <param name="parameters">パラメータの文字列</param>
        ''' <returns>生成された Dictionary(Of String, String)</returns>
        ''' <exception cref="ArgumentException">パラメータ形式が不正な場合にスローされます。</exception>
        Public Shared Function PrmToDictionary(ByVal parameters As String) As Dictionary(Of String, String)
            Return PrmToDictionary(parameters, ";", "=")
        End Function

        ''' <summary>
        ''' parameters 文字列を Dictionary型 に変換します。
        ''' </summary>
        ''' <param name="parameters">パラメータの文字列</param>
        ''' <param name="parameterDelimiter">複数のパラメータの区切り文字</param>
        ''' <param name="valueDelimiter">キーと値の区切り文字</param>
        ''' <returns>生成された Dictionary(Of String, String)</returns>
        ''' <exception cref="ArgumentException">パラメータ形式が不正な場合にスローされます。</exception>
        Public Shared Function PrmToDictionary(ByVal parameters As String, parameterDelimiter As String, valueDelimiter As String) As Dictionary(Of String, String)
            ' ディクショナリの初期化
            Dim result As New Dictionary(Of String, String)

            ' パラメーターを分割
            Dim parameterArray As String() = Split(parameters, parameterDelimiter)

            ' Blank entries, such as the one after a trailing delimiter, are skipped. Keys and
            ' values are trimmed, a key without a value maps to "", and only the first occurrence
            ' of a key is kept: "a=1; b ;a=2;" gives {a: "1", b: ""}.
            For Each item As String In parameterArray
                ' 空エントリは無視
                If String.IsNullOrWhiteSpace(item) Then
                    Continue For
                End If

                ' キーと値を分割
                Dim parts As String() = Split(item, valueDelimiter)

                ' An entry with more than one value delimiter, such as "a=1=2", raises
                ' ArgumentException, so a stored value can never contain the value delimiter.
                If parts.Count = 1 Then
                    ' キーのみの場合 (値がない場合)
                    Dim key As String = Trim(parts(0))
                    ' ディクショナリに追加 (重複キーは無視)
                    If Not result.ContainsKey(key) Then
                        result.Add(key, "")
                    End If
                ElseIf parts.Count = 2 Then
                    ' キーと値の両方がある場合
                    Dim key As String = Trim(parts(0))
                    Dim value As String = Trim(parts(1))
                    ' ディクショナリに追加 (重複キーは無視)
                    If Not result.ContainsKey(key) Then
                        result.Add(key, value)
                    End If
                Else
                    ' フォーマットが不正な場合、エラーをスロー
                    Throw New ArgumentException("Invalid parameter format: " & item)
                End If
            Next

            Return result
        End Function

        ''' <summary>
        ''' Dictionary型 を parameters 文字列に変換します。
        ''' </summary>
        ''' <param name="dic">変換対象の Dictionary(Of String, String)</param>
        ''' <returns>生成された parameters 文字列</returns>
        Public Shared Function DictionaryToPrm(ByVal dic As Dictionary(Of String, String)) As String
            Return DictionaryToPrm(dic, ";", "=")
        End Function

        ''' <summary>
        ''' Dictionary型 を parameters 文字列に変換します。
        ''' </summary>
        ''' <param name="dic">変換対象の Dictionary(Of String, String)</param>
        ''' <param name="parameterDelimiter">複数のパラメータの区切り文字</param>
        ''' <param name="valueDelimiter">キーと値の区切り文字</param>
        ''' <returns>生成された parameters 文字列</returns>
        Public Shared Function DictionaryToPrm(ByVal dic As Dictionary(Of String, String), parameterDelimiter As String, valueDelimiter As String) As String

            Dim parts As New List(Of String)

            ' Pairs are written in the dictionary's enumeration order with no trailing delimiter,
            ' and an empty dictionary gives "". Nothing is escaped, so a value containing the
            ' value delimiter cannot be read back by PrmToDictionary, which throws on it.
            For Each kvp As KeyValuePair(Of String, String) In dic
                parts.Add(kvp.Key & valueDelimiter & kvp.Value)
            Next

            ' パラメーターを区切り文字で結合
            Return String.Join(parameterDelimiter, parts)
        End Function

        ''' <summary>
        ''' Parses strAtai as ';'-separated pairs and merges them into strMoijiretu through the
        ''' dictionary overload. The value is only the second '='-field, so "k=a=b" sets k to "a";
        ''' an entry without '=' shows a message box and is left out, and a key given twice makes
        ''' Dictionary.Add throw.
        ''' </summary>
        Public Function PrmSet(strMoijiretu As String, strAtai As String) As String
            Dim dicFlag As Dictionary(Of String, String)
            dicFlag = New Dictionary(Of String, String)

            For Each stritemA As String In Split(strAtai, ";")
                If String.IsNullOrWhiteSpace(stritemA) Then
                    Continue For
                End If

                If Split(stritemA, "=").Count < 2 Then
                    MessageBox.Show("PrmSet　[=]  がありません" & stritemA)
                Else
                    dicFlag.Add(Split(stritemA, "=")(0), Split(stritemA, "=")(1))
                End If

            Next

            Return PrmSet(strMoijiretu, dicFlag, ";")

        End Function

        Public Function PrmSet(strMoijiretu As String, strAtai As String, strDelimita As String) As String
            Dim dicFlag As Dictionary(Of String, String)
            dicFlag = New Dictionary(Of String, String)

            For Each stritemA As String In Split(strAtai, strDelimita)
                ' Here the value is everything after the first "=". An entry without "=" becomes
                ' its own key, with the whole entry as value. A blank entry, as after a trailing
                ' delimiter, is skipped.
                If String.IsNullOrWhiteSpace(stritemA) Then
                    Continue For
                End If
                ' Keys are trimmed before Add, so "a=1; a=2" makes Add throw an ArgumentException
                ' for the duplicate key.
                dicFlag.Add(Trim(Split(stritemA, "=")(0)), Mid(stritemA, InStr(stritemA, "=") + 1))
            Next
            Return PrmSet(strMoijiretu, dicFlag, strDelimita)
        End Function

        Public Function PrmSet(strMoijiretu As String, dicFlag As Dictionary(Of String, String)) As String
            Return PrmSet(strMoijiretu, dicFlag, ";")
        End Function

        ''' <summary>
        ''' Appends the delimiter unless the text, ignoring trailing whitespace, already ends with
        ''' it. For "a=1", LastIndexOf gives -1, 0 is less than 3, and ";" is appended; for "a=1;
        ''' ", 3 + 1 equals the trimmed length 4, so nothing changes and the trailing spaces stay.
        ''' An empty string stays empty.
        ''' </summary>
        Public Function PrmSet_Delimita付加(strMoijiretu As String, Optional strDelimita As String = ";") As String
            'Delimita で終わっていない場合 付加する。

            If strMoijiretu.TrimEnd.Length > (strMoijiretu.TrimEnd.LastIndexOf(strDelimita) + strDelimita.Length) Then

                strMoijiretu = strMoijiretu & strDelimita
            End If

            Return strMoijiretu

        End Function

        ''' <summary>
        ''' 設定オブジェクトよりデータベース置換用パラメーターを取得し文字列に追加する。
        ''' 環境設定用オプション　Dictionary変換用テキスト
        ''' 改行コード チェックボックス系の設定　に向いてない。
        ''' 
        ''' =以外で区切る場合
        ''' CSKK_ChangeProperty of ClassCommon
        ''' 設定オブジェクトより環境設定用オプション設定に特化した　Dictionary変換用テキスト
        ''' のうち ~RowSetteignはそちらへの移行をすすめるcsk_GetOutRowString not ClassCommon 
        ''' クラス化の場合 比較命令　の置き換え等　これ使えないかも のがあるかも..。。
        ''' </summary>
        ''' <param name="strMoijiretu">文字列 参照変数</param>
        ''' <param name="dicFlag">設定オブジェクトよりデータベース置換用パラメーター</param>
        ''' <returns></returns>
        Public Function PrmSet(strMoijiretu As String, dicFlag As Dictionary(Of String, String), strdelmita As String) As String
            '存在しない場合項目が追加

            Dim STRARY_TEMP() As String

            PrmSet = ""

            ' VB Split keeps empty segments and returns {""} for "", so the array always has at
            ' least one element. Segments are rewritten in place and joined with the same
            ' delimiter, which keeps the order, spacing and empty segments of untouched entries.
            STRARY_TEMP = Split(strMoijiretu, strdelmita)

            Dim strTROBJ As String
            Dim intTRPOS As Integer
            ' For each dictionary key only the first matching segment is rewritten; its key text
            ' is taken from the segment, trimmed, so the original spelling survives, and
            ' everything after the first '=' is replaced by the new value.
            For Each itemPrmKey As String In dicFlag.Keys

                '存在すれば書き換え

                For intTRPOS = 0 To UBound(STRARY_TEMP)
                    '２０１７／０１／１１でＩＦに
                    'False処理
                    If String.IsNullOrWhiteSpace(STRARY_TEMP(intTRPOS)) OrElse STRARY_TEMP(intTRPOS).Trim = "=" OrElse STRARY_TEMP(intTRPOS).IndexOf("=") < 0 Then
                        ' Segments that are blank, consist only of "=", or contain no '=' are
                        ' never treated as entries and are kept as they are.
                        Continue For
                    End If

                    '検索対象オブジェクト
                    strTROBJ = STRARY_TEMP(intTRPOS).Substring(0, STRARY_TEMP(intTRPOS).IndexOf("=")).Trim

                    ' Keys are compared trimmed and case-insensitively, so "Size=1" in the text is
                    ' updated by the dictionary key "size".
                    If LCase(itemPrmKey.Trim) = LCase(strTROBJ.Trim) Then
                        '書き換え
                        '、二個以上あるとき等

                        STRARY_TEMP(intTRPOS) = STRARY_TEMP(intTRPOS).Substring(0, STRARY_TEMP(intTRPOS).IndexOf("=")).Trim & "=" &
                                dicFlag(itemPrmKey)
                        ' Exit For leaves intTRPOS at the matching index; a completed scan leaves
                        ' it one past the last index, which is what the test below uses to detect
                        ' a new key.
                        Exit For
                    End If
                Next

                '存在しない場合追加
                If intTRPOS > STRARY_TEMP.Count - 1 Then
                    ' For an empty source Split returned {""}, and that single slot is reused so
                    ' the result does not start with a delimiter.
                    If STRARY_TEMP.Count = 1 And STRARY_TEMP(0) = "" Then

                    Else
                        ReDim Preserve STRARY_TEMP(STRARY_TEMP.Count)
                    End If
                    STRARY_TEMP(STRARY_TEMP.Count - 1) = itemPrmKey.Trim & "=" &
                            dicFlag(itemPrmKey)
                End If

            Next

            ' Example: "a=1;b=2" merged with {b: "5", c: "7"} rewrites b in place and appends c,
            ' giving "a=1;b=5;c=7".
            PrmSet = Join(STRARY_TEMP, strdelmita)

        End Function

        Public Function keyVlue文字列比較(strA As String, strB As String) As Boolean
            '2015年12月29日 追加
            Try
                Return keyVlue文字列比較(strA, strB, ";")
            Catch ex As Exception
                Throw ex
            End Try

        End Function

        ''' <summary>
        ''' Returns True when both strings give equal trimmed values for every key listed in either
        ''' of them. Entries with exactly one '=' supply the keys, and the values are read from both
        ''' strings through PrmGet, so lookups ignore case and a key missing on one side reads as
        ''' "". Example: "x=1;y=2" and "y=2;x=1" compare True, while "x=1;y=2" and "x=1" compare
        ''' False because y reads "2" against "".
        ''' </summary>
        Public Function keyVlue文字列比較(strA As String, strB As String, strDelimita As String) As Boolean
            Try
                Dim arya() As String

                'キー項目を静定します
                arya = Split(strA, strDelimita)

                '文字の中にキーと値 キーはユニークでA内にあるもの
                keyVlue文字列比較 = True

                For Each Stritem As String In arya
                    If Split(Stritem, "=").Count = 2 Then
                        'キーワード取得

                        If PrmGet(strB, Split(Stritem, "=")(0)).Trim <>
                            PrmGet(strA, Split(Stritem, "=")(0)).Trim Then
                            '違う場合終了なので
                            keyVlue文字列比較 = False
                            Exit For
                        End If
                    End If
                Next

                If keyVlue文字列比較 = True Then

                    ' The pass over strB's entries catches keys that exist only in strB; it runs
                    ' only when the pass over strA found no difference.
                    arya = Split(strB, strDelimita)

                    For Each Stritem As String In arya
                        If Split(Stritem, "=").Count = 2 Then
                            'キーワード取得

                            If PrmGet(strB, Split(Stritem, "=")(0)).Trim <>
                                PrmGet(strA, Split(Stritem, "=")(0)).Trim Then
                                '違う場合終了なので
                                keyVlue文字列比較 = False
                                Exit For
                            End If
                        End If
                    Next

                End If

            Catch ex As Exception
                Throw ex
            End Try


        End Function

        ''' <summary>
        ''' Restores strPrm into a dictionary with dicserializeReverce, turning a False result into
        ''' an exception, and reads the nested entry dic(strKey)(strKey2). A missing key at either
        ''' level, a Nothing value, or a first-level value that is not a nested dictionary gives "".
        ''' A nested dictionary at the second level is written back to text with dicserialize, and
        ''' other values are returned as text.
        ''' </summary>
        Public Function Get_dicserializeValue(strPrm As String, strKey As String, strKey2 As String) As String
            Dim dicAply As Dictionary

            Dim dic As Dictionary(Of String, Object)


            dicAply = New Dictionary
            dic = New Dictionary(Of String, Object)

            Try


                If dicAply.dicserializeReverce(0, dic, strPrm) = False Then
                    Throw New Exception("データの復元処理に失敗しました。")
                End If

                If dic.ContainsKey(strKey) Then

                    If dic(strKey) Is Nothing Then
                        Get_dicserializeValue = ""

                    ElseIf TypeOf dic(strKey) Is Dictionary(Of String, Object) Then
                        Dim dicsub As Dictionary(Of String, Object)
                        dicsub = dic(strKey)
                        If dicsub.ContainsKey(strKey2) Then
                            If dicsub(strKey2) Is Nothing Then
                                Get_dicserializeValue = ""
                            ElseIf TypeOf dicsub(strKey2) Is Dictionary(Of String, Object) Then
                                If Not dicAply.dicserialize(0, dicsub(strKey2), Get_dicserializeValue) Then
                                    Get_dicserializeValue = ""
                                End If
                            ElseIf TypeOf dic(strKey) Is String Then
                                Get_dicserializeValue = String.Copy(dicsub(strKey2))

                            Else
                                Get_dicserializeValue = dicsub(strKey2).ToString
                                '2018年02月14日↑20分　追加文字コピー 
                            End If

                        Else
                            Get_dicserializeValue = ""
                        End If
                    Else
                        Get_dicserializeValue = ""
                    End If

                Else
                    Get_dicserializeValue = ""
                End If
            Catch ex As Exception
                Throw

            Finally
                ' The returned value is already a string when Finally runs, so clearing the
                ' restored dictionary does not affect it.
                dic.Clear()
                dic = Nothing
                dicAply = Nothing
            End Try

        End Function


#Region "ParameterCenter"


        ''' <summary>
        ''' Converts each record of the array into one string of tab-separated name/value lines
        ''' joined by CRLF, using the attribute names found in the first record for every record.
        ''' Records are concatenated with a "[行]" marker and split on it again, giving one element
        ''' per record. Nothing or an empty array gives an empty array.
        ''' </summary>
        Public Function ParameterCenter_PrmGet(strParameterArray() As String) As String()

            If strParameterArray Is Nothing OrElse strParameterArray.Count = 0 Then
                Return {}
            End If

            Dim itemKey As String()

            itemKey = ParameterCenter属性名配列(strParameterArray(0))

            Dim str戻値 As String = ""
            For Each item As String In strParameterArray
                If Not String.IsNullOrWhiteSpace(str戻値) Then str戻値 = str戻値 & "[行]"
                str戻値 = str戻値 & Join(ParameterCenter値取出(item, itemKey), vbCrLf)
            Next

            Return Split(str戻値, "[行]")

        End Function

        ''' <summary>
        ''' Updates the record only when its 開始年月日/終了年月日 range contains str歩掛年月日; otherwise "" is
        ''' returned rather than the unchanged record, so the caller has to tell the two outcomes
        ''' apart.
        ''' </summary>
        Public Function ParameterCenter値更新(str歩掛年月日 As String, strRec_行 As String, str項目名Array As String(), str項目名 As String, str項目値 As String) As String
            Dim strArray_項目 As String()
            strArray_項目 = ParameterCenter値取出(strRec_行, str項目名Array)

            ' 値取出_有効範囲判定の場合、更新
            If ParameterCenter値取出_有効範囲判定(str歩掛年月日, strArray_項目) Then
                Return ParameterCenter値更新(strRec_行, str項目名Array, str項目名, str項目値)
            Else
                Return ""
            End If

        End Function

        ''' <summary>
        ''' ParameterCenter
        ''' 
        ''' 開始年月日　終了年月日　が存在する場合対象年月日が有効範囲に存在するか
        ''' ちがっていても空を戻す
        ''' </summary>
        ''' <param name="str歩掛年月日"></param>
        ''' <param name="strRec_行"></param>
        ''' <param name="str項目名Array"></param>
        ''' <param name="str項目名"></param>
        ''' <returns></returns>
        Public Function ParameterCenter値取出(str歩掛年月日 As String, strRec_行 As String, str項目名Array As String(), str項目名 As String) As String
            ' Uses the same date gate: an out-of-range record yields "" and an in-range one yields
            ' the named value; a non-date str歩掛年月日 always passes.
            Dim strArray_項目 As String()
            strArray_項目 = ParameterCenter値取出(strRec_行, str項目名Array)

            If ParameterCenter値取出_有効範囲判定(str歩掛年月日, strArray_項目) Then
                Return ParameterCenter値取出(strRec_行, str項目名Array, str項目名)
            Else
                Return ""
            End If

        End Function


        ''' <summary>
        ''' Recを取得
        ''' </summary>
        ''' <param name="strRec_行"></param>
        ''' <param name="str項目名Array"></param>
        ''' <returns>有効範囲に対して一致する場合 対象配列</returns>
        Public Function ParameterCenter値取出(str歩掛年月日 As String, strRec_行 As String, str項目名Array As String()) As String()
            ' Returns the record's name/value lines when it is in range and {""} otherwise, a
            ' one-element array rather than an empty one.
            Dim strArray_項目 As String()
            strArray_項目 = ParameterCenter値取出(strRec_行, str項目名Array)

            If ParameterCenter値取出_有効範囲判定(str歩掛年月日, strArray_項目) Then
                Return strArray_項目
            Else
                Return {""}
            End If

        End Function

        ''' <summary>
        ''' A record is in range when its start date is not after, and its end date not before,
        ''' str歩掛年月, so both bounds are inclusive: when start and end are the same day, that day
        ''' passes and the next day fails. A missing or unparsable bound imposes no limit, a
        ''' non-date str歩掛年月 always passes, and any exception counts as out of range.
        ''' </summary>
        Public Function ParameterCenter値取出_有効範囲判定(str歩掛年月 As String, str値Array As String()) As Boolean
            Try
                '開始年月日確認
                'str歩掛年月 日付形式でない場合
                'true でよい

                If Not IsDate(str歩掛年月) Then Return True

                For Each itemTP As String In str値Array

                    ' Only lines of exactly name<TAB>value are considered; a line whose value
                    ' contains a tab is ignored.
                    If Split(itemTP, vbTab).Count <> 2 Then Continue For

                    Select Case Split(itemTP, vbTab)(0).Trim
                        Case "開始年月日"
                            '歩掛年月日を判定
                            If IsDate(Split(itemTP, vbTab)(1)) AndAlso IsDate(str歩掛年月) AndAlso IsDate(Split(itemTP, vbTab)(1)) Then
                                If CDate(Split(itemTP, vbTab)(1)) > CDate(str歩掛年月) Then
                                    Return False
                                End If
                            End If
                        Case "終了年月日"
                            '歩掛年月日を判定
                            If IsDate(Split(itemTP, vbTab)(1)) AndAlso IsDate(str歩掛年月) AndAlso IsDate(Split(itemTP, vbTab)(1)) Then
                                If CDate(Split(itemTP, vbTab)(1)) < CDate(str歩掛年月) Then
                                    Return False
                                End If
                            End If

                    End Select

                Next

                Return True

            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' 古い時代のものかも
        ''' Recを更新
        ''' </summary>
        ''' <param name="strRec_行"></param>
        ''' <param name="str項目名Array"></param>
        ''' <param name="str項目名"></param>
        ''' <param name="str項目値"></param>
        ''' <returns></returns>
        Public Function ParameterCenter値更新(strRec_行 As String, str項目名Array As String(), str項目名 As String, str項目値 As String) As String
            ' Rebuilds the record only when a line after the first matches str項目名 exactly (trimmed
            ' and case-sensitive, unlike the lookup overload); otherwise the record is returned
            ' unchanged. Element 0 must be the -項目名- line, because its value becomes the
            ' unbracketed prefix of the rebuilt record.
            Try
                Dim strArray_項目 As String()
                strArray_項目 = ParameterCenter値取出(strRec_行, str項目名Array)

                '更新行 目的の行に変換
                For i = 1 To strArray_項目.Count - 1
                    If Split(strArray_項目(i), vbTab).Count > 1 Then
                        If Split(strArray_項目(i), vbTab)(0).Trim = str項目名.Trim Then
                            strArray_項目(i) = str項目名.Trim & vbTab & str項目値

                            Dim strTPREC_実行結果 As String
                            ' The rebuilt record contains only the listed attributes that were
                            ' present, in list order: "ABC[単価]100[単位]m" updated through
                            ' {"-項目名-","単価","単位"} with 単価 = 120 becomes "ABC[単価]120[単位]m".
                            strTPREC_実行結果 = Split(strArray_項目(0), vbTab)(1)
                            For rec_idl = 1 To strArray_項目.Count - 1
                                strTPREC_実行結果 = strTPREC_実行結果 & "[" & Split(strArray_項目(rec_idl), vbTab)(0) & "]" & Split(strArray_項目(rec_idl), vbTab)(1)
                            Next
                            Return strTPREC_実行結果

                        End If
                    End If
                Next

                ' No matching attribute means the original record comes back; any failure returns
                ' the fixed "Err<TAB>..." text in place of a record.
                Return strRec_行

            Catch ex As Exception
                Return "Err" & vbTab & "文字列の展開に失敗しました"

            End Try

        End Function

        ''' <summary>
        ''' Recより取出し
        ''' string s = Jyuchu_UCTP_Prm.ParameterCenter値取出(f, {"最新単価"}, "単価")
        ''' </summary>
        ''' <param name="strRec_行"></param>
        ''' <param name="str項目名Array"></param>
        ''' <param name="str項目名"></param>
        ''' <returns></returns>
        Public Function ParameterCenter値取出(strRec_行 As String, str項目名Array As String(), str項目名 As String) As String

            Try
                ' The requested name and each line's name are uppercased and then widened, so
                ' "abc", "ABC" and "ＡＢＣ" name the same attribute; the first matching line wins,
                ' and "" means not found.
                str項目名 = StrConv(StrConv(str項目名.Trim, vbUpperCase), vbWide)
                Dim strArray_項目 As String()
                strArray_項目 = ParameterCenter値取出(strRec_行, str項目名Array)

                '更新行 目的の行に変換
                For Each STRITEM As String In strArray_項目
                    If Split(STRITEM, vbTab).Count > 1 AndAlso
               StrConv(StrConv(Split(STRITEM, vbTab)(0).Trim, vbUpperCase), vbWide) = str項目名 Then
                        Return Split(STRITEM, vbTab)(1)

                    End If
                Next

                Return ""

            Catch ex As Exception
                Return "Err" & vbTab & "文字列の展開に失敗しました"

            End Try

        End Function

        ''' <summary>
        ''' ParameterCenterテキストRecより属性項目を取り出し 
        ''' Rec[key]値[key]値　より
        ''' key 値　の一覧を作る
        ''' Property strRec_行
        ''' </summary>
        ''' <param name="strRec_行"></param>
        ''' <param name="str項目名Array"></param>
        ''' <returns></returns>
        Public Function ParameterCenter値取出(strRec_行 As String, str項目名Array As String()) As String()

            ' Turns "name[key1]value1[key2]value2" into "key<TAB>value" lines for the keys listed
            ' in str項目名Array, in list order; listed keys absent from the record are left out, and
            ' the -項目名- entry yields the text before the first '['.
            Try
                Dim StrKeyWords As String
                StrKeyWords = ""

                ' The explicit "[-項目名-]" marker is removed first, so "[-項目名-]ABC[単価]100" and
                ' "ABC[単価]100" parse alike.
                strRec_行 = Replace(strRec_行, "[-項目名-]", "")

                For Each item As String In str項目名Array
                    Dim int_Len As Integer
                    Dim str_項目値 As String
                    Dim str_戻値 As String

                    'ID 連想配列でも良いか
                    int_Len = -1
                    str_戻値 = item
                    str_項目値 = ""
                    If item = "-項目名-" Then
                        str_項目値 = Split(strRec_行, "[")(0)

                    ElseIf strRec_行.IndexOf("[" & item & "]") > -1 Then
                        ' The value runs from the first "[key]" to the nearest following bracket
                        ' of any listed key, so an unlisted "[x]" stays inside the value: with
                        ' keys {"-項目名-","単価"} the record "ABC[単価]100[x]5" gives 単価 = "100[x]5".
                        str_項目値 = Split(strRec_行, "[" & item & "]")(1)
                        int_Len = str_項目値.Length
                        For Each itemA In str項目名Array
                            Dim i As Integer
                            i = str_項目値.IndexOf("[" & itemA & "]")
                            If i > -1 Then
                                If i < int_Len Then
                                    int_Len = i
                                End If
                            End If
                        Next
                        If int_Len = -1 Then
                            str_項目値 = str_項目値
                        Else
                            str_項目値 = str_項目値.Substring(0, int_Len)
                        End If
                    Else
                        str_項目値 = ""
                        Continue For
                    End If
                    If Not String.IsNullOrWhiteSpace(StrKeyWords) Then StrKeyWords = StrKeyWords & vbCrLf
                    StrKeyWords = StrKeyWords & str_戻値 & vbTab & str_項目値
                Next

                ' Split of an empty accumulator returns {""}, so a record with none of the keys
                ' gives one empty line rather than an empty array.
                Return Split(StrKeyWords, vbCrLf)

            Catch ex As Exception
                Return Split("Err" & vbTab & "文字列の展開に失敗しました", vbCrLf)

            End Try

        End Function

        ''' <summary>
        ''' 項目のobject（コネクションラインオブジェクト　接続ramo表示項目　ｶﾗﾑタイトル）より
        ''' gdicprm の配列にセットすべきデータを抽出する
        ''' </summary>
        ''' <param name="gdicprm">
        ''' gdicprm!db配列
        ''' gdicprm!dic[ID]
        ''' </param>
        Public Function ParameterCenter_値取得(ByRef gdicprm As Dictionary(Of String, Object)) As Object

            ' Reads 対象文字列 (records separated by "|"), 取得項目 (requested attributes separated by
            ' "[,]", or every attribute when blank) and 歩掛年月 from gdicprm, then replaces gdicprm's
            ' contents with a two-dimensional result holding one row per record in the date range
            ' and one column per requested attribute. The attribute list comes from the first
            ' record only. Returns True; on failure gdicprm is reset to empty results and the
            ' exception is rethrown.
            Try

                Dim dic As New Dictionary
                Dim sk As New DalviLin

                Dim str文字列 As String
                str文字列 = dic.ValueGet(gdicprm, "対象文字列", "")
                Dim str戻項目 As String
                str戻項目 = dic.ValueGet(gdicprm, "取得項目", "")
                Dim str歩掛年月 As String
                str歩掛年月 = dic.ValueGet(gdicprm, "歩掛年月", "")


                Dim strAry_対象 As String()
                strAry_対象 = Split(str文字列, "|")
                Dim strKeyAry As String()

                ' ParameterCenter属性名配列 turns full-width brackets into half-width ones itself, so
                ' this key list matches the records that are normalized below.
                strKeyAry = sk.ParameterCenter属性名配列(strAry_対象(0))

                If String.IsNullOrWhiteSpace(str戻項目) Then str戻項目 = Join(strKeyAry, "[,]")

                Dim i_行最大 As Integer = strAry_対象.Count - 1
                Dim i_項目 As Integer = Split(str戻項目, "[,]").Count - 1
                ' strTP is sized for every record; rows are filled in order through i_行, skipping
                ' records outside the date range, and only the used rows are copied into strAry_戻り
                ' afterwards.
                Dim strTP(i_行最大, i_項目) As String

                Dim i_行 As Integer = -1
                For i = 0 To strAry_対象.Count - 1
                    Dim _str取得対象 As String
                    Dim STRARY_REC As String()
                    ' Full-width delimiters are narrowed before the display markers are decoded,
                    ' so a record written with ［単価］ and [改行] is parsed like one with [単価] and a
                    ' real line break.
                    _str取得対象 = sk.Delimita_Keyword_Nrrow(strAry_対象(i))

                    _str取得対象 = sk.KeywordHenkanToKey(_str取得対象)

                    STRARY_REC = sk.ParameterCenter値取出(_str取得対象, strKeyAry)

                    ' The range check runs only when 歩掛年月 is a date; otherwise every record is
                    ' returned.
                    If IsDate(str歩掛年月) Then
                        If sk.ParameterCenter値取出_有効範囲判定(str歩掛年月, STRARY_REC) = False Then
                            Continue For
                        End If
                    End If


                    i_行 = i_行 + 1

                    For j = 0 To Split(str戻項目, "[,]").Count - 1
                        ' Each cell is looked up by name with the case- and width-insensitive
                        ' comparison of ParameterCenter値取出; an absent attribute gives "".
                        Dim vstr = sk.ParameterCenter値取出(_str取得対象, strKeyAry, Split(str戻項目, "[,]")(j))
                        strTP(i_行, j) = vstr
                    Next
                Next i

                '戻り配列修正

                Dim strAry_戻り(i_行, Split(str戻項目, "[,]").Count - 1) As String
                ' When every record was filtered out, i_行 is -1 and strAry_戻り has zero rows, so
                ' this copy loop does not run.
                For i = 0 To i_行
                    For j = 0 To Split(str戻項目, "[,]").Count - 1
                        strAry_戻り(i, j) = strTP(i, j)
                    Next
                Next


                gdicprm.Clear()
                gdicprm.Add("戻配列", strAry_戻り)
                gdicprm.Add("取得項目", str戻項目)
                ' 行数 stores the last row index, not the row count: three returned rows give 2 and
                ' none give -1, while 項目数 is the real column count. The error path below stores 0
                ' for 行数.
                gdicprm.Add("行数", i_行)
                gdicprm.Add("項目数", Split(str戻項目, "[,]").Count)

                Return True

            Catch ex As Exception
                gdicprm.Clear()
                gdicprm.Add("戻配列", {})
                gdicprm.Add("取得項目", "")
                gdicprm.Add("行数", 0)
                gdicprm.Add("項目数", 0)

                Throw ex

            End Try

        End Function


        ''' <summary>
        ''' Takes the first record, removes the [-項目名-] marker, and makes full-width brackets
        ''' half-width. Each piece after a '[' contributes the text before its ']'; a piece without
        ''' ']', normally the record name, resets the list to "-項目名-". Example: "ABC[単価]100[単位]m"
        ''' gives {"-項目名-", "単価", "単位"}.
        ''' </summary>
        Public Function ParameterCenter属性名配列(strParameterAll As String) As String()

            Dim strTPARI属性配列 As String()
            '先頭のみ
            Dim strItem As String

            strItem = Split(strParameterAll, "|")(0)
            strItem = Replace(strItem, "[-項目名-]", "")
            strItem = Replace(strItem, "［", "[")
            strItem = Replace(strItem, "］", "]")

            strTPARI属性配列 = Split(strItem, "[")

            Dim strkeyReturn As String = ""
            For Each strItemC In strTPARI属性配列
                Dim i_右側カッコ位置 As Integer
                i_右側カッコ位置 = strItemC.IndexOf("]")
                If i_右側カッコ位置 < 0 Then
                    strkeyReturn = "-項目名-"
                Else
                    If Not String.IsNullOrWhiteSpace(strkeyReturn) Then strkeyReturn = strkeyReturn & vbTab
                    strkeyReturn = strkeyReturn & strItemC.Substring(0, i_右側カッコ位置)
                End If
            Next
            Return Split(strkeyReturn, vbTab)


        End Function


        ''' <summary>
        ''' Finds the first "|"-separated record that starts with キー名 followed by '[' and contains
        ''' "[属性名]", and returns the text after that marker up to the next '['. Records that start
        ''' with the key but lack the attribute are passed over; no match, or any exception, gives
        ''' "".
        ''' </summary>
        Public Function parameterCenter_ValueGet(parameterSenter項目文字列 As String, キー名 As String, 属性名 As String, 条件式 As String) As String
            '属性が存在する場合
            '不具合が起こらないか。
            Try

                Dim stringsSplit As String() = Split(parameterSenter項目文字列, "|")
                Dim 取得キー数 As Integer = 0

                '実行コードを探す -> 項目文字列も探す

                'キー名のところの項目文字列を切り出している。
                For Each str1 As String In stringsSplit

                    '項目文字列にフラグ
                    If str1.StartsWith(キー名 & "[") Then
                        Dim 属性名kensaku As String = "[" & 属性名 & "]"
                        Dim startPoint As Integer = str1.IndexOf(属性名kensaku)
                        Dim 属性名の次の閉じ括弧を検索 As Integer
                        Dim str属性の値 As String = ""

                        '属性の頭にかっこの中か外を確認した


                        If startPoint > 0 Then
                            ' nexIndex 次の場所を超えないように.
                            属性名の次の閉じ括弧を検索 = str1.IndexOf("[", startPoint + 1)
                            ' Unlike ParameterCenter値取出, the value stops at any '[', not only at
                            ' the bracket of a known attribute.
                            If 属性名の次の閉じ括弧を検索 > 0 Then
                                str属性の値 = str1.Substring(startPoint + 属性名kensaku.Length, 属性名の次の閉じ括弧を検索 - startPoint - 属性名kensaku.Length)
                            Else
                                str属性の値 = str1.Substring(startPoint + 属性名kensaku.Length)
                            End If

                            ' For 表示する, a value with ':' after its first character is treated as a
                            ' condition: it becomes "True" when it equals one of the ';'-separated
                            ' entries of 条件式 and "False" otherwise, so value "A:1" with 条件式
                            ' "A:1;B:2" gives "True". Values without ':' are returned as they are.
                            If 属性名kensaku = "[表示する]" Then
                                If str属性の値.IndexOf(":") > 0 Then
                                    Dim refData As String() = 条件式.Split(";"c)
                                    For Each item As String In refData
                                        If str属性の値 = item Then
                                            str属性の値 = "True"
                                            Exit For
                                        End If
                                    Next
                                    If str属性の値 <> "True" Then
                                        str属性の値 = "False"
                                    End If
                                End If
                            End If

                            Return str属性の値
                        End If
                    End If

                Next
            Catch

            End Try

            Return ""

        End Function

#End Region

        ''' <summary>
        ''' SK_MojiChikan
        '''　２０１７年封入禁則を作成
        '''  指定したタグを改行に置き換える
        ''' </summary>
        ''' <param name="strMojiretu"></param>
        ''' <param name="strOrg"></param>
        ''' <param name="strDest"></param>
        ''' <returns></returns>
        Public Shared Function SK_MojiChikan(strMojiretu As String, strOrg As String, strDest As String) As String

            ' Uses the 1-based VB string functions. Each '<'...'>' span of the input is scanned,
            ' and only its characters that occur inside strOrg's tag, lowercased, are collected;
            ' if the collected text equals strOrg without its '>', the whole span is replaced by
            ' CRLF.
            SK_MojiChikan = strMojiretu
            Dim strTr1 As String
            Dim intLenStart As Integer
            Dim intRec As Integer
            strTr1 = ""
            intLenStart = 0
            intRec = 1

            strOrg = Replace(strOrg, " ", "")
            ' After its spaces are removed, strOrg must start with '<' and end with '>'; otherwise
            ' Stop suspends execution like a breakpoint.
            If CStr(Left(strOrg, 1)) <> "<" Or CStr(Right(strOrg, 1)) <> ">" Then Stop

            Do While intRec <= Len(SK_MojiChikan)
                ' A new '<' restarts collection, so in "<<br>" only the second '<' starts the
                ' replaced span and the first one stays.
                If Mid(SK_MojiChikan, intRec, 1) = Left(strOrg, 1) Then
                    strTr1 = Left(strOrg, 1)
                    intLenStart = intRec
                End If
                If intLenStart > 0 Then
                    ' Characters outside the tag are ignored, so with strOrg "<br>" the spans
                    ' "<BR>", "<br/>" and "<b r>" all become CRLF, while "<rb>" collects "<rb" and
                    ' stays. Input characters are lowercased but strOrg is not, so strOrg has to
                    ' be given in lowercase to match.
                    If InStr(Mid(strOrg, 2, Len(strOrg) - 2), LCase(Mid(SK_MojiChikan, intRec, 1))) <> 0 Then
                        strTr1 = strTr1 & LCase(Mid(SK_MojiChikan, intRec, 1))
                    End If
                End If
                If Mid(SK_MojiChikan, intRec, 1) = Right(strOrg, 1) Then
                    If strTr1 = Left(strOrg, Len(strOrg) - 1) Then
                        SK_MojiChikan = Mid(SK_MojiChikan, 1, intLenStart - 1) & vbCrLf & Mid(SK_MojiChikan, intRec + 1)
                        ' After a replacement scanning resumes at the LF of the inserted CRLF,
                        ' which is neither '<' nor '>', so the inserted text is never read as a
                        ' tag.
                        intRec = intLenStart + 1
                    Else
                        intRec = intRec + 1
                    End If
                    strTr1 = ""
                    intLenStart = 0
                Else
                    intRec = intRec + 1
                End If
            Loop
        End Function

        ''' <summary>
        ''' Returns the num-th (1-based) token of temp2 split by Delimita, or "" when there are
        ''' fewer tokens; appending one delimiter gives the last token an end mark. Trace for
        ''' ("a,b,c", ",", 2): temp4 is "a,b,c,", the first pass finds c3 = 2, the second c2 = 2 and
        ''' c3 = 4, and Mid returns "b". For num 4 the fourth search returns 0 with c2 = 6, giving
        ''' "".
        ''' </summary>
        Public Function strtok(temp2 As String, Delimita As String, num As Integer) As String
            Dim i As Integer,
                c2 As Integer,
                c3 As Integer
            c3 = 0

            Dim temp4 As String

            temp4 = temp2 & Delimita

            i = 1

            Do While i <= num
                c2 = c3
                c3 = InStr(c2 + 1, temp4, Delimita)
                If c3 = 0 And c2 > 0 Then
                    Return ""
                End If

                i = i + 1
            Loop

            ' With num of 0 or less the loop does not run, c2 is 0, and Substring at the full
            ' length returns "".
            If c3 = 0 Then

                Return temp4.Substring(Len(temp4) - c2)
                '+++++++++++++++++++++++++++++++
                '日付:  2004/01/06 11:48:25 AM
                '作業:  文字切出複写作成
            Else
                Return Mid$(temp4, c2 + 1, c3 - c2 - 1)
            End If

        End Function

        ''' <summary>
        ''' Counts tokens as delimiters plus one: each pass moves past one found delimiter and the
        ''' final failed search still counts, so "a,b,c" gives 3, "a," gives 2 and "" gives 1.
        ''' toknum starts at the Integer default of 0.
        ''' </summary>
        Public Function toknum(temp2 As String, Delimita As String) As Integer
            Dim a As Integer, c3 As Integer
            a = 1
            c3 = 0
            Do
                c3 = InStr(a, temp2, Delimita)

                a = c3 + 1
                toknum = toknum + 1
            Loop While c3
            Return toknum

        End Function

        ''' <summary>
        ''' 開始文字
        ''' 終了文字が１文字の場合
        ''' </summary>
        ''' <param name="str処理対象文字"></param>
        ''' <param name="開始文字"></param>
        ''' <param name="終了文字"></param>
        ''' <returns></returns>
        Function 取り消し(str処理対象文字 As String, 開始文字 As String, 終了文字 As String) As String
            '' A*B*

            Dim i_開始文字数 As Integer

            ' Removes each span from 開始文字 to the next 終了文字, both included, making one pass per
            ' occurrence of the first character of 開始文字; each pass removes the leftmost span.
            ' "A*B*C" with "*" and "*" counts two, the first pass gives "AC" and the second finds
            ' nothing. A start with no later end stays in place.
            If str処理対象文字 = "" Then Return str処理対象文字

            i_開始文字数 = Me.CountChar(str処理対象文字, CChar(開始文字))

            For i As Integer = 1 To i_開始文字数

                str処理対象文字 = 取り消し_sub(str処理対象文字, 開始文字, 終了文字)

            Next

            Return str処理対象文字

        End Function

        Private Function 取り消し_sub(str処理対象文字 As String, 開始文字 As String, 終了文字 As String) As Object

            Dim i_開始文字 As Integer
            Dim i_終了文字 As Integer

            i_開始文字 = str処理対象文字.IndexOf(開始文字)

            If i_開始文字 < 0 Then
                Return str処理対象文字
            End If

            ' The end is searched from just after the start, so identical start and end characters
            ' pair up instead of matching the same position. Nested spans close at the first end:
            ' "a(b(c)d)e" becomes "ad)e".
            i_終了文字 = str処理対象文字.IndexOf(終了文字, i_開始文字 + 1)

            If i_開始文字 >= 0 And i_終了文字 >= 0 Then
                Return str処理対象文字.Remove(i_開始文字, i_終了文字 + 1 - i_開始文字)
            End If

            Return str処理対象文字

        End Function

        ''' <summary>
        ''' Counts c by comparing lengths before and after removing it: "a*b*" gives 4 - 2 = 2.
        ''' </summary>
        Private Function CountChar(s As String, c As Char) As Integer
            Return s.Length - s.Replace(c.ToString(), "").Length
        End Function

        ''' <summary>
        ''' 「"」などの使用できない文字を削除する
        ''' </summary>
        ''' <param name="strFileName">処理対象ファイル名</param>
        ''' <param name="ShowMessageBox">まちがった文字があった場合 ShowMessageBox.Show= メッセージを表示する</param>
        ''' <returns></returns>
        Public Function RemoveFileNameInvalidChars(strFileName As String, Optional ByVal ShowMessageBox As DalviLin.ShowMessageBox = DalviLin.ShowMessageBox.NoMessage) As String
            ' Unlike ファイル名禁則文字処理, which widens forbidden characters, this deletes every character
            ' that Path.GetInvalidFileNameChars reports for the running platform. A Nothing name
            ' makes Contains throw and comes back as Nothing from the Catch.
            Try

                Dim strNG_Chr As String = ""
                Dim strNG As String = ""
                Dim getNG() As Char
                Dim strReplace As String = ""

                getNG = Path.GetInvalidFileNameChars

                strNG_Chr = New String(getNG)

                For Each Item As Char In getNG
                    If strFileName.Contains(Item) Then strNG = strNG & "「" & Item & "」"


                Next

                If strNG <> "" Then
                    If ShowMessageBox = DalviLin.ShowMessageBox.Show Then
                        MessageBox.Show("ファイル名として使用できない文字" & strNG & "が含まれています。" & vbCr & vbCr & "使用できない文字を削除します。", "確認", MessageBoxButtons.OK)
                    End If
                    ' All invalid characters, escaped with Regex.Escape, go into one character
                    ' class, so a single Replace deletes every one of them; strNG is used only for
                    ' the message, which lists each offending character in 「」.
                    strReplace = String.Format("[{0}]", Regex.Escape(strNG_Chr))

                    strFileName = Regex.Replace(strFileName, strReplace, "")

                End If

            Catch
                Return strFileName
            End Try

            Return strFileName

        End Function

        ''' <summary>
        ''' Show is declared from True and NoMessage from False, giving -1 and 0; the values are
        ''' only compared with each other, and NoMessage is the default of
        ''' RemoveFileNameInvalidChars.
        ''' </summary>
        Enum ShowMessageBox
            Show = True
            NoMessage = False
        End Enum

        ''' <summary>
        ''' Accepts ASCII A–Z and full-width Ａ–Ｚ by code-point range; lowercase letters of either
        ''' width give False.
        ''' </summary>
        Public Shared Function IsUpperLatin(c As Char) As Boolean
            If ("A"c <= c AndAlso c <= "Z"c) OrElse ("Ａ"c <= c AndAlso c <= "Ｚ"c) Then Return True
            Return False
        End Function

    End Class
End Namespace
