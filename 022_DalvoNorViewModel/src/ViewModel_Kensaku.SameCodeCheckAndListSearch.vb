' Runs a list-definition search over master rows and narrows the scored results. 一覧定義検索実行 first
' filters the candidate rows by application date. For each tab-separated definition record it then
' runs a code or keyword search, applies the record's unit and code exclusions through 検索結果に対する除外,
' and copies the surviving rows into new result models. The combined list goes through
' 絞込_同一コード_同名チェック, which keeps the best-scoring row for each code, name and unit and raises the
' scores of some kept rows. dic設定 is shared by all of these steps and is written to as records are
' processed, while マスターテキスト読込 fills an empty candidate list from a master text file.
Imports GrapeCity.Windows.SpreadGrid
Imports GrapeCity.Windows.SpreadGrid.Design
Imports GrapeCity.Windows.SpreadGrid.Query
Imports GrapeCity.Windows.SpreadGrid.Summary
Imports FenleTra.Common
Imports FenleTra.Common.Extensions.SGR
Imports DalvoNor.Model
Imports System.Data.SqlClient
Imports System.Windows
Imports FenleTra.Common.ObraNex

Partial Public Class ViewModel_Kensaku

    ''' <summary>
    ''' Narrows scored rows to one row for each code, name and unit. The list is sorted by ポイント
    ''' descending, so the first row seen for a key is the highest-scoring one and later rows are
    ''' duplicates. The parameter is reassigned as the method goes, so on error the catch returns
    ''' whatever stage the list had reached.
    ''' </summary>
    Public Function 絞込_同一コード_同名チェック(ByVal lstKensakuTaisyoMeisai_結果 As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model), ByVal dic設定 As Dictionary(Of String, Object)) As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)

        Try
            ' The per-work-type year table is applied only when 歩掛年月 is a date; otherwise the rows
            ' are used as given.
            If IsDate(skDic.ValueGet(dic設定, "歩掛年月", "")) Then
                Dim dic工種別歩掛年度対応表 As New Dictionary(Of String, String)
                Dim str_target_path_org As String = skDic.valueGet2(dic設定, "パラメータセンタ[,]基本入力設定[,]工種別歩掛年月日", "")
                Dim str_jyuso27 As String = CType(dic設定.Item("歩掛年月"), String)
                dic工種別歩掛年度対応表 = 工種別歩掛年度対応表取得(str_target_path_org, str_jyuso27)
                lstKensakuTaisyoMeisai_結果 = 工種別歩掛年度判定(str_jyuso27, dic工種別歩掛年度対応表, lstKensakuTaisyoMeisai_結果)
            End If

            Dim lstKensakuTaisyoMeisai返却 As New List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)
            Dim dic除外コード As New Dictionary(Of String, String)
            Dim dicKeyword As New Dictionary(Of String, Integer)
            Dim flg_3000 As Boolean

            ' OrderByDescending is stable, so rows with equal points keep their input order and
            ' the earlier one claims the key.
            lstKensakuTaisyoMeisai_結果 = lstKensakuTaisyoMeisai_結果.OrderByDescending(Function(a) a.ポイント).ToList

            flg_3000 = False

            For Each row_lstKensakuTaisyoMeisai_結果 In lstKensakuTaisyoMeisai_結果
                Dim 名称規格s_org As String
                Dim 単位_org As String
                Dim str結果キー As String
                名称規格s_org = Split(skData.PrmGet(row_lstKensakuTaisyoMeisai_結果.M900, "名称_規格"), "[:]")(0)
                単位_org = skData.PrmGet(row_lstKensakuTaisyoMeisai_結果.M900, "単位")

                str結果キー = ""
                ' The key's code is A001 when it is set, else A010. The name and unit come from
                ' M900 unless M900 is blank, in which case 名称_org and 単位_org are used.
                If Not IsNothing(row_lstKensakuTaisyoMeisai_結果.A001) Then
                    str結果キー = row_lstKensakuTaisyoMeisai_結果.A001
                Else
                    str結果キー = row_lstKensakuTaisyoMeisai_結果.A010
                End If

                If String.IsNullOrWhiteSpace(row_lstKensakuTaisyoMeisai_結果.M900) Then
                    名称規格s_org = row_lstKensakuTaisyoMeisai_結果.名称_org
                    単位_org = row_lstKensakuTaisyoMeisai_結果.単位_org
                End If
                ' Converting the key to full width gives half-width and full-width spellings of
                ' the same code, name and unit a single key.
                If Not dicKeyword.ContainsKey(StrConv(str結果キー & "_" & 名称規格s_org & "_" & 単位_org, VbStrConv.Wide)) Then
                    ' A new key is kept unless a 3000–3999 row with the same code was already kept
                    ' and this row scores below 3000. dic除外コード only ever holds "3000", so the last
                    ' test is false whenever the code is present. Example: code X kept at 3500
                    ' means X under another name at 2500 is dropped, but X at 3200 is kept.
                    If flg_3000 = False OrElse row_lstKensakuTaisyoMeisai_結果.ポイント >= 3000 OrElse Not dic除外コード.ContainsKey(str結果キー) OrElse dic除外コード(str結果キー) <> "3000" Then
                        ' The 3000 band marks its code only when 検索範囲 does not contain "全て". With
                        ' "全て" nothing is ever dropped by the test above. And and AndAlso share
                        ' precedence, so the band test reads 3000 <= ポイント < 4000.
                        If skDic.ValueGet(dic設定, "検索範囲", "").contains("全て") = False AndAlso row_lstKensakuTaisyoMeisai_結果.ポイント >= 3000 And row_lstKensakuTaisyoMeisai_結果.ポイント < 4000 Then
                            flg_3000 = True
                            If Not dic除外コード.ContainsKey(str結果キー) Then
                                dic除外コード.Add(str結果キー, "3000")
                            End If
                        End If

                        lstKensakuTaisyoMeisai返却.Add(row_lstKensakuTaisyoMeisai_結果)
                        ' The score of the first kept row is stored under the key. Later raises of
                        ' that row's ポイント do not update the stored value.
                        dicKeyword.Add(StrConv(str結果キー & "_" & 名称規格s_org & "_" & 単位_org, VbStrConv.Wide), row_lstKensakuTaisyoMeisai_結果.ポイント)
                    Else

                    End If

                Else

                    Dim det As Integer
                    det = dicKeyword(StrConv(str結果キー & "_" & 名称規格s_org & "_" & 単位_org, VbStrConv.Wide))

                    ' A duplicate lifts the kept row only when the kept score is 5000 or more, the
                    ' duplicate is under 4000, and the duplicate plus 5000 beats the kept score.
                    ' Example: kept 5200 with a duplicate at 3500 gives 8500, so the kept row
                    ' becomes 8500. A duplicate at 100 gives 5100 and changes nothing.
                    If det >= 5000 AndAlso row_lstKensakuTaisyoMeisai_結果.ポイント < 4000 AndAlso row_lstKensakuTaisyoMeisai_結果.ポイント + 5000 > det Then
                        ' Every kept row is rebuilt into a key the same way and compared with the
                        ' duplicate's key. The 5000 floor in the inner test keeps rows below that
                        ' band from being lifted.
                        For Each row_lstKensakuTaisyoMeisai返却 In lstKensakuTaisyoMeisai返却
                            Dim 名称規格s_org_kitei As String
                            Dim 単位_org_kitei As String
                            Dim str結果キー_kitei As String
                            名称規格s_org_kitei = Split(skData.PrmGet(row_lstKensakuTaisyoMeisai返却.M900, "名称_規格"), "[:]")(0)
                            単位_org_kitei = skData.PrmGet(row_lstKensakuTaisyoMeisai返却.M900, "単位")

                            str結果キー_kitei = ""
                            If Not IsNothing(row_lstKensakuTaisyoMeisai返却.A001) Then
                                str結果キー_kitei = row_lstKensakuTaisyoMeisai返却.A001
                            Else
                                str結果キー_kitei = row_lstKensakuTaisyoMeisai返却.A010
                                ' The scan also copies A010 into A001 for each kept row whose A001
                                ' is Nothing, whether or not its key matches. The key value stays
                                ' the same because A010 was already used as the code.
                                row_lstKensakuTaisyoMeisai返却.A001 = row_lstKensakuTaisyoMeisai返却.A010
                            End If

                            If String.IsNullOrWhiteSpace(row_lstKensakuTaisyoMeisai返却.M900) Then
                                名称規格s_org_kitei = row_lstKensakuTaisyoMeisai返却.名称_org
                                単位_org_kitei = row_lstKensakuTaisyoMeisai返却.単位_org
                            End If

                            If StrConv(str結果キー_kitei & "_" & 名称規格s_org_kitei & "_" & 単位_org_kitei, VbStrConv.Wide) = StrConv(str結果キー & "_" & 名称規格s_org & "_" & 単位_org, VbStrConv.Wide) Then
                                If row_lstKensakuTaisyoMeisai返却.ポイント < row_lstKensakuTaisyoMeisai_結果.ポイント + 5000 AndAlso
                                        row_lstKensakuTaisyoMeisai返却.ポイント >= 5000 Then
                                    '上記でオレンジにヒットしたのを見つけた
                                    row_lstKensakuTaisyoMeisai返却.ポイント = row_lstKensakuTaisyoMeisai_結果.ポイント + 5000
                                End If
                            End If
                        Next
                    Else

                    End If

                End If
            Next

            ' The first row is always kept, so this list is empty only for empty input, and then
            ' the empty input is carried on.
            If lstKensakuTaisyoMeisai返却.Count > 0 Then
                lstKensakuTaisyoMeisai_結果 = lstKensakuTaisyoMeisai返却
            End If

            Dim lstKensakuTaisyoMeisai返却2 As New List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)
            Dim dic除外コード2 As New Dictionary(Of String, String)

            For Each lstKensakuTaisyoMeisai_結果灰 In lstKensakuTaisyoMeisai_結果

                ' Integer division puts 4000 to 4999 here. Only the first row per code (A001, else
                ' A010) in that band is kept, and other scores pass untouched.
                If lstKensakuTaisyoMeisai_結果灰.ポイント \ 1000 = 4 Then
                    ' Only rows scoring 4000–4999 are checked here. The code is A001 when set,
                    ' else A010.
                    If dic除外コード2.ContainsKey(If(lstKensakuTaisyoMeisai_結果灰.A001, lstKensakuTaisyoMeisai_結果灰.A010)) Then
                        Continue For
                    Else
                        dic除外コード2.Add(If(lstKensakuTaisyoMeisai_結果灰.A001, lstKensakuTaisyoMeisai_結果灰.A010), "")
                    End If
                Else

                End If

                lstKensakuTaisyoMeisai返却2.Add(lstKensakuTaisyoMeisai_結果灰)
            Next

            ' The returned list is newly built, not the list the caller passed in.
            lstKensakuTaisyoMeisai_結果 = lstKensakuTaisyoMeisai返却2
            Return lstKensakuTaisyoMeisai_結果

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("絞込_同一コード_同名チェックに失敗しました。" & ex.Message)
            Return lstKensakuTaisyoMeisai_結果
        End Try

    End Function

    ''' <summary>
    ''' Runs every definition record in str一覧定義詳細 against the candidates and returns the narrowed
    ''' rows. str使用KeyWord ends up as each record's keyword in brackets, such as "[A][B]". Any error
    ''' returns Nothing, so callers must check for it.
    ''' </summary>
    Public Function 一覧定義検索実行(ByVal lst検索対象 As List(Of 検索対象), ByVal str一覧定義詳細 As String, str歩掛年月日 As String, ByRef str使用KeyWord As String, ByRef str所要時間 As String, ByVal dic設定 As Dictionary(Of String, Object), ByVal dic階層All As Dictionary(Of Integer, String)) As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)
        Try
            Dim sw As New Stopwatch
            sw.Start()
            ' The query is deferred and lst検索対象 is replaced only inside the date branch. Without a
            ' valid date the searches therefore get the list unfiltered, empty names included.
            Dim 検索対象 = From c In lst検索対象 Where Not String.IsNullOrEmpty(c.名称)
            ' With a date, rows whose 適用開始率 is "生産性向上工法" are dropped. The rest need 適用開始率 <= date
            ' <= 適用終了率, both read with CDate, so non-date values there throw when ToList runs and
            ' end in the catch.
            If IsDate(str歩掛年月日) Then
                検索対象 = From c In 検索対象 Where c.適用開始率 <> "生産性向上工法" AndAlso (CDate(c.適用開始率) <= str歩掛年月日 And CDate(c.適用終了率) >= str歩掛年月日)
                lst検索対象 = 検索対象.ToList
            End If

            ' Records are tab-separated, and each holds parameters read with skData.PrmGet, such
            ' as 区分, キーワード, 階層 and the exclusion settings.
            Dim DR_定義 As String() = Split(str一覧定義詳細, vbTab)
            Dim lstKensakuTaisyoMeisai_結果 As New List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)

            Dim 使用キーワード組み立て As String = ""

            For Each DR_定義データ In DR_定義
                '階層
                If Not String.IsNullOrWhiteSpace(skData.PrmGet(DR_定義データ, "階層")) Then
                    ' 階層 is written into the shared dic設定, so it stays in force for later records
                    ' that set none, and the caller sees it too.
                    skDic.ValueSet(dic設定, "階層", skData.PrmGet(DR_定義データ, "階層"))
                End If

                'キーワード
                Dim str定義キーワード As String = StrConv(skData.PrmGet(DR_定義データ, "キーワード").Trim, VbStrConv.Narrow)
                '除外キーワード
                Dim str定義除外キーワード As String = StrConv(skData.PrmGet(DR_定義データ, "除外キーワード").Trim, VbStrConv.Narrow)

                Dim lstKensakuTaisyoMeisai As New List(Of KensakuTaisyoMeisai_Model)

                Dim str検索DB = System.Windows.Application.Current.Properties("dataset_sonota")
                Dim row_select_検索キーワード As New DalvoNor.Model.Row_Select_検索キーワード

                ' A 区分 of "コード" sends the keyword to the code search even when it is blank. Any
                ' other 区分 needs a keyword.
                If skData.PrmGet(DR_定義データ, "区分").Trim = "コード" Then
                    str定義キーワード = StrConv(str定義キーワード, VbStrConv.Narrow)
                    str使用KeyWord = str定義キーワード
                    lstKensakuTaisyoMeisai = コード検索実行(lst検索対象, str定義キーワード, dic設定, dic階層All)
                Else
                    If String.IsNullOrWhiteSpace(str定義キーワード) = True Then
                        ' Skipping here also skips the bracket append at the end of the loop, so a
                        ' record with a blank keyword adds nothing to str使用KeyWord.
                        Continue For
                    End If
                    Trace.WriteLine(DateTime.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") & "　開始 ")

                    str定義キーワード = Replace(str定義キーワード, vbCrLf, " ")
                    str定義キーワード = Replace(str定義キーワード, vbTab, " ")

                    ' This runs after the half-width conversion above, so a half-width long mark
                    ' in the keyword becomes the full-width minus before searching.
                    str定義キーワード = Replace(str定義キーワード, "ｰ", "－") 'No7682：A100の検索で、「(ｰｻｲｽﾞ50)」がキーワードだと一件もヒットしない。 2023-08-22
                    str定義除外キーワード = Replace(str定義除外キーワード, vbCrLf, " ")
                    str定義除外キーワード = Replace(str定義除外キーワード, vbTab, " ")
                    Dim strキーワード1_S_ As String
                    strキーワード1_S_ = Global_Variable.CS_Hyoujyun

                    row_select_検索キーワード.名称_規格 = str定義キーワード
                    row_select_検索キーワード.マスター区分 = "D"
                    row_select_検索キーワード.除外キーワード = str定義除外キーワード
                    ' Whatever str使用KeyWord holds after this call is what gets appended in
                    ' brackets for the record.
                    lstKensakuTaisyoMeisai = 検索キーワード解析_検索実行(lst検索対象, row_select_検索キーワード, str使用KeyWord, dic設定, dic階層All)
                End If
                ' Exclusions run before the hierarchy narrowing and use the same record's unit,
                ' excluded-unit and excluded-code settings.
                lstKensakuTaisyoMeisai = 検索結果に対する除外(DR_定義データ, lstKensakuTaisyoMeisai)
                If lstKensakuTaisyoMeisai IsNot Nothing AndAlso lstKensakuTaisyoMeisai.Count > 0 Then
                    Dim dic階層指定_取得 As Dictionary(Of String, Integer)
                    dic階層指定_取得 = 絞込_指定階層_取得(dic設定)
                    lstKensakuTaisyoMeisai = 絞込_指定階層(lstKensakuTaisyoMeisai, dic設定, dic階層指定_取得, dic階層All, row_select_検索キーワード)
                    Dim str階層 As String = skDic.ValueGet(dic設定, "階層", "")
                    For Each aa In lstKensakuTaisyoMeisai
                        ' When a real hierarchy is set (neither blank nor the bare "階層[階層]"
                        ' prefix), rows scoring under 2000 are skipped.
                        If (str階層.Trim <> "階層[階層]".Trim And str階層.Trim <> "") AndAlso
                            aa.ポイント < 2000 Then
                            Continue For
                        End If
                        ' Only the fields below are copied into the new model. ポイント and A001 are
                        ' not set here, so the dedup step sees whatever values a new model starts
                        ' with.
                        Dim bb As New KensakuTaisyoMeisai_Model

                        Dim 名称規格s As String
                        名称規格s = skData.PrmGet(aa.M900, "名称_規格")
                        bb.名称 = Split(名称規格s, "[:]")(0)
                        ' 名称_規格 must contain "[:]". Without it, index 1 is out of range and the
                        ' whole search ends in the catch with Nothing.
                        bb.規格 = Split(名称規格s, "[:]")(1)
                        bb.単位 = skData.PrmGet(aa.M900, "単位")
                        bb.システムコード = skData.PrmGet(aa.M900, "コード")
                        bb.A010 = aa.A010
                        bb.備考 = aa.名称
                        bb.M900 = aa.M900
                        lstKensakuTaisyoMeisai_結果.Add(bb)
                    Next

                End If
                使用キーワード組み立て = 使用キーワード組み立て & "[" & str使用KeyWord & "]"
            Next

            str使用KeyWord = 使用キーワード組み立て

            Dim lstKensakuTaisyoMeisai_絞込後 As List(Of KensakuTaisyoMeisai_Model)
            ' The dedup runs once over the rows of all records combined, so duplicates from
            ' different records are merged too.
            lstKensakuTaisyoMeisai_絞込後 = 絞込_同一コード_同名チェック(lstKensakuTaisyoMeisai_結果, dic設定)

            sw.Stop()

            ' The whole elapsed time is given in seconds. A run of 00:01:02.3456789 reads
            ' "62.346秒".
            str所要時間 = Format(CDec(sw.Elapsed.TotalSeconds), "0.000") & "秒"
            Return lstKensakuTaisyoMeisai_絞込後
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("一覧定義検索実行に失敗しました" & ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Expands a "|"-separated hierarchy list into the "階層[階層]" form, with str優先 added after each
    ''' part. Example: "A|B" with "1" gives "階層[階層]A1|階層[階層]B1". A blank input gives "", and an
    ''' error gives Nothing.
    ''' </summary>
    Public Function 階層文字列(ByVal str階層 As String, ByVal str優先 As String) As String
        Try
            Dim colFourthHierKoumoku As String = ""
            If Not String.IsNullOrWhiteSpace(str階層) Then
                Dim FourthHier As String() = Split(str階層, "|")
                For Each strFourthHier In FourthHier
                    strFourthHier = "階層[階層]" & strFourthHier & str優先
                    ' After the first part the accumulated string is never blank, so a separator
                    ' goes before each later part only.
                    If Not String.IsNullOrWhiteSpace(colFourthHierKoumoku) Then
                        colFourthHierKoumoku = colFourthHierKoumoku & "|"
                    End If
                    colFourthHierKoumoku = colFourthHierKoumoku & strFourthHier
                Next
            End If

            Return colFourthHierKoumoku

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Filters one record's results by its unit and code settings, in this order: excluded units,
    ''' required units, excluded codes. On error the unfiltered input is returned.
    ''' </summary>
    Private Function 検索結果に対する除外(ByVal strRec As String, ByVal lstKensakuTaisyoMeisai_結果 As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)) As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)
        Try
            Dim lstKensakuTaisyoMeisai返却 As New List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)
            'キーワード
            Dim str定義キーワード As String = StrConv(skData.PrmGet(strRec, "キーワード").Trim, VbStrConv.Narrow)
            '除外キーワード
            Dim str定義除外キーワード As String = StrConv(skData.PrmGet(strRec, "除外キーワード").Trim, VbStrConv.Narrow)
            '単位
            Dim str定義単位 As String = StrConv(skData.PrmGet(strRec, "単位").Trim, VbStrConv.Narrow)
            '除外単位
            Dim str定義除外単位 As String = StrConv(skData.PrmGet(strRec, "除外単位").Trim, VbStrConv.Narrow)
            '除外コード
            Dim str定義除外コード As String = StrConv(skData.PrmGet(strRec, "除外コード").Trim, VbStrConv.Narrow)
            '階層
            Dim str定義階層 As String = StrConv(skData.PrmGet(strRec, "階層").Trim, VbStrConv.Narrow)

            For Each row_lstKensakuTaisyoMeisai_結果 In lstKensakuTaisyoMeisai_結果

                Dim flg_除外確認 As Boolean = True

                '除外単位
                If String.IsNullOrWhiteSpace(str定義除外単位) = False Then
                    ' Each setting is a space-separated list, and blank tokens are ignored. strRec
                    ' is overwritten with each token, since the record's values were already read
                    ' above.
                    For Each strFourthHier In Split(str定義除外単位, " ")
                        strRec = strFourthHier
                        If String.IsNullOrWhiteSpace(strRec) = False Then
                            ' This is a substring test against the row's unit in half width, so "m"
                            ' also excludes units containing "m".
                            If StrConv(skData.PrmGet(row_lstKensakuTaisyoMeisai_結果.M900, "単位"), VbStrConv.Narrow).Contains(strRec.Trim) Then
                                flg_除外確認 = False
                                Exit For
                            End If
                        End If
                    Next
                    If flg_除外確認 = False Then
                        Continue For
                    Else

                    End If
                End If
                ' From here the flag means that a required unit matched. With no required units it
                ' stays False, which is why it is reset before the code check.
                flg_除外確認 = False
                '一致単位
                If String.IsNullOrWhiteSpace(str定義単位) = False Then
                    For Each strFourthHier In Split(str定義単位, " ")
                        strRec = strFourthHier
                        If String.IsNullOrWhiteSpace(strRec) = False Then
                            ' Required units must match the whole value after trimming and
                            ' full-width conversion. Example: the setting "m" accepts "ｍ" but not
                            ' "m2".
                            If StrConv(skData.PrmGet(row_lstKensakuTaisyoMeisai_結果.M900, "単位").Trim, VbStrConv.Wide) = StrConv(strRec.Trim, VbStrConv.Wide) Then
                                flg_除外確認 = True
                                Exit For
                            End If
                        End If
                    Next
                    If flg_除外確認 = False Then
                        Continue For
                    Else

                    End If
                End If

                ' The reset lets a row through when no excluded code is set.
                flg_除外確認 = True
                '除外コード
                If String.IsNullOrWhiteSpace(str定義除外コード) = False Then
                    For Each strFourthHier In Split(str定義除外コード, " ")
                        strRec = strFourthHier
                        '除外に引っかかったら
                        If row_lstKensakuTaisyoMeisai_結果.A010 IsNot Nothing AndAlso String.IsNullOrWhiteSpace(strRec) = False AndAlso
                            row_lstKensakuTaisyoMeisai_結果.A010.IndexOf(strRec) = 0 Then
                            flg_除外確認 = False
                            Exit For
                        End If
                    Next
                    If flg_除外確認 = False Then
                        Continue For
                    Else

                    End If
                End If

                If flg_除外確認 = True Then
                    lstKensakuTaisyoMeisai返却.Add(row_lstKensakuTaisyoMeisai_結果)
                End If

            Next

            Return lstKensakuTaisyoMeisai返却

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return lstKensakuTaisyoMeisai_結果
        End Try
    End Function
    ''' <summary>
    ''' テキストファイルを、　検索対象　または　KensakuTaisyoMeisai_Modelクラス　に取り込む。
    ''' </summary>
    ''' <param name="str種類">指定された対象</param>
    ''' <param name="lst検索対象">検索対象へ取込　または　KensakuTaisyoMeisai_Modelクラス</param>
    Public Function マスターテキスト読込(ByVal str種類 As String, ByVal lst検索対象 As List(Of DalvoNor.Model.検索対象)) As List(Of DalvoNor.Model.検索対象)
        ' A non-empty list is returned untouched, so a filled list works as a cache. The file is
        ' looked up in the "Ct標準" folder under the folder from getOEM_Registry_Name_Folder.
        If lst検索対象.Count = 0 Then '①検索対象または検索結果が空なら読み込む
            Dim vmPath As New ViewModel_Path
            Dim file As String
            file = IO.Path.Combine(vmPath.getOEM_Registry_Name_Folder(Global_Protect.ProKubu), "Ct標準")
            Dim str対象Path As String = ""
            ' str種類 is matched by substring in the order T116, T156, T124, T154, T214, so
            ' "T156T116" loads the T116 file.
            If str種類.Contains("T116") Then
                Dim dic_T116_基礎単価_明細_dic階層 = System.Windows.Application.Current.Properties("T116_基礎単価_明細_dic階層")
                str対象Path = IO.Path.Combine(file, "T116_基礎単価_明細.txt")
                テキストファイル_To_KensakuTaisyoMeisai_Model(str対象Path, lst検索対象, "T116_基礎単価_明細")
            ElseIf str種類.Contains("T156") Then
                Dim dic_T116_基礎単価_明細_dic階層 = System.Windows.Application.Current.Properties("T116_基礎単価_明細_dic階層")
                str対象Path = IO.Path.Combine(file, "T156_単価表_明細.txt")
                テキストファイル_To_KensakuTaisyoMeisai_Model(str対象Path, lst検索対象, "T156_単価表_明細")
            ElseIf str種類.Contains("T124") Then
                Dim dic_T124_損料単価_明細_dic階層 = System.Windows.Application.Current.Properties("T124_損料単価_明細_dic階層")
                str対象Path = IO.Path.Combine(file, "T124_損料単価_明細.txt")
                テキストファイル_To_KensakuTaisyoMeisai_Model(str対象Path, lst検索対象, "T124_損料単価_明細")
            ElseIf str種類.Contains("T154") Then '「重機械運転」
                Dim dic_T154_単価表_機械運転_明細_dic階層 = System.Windows.Application.Current.Properties("T154_単価表_機械運転_明細_dic階層")
                str対象Path = IO.Path.Combine(file, "T154_単価表_機械運転_明細.txt")
                テキストファイル_To_KensakuTaisyoMeisai_Model(str対象Path, lst検索対象, "T154_単価表_機械運転_明細")
            ElseIf str種類.Contains("T214") Then
                Dim dic_T214_基礎単価User_明細_dic階層 = System.Windows.Application.Current.Properties("T214_基礎単価User_明細_dic階層")
                str対象Path = IO.Path.Combine(file, "T214_基礎単価_明細User.txt")
                テキストファイル_To_KensakuTaisyoMeisai_Model(str対象Path, lst検索対象, "T214_基礎単価User_明細")
            Else
                ' An unknown kind shows a message and the list is returned still empty.
                MessageBox.Show("指定されたデータが正しくありません➡" & str種類)
            End If
        Else

        End If
        ' The list passed in is returned, so rows appear only if the loader added them to that
        ' list.
        Return lst検索対象
    End Function

End Class
