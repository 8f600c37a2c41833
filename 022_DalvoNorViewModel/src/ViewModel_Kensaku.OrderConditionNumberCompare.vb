' Compares two condition strings, one for the 発注者 side and one for the ct side, and tidies
' leftover text for that matching. GetHacyuJyokenValue_数値比較 first checks that both strings carry
' the same keyword sets, normalised type numerals, and matching 有/無 and 標準外 markers. It then hands
' the extracted number lists to GetHacyuJyokenValue_数値比較_sub for a one-for-one comparison.
' GetHacyuJyokenValue_条件詳細チェック decides whether a non-numeric condition and a name identify each
' other, with a small suppression table. Every method catches exceptions, writes the message to
' myEventlog and myFilelog, and returns False or an empty string.
Imports DalvoNor
Imports DalvoNor.Model

Imports FenleTra.Common.SkLog

Imports FenleTra.WPF

Imports MDDataModel
Imports SpreadGrid
Imports SpreadGrid.GcSpreadGrid

Partial Public Class ViewModel_Kensaku

#Region "メンバー変数"
    ' Eventlog、ファイルログ

#End Region
    ' 材料条件検索　数字並び比較

    ' 2021/10/24 カルバートの比較タイプが"包含関係ブロック"だと、条件にヒットしない物件があったため追加
    ' 必要がある（造作や数量を記載していない業者の条件の場合）
    Public Function GetHacyuJyokenValue_数値比較(ByVal str文字列_発注者 As String, ByVal str文字列_ct As String) As Boolean
        Try
            Dim arrst数値_発注者(0) As String
            Dim arrst数値_ct(0) As String
            Dim vm As New ViewModel_Kensaku


            '文字列から数字を取り出す
            vm.GetHacyuJyokenValue_数値取り出し_施工P条件(str文字列_発注者, arrst数値_発注者)
            vm.GetHacyuJyokenValue_数値取り出し_施工P条件(str文字列_ct, arrst数値_ct)

            ' The ｍ/粒調/粒度調整 group must appear on both sides or on neither: this block and the next
            ' reject the pair when only one string carries any of the three.
            If str文字列_発注者.Contains("ｍ") Or str文字列_発注者.Contains("粒調") Or str文字列_発注者.Contains("粒度調整") Then
                If Not str文字列_ct.Contains("ｍ") AndAlso Not str文字列_ct.Contains("粒調") AndAlso Not str文字列_ct.Contains("粒度調整") Then 'そもそも"ｍ"のチェックはいるかー？
                    Return False
                End If
            End If
            If str文字列_ct.Contains("ｍ") Or str文字列_ct.Contains("粒調") Or str文字列_ct.Contains("粒度調整") Then
                If Not str文字列_発注者.Contains("ｍ") AndAlso Not str文字列_発注者.Contains("粒調") AndAlso Not str文字列_発注者.Contains("粒度調整") Then 'そもそも"ｍ"のチェックはいるかー？
                    Return False
                End If
            End If

            Dim str含有文字_発注者 As String = ""
            Dim str含有文字_ct As String = ""
            ' Removing "ｂｈ" first keeps it from counting as the "ｂ" marker in the list below.
            Dim str削除文字 As String = "ｂｈ"
            For Each rec_Name In Split(str削除文字, ",")
                str文字列_発注者 = skData.skReplace(str文字列_発注者, rec_Name, "")
                str文字列_ct = skData.skReplace(str文字列_ct, rec_Name, "")
            Next
            ' Each marker found is appended in list order, so the two concatenations are equal
            ' only when both strings hold the same set of markers; overlapping markers count
            ' together, e.g. "ｒｃ" also contains "ｃ", giving "ｃｒｃ" against "ｃ" for a plain "ｃ"
            ' string and so a False result.
            Dim str含有文字() As String = "ｃ,ｒｃ,ｃｓ,ｍｓ,ｈｍｓ,ａｓ,ａ,ｂ,歩道,小型".Split(",")
            For Each rec_Name In str含有文字
                If str文字列_発注者.Contains(rec_Name) Then str含有文字_発注者 &= rec_Name
                If str文字列_ct.Contains(rec_Name) Then str含有文字_ct &= rec_Name
            Next
            If str含有文字_発注者 <> str含有文字_ct Then Return False
            ' The accumulators are cleared so the second marker list is judged on its own.
            str含有文字_発注者 = "" : str含有文字_ct = ""
            'A1 2021/10/04 置き換え処理追加
            '2022/07/07 Ⅰ、Ⅱを除いた文字の置き換えに対応
            ' "ⅰ"を"ｉ"に置き換えたり、その逆もあったので、改めて"ⅰ"を"ⅰorｉ"で置き換える必要がある  2022/07/26
            str文字列_発注者 = skData.skReplace(str文字列_発注者, "ⅰⅰ", "ⅱ")
            ' The same numeral rewrites run on both strings, covering repeated "ⅰ" and full-width
            ' "ｉ" spellings, so either spelling of a type number compares alike.
            str文字列_発注者 = skData.skReplace(str文字列_発注者, "ⅰⅰⅰ", "ⅲ")
            str文字列_ct = skData.skReplace(str文字列_ct, "ⅰⅰ", "ⅱ")
            str文字列_ct = skData.skReplace(str文字列_ct, "ⅰⅰⅰ", "ⅲ")
            str文字列_発注者 = skData.skReplace(str文字列_発注者, "ｉｉ", "ⅱ")
            str文字列_発注者 = skData.skReplace(str文字列_発注者, "ｉｉｉ", "ⅲ")
            str文字列_ct = skData.skReplace(str文字列_ct, "ｉｉ", "ⅱ")
            str文字列_ct = skData.skReplace(str文字列_ct, "ｉｉｉ", "ⅲ")
            ' Pairs are written "from_to"; each entry with exactly two parts is applied to both
            ' strings, e.g. "改質ⅱ" becomes "改質２型", so the "２型" marker checked later matches either
            ' spelling.
            Dim str置き換え文字() As String = "ⅰ型_１型,ⅱ型_２型,ⅲ型_３型,改質ⅰ_改質１型,改質ⅱ_改質２型,改質ⅲ_改質３型,改質１_改質１型,改質２_改質２型,改質３_改質３型".Split(",")
            For Each rec_Name In str置き換え文字
                If String.IsNullOrWhiteSpace(rec_Name) = False AndAlso Split(rec_Name, "_").Count = 2 Then
                    str文字列_発注者 = skData.skReplace(str文字列_発注者, Split(rec_Name, "_")(0), Split(rec_Name, "_")(1))
                    str文字列_ct = skData.skReplace(str文字列_ct, Split(rec_Name, "_")(0), Split(rec_Name, "_")(1))
                End If
            Next

            ' 2022/03/15 粗骨材の場合、数字の取り方がおかしいため「粗骨材」を「＿3125」みたいなかんじに置き換え
            str文字列_発注者 = skData.skReplace(str文字列_発注者, "粗骨材", "＿")
            ' After this rewrite "粗骨材" no longer supplies the "粗" marker in the next list.
            str文字列_ct = skData.skReplace(str文字列_ct, "粗骨材", "＿")

            ' This second marker set is judged the same way as the first, against the normalised
            ' strings.
            str含有文字 = "再生,粗,密,開,改質,１型,２型,３型,ギャップ,ａｓａｃ,１３ｆ,２０ｆ".Split(",")
            For Each rec_Name In str含有文字
                If str文字列_発注者.Contains(rec_Name) Then str含有文字_発注者 &= rec_Name
                If str文字列_ct.Contains(rec_Name) Then str含有文字_ct &= rec_Name
            Next
            If str含有文字_発注者 <> str含有文字_ct Then Return False

            ' When both strings mention 有 or 無 they must share one of them, so ct "有" against 発注者
            ' "無" returns False; if only one side mentions either, nothing is decided here.
            If str文字列_ct.Contains("有") OrElse str文字列_ct.Contains("無") Then
                If str文字列_発注者.Contains("有") OrElse str文字列_発注者.Contains("無") Then
                    If Not str文字列_ct.Contains("有") OrElse Not str文字列_発注者.Contains("有") Then
                        If Not str文字列_ct.Contains("無") OrElse Not str文字列_発注者.Contains("無") Then
                            Return False
                        End If
                    End If
                End If
            End If

            ' This shortcut returns True before the remaining checks: one ct value against a 発注者
            ' pair whose first element contains 以下 and second 以上, when the ct value equals that
            ' first element exactly.
            If arrst数値_ct.Count = 1 And arrst数値_発注者.Count = 2 Then
                If arrst数値_発注者(0).Contains("以下") AndAlso arrst数値_発注者(1).Contains("以上") AndAlso arrst数値_ct(0) = arrst数値_発注者(0) Then Return True
            End If

            ' Past the shortcut, both number lists must match one-for-one.
            If GetHacyuJyokenValue_数値比較_sub(arrst数値_発注者, arrst数値_ct) = False Then Return False

            ' 標準以外 and 標準外 are distinct substrings; once either side has one, the result is final
            ' here: True only if both sides have it, otherwise False.
            If (str文字列_発注者.Contains("標準以外") Or str文字列_ct.Contains("標準以外")) Then
                If (str文字列_発注者.Contains("標準以外") And str文字列_ct.Contains("標準以外")) Then
                    Return True
                Else
                    Return False
                End If
            End If

            If (str文字列_発注者.Contains("標準外") Or str文字列_ct.Contains("標準外")) Then
                If (str文字列_発注者.Contains("標準外") And str文字列_ct.Contains("標準外")) Then
                    Return True
                Else
                    Return False
                End If
            End If

            ' Only the first of 以上/以下 found in either string is checked before the loop stops, so
            ' if both strings have 以上, a 以下 on just one side is not examined and the result is
            ' True.
            For Each rec_Name In "以上,以下".Split(",")
                If str文字列_発注者.Contains(rec_Name) Then
                    If Not str文字列_ct.Contains(rec_Name) Then Return False
                    Exit For
                ElseIf str文字列_ct.Contains(rec_Name) Then
                    If Not str文字列_発注者.Contains(rec_Name) Then Return False
                    Exit For
                End If
            Next
            Return True

        Catch ex As Exception
            ' Any exception is logged to both logs and treated as no match.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Compares two extracted value lists as multisets: the lengths must agree, and each 発注者 value
    ''' must claim a distinct ct value that is equal as text or, when both are numeric, as Decimal.
    ''' </summary>
    Public Function GetHacyuJyokenValue_数値比較_sub(ByVal str数字Array_発注者() As String, str数字Array_ct() As String) As Boolean
        Try
            If str数字Array_発注者.Count <> str数字Array_ct.Count Then
                Return False
            End If
            ' A Nothing first slot on either side means no match, even when both are Nothing.
            If str数字Array_発注者(0) Is Nothing Or str数字Array_ct(0) Is Nothing Then
                Return False
            End If
            Dim flg_chk As Integer     '検索されたかどうか
            For Each rec_発注者 In str数字Array_発注者
                flg_chk = 0
                For strct = 0 To str数字Array_ct.Count - 1
                    ' The Decimal comparison lets "3.0" equal "3".
                    If rec_発注者 = str数字Array_ct(strct) OrElse (IsNumeric(rec_発注者) AndAlso IsNumeric(str数字Array_ct(strct)) AndAlso CDec(rec_発注者) = CDec(str数字Array_ct(strct))) Then
                        ' Blanking the claimed slot stops it matching twice, so 発注者 {"3","3"}
                        ' against ct {"3","5"} fails on the second "3"; the array is shared with
                        ' the caller, so its contents change.
                        str数字Array_ct(strct) = "" '0が来ると問題あり？
                        flg_chk = 1 : Exit For
                    End If
                Next
                ' A 発注者 value with no partner ends the comparison as False.
                If flg_chk = 0 Then Return False
                If flg_chk > 1 Then Return False '施工箇所数字が同じじゃないとだめ

            Next
            Return True

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns rec_Name when the condition text and strName identify each other, otherwise an empty
    ''' string; only non-numeric values are considered.
    ''' </summary>
    Public Function GetHacyuJyokenValue_条件詳細チェック(ByVal strName As String, ByVal str発注者条件値 As String, ByVal rec_Name As String, ByVal SentakuJyokenTitle As String, ByVal str選択値 As String, ByVal strArray文字列整理() As String) As String
        Try
            ' A blank condition, a 不要 condition against a name without 不要, or a failed containment
            ' pre-check each give an empty result.
            If String.IsNullOrWhiteSpace(str発注者条件値) Then Return ""
            If str発注者条件値.Contains("不要") = True AndAlso strName.Contains("不要") = False Then Return ""
            If GetHacyuJyokenValue_包含関係事前チェック(str発注者条件値, strName) = False Then Return ""

            Dim arrst数値(0) As String
            Dim arrstr数値発注者(0) As String

            '文字列から数字を取り出す
            数値取り出し(strName, arrst数値)
            数値取り出し(str発注者条件値, arrstr数値発注者)

            ' Matching continues only when strName's first extracted value is absent or
            ' non-numeric and the condition's first value is present and non-numeric; every other
            ' case falls through to the empty result.
            If arrst数値(0) Is Nothing OrElse (arrst数値(0) IsNot Nothing AndAlso IsNumeric(arrst数値(0)) = False) Then
                If arrstr数値発注者(0) IsNot Nothing AndAlso IsNumeric(arrstr数値発注者(0)) = False Then
                    ' Each non-blank entry is "title:text"; when the selected title contains the
                    ' title part and the condition contains the text part, the match is
                    ' suppressed, e.g. a 割増 title with a condition containing 基礎. The empty entry
                    ' is skipped.
                    Dim str抑止文字 As String() = {"割増:基礎", "溝切規格:ｇｘ", ""}
                    If str発注者条件値.Contains(strName) Then
                        ' strName must appear in exactly one entry of strArray文字列整理; zero or
                        ' several entries give no match in this branch.
                        Dim 該当レコードの発見回数 As Integer = 0
                        For Each rec In strArray文字列整理
                            If rec.Contains(strName) = True Then 該当レコードの発見回数 += 1
                        Next
                        If 該当レコードの発見回数 = 1 Then
                            Trace.WriteLine(DateTime.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") & " 条件の照合　数字Array：" & rec_Name & "=" & str選択値)

                            Dim flg_抑止 As Boolean = True
                            For Each str文字 In str抑止文字
                                If String.IsNullOrWhiteSpace(str文字) = False AndAlso Split(str文字, ":").Count >= 2 AndAlso (SentakuJyokenTitle.Contains(Split(str文字, ":")(0)) = True And str発注者条件値.Contains(Split(str文字, ":")(1)) = True) Then flg_抑止 = False : Exit For
                            Next
                            If flg_抑止 = True Then Return rec_Name
                        End If
                    End If
                    ' The same test runs in the other direction: the condition inside strName,
                    ' counted across the entries.
                    If strName.Contains(str発注者条件値) = True Then
                        Dim 該当レコードの発見回数 As Integer = 0
                        For Each rec In strArray文字列整理
                            If rec.Contains(str発注者条件値) = True Then 該当レコードの発見回数 += 1
                        Next
                        If 該当レコードの発見回数 = 1 Then
                            Trace.WriteLine(DateTime.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") & " 条件の照合：" & rec_Name & "=" & str選択値)

                            Dim flg_抑止 As Boolean = True
                            For Each str文字 In str抑止文字
                                If String.IsNullOrWhiteSpace(str文字) = False AndAlso Split(str文字, ":").Count >= 2 AndAlso (SentakuJyokenTitle.Contains(Split(str文字, ":")(0)) = True And str発注者条件値.Contains(Split(str文字, ":")(1)) = True) Then flg_抑止 = False : Exit For
                            Next
                            If flg_抑止 = True Then Return rec_Name
                        End If
                    End If

                    ' The title is lower-cased, widened and split on "・" and full-width spaces;
                    ' each segment is then removed from the condition and from strName before they
                    ' are compared.
                    Dim 現在の条件タイトル As String = StrConv(StrConv(SentakuJyokenTitle, VbStrConv.Lowercase), VbStrConv.Wide)
                    現在の条件タイトル = skData.skReplace(現在の条件タイトル, "・", vbTab)
                    現在の条件タイトル = skData.skReplace(現在の条件タイトル, "　", vbTab)
                    Dim 変換済み条件値 As String = ""
                    Dim 変換済み抽出文字 = ""
                    ' Each pass starts from the unmodified strings, so the compared values reflect
                    ' only the last non-blank segment, e.g. "幅" for a title "舗装・幅".
                    For Each str区切り In Split(現在の条件タイトル, vbTab)
                        If String.IsNullOrWhiteSpace(str区切り) = False Then
                            変換済み条件値 = skData.skReplace(str発注者条件値, str区切り, "")
                            変換済み抽出文字 = skData.skReplace(strName, str区切り, "")
                        End If
                    Next
                    ' Only the condition side is trimmed before the equality test.
                    If String.IsNullOrWhiteSpace(変換済み条件値) = False AndAlso String.IsNullOrWhiteSpace(変換済み抽出文字) = False AndAlso 変換済み条件値.Trim = 変換済み抽出文字 Then Return rec_Name
                End If
            End If

            Return ""
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try
    End Function

    ' 2021/10/12 材料条件検索用の関数をコピー（GetHacyuJyoken_残った文字列_MojiSeiri → GetHacyuJyoken_残った文字列_MojiSeiriを流用）
    Public Function GetHacyuJyoken_残った文字列_MojiSeiri(str文字列 As String) As String
        ' Normalises leftover text: drops the name part before "[イコール]", unifies units, widens and
        ' upper-cases, then removes or spaces out fixed words, dashes, and unit or dimension
        ' markers.
        Try
            ' For example, "幅[イコール]３００" keeps only "３００".
            If str文字列.IndexOf("[イコール]") > -1 Then
                str文字列 = skData.skReplace(str文字列, Split(str文字列, "[イコール]")(0), "")
                str文字列 = skData.skReplace(str文字列, "[イコール]", "")
            End If
            str文字列 = skData.MojiSeiri_Itigenka_単位(str文字列)
            ' Widening before upper-casing means every later literal must be full-width upper
            ' case, e.g. "mm" becomes "ＭＭ".
            str文字列 = StrConv(StrConv(str文字列, VbStrConv.Wide), VbStrConv.Uppercase)
            str文字列 = skData.skReplace(str文字列, "（", " ")
            str文字列 = skData.skReplace(str文字列, "）", " ")
            str文字列 = skData.skReplace(str文字列, "標準", "")
            str文字列 = skData.skReplace(str文字列, "広島市", "")
            ' Both dash forms are unified and then dropped.
            str文字列 = skData.skReplace(str文字列, "ー", "－")
            str文字列 = skData.skReplace(str文字列, "－", "")
            str文字列 = skData.skReplace(str文字列, "ＲＣ", " ＲＣ ")
            str文字列 = skData.skReplace(str文字列, "管路材", " ")
            str文字列 = skData.skReplace(str文字列, "Φ", " ")
            str文字列 = skData.skReplace(str文字列, "×", " ")
            ' Longer units come first, so "５ＫＧ" loses "ＫＧ" rather than leaving "５Ｇ"; a unit is
            ' removed only when the character before its first occurrence is numeric, and IndexOf
            ' > 0 guarantees that character exists.
            For Each str文字 In "ＭＭ,ＣＭ,Ｍ,ＫＧ,Ｋ".Split(",")
                If str文字列.IndexOf(str文字) > 0 AndAlso IsNumeric(str文字列.Substring(str文字列.IndexOf(str文字) - 1, 1)) Then str文字列 = skData.skReplace(str文字列, str文字, "")
            Next
            ' Dimension prefixes are removed when followed by a numeric character, e.g. "Ｗ３００"
            ' becomes "３００"; the length check keeps Substring in range.
            For Each str文字 In "Ｗ,幅,Ｈ,巾".Split(",")
                If str文字列.IndexOf(str文字) > -1 AndAlso str文字列.IndexOf(str文字) + 1 < str文字列.Length AndAlso IsNumeric(str文字列.Substring(str文字列.IndexOf(str文字) + 1, 1)) Then str文字列 = skData.skReplace(str文字列, str文字, "")
            Next

            str文字列 = skData.skReplace(str文字列, "　", " ") '全角　を空白に
            Return str文字列

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            ' Errors give an empty string after logging.
            Return ""
        End Try
    End Function


End Class
