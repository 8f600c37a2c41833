Partial Public Class ViewModel_Kensaku


    ''' <summary>
    ''' 発注条件の値の文字を整理する。
    ''' </summary>
    ''' <param name="str文字列">値</param>
    ''' <returns>整理した文字列</returns>
    ''' <remarks></remarks>
    Public Function GetHacyuJyokenValue_MojiSeiri(ByVal str文字列 As Object) As String

        ' The whole cleanup sits in one Try, so an exception thrown at any step ends in the Catch
        ' below, which logs it and returns "".
        Try
            ' A Nothing value gives an empty string instead of an error.
            If str文字列 Is Nothing Then Return ""

            '角は□に置き換える
            str文字列 = skData.KeywordHenkanToKey(str文字列)

            '全角に変換して小文字にする
            '半角ｶﾞが全角変換で分割されるので注意する
            str文字列 = LCase(StrConv(str文字列, VbStrConv.Wide))
            ' Only ⅰ to ⅸ and ① to ⑩ are mapped, and ⑩ becomes the two digits "１０".
            str文字列 = skData.skReplace(str文字列, "ⅰ", "１")
            str文字列 = skData.skReplace(str文字列, "ⅱ", "２")
            str文字列 = skData.skReplace(str文字列, "ⅲ", "３")

            str文字列 = skData.skReplace(str文字列, "ⅳ", "４")
            str文字列 = skData.skReplace(str文字列, "ⅴ", "５")
            str文字列 = skData.skReplace(str文字列, "ⅵ", "６")

            str文字列 = skData.skReplace(str文字列, "ⅶ", "７")
            str文字列 = skData.skReplace(str文字列, "ⅷ", "８")
            str文字列 = skData.skReplace(str文字列, "ⅸ", "９")

            ' Each mapping replaces one distinct character, so the order of these calls does not
            ' change the result.
            str文字列 = skData.skReplace(str文字列, "①", "１")
            str文字列 = skData.skReplace(str文字列, "②", "２")
            str文字列 = skData.skReplace(str文字列, "③", "３")

            str文字列 = skData.skReplace(str文字列, "④", "４")
            str文字列 = skData.skReplace(str文字列, "⑤", "５")
            str文字列 = skData.skReplace(str文字列, "⑥", "６")

            str文字列 = skData.skReplace(str文字列, "⑦", "７")
            str文字列 = skData.skReplace(str文字列, "⑧", "８")
            str文字列 = skData.skReplace(str文字列, "⑨", "９")

            str文字列 = skData.skReplace(str文字列, "⑩", "１０")

            '（参考）があったら削除する 
            If str文字列.indexof("（参考）") > 0 Then
                ' Only a position above zero cuts, so a note at the very start leaves the text
                ' whole. Otherwise everything from the note on is dropped.
                str文字列 = str文字列.substring(0, str文字列.indexof("（参考）"))
            End If

            ' Each marker test runs on the text left by the previous cut. The underscore forms are
            ' matched in full width because the text was widened above.
            If str文字列.indexof("（参）") > 0 Then
                str文字列 = str文字列.substring(0, str文字列.indexof("（参）"))
            End If

            If str文字列.indexof("＿参考＿") > 0 Then
                str文字列 = str文字列.substring(0, str文字列.indexof("＿参考＿"))
            End If

            If str文字列.indexof("＿参＿") > 0 Then
                str文字列 = str文字列.substring(0, str文字列.indexof("＿参＿"))
            End If


            '「又は」を修正する
            str文字列 = skData.skReplace(str文字列, "又は", "または")

            '～18という表現があるかチェックして取り出す前処理
            If StrConv(str文字列, vbStrConv.Wide).Contains("～") Then
                ' Split on "～" gives at least two pieces here because the text contains "～", so
                ' index 1 always exists.
                Dim strTmp As String
                ' Only the text between the first and second ～ is checked.
                strTmp = Split(str文字列, "～")(1)
                ' A separate instance runs the two cleanup helpers on the piece. The piece is
                ' cleaned as a whole value before its characters are checked.
                Dim myViewModel_Kensaku As New ViewModel_Kensaku
                strTmp = myViewModel_Kensaku.MojiSeiri_Itigenka(strTmp)
                strTmp = myViewModel_Kensaku.MojiSeiri_Itigenka_単位削除(strTmp)
                Dim strTmp2 As String = ""

                ' strTmp2 gathers every character that IsNumeric rejects, trimmed one by one, so
                ' spaces never count.
                For i As Integer = 0 To strTmp.Length - 1
                    If Not IsNumeric(strTmp.Substring(i, 1)) Then
                        strTmp2 = strTmp2 & strTmp.Substring(i, 1).Trim
                    End If
                Next
                ' Underscores in both widths are removed, so a piece that holds only digits and
                ' underscores still counts as all digits.
                strTmp2 = skData.skReplace(strTmp2, "＿", "")
                strTmp2 = skData.skReplace(strTmp2, "_", "")

                ' For example, in "２０～０" the checked part "０" holds only digits, so strTmp2
                ' stays empty and the text becomes "２０". Only the bounds 20, 30, 40 and 80 are
                ' handled this way.
                If String.IsNullOrWhiteSpace(strTmp2) Then
                    If StrConv(str文字列, vbStrConv.Wide).Contains("２０～０") Then
                        str文字列 = skData.skReplace(str文字列, "２０～０", "２０")
                    End If
                    If StrConv(str文字列, vbStrConv.Wide).Contains("３０～０") Then
                        str文字列 = skData.skReplace(str文字列, "３０～０", "３０")
                    End If
                    If StrConv(str文字列, vbStrConv.Wide).Contains("４０～０") Then
                        str文字列 = skData.skReplace(str文字列, "４０～０", "４０")
                    End If
                    If StrConv(str文字列, vbStrConv.Wide).Contains("８０～０") Then
                        str文字列 = skData.skReplace(str文字列, "８０～０", "８０")
                    End If
                End If

            End If

            ' The check after this call returns "" if the helper gives Nothing, because the member
            ' calls that follow need a string.
            str文字列 = MojiSeiri_Itigenka(str文字列)

            '+ｱﾙﾌｧを無視する
            If str文字列 Is Nothing Then Return ""
            ' The text is already full width, so a half-width "*" has become "＊" and is removed
            ' here as well.
            str文字列 = skData.skReplace(str文字列, "×", "")
            str文字列 = skData.skReplace(str文字列, "＊", "")

            '除却工事の前処理
            If StrConv(str文字列, vbStrConv.Wide).Contains(StrConv("1:1", vbStrConv.Wide)) Then
                ' Only the first of the three ratios found is padded. For example, full-width
                ' "1:2" becomes "1:02". The literals are widened too, so they compare like with
                ' like.
                str文字列 = skData.skReplace(str文字列, StrConv("1:1", vbStrConv.Wide), StrConv("1:01", vbStrConv.Wide))
            ElseIf StrConv(str文字列, vbStrConv.Wide).Contains(StrConv("1:2", vbStrConv.Wide)) Then
                str文字列 = skData.skReplace(str文字列, StrConv("1:2", vbStrConv.Wide), StrConv("1:02", vbStrConv.Wide))
            ElseIf StrConv(str文字列, vbStrConv.Wide).Contains(StrConv("1:3", vbStrConv.Wide)) Then
                str文字列 = skData.skReplace(str文字列, StrConv("1:3", vbStrConv.Wide), StrConv("1:03", vbStrConv.Wide))
            End If
            ' This repeats the Nothing check, because skReplace returned the value that the next
            ' Contains calls use.
            If str文字列 Is Nothing Then Return ""

            ' The 延長距離無 step runs before the spaces are removed, so it only matches text written
            ' without a space inside it.
            If str文字列.Contains("延長距離無") Then
                str文字列 = skData.skReplace(str文字列, "延長距離無", "延長無")
            End If
            If str文字列.Contains("標準外") Then
                str文字列 = skData.skReplace(str文字列, "標準外", "標準以外")
            End If
            ' This runs after the 標準外 step, so both 標準外 and 標準以外 end up as 以外.
            If str文字列.Contains("標準以外") Then
                str文字列 = skData.skReplace(str文字列, "標準以外", "以外")
            End If

            ' The range rewrites below only run when the text has "＿". Each one drops the part
            ' before the first "＿" and every other place that part occurs.
            If str文字列.contains("＿") = True Then
                If Microsoft.VisualBasic.StrConv(str文字列, vbStrConv.Wide).Contains("６以下") Then
                    str文字列 = skData.skReplace(str文字列, Split(str文字列, "＿")(0), "")
                End If
                If Microsoft.VisualBasic.StrConv(str文字列, vbStrConv.Wide).Contains("９以下　６超") Then
                    str文字列 = skData.skReplace(str文字列, "９以下　６超", "９以下")
                    str文字列 = skData.skReplace(str文字列, Split(str文字列, "＿")(0), "")
                End If

                If Microsoft.VisualBasic.StrConv(str文字列, vbStrConv.Wide).Contains("１２以下　９超") Then
                    str文字列 = skData.skReplace(str文字列, "１２以下　９超", "１２以下")
                    str文字列 = skData.skReplace(str文字列, Split(str文字列, "＿")(0), "")
                End If

                If Microsoft.VisualBasic.StrConv(str文字列, vbStrConv.Wide).Contains("１５以下　１２超") Then
                    str文字列 = skData.skReplace(str文字列, "１５以下　１２超", "１５以下")
                    str文字列 = skData.skReplace(str文字列, Split(str文字列, "＿")(0), "")
                End If

                If Microsoft.VisualBasic.StrConv(str文字列, vbStrConv.Wide).Contains("１９以下　１５超") Then
                    str文字列 = skData.skReplace(str文字列, "１９以下　１５超", "１９以下")
                    str文字列 = skData.skReplace(str文字列, Split(str文字列, "＿")(0), "")
                End If

                If Microsoft.VisualBasic.StrConv(str文字列, vbStrConv.Wide).Contains("２０以下　１９超") Then
                    str文字列 = skData.skReplace(str文字列, "２０以下　１９超", "２０以下")
                    str文字列 = skData.skReplace(str文字列, Split(str文字列, "＿")(0), "")
                End If
            End If


            ' The range phrases above are written with a full-width space, so they must run before
            ' the spaces are removed here.
            str文字列 = skData.skReplace(str文字列, "　", "")
            str文字列 = skData.skReplace(str文字列, " ", "")
            ' A value that is only a dash keeps the dash, so it does not become an empty
            ' string.
            If str文字列.trim <> "－" Then
                str文字列 = skData.skReplace(str文字列, "－", "")
            End If
            ' The parentheses are removed only after the （参考） and （参） cuts, because those cuts
            ' look for them.
            str文字列 = skData.skReplace(str文字列, "（", "")
            str文字列 = skData.skReplace(str文字列, "）", "")
            ' Unit removal runs last, on the text after all symbol and space removals.
            str文字列 = MojiSeiri_Itigenka_単位削除(str文字列)

            ' LCase runs again on the final text, so whatever the helpers return also leaves in
            ' lower case.
            Return LCase(str文字列)
        Catch ex As Exception
            ' The warning goes to both the event log and the file log, with event id 1.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            ' An exception gives "", the same result as a Nothing input, so a caller cannot tell
            ' the two cases apart from the return value.
            Return ""
        End Try
    End Function


End Class
