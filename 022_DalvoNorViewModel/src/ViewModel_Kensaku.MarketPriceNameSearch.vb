' Looks up market-price construction items by work name and appends extra search targets from the
' T214 master text. 施工P検索 runs 施工P_市場単価検索 once with the name as given; only when nothing is found
' does it rewrite the name for the ordering body in dic設定("発注者") and search again with the same
' result list. Name rewrites go through Yobidashi_Shiborikomi_条件突合_文字列置換, which upper-cases and
' widens only its pattern and replacement, so names are widened beforehand. T214データ追加 reads the
' class-level dic設定 rather than a parameter. Every public method here catches exceptions, logs the
' message as a warning and returns a fallback list.
Imports FenleTra
Imports FenleTra.Common
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex
Imports FenleTra.Model

Imports DalvoNor.Model

Partial Public Class ViewModel_Kensaku

    ''' <summary>
    ''' Returns the found items, or an empty list on early exit or any exception; strM900 is ByRef
    ''' because the Fukuyama branch may add a pdf条件 entry that the caller then sees.
    ''' </summary>
    Public Function 施工P検索(dic一覧 As Dictionary(Of String, String), strA011_W As String, strA014_W As String, ByRef strM900 As String, dic設定 As Dictionary(Of String, Object), dic自動計上設定 As Dictionary(Of String, Object)) As List(Of KensakuTaisyoMeisai_Model)
        Try
            Dim VM_Kensaku As New ViewModel_Kensaku

            Dim strHTsyoHoho As String = ""
            If dic設定.ContainsKey("発注者") Then
                strHTsyoHoho = dic設定("発注者")
            End If

            ' For Hiroshima City orders, lining-plate set/remove lines whose A012 starts with "J"
            ' are skipped entirely and yield an empty list.
            If strHTsyoHoho = "広島市" OrElse strHTsyoHoho = "広島市下水" Then
                If StrConv(StrConv(strA011_W, VbStrConv.Wide), VbStrConv.Uppercase) = "覆工板設置・撤去" _
                    AndAlso Not String.IsNullOrWhiteSpace(dic設定("A012")) _
                    AndAlso dic設定("A012").startswith("J") = True Then
                    Return New List(Of KensakuTaisyoMeisai_Model)()
                End If
            End If

            Dim lstCm As New List(Of KensakuTaisyoMeisai_Model)
            施工P_市場単価検索(dic一覧, strA011_W, strA014_W, lstCm, strM900, dic設定, dic自動計上設定, "施工P検索")
            ' The first search uses the raw name; the agency-specific rewriting below only runs
            ' when it finds nothing, so a direct hit is never altered.
            If lstCm.Count = 0 Then
                ' Upper-cased and widened here so that the widened patterns produced by the
                ' replacement helper can match it.
                strA011_W = StrConv(UCase(strA011_W), VbStrConv.Wide)

                Dim dic発注者マスタ As New Dictionary(Of String, Object)
                ' The agency master is optional; with no entry the lookup yields an empty name and
                ' the Fukuyama step is skipped.
                dic発注者マスタ = skDic.ValueGet(dic設定, "dic発注者マスタ", dic発注者マスタ)
                Dim strHTsyoFukuyama As String = skDic.valueGet2(dic発注者マスタ, "dic基本情報,発注図書_発注者名")
                If String.IsNullOrWhiteSpace(strHTsyoFukuyama) = False Then
                    If strHTsyoFukuyama = "福山市上下水道局" OrElse strHTsyoFukuyama = "福山市（下水）" Then
                        ' For Fukuyama orders "夜間" is removed, then for pavement-crushing lines
                        ' the pavement kind is cut out of the name and kept as the pdf条件 filter
                        ' instead.
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "夜間", "").Trim
                        If Not String.IsNullOrWhiteSpace(strA011_W) AndAlso strA011_W.StartsWith("舗装版破砕") Then
                            For Each strAS In Split("アスファルト舗装版,コンクリート舗装版,コンクリート＋アスファルト（カバー）舗装版", ",")
                                If StrConv(strA011_W, VbStrConv.Wide).Contains(strAS) Then
                                    strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(StrConv(strA011_W, VbStrConv.Wide), strAS, "")
                                    dic設定("A011") = strA011_W
                                    ' An existing pdf条件 is never overwritten; A011 has still been
                                    ' updated before leaving the loop.
                                    If skData.PrmGet(skDic.ValueGet(dic設定, "M900", ""), "pdf条件").Trim <> "" Then Exit For
                                    dic設定("M900") = skData.PrmSet(dic設定("M900"), "pdf条件=" & strAS)
                                    strM900 = dic設定("M900")
                                    Exit For
                                End If
                            Next
                        End If

                    End If
                End If

                '発注機関別
                Select Case strHTsyoHoho
                    ' Each rule below only touches strA011_W; which rules run depends solely on
                    ' the 発注者 value read at the top.
                    Case "広島市", "広島市下水"
                        If strA011_W.Length > 2 Then
                            ' Drops a leading full-width "ＡＳ" prefix, but only when something
                            ' follows it (length above two).
                            If strA011_W.Substring(0, 2) = StrConv(UCase("AS"), VbStrConv.Wide) Then strA011_W = strA011_W.Substring(2)
                        End If
                        ''名前変換
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "舗装版破砕（歩道部）", "舗装版破砕")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "舗装版破砕（車道部）", "舗装版破砕")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "（基準額）", "")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "現場発生品運搬", "現場発生品・支給品運搬")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "小車運搬（積込み～運搬～取卸し）セメント", "小車運搬（積込み～運搬～取卸し）セメント等")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "コンクリート殻運搬", "殻運搬")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "アスファルト殻運搬", "殻運搬")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "アスファルト舗装破砕", "舗装版破砕")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "コンクリート舗装破砕", "舗装版破砕")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "止水コンクリート", "コンクリート")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "胴込・裏込材（砕石）胴込", "胴込・裏込材（砕石）")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "胴込・裏込材（砕石）裏込材", "胴込・裏込材（砕石）")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "じゃかご撤去", "じゃかご")

                        ' Names starting with any of these prefixes lose their parenthesised text;
                        ' only the first matching prefix is applied.
                        For Each name As String In Split("殻運搬,重力式擁壁,土砂等運搬,足場・防護", ",")
                            If strA011_W.StartsWith(name.Trim) Then
                                strA011_W = VM_Kensaku.名称_カッコ内文字削除(strA011_W, "")
                                Exit For
                            End If
                        Next
                        ' Excavation names keep their brackets when they mention ICT, optical
                        ' cable piping or erosion control, compared upper-case and full-width on
                        ' both sides.
                        If strA011_W.StartsWith("掘削") Then
                            Dim flg As Boolean = True
                            For Each name As String In Split("ICT,光ケーブル配管,砂防", ",")
                                If String.IsNullOrWhiteSpace(name) = False AndAlso StrConv(StrConv(strA011_W, VbStrConv.Uppercase), VbStrConv.Wide).Contains(StrConv(StrConv(name, VbStrConv.Uppercase), VbStrConv.Wide)) Then flg = False
                            Next
                            If flg Then strA011_W = VM_Kensaku.名称_カッコ内文字削除(strA011_W, "")
                        End If


                        If strA011_W.StartsWith("舗装版破砕") Then
                            strA011_W = VM_Kensaku.名称_カッコ内文字削除(strA011_W, "")

                        End If
                        If strA011_W.StartsWith("小型擁壁（Ａ）") Then
                            ' Small retaining wall (A) names lose their brackets only when 歩掛年月
                            ' parses as a date later than the cutoff in the code; a missing or
                            ' unparsable value keeps them.
                            If IsDate(skDic.ValueGet(dic設定, "歩掛年月", "")) AndAlso CDate(skDic.ValueGet(dic設定, "歩掛年月", "")) > #2021/03/31# Then strA011_W = VM_Kensaku.名称_カッコ内文字削除(strA011_W, "")

                        End If
                    Case "広島県"
                        For Each name As String In Split("殻運搬", ",")
                            If strA011_W.StartsWith(name.Trim) Then
                                strA011_W = VM_Kensaku.名称_カッコ内文字削除(strA011_W, "")
                                Exit For
                            End If
                        Next
                        ' Patterns such as "(路肩部)" are written half-width but the helper widens
                        ' them to "（路肩部）", so they match the widened name.
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "裏込コンクリート", "胴込・裏込コンクリート")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "胴込コンクリート", "胴込・裏込コンクリート")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "裏込材(砕石)", "胴込・裏込材(砕石)")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "胴込材(砕石)", "胴込・裏込材(砕石)")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "(路肩部)", "(車道・路肩部)")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "(車道部)", "(車道・路肩部)")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "路体盛土", "路体(築堤)盛土")

                        ' 復興歩掛＿ is removed with skReplace directly, so the pattern is used without
                        ' the helper's widening.
                        strA011_W = skData.skReplace(strA011_W, "復興歩掛＿", "")
                        ' pdf条件 is split on "[改行]" and then on spaces; each non-numeric token is
                        ' widened, upper-cased, has 厚さ shortened to 厚, and is cut from the name.
                        ' For example, token "厚さ5cm" becomes "厚５ＣＭ" and is removed from a name
                        ' containing it, unless the whole name is exactly that token.
                        If Not String.IsNullOrWhiteSpace(skData.PrmGet(strM900, "pdf条件")) Then
                            For Each strCon In Split(skData.PrmGet(strM900, "pdf条件"), "[改行]")
                                For Each strConWK In Split(strCon, " ")
                                    If Not String.IsNullOrWhiteSpace(strConWK) AndAlso IsNumeric(strConWK) <> True Then
                                        strConWK = StrConv(StrConv(strConWK, VbStrConv.Wide), VbStrConv.Uppercase)
                                        strConWK = Replace(strConWK, "厚さ", "厚")
                                        If strA011_W.Contains(strConWK) AndAlso strA011_W.Trim <> strConWK Then strA011_W = Replace(strA011_W, strConWK, "")
                                    End If
                                Next
                            Next
                        End If
                    Case "尾道市", "世羅町", "三次市"
                        '市場単価あり
                        If strA011_W.Length >= "重力式擁壁".Length AndAlso strA011_W.Substring(0, "重力式擁壁".Length) = "重力式擁壁" Then strA011_W = "重力式擁壁"
                        ' Layered pavement names for the roadway/shoulder or sidewalk are cut just
                        ' after the first "）"; the guard ensures that character is present, so
                        ' IndexOf cannot return -1 here.
                        If StrConv(strA011_W, VbStrConv.Wide).Contains("層") AndAlso (StrConv(strA011_W, VbStrConv.Wide).Contains(StrConv("(車道・路肩部)", VbStrConv.Wide)) Or StrConv(strA011_W, VbStrConv.Wide).Contains(StrConv("(歩道部)", VbStrConv.Wide))) Then
                            strA011_W = strA011_W.Substring(0, strA011_W.IndexOf("）") + 1)
                        End If
                        If StrConv(strA011_W, VbStrConv.Wide).Contains(StrConv("ヒューム管(Ｂ形管)", VbStrConv.Wide)) Then
                            strA011_W = "ヒューム管(Ｂ形管)"
                        End If

                        ' Inserts a space after the closing bracket before 厚, 据付 and 撤去, as the
                        ' helper widens both sides before replacing.
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, ")厚", ") 厚")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "個)据付", "個) 据付")
                        strA011_W = Yobidashi_Shiborikomi_条件突合_文字列置換(strA011_W, "個)撤去", "個) 撤去")
                        If strA011_W.Contains("土砂等運搬") Then strA011_W = "土砂等運搬"

                        ' Compared after narrowing, so full-width brackets in the name still match
                        ' the half-width pattern.
                        If StrConv(strA011_W, VbStrConv.Narrow).Contains("路体(築堤)盛土") Then
                            strA011_W = "路体(築堤)盛土"
                        End If
                    Case "大阪府"
                        ' For Osaka Prefecture every name containing 運搬 loses its bracketed text.
                        If strA011_W.Contains("運搬") Then strA011_W = VM_Kensaku.名称_カッコ内文字削除(strA011_W, "")
                    Case "枚方市"
                        strA011_W = skData.skReplace(strA011_W, "【夜間】", "")
                        If strA011_W.Contains("門扉") Then strA011_W = VM_Kensaku.名称_カッコ内文字削除(strA011_W, "")
                        If strA011_W.Contains("掘削") Then strA011_W = VM_Kensaku.名称_カッコ内文字削除(strA011_W, "")
                End Select
                施工P_市場単価検索(dic一覧, strA011_W, strA014_W, lstCm, strM900, dic設定, dic自動計上設定, "施工P検索")
            End If
            Return lstCm
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return New List(Of KensakuTaisyoMeisai_Model)
        End Try
    End Function
    ''' <summary>
    ''' Appends T214 master entries to lst検索対象 in place and returns that same list; when it is
    ''' Nothing the entries are read but not added.
    ''' </summary>
    Public Function T214データ追加(lst検索対象 As List(Of 検索対象), ByRef dic階層All As Dictionary(Of Integer, String)) As List(Of 検索対象)
        Try

            If IsNothing(lst検索対象) = False AndAlso lst検索対象.Count > 0 Then
                Dim strM900 As String
                ' Only the last entry's M900 is checked; an A6_7_8 value of two or more characters
                ' starting with "DZ" skips the T214 addition.
                strM900 = skData.PrmGet(lst検索対象(lst検索対象.Count - 1).M900, "A6_7_8")
                If strM900.Length > 1 AndAlso strM900.StartsWith("DZ") Then Return lst検索対象
            End If


            Dim lst検索対象_T214 As New List(Of 検索対象)

            '****************************************
            'Ｔ214検索機能設定にて、非表示の場合は追加しないスキップする
            '****************************************
            Dim dicパラメータセンタ As New Dictionary(Of String, Object)
            ' The parameter center may be stored as a dictionary or as a serialized string, which
            ' is deserialized into a new dictionary.
            If dic設定.ContainsKey("パラメータセンタ") AndAlso TypeOf dic設定("パラメータセンタ") Is Dictionary(Of String, Object) Then
                dicパラメータセンタ = dic設定("パラメータセンタ")
            ElseIf dic設定.ContainsKey("パラメータセンタ") AndAlso TypeOf dic設定("パラメータセンタ") Is String Then
                skDic.dicserializeReverce(1, dicパラメータセンタ, dic設定("パラメータセンタ"))
            End If

            ' Without parameter-center settings the T214 entries are added by default; with
            ' settings, only the exact value 有効にする allows them.
            If IsNothing(dicパラメータセンタ) = False AndAlso dicパラメータセンタ.Count > 0 Then
                If skDic.valueGet2(dicパラメータセンタ, "検索機能設定,ユーザー基礎T214検索機能使用フラグ") <> "有効にする" Then
                    Return lst検索対象
                End If
            End If
            lst検索対象_T214 = マスターテキスト読込("T214", lst検索対象_T214)

            If IsNothing(lst検索対象) = False AndAlso lst検索対象_T214.Count > 0 Then
                For Each bf In lst検索対象_T214
                    lst検索対象.Add(bf)
                Next
            End If
            Return lst検索対象
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return lst検索対象
        End Try
    End Function
    ''' <summary>
    ''' Only strOrg and strDest are upper-cased and widened, not strMojiretu, so callers widen the
    ''' input first. For example, "(車道部)" becomes "（車道部）" before the skReplace call.
    ''' </summary>
    Public Function Yobidashi_Shiborikomi_条件突合_文字列置換(strMojiretu As String, strOrg As String, strDest As String) As String
        strOrg = StrConv(UCase(strOrg), VbStrConv.Wide)
        strDest = StrConv(UCase(strDest), VbStrConv.Wide)
        strMojiretu = New DalviLin().skReplace(strMojiretu, strOrg, strDest)
        Return strMojiretu
    End Function
End Class
