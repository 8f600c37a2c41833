' Turns one raw order-condition record into the condition text that a given 発注者's unit-price
' matching expects. For quantity-type conditions it also pulls out the numeric input value through
' the ByRef str実数入力値. Spaces are normalized first. Then a Select Case True runs the first branch
' whose test on str発注者_条件 matches, and each branch splits tokens on spaces, "[イコール]", "[タブ]" or
' "_" and applies its own title-specific rewrites. str実数入力値 is written only on some paths and
' otherwise keeps whatever the caller passed in. Unmatched bodies get an explanatory message
' string, and any exception is logged, shown in a message box and turned into an empty result.
Imports System.Windows

Partial Public Class ViewModel_Kensaku

    ''' <summary>
    ''' strRecJyoken is the raw condition record, strTitle is the condition's title, and str補正 is a
    ''' correction label used only in the 尾道市 group. All three are ByVal, so the rewrites below stay
    ''' local. Only str実数入力値 flows back to the caller.
    ''' </summary>
    Public Function get発注書_条件リスト_sub(str発注者_条件 As String, strRecJyoken As String, strTitle As String, str補正 As String, dic設定 As Dictionary(Of String, Object), ByRef str実数入力値 As String) As String

        Try
            ' "有無" is removed from the raw record itself, so the later checks and splits that read
            ' strRecJyoken directly (庄原市, 広島県, 岡山市, 大阪府) also see it without that word.
            strRecJyoken = skData.skReplace(strRecJyoken, "有無", "")
            ' Full-width spaces become half-width so that every later Split(…, " ") and IndexOf("
            ' ") treats both kinds alike. A Nothing result is forced to "" so the string calls
            ' below do not fail.
            Dim strJyoken As String = skData.skReplace(strRecJyoken, "　", " ") : If strJyoken Is Nothing Then strJyoken = ""
            ' The unit-price table code defaults to "" when the setting is absent. Only the 広島市
            ' branch reads it.
            Dim str単価表コード As String = skDic.ValueGet(dic設定, "単価表コード", "")

            ' Select Case True runs only the first Case whose expression is True, so order
            ' matters. The ARIC test must come before the plain 神奈川県 Contains test, and the 東京都
            ' cases compare the trimmed value exactly, so "東京都_その他" does not fall into the first
            ' 東京都 branch.
            Select Case True

                Case str発注者_条件.Contains("庄原市")
                    ' Emptiness is checked on the raw record rather than on the space-normalized
                    ' copy.
                    If strRecJyoken = "" Then Return ""
                    If strJyoken.IndexOf(strTitle) > -1 Then
                        ' Returns only the text after the title. For example, with strJyoken "A 幅
                        ' 3m" and strTitle "幅", the search starts just past "幅" and the trimmed
                        ' result is "3m".
                        Return strJyoken.Substring(strJyoken.IndexOf(strTitle) + strTitle.Length).Trim
                    Else
                        Return strJyoken
                    End If

                Case str発注者_条件.Contains("尾道市") Or str発注者_条件.Contains("世羅町") Or str発注者_条件.Contains("三次市")
                    ' This path applies only to records whose trimmed text begins with "["; other
                    ' records go to the width and lowercase normalization in the Else part.
                    If Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.Trim.Substring(0, 1) = "[" Then
                        ' Repeated spaces are collapsed until none remain, so a space split yields
                        ' no empty tokens and the token positions used below (2, 3, 4) stay fixed.
                        While strJyoken.Contains("  ")
                            strJyoken = skData.skReplace(strJyoken, "  ", " ")
                        End While

                        If strTitle.Contains("実数入力") Then
                            If Split(strJyoken, " ").Count > 2 Then
                                ' For a quantity title the third token carries the number, and the
                                ' part before "mm" is kept. For example, "[1] x 150mm y" gives
                                ' token "150mm" and then "150". The whole condition is returned
                                ' unchanged.
                                str実数入力値 = Split(strJyoken, " ")(2)
                                str実数入力値 = Split(str実数入力値, "mm")(0)
                                Return strJyoken
                            End If
                        End If

                        Dim str数量条件 As String = ""
                        strJyoken = strJyoken.Trim()
                        ' With five or more tokens, everything from the fifth token on is the
                        ' quantity condition. For example, "[a] b c d e f" returns "e f".
                        If Split(strJyoken, " ").Count > 4 Then
                            For i = 4 To Split(strJyoken, " ").Count - 1
                                If Not String.IsNullOrWhiteSpace(str数量条件) Then
                                    str数量条件 &= " "
                                End If
                                str数量条件 &= Split(strJyoken, " ")(i)
                            Next
                            Return str数量条件
                        End If
                        If Split(strJyoken, " ").Count = 4 Then
                            ' With exactly four tokens, the last one is normalized and then
                            ' cleaned of the correction label and the title text below.
                            str数量条件 = MojiSeiri_Itigenka(Split(strJyoken, " ")(3))
                            If Not String.IsNullOrWhiteSpace(str補正) Then
                                ' The correction label is made full-width and "アスファルト" becomes
                                ' "アスコン" before normalization, so it can match the wording inside
                                ' the normalized token.
                                str補正 = skData.skReplace(StrConv(str補正, VbStrConv.Wide), "アスファルト", "アスコン")
                                str補正 = MojiSeiri_Itigenka(str補正)
                                str数量条件 = skData.skReplace(str数量条件, str補正, "")
                            End If
                            If Not String.IsNullOrWhiteSpace(strTitle) Then
                                strTitle = MojiSeiri_Itigenka(strTitle)
                                str数量条件 = skData.skReplace(str数量条件, strTitle, "")
                                str数量条件 = skData.skReplace(str数量条件, "費用の内訳", "")
                            End If
                            Return str数量条件
                        End If
                    Else
                        ' Same width normalization as the 岡山県 branch. A "距離…ｋｍ超（…）" phrase is cut
                        ' just before its opening full-width bracket, and the result is lowercased
                        ' and trimmed.
                        strJyoken = StrConv(strJyoken, VbStrConv.Wide)
                        If strJyoken.Contains("距離") And strJyoken.Contains("ｋｍ超") And strJyoken.Contains("（") And strJyoken.Contains("）") Then
                            strJyoken = strJyoken.Substring(0, strJyoken.IndexOf("（"))
                        End If
                        Return LCase(StrConv(strJyoken, VbStrConv.Wide)).Trim
                    End If

                ' This Case has no body, so a matching body leaves the Select and receives the
                ' unsupported-body message at the end.
                Case str発注者_条件.Contains("佐賀県")

                Case str発注者_条件.Contains("広島県")
                    If strRecJyoken = "" Then Return ""
                    ' For 平ブロック records, only the text before the first "_" is kept.
                    If strJyoken.StartsWith("平ブロック") Then
                        strJyoken = Split(strJyoken, "_")(0)
                    End If
                    ' When the condition itself mentions 実数入力, the value is the first space token,
                    ' or the part of it after "[イコール]" when that marker is present.
                    If strJyoken.Contains("実数入力") Then
                        str実数入力値 = Split(strJyoken, " ")(0)
                        If Split(str実数入力値, "[イコール]").Count > 1 Then
                            str実数入力値 = Split(str実数入力値, "[イコール]")(1).Trim
                        End If
                    End If
                    If strTitle.Contains("実数入力") Then
                        ' A value written as a letter followed directly by the number gets an
                        ' inserted "[イコール]". For example, "A 12.5 m" becomes "A[イコール]12.5 m"; its
                        ' first token "A[イコール]12.5" then yields "12.5".
                        If Not String.IsNullOrWhiteSpace(strJyoken) AndAlso skData.Isアルファベット(strJyoken.Trim.Substring(0, 1)) AndAlso Split(strJyoken, "[イコール]").Count = 1 Then
                            strJyoken = strJyoken.Substring(0, 1) & "[イコール]" & strJyoken.Substring(1).Trim
                        End If
                        str実数入力値 = Split(strJyoken, " ")(0)
                        If Split(str実数入力値, "[イコール]").Count > 1 Then
                            str実数入力値 = Split(Split(str実数入力値, "[イコール]")(1).Trim, " ")(0)
                        End If
                    End If
                    ' The leading token (the part up to the first space) is dropped, leaving the
                    ' condition text that follows it.
                    If strJyoken.IndexOf(" ") > -1 Then
                        strJyoken = strJyoken.Substring(strJyoken.IndexOf(" ")).Trim
                    End If

                    If strTitle.Contains("材料") Then
                        ' Bare material codes get their name prefixed. For example, "M-40" becomes
                        ' "粒度調整砕石 M-40", and "RM-40" becomes "再生粒度調整砕石 RM-40". Both require the
                        ' part after the first "-" to be numeric.
                        If Split(strJyoken, "-").Count > 1 AndAlso (Split(strJyoken, "-")(0) = "M" And IsNumeric(Split(strJyoken, "-")(1))) Then
                            strJyoken = "粒度調整砕石 " & strJyoken
                        End If
                        If Split(strJyoken, "-").Count > 1 AndAlso (Split(strJyoken, "-")(0) = "RM" And IsNumeric(Split(strJyoken, "-")(1))) Then
                            strJyoken = "再生粒度調整砕石 " & strJyoken
                        End If
                        If strJyoken.Trim = "再生瀝青安定処理材" Then strJyoken = "再生瀝青安定処理材　40"
                    End If
                    ' The title is made full-width, and each search phrase is made full-width too,
                    ' so half-width and full-width spellings in the title match alike.
                    Dim str補正会場 As String = StrConv(strTitle, VbStrConv.Wide)
                    If str補正会場.Contains(StrConv("生ｺﾝ小型車割増", VbStrConv.Wide)) Or str補正会場.Contains(StrConv("ｱｽﾌｧﾙﾄ小型車割増", VbStrConv.Wide)) Or str補正会場.Contains(StrConv("ｱｽﾌｧﾙﾄ夜間割増", VbStrConv.Wide)) Then
                        ' For these surcharge titles, "-" and "完了" are both mapped to "なし".
                        If strJyoken = "-" Or strJyoken = "完了" Then
                            strJyoken = "なし"
                        End If
                    End If
                    ' This exact title is compared in half-width katakana, and only the text
                    ' before the first "_" is kept.
                    If strTitle = "間知ﾌﾞﾛｯｸ規格" Then
                        strJyoken = Split(strJyoken, "_")(0)
                    End If

                    Return strJyoken

                Case str発注者_条件.Contains("岡山県")
                    strJyoken = StrConv(strJyoken, VbStrConv.Wide)
                    If strJyoken.Contains("距離") And strJyoken.Contains("ｋｍ超") And strJyoken.Contains("（") And strJyoken.Contains("）") Then
                        strJyoken = strJyoken.Substring(0, strJyoken.IndexOf("（"))
                    End If
                    Return LCase(StrConv(strJyoken, VbStrConv.Wide)).Trim

                Case str発注者_条件.Contains("広島市")
                    ' When the record has a "[イコール]" part, the text is cut to start where that
                    ' part's trimmed value first appears, and the cut text goes through
                    ' skData.KeywordHenkanToKey.
                    If Split(strJyoken, "[イコール]").Count > 1 AndAlso strJyoken.IndexOf(Split(strJyoken, "[イコール]")(1).Trim) > 0 Then
                        strJyoken = skData.KeywordHenkanToKey(strJyoken.Substring(strJyoken.IndexOf(Split(strJyoken, "[イコール]")(1).Trim)))
                    End If
                    ' For this one unit-price table code and the 殻発生作業 title, the 無筋 and 鉄筋
                    ' demolition wordings are merged into the combined label.
                    If str単価表コード.Trim = "B3K00002-広島市-K02227010-00" AndAlso strTitle = "殻発生作業" Then
                        If StrConv(strJyoken, VbStrConv.Wide) = "コンクリート（無筋）構造物とりこわし" OrElse StrConv(strJyoken, VbStrConv.Wide) = "コンクリート（鉄筋）構造物とりこわし" Then
                            strJyoken = "コンクリート（無筋・鉄筋）構造物とりこわし"
                        End If
                    End If
                    strJyoken = skData.skReplace(strJyoken, "　", " ")

                    If strTitle.Contains("(実数入力") Then
                        ' For a title such as "延長(実数入力…)", the title part before "(実数" is removed
                        ' from the condition, leaving the quantity text.
                        str実数入力値 = skData.skReplace(strJyoken, strTitle.Substring(0, strTitle.IndexOf("(実数")), "")
                        If strTitle.Contains("連結金具設置数量") Then
                            ' This replaces the assignment just above: for this title the value
                            ' comes from the condition with "連結金具数量" and "個" removed.
                            str実数入力値 = skData.skReplace(strJyoken, "連結金具数量", "")
                            str実数入力値 = skData.skReplace(str実数入力値, "個", "")
                        End If
                        Dim strTemp As String = strTitle.Substring(strTitle.IndexOf("(実数入力"))
                        ' A title suffix with exactly four "_" parts carries a unit in its last
                        ' part. For example, "(実数入力_a_b_m)" gives "m" once ")" is removed, and
                        ' that text is stripped from the value.
                        If Split(strTemp, "_").Count = 4 Then
                            strTemp = skData.skReplace(Split(strTemp, "_")(3), ")", "")
                            str実数入力値 = skData.skReplace(str実数入力値, strTemp, "")
                            If IsNothing(str実数入力値) Then
                                str実数入力値 = ""
                            Else
                                ' The value is made half-width and lowercase before the fixed word
                                ' and unit removals, so "t/100m2" matches whatever width it was
                                ' written in.
                                str実数入力値 = StrConv(StrConv((str実数入力値), VbStrConv.Narrow), VbStrConv.LowerCase)
                                str実数入力値 = skData.skReplace(str実数入力値, "固化材数量", "")
                                str実数入力値 = skData.skReplace(str実数入力値, "t/100m2", "")
                                ' When "の条数" appears after the first character, only the text
                                ' after it (3 characters later) is kept.
                                If str実数入力値.IndexOf("の条数") > 0 Then str実数入力値 = str実数入力値.Substring(str実数入力値.IndexOf("の条数") + 3)
                                str実数入力値 = str実数入力値.Trim
                            End If
                        End If
                    End If
                    ' The returned condition is full-width, lowercase and trimmed, regardless of
                    ' what was extracted into str実数入力値.
                    Return LCase(StrConv(strJyoken, VbStrConv.Wide)).Trim
                Case str発注者_条件.Contains("岡山市")
                    ' Without a "[イコール]" part, the record is returned in normalized form only.
                    If Split(strJyoken, "[イコール]").Count < 2 Then
                        Return LCase(StrConv(strJyoken, VbStrConv.Wide)).Trim()
                    Else
                        ' The second part is read from strRecJyoken, which still holds its
                        ' full-width spaces. Those are converted a few steps below.
                        strJyoken = Microsoft.VisualBasic.Trim(Split(strRecJyoken, "[イコール]")(1))
                        If Split(strJyoken, "[イコール]").Count > 1 AndAlso strJyoken.IndexOf(Split(strJyoken, "[イコール]")(1).Trim) > 0 Then
                            strJyoken = skData.KeywordHenkanToKey(strJyoken.Substring(strJyoken.IndexOf(Split(strJyoken, "[イコール]")(1).Trim)))
                        End If
                        strJyoken = skData.skReplace(strJyoken, "　", " ")
                        ' A space at position 0 means no selection number precedes the text. The
                        ' user is told, and "" is returned. With no space at all, the text is
                        ' normalized. Otherwise the part after the first space is returned.
                        If strJyoken.IndexOf(" ") = 0 Then
                            MessageBox.Show("条件選択番号が抽出できません")
                            Return ""
                        ElseIf strJyoken.IndexOf(" ") = -1 Then
                            Return LCase(StrConv(strJyoken, VbStrConv.Wide)).Trim()
                        Else
                            Return strJyoken.Substring(strJyoken.IndexOf(" ")).Trim()
                        End If
                    End If

                Case str発注者_条件.Contains("神奈川県_ARIC") OrElse str発注者_条件.Contains("ARIC")
                    strJyoken = skData.skReplace(strJyoken, "　", " ")
                    ' The leading token is dropped only when a space appears after position 0.
                    If strJyoken.IndexOf(" ") > 0 Then
                        strJyoken = strJyoken.Substring(strJyoken.IndexOf(" ")).Trim
                    End If
                    Select Case strTitle
                        Case "目地板の規格"
                            If Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.Contains("t[イコール]") Then
                                ' Inside the 目地板 spec, "t[イコール]" is written back as "t=".
                                strJyoken = Replace(strJyoken, "t[イコール]", "t=")
                            End If
                    End Select
                    If strTitle.Contains("実数入力") Then
                        Dim 数量 As String() = {}
                        数値取り出し(strJyoken, 数量)
                        ' The value is set only when exactly one number was extracted and it is
                        ' numeric; any other count leaves str実数入力値 untouched.
                        If 数量.Count = 1 AndAlso IsNumeric(数量(数量.Count - 1)) Then
                            str実数入力値 = 数量(数量.Count - 1)
                        End If
                    End If

                    Return strJyoken

                Case str発注者_条件.Contains("神奈川県")
                    strJyoken = skData.skReplace(strJyoken, "　", " ")
                    ' Collapsing double spaces keeps the token indexes used below stable.
                    While strJyoken.Contains("  ")
                        strJyoken = skData.skReplace(strJyoken, "  ", " ")
                    End While
                    If strTitle.Contains("実数入力") Then
                        ' If the condition, once normalized and with "_" removed, is purely
                        ' numeric, its first space token becomes the value.
                        Dim str一現化結果 As String = MojiSeiri_Itigenka(strJyoken)
                        str一現化結果 = skData.skReplace(str一現化結果, "_", "")
                        If IsNumeric(str一現化結果) Then
                            str実数入力値 = Split(strJyoken, " ")(0)
                        End If
                    End If

                    If Split(strJyoken, " ").Count > 2 AndAlso strTitle.Contains("実数入力") Then
                        If strTitle.Contains("平均仕上") OrElse strTitle.Contains("歩車道境界") OrElse strTitle.Contains("地先境界") Then
                            If strJyoken.Contains("歩車道境界") Then
                                Dim strSplit() As String = Split(strJyoken, " ")
                                ' For 歩車道境界 records under these titles, the number is taken from
                                ' the second-to-last token. For example, in "x 歩車道境界 12cm 個" that
                                ' token is "12cm".
                                Dim str数値取り出し対象 As String = strSplit(strSplit.Count - 2)
                                Dim strNumber As String() = {}
                                数値取り出し(str数値取り出し対象, strNumber)
                                If strNumber.Count = 1 AndAlso IsNumeric(strNumber(0)) Then
                                    str実数入力値 = strNumber(0)
                                End If
                            End If
                        End If
                    End If

                    If strJyoken.Length > 2 Then
                        ' Records starting with "J0" or "J1" plus a digit are treated as coded
                        ' conditions. A missing space after the three-character code is inserted,
                        ' so "J01abc" becomes "J01 abc".
                        If strJyoken.StartsWith("J0") OrElse strJyoken.StartsWith("J1") Then
                            If IsNumeric(strJyoken.Substring(2, 1)) Then
                                If strJyoken.Length > 3 AndAlso strJyoken.Substring(3, 1) <> " " Then
                                    strJyoken = strJyoken.Substring(0, 3) & " " & strJyoken.Substring(3)
                                End If

                                Dim str数量条件 As String = ""
                                If strTitle.StartsWith("運搬距離") Then
                                    ' Haul-distance titles use only the last token as the
                                    ' condition.
                                    str数量条件 = Split(strJyoken, " ")(Split(strJyoken, " ").Count - 1)
                                Else
                                    ' This applies to a title without 実数入力 when there are fewer
                                    ' than three tokens or the third is not numeric. Tokens from
                                    ' the third onward are then joined, or the result is "" for
                                    ' short records. Otherwise the third token alone is used when
                                    ' there are exactly three tokens, and the fourth onward when
                                    ' there are more.
                                    If Not strTitle.Contains("実数入力") AndAlso ((Split(strJyoken, " ").Count < 3) OrElse (Split(strJyoken, " ").Count > 2 AndAlso Not IsNumeric(Split(strJyoken, " ")(2)))) Then
                                        If Split(strJyoken, " ").Count > 2 AndAlso Not IsNumeric(Split(strJyoken, " ")(2)) Then
                                            For I = 2 To Split(strJyoken, " ").Count - 1
                                                str数量条件 = str数量条件 & " " & Split(strJyoken, " ")(I)
                                            Next
                                        Else
                                            str数量条件 = ""
                                        End If
                                    Else
                                        If Split(strJyoken, " ").Count = 3 Then
                                            str数量条件 = Split(strJyoken, " ")(2)
                                        Else
                                            For I = 3 To Split(strJyoken, " ").Count - 1
                                                str数量条件 = str数量条件 & " " & Split(strJyoken, " ")(I)
                                            Next
                                        End If
                                    End If

                                    ' If nothing was collected and the second token mentions 実数入力,
                                    ' every token after the code is taken instead.
                                    If String.IsNullOrWhiteSpace(str数量条件) AndAlso Split(strJyoken, " ").Count > 1 AndAlso Split(strJyoken, " ")(1).Contains("実数入力") Then
                                        For I = 1 To Split(strJyoken, " ").Count - 1
                                            str数量条件 = str数量条件 & " " & Split(strJyoken, " ")(I)
                                        Next
                                    End If

                                    ' Tokens are scanned from the end, and the first numeric one
                                    ' becomes the value. The returned condition then falls back to
                                    ' the whole record instead of the trimmed-down tokens.
                                    If strTitle.Contains("実数入力") Then
                                        For I = Split(str数量条件, " ").Count - 1 To 0 Step -1
                                            Dim str詳細データ As String = Split(str数量条件, " ")(I)
                                            If IsNumeric(str詳細データ) Then
                                                str実数入力値 = str詳細データ
                                                str数量条件 = strJyoken
                                                Exit For
                                            End If
                                        Next
                                    ElseIf (strTitle.Contains("単価") OrElse strTitle.Contains("金額")) AndAlso strTitle.Contains("円") OrElse str数量条件.Contains("[ｶﾝﾏ]") Then
                                        ' This branch is entered when the title contains 単価 or 金額
                                        ' together with 円, or when the condition contains "[ｶﾝﾏ]".
                                        ' AndAlso binds tighter than OrElse. The "[ｶﾝﾏ]" markers
                                        ' are removed so that grouped numbers parse as one token.
                                        Dim strSplit() As String = Split(str数量条件, " ")
                                        If str数量条件.Contains("[ｶﾝﾏ]") Then
                                            strSplit = Split(skData.skReplace(str数量条件, "[ｶﾝﾏ]", ""), " ")
                                        Else
                                            strSplit = Split(str数量条件, " ")
                                        End If
                                        ' Scanning from the right, a numeric token preceded by
                                        ' another numeric token is accepted only when the two are
                                        ' equal; otherwise the scan stops. A lone number at index
                                        ' 1 is also accepted. When the text was built by the joins
                                        ' above, it starts with a space, so index 0 is empty.
                                        For I = strSplit.Length - 1 To 0 Step -1
                                            Dim strTemp As String = strSplit(I)
                                            If IsNumeric(strTemp) Then
                                                If I > 0 AndAlso IsNumeric(strSplit(I - 1)) Then
                                                    If CDec(strSplit(I - 1)) = CDec(strTemp) Then
                                                        str実数入力値 = strTemp
                                                        str数量条件 = strJyoken
                                                        Exit For
                                                    Else
                                                        Exit For
                                                    End If
                                                End If
                                                If I = 1 Then
                                                    str実数入力値 = strTemp
                                                    str数量条件 = strJyoken
                                                    Exit For
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                                ' Leading spaces left by the joins are removed here.
                                Return str数量条件.Trim
                            End If
                        End If
                    End If
                    ' Records that are not "J0"/"J1" coded are returned whole, after space
                    ' normalization.
                    Return strJyoken.Trim

                Case str発注者_条件.Contains("横浜市")
                    strJyoken = skData.skReplace(strJyoken, "　", " ")
                    While strJyoken.Contains("  ")
                        strJyoken = skData.skReplace(strJyoken, "  ", " ")
                    End While
                    Dim str単位 As String = ""
                    Dim str条件タイトル As String = ""
                    ' A coded record with exactly four "[タブ]" parts is read as code, condition
                    ' title, unit and value. For example, "J01[タブ]t[タブ]5[タブ]【x】" gives title "t",
                    ' unit "5" and value "【x】".
                    If Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.Length > 2 AndAlso strJyoken.StartsWith("J") AndAlso "0123".Contains(strJyoken.Substring(1, 1)) AndAlso IsNumeric(strJyoken.Substring(2, 1)) AndAlso Split(strJyoken, "[タブ]").Count = 4 Then
                        str条件タイトル = Split(strJyoken, "[タブ]")(1)
                        str単位 = Split(strJyoken, "[タブ]")(2)
                        strJyoken = Split(strJyoken, "[タブ]")(3)
                    End If
                    If Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.Length > 2 AndAlso strJyoken.StartsWith("J") AndAlso "0123".Contains(strJyoken.Substring(1, 1)) AndAlso IsNumeric(strJyoken.Substring(2, 1)) Then
                        ' Any remaining "J0" to "J3" code prefix of three characters is removed.
                        strJyoken = strJyoken.Substring(3)
                    End If
                    If (Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.StartsWith("【") AndAlso strJyoken.Contains("】")) OrElse strTitle.Contains("実数入力") OrElse str条件タイトル.Contains("実数入力") Then
                        ' When the unit part is numeric and the value is a 【】-bracketed label, the
                        ' unit part itself is the quantity. Otherwise a single number is extracted
                        ' from the condition after the unit-removing normalization.
                        If IsNumeric(str単位) AndAlso strJyoken.StartsWith("【") AndAlso strJyoken.Contains("】") Then
                            str実数入力値 = str単位
                        Else
                            strJyoken = MojiSeiri_Itigenka_単位削除(strJyoken)
                            Dim 数量 As String() = {}
                            数値取り出し(strJyoken, 数量)
                            If 数量.Count = 1 AndAlso IsNumeric(数量(数量.Count - 1)) Then
                                str実数入力値 = 数量(数量.Count - 1)
                            End If
                        End If
                    End If
                    ' An abbreviated "cm上" is expanded to "cm以上".
                    If Not IsNothing(strJyoken) AndAlso strJyoken.Contains("cm上") Then
                        strJyoken = skData.skReplace(strJyoken, "cm上", "cm以上")

                    End If
                    ' For this title, three abbreviated machine-class labels are replaced with
                    ' their full wording. Any other text passes through unchanged.
                    If strTitle = "機械質量区分の選択" Then
                        strJyoken = skData.skReplace(strJyoken, "ｸﾛ-ﾗｸﾚ-ﾝ系35超80下(ｸﾗﾑ0.6超2下", "クローラクレーン系 35t吊超え80t吊以下(クラムシェル平積0.6m3超え平積2.0m3以下)")
                        strJyoken = skData.skReplace(strJyoken, "ｸﾛ-ﾗｸﾚ-ﾝ系80超150下(ｸﾗﾑ2超3下)", "クローラクレーン系 80t吊超え150t吊以下(クラムシェル平積2.0m3超え平積3.0m3以下)")
                        strJyoken = skData.skReplace(strJyoken, "BH山1.0上1.4下ｸﾗﾑ･ﾃﾚ0.4上0.6下", "バックホウ系　山積1.0m3以上山積1.4m3以下(油圧クラムシェル・テレスコピック0.4m3以上0.6m3以下)")
                    End If

                    Return strJyoken

                Case str発注者_条件.Contains("川崎市")
                    strJyoken = skData.skReplace(strJyoken, "　", " ")
                    While strJyoken.Contains("  ")
                        strJyoken = skData.skReplace(strJyoken, "  ", " ")
                    End While
                    Dim strTemp As String = strJyoken
                    ' With three or more tokens, the first two are dropped. For example, "a b c d"
                    ' gives " c d", and the final Trim removes the leading space. Shorter records
                    ' are kept whole, because the loop below does not run.
                    If Split(strJyoken, " ").Count >= 3 Then
                        strTemp = ""
                    End If
                    For I = 2 To Split(strJyoken, " ").Count - 1
                        strTemp = strTemp & " " & Split(strJyoken, " ")(I)
                    Next
                    strTemp = skData.skReplace(strTemp, "瀝青安定処理材各種", "安定処理各種")

                    ' For crane surcharge titles the text is made full-width and lowercase, "ー"
                    ' becomes "－", and the truck-crane label is then mapped to the fixed
                    ' crane-truck wording.
                    If StrConv(strTitle, VbStrConv.Wide).Contains("クレ") AndAlso strTitle.Contains("計上") Then
                        strTemp = skData.skReplace(StrConv(StrConv(strTemp, VbStrConv.Wide), VbStrConv.Lowercase), "ー",
                                   "－")
                        strTemp = skData.skReplace(StrConv(StrConv(strTemp, VbStrConv.Wide), VbStrConv.Lowercase),
                                   "トラック［クレ－ン装置付］", "クレーン付トラック４積２．９吊")
                    End If

                    ' A 平均幅員 condition under 1.4m that does not mention 1層 gets " 1層あたり" appended.
                    If strTitle = "平均幅員" AndAlso StrConv(strTemp, VbStrConv.Narrow).Contains("1.4m未満(") Then
                        If Not StrConv(strTemp, VbStrConv.Narrow).Contains("1層") Then
                            strTemp = strTemp & " 1層あたり"
                        End If
                    End If

                    If strTitle.Contains("実数入力") Then
                        Dim strNumber As String() = {}
                        Dim str条件 As String = ""
                        数値取り出し(strTemp, strNumber)
                        ' The first extracted element becomes the value when it is numeric.
                        If IsNumeric(strNumber(0)) Then
                            str実数入力値 = strNumber(0)
                            str条件 = strTemp
                            str条件 = skData.skReplace(str条件, str実数入力値, "").Trim
                        End If
                    End If

                    Return strTemp.Trim


                Case str発注者_条件.Trim = "東京都"
                    strJyoken = skData.skReplace(strJyoken, "　", " ")
                    While strJyoken.Contains("  ")
                        strJyoken = skData.skReplace(strJyoken, "  ", " ")
                    End While

                    If strTitle.Contains("(実数入力") Then
                        ' A quantity is written as one leading character followed by the number.
                        ' For example, "A12.5" gives "12.5"; when the remainder is not numeric,
                        ' the value is left unchanged.
                        If strJyoken.Length > 1 AndAlso IsNumeric(strJyoken.Substring(1)) Then
                            str実数入力値 = strJyoken.Substring(1)

                        End If
                    End If

                    Return strJyoken

                ' Same quantity rule as the plain 東京都 branch, for the two exactly matched
                ' variants.
                Case str発注者_条件.Trim = "東京都_その他", str発注者_条件.Trim = "東京都水道"
                    strJyoken = skData.skReplace(strJyoken, "　", " ")
                    While strJyoken.Contains("  ")
                        strJyoken = skData.skReplace(strJyoken, "  ", " ")
                    End While

                    If strTitle.Contains("(実数入力") Then
                        If strJyoken.Length > 1 AndAlso IsNumeric(strJyoken.Substring(1)) Then
                            str実数入力値 = strJyoken.Substring(1)
                        End If
                    End If

                    Return strJyoken

                Case str発注者_条件.Contains("大阪府")
                    ' Records without "[イコール]" are returned in normalized form only.
                    If Split(strJyoken, "[イコール]").Count < 2 Then
                        Return LCase(StrConv(strJyoken, VbStrConv.Wide)).Trim()
                    Else
                        Select Case strTitle
                            Case "目地板の規格"
                                If Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.Contains("t[イコール]") Then
                                    strJyoken = Replace(strJyoken, "t[イコール]", "t=")
                                End If
                            Case "夜間作業(20時～6時)補正の選択"
                                If Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.Contains("なし") Then
                                    strJyoken = "補正無"
                                End If
                            Case Else
                                ' With four "[イコール]" parts, the third and fourth are joined after
                                ' trimming. With two parts, the second is used. Any other count
                                ' keeps the space-normalized text.
                                If Split(strRecJyoken, "[イコール]").Count = 4 Then
                                    strJyoken = Microsoft.VisualBasic.Trim(Split(strRecJyoken, "[イコール]")(2)) & Microsoft.VisualBasic.Trim(Split(strRecJyoken, "[イコール]")(3))
                                ElseIf Split(strRecJyoken, "[イコール]").Count = 2 Then
                                    strJyoken = Microsoft.VisualBasic.Trim(Split(strRecJyoken, "[イコール]")(1))
                                End If

                                If strJyoken.Length > 1 Then
                                    If strTitle.Contains("(実数入力") OrElse
                                           strTitle.Contains("の入力") OrElse
                                           strJyoken.Contains("運搬距離") OrElse
                                           strJyoken.Contains("不足分弁償金") OrElse
                                           strJyoken.Contains("賃料補正") OrElse
                                           strJyoken.Contains("設計量") Then
                                        ' The value is the text before the first half-width or
                                        ' full-width space, kept only when it is numeric. For
                                        ' example, "12.5 m" gives "12.5", and "約 12" gives "".
                                        str実数入力値 = strJyoken.Split(New Char() {" "c, "　"c})(0)
                                        If Not IsNumeric(str実数入力値) Then
                                            str実数入力値 = ""
                                        End If
                                    End If
                                End If

                        End Select
                        ' If a "[イコール]" part is still present, the text is cut to start at its
                        ' value before keyword conversion, and the part after the first space is
                        ' returned.
                        If Split(strJyoken, "[イコール]").Count > 1 AndAlso strJyoken.IndexOf(Split(strJyoken, "[イコール]")(1).Trim) > 0 Then
                            strJyoken = skData.KeywordHenkanToKey(strJyoken.Substring(strJyoken.IndexOf(Split(strJyoken, "[イコール]")(1).Trim)))
                        End If
                        strJyoken = skData.skReplace(strJyoken, "　", " ")
                        If strJyoken.IndexOf(" ") > 0 Then
                            Return strJyoken.Substring(strJyoken.IndexOf(" ")).Trim
                        Else
                            Return strJyoken
                        End If
                    End If

                Case str発注者_条件.Contains("枚方市")

                    ' Each of the listed titles gets its own rewrite. The "ﾄｯﾌﾟｺｰﾄ" and "Co施工"
                    ' cases can return a fixed word immediately, skipping the prefix and keyword
                    ' steps below.
                    Select Case strTitle
                        Case "平均幅員"
                            strJyoken = skData.skReplace(strJyoken, "（", "(")
                            If StrConv(strJyoken, VbStrConv.Narrow).Contains("(平均仕上り厚") Then
                                ' "(平均仕上り厚" is made explicit as per-layer wording. Full-width "（"
                                ' was already turned into "(" so that the narrow comparison
                                ' matches.
                                strJyoken = skData.skReplace(strJyoken, "(平均仕上り厚", "(1層当り平均仕上り厚")
                            End If
                        Case "目地板の規格"
                            If Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.Contains("t[イコール]") Then
                                strJyoken = Replace(strJyoken, "t[イコール]", "t=")
                            End If
                        Case "夜間作業(20時～6時)補正の選択"
                            If Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.Contains("なし") Then
                                strJyoken = "補正無"
                            End If
                        Case "ｺﾝｸﾘｰﾄ舗装面の施工の選択"
                            If Not String.IsNullOrWhiteSpace(strJyoken) Then
                                If strJyoken.Contains("Co施工") Then
                                    If strJyoken.Contains("有") Then
                                        strJyoken = "有"
                                    ElseIf strJyoken.Contains("無") Then
                                        strJyoken = "無"
                                    End If
                                Else
                                    If strJyoken.Contains("ﾄｯﾌﾟｺｰﾄ") Then
                                        Return "ﾄｯﾌﾟｺｰﾄ"
                                    End If
                                End If
                            End If
                        Case "ﾄｯﾌﾟｺｰﾄの有無の選択"
                            If Not String.IsNullOrWhiteSpace(strJyoken) Then
                                If strJyoken.Contains("Co施工") Then
                                    Return "Co施工"
                                End If
                            End If
                        Case Else
                            ' Full-width "＝" and "：" become half-width so that the "=" and ":"
                            ' checks below find them.
                            strJyoken = skData.skReplace(strJyoken, "＝", "=")
                            strJyoken = skData.skReplace(strJyoken, "：", ":")

                            If strJyoken.Length > 1 AndAlso strTitle.Contains("(実数入力") Then
                                ' For quantity titles, the condition is made full-width, run
                                ' through the unit-removing normalization and made half-width
                                ' again, and "_" is removed. It is kept only when numeric.
                                str実数入力値 = StrConv(MojiSeiri_Itigenka_単位削除(StrConv(strJyoken, VbStrConv.Wide)), VbStrConv.Narrow)
                                str実数入力値 = skData.skReplace(str実数入力値, "_", "")
                                If Not IsNumeric(str実数入力値) Then
                                    str実数入力値 = ""
                                End If

                            ElseIf Not String.IsNullOrWhiteSpace(strJyoken) AndAlso strJyoken.IndexOf("=") > 0 Then
                                Dim strTemp As String = strJyoken.Substring(strJyoken.IndexOf("=") + 1).Trim
                                ' After "=", a two-digit number followed by ":" is a selection
                                ' number and is dropped. For example, "x=12:abc" becomes "abc".
                                If Not String.IsNullOrWhiteSpace(strTemp) AndAlso strTemp.Length > 3 AndAlso IsNumeric(strTemp.Substring(0, 2)) AndAlso strTemp.Substring(2, 1) = ":" Then
                                    strJyoken = strTemp.Substring(3)
                                End If
                            End If
                    End Select

                    If strJyoken.Length > 3 Then
                        ' An "AS:" or "CO:" prefix is removed whatever its case or width. The
                        ' comparison uses an uppercase, narrow copy, but the cut is made on the
                        ' original text.
                        If StrConv(StrConv(strJyoken, VbStrConv.Uppercase), VbStrConv.Narrow).StartsWith("AS:") OrElse StrConv(StrConv(strJyoken, VbStrConv.Uppercase), VbStrConv.Narrow).StartsWith("CO:") Then
                            strJyoken = strJyoken.Substring(3)
                        End If
                    End If

                    strJyoken = skData.KeywordHenkanToKey(strJyoken)

                    strJyoken = skData.skReplace(strJyoken, "　", " ")
                    ' The final result is the part after the first space when that space is past
                    ' position 0; otherwise it is the whole converted text.
                    If strJyoken.IndexOf(" ") > 0 Then
                        Return strJyoken.Substring(strJyoken.IndexOf(" ")).Trim
                    Else
                        Return strJyoken
                    End If

            End Select

            ' Reached when no Case matched, or when the matched Case ended without returning a
            ' value.
            Return "対応していない発注者です。⇒" & str発注者_条件
        Catch ex As Exception
            ' Failures are written to both the event log and the file log, shown to the user
            ' together with the record, and reported as "".
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("＝""条件選択値抽出に失敗しました。⇒" & strRecJyoken)
            Return ""
        End Try

    End Function

End Class
