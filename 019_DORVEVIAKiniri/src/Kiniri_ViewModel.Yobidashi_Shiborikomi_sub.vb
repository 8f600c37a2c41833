' Narrows the candidate unit-price and master records for one search item and returns them as a
' list. Candidates move through stages in order: condition matching (条件突合) for T154 and T156,
' composition-ratio (構成比) and condition-value searches for T156, an exact keyword match for T116,
' keyword search over _lstTankahyoItiran, fallback searches, then filters. Finally HK_検索 runs and
' its results are merged into the list. The local str候補決定方法 records which stage settled the
' candidates, and later stages read it to choose their branch. Many stages also write into the
' shared _dic設定 (A011, A012, 金入コード, 対象データ, 検索モード, 候補決定方法), which the HK_検索 calls then receive.
Option Explicit On

Imports DORVEVIA.Select
Imports DalvoNor
Imports DalvoNor.Model
Imports DalvoNor.Model.DBModelClass
Imports DalvoNor.Model.DBModels
Imports DalvoNor.ViewModel
Imports IH.Sekisan
Imports FenleTra
Imports FenleTra.Common
Imports System.Windows

Partial Public Class Kiniri_ViewModel
    Implements IDisposable
    ''' <summary>
    ''' strMasterID selects the condition stages, strMode selects the workflow, and strRec is used
    ''' only inside the 予備2 note text. str候補決定方法 is passed ByVal, so its changes stay local to this
    ''' call. str処理内容 is ByRef and is passed on to Make_検索結果List and HK_検索. An empty list means no
    ''' candidate was found or an exception was handled.
    ''' </summary>
    Private Function Yobidashi_Shiborikomi_sub(strRec As String, ByRef str処理内容 As String, strPdfコードフラグ As String, strMasterID As String, strMode As String, str施工パッケージバージョン As String, str候補決定方法 As String, dicパラメータセンタ設定 As Dictionary(Of String, Object), strPdfコード As String) As List(Of KensakuTaisyoMeisai_Model)
        Try
            Dim lst抽出 As New List(Of KensakuTaisyoMeisai_Model)
            ' Items flagged 特別単価表, 特殊基礎 or 標準基礎 skip condition matching and the ratio stages. They
            ' continue directly to the T116 check and the keyword search.
            If strPdfコードフラグ <> "特別単価表" AndAlso
                             strPdfコードフラグ <> "特殊基礎" AndAlso
                             strPdfコードフラグ <> "標準基礎" Then
                ' Concatenating A004, A011 and A012 and testing the result for whitespace tells
                ' whether any of the three holds text. If none does, nothing can be matched, so an
                ' empty list is returned at once. T156 is exempt and continues even with all three
                ' blank.
                If strMasterID <> "T156" AndAlso String.IsNullOrWhiteSpace(_dic設定("A004") & _dic設定("A011") & _dic設定("A012")) Then
                    Return New List(Of KensakuTaisyoMeisai_Model)
                End If
                ' For T154, condition matching runs only in the two automatic modes. The result is
                ' then reduced to rows whose A001 is blank or starts with "J". For example, A001
                ' values "J10", "" and "B3K1" leave the first two.
                If strMasterID = "T154" Then
                    If strMode = "自動積み上げ" OrElse strMode = "設計書自動読込" Then
                        Yobidashi_Shiborikomi_条件突合(str施工パッケージバージョン, lst抽出, _dic自動計上設定, _dic設定)
                        Dim lst単価表 As New List(Of KensakuTaisyoMeisai_Model)
                        For Each row In lst抽出
                            If String.IsNullOrWhiteSpace(row.A001) OrElse row.A001.StartsWith("J") Then
                                lst単価表.Add(row)
                            End If
                        Next
                        lst抽出 = lst単価表
                        ' Exactly one remaining row counts as decided. Its code is stored under
                        ' 条件突合コード in _dic設定, and the decision marker is appended to 予備2, after a
                        ' space if 予備2 already has text.
                        If lst抽出.Count = 1 Then
                            '条件突合で候補決定できた時
                            str候補決定方法 = "条件突合"
                            skDic.ValueSet(_dic設定, "条件突合コード", lst抽出(0).A001)
                            If Not String.IsNullOrWhiteSpace(lst抽出(0).予備2) Then
                                lst抽出(0).予備2 &= " "
                            End If
                            lst抽出(0).予備2 &= "プログラムによる判定"
                        End If
                    End If
                End If
                If strMasterID = "T156" Then
                    ' The ratio stage is enabled when the four 検索項目値1..4 settings sum above zero
                    ' or _M900 has a non-blank pdf区分別構成比. Any conversion or lookup exception here
                    ' is handled by the outer Catch, which returns an empty list.
                    Dim iSum As Decimal = 0
                    Dim bPDF区分別構成比 As Boolean = False
                    For i001 = 1 To 4
                        iSum += _dic設定("検索項目値" & CStr(i001))
                    Next
                    If Not String.IsNullOrWhiteSpace(skData.PrmGet(_M900, "pdf区分別構成比")) OrElse
                         iSum > 0 Then
                        bPDF区分別構成比 = True
                    End If
                    If strMode = "自動積み上げ" OrElse strMode = "設計書自動読込" Then
                        Yobidashi_Shiborikomi_条件突合(str施工パッケージバージョン, lst抽出, _dic自動計上設定, _dic設定)
                        ' A single condition-match row is decided immediately. The ElseIf handles
                        ' exactly two rows whose codes agree from index 5 onward: "B3K01XYZ" and
                        ' "B3K02XYZ" both give "XYZ", so 復興歩掛優先判定 chooses between them.
                        If lst抽出.Count = 1 Then
                            '条件突合で候補決定できた時
                            str候補決定方法 = "条件突合"
                            If Not String.IsNullOrWhiteSpace(lst抽出(0).予備2) Then
                                lst抽出(0).予備2 &= " "
                            End If
                            lst抽出(0).予備2 &= "プログラムによる判定"
                        ElseIf lst抽出.Count = 2 AndAlso lst抽出(0).A001.Length > 4 AndAlso lst抽出(1).A001.Length > 4 AndAlso
                               lst抽出(0).A001.Substring(5) = lst抽出(1).A001.Substring(5) Then
                            lst抽出 = 復興歩掛優先判定(strMode, str候補決定方法, lst抽出, dicパラメータセンタ設定)
                        End If
                        ' This check runs again so that it also covers a single row returned by
                        ' 復興歩掛優先判定. Without the ratio flag the row is decided. With the flag, a
                        ' B3K code is accepted only if the ratio search for that code returns
                        ' exactly one row. Otherwise the list is cleared and the method is reset,
                        ' so later stages take over.
                        If lst抽出.Count = 1 Then
                            '条件突合で候補決定できた時
                            If Not bPDF区分別構成比 Then
                                str候補決定方法 = "条件突合"
                                skDic.ValueSet(_dic設定, "条件突合コード", lst抽出(0).A001)
                            Else
                                Dim b複数採用 As Boolean = True
                                If Not String.IsNullOrWhiteSpace(lst抽出(0).A001) AndAlso lst抽出(0).A001.StartsWith("B3K") Then
                                    Dim lst構成比 As New List(Of KensakuTaisyoMeisai_Model)
                                    ViewModel_Kensaku1.Yobidashi_Shiborikomi_構成比検索(_dic設定, _M900, lst構成比, str施工パッケージバージョン, _str発注者, lst抽出(0).A001)
                                    If lst構成比.Count <> 1 Then
                                        '構成比照合できない場合はQ.E.Dクリアに回す
                                        str候補決定方法 = ""
                                        b複数採用 = False
                                        lst抽出.Clear()
                                    End If
                                End If
                                If b複数採用 Then
                                    str候補決定方法 = "条件突合"
                                    skDic.ValueSet(_dic設定, "条件突合コード", lst抽出(0).A001)
                                    If Not String.IsNullOrWhiteSpace(lst抽出(0).予備2) Then
                                        lst抽出(0).予備2 &= " "
                                    End If
                                    lst抽出(0).予備2 &= "プログラムによる判定"
                                End If
                            End If
                        End If
                        ' When condition matching did not give exactly one row and _M900 has a
                        ' PDF条件, a condition-value search is tried instead.
                        If lst抽出.Count <> 1 Then
                            If Not String.IsNullOrWhiteSpace(skData.PrmGet(_M900, "PDF条件")) Then
                                ' The setting is read in two levels: first 検索機能設定 from
                                ' dicパラメータセンタ設定, then 条件構成検索機能を使用する inside it. A missing key at
                                ' either level gives "".
                                Dim strParameterセンタ取出 As String = skDic.ValueGet(skDic.ValueGet(dicパラメータセンタ設定, "検索機能設定", ""), "条件構成検索機能を使用する", "")
                                strParameterセンタ取出 = skData.KeywordHenkanToKey(strParameterセンタ取出)
                                Dim arrKey() As String = skData.ParameterCenter属性名配列(strParameterセンタ取出)
                                Dim strパラメーター As String = ""
                                ' Each "|" entry yields its 単価表名 value at 歩掛年月, and the values are
                                ' joined with commas. Entries yielding "X" and "Y" give "X,Y".
                                ' Empty leading values add no comma because commas are inserted
                                ' only once text exists.
                                For Each strKey In Split(strParameterセンタ取出, "|")
                                    If Not String.IsNullOrWhiteSpace(strパラメーター) Then
                                        strパラメーター &= ","
                                    End If
                                    strパラメーター &= skData.ParameterCenter値取出(_dic設定("歩掛年月"), strKey, arrKey, "単価表名")
                                Next
                                If Not String.IsNullOrWhiteSpace(strパラメーター) Then
                                    Dim str判定の値 As String = ""
                                    ViewModel_Kensaku1.Yobidashi_Shiborikomi_条件選択値検索(_dic設定, _M900, lst抽出,
                                                                                str施工パッケージバージョン, _str発注者, strパラメーター, str判定の値)
                                    ' 条件選択値検索 becomes the method only when no earlier stage set
                                    ' one and the search left at least one row.
                                    If String.IsNullOrWhiteSpace(str候補決定方法) AndAlso lst抽出.Count > 0 Then
                                        str候補決定方法 = "条件選択値検索"
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The ratio stage runs only when the flag is on and there is still not exactly
                    ' one candidate. The ratio search results go into lst構成比検索項目値.
                    If bPDF区分別構成比 AndAlso lst抽出.Count <> 1 Then
                        Dim lst構成比検索項目値 As New List(Of KensakuTaisyoMeisai_Model)
                        Dim str候補 As String = ""
                        If lst抽出.Count = 1 Then
                            str候補 = lst抽出(0).A001
                        End If
                        ViewModel_Kensaku1.Yobidashi_Shiborikomi_構成比検索(_dic設定, _M900, lst構成比検索項目値, str施工パッケージバージョン, _str発注者, str候補)

                        ' Keeps candidates whose A001 appears in the ratio results. A candidate is
                        ' added once per matching ratio row, so duplicate ratio codes duplicate
                        ' it.
                        Dim lst構成比 As New List(Of KensakuTaisyoMeisai_Model)
                        For Each rec条件検索 In lst抽出
                            For Each rec構成比 In lst構成比検索項目値
                                If rec構成比.A001 = rec条件検索.A001 Then
                                    lst構成比.Add(rec条件検索)
                                End If
                            Next
                        Next
                        ' The intersection replaces the candidates only when it is non-empty and
                        ' its count differs from the original. For example, 3 candidates with 2
                        ' found in the ratio results become those 2, with method 構成比. If all 3 are
                        ' found, the list stays as it was.
                        If lst抽出.Count <> lst構成比.Count AndAlso lst構成比.Count > 0 Then
                            str候補決定方法 = "構成比"
                            lst抽出 = lst構成比
                        End If

                        ' With exactly two candidates, their codes are compared from index 4
                        ' onward. "B3K1200" and "B3K2200" both give "200", so b同一 stays True.
                        ' Codes of length 3 or less are ignored. For any other count, b同一 stays
                        ' True.
                        Dim str掘進管径 As String = ""
                        Dim b同一 As Boolean = True
                        If lst抽出.Count = 2 Then
                            For Each rec In lst抽出
                                If rec.A001.Length > 3 Then
                                    If str掘進管径 <> "" AndAlso str掘進管径 <> rec.A001.Substring(4) Then
                                        b同一 = False
                                        Exit For
                                    Else
                                        str掘進管径 = rec.A001.Substring(4)
                                    End If
                                End If
                            Next
                        End If
                        ' If there is still not exactly one candidate and the two codes did not
                        ' differ, the full ratio search result replaces the candidates.
                        If lst抽出.Count <> 1 Then
                            If b同一 Then
                                lst抽出 = lst構成比検索項目値
                                If String.IsNullOrWhiteSpace(str候補決定方法) AndAlso lst抽出.Count > 0 Then
                                    str候補決定方法 = "構成比"
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Runs for T116 whatever the PDF flag. The candidates are narrowed by an exact keyword
            ' match on A011, A012 and A014 from dic設定. A single result is decided and marked as in
            ' the other stages.
            If strMasterID.StartsWith("T116") Then
                Dim rec検索キーワード As New Row_Select_検索キーワード
                rec検索キーワード.名称 = skDic.ValueGet(dic設定, "A011", "")
                rec検索キーワード.規格 = skDic.ValueGet(dic設定, "A012", "")
                rec検索キーワード.単位 = skDic.ValueGet(dic設定, "A014", "")
                lst抽出 = ViewModel_Kensaku1.検索キーワードによる検索_完全一致_パラメータセンタ指定(lst抽出, dic設定, rec検索キーワード)
                If lst抽出.Count = 1 Then
                    '条件突合で候補決定できた時
                    str候補決定方法 = "条件突合"
                    skDic.ValueSet(_dic設定, "条件突合コード", lst抽出(0).A001)
                    If Not String.IsNullOrWhiteSpace(lst抽出(0).予備2) Then
                        lst抽出(0).予備2 &= " "
                    End If
                    lst抽出(0).予備2 &= "プログラムによる判定"
                End If
            End If

            '金入データベースからの自動計上
            Dim str自動計上設定 As String =
                skDic.valueGet2(dicパラメータセンタ設定, "自動計上設定[,]金入データベースからの自動計上", "")
            ' This record holds a single candidate taken out of the list when automatic posting
            ' from the 金入 database applies. It is added back only if the keyword search that
            ' follows does not give exactly one row.
            Dim rec特殊キーワード As KensakuTaisyoMeisai_Model
            rec特殊キーワード = New KensakuTaisyoMeisai_Model
            ' When the setting allows it, a single 基礎 candidate (A006 "D") or 単価表 candidate (A001
            ' beginning "B") is moved aside and the list is cleared. This forces the keyword
            ' search below to run.
            If lst抽出.Count = 1 AndAlso str自動計上設定 <> "有効にしない" Then
                If (str自動計上設定.Contains("基礎") AndAlso lst抽出(0).A006 = "D") OrElse
                  (str自動計上設定.Contains("単価表") AndAlso lst抽出(0).A001.Length > 0 AndAlso lst抽出(0).A001.Substring(0, 1) = "B") Then
                    rec特殊キーワード = lst抽出(0)
                    lst抽出.Clear()
                End If
            End If

            '　キーワード登録により候補が得られなかった時は、通常の検索を行い、候補を得る
            If lst抽出.Count <> 1 OrElse str候補決定方法 = "構成比" Then
                ' The keyword search runs when there is not exactly one candidate, or when the
                ' candidates came from the ratio stage.
                Dim lstキーワード抽出 As New List(Of KensakuTaisyoMeisai_Model)
                'キーワード検索
                Dim rec As Row_Select_検索キーワード
                rec = New Row_Select_検索キーワード
                ' The 新検索 screen converts each _lstTankahyoItiran row into a 検索対象. Name and spec
                ' are joined with "[:]" so they can be split apart again after the search.
                If skDic.ValueGet(dic設定, "検索画面", "") = "新検索" Then
                    Dim lst対象データ As New List(Of KensakuTaisyoMeisai_Model)
                    Dim lst検索データ対象 As New List(Of 検索対象)
                    Dim strエラーメッセージ As String = ""
                    Dim dic対象 As New Dictionary(Of Integer, String)
                    For Each recデータ In _lstTankahyoItiran
                        Dim rec検索データ対象 As New 検索対象
                        rec検索データ対象.A010 = recデータ.A001
                        rec検索データ対象.L001 = CInt(recデータ.L001)
                        rec検索データ対象.L002 = CInt(recデータ.L002)

                        ' For example, 名称 "A", 規格 "B" and 単位 "m" give "階層=;名称_規格=A[:]B;単位=m".
                        rec検索データ対象.M900 = "階層=;名称_規格=" & recデータ.名称 & "[:]" & recデータ.規格 & ";単位=" & recデータ.単位
                        ' Three trailing spaces make Substring(0, 3) valid even for short codes.
                        ' "B1" becomes "B1   ", so the A6_7_8 value is "B1 ".
                        Dim strA678 As String = コード_先頭3バイト付加(recデータ.区分, recデータ.A001) & "   "
                        rec検索データ対象.M900 = skData.PrmSet(rec検索データ対象.M900, "A6_7_8=" & strA678.Substring(0, 3))
                        rec検索データ対象.pdfコード = recデータ.pdfコード
                        rec検索データ対象.名称 = recデータ.名称 & "[:]" & recデータ.規格
                        rec検索データ対象.単位 = recデータ.単位
                        rec検索データ対象.ポイント = recデータ.ポイント
                        rec検索データ対象.予備2 = recデータ.予備2
                        lst検索データ対象.Add(rec検索データ対象)
                    Next
                    rec.マスター区分 = skDic.ValueGet(dic設定, "マスター区分", "")
                    rec.名称_規格 = skDic.ValueGet(dic設定, "A011", "") & " " & skDic.ValueGet(dic設定, "A012", "")
                    rec.名称 = skDic.ValueGet(dic設定, "A011", "")
                    ' The spec is included in the keyword only for マスター区分 "B". For every other
                    ' class it is left empty.
                    If rec.マスター区分 = "B" Then
                        rec.規格 = skDic.ValueGet(dic設定, "A012", "")
                    Else
                        rec.規格 = ""
                    End If
                    rec.単位 = skDic.ValueGet(dic設定, "A014", "")
                    rec.名称_規格_元 = ""
                    rec.単位_元 = ""
                    rec.M900 = skDic.ValueGet(dic設定, "M900", "")
                    ' The search receives a separate dictionary, filled by skDic.dicCopy, with
                    ' 検索範囲 set to 全て. The 検索範囲 key in dic設定 is not set by this step.
                    Dim dic設定_OLD As New Dictionary(Of String, Object)
                    skDic.dicCopy(dic設定_OLD, dic設定)
                    skDic.ValueSet(dic設定_OLD, "検索範囲", "全て")
                    lst対象データ = ViewModel_Kensaku1.検索キーワード解析_検索実行(lst検索データ対象, rec, strエラーメッセージ, dic設定_OLD, dic対象)
                    ' Only rows whose A006 equals マスター区分 are kept. Points are reduced modulo 1000,
                    ' so 3450 becomes 450. The L fields are set to -1.
                    If Not IsNothing(lst対象データ) Then
                        For Each recキーワード抽出 In lst対象データ
                            If recキーワード抽出.A006 <> skDic.ValueGet(dic設定, "マスター区分", "") Then
                                Continue For
                            End If
                            recキーワード抽出.ポイント = recキーワード抽出.ポイント Mod 1000
                            recキーワード抽出.L001 = CStr(-1)
                            recキーワード抽出.L002 = CStr(-1)
                            recキーワード抽出.L003 = CStr(-1)
                            ' The joined name is split back apart: "A[:]B" gives pdf名称 "A" and
                            ' pdf規格 "B". Without a separator only pdf名称 is set. 名称 and 規格 are then
                            ' cleared.
                            recキーワード抽出.pdf名称 = Split(recキーワード抽出.名称, "[:]")(0)
                            If Split(recキーワード抽出.名称, "[:]").Count > 1 Then
                                recキーワード抽出.pdf規格 = Split(recキーワード抽出.名称, "[:]")(1)
                            End If
                            recキーワード抽出.名称 = ""
                            recキーワード抽出.規格 = ""
                            lstキーワード抽出.Add(recキーワード抽出)
                        Next
                    End If
                Else
                    'キーワード解析
                    Make_検索結果List(strMode, _str発注者, _M900, "", _A011, _A012, _A014, _lstTankahyoItiran,
                               lstキーワード抽出, _dic検索, _dic設計書情報, 0, _dic自動計上設定, str処理内容, dic設定)
                End If
                ' A non-Nothing A001 marks a record set aside earlier. It is appended only when
                ' the keyword search did not give exactly one row.
                If Not IsNothing(rec特殊キーワード.A001) AndAlso lstキーワード抽出.Count <> 1 Then
                    'キーワードの単価表を単価表候補に追加
                    lstキーワード抽出.Add(rec特殊キーワード)
                End If
                ' After 複数マスター対応 runs, the candidates are adjusted unless the mode is 自動積み上げ with
                ' automatic posting blank or disabled. The method becomes 金入DB参照 whenever the
                ' keyword search returned any row, even if the adjustment was skipped.
                If lstキーワード抽出.Count > 0 Then
                    複数マスター対応(lst抽出, lstキーワード抽出)
                    'str自動計上設定 と "有効にしない" が異なる場合、
                    If strMode <> "自動積み上げ" OrElse
                    ((Not String.IsNullOrWhiteSpace(str自動計上設定)) AndAlso str自動計上設定 <> "有効にしない") Then
                        'キーワードPDF規格名称
                        For Each recKensaku In lst抽出
                            ' The PDF spec is cleared when there is no PDF condition, or when the
                            ' normalized spec begins with the first line of the normalized
                            ' condition. Otherwise 規格_org keeps the spec, with a blank spec stored
                            ' as "".
                            If String.IsNullOrWhiteSpace(recKensaku.pdf条件) OrElse
                            (recKensaku.pdf条件.Length > 1 AndAlso
                             skData.KeywordHenkanToKey(recKensaku.pdf規格).StartsWith(Split(skData.KeywordHenkanToKey(recKensaku.pdf条件), vbNewLine)(0))) Then
                                recKensaku.pdf規格 = ""
                                recKensaku.規格_org = ""
                            Else
                                If String.IsNullOrWhiteSpace(recKensaku.pdf規格) Then
                                    recKensaku.pdf規格 = ""
                                End If
                                recKensaku.規格_org = recKensaku.pdf規格
                            End If

                            'キーワードと既単価の名称が異なる時、下記のコードをセットする。
                            Dim str名称 As String = ""
                            If Not IsNothing(recKensaku.pdf名称) Then
                                ' Names are compared after trimming, converting to full-width,
                                ' uppercasing and removing full-width spaces. "ab c" becomes
                                ' "ＡＢＣ". A mismatch with A011 sets the points to 1000.
                                str名称 = skData.skReplace(StrConv(StrConv(recKensaku.pdf名称.Trim, VbStrConv.Wide), VbStrConv.Uppercase), "　", "")
                            Else
                                str名称 = ""
                            End If
                            Dim str既単価の名称 As String = skData.skReplace(StrConv(StrConv(skDic.ValueGet(dic設定, "A011", "").trim, VbStrConv.Wide), VbStrConv.Uppercase), "　", "")
                            If str名称 <> str既単価の名称 Then
                                recKensaku.ポイント = CInt("1000")
                            End If
                        Next
                    End If
                    str候補決定方法 = "金入DB参照"
                End If
            End If

            ' Outside condition matching, 設計書自動読込 with a PDF code filters the candidates through
            ' pdfコード一致チェック.
            If str候補決定方法 <> "条件突合" AndAlso strMode = "設計書自動読込" AndAlso Not String.IsNullOrWhiteSpace(strPdfコード) Then
                '複合単価表の場合に、 コードが一致しているかどうかをチェックする
                lst抽出 = pdfコード一致チェック(strMode, str候補決定方法, strPdfコード, lst抽出)
            End If
            ' When nothing was found but _M900 has a pdf名称, Make_検索結果List runs again with 1 in the
            ' argument position where the other calls pass 0.
            If lst抽出.Count = 0 And skData.PrmGet(_M900, "pdf名称") <> "" Then
                'マスターに登録されていない工種に対しての処理
                'キーワードPDF規格名称
                Make_検索結果List(strMode, _str発注者, _M900, "", _A011, _A012, _A014, _lstTankahyoItiran,
                                  lst抽出, _dic検索, _dic設計書情報, 1, _dic自動計上設定, str処理内容, dic設定)
            End If
            ' When _intdebug is 1, a message box shows the candidate count at this point.
            If _intdebug = 1 Then
                MessageBox.Show("3  " & lst抽出.Count)
            End If

            ' This is the fallback for T154 and T156 in 自動積み上げ when nothing was found and no
            ' special flag is set. strMode is switched to 自動積み上げ_2 for the keyword analysis.
            ' Condition matching follows if the list is still empty, and strMode is then restored
            ' so the checks below see 自動積み上げ again.
            If (strMasterID = "T156" OrElse strMasterID = "T154") AndAlso strMode = "自動積み上げ" And lst抽出.Count = 0 AndAlso
            strPdfコードフラグ <> "特別単価表" AndAlso
            strPdfコードフラグ <> "特殊基礎" AndAlso
            strPdfコードフラグ <> "標準基礎" Then
                strMode = "自動積み上げ_2"
                If lst抽出.Count <> 1 Then
                    'キーワード解析
                    Make_検索結果List(strMode, _str発注者, _M900, "", _A011, _A012, _A014, _lstTankahyoItiran,
                                   lst抽出, _dic検索, _dic設計書情報, 0, _dic自動計上設定, str処理内容, dic設定)
                End If
                '条件突合
                If lst抽出.Count = 0 Then
                    Yobidashi_Shiborikomi_条件突合(str施工パッケージバージョン, lst抽出, _dic自動計上設定, _dic設定)
                    If lst抽出.Count = 1 Then
                        '条件突合で候補決定できた時
                        str候補決定方法 = "条件突合"
                        skDic.ValueSet(_dic設定, "条件突合コード", lst抽出(0).A001)
                    End If
                End If
                strMode = "自動積み上げ"
            Else
                If strMode <> "自動積み上げ" AndAlso
                   strPdfコードフラグ <> "特別単価表" AndAlso
                   strPdfコードフラグ <> "特殊基礎" AndAlso
                   strPdfコードフラグ <> "標準基礎" Then
                    '金入データベースからの自動計上
                    '選択
                    '有効にしない(undefined)==>有効にしない
                    '有効にする[,]構成比が３０％以上[,]既設VU管を基礎の材料掘進機損料としない==>構成比の低い場合は有効にしない
                    '有効にする[,]構成比が３０％以上[,]逆算しない==>構成比の低い場合は有効にしない　
                End If
            End If
            ' With automatic posting disabled, a single automatic candidate scoring 4000 to 4999
            ' is rejected. For example, 4200 is cleared and 5000 is kept. Its L fields are set to
            ' -1 before the list is cleared.
            If strMode = "自動積み上げ" AndAlso lst抽出.Count = 1 AndAlso
               str自動計上設定 = "有効にしない" AndAlso
               lst抽出(0).ポイント >= 4000 AndAlso lst抽出(0).ポイント < 5000 Then
                lst抽出(0).L001 = CStr(-1)
                lst抽出(0).L002 = CStr(-1)
                lst抽出(0).L003 = CStr(-1)
                lst抽出.Clear()
            End If
            'コード一致を除き、検索方法２の場合
            If strMode = "自動積み上げ" AndAlso lst抽出.Count = 1 AndAlso
                 Not String.IsNullOrWhiteSpace(lst抽出(0).A001) AndAlso lst抽出(0).A001.StartsWith("B3") AndAlso
                 String.IsNullOrWhiteSpace(skData.PrmGet(_M900, "PDF条件")) AndAlso
                 str候補決定方法 <> "金入DB参照" Then
                ' A single B3 candidate with no PDF条件, not from 金入DB参照, is kept only if it is
                ' justified. Either the parameter list of always-posted tables contains its code,
                ' or the PDF detail list has an entry. Otherwise it is cleared.
                Dim bExist As Boolean = False
                If dic自動計上設定.ContainsKey("条件なしでも自動計上する単価表の一覧") Then
                    ' The first "|" entry supplies the attribute names used to read every entry,
                    ' itself included. Each entry counts only if it is valid at 歩掛年月 and its
                    ' trimmed コード equals the candidate's trimmed A001.
                    Dim arr As String() = Split(CStr(dic自動計上設定("条件なしでも自動計上する単価表の一覧")), "|")
                    Dim strKey() As String = skData.ParameterCenter属性名配列(arr(0))
                    For Each strEntry As String In arr
                        Dim str値() As String = skData.ParameterCenter値取出(strEntry, strKey)
                        If skData.ParameterCenter値取出_有効範囲判定(CStr(dic設定("歩掛年月")), str値) Then
                            If skData.ParameterCenter値取出(strEntry, strKey, "コード").Trim = lst抽出(0).A001.Trim Then
                                bExist = True
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' If the deserialized PDF detail list has at least one entry, the candidate is
                ' accepted.
                If Not bExist AndAlso Not String.IsNullOrWhiteSpace(skData.PrmGet(_M900, "PDF明細一覧")) Then
                    Dim dic明細一覧 As New Dictionary(Of String, Object)
                    skDic.dicserializeReverce(0, dic明細一覧, skData.PrmGet(_dic設定("M900"), "pdf明細一覧"))
                    If dic明細一覧.Count > 0 Then
                        '1件でも明細がある場合は、自動有効となる
                        bExist = True
                    End If
                End If
                If Not bExist Then
                    'パラメータセンタ=無  かつ PDFに単価表明細なし→　Q.E.D
                    lst抽出.Clear()
                    str候補決定方法 = ""
                End If
            End If
            If _intdebug = 1 Then
                MessageBox.Show("4  " & lst抽出.Count)
            End If
            ' Iterates over a copy of the list because removing items from a List inside its own
            ' For Each throws an InvalidOperationException. Rows whose A001 contains the given
            ' literal are removed.
            Dim lst2 As New List(Of KensakuTaisyoMeisai_Model)
            lst2 = lst抽出.ToList
            For Each rowリスト In lst2
                If Not IsNothing(rowリスト.A001) Then
                    If rowリスト.A001.Contains("002-225140-00") Then
                        lst抽出.Remove(rowリスト)
                    End If
                End If
            Next

            ' An empty list resets the method, so the stages below do not treat an earlier method
            ' as a decision.
            If lst抽出.Count = 0 Then
                str候補決定方法 = ""
            End If
            'コード一致を除き
            'ブロックの場合 調整
            If (strMode = "自動積み上げ") And lst抽出.Count = 1 AndAlso
                lst抽出(0).A001.Contains("B3K") AndAlso
                StrConv(skDic.ValueGet(_dic設定, "ParentA012", ""), VbStrConv.Wide).Contains("ブロック") And
            StrConv(skDic.ValueGet(_dic設定, "ParentA012", ""), VbStrConv.Wide).Contains("再利用") AndAlso
                StrConv(lst抽出(0).名称, VbStrConv.Wide).Contains("ブロック") Then
                ' For a B3K candidate with a ブロック name, where ParentA012 contains both ブロック and
                ' 再利用 after conversion to full-width, the candidate is kept only if its name
                ' contains one of these four words. "歩車道ブロック" is kept and a name with none of them
                ' is cleared.
                Dim lst工種 As String() = {"基礎", "歩車道", "地先", "笠"}
                Dim b工種有り As Boolean = False
                For Each w工種 In lst工種
                    If lst抽出(0).名称.Contains(w工種) Then
                        b工種有り = True
                    End If
                Next
                If Not b工種有り Then
                    lst抽出.Clear()
                End If
            End If
            'コード一致を除き
            If strMode <> "自動積み上げ" AndAlso
            Not String.IsNullOrWhiteSpace(_A004) AndAlso Not _A004.StartsWith("特") AndAlso
            strPdfコード.Trim() <> _A004 Then
                '単価表コードがPDFコードと異なる場合
                '前処理 広島市PDFの場合 PDFコードは参考に過ぎないため。
                If IsNothing(_A004) OrElse
                                                _A004.Trim <> "広島市" AndAlso
                                               _A004.Trim <> "広島市市場単価" AndAlso
                                         _A004.Trim <> "広島市施工P材料" AndAlso
                                         _A004.Trim <> "広島市下水" AndAlso
                                    _A004.Trim <> "広島市下水市場単価" AndAlso
                                    _A004.Trim <> "広島市土木" AndAlso
                                    _A004.Trim <> "広島市水道" Then
                    ' Outside automatic mode, _A004 is non-blank, does not start with "特", differs
                    ' from the trimmed PDF code and is none of the listed names. In that case the
                    ' search becomes a code search: the PDF code is cleared locally and in M900.
                    ' _A004 "ABC1" and A011 "X" give "ABC1 X". The prefix is skipped when the
                    ' first two characters occur within "BZ DZ IZ HZ".
                    strMode = "コード検索"
                    strPdfコード = ""
                    _dic設定("M900") = skData.PrmSet(_dic設定("M900"), "pdfｺｰﾄﾞ=")
                    If _A004.Length > 2 AndAlso Not "BZ DZ IZ HZ".Contains(_A004.Substring(0, 2)) Then
                        _dic設定("A011") = _A004 & " " & _dic設定("A011")
                    End If
                End If

            End If

            ' The final master search runs for code search, 設計書自動読込 and 自動積み上げ unless the method
            ' is コード一致. strMode may have become コード検索 just above.
            If (strMode = "コード検索" Or strMode = "設計書自動読込" Or strMode = "自動積み上げ") AndAlso str候補決定方法 <> "コード一致" Then
                'コード検索
                If strMode = "自動積み上げ" Then
                    'kiniritの初期値の上書き
                    skDic.ValueSet(_dic設定, "対象データ", "単価表")
                    skDic.ValueSet(_dic設定, "検索方法", "キーワード分解")
                End If
                ' The method is stored under 候補決定方法 in _dic設定 before the HK_検索 calls below receive
                ' it.
                skDic.ValueSet(_dic設定, "候補決定方法", str候補決定方法)
                Dim lst対象データ1 As String() = Split(_dic設定("対象データ"), ",")
                For Each tex1 In lst抽出
                Next
                ' For a decided method, the first candidate's leading letter extends 対象データ, and
                ' each entry is added only once. 対象データ "単価表" with a "D…" code becomes "単価表,基礎単価".
                ' Codes shorter than 2 characters skip this block.
                If (str候補決定方法 = "金入DB参照" Or str候補決定方法 = "条件突合" Or str候補決定方法 = "構成比" Or
            str候補決定方法 = "条件選択値検索") AndAlso lst抽出.Count > 0 AndAlso lst抽出(0).A001.Length > 1 Then
                    Select Case lst抽出(0).A001.Substring(0, 1).ToUpper
                        Case "B"
                            If _dic設定("対象データ").contains("単価表") = False Then
                                _dic設定("対象データ") &= ",単価表"
                            End If
                        Case "D"
                            If _dic設定("対象データ").contains("基礎単価") = False Then
                                _dic設定("対象データ") &= ",基礎単価"
                            End If
                    End Select
                    '金入データベース参照　出力
                    If str候補決定方法 = "金入DB参照" OrElse str候補決定方法 = "構成比" OrElse
                        String.IsNullOrWhiteSpace(skData.PrmGet(_dic設定("M900"), "pdfｺｰﾄﾞ")) Then
                        ' All candidate codes are joined with ":" into 金入コード, so "B1" and "B2"
                        ' give "B1:B2".
                        Dim str金入コード As String = ""
                        For Each recキーワード抽出 In lst抽出
                            If Not String.IsNullOrWhiteSpace(str金入コード) Then
                                str金入コード &= ":"
                            End If
                            str金入コード &= recキーワード抽出.A001
                        Next
                        skDic.ValueSet(_dic設定, "金入コード", str金入コード)
                    End If
                    ' A011 and A012 in _dic設定 are cleared for every method except 金入DB参照, before
                    ' HK_検索 runs.
                    If str候補決定方法 <> "金入DB参照" Then
                        skDic.ValueSet(_dic設定, "A011", "")
                        skDic.ValueSet(_dic設定, "A012", "")
                    End If
                End If
                ' 検索範囲 is saved under 検索範囲Old and written back after the HK_検索 calls. Whatever
                ' value those calls leave in 検索範囲 is replaced by the saved one.
                skDic.ValueSet(dic設定, "検索範囲Old", skDic.ValueGet(dic設定, "検索範囲", ""))
                If strMode = "自動積み上げ" AndAlso lst抽出.Count = 1 Then
                    skDic.ValueSet(_dic設定, "検索モード", "自動計上コード検索")
                Else
                    skDic.ValueSet(_dic設定, "検索モード", "")
                End If
                Dim lst歩掛優先順位2 As New List(Of KensakuTaisyoMeisai_Model)
                Dim lst総数 As New List(Of KensakuTaisyoMeisai_Model)
                ' For 新検索 with 金入DB参照, HK_検索 runs twice: first with 金入コード set, then with it
                ' blanked. The second result (lst総数) later supplies extra rows, so blanking must
                ' happen between the two calls.
                If skDic.ValueGet(_dic設定, "検索画面", "") = "新検索" AndAlso str候補決定方法 = "金入DB参照" Then
                    lst歩掛優先順位2 = HK_検索(strMasterID, _dic設定, str処理内容)
                    skDic.ValueSet(_dic設定, "金入コード", "")
                    lst総数 = HK_検索(strMasterID, _dic設定, str処理内容)
                Else
                    lst歩掛優先順位2 = HK_検索(strMasterID, _dic設定, str処理内容)
                End If
                skDic.ValueSet(dic設定, "検索範囲", skDic.ValueGet(dic設定, "検索範囲Old", ""))
                ' When a 施工P list exists, registration is not manual and pdf名称 is present, the
                ' master hits are filtered. If pdf明細区分 is 施工Ｐ, hits missing from the list are
                ' removed. Otherwise only B3 codes longer than 3 characters are removed. Iterating
                ' backwards keeps indexes valid while removing.
                If Not IsNothing(_dic設定("施工P一覧")) AndAlso
                _dic設定("キーワード登録方法") <> "手入力" AndAlso
                Not String.IsNullOrWhiteSpace(skData.PrmGet(_dic設定("M900"), "pdf名称")) Then
                    Dim dic施工P As Dictionary(Of String, String) = _dic設定("施工P一覧")
                    For i = lst歩掛優先順位2.Count - 1 To 0 Step -1
                        If skDic.ValueGet(_dic設定, "pdf明細区分", "") = "施工Ｐ" AndAlso Not dic施工P.ContainsKey(lst歩掛優先順位2(i).A010) Then
                            lst歩掛優先順位2.Remove(lst歩掛優先順位2(i))
                        Else
                            If lst歩掛優先順位2(i).A010.Length > 3 AndAlso lst歩掛優先順位2(i).A010.StartsWith("B3") AndAlso Not dic施工P.ContainsKey(lst歩掛優先順位2(i).A010) Then
                                lst歩掛優先順位2.Remove(lst歩掛優先順位2(i))
                            End If
                        End If
                    Next
                End If

                ' A ratio decision confirmed by a single master hit with the same code clears the
                ' candidates and gives the hit 5000 points. The Else branch below then rebuilds it
                ' from that hit, keeping the 5000.
                If (strMode = "設計書自動読込" Or strMode = "自動積み上げ") AndAlso str候補決定方法 = "構成比" AndAlso lst歩掛優先順位2.Count = 1 Then
                    Dim bEqual As Boolean = False
                    For Each rec構成比 In lst抽出
                        If rec構成比.A001 = lst歩掛優先順位2(0).A010 Then
                            bEqual = True
                        End If
                    Next
                    If bEqual Then
                        lst抽出.Clear()
                        lst歩掛優先順位2(0).予備2 &= "構成比または発注者ｺｰﾄﾞによる照合"
                        lst歩掛優先順位2(0).ポイント = 5000
                    End If
                End If
                ' In automatic mode, a single decided candidate whose code equals the first master
                ' hit makes every hit the result. Each hit is marked as decided by the program,
                ' given 5000 points, and has its original name, spec and unit taken from its M900.
                If strMode = "自動積み上げ" AndAlso (str候補決定方法 = "条件突合" Or str候補決定方法 = "構成比" Or
                str候補決定方法 = "条件選択値検索") AndAlso lst抽出.Count = 1 AndAlso lst歩掛優先順位2.Count > 0 AndAlso
                   lst歩掛優先順位2(0).A010 = lst抽出(0).A001 Then
                    '手入力以外で、既単価に固有で決定されている場合
                    If lst歩掛優先順位2.Count > 0 Then
                        For Each rec In lst歩掛優先順位2
                            rec.予備2 = "判定方法=プログラムによる判定;" & rec.予備2
                            ' 名称_規格 "A[:]B" gives 名称_org "A" and 規格_org "B". Without the separator
                            ' only 名称_org is set.
                            rec.名称_org = Split(skData.PrmGet(rec.M900, "名称_規格"), "[:]")(0)
                            If Split(skData.PrmGet(rec.M900, "名称_規格"), "[:]").Count = 2 Then
                                rec.規格_org = Split(skData.PrmGet(rec.M900, "名称_規格"), "[:]")(1)
                            End If
                            rec.単位_org = skData.PrmGet(rec.M900, "単位")
                            rec.ポイント = 5000
                            ' 新検索 keeps the hit's L001 and L002. The other screen resets all three
                            ' L fields to -1.
                            If skDic.ValueGet(_dic設定, "検索画面", "") = "新検索" Then
                                rec.L000 = CStr(-1)
                                rec.L001 = rec.L001
                                rec.L002 = rec.L002
                            Else
                                rec.L000 = CStr(-1)
                                rec.L001 = CStr(-1)
                                rec.L002 = CStr(-1)
                            End If
                        Next
                        lst抽出 = lst歩掛優先順位2
                    End If
                Else
                    '手入力または複数候補がある場合　金入DB以外はバグの範囲
                    If lst歩掛優先順位2.Count > 0 Then
                        ' Otherwise each master hit becomes a new record with A001 and ユーザーID set
                        ' from A010. 新検索 keeps L001 and L002. 金入DB参照 keeps L000 to L002 unless
                        ' automatic posting is disabled in automatic mode. All other cases set
                        ' them to -1.
                        Dim lst優先順位 As New List(Of KensakuTaisyoMeisai_Model)
                        Dim dir優先順位キー As New Dictionary(Of String, String)
                        For Each rec歩掛優先順位検索 In lst歩掛優先順位2
                            Dim rec優先順位 As New KensakuTaisyoMeisai_Model
                            rec優先順位.A001 = rec歩掛優先順位検索.A010
                            rec優先順位.ユーザーID = rec歩掛優先順位検索.A010

                            If skDic.ValueGet(_dic設定, "検索画面", "") = "新検索" Then
                                rec優先順位.L000 = CStr(-1)
                                rec優先順位.L001 = rec歩掛優先順位検索.L001
                                rec優先順位.L002 = rec歩掛優先順位検索.L002
                            ElseIf str候補決定方法 = "金入DB参照" Then
                                If strMode = "自動積み上げ" AndAlso str自動計上設定 = "有効にしない" Then
                                    rec優先順位.L000 = CStr(-1)
                                    rec優先順位.L001 = CStr(-1)
                                    rec優先順位.L002 = CStr(-1)
                                Else
                                    rec優先順位.L000 = rec歩掛優先順位検索.L000
                                    rec優先順位.L001 = rec歩掛優先順位検索.L001
                                    rec優先順位.L002 = rec歩掛優先順位検索.L002
                                End If
                            Else
                                rec優先順位.L000 = CStr(-1)
                                rec優先順位.L001 = CStr(-1)
                                rec優先順位.L002 = CStr(-1)
                            End If
                            rec優先順位.D000 = rec歩掛優先順位検索.D000
                            rec優先順位.D001 = rec歩掛優先順位検索.D001
                            rec優先順位.A006 = rec歩掛優先順位検索.A006
                            rec優先順位.A007 = rec歩掛優先順位検索.A007
                            rec優先順位.A008 = rec歩掛優先順位検索.A008
                            rec優先順位.DicItiran = skData.PrmSet(rec優先順位.DicItiran, "階層=" & skData.PrmGet(rec歩掛優先順位検索.M900, "階層"))
                            rec優先順位.M900 = rec歩掛優先順位検索.M900
                            rec優先順位.歩掛年度 = _dic設定("歩掛年月")
                            rec優先順位.名称_org = Split(skData.PrmGet(rec歩掛優先順位検索.M900, "名称_規格"), "[:]")(0)
                            If Split(skData.PrmGet(rec歩掛優先順位検索.M900, "名称_規格"), "[:]").Count = 2 Then
                                rec優先順位.規格_org = Split(skData.PrmGet(rec歩掛優先順位検索.M900, "名称_規格"), "[:]")(1)
                            End If
                            rec優先順位.単位_org = skData.PrmGet(rec歩掛優先順位検索.M900, "単位")
                            rec優先順位.pdfコード = rec歩掛優先順位検索.pdfコード
                            If Not String.IsNullOrWhiteSpace(rec歩掛優先順位検索.名称) Then
                                rec優先順位.名称 = rec歩掛優先順位検索.名称
                            End If


                            ' For 条件突合, the points and 予備2 come from the candidate with the same
                            ' code.
                            If str候補決定方法 = "条件突合" Then
                                For Each recキーワード抽出 In lst抽出
                                    If recキーワード抽出.A001 = rec優先順位.A001 Then
                                        rec優先順位.ポイント = recキーワード抽出.ポイント
                                        rec優先順位.予備2 = recキーワード抽出.予備2
                                        Exit For
                                    End If
                                Next
                            ElseIf str候補決定方法 = "金入DB参照" Then
                                ' For 金入DB参照, the candidate with the same code supplies the PDF
                                ' name, unit, points and 予備2. The Exit For below stops there when
                                ' automatic posting is blank or disabled in automatic mode.
                                ' Otherwise the name, spec, unit and L fields are copied too. Zero
                                ' points fall back to the master hit's points.
                                For Each recキーワード抽出 In lst抽出
                                    If recキーワード抽出.A001 = rec優先順位.A001 Then
                                        rec優先順位.名称_org = recキーワード抽出.pdf名称
                                        rec優先順位.単位_org = recキーワード抽出.pdf単位
                                        rec優先順位.ポイント = recキーワード抽出.ポイント
                                        rec優先順位.予備2 = recキーワード抽出.予備2
                                        If strMode = "自動積み上げ" AndAlso (String.IsNullOrWhiteSpace(str自動計上設定) OrElse str自動計上設定 = "有効にしない") Then
                                            Exit For
                                        End If
                                        rec優先順位.名称_org = recキーワード抽出.名称
                                        rec優先順位.規格_org = recキーワード抽出.規格
                                        rec優先順位.単位_org = recキーワード抽出.単位
                                        rec優先順位.L000 = recキーワード抽出.L000
                                        rec優先順位.L001 = recキーワード抽出.L001
                                        rec優先順位.L002 = recキーワード抽出.L002
                                        rec優先順位.L003 = recキーワード抽出.L003
                                        Exit For
                                    End If
                                Next
                                If rec優先順位.ポイント = 0 Then
                                    rec優先順位.ポイント = rec歩掛優先順位検索.ポイント
                                End If
                            Else
                                ' For other methods the master hit's points are used. A trailing
                                ' space is added to the hit's 予備2 before it is appended below.
                                rec優先順位.ポイント = rec歩掛優先順位検索.ポイント
                                If Not String.IsNullOrWhiteSpace(rec歩掛優先順位検索.予備2) Then
                                    rec歩掛優先順位検索.予備2 &= " "
                                End If
                            End If
                            If Not IsNothing(rec歩掛優先順位検索.pdfコード) AndAlso
                          String.IsNullOrWhiteSpace(rec歩掛優先順位検索.pdfコード) Then
                                rec優先順位.予備2 &= rec歩掛優先順位検索.予備2 & strRec.Trim & "マスター検索　階層=" & skData.PrmGet(rec歩掛優先順位検索.M900, "階層")
                            Else
                                rec優先順位.予備2 &= rec歩掛優先順位検索.予備2 & rec歩掛優先順位検索.A010 & "【" & strRec.Trim & "マスター検索】階層=" & skData.PrmGet(rec歩掛優先順位検索.M900, "階層")
                            End If
                            lst優先順位.Add(rec優先順位)
                            ' The hit codes are collected so that candidates not found by the
                            ' master search are appended afterwards unchanged. If several hits
                            ' share a code, each is still added to the result.
                            If Not dir優先順位キー.ContainsKey(rec優先順位.A001) Then
                                dir優先順位キー.Add(rec優先順位.A001, "")
                            End If
                        Next
                        For Each recPoint4000 In lst抽出
                            If Not dir優先順位キー.ContainsKey(recPoint4000.A001) Then
                                lst優先順位.Add(recPoint4000)
                            End If
                        Next
                        lst抽出 = lst優先順位
                        ' The rows from the second HK_検索 call not already in the result are
                        ' appended as new records. They have L fields of -1 and keep the master
                        ' hit's points.
                        If lst総数.Count > 0 Then
                            Dim dic優先順位総数 As New Dictionary(Of String, String)
                            For Each rec歩掛優先順位検索 In lst抽出
                                skDic.ValueSet(dic優先順位総数, rec歩掛優先順位検索.A001, "")
                            Next
                            For Each rec歩掛検索総数 In lst総数
                                If Not dic優先順位総数.ContainsKey(rec歩掛検索総数.A010) Then
                                    Dim rec優先順位總数 As New KensakuTaisyoMeisai_Model
                                    rec優先順位總数.A001 = rec歩掛検索総数.A010
                                    rec優先順位總数.ユーザーID = rec歩掛検索総数.A010

                                    rec優先順位總数.L000 = CStr(-1)
                                    rec優先順位總数.L001 = CStr(-1)
                                    rec優先順位總数.L002 = CStr(-1)
                                    rec優先順位總数.A006 = rec歩掛検索総数.A006
                                    rec優先順位總数.A007 = rec歩掛検索総数.A007
                                    rec優先順位總数.A008 = rec歩掛検索総数.A008
                                    rec優先順位總数.DicItiran = skData.PrmSet(rec優先順位總数.DicItiran, "階層=" & skData.PrmGet(rec歩掛検索総数.M900, "階層"))
                                    rec優先順位總数.M900 = rec歩掛検索総数.M900
                                    rec優先順位總数.歩掛年度 = _dic設定("歩掛年月")
                                    rec優先順位總数.名称_org = Split(skData.PrmGet(rec歩掛検索総数.M900, "名称_規格"), "[:]")(0)
                                    If Split(skData.PrmGet(rec歩掛検索総数.M900, "名称_規格"), "[:]").Count = 2 Then
                                        rec優先順位總数.規格_org = Split(skData.PrmGet(rec歩掛検索総数.M900, "名称_規格"), "[:]")(1)
                                    End If
                                    rec優先順位總数.単位_org = skData.PrmGet(rec歩掛検索総数.M900, "単位")
                                    rec優先順位總数.pdfコード = rec歩掛検索総数.pdfコード
                                    If Not String.IsNullOrWhiteSpace(rec歩掛検索総数.名称) Then
                                        rec優先順位總数.名称 = rec歩掛検索総数.名称
                                    End If
                                    rec優先順位總数.ポイント = rec歩掛検索総数.ポイント
                                    If Not String.IsNullOrWhiteSpace(rec歩掛検索総数.予備2) Then
                                        rec歩掛検索総数.予備2 &= " "
                                    End If
                                    lst抽出.Add(rec優先順位總数)
                                End If
                            Next
                        End If
                    End If
                End If
            End If
            ' The returned list may be empty, single or multiple. Only the stages above decide how
            ' many candidates it holds.
            Return lst抽出
        Catch ex As Exception
            ' Any exception is written to the event log and the file log and shown in a message
            ' box. Callers then receive the same empty list as for no match.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
            Return New List(Of KensakuTaisyoMeisai_Model)
        End Try
    End Function

End Class
