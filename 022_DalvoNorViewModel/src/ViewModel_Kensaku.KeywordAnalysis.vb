Imports DalvoNor.Model
Imports FenleTra.Common

Partial Public Class ViewModel_Kensaku

#Region ""
    ''' <summary>
    ''' Runs the keyword search in stages. It turns the row's name and spec into keyword entries,
    ''' splits multi-keyword input, and moves 夜/昼 words to the end. It then adds spec words tagged
    ''' "_規格", puts any A004 prefix first, searches (through a shared cache when allowed) and
    ''' converts the hits with dic階層All. str検索に使用したKeyWord receives the keywords actually used, and
    ''' Nothing is returned when analysis or any step fails.
    ''' </summary>
    Public Function 検索キーワード解析_検索実行(ByVal lst検索対象 As List(Of 検索対象),
                                    ByVal row_検索キーワード As Row_Select_検索キーワード,
                                    ByRef str検索に使用したKeyWord As String,
                                    ByVal dic設定 As Dictionary(Of String, Object),
                                    dic階層All As Dictionary(Of Integer, String)) As List(Of KensakuTaisyoMeisai_Model)
        Try
            ' The flag is written into the shared settings dictionary. 検索キーワードによる検索_完全一致 reads
            ' 公共建築 = "True" from there and then treats the count of 3000-point entries as 1.
            If skDic.ValueGet(dic設定, "階層優先順", "").contains("公共建築") = True Then
                skDic.ValueSet(dic設定, "公共建築", "True")
            End If  '公共建築   20200328


            Dim dic検索をかける文字列 As New Dictionary(Of String, String)

            '検索キーワード解析処理
            Dim str規格 As String = ""
            If Not IsNothing(row_検索キーワード.名称_規格) Then
                str規格 = row_検索キーワード.名称_規格
            Else
                str規格 = ""
            End If

            ''接頭字検索ワードがある場合の対応
            '----------------------------------------------------------
            Dim bln検索キーワード_A004_有り As Boolean = False      '接頭字検索ワードがある場合の対応　20201015
            ' The prefix is handled only when A004 is set, is non-blank and starts the name/spec
            ' text. Replace turns every occurrence into a space, not just the leading one, so
            ' "XY配管" with A004 "XY" becomes " 配管". The row itself is updated, so later steps see
            ' the text without the prefix until it is restored below.
            If dic設定.ContainsKey("A004") AndAlso
               Not (String.IsNullOrWhiteSpace(dic設定("A004"))) AndAlso
                   str規格.StartsWith(dic設定("A004")) Then

                bln検索キーワード_A004_有り = True
                str規格 = Replace(str規格, dic設定("A004"), " ")
                row_検索キーワード.名称_規格 = str規格
            End If
            '----------------------------------------------------------

            '文字列解析'add 20160706
            If 検索キーワード解析(StrConv(str規格, VbStrConv.Narrow),
                                dic検索をかける文字列,
                                dic設定, row_検索キーワード) = False Then Return Nothing

            StrConv(str規格, VbStrConv.Wide)

            '複数キーワードを対応'add 20160706
            If dic検索をかける文字列.Count > 1 Then
                ' Splits the first keyword around every other keyword so that its fragments become
                ' keywords too. For keys "鋼管継手" and "継手", the first becomes "鋼管 継手 ", and
                ' splitting adds "鋼管". Blank fragments and existing keys are skipped.
                Dim str複数KeyWord検索用 As String
                str複数KeyWord検索用 = dic検索をかける文字列.Keys(0)
                For i As Integer = 1 To dic検索をかける文字列.Count - 1
                    If Not (String.IsNullOrWhiteSpace(dic検索をかける文字列.Keys(i))) Then
                        str複数KeyWord検索用 = skData.skReplace(str複数KeyWord検索用, dic検索をかける文字列.Keys(i),
                                                            " " &
                                                            dic検索をかける文字列.Keys(i) &
                                                            " ")
                    End If
                Next
                Dim str複数KeyWords() As String =
                          Split(str複数KeyWord検索用, " ")
                For Each str As String In str複数KeyWords
                    If Not (String.IsNullOrWhiteSpace(str)) AndAlso
                       Not (dic検索をかける文字列.ContainsKey(str)) Then
                        dic検索をかける文字列.Add(str, "")
                    End If
                Next
            End If

            '夜、昼の検索キーワードが追加されているため、入れ替える'一番最後に追加する
            Dim dic検索をかける文字列_tmp As New Dictionary(Of String, String)
            ' Keys containing 夜 or 昼 are moved after all other keys, keeping the relative order
            ' within each group, so {"夜間","配管"} becomes {"配管","夜間"}. This relies on Dictionary
            ' enumerating in insertion order. Blank keys stay with the non-夜昼 group.
            Dim dic検索をかける文字列_夜昼 As New Dictionary(Of String, String)
            Dim dic検索をかける文字列_夜昼以外 As New Dictionary(Of String, String)
            skDic.dicCopy(dic検索をかける文字列_tmp, dic検索をかける文字列)
            For Each kvp In dic検索をかける文字列_tmp
                If Not (String.IsNullOrWhiteSpace(kvp.Key)) Then
                    If kvp.Key.Contains("夜") OrElse
                    kvp.Key.Contains("昼") Then
                        dic検索をかける文字列_夜昼.Add(kvp.Key, kvp.Value)
                    Else
                        dic検索をかける文字列_夜昼以外.Add(kvp.Key, kvp.Value)
                    End If
                Else
                    dic検索をかける文字列_夜昼以外.Add(kvp.Key, kvp.Value)
                End If
            Next
            For Each kvp In dic検索をかける文字列_夜昼
                dic検索をかける文字列_夜昼以外.Add(kvp.Key, kvp.Value)
            Next
            dic検索をかける文字列 = dic検索をかける文字列_夜昼以外
            '一番最後に追加する

            If Not (String.IsNullOrWhiteSpace(row_検索キーワード.規格)) Then
                Dim str規格検索 As String = row_検索キーワード.規格
                ' For H and J masters the spec text goes on without MojiSeiri_Itigenka
                ' normalization, and the unit-removal call here applies to str規格. Other masters
                ' normalize the spec with "検索 単位" before symbols are removed and the text is
                ' narrowed.
                If row_検索キーワード.マスター区分 = "H" OrElse
                   row_検索キーワード.マスター区分 = "J" Then
                    str規格 = MojiSeiri_Itigenka_単位削除(str規格)
                Else
                    str規格検索 = MojiSeiri_Itigenka(str規格検索, "検索 単位")
                End If
                str規格検索 = StrConv(記号除去_キーワード(str規格検索), VbStrConv.Narrow)
                Dim dic規格検索キーワード As New Dictionary(Of String, String)
                Dim dic規格キーワード解析後 As New Dictionary(Of String, String)
                str規格検索 = 検索キーワード_変換(str規格検索, dic設定, row_検索キーワード)
                ' Spec words are added under the word plus "_規格" with the value "規格", so they
                ' never collide with a name keyword of the same text and a repeated spec word is
                ' stored once. A failed spec analysis makes the whole method return Nothing.
                If 検索キーワード解析_sub(str規格検索, dic規格検索キーワード, dic設定, dic規格キーワード解析後) = False Then Return Nothing
                For Each kvp In dic規格キーワード解析後
                    If Not (String.IsNullOrWhiteSpace(kvp.Key)) Then
                        If Not (dic検索をかける文字列.ContainsKey(kvp.Key & "_規格")) Then
                            dic検索をかける文字列.Add(kvp.Key & "_規格", "規格")
                        End If
                    End If
                Next
            End If

            'BCD1001
            If bln検索キーワード_A004_有り = True Then
                row_検索キーワード.名称_規格 = dic設定("A004") & " " &
                                            row_検索キーワード.名称_規格
                Dim dic As New Dictionary(Of String, String)
                dic.Add(dic設定("A004"), " ")
                For Each kvp In dic検索をかける文字列
                    dic.Add(kvp.Key, kvp.Value)
                Next
                dic検索をかける文字列 = dic
            End If

            Dim lst検索対象st As New List(Of 検索対象)
            ' The 計算設定ID parameter is part of the cache key, so results cached under one setting
            ' are not reused under another.
            Dim str登録キーワード = skDic.valueGet2(Global_Variable.dicパラメータセンタ_優先順, "テーブルパラメータ[,]計算設定ID")
            ' T041 searches always run directly and never read or fill the cache.
            If Not IsNothing(row_検索キーワード.マスター区分) AndAlso
                row_検索キーワード.マスター区分 = "T041" Then
                lst検索対象st = 検索キーワードによる検索(row_検索キーワード, dic検索をかける文字列, lst検索対象, dic設定, dic階層All)
            Else
                'add 20160618
                Dim strDic検索対象_Cacheのキー As String = row_検索キーワード.コード
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.コード_元
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.名称_規格
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.名称_規格_元
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.単位
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.単位_元
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.マスター区分
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.歩掛年月日
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.発注者名
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.コード
                strDic検索対象_Cacheのキー &= "_" & row_検索キーワード.階層
                strDic検索対象_Cacheのキー &= "_" & str登録キーワード
                'add 20160618
                If Global_Variable.dic検索対象_Cache.ContainsKey(strDic検索対象_Cacheのキー) AndAlso
                   skDic.ValueGet(dic設定, "モード", "").trim <> "検索_2" Then
                    lst検索対象st = Global_Variable.dic検索対象_Cache(strDic検索対象_Cacheのキー)
                Else
                    lst検索対象st = 検索キーワードによる検索(row_検索キーワード, dic検索をかける文字列, lst検索対象, dic設定, dic階層All)
                    'add 200170525
                    If skDic.ValueGet(dic設定, "モード", "").trim <> "検索_2" AndAlso lst検索対象st.Count < 20 Then
                        Global_Variable.dic検索対象_Cache.Add(strDic検索対象_Cacheのキー, lst検索対象st)
                    End If
                End If
            End If

            Dim lstKensakuTaisyoMeisai = lst検索対象_to_lstKensakuTaisyoMeisai_階層変換対応版(lst検索対象st, dic階層All)

            ' Builds the display string from the final keys in order. Each key is narrowed and "@"
            ' is turned into "-", so a katakana dash marked as "＠" during analysis shows as "-"
            ' again; "_規格" suffixes remain.
            str検索に使用したKeyWord = "" '一覧への表示用
            For Each KeyValuePair In dic検索をかける文字列
                str検索に使用したKeyWord &= skData.skReplace(
                                                StrConv(KeyValuePair.Key, VbStrConv.Narrow),
                                                "@", "-") & " "
            Next

            Return lstKensakuTaisyoMeisai

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            ' Unlike the other public methods here, a failure is only logged and no message box is
            ' shown.
            Return Nothing
        End Try
    End Function
#End Region


    '検索キーワードの前処理
#Region "  Public Function 検索キーワード解析_検索実行_基礎単価(.."
    ''' <summary>
    ''' Filters a basic-price list by keyword. The keyword is analyzed only to report the words
    ''' used; the rows are filtered by ViewModel_マスター検索.検索エンジン_row_AND判定_基礎単価, which gets each row's
    ''' M900 and name and the raw keyword plus exclusions.
    ''' </summary>
    Public Function 検索キーワード解析_検索実行_基礎単価(ByVal lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model),
                                                       ByVal str除外キーワード As String,
                                                       ByVal strKeyWord As String,
                                                       ByRef str使用KeyWord As String,
                                                       ByVal dic設定 As Dictionary(Of String, Object),
                                                       row_検索キーワード As Row_Select_検索キーワード) As List(Of KensakuTaisyoMeisai_Model)

        Dim lstTankahyoItiran2 As New List(Of KensakuTaisyoMeisai_Model)
        Try
            Dim dicKeyWordAll As New Dictionary(Of String, String)
            ' An analysis failure returns Nothing, whereas an exception later on returns the rows
            ' collected so far.
            If 検索キーワード解析(strKeyWord, dicKeyWordAll,
                                  dic設定,
                                  row_検索キーワード) = False Then Return Nothing
            Dim objViewModel As New ViewModel_マスター検索
            Dim obj検索viewmodel As New ViewModel_Kensaku
            If Not (String.IsNullOrWhiteSpace(strKeyWord)) AndAlso
               Not (String.IsNullOrWhiteSpace(str除外キーワード)) Then
                Dim strExcept As String = ""
                Dim lstSTR除外キーワード() As String = Split(str除外キーワード.Replace("　", " "), " ")
                For Each str除外 As String In lstSTR除外キーワード
                    strExcept &= " -" & str除外
                Next
                strKeyWord &= strExcept
            End If
            ' A blank keyword returns the input list object itself, unfiltered.
            If Not (String.IsNullOrWhiteSpace(strKeyWord)) Then
                For Each row In lstTankahyoItiran
                    If objViewModel.検索エンジン_row_AND判定_基礎単価(row.M900, row.名称, "", "", strKeyWord, "", "") = True Then
                        lstTankahyoItiran2.Add(row)
                    End If
                Next
            Else
                lstTankahyoItiran2 = lstTankahyoItiran
            End If
            ' The reported keywords come from the analysis dictionary, so exclusion words never
            ' appear in them.
            str使用KeyWord = ""
            For Each KeyValuePair In dicKeyWordAll
                str使用KeyWord &= KeyValuePair.Key & " "
            Next

            Return lstTankahyoItiran2
        Catch ex As Exception
            System.Windows.MessageBox.Show("検索キーワード解析_検索実行_基礎単価　に失敗しました。➡" & ex.Message)
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return lstTankahyoItiran2
        End Try
    End Function
#End Region

#Region "キーワードの前処理 Public Function 検索キーワード解析(..."
    '文字列解析
    Public Function 検索キーワード解析(ByVal strKeyWord As String,
                                       ByRef dicKeyWordAll As Dictionary(Of String, String),
                                       ByVal dic設定 As Dictionary(Of String, Object),
                                       rec検索キーワード As Row_Select_検索キーワード) As Boolean

        Try
            ' A blank keyword succeeds without adding anything to dicKeyWordAll.
            If (String.IsNullOrWhiteSpace(strKeyWord)) Then Return True

            '文字列を取り出す
            Dim dicDic数値 As New Dictionary(Of String, String)

            ' H and J masters only have units removed. Other masters apply equivalent-keyword
            ' substitution to the narrow text, widen it, normalize it with "検索", then substitute
            ' again on the normalized text.
            If rec検索キーワード.マスター区分 = "H" OrElse rec検索キーワード.マスター区分 = "J" Then
                strKeyWord = MojiSeiri_Itigenka_単位削除(strKeyWord)
            Else
                If Not (String.IsNullOrWhiteSpace(strKeyWord)) Then
                    strKeyWord = set同等検索キーワード(StrConv(strKeyWord, VbStrConv.Narrow), rec検索キーワード)
                    strKeyWord = StrConv(strKeyWord, VbStrConv.Wide)
                End If

                strKeyWord = MojiSeiri_Itigenka(strKeyWord, "検索") 'add 20160621

                If Not (String.IsNullOrWhiteSpace(strKeyWord)) Then
                    strKeyWord = set同等検索キーワード(StrConv(strKeyWord, VbStrConv.Narrow), rec検索キーワード)
                End If

            End If
            'add 20170309 
            strKeyWord = 検索キーワード_変換(strKeyWord, dic設定, rec検索キーワード)

            'add 20170406
            Dim bolカタカナ As Boolean = False
            ' A full-width dash directly after a katakana character becomes "＠", so "ボ－ル" turns
            ' into "ボ＠ル". The length never changes, which keeps the loop bound valid, and i is at
            ' least 1 whenever the flag is set. The flag is recomputed from the current character,
            ' so in "ボ－－" only the first dash changes.
            For i As Integer = 0 To strKeyWord.Length - 1
                Dim str文字 As String = strKeyWord.Substring(i, 1)
                If bolカタカナ = True Then
                    If (str文字) = "－" Then
                        strKeyWord = strKeyWord.Substring(0, i - 1) &
                                        Replace(strKeyWord, "－", "＠", i, 1)
                    End If
                End If
                If (skData.IsKatakana(strKeyWord.Substring(i, 1), "")) Then
                    bolカタカナ = True
                Else
                    bolカタカナ = False
                End If
            Next

            ' For B masters, a spec containing 回目 is appended to both 名称_規格 and 名称 of the caller's
            ' row when the name/spec lacks it. strKeyWord is already built, so this affects only
            ' later uses of the row.
            If (rec検索キーワード.マスター区分 = "B") Then
                'BM_CHINTAI20161013
                If Not (String.IsNullOrWhiteSpace(rec検索キーワード.規格)) AndAlso
                    rec検索キーワード.規格.Contains("回目") AndAlso
                   Not (String.IsNullOrWhiteSpace(rec検索キーワード.名称_規格)) AndAlso
                   Not (rec検索キーワード.名称_規格.Contains("回目")) Then
                    rec検索キーワード.名称_規格 &= " " & rec検索キーワード.規格
                    rec検索キーワード.名称 &= " " & rec検索キーワード.規格
                End If
            End If

            ' Symbols are removed and the text is narrowed before analysis.
            strKeyWord = StrConv(記号除去_キーワード(strKeyWord), VbStrConv.Narrow)

            ' 再生, 修理 and 損耗 found in the keyword are seeded as preset keywords, so they join the
            ' key list that the sub method evaluates.
            If strKeyWord.Contains("再生") Then dicDic数値.Add("再生", "")               '20180709　追加
            If strKeyWord.Contains("修理") Then dicDic数値.Add("修理", "")
            If strKeyWord.Contains("損耗") Then dicDic数値.Add("損耗", "")

            検索キーワード解析_sub(strKeyWord,
                                  dicDic数値, dic設定, dicKeyWordAll)           '今回検索した文字列を返す
            Return True

        Catch ex As Exception
            ' Callers treat False as failure and return Nothing themselves.
            System.Windows.MessageBox.Show("検索キーワード解析　に失敗しました。" & ex.Message)
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Builds dicKeyWordAll from one keyword. The text is widened and uppercased, then handed with
    ''' dicKeyWord to HK_検索キーワード_set, and cleaned of unit letters and date tokens. Numbers and
    ''' letters are taken out of it, and each evaluation kind, in the configured order, adds its
    ''' words through 検索キーワード解析_dicKeyWordAll_Add.
    ''' </summary>
    Private Function 検索キーワード解析_sub(ByVal strKeyWord As String,
                                          ByVal dicKeyWord As Dictionary(Of String, String),
                                          ByVal dic設定 As Dictionary(Of String, Object),
                                          ByRef dicKeyWordAll As Dictionary(Of String, String)) As Boolean
        Try
            strKeyWord = StrConv(strKeyWord, VbStrConv.Wide)
            strKeyWord = StrConv(strKeyWord, VbStrConv.Uppercase)
            HK_検索キーワード_set("", strKeyWord, dicKeyWord)
            Dim str除外文字列 As String = ""

            ' Scanning from the end, a Ｃ or Ｖ whose preceding character passes IsNumeric is
            ' replaced by a full-width space, so "２００Ｖ" becomes "２００" followed by a space. Index 0
            ' is never tested, which keeps i - 1 in range.
            For i As Integer = strKeyWord.Length - 1 To 1 Step -1
                If strKeyWord.Substring(i, 1) = "Ｃ" OrElse strKeyWord.Substring(i, 1) = "Ｖ" Then
                    If IsNumeric(strKeyWord.Substring(i - 1, 1)) Then
                        strKeyWord = strKeyWord.Substring(0, i) & "　" & strKeyWord.Substring(i + 1)
                    End If
                End If
            Next
            strKeyWord = skData.skReplace(strKeyWord, "　", " ")

            '日付を除去する
            Dim str日付除外後 As String = ""
            ' A token is dropped when appending "01/01" or "01月01日" turns it into something IsDate
            ' accepts, so year-month tokens vanish; the outcome follows the current culture's date
            ' parsing. Each kept token is prefixed with a space.
            For Each str As String In Split(strKeyWord, " ")
                If Not (IsDate(str.Trim & "01/01")) AndAlso
                   Not (IsDate(str.Trim & "01月01日")) Then
                    str日付除外後 &= " " & str
                End If
            Next
            strKeyWord = str日付除外後

            For Each str As String In Split(str除外文字列, " ")
                If Not (String.IsNullOrWhiteSpace(str)) Then
                    strKeyWord = Replace(strKeyWord, str.Trim, "")
                End If
            Next
            If IsNothing(strKeyWord) Then
                strKeyWord = ""
            End If

            ' Numbers and letters are taken from the cleaned text, while the key list below comes
            ' from dicKeyWord as filled earlier.
            Dim str数値() As String = {}
            数値取り出し(strKeyWord, str数値)
            Dim strアルファベット() As String = {}
            アルファベット取り出し(strKeyWord, strアルファベット)
            Dim strKeyWords() As String = dicKeyWord.Keys.ToArray

            ' A missing order is written back into dic設定, so later calls sharing the dictionary
            ' also get this default.
            If String.IsNullOrWhiteSpace(skDic.ValueGet(dic設定, "評価順", "")) Then
                skDic.ValueSet(dic設定, "評価順", "文字列,送り仮名の揺れ,カタカナ分割,数字,アルファベット")
            End If

            ' An unknown evaluation name leaves strWords empty, so it adds nothing.
            For Each str評価 In Split(skDic.ValueGet(dic設定, "評価順", ""), ",")
                Dim strWords() As String = {}
                Select Case str評価
                    Case "文字列"
                        ' Keys are joined by line breaks, and a hiragana key is followed by its
                        ' katakana form, so "ばね" also yields "バネ". Each equivalence candidate
                        ' whose replacement text occurs in a key adds that replacement text as
                        ' well.
                        Dim str文字列 As String = ""
                        For Each strKey In strKeyWords
                            If Not (String.IsNullOrWhiteSpace(str文字列)) Then
                                str文字列 &= vbCrLf
                            End If
                            str文字列 &= strKey
                            If strKey.IsHiragana Then
                                If Not (String.IsNullOrWhiteSpace(str文字列)) Then
                                    str文字列 &= vbCrLf
                                End If
                                Dim strカタカナ As String = strKey.HiraganaToKatakana
                                str文字列 &= strカタカナ
                            End If
                        Next
                        For Each strKey In strKeyWords
                            For Each row同等 In _lst同等検索候補
                                If Not (String.IsNullOrWhiteSpace(strKey)) AndAlso
                                   strKey.Contains(row同等.置換後文字) Then
                                    If Not (String.IsNullOrWhiteSpace(str文字列)) Then
                                        str文字列 &= vbCrLf
                                    End If
                                    str文字列 &= row同等.置換後文字
                                End If
                            Next
                        Next
                        strWords = Split(str文字列, vbCrLf)
                    ' Numeric strings are rewritten through Double, so "1.50" becomes "1.5" and
                    ' "010" becomes "10", and equal values give one keyword. The str数値 array is
                    ' changed in place.
                    Case "数字"
                        strWords = str数値
                        For j As Integer = 0 To strWords.Count - 1
                            If IsNumeric(strWords(j)) Then
                                Dim dbl数値 As Double = CDbl(strWords(j))
                                strWords(j) = dbl数値.ToString
                            End If
                        Next
                    Case "アルファベット"
                        strWords = strアルファベット
                    Case "カタカナ分割"
                        Dim strカタカナ分割 As String = ""
                        For Each strKey In strKeyWords
                            strカタカナ分割 &= " " & カタカナ分割(strKey)
                        Next
                        strWords = Split(strカタカナ分割, " ")
                    Case "送り仮名の揺れ"
                        ' strWords is the same array as strKeyWords, so removing hiragana
                        ' overwrites the key list itself. With the default order, カタカナ分割 then
                        ' works on the stripped keys.
                        strWords = strKeyWords
                        For j As Integer = 0 To strKeyWords.Count - 1
                            strWords(j) = ひらがな除去(strKeyWords(j))
                        Next
                End Select
                ' The merged dictionary is assigned back to the ByRef parameter, so the caller
                ' sees the words from every evaluation kind processed so far.
                dicKeyWordAll = 検索キーワード解析_dicKeyWordAll_Add(strWords, dicKeyWordAll)
            Next

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Turns dashes into spaces except inside katakana words. The text is narrowed, the half-width
    ''' long mark "ｰ" becomes "-", and dashes within each run returned by skData.GetKatakana are
    ''' shielded as "[a]". The remaining dashes then become spaces and the shields turn back into
    ''' "-". A run reported as "ｹ-ﾌﾞﾙ" keeps its dash while "1-2" becomes "1 2", and any literal
    ''' "[a]" in the input also ends up as "-". On failure the input is returned unchanged.
    ''' </summary>
    Function 文字列整理_長音記号など削除(ByVal str文字列org As String) As String
        Try
            Dim str文字列 As String = StrConv(str文字列org, VbStrConv.Narrow)

            str文字列 = Replace(str文字列, "ｰ", "-")
            Dim strKatakana() As String = skData.GetKatakana(str文字列, True)
            For Each str As String In strKatakana
                str文字列 = Replace(str文字列, str, Replace(str, "-", "[a]"))
            Next
            str文字列 = Replace(str文字列, "-", " ")
            str文字列 = Replace(str文字列, "[a]", "-")
            Return str文字列
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return str文字列org
        End Try
    End Function
#End Region
End Class
