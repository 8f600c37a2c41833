' Narrows, reorders and re-scores a list of search results for an exact-match keyword search, and
' checks whether two unit strings count as equivalent. The first function reads keyword fields
' (A011 name, A012 spec, A014 unit, A004, モード and optional パラメータセンタ flags) from the shared
' settings dictionary dic設定. It then narrows the list by name, sorts it by points, and adjusts
' points for name matches. It can also replace the whole list with one 5000-point record when
' exactly one D-coded result matches name, spec and unit. The second function builds its single
' 5000-point record from parameter-center setting entries instead. Both take the list ByRef, so
' the caller's variable can end up pointing at a new list.
Imports GrapeCity.Windows.SpreadGrid
Imports DalvoNor
Imports DalvoNor.Model
Imports FenleTra
Imports System.Windows

Partial Public Class ViewModel_Kensaku

    Public Function 検索キーワードによる検索_完全一致(ByRef lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model), dic設定 As Dictionary(Of String, Object)) As List(Of KensakuTaisyoMeisai_Model)
        Try
            ' With exactly two results, if either code has H as its fourth character, the pair may
            ' be kept together as is.
            If lstTankahyoItiran.Count = 2 Then
                '発注仕様書数量表がある場合で発注者が同じだったら両方表示する
                Dim H発注図書あり As Boolean = False
                For Each rec As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                    If rec.A001.Length > 4 Then
                        If rec.A001.Substring(3, 1) = "H" Then
                            H発注図書あり = True
                        End If
                    End If
                Next

                If H発注図書あり Then
                    ' The codes are compared with their fourth and fifth characters removed. If
                    ' the rest is equal, both records return untouched, skipping every later
                    ' narrowing, sort and point change.
                    If lstTankahyoItiran(0).A001.Substring(0, 3) & lstTankahyoItiran(0).A001.Substring(5) = lstTankahyoItiran(1).A001.Substring(0, 3) & lstTankahyoItiran(1).A001.Substring(5) Then
                        Return lstTankahyoItiran
                    End If
                End If

            End If
            Dim vmdlKS As New ViewModel_Kensaku
            Dim recキーワード As New Row_Select_検索キーワード
            recキーワード.マスター区分 = skDic.ValueGet(dic設定, "マスター区", "")
            ' Missing keys default to empty. The name and spec are joined with a full-width space
            ' here, but the 元 variants below use a half-width space.
            recキーワード.名称_規格 = skDic.ValueGet(dic設定, "A011", "") & "　" & skDic.ValueGet(dic設定, "A012", "")
            recキーワード.名称 = skDic.ValueGet(dic設定, "A011", "")
            recキーワード.規格 = skDic.ValueGet(dic設定, "A012", "")
            recキーワード.単位 = skDic.ValueGet(dic設定, "A014", "")
            recキーワード.名称_規格_元 = skDic.ValueGet(dic設定, "A011元", "") & " " & skDic.ValueGet(dic設定, "A012元", "")
            recキーワード.単位_元 = skDic.ValueGet(dic設定, "A014元", "")
            recキーワード.M900 = skDic.ValueGet(dic設定, "M900", "")

            'ここでポイントが従来の最高値表示になる下がっていたら処理しない
            Dim b対象あり As Boolean = False
            ' b対象あり ends True only when every result has at least 5000 points. One lower result,
            ' or an empty list, leaves it False and skips the name narrowing and auto-stack
            ' trimming.
            For Each rec結果 As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                If rec結果.ポイント < 5000 Then
                    b対象あり = False
                    Exit For
                Else
                    b対象あり = True
                End If
            Next

            If b対象あり Then
                Dim lst名称一致 As New List(Of KensakuTaisyoMeisai_Model)
                For Each rec結果 As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                    ' Both sides are widened and uppercased, but the result name is trimmed before
                    ' conversion and A011 after. The list is narrowed only when exactly one record
                    ' matches; zero or several matches leave it as it was.
                    If StrConv(StrConv(rec結果.名称_org.Trim, VbStrConv.Wide), VbStrConv.Uppercase) = StrConv(StrConv(CType(dic設定("A011"), String), VbStrConv.Wide), VbStrConv.Uppercase).Trim Then
                        lst名称一致.Add(rec結果)
                    End If
                Next
                If lst名称一致.Count = 1 Then
                    lstTankahyoItiran = lst名称一致
                End If
                ' In 自動積み上げ mode, two or more results collapse to the first element in the
                ' incoming order, because the sort by points runs only afterwards.
                If dic設定("モード").trim = "自動積み上げ" Then
                    If lstTankahyoItiran.Count > 1 Then
                        'ここ自動積み上げで標準仕様書が一件しか登録されていない場合登録個数を１にする
                        '同じ名称規格が複数件表示される同じ見積に自動計上される
                        '結果が複数件の場合で同じ名称規格で複数登録されている場合１件に絞り込む
                        '絞り込む時に区分Sの一番若い物を表示する
                        Dim lstTheOne As New List(Of KensakuTaisyoMeisai_Model)
                        lstTheOne.Add(lstTankahyoItiran(0))
                        lstTankahyoItiran = lstTheOne
                    End If
                End If
            End If

            ' The descending order matters below: the point adjustment chains each adjusted score
            ' at least 10 under the previous one, so higher-scoring records must come first.
            lstTankahyoItiran = lstTankahyoItiran.OrderByDescending(Function(rec) rec.ポイント).ToList()

            'パラメータ設定[自動計上設定],名称規格単位一致で自動計上する機能　によるポイントアップ
            '区分H単価の全項目一致　ポイントアップする
            '区分H単価で工種まで一致でポイントアップするものは重複する工種コードの場合はすべてポイントアップする。
            '工種まで一致の項目が複数件ポイントアップする場合同じポイントの項目を複数ポイントアップする。
            'と思ったら対象工種が決まっている工種は発注者が異なる場合でも工種が一致している時必ず１行目にポイントアップされることが分かる。
            Dim i最高ポイント As Integer = 0
            Dim str規格 As String = ""
            If dic設定.ContainsKey("パラメータセンタ") Then
                str規格 = skDic.valueGet2(dic設定("パラメータセンタ"), "検索機能設定,検索結果を名称規格一致で絞り込む機能フラグ", "")
            End If
            ' This block runs when the flag is 有効にする, or for the SA variant only when the keyword
            ' code is set and starts with neither SA nor 第SA. If パラメータセンタ is absent the flag stays
            ' empty and the block is skipped.
            If str規格.Trim = "有効にする" OrElse (str規格.Trim = "発注者コードの先頭がSAの時以外有効にする" AndAlso Not IsNothing(recキーワード.コード) AndAlso Not recキーワード.コード.StartsWith("SA") AndAlso Not recキーワード.コード.StartsWith("第SA")) Then
                Dim recH単価 As New KensakuTaisyoMeisai_Model

                'まずは本 取得件数制限あり nnn
                '公共建築　標準仕様書自動取得有効の時は取得数を１にする　標準仕様書が１件も取得できないことはない
                Dim i3000件以上 As Integer = 0
                ' This counts results with 3000 points or more. When 公共建築 is "True" the count is
                ' forced to 1, so the single-capture path below is taken for any qualifying match.
                If skDic.ValueGet(dic設定, "公共建築", "") = "True" Then
                    i3000件以上 = 1
                Else
                    For Each rec結果 As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                        If rec結果.ポイント >= 3000 Then
                            i3000件以上 += 1
                        End If
                    Next
                End If

                For Each rec結果 As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                    Dim str機器単価 As String = ""
                    '↓固定長部分と最後の単位の部分を無視して比較する。
                    If Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]").Count = 2 AndAlso (recキーワード.マスター区分 = "D" Or recキーワード.マスター区分 = "H") Then
                        str機器単価 = Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]")(0) & Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]")(1)
                    Else
                        str機器単価 = Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]")(0)
                    End If
                    str機器単価 = LCase(StrConv(str機器単価.Trim, VbStrConv.Wide))
                    str機器単価 = skData.skReplace(str機器単価, "　", "")
                    Dim strKey As String = LCase(StrConv(skData.skReplace(recキーワード.名称, skDic.ValueGet(dic設定, "A004", ""), "").Trim, VbStrConv.Wide))
                    strKey = skData.skReplace(strKey, "　", "")
                    If str機器単価 = strKey Then
                        ' A result whose 予備2 mentions 単位違い is skipped entirely. Nothing is treated
                        ' as no unit mismatch.
                        If IsNothing(rec結果.予備2) Then
                            '単位違いでない時続行
                        ElseIf rec結果.予備2.Contains("単位違い") Then
                            Continue For
                        End If
                        If rec結果.ポイント >= 3000 Then
                            ' With a count of one, the first matching 3000+ record is captured in
                            ' recH単価 and left out of the point adjustment. Later ones are captured
                            ' only if they share its A001; a Nothing A001 marks nothing captured
                            ' yet.
                            If i3000件以上 = 1 Then
                                '正味数量の入っているものを複数の表中から複数返してしまうが一件の場合はしょうがないとする
                                If IsNothing(recH単価.A001) OrElse recH単価.A001 = rec結果.A001 Then
                                    recH単価 = rec結果
                                    Continue For
                                End If
                            End If
                        End If

                        'ポイント調整
                        'ポイントが変わった時は前の処理で制限した分をしたのポイントからマイナスする処理を入れる。
                        '元　7750,6750,5750
                        'H単価　7750,6750,5750　　→　5750
                        '標準　4750,3750,2750　　→　4750,3750,2750
                        rec結果.ポイント += 850 - (rec結果.ポイント Mod 1000) + (rec結果.ポイント Mod 10)
                        ' i最高ポイント holds the last adjusted score, and zero means none yet. If the
                        ' previous score was 7860, then 7755 becomes 7855, which exceeds 7850 and
                        ' is lowered to 7850.
                        If i最高ポイント > 0 AndAlso rec結果.ポイント > i最高ポイント - 10 Then
                            rec結果.ポイント = i最高ポイント - 10
                            i最高ポイント = rec結果.ポイント
                        Else
                            i最高ポイント = rec結果.ポイント
                        End If
                    End If
                Next
                '本　nnn

                If Not IsNothing(recH単価.A001) Then
                    '全項目一致した時工種が一致した場合の絞込み
                    Dim lst工種絞込み後 As New List(Of KensakuTaisyoMeisai_Model)
                    ' After a capture, the list keeps records whose code is the captured code with
                    ' its fourth character turned into H, the captured code itself, or the same
                    ' normalized name.
                    Dim str名称_検索マスター As String = LCase(StrConv(skData.skReplace(recキーワード.名称, skDic.ValueGet(dic設定, "A004", ""), "").Trim, VbStrConv.Wide))
                    str名称_検索マスター = skData.skReplace(str名称_検索マスター, "　", "")
                    For Each rec結果 As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                        Dim str機器単価 As String = ""
                        '↓固定長部分と最後の単位の部分を無視して比較する。
                        If Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]").Count = 2 AndAlso (recキーワード.マスター区分 = "D" Or recキーワード.マスター区分 = "H") Then
                            str機器単価 = Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]")(0) & Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]")(1)
                        Else
                            str機器単価 = Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]")(0)
                        End If
                        str機器単価 = LCase(StrConv(str機器単価.Trim, VbStrConv.Wide))
                        str機器単価 = skData.skReplace(str機器単価, "　", "")
                        If recH単価.A001.Substring(0, 3) & "H" & recH単価.A001.Substring(4) = rec結果.A001 Then
                            lst工種絞込み後.Add(rec結果)
                        ElseIf recH単価.A001 = rec結果.A001 Then
                            lst工種絞込み後.Add(rec結果)
                        ElseIf str機器単価 = str名称_検索マスター Then
                            lst工種絞込み後.Add(rec結果)
                        End If
                    Next
                    ' If nothing is kept, the list stays as it was.
                    If lst工種絞込み後.Count > 0 Then lstTankahyoItiran = lst工種絞込み後
                End If
            End If

            If dic設定.ContainsKey("パラメータセンタ") Then skDic.valueGet2(dic設定("パラメータセンタ"), "自動計上設定,名称規格単位一致で自動計上する機能", "")
            ' This runs only when the setting text contains 有効にする_名称規格単位の完全一致. Name, spec and unit
            ' must then all match exactly after normalization.
            If dic設定.ContainsKey("パラメータセンタ") AndAlso skDic.valueGet2(dic設定("パラメータセンタ"), "自動計上設定[,]自動計上時に発注図書の基礎単価明細コードと検索結果が一致した時自動動計上する機能", "").Contains("有効にする_名称規格単位の完全一致") Then
                Dim str検索名称 As String = skData.skReplace(StrConv(StrConv(CType(dic設定("A011"), String), VbStrConv.Wide), VbStrConv.Uppercase), "　", "")
                Dim str検索規格 As String = CType(dic設定("A012"), String)
                ' The spec passes through 単位変換 on both the search side and the result side, so
                ' both are compared in the same form.
                str検索規格 = 単位変換(str検索規格)
                str検索規格 = skData.skReplace(StrConv(StrConv(str検索規格, VbStrConv.Wide), VbStrConv.Uppercase), "　", "")
                Dim str検索単位 As String = skData.skReplace(StrConv(StrConv(CType(dic設定("A014"), String), VbStrConv.Wide), VbStrConv.Uppercase), "　", "")

                Dim recH単価 As New KensakuTaisyoMeisai_Model
                recH単価 = Nothing
                Dim icount As Integer = 0
                For Each rec結果 As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                    '固定長部分と最後の単位の部分を分割する。
                    If rec結果.ポイント >= 3000 AndAlso rec結果.A001.Substring(0, 1) = "D" Then
                        '表９０１の設定によっては変更する必要あり　名称　分割でなぜか　全角姿勢が効かない
                        Dim str検索結果名称 As String = Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]")(0)
                        Dim str検索結果規格 As String = ""
                        If Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]").Count = 2 Then
                            str検索結果規格 = Split(skData.PrmGet(rec結果.M900, "名称_規格"), "[:]")(1)
                        End If
                        Dim str検索結果単位 As String = skData.PrmGet(rec結果.M900, "単位")
                        str検索結果名称 = skData.skReplace(StrConv(StrConv(str検索結果名称, VbStrConv.Wide), VbStrConv.Uppercase), "　", "")
                        str検索結果規格 = 単位変換(str検索結果規格)
                        str検索結果規格 = skData.skReplace(StrConv(StrConv(str検索結果規格, VbStrConv.Wide), VbStrConv.Uppercase), "　", "")
                        str検索結果単位 = skData.skReplace(StrConv(StrConv(str検索結果単位, VbStrConv.Wide), VbStrConv.Uppercase), "　", "")

                        '自動入力の文字数設定によるカスタマイズ　設定されている文字数を超えている場合のみ自動計上

                        Dim i自動入力文字数設定 As Integer
                        ' The combined normalized length of name, spec and unit must exceed 2 for
                        ' D081 codes and 5 otherwise. For example, a total of 5 characters is not
                        ' enough outside D081.
                        If rec結果.A001.StartsWith("D081") Then
                            '文字数カスタマイズは後に作る　極力少なく
                            '追加属性情報としてマスターですでに作ったから問題なし　メモリーとリストバーデータセットを作るだけ
                            'M900型を取り出して属性情報をトリムした型に不足しているレイアウトを追加して
                            i自動入力文字数設定 = 2
                        Else
                            i自動入力文字数設定 = 5
                        End If
                        '5文字に検索機能設定に従ってカスタマイズする機能が必要　属性区分の下包摂値里に表示分追加する

                        If str検索結果名称.Length + str検索結果規格.Length + str検索結果単位.Length > i自動入力文字数設定 AndAlso
                            str検索結果名称 = str検索名称 AndAlso
                                str検索結果規格 = str検索規格 AndAlso
                                    str検索結果単位 = str検索単位 Then
                            ' The first full match is kept. A second match sets recH単価 back to
                            ' Nothing while icount stays 1, so no later match can restore it; only
                            ' a unique match survives.
                            If icount = 0 Then
                                recH単価 = rec結果
                                icount += 1
                            Else
                                recH単価 = Nothing
                            End If
                        End If
                    End If
                Next

                ' The unique match replaces the whole list with its point set to 5000. Clear
                ' empties the list object itself, which may be the caller's, but the record
                ' survives because recH単価 still refers to it.
                If Not IsNothing(recH単価) Then
                    lstTankahyoItiran.Clear()
                    recH単価.ポイント = 5000
                    lstTankahyoItiran.Add(recH単価)
                End If
            End If

            Return lstTankahyoItiran
        Catch ex As Exception
            ' On any exception a message box is shown, the error is logged to both logs, and
            ' Nothing is returned, so callers must expect Nothing.
            MessageBox.Show("検索キーワードによる検索_完全一致に失敗しました。→" & ex.Message)
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try
    End Function
    'パラメータセンタ指定のものの場合
    Public Function 検索キーワードによる検索_完全一致_パラメータセンタ指定(ByRef lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model), dic設定 As Dictionary(Of String, Object), rec検索キーワード As Row_Select_検索キーワード) As List(Of KensakuTaisyoMeisai_Model)
        ' A match here replaces the list with one 5000-point record whose A001 is the key from the
        ' first valid matching setting entry; with no match the list returns as given. dic設定 must
        ' contain パラメータセンタ, because a missing key throws and lands in the Catch.
        Try
            '次にパラメータセンタ設定があった時の対応
            Dim str設定 As String
            str設定 = skDic.valueGet2(dic設定("パラメータセンタ"), "自動計上設定,名称規格単位一致で自動計上する機能", "")
            If Not String.IsNullOrWhiteSpace(str設定) Then
                Dim astr As String()
                ' Entries are separated by "|". Attribute names come from the first entry, and the
                ' loop still visits that first entry as a candidate.
                astr = Split(str設定, "|")
                '設定を分割して処理する　発注図書数量表のみの登録でなく検索キーワードの次に表９０１を表示する必要がある。
                Dim astr属性名 As String() = skData.ParameterCenter属性名配列(astr(0))
                Dim lstタンカ一致リスト As New List(Of KensakuTaisyoMeisai_Model)
                For Each str設定値 As String In astr
                    str設定値 = skData.Delimita_Keyword_Nrrow(str設定値)
                    str設定値 = skData.Delimita_Keyword_Nrrow(str設定値, "@")
                    str設定値 = skData.KeywordHenkanToKey(str設定値)
                    Dim str設定情報 As String() = skData.ParameterCenter値取出(str設定値, astr属性名)
                    'もしパラメータセンタからの情報が有効期間内なら
                    If skData.ParameterCenter値取出_有効範囲判定(CType(skDic.ValueGet(dic設定, "歩掛年月", ""), String), str設定情報) Then
                        Dim key = skData.ParameterCenter値取出(str設定値, astr属性名, "コード_マスタ")
                        Dim cod = MojiSeiri_Itigenka(skData.ParameterCenter値取出(str設定値, astr属性名, "名称_マスタ"))
                        Dim s1 = MojiSeiri_Itigenka(skData.ParameterCenter値取出(str設定値, astr属性名, "規格_マスタ"))
                        Dim z1 = MojiSeiri_Itigenka(skData.ParameterCenter値取出(str設定値, astr属性名, "単位_マスタ"), "単位")
                        Dim cod元 = MojiSeiri_Itigenka(skData.ParameterCenter値取出(str設定値, astr属性名, "名称_発注図書"))
                        Dim s0 = MojiSeiri_Itigenka(skData.ParameterCenter値取出(str設定値, astr属性名, "規格_発注図書"))
                        Dim z0 = MojiSeiri_Itigenka(skData.ParameterCenter値取出(str設定値, astr属性名, "単位_発注図書"), "単位")

                        '公共建築積算システムマスターの情報が入らないもの対策
                        If String.IsNullOrWhiteSpace(cod元 & s0 & z0) Then
                            cod元 = cod : s0 = s1 : z0 = z1
                        End If

                        ' A blank order-side field acts as a wildcard, but the key must not be
                        ' blank. Units on both sides go through MojiSeiri_Itigenka in its 単位 form.
                        If Not String.IsNullOrWhiteSpace(key) AndAlso
                        (String.IsNullOrWhiteSpace(cod元) OrElse cod元 = MojiSeiri_Itigenka(rec検索キーワード.名称)) AndAlso
                            (String.IsNullOrWhiteSpace(s0) OrElse s0 = MojiSeiri_Itigenka(rec検索キーワード.規格)) AndAlso
                            (String.IsNullOrWhiteSpace(z0) OrElse z0 = MojiSeiri_Itigenka(rec検索キーワード.単位, "単位")) Then
                            '自動取り出しを有効にする属性名は自動一覧表示に表示内容
                            '自動取り出しを無効にしても自動一覧表示にする時空欄は有りにする
                            '自動一覧表示は１件のみ OR 標準仕様書と同じ内容なら一覧表示にしない。
                            Dim recタンカ一致 As New KensakuTaisyoMeisai_Model
                            recタンカ一致.A001 = key
                            recタンカ一致.ポイント = 5000
                            lstタンカ一致リスト.Add(recタンカ一致)
                            ' A new list is assigned to the ByRef parameter, so the caller's
                            ' variable now holds just this record; Exit For makes the first match
                            ' win.
                            lstTankahyoItiran = lstタンカ一致リスト
                            Exit For    '１件ヒットした段階で終了
                        End If
                    End If
                Next
            End If
            Return lstTankahyoItiran
        Catch ex As Exception
            ' Unlike the function above, no message box is shown here; the error is only written
            ' to the two logs.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            ' Unlike the method above, a failure returns the list as it stands rather than Nothing.
            Return lstTankahyoItiran
        End Try
    End Function
    ''' <summary>
    ''' 標準仕様書と発注図書が一致した時戻り値ポイント加算の最も一般的なもの
    ''' 単位は固定的なのですでに結果一覧に含まれる単位と入力単価が一致した時はＯＫとする　別プロセスとして単位一致ポイントにするか検討
    ''' 別メソッドとする
    ''' </summary>
    Public Function 単位チェック(str単位_1, str単位_2) As Boolean
        ' The result starts False and each test below can only set it True. The order of tests
        ' therefore only matters for the または rewrite, which must come first.
        Dim bl一致 As Boolean = False
        ' Only the first unit has 又は rewritten to または.
        str単位_1 = skData.skReplace(str単位_1, "又は", "または")
        If LCase(StrConv(str単位_1, VbStrConv.Wide)) = LCase(StrConv(str単位_2, VbStrConv.Wide)) OrElse
            String.IsNullOrWhiteSpace(str単位_1) Then
            bl一致 = True
        End If
        ' The group tests use substring Contains on the group text, so any two of 本, 個, 枚 and 基
        ' count as equal. An empty second unit also passes when the first unit is in the group,
        ' since every string contains the empty string.
        If "本　個　枚　基".Contains(str単位_1) AndAlso "本　個　枚　基".Contains(str単位_2) Then
            bl一致 = True
        End If
        If "日　供用日".Contains(str単位_1) AndAlso "日　供用日".Contains(str単位_2) Then
            bl一致 = True
        End If
        If "日　人日".Contains(str単位_1) AndAlso "日　人日".Contains(str単位_2) Then
            bl一致 = True
        End If
        ' Both units are narrowed before testing, so a full-width percent sign matches the
        ' half-width one in the group.
        If "%　式".Contains(StrConv(str単位_1, VbStrConv.Narrow)) AndAlso "%　式".Contains(StrConv(str単位_2, VbStrConv.Narrow)) Then
            bl一致 = True
        End If
        ' When the second unit is t, 本 or 枚, the first unit only needs to contain it. For example,
        ' 本または個 matches 本.
        If "t 本 枚".Contains(StrConv(str単位_2, VbStrConv.Narrow)) Then
            If str単位_1.Contains(str単位_2) = True Then
                bl一致 = True
            End If
        End If

        If str単位_1.Contains("または") Then
            ' For example, "m または 本" splits into "m " and " 本". The trimmed, narrowed 本 equals a
            ' second unit of 本, giving True.
            Dim astr As String() = Split(str単位_1, "または")
            For Each str単位 In astr
                If Not String.IsNullOrWhiteSpace(str単位) AndAlso
                StrConv(str単位.Trim, VbStrConv.Narrow) = StrConv(str単位_2, VbStrConv.Narrow) Then
                    bl一致 = True
                    Exit For
                End If
            Next
        End If

        ' Hour spellings h, H and 時間 are treated as equal once both units are narrowed.
        If "h H Ｈ ｈ 時間".Contains(StrConv(str単位_2, VbStrConv.Narrow)) AndAlso
                "h H Ｈ ｈ 時間".Contains(StrConv(str単位_1, VbStrConv.Narrow)) Then
            bl一致 = True
        End If

        Return bl一致

    End Function
End Class
