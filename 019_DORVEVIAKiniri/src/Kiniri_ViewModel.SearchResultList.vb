' Narrows a list of unit-price candidates down to the rows to display or auto-post for one
' estimate line, and provides helpers for parent-category checks, keyword matching and
' duplicate-code checks. Make_検索結果List resets every candidate's ポイント, drops hidden B3K rows, and
' scores the rest through ViewModel_Kensaku1 using rules that depend on strMode. In 自動積み上げ mode it
' may reject the whole line first, using exclusion names, units and keywords. Survivors are sorted
' by score, filtered by threshold, unit and 区分, and copied into the caller's display list with a
' boosted score. Make_dicA004 must run over the same list before CodeDoituCheck, because
' CodeDoituCheck reads the row indexes it records.
Imports System.Windows
Imports DalvoNor
Imports DalvoNor.Common
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports FenleTra
Imports FenleTra.Common
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex
Imports FenleTra.ViewModel
Imports FenleTra.WPF.Common

Partial Public Class Kiniri_ViewModel
    Implements IDisposable

    ''' <summary>
    ''' Scoring helper for this file: it supplies the 施工P name/price table and applies
    ''' TextChec_Aimai and TextChec_Iti, which add to each record's ポイント.
    ''' </summary>
    Private ViewModel_Kensaku1 As ViewModel_Kensaku
    ''' <summary>
    ''' Reads settings through ValueGet(dictionary, key, default), so a missing key yields the
    ''' default rather than an error.
    ''' </summary>
    Private skDic As FenleTra.Common.Dictionary

    ''' <summary>
    ''' Returns True when the search ran, including the early exit. It returns False when the 自動積み上げ
    ''' pre-checks reject the line or when an exception occurs. Passing records are appended to
    ''' lstTankahyoItiran_Hyoji, and reasons for inclusion or exclusion are appended to str処理内容.
    ''' </summary>
    Public Function Make_検索結果List(strMode As String, str発注者 As String, strM900 As String, strKosyu As String, strA011 As String,
                                      strA012 As String, strA014 As String, lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model),
                                      ByRef lstTankahyoItiran_Hyoji As List(Of KensakuTaisyoMeisai_Model), dic検索 As Dictionary(Of String, Object),
                                      dic設計書情報 As Dictionary(Of String, Object), intPdf名称等F As Integer,
                                      dic自動計上設定 As Dictionary(Of String, Object), ByRef str処理内容 As String,
                                      dic設定 As Dictionary(Of String, Object)) As Boolean
        Try
            ' When binary search is enabled, nothing is scored and the display list is left
            ' unchanged.
            If skDic.ValueGet(dic設定, "2分検索", "") = "有" Then Return True
            Dim strWork_A011 As String = ""
            strWork_A011 = strA011
            Dim strWork_A012 As String = ""
            strWork_A012 = strA012
            Dim strWork_A014 As String = ""
            strWork_A014 = strA014
            '単位　wide　鉄筋工の条件”不的知 φD13~L10mに対しては600ｍまでとする。”）を対象外にする対応

            strWork_A014 = skData.MojiSeiri_Itigenka_単位(strWork_A014)
            ' Scores from any earlier call are cleared so that the checks below start from zero on
            ' every record.
            For Each rec As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                rec.ポイント = 0
            Next

            ' For a 施工P detail type, the candidates are reduced to rows whose A001 begins with
            ' B3K. The comparison is done in wide form, so half-width and full-width spellings
            ' match.
            Dim p1 As String = skData.PrmGet(_M900, "pdf明細区分")
            If StrConv(p1, vbWide) = StrConv("施工P", vbWide) Then
                '2020.03.25 追加
                Dim lstWork As New List(Of KensakuTaisyoMeisai_Model)
                For Each rec As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                    If rec.A001 IsNot Nothing AndAlso rec.A001.StartsWith("B3K") Then lstWork.Add(rec)
                Next
                lstTankahyoItiran = lstWork.ToList
            End If

            '検索対照一覧をチェック
            '2020.02.10 追加
            '除外項目抽出
            Dim lstTankahyoItiran_wk As New List(Of KensakuTaisyoMeisai_Model)
            ' Builds a lookup of the 施工P names that actually have extracted prices. The loop below
            ' uses it to keep only those B3K rows.
            Dim p_施工P基準表Kyeword As String = CStr(skDic.ValueGet(_dic設定, "施工パッケージ基準名", ""))
            Dim dic_施工P_名称_単価 As Dictionary(Of String, String)
            dic_施工P_名称_単価 = ViewModel_Kensaku1.施工P_市場単価_一覧(p_施工P基準表Kyeword, str発注者, Nothing, dic設定)

            ' Records whose A001 is Nothing or empty are dropped, because VB's = Nothing test is
            ' true for both. A B3K row that is longer than three characters survives only if it is
            ' in the price lookup. Any other A001 passes unchanged.
            For Each rec As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                If rec.A001 = Nothing Then Continue For
                '隠された３K項目を除外する。施工パッケージ時は単価を抽出した項目のみ
                If rec.A001.Length > 3 AndAlso rec.A001.Substring(0, 3) = "B3K" Then
                    If dic_施工P_名称_単価.ContainsKey(rec.A001) = False Then Continue For
                End If

                lstTankahyoItiran_wk.Add(rec)
            Next

            lstTankahyoItiran = lstTankahyoItiran_wk.ToList


            ' Past-design mode skips every exclusion rule and scores only by fuzzy name and spec
            ' matching.
            If strMode = "過去の設計書" Then
                ViewModel_Kensaku1.TextChec_Aimai("名称", lstTankahyoItiran, strWork_A011, 3, 2)
                ViewModel_Kensaku1.TextChec_Aimai("規格", lstTankahyoItiran, strWork_A012, 1, 2)
            Else
                '積み上げ時には除外条件がある。
                '除外名称に入っている名称はポイントゼロとし、単価行の計上をしない。
                '除外名称⇒Make_検索結果Listがコールされる時、金入データベースに接続される前に設定されます。

                '名称が除外項目に入っているか判断
                Dim str明細条件 As String = skData.PrmGet(strM900, "pdf条件") ' rec.pdf条件
                ' The condition and detail-list values come from the strM900 parameter. The
                ' keyword check in auto-post mode reads them, and both are passed to the
                ' exact-match scorer.
                Dim str明細一覧 As String = skData.PrmGet(strM900, "pdf明細一覧") 'rec.pdf明細一覧

                ' Auto-post mode first decides whether this estimate line may be posted at all.
                ' int戻り becomes 1 at the first rule that rejects it, and later rules run only
                ' while it is still 0.
                If strMode = "自動積み上げ" Then
                    Dim strMeisyo As String = ""
                    Dim strKikaku As String = ""
                    Dim strTani As String = ""
                    Dim strJyoken As String = ""

                    ' Full-width bars are changed to ASCII so that every rule list can be split on
                    ' "|" below.
                    If dic自動計上設定.ContainsKey("金入データベースからの自動計上除外名称") Then
                        If String.IsNullOrWhiteSpace(dic自動計上設定("金入データベースからの自動計上除外名称")) = False Then
                            strMeisyo = Replace(dic自動計上設定("金入データベースからの自動計上除外名称"), "｜", "|")
                        End If
                    End If
                    If dic自動計上設定.ContainsKey("金入データベースからの自動計上その他条件") Then
                        If String.IsNullOrWhiteSpace(dic自動計上設定("金入データベースからの自動計上その他条件")) = False Then
                            ' The other-conditions setting holds several lines separated by [改行].
                            ' Each line starts with a tag that names the rule. For example,
                            ' "[指定の単位は計上しない]式|ｍ3" gives strTani = "式|ｍ3". If a tag appears more
                            ' than once, the later line wins.
                            Dim str自動計上その他条件 As String() = Split(Replace(dic自動計上設定("金入データベースからの自動計上その他条件"), "｜", "|"), "[改行]")
                            For Each str条件 In str自動計上その他条件
                                If str条件.IndexOf("[規格なしでも含める]") = 0 Then strKikaku = Replace(str条件, "[規格なしでも含める]", "")
                                If str条件.IndexOf("[指定の単位は計上しない]") = 0 Then strTani = Replace(str条件, "[指定の単位は計上しない]", "")
                                If str条件.IndexOf("[指定のキーワードを含む時は計上しない]") = 0 Then strJyoken = Replace(str条件, "[指定のキーワードを含む時は計上しない]", "")
                            Next
                        End If
                    End If
                    '金入_自動計上設定に設定が無い場合の設定
                    If String.IsNullOrWhiteSpace(strMeisyo) = True Then
                        ' Built-in defaults apply only when the setting left a rule empty. Select
                        ' Case True takes the first matching orderer, so 広島市 is tested before 広島県.
                        ' An orderer that matches nothing keeps an empty rule, and that rule's
                        ' check is then skipped.
                        Select Case True
                            Case str発注者.Contains("広島市")
                                strMeisyo = "コンクリート殻処分,アスファルト殻処分,残土等処分,交通誘導員,残土処分,基面整正,生コン人力打設,コンクリート工(人力打設),処分費,暗渠排水管,目地板,止水板"
                            Case str発注者.Contains("広島県")
                                strMeisyo = "コンクリート塊受入,アスファルト殻受入,投棄料"
                            Case str発注者.Contains("岡山")
                                strMeisyo = "再資源化処理場受入費,改良土,交通誘導員,処分費,受入費"
                        End Select
                    End If
                    If String.IsNullOrWhiteSpace(strTani) = True Then
                        Select Case True
                            Case str発注者.Contains("広島市")
                                strTani = "式"
                            Case str発注者.Contains("岡山")
                                strTani = "式"
                        End Select
                    End If
                    If String.IsNullOrWhiteSpace(strKikaku) = True Then
                        Select Case True
                            Case str発注者.Contains("広島市")
                                strKikaku = "管明示工"
                            Case str発注者.Contains("岡山")
                        End Select
                    End If
                    If String.IsNullOrWhiteSpace(strJyoken) = True Then
                        Select Case True
                            Case str発注者.Contains("広島市")
                            Case str発注者.Contains("岡山")
                                strJyoken = "算出単位数量"
                        End Select
                    End If
                    ' The name exclusion runs first. It is the only rejection that records its
                    ' reason in str処理内容.
                    Dim int戻り As Integer = 0   '除外名称に入っていたらプラス１
                    If int戻り = 0 Then
                        If String.IsNullOrWhiteSpace(strMeisyo) = False Then
                            int戻り = Me.Make_検索結果List_除外チェック(strMeisyo, strWork_A011, str処理内容)
                        End If
                    End If


                    '規格の無い項目で、自動計上項目リストに無いものは自動計上しない。
                    If int戻り = 0 AndAlso String.IsNullOrWhiteSpace(strWork_A012) Then
                        ' A line with no spec is rejected unless its name exactly equals one of
                        ' the listed names. If strKikaku is empty, Split returns a single empty
                        ' token, nothing can match, and so every spec-less line is rejected.
                        Dim s As String() = Split(strKikaku, "|")
                        int戻り = 1
                        For Each strKikakuAuto In s
                            If String.IsNullOrWhiteSpace(strKikakuAuto) = False And strKikakuAuto = strWork_A011 Then
                                int戻り = 0
                                str処理内容 += ";規格なしチェック=" & "[" & strWork_A011 & "]は、規格が無い時も自動計上リストに含まれます。。規格が無くても自動対象に含めるリスト⇒" & strKikaku
                                Exit For
                            End If
                        Next
                    End If

                    '単位が除外項目に入っているか判断
                    If int戻り = 0 And String.IsNullOrWhiteSpace(strTani) = False Then
                        ' A line whose unit equals a listed unit is rejected. Both sides are
                        ' trimmed and widened, so "m" and "ｍ" count as the same unit.
                        Dim str明細条件_s As String() = Split(strTani, "|")
                        For Each strTanisub In str明細条件_s
                            If strWork_A014 IsNot Nothing AndAlso StrConv(strWork_A014.Trim, vbWide) = StrConv(strTanisub.Trim, vbWide) Then
                                int戻り = 1
                                Exit For
                            End If
                        Next
                    End If
                    '明細一覧が除外項目に入っているか判断(岡山)
                    If int戻り = 0 And String.IsNullOrWhiteSpace(strJyoken) = False Then
                        ' This is a containment test, not an equality test. For example, the
                        ' default keyword 算出単位数量 rejects any line whose condition text contains it
                        ' anywhere.
                        Dim s_strJyoken As String() = Split(strJyoken, "|")
                        For Each str条件結合 In s_strJyoken
                            If String.IsNullOrWhiteSpace(str条件結合) = False AndAlso StrConv(str明細条件.Trim, vbWide).Contains(StrConv(str条件結合.Trim, vbWide)) Then
                                int戻り = 1
                                Exit For
                            End If
                        Next
                    End If
                    '明細一覧が除外項目に入っているか判断(広島市)
                    '明細一覧で除外は行わず、金入にて単価行追加の時、対象のキーワードを含む場合、追加を行わない。
                    Select Case True
                        Case str発注者.Contains("広島市")
                        Case str発注者.Contains("岡山")
                    End Select

                    ' Only a line that passed every check is scored against the candidates, by
                    ' name, spec, condition and detail list.
                    If int戻り = 0 Then
                        '検索結果対象取得
                        ViewModel_Kensaku1.TextChec_Iti("名称　規格　条件　明細一覧", lstTankahyoItiran, strWork_A011, strWork_A012, str明細条件, str明細一覧, 250, str処理内容)
                    Else
                        ' A rejected line returns False before the display list is touched.
                        Return False
                    End If
                Else
                    '検索結果対象取得
                    '広島土木の場合はA0012と名称検索
                    Dim strNamesyou As String = skData.KeywordHenkanToKey(strWork_A011)
                    ' In every other mode the name is converted with KeywordHenkanToKey before
                    ' exact matching. Spec then goes only through the fuzzy check labelled
                    ' ポイント0は対象外.
                    ViewModel_Kensaku1.TextChec_Iti("名称", lstTankahyoItiran, strNamesyou, "", "", "", 100, str処理内容)
                    '広島土木は規格を見ない。 
                    '2020.01.25
                    ViewModel_Kensaku1.TextChec_Aimai("ポイント0は対象外", lstTankahyoItiran, skData.KeywordHenkanToKey(strWork_A012), 1, 2)
                End If
            End If

            ' Sorting puts the highest scores first. The display list keeps this order, and the
            ' duplicate check below keeps the first, highest-scoring row for each A001.
            lstTankahyoItiran = lstTankahyoItiran.OrderByDescending(Function(a) a.ポイント).ToList

            Dim i_Hyoji件数 As Integer = 0

            Dim dicHyoji As New Dictionary(Of String, Object)

            ' Candidates below 1 point are discarded in every mode. Auto-post mode also discards
            ' anything below 1000.
            For Each rec As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                '0はNGリスト
                '2024.02.21
                If rec.ポイント < 1 Or (strMode = "自動積み上げ" And rec.ポイント < 1000) Then Continue For

                ' A new record is built so that the blanking done below changes only the display
                ' entry. Note that its pdf規格, pdf名称 and pdf単位 are taken from the _org fields, not
                ' from the source record's pdf fields.
                Dim rec_Hyoji As New KensakuTaisyoMeisai_Model

                rec_Hyoji.A001 = rec.A001
                rec_Hyoji.A006 = rec.A006
                rec_Hyoji.A007 = rec.A007
                rec_Hyoji.A008 = rec.A008
                rec_Hyoji.A010 = rec.A010
                rec_Hyoji.D000 = rec.D000
                rec_Hyoji.D001 = rec.D001
                rec_Hyoji.DicItiran = rec.DicItiran
                rec_Hyoji.I020 = rec.I020
                rec_Hyoji.L000 = rec.L000
                rec_Hyoji.L001 = rec.L001
                rec_Hyoji.L002 = rec.L002
                rec_Hyoji.L003 = rec.L003
                rec_Hyoji.M900 = rec.M900
                rec_Hyoji.pdfコード = rec.pdfコード
                rec_Hyoji.PDFファイル名 = rec.PDFファイル名
                rec_Hyoji.pdf規格 = rec.規格_org
                rec_Hyoji.pdf条件 = rec.pdf条件
                rec_Hyoji.pdf名称 = rec.名称_org
                rec_Hyoji.pdf単位 = rec.単位_org
                rec_Hyoji.pdf明細一覧 = rec.pdf明細一覧
                rec_Hyoji.キーワード_経費明細_最低制限価格_調整変数 = rec.キーワード_経費明細_最低制限価格_調整変数
                rec_Hyoji.システムコード = rec.システムコード
                rec_Hyoji.ページ番号 = rec.ページ番号
                rec_Hyoji.ポイント = rec.ポイント
                rec_Hyoji.ユーザーID = rec.ユーザーID
                rec_Hyoji.階層名 = rec.階層名
                rec_Hyoji.規格 = rec.規格
                rec_Hyoji.規格_org = rec.規格_org
                rec_Hyoji.規格計算式 = rec.規格計算式
                rec_Hyoji.区分 = rec.区分
                rec_Hyoji.工事名 = rec.工事名
                rec_Hyoji.工種 = rec.工種
                rec_Hyoji.施工場所 = rec.施工場所
                rec_Hyoji.条件 = rec.条件
                rec_Hyoji.数量 = rec.数量
                rec_Hyoji.数量計算式 = rec.数量計算式
                rec_Hyoji.単位 = rec.単位
                rec_Hyoji.単位_org = rec.単位_org
                rec_Hyoji.単位計算式 = rec.単位計算式
                rec_Hyoji.単価 = rec.単価
                rec_Hyoji.単価計算式 = rec.単価計算式
                rec_Hyoji.単価世代 = rec.単価世代
                rec_Hyoji.発注者 = rec.発注者
                rec_Hyoji.発注者コード = rec.発注者コード
                rec_Hyoji.備考 = rec.備考
                rec_Hyoji.表題数量 = rec.表題数量
                rec_Hyoji.歩掛年度 = rec.歩掛年度
                rec_Hyoji.名称 = rec.名称
                rec_Hyoji.名称_org = rec.名称_org
                rec_Hyoji.名称計算式 = rec.名称計算式
                rec_Hyoji.予備2 = rec.予備2


                ' In auto-read mode, rows whose 区分 is contained in "BDHI" stay in the list but
                ' have their position fields set to -1 and their name and spec blanked. This is a
                ' substring test, so a multi-letter 区分 such as "DH" also matches.
                If strMode = "設計書自動読込" Then
                    '対象外DチェックリストでD項目の場合、明細を非表示にする
                    If String.IsNullOrWhiteSpace(rec.区分) = False AndAlso "BDHI".Contains(rec.区分) Then
                        rec_Hyoji.L000 = -1
                        rec_Hyoji.L001 = -1
                        rec_Hyoji.L002 = -1
                        rec_Hyoji.名称 = ""
                        rec_Hyoji.名称_org = ""
                        rec_Hyoji.規格 = ""
                        rec_Hyoji.規格_org = ""
                    End If
                End If

                ' An absent unit is turned into an empty string so that the Trim calls in the unit
                ' test below cannot fail on Nothing.
                If IsNothing(strWork_A014) Then strWork_A014 = ""
                Dim i_dic検索件数 As Integer = dic設定.Count
                '件数を計算
                If String.IsNullOrWhiteSpace(rec.pdf単位) Then
                ElseIf StrConv(strWork_A014.Trim, vbWide) = StrConv(rec.pdf単位.Trim, vbWide) OrElse
                    StrConv(strWork_A014.Trim, vbWide) = StrConv(rec.単位.Trim, vbWide) OrElse
                    (String.IsNullOrWhiteSpace(strWork_A014) AndAlso
                    skDic.ValueGet(dic設定, "検索画面", "") = "新検索") Then
                Else
                    ' A candidate with no pdf単位 always passes. Otherwise the line's unit must
                    ' equal its pdf単位 or its 単位, compared after trimming and widening. The only
                    ' other way to pass is when the line has no unit and the search screen setting
                    ' is 新検索.
                    Continue For
                End If

                ' Auto-post mode never posts D or E rows.
                If strMode = "自動積み上げ" AndAlso String.IsNullOrWhiteSpace(rec.区分) = False AndAlso
                    (rec.区分 = "D" Or rec.区分 = "E") Then
                    Continue For
                End If
                ' Auto-read mode drops lump-sum (式) rows that have no user ID.
                If strMode = "設計書自動読込" And rec.単位 = "式" Then
                    If String.IsNullOrWhiteSpace(rec.ユーザーID) Then
                        Continue For
                    End If
                End If
                Dim VW2 As New Kiniri_ViewModel
                With rec_Hyoji
                    ' The display score is the raw score plus 4000, capped at 4800. For example,
                    ' 250 becomes 4250, and 1000 becomes 5000, which is capped to 4800.
                    .ポイント += 4000

                    If rec_Hyoji.ポイント > 4800 Then
                        rec_Hyoji.ポイント = 4800
                    End If

                    If strMode.Contains("自動積み上げ") Then
                        ' In auto-post modes the first row for each A001 wins. Because the list is
                        ' already sorted, that is the highest-scoring one, and later rows with the
                        ' same A001 are skipped.
                        If dicHyoji.ContainsKey(rec.A001) Then
                            '金入データベース検索の自動読込の時は、表示リストに重複する名称の単価行が含まれます。ここで対処する。
                            Continue For
                        End If
                        dicHyoji.Add(rec.A001, "")
                    End If
                    ' The caller must pass an existing list. Entries are appended to whatever it
                    ' already holds.
                    lstTankahyoItiran_Hyoji.Add(rec_Hyoji)
                    i_Hyoji件数 += 1
                End With
            Next
            Make_検索結果List = True
        Catch ex As Exception
            ' Any failure is shown to the user, written to both the event log and the file log,
            ' and reported as False.
            MessageBox.Show("Make_検索結果List の作成に失敗しました　" & ex.Message)

            Me.myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me.myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Make_検索結果List = False
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 when strMeisyo contains any "|"-separated token of strJogaiMeisyo as a substring,
    ''' and 0 otherwise. For example, with the list "処分費|受入費", the name 残土処分費 returns 1.
    ''' </summary>
    Private Function Make_検索結果List_除外チェック(strJogaiMeisyo As String, strMeisyo As String, ByRef str処理内容 As String) As Integer
        Try
            Dim int As Integer = 0
            '除外名称処理⇒
            If String.IsNullOrWhiteSpace(strJogaiMeisyo) = False Then
                Dim s As String() = Split(strJogaiMeisyo, "|")
                For Each str As String In s
                    ' An empty token, for example from a trailing or doubled |, is skipped.
                    If String.IsNullOrEmpty(str) = False AndAlso strMeisyo.Contains(str) Then
                        int = 1
                        ' Messages are joined with ";" so that reasons from earlier checks in
                        ' str処理内容 are kept.
                        If String.IsNullOrWhiteSpace(str処理内容) = False Then str処理内容 += ";"
                        str処理内容 += "除外名称チェック=" & "[" & strMeisyo & "]は、自動計上をしないリストに含まれるため自動計上しません。除外するリスト⇒" & strJogaiMeisyo
                        Exit For
                    End If
                Next
            End If
            Return int
        Catch ex As Exception
            ' On an exception, such as strMeisyo being Nothing, the name is treated as not
            ' excluded.
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the record's parent row can be found and the parent's 区分 is neither B
    ''' nor J. Every failed lookup returns False, and most of them also show a message box.
    ''' </summary>
    Public Function OYaKubunHantei(rec As KensakuTaisyoMeisai_Model, dicTankahyoItiran_Taio As Dictionary(Of String, Integer), lstTankahyoItiran_All As List(Of KensakuTaisyoMeisai_Model), DicKaisoAll As Dictionary(Of String, Object)) As Boolean
        Try
            ' The record number and work name come from the record's own DicItiran. Only the text
            ' before the first tab of the work name is used as the key.
            Dim record_ID As Integer = skData.PrmGet(rec.DicItiran, "レコード番号")
            Dim KoujiName As String = Split(skData.PrmGet(rec.DicItiran, "工事名"), vbTab)(0)
            Dim _dicKaisou As New Dictionary(Of Integer, String)
            '改修する親レコードがあるか取得
            Dim Oya_RecID As Integer = 0
            Dim lstID As Integer = 0
            ' DicKaisoAll maps each work name to that work's hierarchy, keyed by record number. A
            ' work name with no hierarchy shows the name and stops.
            If DicKaisoAll.ContainsKey(KoujiName) = False Then
                MessageBox.Show("工事名=" & KoujiName)
                Return False
            End If
            _dicKaisou = DicKaisoAll(KoujiName)
            If _dicKaisou.ContainsKey(record_ID) = False Then Return False
            '先頭行以外の行であれば親id取得
            Oya_RecID = skData.PrmGet(_dicKaisou(record_ID), "親レコードID")
            '先頭行以外の行であれば親idをもとに工事名その単価をlstTankahyoItiran_Allから取得

            If dicTankahyoItiran_Taio.ContainsKey(CStr(Oya_RecID) & vbTab & KoujiName) = False Then
                MessageBox.Show(CStr(Oya_RecID) & vbTab & KoujiName)
                Return False
            End If
            ' dicTankahyoItiran_Taio maps "parentID<Tab>work name" to an index in
            ' lstTankahyoItiran_All. That index is where the parent row is found.
            lstID = dicTankahyoItiran_Taio(CStr(Oya_RecID) & vbTab & KoujiName)
            Dim str区分 As String = lstTankahyoItiran_All(lstID).区分
            If str区分 = "B" Or str区分 = "J" Then Return False
            Return True
        Catch ex As Exception
            MessageBox.Show("err3" & ex.Message)
            Me.myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me.myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Matches each space-separated word of TextBox_Text against strRec_Text after both are
    ''' widened. Full-width spaces also separate words. The count intF is ByRef and is increased by
    ''' at most 1 per call, so callers can add up results over several fields.
    ''' </summary>
    Private Function TextChec(blnAnd As Boolean, ByRef intF As Integer, TextBox_Text As String, strRec_Text As String) As Boolean
        Try
            Dim int_NojudgeCount As Integer = 0
            Dim int_Allsyozoku As Integer = 0

            Dim strFindtext As String = ""
            TextBox_Text = Replace(TextBox_Text, "　", " ")
            strRec_Text = StrConv(strRec_Text, vbWide)
            For Each strFindtext In Split(TextBox_Text, " ")
                strFindtext = StrConv(strFindtext, vbWide)
                If strFindtext <> "" And Trim(strRec_Text) <> "" Then
                    int_Allsyozoku += 1
                    If Trim(strFindtext) <> "" And strRec_Text.Contains(Trim(strFindtext)) Then
                        ' In OR mode the first word found scores and returns at once.
                        If blnAnd = False Then
                            intF += 1
                            Return True
                        Else
                            int_NojudgeCount += 1
                        End If
                    End If
                End If
            Next
            ' In AND mode, the call scores only if every non-empty word was found. For example,
            ' "コンクリート 打設" against コンクリート人力打設 gives 2 of 2 and adds 1. A blank record text counts
            ' no words, so it never scores.
            If int_NojudgeCount > 0 And int_NojudgeCount = int_Allsyozoku Then
                intF += 1
            End If
            ' True means only that no exception occurred. Whether a match was found is shown
            ' solely through intF.
            Return True
        Catch ex As Exception
            Me.myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me.myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function


    Public Function TextBlock_Kosyu_set(dic工種 As Dictionary(Of String, Boolean), ByRef strText As String) As String
        '============================================================
        '機能：選択されている工種名をスペース区切りで連結する。
        '============================================================
        strText = ""
        ' Keys are joined in the dictionary's enumeration order. If nothing is selected, the
        ' result is "".
        For Each kvp In dic工種
            If kvp.Value = True Then
                If strText <> "" Then
                    strText = strText & " " & kvp.Key
                Else
                    strText = kvp.Key
                End If
            End If
        Next
        Return strText
    End Function


    ''' <summary>
    ''' Returns False only when a row needs the duplicate-code check and ends up listed in
    ''' dicHyoWork. dicA004 must already have been filled by Make_dicA004 from this same list.
    ''' </summary>
    Public Function CodeDoituCheck(strCodeDoitu As String, lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model), intReckey As Integer, ByRef dicA004 As Dictionary(Of String, String), ByRef dicHyoWork As Dictionary(Of Integer, String), ByVal strMode As String) As Boolean
        Try
            ' A "true" setting in any letter case, or a 区分 contained in "ACEI", skips the check.
            ' Since String.Contains("") is true, an empty 区分 also skips it.
            If LCase(strCodeDoitu) = LCase("True") Or "ACEI".Contains(lstTankahyoItiran(intReckey).区分) Then
                Return True
            Else
                ' The key mirrors the one in Make_dicA004, including the fallback to
                ' ユーザーID.
                Dim str条件コード As String = skData.PrmGet(lstTankahyoItiran(intReckey).予備2, "ｺｰﾄﾞ_編集")
                If str条件コード = "" Then str条件コード = lstTankahyoItiran(intReckey).ユーザーID
                Dim str名称 As String = str条件コード & vbTab & lstTankahyoItiran(intReckey).名称
                If dicA004.ContainsKey(str名称) Then
                    Dim a2() As String = Split(dicA004(str名称), ",")
                    ' The check runs only when the code-and-name key is shared by more than one
                    ' row. For example, the value "2,5" gives two indexes.
                    If a2.Count > 1 Or "ACEI".Contains(lstTankahyoItiran(intReckey).区分) Then
                        ' CodeDouitu receives the row index, the sibling indexes and dicHyoWork. A
                        ' failure is only reported to the user, and the decision below still reads
                        ' dicHyoWork.
                        If CodeDouitu(intReckey, a2, dicHyoWork, lstTankahyoItiran) = False Then
                            MessageBox.Show("同一条件コードの照合に失敗しました。")
                        End If
                        If dicHyoWork.ContainsKey(intReckey) Then Return False
                    End If
                End If

            End If
            Return True
        Catch ex As Exception
            Me.myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me.myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Groups the row indexes of lstTankahyoItiran by the key "code&lt;Tab&gt;名称". The code is
    ''' ｺｰﾄﾞ_編集 from 予備2, or ユーザーID when that is empty.
    ''' </summary>
    Public Function Make_dicA004(lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model), ByRef dicA004 As Dictionary(Of String, String)) As Boolean
        Try
            For i = 0 To lstTankahyoItiran.Count - 1
                Dim str条件コード As String = skData.PrmGet(lstTankahyoItiran(i).予備2, "ｺｰﾄﾞ_編集")
                If str条件コード = "" Then str条件コード = lstTankahyoItiran(i).ユーザーID
                Dim str名称 As String = str条件コード & vbTab & lstTankahyoItiran(i).名称
                ' Indexes for a repeated key are joined with commas in list order. For example,
                ' rows 2 and 5 give "2,5". dicA004 is never cleared, so calling this twice on one
                ' dictionary repeats the indexes.
                If dicA004.ContainsKey(str名称) Then
                    dicA004(str名称) = dicA004(str名称) & "," & CStr(i)
                Else
                    dicA004.Add(str名称, CStr(i))
                End If
            Next
            ' If an exception occurs partway, the entries added before it remain in dicA004, and
            ' the result is False.
            Return True
        Catch ex As Exception
            Me.myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me.myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

End Class
