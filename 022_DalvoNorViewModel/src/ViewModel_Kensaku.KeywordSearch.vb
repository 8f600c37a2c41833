' Filters a list of 検索対象 candidates against the words in a keyword record and returns the ranked
' survivors, or Nothing if any step throws. Each keyword either loads matching T041 rows from the
' design-document database as new candidates, or narrows the current candidates by substring, code
' or hierarchy matching; a keyword that finds no hits leaves the list as it was. dicKeyWordAll is
' both input and output: it supplies keywords, is cleared, and is refilled with the keywords that
' actually narrowed the list plus notice keys such as 以降のキーワードを切捨, the truncation notice and ★.
' After the loop, fixed rules can empty the list (too broad, numeric-only, single trivial word).
' Otherwise ポイント is adjusted by unit, name and 週休 checks, and the list is cut to the
' highest-scoring entries. strError gathers stage markers so the error message shows how far the
' search got.
Imports DalvoNor.Model
Imports FenleTra

Partial Public Class ViewModel_Kensaku

    '2022/11/25　公共建築
    Public Function 検索キーワードによる検索(rec検索キーワード As Row_Select_検索キーワード,
                                               dicKeyWordAll As Dictionary(Of String, String),
                                               lst検索対象 As List(Of 検索対象),
                                               dic設定 As Dictionary(Of String, Object),
                                               dic階層All As Dictionary(Of Integer, String)) As List(Of 検索対象)

        ' Starts the progress trail shown by the Catch block; each stage appends a marker and each
        ' keyword appends itself, so a message such as "1T0412 ABC4-5" shows where the failure
        ' happened.
        Dim strError As String = "1"

        Try
            ' Normalising Nothing to "" matters because 検索モード later gets .StartsWith, which would
            ' throw on Nothing.
            If IsNothing(rec検索キーワード.検索モード) Then rec検索キーワード.検索モード = ""
            ' VB's & treats Nothing as "", so a missing マスター区分 adds nothing to the trail.
            strError &= rec検索キーワード.マスター区分
            Dim strキーワードall As String = rec検索キーワード.名称_規格
            ' The unit is normalised once here; the copy taken next decides whether the
            ' unit-warning pass near the end runs.
            rec検索キーワード.単位 = skData.MojiSeiri_Itigenka_単位(rec検索キーワード.単位) '2021/07/23
            Dim str単位パラメータ変換前 As String = rec検索キーワード.単位
            Dim blln速度チェックログ書出し As Boolean = False
            Dim blnキーワード未処理 As Boolean = True
            ' Starting candidate count; if no keyword or exclusion ever narrows the list and the
            ' count is still the same at the end, an empty list is returned instead.
            Dim int検索件数 As Integer = lst検索対象.Count
            ' Only マスター区分 "T041" turns on the database path for the first keyword; every other
            ' master uses the in-memory free-word matching.
            If Not IsNothing(rec検索キーワード.マスター区分) AndAlso rec検索キーワード.マスター区分 = "T041" Then
                blln速度チェックログ書出し = True
            Else
                blln速度チェックログ書出し = False
            End If
            strError &= "2"
            Dim dicKensakuKomoku As New Dictionary(Of String, String)
            ' objEx検索モード is an Object compared late-bound with "コード"; it can also be switched to
            ' "コード" by a colon in the code or by a numeric code match. That changes matching in
            ' the free-word loop and disables the numeric-only rejection.
            Dim objEx検索モード As Object = skDic.ValueGet(dic設定, "検索項目区分", "")
            ' In code mode the incoming keywords are discarded, and only the record's code and
            ' 名称_規格 become keywords, each with an empty value.
            If objEx検索モード = "コード" Then
                dicKeyWordAll.Clear()
                If Not String.IsNullOrWhiteSpace(rec検索キーワード.コード) Then
                    skDic.ValueSet(dicKensakuKomoku, rec検索キーワード.コード, "")
                End If
                If Not String.IsNullOrWhiteSpace(rec検索キーワード.名称_規格) Then
                    skDic.ValueSet(dicKensakuKomoku, rec検索キーワード.名称_規格, "")
                End If

            Else

                'あらゆる項目の検索をする(フリーワード検索)
                If Not rec検索キーワード.コード Is Nothing AndAlso Not String.IsNullOrWhiteSpace(rec検索キーワード.コード) Then
                    ' A colon in the code switches to code mode, where the keyword is later split
                    ' on ":" and any part found in the candidate codes selects it.
                    If rec検索キーワード.コード.Contains(":") Then
                        objEx検索モード = "コード"
                    End If

                    ' Space-separated code tokens become keywords in order; Dictionary.Add throws
                    ' on a repeated token such as "A1 A1", which ends in the Catch block and a
                    ' Nothing result.
                    For Each ki As String In Split(rec検索キーワード.コード, " ")
                        If Not String.IsNullOrWhiteSpace(ki) Then
                            dicKensakuKomoku.Add(ki, "")
                        End If
                    Next
                End If

                '検索キーワードの初期処理
                For Each item As KeyValuePair(Of String, String) In dicKeyWordAll
                    ' Incoming keywords are appended after the code tokens and never displace
                    ' them, so the code tokens stay first; Keys(0) is tested later for the T041
                    ' path, 報告済 and the A004 filter.
                    If Not dicKensakuKomoku.ContainsKey(item.Key) Then
                        dicKensakuKomoku.Add(item.Key, item.Value)
                    End If
                Next
            End If
            skDic.dicCopy(dicKeyWordAll, dicKensakuKomoku)

            strError &= "3"



            ' Logs the start time and the incoming candidate count.
            Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") & "開始 lstTankahyoItiran.Count：" & lst検索対象.Count)

            Dim int検索キーワード個数 As Integer = 0

            ' The stopwatch runs across the whole keyword loop; its elapsed time is checked after
            ' each non-blank keyword.
            Dim sw As New Stopwatch()
            sw.Start()

            ' From here dicKeyWordAll is rebuilt only from keywords that actually took effect,
            ' plus notices; the final emptiness and single-word checks read this rebuilt
            ' dictionary.
            dicKeyWordAll.Clear()
            ' shift_jis is used only for the speed-check log files appended around the free-word
            ' scan.
            Dim objEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")


            Dim dic指定階層 As Dictionary(Of String, Integer) = 絞込_指定階層_取得(dic設定)
            ' When no designated hierarchy is found, 検索範囲 is forced to 全て, which later makes every
            ' hit count as a 2000-point find during hierarchy narrowing.
            If dic指定階層.Count = 0 Then
                skDic.ValueSet(dic設定, "検索範囲", "全て")
            End If
            Dim str抽出指定 As String = skData.PrmGet(rec検索キーワード.M900, "pdfｺｰﾄﾞ")

            Dim lstヒット数 As New List(Of KensakuTaisyoMeisai_Model)

            ' Original candidate count, used for the 8% breadth limits; e.g. 2000 candidates gives
            ' a limit of 160.
            Dim int対象数 As Integer = lst検索対象.Count
            ' In 既積算設計書_登録単価 mode the 階層 string is put in front of all keywords, so on the first
            ' iteration the T041 path sees the keyword equal to 階層. Add throws if a keyword
            ' repeats that string.
            If rec検索キーワード.検索モード = "既積算設計書_登録単価" Then
                Dim dicTmp As New Dictionary(Of String, String)
                If Not String.IsNullOrWhiteSpace(rec検索キーワード.階層) Then
                    dicTmp.Add(rec検索キーワード.階層, "")
                    For Each item As KeyValuePair(Of String, String) In dicKensakuKomoku
                        dicTmp.Add(item.Key, item.Value)
                    Next
                    dicKensakuKomoku = dicTmp
                End If
            End If
            TestLog(Function() As String
                        Return dicKensakuKomoku.Count.ToString
                    End Function)    '456
            ' Set when the 報告済 search has already used the next key as a year, so that key is
            ' skipped once and the flag resets.
            Dim bln抜ける As Boolean = False
            For Each item As KeyValuePair(Of String, String) In dicKensakuKomoku
                '方針：速度と精度に関しては出てる項目の全数から特定のジャンルに関連する物を引っ張り出すアプローチで行う
                Dim lst該当 As List(Of 検索対象)
                TestLog(Function() As String
                            Return item.Key
                        End Function)    '459

                ' E.g. keys "報告済","05": the first pass takes "05" as the year and sets the flag,
                ' and the second pass skips "05".
                If bln抜ける = True Then
                    bln抜ける = False
                    Continue For
                End If

                strError &= " " & item.Key
                ' Running count of 規格-valued keywords; it decides whether 規格ポイント加算 is set fresh or
                ' added to.
                If item.Value = "規格" Then int検索キーワード個数 += 1

                Dim str抽出文字列 As String
                Dim blnその規格を含むものがある As Boolean = False
                ' Normalises the keyword: removes "_規格", uppercases, narrows to half-width and
                ' trims; e.g. "ab@cd_規格" becomes "AB@CD", then "AB CD" once "@" is replaced, so
                ' "@" joins words into one phrase.
                str抽出文字列 = StrConv(UCase(skData.skReplace(item.Key, "_規格", "")), vbNarrow).Trim
                str抽出文字列 = skData.skReplace(str抽出文字列, "@", " ")
                str抽出文字列 = str抽出文字列.Trim

                ' Blank keywords skip everything, including the time limit check.
                If Not String.IsNullOrWhiteSpace(str抽出文字列) Then
                    lst該当 = New List(Of 検索対象)
                    '処理が遅いため、T041_歩掛だけ高速検索する
                    If blln速度チェックログ書出し AndAlso Not _dsSekkeisyo Is Nothing AndAlso Not _dsSekkeisyo.T041 Is Nothing AndAlso _dsSekkeisyo.T041.Count = 0 AndAlso dicKensakuKomoku.Keys(0) = item.Key Then
                        strError &= "4"
                        Dim str設計書 As String = Global_Variable.CS_Sekkeisyo
                        Dim dbm_Sekkei As New DataManager_Sekkeisyo(str設計書)
                        Dim lstT041 As New List(Of DataSet_Sekkeisyo.T041Row)
                        Dim lst出来上がりT041 As New List(Of DataSet_Sekkeisyo.T041Row)
                        '2022/11/24 性能向上 該当項目の判定をしてから必要な項目だけのクエリで検索をかける
                        If StrConv(StrConv(str抽出文字列, vbWide), vbUpperCase) = StrConv(StrConv(rec検索キーワード.階層, vbWide), vbUpperCase) AndAlso rec検索キーワード.検索モード = "既積算設計書_登録単価" Then
                            If Not String.IsNullOrWhiteSpace(rec検索キーワード.階層) Then
                                Dim str階層 As String = rec検索キーワード.階層.Trim
                                ' Prefix LIKE on the 科目名 value inside the 階層 string; the query
                                ' fills _dsSekkeisyo.T041, which is then copied to a list.
                                dbm_Sekkei.T041_FillBy_L002_I000_A001_LIKE(_dsSekkeisyo, -1, -1, skData.PrmGet(str階層, "科目名") & "%", True)
                                lstT041 = _dsSekkeisyo.T041.ToList

                                '現在の設計書の設定を
                                Dim intL000_設計書No As Integer = -1
                                ' dic設定("L000") is an Object, so it is converted late-bound; -1
                                ' stays when it is missing or not numeric.
                                If dic設定.ContainsKey("L000") AndAlso IsNumeric(dic設定("L000")) Then
                                    intL000_設計書No = dic設定("L000")
                                End If

                                strError &= "4-1"
                                ' 階層 is read as "key=value;key=value"; each pair other than 科目名
                                ' keeps only rows outside the current design document whose third
                                ' "[:]" segment of A001_Key1 gives the same value for that key.
                                ' Pairs that do not split into exactly two parts on "=" are
                                ' ignored.
                                For Each strキー値 As String In Split(str階層, ";")
                                    If Not String.IsNullOrWhiteSpace(strキー値) AndAlso Split(strキー値, "=").Count = 2 Then
                                        Dim strキー As String = Split(strキー値, "=")(0).Trim
                                        Dim str値 As String = skData.PrmGet(strキー値, strキー).Trim
                                        If Not String.IsNullOrEmpty(str値) AndAlso strキー <> "科目名" Then
                                            Dim lstT041_ As New List(Of DataSet_Sekkeisyo.T041Row)
                                            For Each t041 As DataSet_Sekkeisyo.T041Row In lstT041
                                                '自分の設計書の項目をはじく
                                                If intL000_設計書No <> t041.L000_設計書No AndAlso Split(t041.A001_Key1, "[:]").Count = 3 Then
                                                    Dim a001 As String = Split(t041.A001_Key1, "[:]")(2)
                                                    If skData.PrmGet(a001, strキー).Trim = str値 Then
                                                        lstT041_.Add(t041)
                                                    End If
                                                End If
                                            Next
                                            lstT041 = lstT041_
                                        End If
                                    End If
                                Next
                            Else
                                strError &= "4-2"
                                ' Contains-match LIKE with the keyword on both sides.
                                dbm_Sekkei.T041_FillBy_L002_I000_A001_LIKE(_dsSekkeisyo, -1, -1, "%" & str抽出文字列 & "%", True)
                                lstT041 = _dsSekkeisyo.T041.ToList
                            End If

                            strError &= "4-3"
                            ' The date window applies only when both dates parse; L000 defaults to
                            ' 0 when the setting is missing.
                            If IsDate(rec検索キーワード.開始年月日) AndAlso IsDate(rec検索キーワード.終了年月日) Then
                                Dim L000 As Integer = 0
                                If IsNumeric(skDic.ValueGet(dic設定, "L000", "")) Then
                                    L000 = skDic.ValueGet(dic設定, "L000", "")
                                End If

                                For Each a001 As DataSet_Sekkeisyo.T041Row In lstT041
                                    Dim key2 As Date
                                    If Split(a001.A001_Key1, "[:]").Count = 3 AndAlso IsDate(skData.PrmGet(Split(a001.A001_Key1, "[:]")(2), "歩掛年月日")) Then
                                        key2 = skData.PrmGet(Split(a001.A001_Key1, "[:]")(2), "歩掛年月日")
                                        ' Rows are kept only when 歩掛年月日 lies strictly between the
                                        ' start and end dates; e.g. a window from 2020/04/01 to
                                        ' 2021/03/31 drops a row dated 2020/04/01. Rows without a
                                        ' parsable date are kept with the default Date.
                                        If rec検索キーワード.開始年月日 >= key2 OrElse rec検索キーワード.終了年月日 <= key2 Then
                                            Continue For
                                        End If
                                    End If
                                    ' A002_Key2 is overwritten in the DataRow with the date's
                                    ' culture-formatted text; rows of the current design document
                                    ' get "2099", which sorts after text starting "20" followed by
                                    ' a digit below 9.
                                    a001.A002_Key2 = key2.ToString

                                    '自分の11年以降の積算歩掛に対しては2099というKey2にすることで
                                    '次の日付絞込からはずれないようにする。
                                    If a001.L000_設計書No = L000 Then
                                        a001.A002_Key2 = "2099"
                                    End If
                                    lst出来上がりT041.Add(a001)

                                Next
                                ' Ordinal-free string ordering on A002_Key2; the dedup loop keeps
                                ' the first row per key, so the earliest-sorting row survives.
                                lst出来上がりT041 = lst出来上がりT041.OrderBy(Function(a) a.A002_Key2).ToList

                                '2022/02/06 ここから
                                Dim lst_999 As New List(Of DataSet_Sekkeisyo.T041Row)
                                Dim dic_999 As New Dictionary(Of String, String)
                                For Each a001 As DataSet_Sekkeisyo.T041Row In lst出来上がりT041
                                    If Split(a001.A001_Key1, "[:]").Count = 3 Then
                                        ' The dedup key is the second "[:]" segment plus 発注者名;
                                        ' rows without three segments are always kept.
                                        Dim str As String = Split(a001.A001_Key1, "[:]")(1) & " " & skData.PrmGet(Split(a001.A001_Key1, "[:]")(2), "発注者名")
                                        If Not dic_999.ContainsKey(str) Then
                                            dic_999.Add(str, "")
                                            lst_999.Add(a001)
                                        End If
                                    Else
                                        lst_999.Add(a001)
                                    End If
                                Next

                                lstT041 = lst_999
                                '2022/02/06 ここまで

                            End If

                            strError &= "4-4"

                        Else

                            strError &= "4-5"
                            ' Year-aware past-data search runs only when the global parameter
                            ' center setting is exactly 有効にする_歩掛年月対応.
                            If skDic.valueGet2(Global_Variable.dicパラメータセンタ_優先順, "検索機能設定[,]全設計書からの過去データ検索機能", "") = "有効にする_歩掛年月対応" Then

                                Dim str年度 As String = ""

                                ' With 報告済 first, the keyword is used as a prefix and the second
                                ' key, if any, is the year; otherwise a contains match is used and
                                ' the first key is the year candidate.
                                If dicKensakuKomoku.Keys(0) = "報告済" Then
                                    dbm_Sekkei.T041_FillBy_L002_I000_A001_LIKE(_dsSekkeisyo, -1, -1, str抽出文字列 & "%", True)
                                    If dicKensakuKomoku.Count > 1 Then
                                        str年度 = dicKensakuKomoku.Keys(1)
                                    End If
                                Else
                                    dbm_Sekkei.T041_FillBy_L002_I000_A001_LIKE(_dsSekkeisyo, -1, -1, "%" & str抽出文字列 & "%", True)
                                    str年度 = dicKensakuKomoku.Keys(0)
                                End If
                                lstT041 = _dsSekkeisyo.T041.ToList

                                ' The year filter applies only to a two-character key that forms a
                                ' date with "/01/01". Rows are kept when the tab-separated second
                                ' field before "[済_年度]" gives the same date; rows without such a
                                ' field get MinValue and are dropped.
                                If Len(str年度) = 2 And IsDate(str年度 & "/01/01") Then
                                    Dim lstTmp As New List(Of DataSet_Sekkeisyo.T041Row)
                                    Dim dat年度 As Date = str年度 & "/01/01"
                                    For Each a001 As DataSet_Sekkeisyo.T041Row In lstT041
                                        Dim Key2 As String = Split(a001.A001_Key1, "[済_年度]")(0)
                                        Dim key2_Date As Date = DateTime.MinValue
                                        If Split(Key2, vbTab).Count = 2 AndAlso IsDate(Split(Key2, vbTab)(1) & "/01/01") Then
                                            key2_Date = Split(Key2, vbTab)(1) & "/01/01"
                                        End If
                                        If dat年度 = key2_Date Then
                                            lstTmp.Add(a001)
                                        End If
                                    Next
                                    lstT041 = lstTmp
                                End If

                                ' Sets the skip flag when the second key followed by "01/01"
                                ' parses as a date, so the loop passes over that key next time.
                                If dicKensakuKomoku.Count > 1 AndAlso dicKensakuKomoku.Keys(0) = "報告済" And IsDate(dicKensakuKomoku.Keys(1) & "01/01") Then
                                    bln抜ける = True
                                End If

                                Trace.WriteLine("===============================================================================================================")
                                ' Each row is traced, then A001_Key1 is cut to the text after
                                ' "[済_年度]" in the DataRow, so the later tab split sees only the
                                ' remainder.
                                For Each rec In lstT041
                                    Trace.WriteLine(rec.A001_Key1)
                                    '-->2015/07/06
                                    If Split(rec.A001_Key1, "[済_年度]").Count > 1 Then
                                        rec.A001_Key1 = Split(rec.A001_Key1, "[済_年度]")(1)
                                    End If
                                    '<--2015/07/06
                                Next
                            Else

                                ' Without the year-aware setting, a plain contains-match query is
                                ' run.
                                dbm_Sekkei.T041_FillBy_L002_I000_A001_LIKE(_dsSekkeisyo, -1, -1, "%" & str抽出文字列 & "%", True)
                            End If
                        End If

                        strError &= "4-6"
                        ' The keyword is recorded as applied only when rows came back.
                        If lstT041.Count <> 0 Then
                            dicKeyWordAll.Add(str抽出文字列, "")

                            Dim int積算No As Integer = 0
                            ' int積算No is 0 normally and -1 in 既積算設計書_登録単価 mode; the following pair
                            ' of conditions keeps only rows with L001_積算No = -1 in that mode, and
                            ' only other rows otherwise.
                            If rec検索キーワード.検索モード = "既積算設計書_登録単価" Then int積算No = -1

                            For Each rec As DataSet_Sekkeisyo.T041Row In lstT041
                                '2022/11/23 積算仕様の歩掛と数量をリストする
                                '2022/11/24　高速化に失敗した
                                If int積算No <> -1 OrElse rec.L001_積算No = -1 Then
                                    ' Trace: mode 0 with a row at -1 fails both tests; mode -1
                                    ' with a row at 5 fails the first; mode -1 with a row at -1
                                    ' passes both.
                                    If int積算No <> 0 OrElse rec.L001_積算No <> -1 Then

                                        Dim 検索対象_New As New 検索対象
                                        検索対象_New.L000 = rec.L000_設計書No
                                        検索対象_New.L001 = rec.L001_積算No
                                        検索対象_New.L002 = rec.L004_区分行
                                        検索対象_New.A010 = skData.PrmGet(rec.M900_M_予備1, "A001")
                                        ' A6_7_8 takes the first two characters of A010, padded
                                        ' with spaces, plus "K"; e.g. A010 "B3xx" gives "B3K" and
                                        ' an empty A010 gives two spaces and "K".
                                        If Not rec.IsM900_M_予備1Null Then
                                            検索対象_New.M900 = skData.PrmSet(rec.M900_M_予備1, "A6_7_8=" & (検索対象_New.A010 & "  ").Substring(0, 2) & "K")
                                        Else
                                            検索対象_New.M900 = ""
                                        End If

                                        If rec検索キーワード.検索モード = "既積算設計書_登録単価" Then

                                            ' Five tabs are appended so short keys still split far
                                            ' enough; this mode needs ten fields, meaning at least
                                            ' five in the key itself. Field 0 is the code and
                                            ' field 3 the unit.
                                            Dim str名称規格数量 As String() = Split(rec.A001_Key1 & vbTab & vbTab & vbTab & vbTab & vbTab, vbTab)
                                            If str名称規格数量.Count < 10 Then
                                                Continue For
                                            End If
                                            検索対象_New.M900 &= ";単位=" & str名称規格数量(3)
                                            検索対象_New.A010 = str名称規格数量(0)
                                            ' 名称 is built as name "[:]" spec, the separator that
                                            ' the name/spec search modes and the exclusion words
                                            ' split on.
                                            If Split(str名称規格数量(0), "[:]").Count = 2 Then
                                                検索対象_New.名称 = Split(str名称規格数量(0), "[:]")(1) & "[:]" & str名称規格数量(1)
                                            Else
                                                検索対象_New.名称 = "[:]" & str名称規格数量(1)
                                            End If
                                        Else

                                            ' In normal mode field 0 is the code, fields 1 to 3
                                            ' form the name text and field 4 is the unit; here 名称
                                            ' joins fields 1 and 2 with ":".
                                            Dim str名称規格数量 As String() = Split(rec.A001_Key1 & vbTab & vbTab & vbTab & vbTab & vbTab, vbTab)
                                            If str名称規格数量.Count < 6 Then
                                                Continue For
                                            End If
                                            検索対象_New.M900 &= ";名称_規格=" & str名称規格数量(1) & ":" & str名称規格数量(2) & ";単位=" & str名称規格数量(4)
                                            検索対象_New.A010 = str名称規格数量(0)
                                            検索対象_New.名称 = str名称規格数量(1) & ":" & str名称規格数量(2) & " " & str名称規格数量(3)
                                        End If
                                        ' Once any candidate is added, the search counts as
                                        ' processed, so the final "nothing happened" check does
                                        ' not return an empty list.
                                        blnキーワード未処理 = False
                                        lst検索対象.Add(検索対象_New)
                                    End If
                                End If

                            Next
                        End If
                    Else

                        '===============================================================================================================================================================
                        'あらゆるの項目の検索する（フリーワード検索）

                        Dim str対象項目 As String = ""
                        strError &= "5"

                        Dim str項目追加コード As String = ""

                        ' Appends a start time to CT1.log through CT7.log, chosen by weekday
                        ' counted from Sunday.
                        If bln速度チェックログ書出し Then
                            IO.File.AppendAllText("CT" & Weekday(Today, FirstDayOfWeek.Sunday).ToString & ".log", Now.ToString("HH:mm:ss:") & Now.Millisecond & " For Each rec In lstTankahyoItiran　開始 " & Environment.NewLine, objEncode)
                        End If
                        strError &= "5-0-1"
                        ' These two modes hand the raw code to 二分探索による検索. With a single keyword
                        ' its result is returned at once and skips every later step; otherwise
                        ' control jumps to SKIP and the hits go through the usual acceptance
                        ' steps.
                        Select Case rec検索キーワード.検索モード
                            Case "複数コード名称取得", "自動計上コード検索"
                                strError &= "5-0-2"
                                lst該当 = 二分探索による検索(rec検索キーワード.コード, lst検索対象, dic設定, dic階層All, rec検索キーワード)
                                If dicKensakuKomoku.Count = 1 Then
                                    Return lst該当
                                Else
                                    GoTo SKIP
                                End If
                            Case Else
                                '何もしない
                        End Select

                        Dim str抽出文字列のみ As String = str抽出文字列
                        ' In code mode the keyword is compared uppercased.
                        If objEx検索モード = "コード" Then
                            str抽出文字列のみ = str抽出文字列のみ.ToUpper
                        End If
                        strError &= "5-0-4"
                        For Each rec As 検索対象 In lst検索対象
                            ' The code text is pdfコード, plus any 追加コード value from M900.
                            str項目追加コード = rec.pdfコード

                            If Not IsNothing(rec.M900) AndAlso rec.M900.Contains("追加コード") Then
                                str項目追加コード &= " " & skData.PrmGet(rec.M900, "追加コード")
                            End If

                            Dim ピックアップ As Boolean = True
                            ' Code mode: a candidate is picked when any non-empty ":"-separated
                            ' part of the keyword occurs (case-sensitively) in A010 plus the
                            ' codes; 検索対象文字列 is not set in this mode.
                            If objEx検索モード = "コード" Then

                                ピックアップ = False
                                str対象項目 = rec.A010 & " " & str項目追加コード
                                For Each s As String In Split(str抽出文字列のみ, ":")
                                    If Not String.IsNullOrEmpty(s) AndAlso str対象項目.Contains(s) Then
                                        ピックアップ = True
                                        Exit For
                                    End If
                                Next

                            Else
                                ' Chooses the text to match: the name part before "[:]", the spec
                                ' part after it, for master B with a 規格 keyword the spec part of
                                ' M900's 名称_規格, otherwise name, codes and A010 joined.
                                Select Case rec検索キーワード.検索モード
                                    Case "検索対象_名称"
                                        str対象項目 = Split(rec.名称, "[:]")(0)
                                    Case "検索対象_規格"
                                        If Split(rec.名称, "[:]").Count = 2 Then
                                            str対象項目 = Split(rec.名称, "[:]")(1)
                                        End If
                                    Case Else
                                        Select Case rec検索キーワード.マスター区分
                                            Case "B"
                                                If item.Value = "規格" Then
                                                    Dim str規格 As String = skData.PrmGet(rec.M900, "名称_規格")
                                                    If Split(str規格, "[:]").Count = 2 Then
                                                        str規格 = Split(str規格, "[:]")(1)
                                                    Else
                                                        str規格 = ""

                                                    End If
                                                    str対象項目 = str規格

                                                Else
                                                    str対象項目 = rec.名称 & str項目追加コード & rec.A010
                                                End If
                                            Case Else
                                                str対象項目 = rec.名称 & str項目追加コード & " " & rec.A010
                                        End Select
                                End Select

                                ' Records on the candidate the text this keyword was matched
                                ' against.
                                rec.検索対象文字列 = str対象項目
                                '++++++++++++++++++++++ ピックアップ判定 ++++++++++++++++++++++++++++++++++++++++++++++++++
                                'この時点で抽出文字列が無ければ必ずNG
                                If Not str対象項目 Is Nothing AndAlso str対象項目.Length > 0 AndAlso Not str抽出文字列 Is Nothing AndAlso str抽出文字列.Length > 0 Then
                                    ' Culture-aware, case-insensitive search; with no occurrence
                                    ' the candidate is not picked.
                                    Dim int検索開始位置 As Integer = str対象項目.IndexOf(str抽出文字列, StringComparison.CurrentCultureIgnoreCase)

                                    If int検索開始位置 > -1 Then

                                        ' A single numeric keyword found in the codes and equal to
                                        ' setting A004, A011 or the record's code switches to code
                                        ' mode. Later candidates then use code matching, and the
                                        ' numeric-only rejection at the end does not apply.
                                        If dicKensakuKomoku.Count = 1 AndAlso IsNumeric(str抽出文字列) AndAlso (str項目追加コード & rec.A010).Contains(str抽出文字列) Then
                                            If skDic.ValueGet(dic設定, "A004", "") = str抽出文字列 OrElse skDic.ValueGet(dic設定, "A011", "") = str抽出文字列 OrElse rec検索キーワード.コード = str抽出文字列 Then
                                                objEx検索モード = "コード"
                                            End If
                                        End If

                                        ' Collects the keyword's leading digits; e.g. "20ABC"
                                        ' gives "20", and "AB20" gives "".
                                        Dim strA00999 As String = ""
                                        For zz As Integer = 0 To str抽出文字列.Length - 1
                                            If IsNumeric(str抽出文字列.Substring(zz, 1)) Then
                                                strA00999 &= str抽出文字列.Substring(zz, 1)
                                            Else
                                                Exit For
                                            End If
                                        Next
                                        ' When the keyword starts with digits, a plain substring
                                        ' hit is not enough: each occurrence from left to right is
                                        ' checked by 検索キーワードによる検索_sub until one passes or none
                                        ' remain.
                                        If IsNumeric(strA00999) Then
                                            ピックアップ = False
                                            '2025/02/01
                                            Do While ピックアップ = False AndAlso int検索開始位置 > -1
                                                ピックアップ = 検索キーワードによる検索_sub(int検索開始位置, str対象項目, str抽出文字列, ピックアップ)
                                                int検索開始位置 = str対象項目.IndexOf(str抽出文字列, int検索開始位置 + 1, StringComparison.CurrentCultureIgnoreCase)

                                            Loop
                                        End If
                                    Else    '無い場合も

                                        ピックアップ = False
                                    End If

                                End If

                            End If

                            ' 規格 keywords keep every candidate and record a score change instead
                            ' of dropping misses; other keywords keep only picked candidates.
                            If item.Value = "規格" OrElse ピックアップ = True Then
                                If Not String.IsNullOrWhiteSpace(str対象項目) AndAlso item.Value = "規格" AndAlso ピックアップ = True Then
                                    blnその規格を含むものがある = True
                                End If

                                ' CInt(True) is -1 in VB, so a hit adds 10 and a miss 0; the first
                                ' 規格 keyword sets 規格ポイント加算 and later ones add to it, e.g. two hits
                                ' give 20.
                                If int検索キーワード個数 = 0 OrElse String.IsNullOrWhiteSpace(str対象項目) Then
                                    rec.予備2 = ""
                                ElseIf int検索キーワード個数 = 1 Then
                                    rec.予備2 = skData.PrmSet(rec.予備2, "規格ポイント加算=" & (CInt(ピックアップ) * -10).ToString)
                                ElseIf int検索キーワード個数 > 1 Then
                                    If IsNumeric(skData.PrmGet(rec.予備2, "規格ポイント加算")) Then
                                        rec.予備2 = skData.PrmSet(rec.予備2, "規格ポイント加算=" & (CInt(skData.PrmGet(rec.予備2, "規格ポイント加算")) + CInt(ピックアップ) * -10).ToString)
                                    Else
                                        rec.予備2 = skData.PrmSet(rec.予備2, "規格ポイント加算=" & (CInt(ピックアップ) * -10).ToString)
                                    End If
                                End If

                                ' Every kept candidate restarts at 1000 points for this keyword,
                                ' so scores from an earlier keyword's pass do not carry over.
                                rec.ポイント = 1000
                                lst該当.Add(rec)
                            Else
                                rec.予備2 = ""
                            End If
                        Next
                        strError &= "5-0-5"
SKIP:
                        strError &= "　5-1 "
                        If bln速度チェックログ書出し Then
                            ' Appends the scan end time to the same weekday log.
                            IO.File.AppendAllText("CT" & Weekday(Today, FirstDayOfWeek.Sunday).ToString & ".log", Now.ToString("HH:mm:ss:") & Now.Millisecond & " For Each rec In lstTankahyoItiran　完了 " & Environment.NewLine, objEncode)
                        End If
                        strError &= "　5-2 "
                        ' With no hits, the candidate list and dicKeyWordAll are left alone, so an
                        ' unmatched word is skipped rather than emptying the result.
                        If lst該当.Count <> 0 Then
                            ' When the first keyword is the record's code, equals the normalised
                            ' keyword and equals setting A004, and the registration method is not
                            ' 手入力, only hits whose pdfコード is blank or equals the keyword are kept.
                            If dic設定.ContainsKey("A004") AndAlso skDic.ValueGet(dic設定, "キーワード登録方法", "") <> "手入力" AndAlso dicKensakuKomoku.Keys(0) = rec検索キーワード.コード AndAlso dicKensakuKomoku.Keys(0) = str抽出文字列 AndAlso dic設定("A004") = dicKensakuKomoku.Keys(0) Then
                                Dim lst検索対象_2 As New List(Of 検索対象)

                                For Each rec As 検索対象 In lst該当

                                    If String.IsNullOrWhiteSpace(rec.pdfコード) OrElse rec.pdfコード.Trim = str抽出文字列.Trim Then
                                        lst検索対象_2.Add(rec)
                                    End If
                                Next
                                lst該当 = lst検索対象_2
                            End If
                            strError &= "　5-3 "
                            Dim blnポイント2000台見つけた As Boolean = False
                            ' Hierarchy narrowing applies only to non-page lookups with a
                            ' designated hierarchy, and only when hits are few: under 100, under
                            ' 8% of the original count, or a name/spec mode; e.g. 150 hits from
                            ' 2000 passes because 150 < 160.
                            If Not IsNumeric(rec検索キーワード.物調Page) AndAlso Not IsNumeric(rec検索キーワード.経調Page) AndAlso dic指定階層.Count > 0 Then

                                If lst該当.Count < 100 OrElse lst該当.Count < int対象数 * 0.08 OrElse rec検索キーワード.検索モード = "検索対象_名称" OrElse rec検索キーワード.検索モード = "検索対象_規格" Then
                                    Dim blnポイント3000以上あった As Boolean = False
                                    ' Notes whether the current candidates already include a 3000+
                                    ' point entry, checked only after some keyword has taken
                                    ' effect.
                                    If Not blnキーワード未処理 Then
                                        For Each rec As 検索対象 In lst検索対象
                                            If rec.ポイント >= 1000 * 3 Then
                                                blnポイント3000以上あった = True
                                            End If
                                        Next
                                    End If
                                    strError &= "　5-4 "
                                    lst該当 = 絞込_指定階層(lst該当, dic設定, dic指定階層, dic階層All, rec検索キーワード)
                                    Dim blnポイント3000以上お見つけた As Boolean = False    'lst該当内

                                    ' Scope 全て accepts the narrowed hits outright; otherwise the
                                    ' point tiers after narrowing decide.
                                    If skDic.ValueGet(dic設定, "検索範囲", "").contains("全て") = True Then
                                        blnポイント3000以上あった = False
                                        blnポイント3000以上お見つけた = False
                                        blnポイント2000台見つけた = True
                                    Else
                                        For Each rec As 検索対象 In lst該当
                                            If rec.ポイント >= 1000 * 2 And rec.ポイント < 1000 * 3 Then
                                                blnポイント2000台見つけた = True
                                            End If
                                            If rec.ポイント >= 1000 * 3 Then
                                                blnポイント3000以上お見つけた = True
                                                blnポイント2000台見つけた = True
                                            End If
                                        Next
                                    End If

                                    ' If 3000+ entries existed before narrowing but none remain,
                                    ' they are added back from the previous list.
                                    If blnポイント3000以上あった And Not blnポイント3000以上お見つけた Then
                                        For Each rec As 検索対象 In lst検索対象
                                            If blnキーワード未処理 = False AndAlso rec.ポイント >= 1000 * 3 Then
                                                lst該当.Add(rec)
                                            End If
                                        Next
                                    End If

                                    strError &= "　5-20 "
                                    ' Without any 2000+ hit the keyword is ignored. Otherwise the
                                    ' hits replace the candidates, but the keyword is recorded
                                    ' only when its value is blank, or when it is 規格 and some spec
                                    ' matched.
                                    If blnポイント2000台見つけた = False Then GoTo SKIP3
                                    blnキーワード未処理 = False
                                    lst検索対象 = lst該当
                                    If String.IsNullOrWhiteSpace(item.Value) Then
                                        dicKeyWordAll.Add(item.Key, item.Value)
                                        GoTo SKIP3
                                    ElseIf item.Value <> "規格" Then
                                        GoTo SKIP3
                                    ElseIf item.Value = "規格" AndAlso blnその規格を含むものがある = True Then

                                        dicKeyWordAll.Add(item.Key, item.Value)
                                        GoTo SKIP3
                                    End If
                                    GoTo SKIP3
                                End If
                            End If

                            strError &= "　5-5 "
                            ' Outside hierarchy narrowing, a 階層キーワード still triggers narrowing, and
                            ' any non-empty hit list replaces the candidates and records the
                            ' keyword.
                            If Not String.IsNullOrWhiteSpace(rec検索キーワード.階層キーワード) Then
                                lst該当 = 絞込_指定階層(lst該当, dic設定, dic指定階層, dic階層All, rec検索キーワード)
                            End If

                            If lst該当.Count > 0 Then
                                blnキーワード未処理 = False
                                lst検索対象 = lst該当
                                dicKeyWordAll.Add(item.Key, item.Value)
                            End If
SKIP3:

                            TestLog(Function() As String
                                        Return lst該当.Count.ToString
                                    End Function)    '460

                            strError &= "　5-6 "
                            ' After a keyword takes effect, candidates whose unit matches the
                            ' record's unit get +100. Units listed in the string are skipped, and
                            ' because Contains is a substring test, a part such as "工" is skipped
                            ' too.
                            If Not blnキーワード未処理 Then
                                If Not String.IsNullOrWhiteSpace(rec検索キーワード.単位) Then
                                    If "工事　橋　基　台　穴　箇所　個　現場".Contains(rec検索キーワード.単位.Trim) = False Then
                                        Dim ピックアップ As Boolean = False
                                        For Each rec As 検索対象 In lst検索対象
                                            ピックアップ = False
                                            Dim str解析単位 = 単位変換(skData.PrmGet(rec.M900, "単位").Trim)
                                            Dim str単位パラメータ変換後 As String = 単位変換(rec検索キーワード.単位.Trim)
                                            ピックアップ = MojiSeiri_Itigenka_単位一致判定(str解析単位, str単位パラメータ変換後)
                                            If ピックアップ Then
                                                rec.ポイント += 100
                                            End If
                                        Next
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' TimeSpan.TotalSeconds is the whole elapsed time in seconds. When it is over
                    ' 5 the remaining keywords are dropped and the notice key is added, unless
                    ' 開発モード is set.
                    Dim ts As TimeSpan = sw.Elapsed
                    strError &= "　5-7 "
                    If Not dic設定.ContainsKey("開発モード") AndAlso ts.TotalSeconds > 5 Then
                        skDic.ValueSet(dicKeyWordAll, "以降のキーワードを切捨", "")
                        Exit For
                    Else
                        ' 自動計上コード検索 stops after the first keyword that reaches this point.
                        If rec検索キーワード.検索モード = "自動計上コード検索" Then Exit For


                    End If
                    strError &= "　5-30 "
                End If
            Next

            '********************************************************************************
            If rec検索キーワード.マスター区分 = "H" Then
                'SS標準の表示順を最下段にあるものを上位置にする。
                For Each rec As 検索対象 In lst検索対象

                    ' For master H, names containing 標準型 get +10 so they rank above others.
                    If Not IsNothing(rec.名称) AndAlso Not rec.名称.IndexOf("標準型") < 0 Then
                        rec.ポイント += 10
                    End If
                Next
            End If


            ' Without exclusion words, if no keyword took effect, or only the time-limit notice is
            ' present, the result is emptied.
            If String.IsNullOrWhiteSpace(rec検索キーワード.除外キーワード) Then
                If dicKeyWordAll.Count = 0 OrElse (dicKeyWordAll.Count = 1 AndAlso dicKeyWordAll.Keys(0) = "以降のキーワードを切捨") Then
                    Dim lst As New List(Of 検索対象)
                    lst検索対象 = lst
                End If
            End If

            strError &= "　5-40 "
            ' Too-broad results are emptied: more than 100 hits and more than 8% of the original
            ' count, outside the name/spec/既積算設計書 modes and page lookups; e.g. 120 hits out of
            ' 1000 exceed both 100 and 80.
            If rec検索キーワード.検索モード <> "検索対象_名称" AndAlso rec検索キーワード.検索モード <> "検索対象_規格" AndAlso
                Not rec検索キーワード.検索モード.StartsWith("既積算設計書") AndAlso
                Not IsNumeric(rec検索キーワード.物調Page) AndAlso Not IsNumeric(rec検索キーワード.経調Page) AndAlso lst検索対象.Count > 100 AndAlso lst検索対象.Count > int対象数 * 0.08 Then
                Dim lst As New List(Of 検索対象)
                lst検索対象 = lst
            End If
            strError &= "　5-50 "

            '********************************************************************************
            If rec検索キーワード.マスター区分 = "D" AndAlso rec検索キーワード.名称_規格.Contains("再生") AndAlso StrConv(rec検索キーワード.名称_規格, vbWide).Contains("クラ") AndAlso Not StrConv(rec検索キーワード.名称_規格, vbWide).Contains("１０") Then
                ' For master D with 再生 and クラ but no １０ in the keyword, names containing 再生砂 are
                ' removed.
                Dim lst As New List(Of 検索対象)
                For Each rec As 検索対象 In lst検索対象
                    If Not rec.名称.Contains("再生砂") Then
                        lst.Add(rec)
                    End If
                Next
                lst検索対象 = lst
            End If

            ' Exclusion words are split on half- and full-width spaces; a word may end in "[:]名称"
            ' or "[:]規格" to test only that part of a "[:]" name. A010 is always added to the
            ' tested text, e.g. "鉄[:]規格" drops candidates whose spec plus A010 contains 鉄.
            Dim str除外キーワードリスト As String() = Split(Replace(rec検索キーワード.除外キーワード, "　", " "), " ")
            strError &= "6"
            For Each str As String In str除外キーワードリスト
                If Not String.IsNullOrWhiteSpace(str) Then
                    Dim lst検索対象_New As New List(Of 検索対象)
                    For Each 検索対象 As 検索対象 In lst検索対象
                        Dim str対象文字列 As String = 検索対象.名称
                        If Split(str, "[:]").Count = 2 AndAlso Split(検索対象.名称, "[:]").Count = 2 Then
                            If Split(str, "[:]")(1) = "名称" Then
                                str対象文字列 = Split(検索対象.名称, "[:]")(0)
                            ElseIf Split(str, "[:]")(1) = "規格" Then
                                str対象文字列 = Split(検索対象.名称, "[:]")(1)
                            End If
                        End If
                        Dim str除外語 As String = Split(str, "[:]")(0)
                        str対象文字列 &= 検索対象.A010
                        If str対象文字列.Contains(str除外語) = False Then lst検索対象_New.Add(検索対象)
                    Next

                    lst検索対象 = lst検索対象_New
                    ' A non-empty list left after an exclusion word counts as processing.
                    If lst検索対象.Count > 0 Then
                        blnキーワード未処理 = False
                    End If
                End If
            Next

            ' No keyword or exclusion took effect and the count is unchanged, so the search is
            ' treated as having no hits.
            If blnキーワード未処理 = True And int検索件数 > 0 AndAlso int検索件数 = lst検索対象.Count Then
                '何もしなかったのにヒットしない場合はHIT無し
                Return New List(Of 検索対象)
            Else

                ' A single applied numeric keyword, with or without the time-limit notice, gives
                ' no result outside code mode and page lookups.
                If Not IsNumeric(rec検索キーワード.物調Page) AndAlso Not IsNumeric(rec検索キーワード.経調Page) AndAlso objEx検索モード <> "コード" AndAlso ((dicKeyWordAll.Count = 1 AndAlso IsNumeric(dicKeyWordAll.Keys(0))) OrElse
                    (dicKeyWordAll.Count = 2 AndAlso IsNumeric(dicKeyWordAll.Keys(0)) AndAlso dicKeyWordAll.Keys(1) = "以降のキーワードを切捨")) Then
                    '数字のみは除く
                    Dim lstヒット数_ As New List(Of KensakuTaisyoMeisai_Model)
                    Return New List(Of 検索対象)
                End If
            End If

            '********************************************************************************
            strError &= "6-1"
            '週休の条件に一致するものに深い物とずらす
            '週休２日の補正を計算式にセットする必要有り->フェーズ4 -->それに伴い一時対応
            If rec検索キーワード.マスター区分 = "D" Then


                Dim str週休補正 As String
                ' The 週休 setting is narrowed and mapped to a short token, and unknown values
                ' become ""; e.g. "4週8休以上" gives "8休".
                str週休補正 = skDic.ValueGet(dic設定, "週休2日の補正", "")
                Dim lst週休ヒット数 As New List(Of 検索対象)
                If Not String.IsNullOrEmpty(str週休補正) Then
                    Dim str時間補正strT As String = StrConv(str週休補正, vbNarrow)
                    Select Case str時間補正strT
                        Case "4週6休(交替制)" : str週休補正 = "交替6休"
                        Case "4週7休(交替制)" : str週休補正 = "交替7休"
                        Case "4週8休以上(交替制)" : str週休補正 = "交替8休"
                        Case "4週6休" : str週休補正 = "6休"
                        Case "4週7休" : str週休補正 = "7休"
                        Case "4週8休以上" : str週休補正 = "8休"
                        Case Else : str週休補正 = ""
                    End Select
                End If

                For Each rec As 検索対象 In lst検索対象


                    ' Without a token, names free of 6休, 7休 and 8休 are kept. With one, names
                    ' containing it are kept only when both sides agree on 交替, so "交替8休" is
                    ' rejected for token "8休".
                    If Not String.IsNullOrWhiteSpace(rec.名称) AndAlso String.IsNullOrEmpty(str週休補正) AndAlso Not rec.名称.Contains("6休") AndAlso Not rec.名称.Contains("7休") AndAlso Not rec.名称.Contains("8休") Then
                        lst週休ヒット数.Add(rec)

                    ElseIf Not String.IsNullOrWhiteSpace(rec.名称) AndAlso Not String.IsNullOrWhiteSpace(str週休補正) AndAlso rec.名称.Contains(str週休補正) Then
                        If rec.名称.Contains("交替") AndAlso str週休補正.Contains("交替") OrElse (Not rec.名称.Contains("交替") AndAlso Not str週休補正.Contains("交替")) Then
                            lst週休ヒット数.Add(rec)
                        End If
                    End If
                Next
                ' If nothing matches, the 週休 filter is not applied.
                If lst週休ヒット数.Count > 0 Then
                    lst検索対象 = lst週休ヒット数
                End If

            End If

            '********************************************************************************
            '積み上げデータに施工Pが新しくなった物を含める処理を追加

            Dim dic施工P As New Dictionary(Of String, String)
            ' With a non-empty 施工P一覧, candidates whose A010 starts with B3K and is longer than
            ' three characters are kept only if listed; all others are kept.
            If dic設定.ContainsKey("施工P一覧") AndAlso TypeOf dic設定("施工P一覧") Is Dictionary(Of String, String) AndAlso dic設定("施工P一覧").count > 0 Then
                dic施工P = dic設定("施工P一覧")
                Dim lst施工P一覧無視 As New List(Of 検索対象)
                For Each rec As 検索対象 In lst検索対象

                    If rec.A010.Length > 3 AndAlso rec.A010.StartsWith("B3K") Then
                        If dic施工P.ContainsKey(rec.A010) Then
                            lst施工P一覧無視.Add(rec)
                        End If
                    Else
                        lst施工P一覧無視.Add(rec)
                    End If
                Next
                lst検索対象 = lst施工P一覧無視
            End If

            '********************************************************************************
            Dim strTemp2 As String
            ' A lone applied word that is part of this string, such as "工" or "設置", gives no
            ' result.
            Dim str一文字削除対象 As String = "設置　工　材"

            Dim str一単語判断 As String = ""
            If dicKeyWordAll.Count = 1 Then
                str一単語判断 = dicKeyWordAll.Keys(0).Trim
            ElseIf dicKeyWordAll.Count = 2 AndAlso dicKeyWordAll.Keys(1) = "以降のキーワードを切捨" Then
                str一単語判断 = dicKeyWordAll.Keys(0).Trim
            End If


            ' AndAlso binds tighter than OrElse, so a single alphabet or katakana character
            ' returns empty even for page lookups, while the listed words do so only outside page
            ' lookups.
            If Not IsNumeric(rec検索キーワード.物調Page) AndAlso Not IsNumeric(rec検索キーワード.経調Page) AndAlso Not String.IsNullOrWhiteSpace(str一単語判断) AndAlso str一文字削除対象.Contains(str一単語判断) OrElse
                (str一単語判断.Length = 1 AndAlso skData.Isアルファベット(CChar(str一単語判断)) OrElse str一単語判断.Length = 1 AndAlso skData.IsKatakana(CChar(str一単語判断), "")) Then
                Return New List(Of 検索対象)
            End If

            strError &= "6-2"
            '========================================
            '半角全角と()（）を区別してヒット判断する
            'セメントミルクをヒットさせるためにセメントをヒットさせたいけど出過ぎるのでポイント加算だけ

            strTemp2 = StrConv(rec検索キーワード.名称 & " " & rec検索キーワード.規格, vbWide)

            ' Name and spec are widened, stripped by 記号除去 and converted; full-width spaces become
            ' half-width and one pass collapses double spaces.
            strTemp2 = 記号除去(strTemp2)
            strTemp2 = 検索キーワード_変換(strTemp2, dic設定, rec検索キーワード)

            If IsNothing(strTemp2) Then
                strTemp2 = ""
            Else
                strTemp2 = Replace(strTemp2, "　", " ")
                strTemp2 = Replace(strTemp2, "  ", " ")
            End If

            For Each str As String In Split(strTemp2, " ")
                If Not String.IsNullOrWhiteSpace(str) Then

                    For Each rec As 検索対象 In lst検索対象
                        Dim str対象文字列2 As String
                        str対象文字列2 = skData.PrmGet(rec.M900, "名称_規格")

                        If (Not IsNothing(str対象文字列2) AndAlso str対象文字列2.Length > 0 AndAlso Not IsNothing(str) AndAlso
                            str.Length > 0) Then
                            ' Each word found in a candidate's 名称_規格, compared half-width and
                            ' case-insensitively, adds 10 points.
                            If StrConv(str対象文字列2, vbNarrow).IndexOf(StrConv(str, vbNarrow), StringComparison.CurrentCultureIgnoreCase) > -1 Then

                                rec.ポイント += 10 '文字は半角、サイズ大文字を無視して検索する。
                            End If
                        End If
                    Next
                End If
            Next

            'ポイントに追加した分を元の値に戻す(以下の追加処理にされないようにするため)
            For Each rec As 検索対象 In lst検索対象
                ' Applies the recorded 規格ポイント加算 to ポイント and clears 予備2, e.g. one hit adds 10.
                If IsNumeric(skData.PrmGet(rec.予備2, "規格ポイント加算")) Then
                    rec.ポイント += CInt(skData.PrmGet(rec.予備2, "規格ポイント加算"))
                    rec.予備2 = ""
                End If
            Next

            strError &= "6-3"
            '================================================================================
            Dim lst単位違い As New List(Of KensakuTaisyoMeisai_Model)
            ' Runs only when the normalised record unit was not blank.
            If Not str単位パラメータ変換前 Is Nothing AndAlso Not String.IsNullOrWhiteSpace(str単位パラメータ変換前) Then
                For Each rec As 検索対象 In lst検索対象
                    '2021/12/26 単位違いの警告表示を整理
                    Dim 対象 As String = 単位変換(skData.PrmGet(rec.M900, "単位").Trim)
                    Dim キーワード As String = 単位変換(rec検索キーワード.単位.Trim)
                    ' A unit mismatch appends the warning to 予備2, space-separated; a match adds 2
                    ' points.
                    If 単位チェック(対象, キーワード) = False Then
                        If Not String.IsNullOrWhiteSpace(rec.予備2) Then
                            rec.予備2 &= " "
                        End If
                        rec.予備2 &= "【注意】単位違い"
                    Else
                        rec.ポイント += 1 * 2
                    End If
                Next
            End If

            strError &= "6-4"
            For Each rec As 検索対象 In lst検索対象
                ' Each 数値換算 token found in the name adds 2 points.
                For Each str As String In Split(rec検索キーワード.数値換算, " ")
                    If Not String.IsNullOrWhiteSpace(str) AndAlso rec.名称.Contains(str) Then
                        rec.ポイント += 1 * 2

                    End If
                Next
            Next

            strError &= "7"
            '2022/08/04 ここから
            If skDic.ValueGet(dic設定, "公共建築", "") <> "True" Then

                '2022/09/21 ここから
                Dim blnひっかかり As Boolean = False
                ' Name-match boosting runs unless 公共建築 is "True"; blnひっかかり is set once and stays
                ' True for all later candidates in list order.
                For Each rec As 検索対象 In lst検索対象

                    Dim strA01 As String = Split(skData.PrmGet(rec.M900, "名称_規格"), "[:]")(0)
                    Dim strA001Kikaku As String = ""
                    If Split(skData.PrmGet(rec.M900, "名称_規格"), "[:]").Count > 1 Then strA001Kikaku = Split(skData.PrmGet(rec.M900, "名称_規格"), "[:]")(1)
                    strA01 = skData.skReplace(strA01, "　", "")   '全角は一致判断から覗く
                    strA01 = skData.skReplace(strA01, " ", "")
                    strA01 = StrConv(strA01, vbNarrow)

                    strA001Kikaku = skData.skReplace(strA001Kikaku, "　", "")   '全角は一致判断から覗く
                    strA001Kikaku = skData.skReplace(strA001Kikaku, " ", "")
                    strA001Kikaku = StrConv(strA001Kikaku, vbNarrow)

                    Dim strキーワードall上書_忍 As String = rec検索キーワード.名称_規格
                    strキーワードall上書_忍 = skData.skReplace(strキーワードall上書_忍, "　", "")   '全角は一致判断から覗く
                    strキーワードall上書_忍 = skData.skReplace(strキーワードall上書_忍, " ", "")
                    strキーワードall上書_忍 = StrConv(strキーワードall上書_忍, vbNarrow)

                    Dim str名称_キーワード_忍 As String = rec検索キーワード.名称
                    str名称_キーワード_忍 = skData.skReplace(str名称_キーワード_忍, "　", "")   '全角は一致判断から覗く
                    str名称_キーワード_忍 = skData.skReplace(str名称_キーワード_忍, " ", "")
                    str名称_キーワード_忍 = StrConv(str名称_キーワード_忍, vbNarrow)

                    ' \ is integer division, so 3150 \ 1000 is 3; a 3000+ candidate whose name
                    ' contains the record's 名称 (over five characters once spaces are removed) sets
                    ' the flag if A010 starts with B or the rest of the keyword appears in its
                    ' name and spec.
                    If rec.ポイント \ 1000 >= 3 AndAlso Not String.IsNullOrWhiteSpace(strA01) AndAlso str名称_キーワード_忍.Length > 5 AndAlso strA01.IndexOf(str名称_キーワード_忍, StringComparison.CurrentCultureIgnoreCase) > -1 Then
                        If Not String.IsNullOrWhiteSpace(rec.A010) AndAlso rec.A010.StartsWith("B") Then
                            blnひっかかり = True

                        ElseIf Not String.IsNullOrWhiteSpace(skData.skReplace(strキーワードall上書_忍, str名称_キーワード_忍, "")) AndAlso
                            (strA01 & strA001Kikaku).Contains(skData.skReplace(strキーワードall上書_忍, str名称_キーワード_忍, "")) Then '複合キーワードの複合キーワードを無視する
                            blnひっかかり = True
                        End If
                    End If

                    ' Until the flag is set, a 2000-level candidate meeting the same test gets
                    ' +1000, e.g. 2150 becomes 3150; its 名称一致ポイント is recorded either way.
                    If blnひっかかり = False AndAlso rec.ポイント \ 1000 = 2 AndAlso Not String.IsNullOrWhiteSpace(strA01) AndAlso str名称_キーワード_忍.Length > 5 AndAlso strA01.IndexOf(str名称_キーワード_忍, StringComparison.CurrentCultureIgnoreCase) > -1 Then
                        If Not String.IsNullOrWhiteSpace(rec.A010) AndAlso rec.A010.StartsWith("B") Then
                            rec.ポイント += 1 * 1000

                        ElseIf Not String.IsNullOrWhiteSpace(skData.skReplace(strキーワードall上書_忍, str名称_キーワード_忍, "")) AndAlso
                            (strA01 & strA001Kikaku).Contains(skData.skReplace(strキーワードall上書_忍, str名称_キーワード_忍, "")) Then '複合キーワードの複合キーワードを無視する
                            rec.ポイント += 1 * 1000

                        End If
                        rec.予備2 = skData.PrmSet(rec.予備2, "名称一致ポイント=" & rec.ポイント)
                    End If
                Next
            End If

            '2022/08/04 ここまで
            Dim conAddCount As Integer = 200
            ' The cap is 200 unless 最大検索結果件数 is positive.
            If rec検索キーワード.最大検索結果件数 > 0 Then
                conAddCount = rec検索キーワード.最大検索結果件数
            End If
            If lst検索対象.Count > conAddCount Then
                Dim TmplstHit As New List(Of 検索対象)
                ' OrderByDescending is stable, so equal scores keep their current order; the first
                ' N are kept and a notice key with the cap is added.
                lst検索対象 = lst検索対象.OrderByDescending(Function(a) a.ポイント).ToList
                For i As Integer = 0 To conAddCount - 1
                    TmplstHit.Add(lst検索対象(i))
                Next
                lst検索対象 = TmplstHit

                skDic.ValueSet(dicKeyWordAll, conAddCount.ToString & "件目以降を除きました。", "")
            End If

            If skDic.ValueGet(dic設定, "キーワード登録方法", "") = "手入力" Then
                ' ★ marks manual keyword registration in the returned keyword dictionary.
                skDic.ValueSet(dicKeyWordAll, "★", "")
            End If

            TestLog(Function() As String
                        Return lst検索対象.Count.ToString
                    End Function)    '462


            Return lst検索対象

        Catch ex As Exception
            ' Shows the stage trail and the message, writes it to the event log and the file log,
            ' and returns Nothing rather than an empty list.
            System.Windows.MessageBox.Show(strError & "  検索キーワードによる検索 に失敗しました。→" & ex.Message)
            myEventlog.WriteEntry(strError & "：" & ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(strError & "：" & ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try

    End Function

End Class
