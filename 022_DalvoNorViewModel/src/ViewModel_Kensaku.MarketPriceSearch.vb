' Candidate lists of unit-price tables are built and filtered from the entries of dic一覧, whose
' values are comma-separated fields read by position: field 0 is the ID, 1 the name, 2 one or more
' "[:]"-separated alternatives compared to strA014_W, 3 optional quantities, 4 an optional
' condition and 5 an optional special-processing value. 施工P_市場単価検索 walks those entries, drops each
' one that fails a chain of checks and appends survivors to the ByRef list
' lstTankahyoItiran_Hyoji, skipping duplicate IDs. Yobidashi_Shiborikomi_比較条件チェック only removes
' items from such a list, matching each item's A001 against field 0 and testing field 4 with
' 比較条件チェック. Both functions return False on an exception, but only the first logs it and shows it
' to the user.
Imports DalvoNor.Model
Imports System.Windows

Partial Public Class ViewModel_Kensaku


    ''' <summary>
    ''' Returns True when the loop finishes, including when nothing is added; strA011_W is ByVal, so
    ''' reassigning it inside the loop never reaches the caller. Appending is cumulative: the list
    ''' is not cleared, so IDs already in it from earlier calls block new copies.
    ''' </summary>
    Public Function 施工P_市場単価検索(ByVal dic一覧 As Dictionary(Of String, String), ByVal strA011_W As String, ByVal strA014_W As String, ByRef lstTankahyoItiran_Hyoji As List(Of KensakuTaisyoMeisai_Model), ByVal strM900 As String, ByVal dic設定 As Dictionary(Of String, Object), ByVal dic自動計上設定 As Dictionary(Of String, Object), ByVal strMode As String) As Boolean
        Try

            ' An empty dictionary, or one holding a single blank key, ends the search with True
            ' and leaves the list untouched.
            If dic一覧.Count < 1 OrElse (dic一覧.Count = 1 AndAlso String.IsNullOrWhiteSpace(dic一覧.Keys(0))) Then Return True

            Dim strPrms As String = skDic.ValueGet(dic設定, "パラメータセンタ設定_優先順",)
            Dim dic優先順 As New Dictionary(Of String, Object)
            skDic.dicserializeReverce(0, dic優先順, strPrms)

            Dim strKijyunTanka As String = skDic.valueGet2(dic優先順, "施工パッケージ設定,適用基準単価",)


            Dim strA011_W_元 As String = strA011_W
            For Each kvp As KeyValuePair(Of String, String) In dic一覧
                strA011_W = strA011_W_元

                '川崎市,横浜市港湾の場合は-CDは、施工P。
                If "[神奈川県]　[神奈川県ARIC]　[川崎市]　[横浜市]".Contains("[" & strKijyunTanka.Trim & "]") = False AndAlso kvp.Key.Contains("-CD") Then
                    ' Reached when the trimmed setting is not one of the four bracketed names and
                    ' the key contains "-CD"; wrapping the value in brackets stops a partial name
                    ' such as 川崎 from matching [川崎市].
                    Continue For
                End If


                ' A value with fewer than three comma fields throws here; the Catch then returns
                ' False and the remaining entries are not processed.
                Dim strモード_条件満足行名 As String = Split(kvp.Value, ",")(2)
                Dim blnSetumei_taisyo As Boolean = False
                For Each strSetumei_taisyo As String In Split(strモード_条件満足行名, "[:]")
                    ' Both sides are uppercased and then widened, so "m3" and "Ｍ３" compare equal
                    ' as "Ｍ３".
                    If StrConv(StrConv(strSetumei_taisyo.Trim, VbStrConv.Uppercase), VbStrConv.Wide) =
                                StrConv(StrConv(strA014_W.Trim, VbStrConv.Uppercase), VbStrConv.Wide) Then

                        blnSetumei_taisyo = True
                        Exit For
                    End If
                Next

                ' Entries whose field 2 has no alternative equal to strA014_W are dropped without
                ' further checks.
                If blnSetumei_taisyo Then
                    Dim strDocLevel As String = ""
                    ' Field 3 is read only when there are at least five fields, so with exactly
                    ' four fields no quantity filter applies.
                    If Split(kvp.Value, ",").Count > 4 Then
                        strDocLevel = Split(kvp.Value, ",")(3)
                        '算定数量()が設定有の場合は体系に対象行がなければスキップする 
                        Dim str算定数量 As String = skDic.ValueGet(dic設定, "算定数量",)
                        ' When the quantity setting is numeric and field 3 is non-blank, at least
                        ' one numeric part of field 3 must equal it; for example "1[:]2.5" passes
                        ' for "2.50" because both become the decimal 2.5. Non-numeric parts are
                        ' ignored.
                        If Not String.IsNullOrWhiteSpace(str算定数量) AndAlso IsNumeric(str算定数量) Then
                            If Not String.IsNullOrWhiteSpace(strDocLevel) Then
                                Dim bln数量一致 As Boolean = False
                                For Each strMe As String In Split(strDocLevel, "[:]")
                                    If Not String.IsNullOrWhiteSpace(strMe) AndAlso IsNumeric(strMe) AndAlso CDec(strMe) = CDec(str算定数量) Then
                                        bln数量一致 = True
                                        Exit For
                                    End If
                                Next
                                If Not bln数量一致 Then
                                    Continue For
                                End If
                            End If
                        End If
                    End If
                    ' The 発注者 test is a substring search in a space-joined list, so a partial name
                    ' also passes, and the name test requires field 1 at position 0 of the widened
                    ' name.
                    If dic設定.ContainsKey("発注者") AndAlso Not String.IsNullOrWhiteSpace(dic設定("発注者")) _
                             AndAlso skData.PrmGet(dic設定("M900"), "pdf明細区分") = "施工Ｐ" _
                             AndAlso ("庄原市 世羅町 三次市".Contains(dic設定("発注者")) AndAlso
                             StrConv(strA011_W.Trim, VbStrConv.Wide).IndexOf(StrConv(Split(kvp.Value, ",")(1).Trim, VbStrConv.Wide)) = 0) Then
                        ' strA011_W is reassigned here for this entry only; the original name
                        ' is restored at the start of each entry of the loop. It is replaced
                        ' only when its full-width form starts with field 1; for example,
                        ' "ＡＢＣ工" with field 1 "ＡＢＣ" becomes "ＡＢＣ".
                        strA011_W = Split(kvp.Value, ",")(1).Trim

                    End If


                    If Split(kvp.Value, ",").Count > 2 Then
                        ' Everything after this runs only when the helper returns True for the
                        ' current name, the whole value and strMode.
                        If (施工P_市場単価検索_sub(strA011_W, kvp.Value, strMode)) Then

                            ' The same-name check applies only to values starting with "B3" when
                            ' the "施工P同名判定" setting exists. Its "|"-separated records share the
                            ' attribute names taken from the first record. sw適性 starts True, so an
                            ' entry survives when no record's name matches strA011_W, or when a
                            ' name-matching record passes the token test below; if every
                            ' name-matching record fails, the entry is dropped.
                            If kvp.Value.Length > 3 AndAlso kvp.Value.Trim.Substring(0, 2) = "B3" AndAlso Not dic自動計上設定 Is Nothing AndAlso dic自動計上設定.ContainsKey("施工P同名判定") Then
                                Dim aryDicS As String() = Split(dic自動計上設定("施工P同名判定"), "|")
                                Dim sw適性 As Boolean = True
                                Dim ary属性名 = skData.ParameterCenter属性名配列(aryDicS(0))
                                For Each skouSeriParken設定 As String In aryDicS
                                    Dim ary値 = skData.ParameterCenter値取出(skouSeriParken設定, ary属性名)

                                    ' A record is used only when its key is non-blank, it yields
                                    ' at least six values, values 1 to 3 each carry non-blank text
                                    ' after a tab, value 3's text has at least five characters so
                                    ' that Substring(4) below is non-empty, and the record is in
                                    ' range for 歩掛年月.
                                    If Not String.IsNullOrWhiteSpace(Split(skouSeriParken設定, ",")(0)) AndAlso
                                    ary値.Count >= 6 AndAlso
                                    Split(ary値(1), vbTab).Count >= 2 AndAlso Not String.IsNullOrWhiteSpace(Split(ary値(1), vbTab)(1)) AndAlso
                                    Split(ary値(2), vbTab).Count >= 2 AndAlso Not String.IsNullOrWhiteSpace(Split(ary値(2), vbTab)(1)) AndAlso
                                    Split(ary値(3), vbTab).Count >= 2 AndAlso Not String.IsNullOrWhiteSpace(Split(ary値(3), vbTab)(1)) AndAlso
                                    Split(ary値(3), vbTab)(1).Trim.Length >= 5 AndAlso
                                    skData.ParameterCenter値取出_有効範囲判定(dic設定("歩掛年月"), ary値) Then
                                        '名称
                                        If Split(ary値(1), vbTab).Count = 2 AndAlso
                                                StrConv(strA011_W.Trim, VbStrConv.Wide) = StrConv(Split(ary値(1), vbTab)(1).Trim, VbStrConv.Wide) Then
                                            sw適性 = False

                                            '要件に適合しているかを判定
                                            Dim str摘要_条件 As String = StrConv(Split(skData.PrmGet(strM900, "pdf条件"), "[改行]")(0), VbStrConv.Wide)
                                            If skData.PrmGet(strM900, "pdf規格").Length > 1 Then
                                                If dic設定.ContainsKey("発注者") AndAlso "尾道市 庄原市 世羅町 三次市".Contains(dic設定("発注者")) Then '《条件》の一つめの枠は規格
                                                    str摘要_条件 &= " " & StrConv(skData.PrmGet(strM900, "pdf規格"), VbStrConv.Wide)
                                                Else
                                                    str摘要_条件 &= " " & StrConv(skData.PrmGet(strM900, "pdf規格").Substring(0, 2), VbStrConv.Wide) '先頭の２文字
                                                End If
                                            End If
                                            If Split(ary値(2), vbTab).Count = 2 AndAlso
                                                    Split(ary値(3), vbTab).Count = 2 Then
                                                Dim str摘要_条件_セルフィールドどれか_param = Split(ary値(2), vbTab)(1).Trim
                                                Dim str単価ID_param = Split(ary値(3), vbTab)(1).Trim


                                                '文字の置き換え
                                                Dim str摘要_条件_セルフィールドどれか_プレイン_array As String() =
                                                    Split(Replace(Replace(str摘要_条件_セルフィールドどれか_param, "　", " "), "  ", " "), " ")


                                                For Each str摘要_条件_セルフィールドどれか_プレイン As String In str摘要_条件_セルフィールドどれか_プレイン_array
                                                    If Not String.IsNullOrWhiteSpace(str摘要_条件_セルフィールドどれか_プレイン) Then
                                                        ' Both branches also require the IDs to agree from
                                                        ' the fifth character on, so "001H0000002" and
                                                        ' "001A0000002" match through "0000002"; a field 0
                                                        ' shorter than four characters throws here. The
                                                        ' token 条件なし matches only when the condition text is
                                                        ' blank.
                                                        If str摘要_条件_セルフィールドどれか_プレイン.Trim = "条件なし" AndAlso
                                                                String.IsNullOrWhiteSpace(str摘要_条件) AndAlso
                                                                str単価ID_param.Substring(4) = Split(kvp.Value, ",")(0).Substring(4) Then

                                                            sw適性 = True
                                                            Exit For
                                                        Else
                                                            ' Any other token must appear, in full-width form,
                                                            ' inside the condition text built above.
                                                            If StrConv(str摘要_条件, VbStrConv.Wide).Contains(StrConv(str摘要_条件_セルフィールドどれか_プレイン.Trim, VbStrConv.Wide)) AndAlso
                                                                    str単価ID_param.Substring(4) = Split(kvp.Value, ",")(0).Substring(4) Then

                                                                sw適性 = True
                                                                Exit For
                                                            End If
                                                        End If
                                                    End If
                                                Next


                                                ' Stops at the first record that passes; a later
                                                ' name-matching record would otherwise reset sw適性 to
                                                ' False.
                                                If sw適性 Then
                                                    Exit For
                                                End If
                                            End If

                                        End If

                                    End If
                                Next

                                If Not sw適性 Then
                                    Continue For
                                End If
                            End If


                            Dim str単価表絞込_特殊な処理 As String = ""

                            '条件を満足する場合に候補にいれる
                            If Split(kvp.Value, ",").Count > 4 AndAlso
                                Not String.IsNullOrWhiteSpace(Split(kvp.Value, ",")(4)) Then

                                ' When field 4 holds a condition, the name, 規格, code and condition
                                ' read from strM900 must satisfy it or the entry is skipped.
                                Dim strtanka_名称 As String = skData.PrmGet(strM900, "pdf名称")
                                Dim strtanka_規格 As String = skData.PrmGet(strM900, "pdf規格")
                                Dim strtanka_コード As String = skData.PrmGet(strM900, "pdfｺｰﾄﾞ")
                                Dim strtanka_条件 As String = skData.PrmGet(strM900, "pdf条件")
                                '*****************条件判定****************
                                If Not 比較条件チェック(strtanka_名称, strtanka_規格, strtanka_コード, strtanka_条件, Split(kvp.Value, ",")(4)) Then
                                    Continue For
                                End If
                            End If


                            '単価表絞込_特殊な処理
                            If Split(kvp.Value, ",").Count > 5 AndAlso
                                    Not String.IsNullOrWhiteSpace(Split(kvp.Value, ",")(5)) Then
                                str単価表絞込_特殊な処理 = Split(kvp.Value, ",")(5)
                            End If


                            ' The new candidate gets fixed values in L000 to L002 and ポイント, the
                            ' same ones used for the extra entry added below.
                            Dim tankahyo_Media As New KensakuTaisyoMeisai_Model
                            tankahyo_Media.L000 = -1
                            tankahyo_Media.L001 = -1
                            tankahyo_Media.L002 = -1
                            tankahyo_Media.ポイント = 5000

                            tankahyo_Media.A001 = Split(kvp.Value, ",")(0)
                            tankahyo_Media.名称_org = Split(kvp.Value, ",")(1)
                            tankahyo_Media.単位_org = Split(kvp.Value, ",")(2)

                            ' Field 0 becomes both A001 and ユーザーID, and M900 carries field 2 and
                            ' field 5 as named parameters.
                            tankahyo_Media.ユーザーID = Split(kvp.Value, ",")(0)
                            tankahyo_Media.M900 = skData.PrmSet(tankahyo_Media.M900, "単位表記の揺れ=" & strモード_条件満足行名)
                            tankahyo_Media.M900 = skData.PrmSet(tankahyo_Media.M900, "単価表絞込_特殊な処理=" & str単価表絞込_特殊な処理)

                            Dim sw As Boolean = False
                            ' A001 is the duplicate key: the first entry with a given ID wins and
                            ' later ones are discarded.
                            For Each KensakuTaisyoMeisai As KensakuTaisyoMeisai_Model In lstTankahyoItiran_Hyoji
                                If tankahyo_Media.A001 = KensakuTaisyoMeisai.A001 Then
                                    sw = True
                                    Exit For
                                End If
                            Next

                            If sw = False Then
                                '2023.6 辞書にデータが保持されていたらlstへの登録はスルー
                                lstTankahyoItiran_Hyoji.Add(tankahyo_Media)

                                '2023.6 復興歩掛割単価表検索_広島市の場合は、検索データ、はArray([00]"001H0000002", [01]"特積","m3")の値を
                                '単価表絞込候補にする "001H0000002" をArray([00]"001H0000002", [01]"特積","m3") を単価表絞込候補にする "001H0000002"
                                '＊＊＊重要＊＊＊R4以降の歩掛データの積み上げがlstTankahyoItiran_Hyojiの全容となった場合、復興データは無視される。
                                Dim dic単価表リスト As Dictionary(Of String, String) = New Dictionary(Of String, String)
                                Dim idClass As Data_単価表リスト = New Data_単価表リスト

                                ' The extra table list is loaded only for 広島市; for any other
                                ' client the dictionary stays empty and the block below is
                                ' skipped.
                                If skDic.ValueGet(dic設定, "発注者",).trim = "広島市" Then
                                    dic単価表リスト = idClass.復興歩掛_積上_広島市()
                                End If

                                If Not IsNothing(dic単価表リスト) AndAlso dic単価表リスト.Count > 0 Then
                                    ' The derived ID replaces the fourth character with "H",
                                    ' turning "001A0000002" into "001H0000002"; an ID that already
                                    ' has "H" there gives the same value and is skipped.
                                    Dim d単価表リストID = tankahyo_Media.A001.Substring(0, 3) & "H" & tankahyo_Media.A001.Substring(4)
                                    ' The list value must hold exactly three fields, read as ID,
                                    ' name and unit.
                                    If d単価表リストID <> tankahyo_Media.A001 AndAlso tankahyo_Media.A001.Length > 3 AndAlso dic単価表リスト.ContainsKey(d単価表リストID) AndAlso
                                        Split(dic単価表リスト(d単価表リストID), ",").Count = 3 Then
                                        Dim dummy_Media As New KensakuTaisyoMeisai_Model
                                        dummy_Media.L000 = -1
                                        dummy_Media.L001 = -1
                                        dummy_Media.L002 = -1
                                        dummy_Media.ポイント = 5000

                                        dummy_Media.A001 = d単価表リストID
                                        dummy_Media.名称_org = Split(dic単価表リスト(d単価表リストID), ",")(1)
                                        dummy_Media.単位_org = Split(dic単価表リスト(d単価表リストID), ",")(2)

                                        dummy_Media.ユーザーID = Split(dic単価表リスト(d単価表リストID), ",")(0)
                                        ' This extra entry is added without the A001 duplicate
                                        ' check used for the main candidate.
                                        lstTankahyoItiran_Hyoji.Add(dummy_Media)

                                    End If
                                End If

                            End If
                        End If

                    End If
                End If
            Next


            Return True

        Catch ex As Exception
            ' Entries appended before the exception stay in the list, and the caller sees only the
            ' False result.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' An item is kept when some dic一覧 entry with its ID has a blank field 4 or passes 比較条件チェック,
    ''' and removed when all such entries fail. Items with no entry at all are removed, but only if
    ''' at least one item in the list had one; if none did, the list is left as it was.
    ''' </summary>
    Public Function Yobidashi_Shiborikomi_比較条件チェック(ByVal dic一覧 As Dictionary(Of String, String), ByRef lstTankahyoItiran_Hyoji As List(Of KensakuTaisyoMeisai_Model), ByVal strAtai_名称 As String, ByVal strAtai_規格 As String, ByVal strAtai_単位 As String, ByVal strAtai_コード As String, ByVal strAtai_条件 As String, ByVal dic設定 As Dictionary(Of String, Object)) As Boolean
        Try
            Dim targetId As String = ""

            Dim sw条件満足 As Boolean = False
            Dim sw条件満足してない As Boolean = False
            Dim sw一致しない As Boolean = False
            Dim sw検索対象外カード削除 As Boolean = False

            Dim aryWork As String()
            Dim tai As String = Nothing
            Dim lstDel As New List(Of KensakuTaisyoMeisai_Model)
            Dim lst検索 As New List(Of KensakuTaisyoMeisai_Model)
            lstDel.Clear()
            lst検索.Clear()
            sw検索対象外カード削除 = False

            ' The three flags are reset for each item so that one item's results never carry over
            ' to the next.
            For Each tankahyo As KensakuTaisyoMeisai_Model In lstTankahyoItiran_Hyoji
                sw条件満足してない = False
                sw条件満足 = False
                sw一致しない = False
                targetId = tankahyo.A001

                For Each Keyvaluepair As KeyValuePair(Of String, String) In dic一覧
                    '*****************条件判定****************
                    aryWork = Split(Keyvaluepair.Value, ",")
                    If aryWork.Length > 4 AndAlso aryWork(4) IsNot Nothing Then
                        tai = aryWork(4)
                    Else
                        tai = String.Empty
                    End If
                    ' Field 0 always exists because Split returns at least one element, so a value
                    ' without commas is compared as a whole.
                    If aryWork(0) = targetId Then
                        If String.IsNullOrWhiteSpace(tai) Then
                            sw条件満足 = True
                            sw一致しない = True
                        ElseIf 比較条件チェック(strAtai_名称, strAtai_規格, strAtai_コード, strAtai_条件, tai) Then
                            sw条件満足 = True
                            sw一致しない = True
                        Else
                            sw条件満足してない = True
                            sw一致しない = True
                        End If
                    End If

                Next
                ' One matched item anywhere in the list is enough to set the flag that later
                ' removes every unmatched item.
                If sw一致しない Then
                    sw検索対象外カード削除 = True
                Else
                    lst検索.Add(tankahyo)
                End If


                ' An item is removed only when at least one matching entry failed and none passed.
                If sw条件満足してない AndAlso Not sw条件満足 Then
                    lstDel.Add(tankahyo)
                End If
            Next
            ' Removal waits until the scan ends because changing a List during For Each over it
            ' throws InvalidOperationException.
            If lstDel.Count > 0 Then
                For Each delItem In lstDel
                    lstTankahyoItiran_Hyoji.Remove(delItem)
                Next
            End If
            If sw検索対象外カード削除 Then
                For Each delItem In lst検索
                    lstTankahyoItiran_Hyoji.Remove(delItem)
                Next
            End If


            Return True

        Catch ex As Exception
            ' The exception is not logged; if it happens during the scan the list is unchanged,
            ' because removals only happen after the scan.
            Return False
        End Try
    End Function

End Class
