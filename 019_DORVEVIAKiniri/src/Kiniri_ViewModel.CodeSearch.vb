Option Strict Off
Imports System.Windows
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports HK = LANDERA.Common
Imports System.IO

Partial Public Class Kiniri_ViewModel
    Implements IDisposable

    ''' <summary>
    ''' Its ProKubu value decides in コード検索_T214_T254 whether the lookup is handed to
    ''' コード検索_T214_T254_CT or done here against tables 54 and 14.
    ''' </summary>
    Dim Gloval_Protect As SkProtection.SkProtection.SkProtection_GI

    ''' <summary>
    ''' Used by every Textfile_Append call that writes the 標準置換.log trace lines in the exact-match
    ''' search.
    ''' </summary>
    Dim skFile As FenleTra.Common.SkFile.SkFile


    ''' <summary>
    ''' すべてのDictionary要素を削除
    ''' </summary>
    ''' <param name="dic設定"></param>
    ''' <returns></returns>
    Private Function dic設定_Dic削除(ByRef dic設定 As Dictionary(Of String, Object)) As Boolean
        ' Removes every entry of dic設定 whose value is itself a Dictionary(Of String, Object) and
        ' leaves scalar entries in place; the caller's dictionary is changed in place, and the
        ' method returns True, or False after an exception.
        Dim dic As Dictionary(Of String, Object)
        Try
            dic = New Dictionary(Of String, Object)

            skDic.dicCopy(dic, dic設定)

            ' The loop walks dic, filled from dic設定 by skDic.dicCopy, rather than dic設定 itself, so
            ' removing keys from dic設定 inside the loop does not alter the collection being
            ' enumerated.
            For Each kvp As KeyValuePair(Of String, Object) In dic

                If TypeOf kvp.Value Is Dictionary(Of String, Object) Then

                    dic設定.Remove(kvp.Key)

                End If
            Next

            Return True

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
        End Try
        Return False

    End Function


    ''' <summary>
    ''' Reads the serialized pdf明細一覧 parameter from M900 in _dic設定 and finds the entries labelled
    ''' 【機械】, 【労務】, 【材料】 and 【市場】. It copies their 基準構成比 into 検索項目値1 to 4 and into a pdf区分別構成比 line
    ''' in M900, then stores the remaining entries under DicPdf明細一覧 in the dic設定 argument. With no
    ''' As clause it returns Object: True on success or when pdf明細一覧 is blank, and False after an
    ''' exception.
    ''' </summary>
    Private Function fenvivel_構成比対応(ByRef dic設定 As Dictionary(Of String, Object))
        Try
            If String.IsNullOrWhiteSpace(skData.PrmGet(_dic設定("M900"), "pdf明細一覧")) = False Then
                Dim dic As New Dictionary(Of String, Object)
                skDic.dicserializeReverce(0, dic, skData.PrmGet(_dic設定("M900"), "pdf明細一覧"))

                Dim dicPdf明細一覧 As New Dictionary(Of String, Object)
                ' Enumeration runs over this copy so that matched entries can be removed from dic
                ' during the loop; dic therefore ends up holding only the entries that matched
                ' none of the four labels.
                skDic.dicCopy(dicPdf明細一覧, dic)

                ' Each text starts at 0.00% and keeps that value for any category with no entry,
                ' so the combined line written to M900 lists all four categories.
                Dim str機械構成比 As String = "機械構成比:       0.00%"
                Dim str労務構成比 As String = "労務構成比:       0.00%"
                Dim str材料構成比 As String = "材料構成比:       0.00%"
                Dim str市場単価構成比 As String = "市場単価構成比:   0.00%"

                Dim bln更新 As Boolean = False

                ' The outer loop fixes the category order. An entry matches when its trimmed 名称
                ' equals the label, so a label with surrounding spaces still counts.
                For Each str As String In Split("【機械】,【労務】,【材料】,【市場】", ",")

                    For Each kvp As KeyValuePair(Of String, Object) In dicPdf明細一覧

                        If TypeOf kvp.Value Is Dictionary(Of String, Object) Then

                            If skDic.ValueGet(kvp.Value, "名称", "").trim = str.Trim Then

                                Dim v As String = skDic.ValueGet(kvp.Value, "名称", "")
                                Dim w As String = skDic.ValueGet(kvp.Value, "基準構成比", "")
                                Select Case v.Trim

                                    Case "【機械】"


                                        ' The ratio is stored without its percent sign and
                                        ' trimmed, so a 基準構成比 of "12.50%" becomes "12.50". The
                                        ' four labels map to 検索項目値1 to 4 in the order of the label
                                        ' list.
                                        skDic.ValueSet(_dic設定, "検索項目値1", skData.skReplace(w, "%", "").Trim)


                                        dic.Remove(kvp.Key)

                                        ' Replacing the " 0.00%" tail leaves the padded label, and
                                        ' the raw ratio plus a trailing space is appended. For
                                        ' example, w = "12.50%" gives "機械構成比:" with its padding
                                        ' followed by "12.50% ", and the trailing space separates
                                        ' it from the next category in the combined line.
                                        str機械構成比 = skData.skReplace(str機械構成比, " 0.00%", "") & w & " "

                                        bln更新 = True

                                    Case "【労務】"



                                        skDic.ValueSet(_dic設定, "検索項目値2", skData.skReplace(w, "%", "").Trim)


                                        dic.Remove(kvp.Key)
                                        str労務構成比 = skData.skReplace(str労務構成比, " 0.00%", "") & w & " "

                                        bln更新 = True
                                    Case "【材料】"


                                        skDic.ValueSet(_dic設定, "検索項目値3", skData.skReplace(w, "%", "").Trim)

                                        dic.Remove(kvp.Key)
                                        str材料構成比 = skData.skReplace(str材料構成比, " 0.00%", "") & w & " "

                                        bln更新 = True

                                    Case "【市場】"

                                        skDic.ValueSet(_dic設定, "検索項目値4", skData.skReplace(w, "%", "").Trim)


                                        dic.Remove(kvp.Key)
                                        str市場単価構成比 = skData.skReplace(str市場単価構成比, " 0.00%", "") & w & " "

                                        bln更新 = True

                                End Select


                            End If
                        End If
                    Next

                Next


                ' M900 and the numeric defaults change only when at least one category matched;
                ' with no match those settings keep their previous values.
                If bln更新 = True Then

                    ' The four texts are joined into one value, so if only 機械 matched at 12.50%
                    ' the line holds that ratio followed by the other three at 0.00%. _M900 is
                    ' refreshed so it matches the updated setting.
                    _dic設定("M900") = skData.PrmSet(_dic設定("M900"), "pdf区分別構成比 =" & str機械構成比 & str労務構成比 & str材料構成比 & str市場単価構成比)
                    _M900 = _dic設定("M900")

                    ' Any 検索項目値 left empty or non-numeric, such as a blank ratio or a category
                    ' that was never set, is normalised to "0.00".
                    If IsNumeric(skDic.ValueGet(_dic設定, "検索項目値1", "")) = False Then skDic.ValueSet(_dic設定, "検索項目値1", "0.00")
                    If IsNumeric(skDic.ValueGet(_dic設定, "検索項目値2", "")) = False Then skDic.ValueSet(_dic設定, "検索項目値2", "0.00")
                    If IsNumeric(skDic.ValueGet(_dic設定, "検索項目値3", "")) = False Then skDic.ValueSet(_dic設定, "検索項目値3", "0.00")
                    If IsNumeric(skDic.ValueGet(_dic設定, "検索項目値4", "")) = False Then skDic.ValueSet(_dic設定, "検索項目値4", "0.00")

                End If

                ' This is stored even when nothing matched, in which case it still holds every
                ' deserialized entry.
                skDic.ValueSet(dic設定, "DicPdf明細一覧", dic)

            End If


            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
        End Try

        Return False

    End Function

    'コード検索 仕様更新
    ' H2健設見積	20200702	T214/T215(コード+L000)	D,歩掛年月のT214/T215検索元キーの変更、歩掛年月キーをオプション化 	コード検索

    ''' <summary>
    ''' 標準置換コード検索(完全一致)、対象区分を指定
    ''' </summary>
    ''' <param name="strCode">コード</param>
    ''' <param name="dicパラメータセンタ設定">パラメータセンタ設定Dictionary</param>
    ''' <param name="strMode">モード "標準置換"</param>
    ''' <returns></returns>
    Public Function コード検索(strCode As String, dicパラメータセンタ設定 As Dictionary(Of String, Object), strMode As String) As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)

        Try
            ' True selects the Boolean overload, so this mode always searches with exact matching
            ' and then only post-processes the result.
            Dim lstKensakuTaisyoMeisai As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model) = コード検索(strCode, dicパラメータセンタ設定, True)

            If strMode = "標準置換" Then

                For Each item As DalvoNor.Model.KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai
                    ' Split uses the whole "[:]" string as its separator, the same one
                    ' コード検索_T214_T254_Common uses to join name and spec. For example, "ボルト[:]M12"
                    ' gives 対応名称 ボルト and 対応規格 M12.
                    item.M900 = skData.PrmSet(item.M900, "対応名称=" & (Split(skData.PrmGet(item.M900, "名称_規格"), "[:]")(0)))
                    item.M900 = skData.PrmSet(item.M900, "対応単位=" & skData.PrmGet(item.M900, "単位"))

                    ' 対応規格 is set only when the value splits into exactly two parts; with no
                    ' separator, or with more than one, it is left untouched.
                    If Split(skData.PrmGet(item.M900, "名称_規格"), "[:]").Count = 2 Then
                        item.M900 = skData.PrmSet(item.M900, "対応規格=" & (Split(skData.PrmGet(item.M900, "名称_規格"), "[:]")(1)))
                    End If
                Next

            End If


            Return lstKensakuTaisyoMeisai
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
        End Try
        ' This line is reached only after an exception, so callers receive an empty list rather
        ' than Nothing.
        Return New List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)

    End Function

    ''' <summary>
    ''' コード検索(完全一致)
    ''' </summary>
    ''' <param name="strCode">数量コード</param>
    ''' <param name="dicパラメータセンタ設定">システム設定Dictionary</param>
    ''' <returns>コードに該当する数量科目明細型のリスト</returns>
    Public Function コード検索(strCode As String, dicパラメータセンタ設定 As Dictionary(Of String, Object)) As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)
        ' Forwards with exact matching. Because this overload has no optional parameters, VB picks
        ' it for two-argument calls.
        Return コード検索(strCode, dicパラメータセンタ設定, True)
    End Function

    ''' <summary>
    ''' コード検索(完全一致)
    ''' テーブルの検索順
    ''' 1. T156 単価表・明細
    ''' 2. T116 基礎単価	1.にヒットしない場合のみ基礎単価を検索
    ''' 3. T214/T215 単価差異データ	1.と2.にヒットしない場合のみ単価差異データを検索
    ''' ※1.と2.では同名があるかどうかコードが最も若い一行を採用する。
    ''' 
    ''' T156、T254優先 HK式見積対応 20220312
    ''' </summary>
    ''' <param name="strCode">数量コード</param>
    ''' <param name="dicパラメータセンタ設定">システム設定Dictionary</param>
    ''' <param name="bln完全一致">True:完全一致検索　False:部分一致検索</param>
    ''' <returns>コードに該当する数量科目明細型のリスト</returns>
    Public Function コード検索(strCode As String, dicパラメータセンタ設定 As Dictionary(Of String, Object), Optional bln完全一致 As Boolean = True) As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)

        ' Each stage runs only when the previous ones left the list empty, so a code found in T156
        ' is never looked up in T116 or T214/T215.
        Try

            ' The trace file 標準置換.log is written into the directory of the application log file.
            Dim strフォルダパス As String = Path.GetDirectoryName(Global_Variable.GetLogFilePath())

            Dim Row_Select_検索キーワード As New Row_Select_検索キーワード

            Row_Select_検索キーワード.マスター区分 = "B"
            ' One keyword row object serves both master searches, and マスター区分 is switched from B to
            ' D before the T116 step.
            Dim lst検索対象 As List(Of 検索対象) = Me.二分探索_T156(strCode, dicパラメータセンタ設定, bln完全一致, Row_Select_検索キーワード)

            Dim lstKensakuTaisyoMeisai As New List(Of KensakuTaisyoMeisai_Model)

            If lst検索対象.Count > 0 Then

                lstKensakuTaisyoMeisai = ViewModel_Kensaku1.lst検索対象_to_lstKensakuTaisyoMeisai(lst検索対象)

                For Each item As DalvoNor.Model.KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai
                    ' Lines are tab-separated: source table, timestamp with milliseconds, searched
                    ' code, A001, pdfコード and M900. Logging happens before narrowing, so the log
                    ' can list rows that the result later drops.
                    skFile.Textfile_Append(strフォルダパス & "\" & "標準置換.log", "T156" & vbTab & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff") & vbTab & strCode & vbTab & item.A001 & vbTab & item.pdfコード & vbTab & item.M900 & vbCrLf)
                Next

                '同名があるかどうかコードが最も若い一行を採用する。
                lstKensakuTaisyoMeisai = ViewModel_Kensaku1.絞込_同一コード_同名チェック(lstKensakuTaisyoMeisai, Me.dic設定)
            End If

            'T156 コード検索に失敗した場合
            If lstKensakuTaisyoMeisai.Count = 0 Then
                'T116の検索

                Row_Select_検索キーワード.マスター区分 = "D"

                ' T116 is always searched with exact matching, whatever bln完全一致 the caller passed.
                lst検索対象 = Me.二分探索_T116(strCode, dicパラメータセンタ設定, True, Row_Select_検索キーワード)

                If lst検索対象.Count > 0 Then

                    lstKensakuTaisyoMeisai = ViewModel_Kensaku1.lst検索対象_to_lstKensakuTaisyoMeisai(lst検索対象)

                    For Each item As DalvoNor.Model.KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai
                        skFile.Textfile_Append(strフォルダパス & "\" & "標準置換.log", "T116" & vbTab & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff") & vbTab & strCode & vbTab & item.A001 & vbTab & item.pdfコード & vbTab & item.M900 & vbCrLf)
                    Next

                    '同名があるかどうかコードが最も若い一行を採用する。
                    lstKensakuTaisyoMeisai = ViewModel_Kensaku1.絞込_同一コード_同名チェック(lstKensakuTaisyoMeisai, Me.dic設定)
                End If
            End If

            'T116 コード検索に失敗した場合
            If lstKensakuTaisyoMeisai.Count = 0 Then
                'T214/T215の検索
                skDic.ValueSet(ViewModel_Kensaku1.dic設定, "歩掛年月", dic設定("歩掛年月"))

                ' 歩掛年月 has just been copied into ViewModel_Kensaku1's settings. Rows from this
                ' stage do not go through the same-name narrowing used for T156 and T116.
                lst検索対象 = コード検索_T214_T254(strCode)

                lstKensakuTaisyoMeisai = ViewModel_Kensaku1.lst検索対象_to_lstKensakuTaisyoMeisai(lst検索対象)

                If lstKensakuTaisyoMeisai.Count = 0 Then
                    ' A miss in all three stages is still recorded, with only the tag, the time
                    ' and the code.
                    skFile.Textfile_Append(strフォルダパス & "\" & "標準置換.log", "検索結果無" & vbTab & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff") & vbTab & strCode & vbCrLf)
                Else
                    For Each item As DalvoNor.Model.KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai
                        ' Log lines from this stage also carry A006, A007 and A008.
                        skFile.Textfile_Append(strフォルダパス & "\" & "標準置換.log", "T214_215" & vbTab & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff") & vbTab & strCode & vbTab &
                                               item.A001 & vbTab & item.pdfコード & vbTab & item.M900 & vbTab & item.A006 & vbTab & item.A007 & vbTab & item.A008 & vbCrLf)
                    Next

                End If

            End If

            Return lstKensakuTaisyoMeisai

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)


            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
        End Try

        Return New List(Of KensakuTaisyoMeisai_Model)
    End Function

    ''' <summary>
    ''' コード検索（対象区分指定）
    ''' 同名があるかどうかコードが最も若い一行を採用する。
    ''' </summary>
    ''' <param name="strコード">数量コード</param>
    ''' <param name="dicパラメータセンタ設定">システム設定Dictionary</param>
    ''' <param name="str対象区分">”B,D,J,H,"(優先順)</param>
    ''' <returns></returns>
    Public Function コード検索_直工明細(strコード As String, dicパラメータセンタ設定 As Dictionary(Of String, Object), str対象区分 As String) As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)

        ' This loads the parameter-center settings into ViewModel_Kensaku1 before the Try block,
        ' so a failure here reaches the caller instead of being logged.
        ViewModel_Kensaku1.dicパラメータセンタ設定_get(dicパラメータセンタ設定)
        ' This search always uses partial matching.
        Dim bln完全一致 As Boolean = False
        Dim lstKensakuTaisyoMeisai_結果 As New List(Of KensakuTaisyoMeisai_Model)
        Dim lstKensakuTaisyoMeisai As New List(Of KensakuTaisyoMeisai_Model)
        Dim dic階層 As New Dictionary(Of Integer, String)

        Dim lst検索対象 As New List(Of DalvoNor.Model.検索対象)
        Try
            Dim row As New Row_Select_検索キーワード

            '区分コード順に検索
            For Each strKey As String In Split(str対象区分, ",")
                ' Keys are upper-cased, so "b,d" works like "B,D". A trailing comma yields an
                ' empty key, which falls through to Case Else and is ignored.
                strKey = StrConv(strKey, vbUpperCase)
                'B	単価表・明細
                'D	基礎単価
                'J	歩掛データ
                'H	市場単価
                Select Case strKey

                    Case "B"
                        'T156 単価表・明細を検索　対応階層対応
                        lst検索対象 = 二分探索_T156(strコード, dicパラメータセンタ設定, bln完全一致, row)

                        ' TryCast gives Nothing when the application property is missing or is not
                        ' a Dictionary(Of Integer, String), and that value is passed as is to the
                        ' hierarchy-aware conversion.
                        dic階層 = TryCast(Application.Current.Properties("T156_単価表_明細_dic階層"), Dictionary(Of Integer, String))

                        lstKensakuTaisyoMeisai = ViewModel_Kensaku1.lst検索対象_to_lstKensakuTaisyoMeisai_階層変換対応版(lst検索対象, dic階層)

                        For Each kensakutaisyoMeisai As DalvoNor.Model.KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai

                            ' Results accumulate in category order, so a code found in several
                            ' categories gives several entries until the final narrowing.
                            lstKensakuTaisyoMeisai_結果.Add(kensakutaisyoMeisai)

                        Next

                    Case "D"
                        ' Clearing the previous list does not affect entries already added to the
                        ' result list, because only references were copied.
                        lstKensakuTaisyoMeisai.Clear()
                        'T116 基礎単価を検索 対応階層対応
                        lst検索対象 = 二分探索_T116(strコード, dicパラメータセンタ設定, bln完全一致, row)

                        dic階層 = TryCast(Application.Current.Properties("T116_基礎単価_明細_dic階層"), Dictionary(Of Integer, String))

                        lstKensakuTaisyoMeisai = ViewModel_Kensaku1.lst検索対象_to_lstKensakuTaisyoMeisai_階層変換対応版(lst検索対象, dic階層)

                        For Each kensakutaisyoMeisai As DalvoNor.Model.KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai

                            lstKensakuTaisyoMeisai_結果.Add(kensakutaisyoMeisai)

                        Next


                    Case "J"
                        'T154 を検索
                        lstKensakuTaisyoMeisai.Clear()

                        ' T154 and T124 are searched without a keyword row and converted without
                        ' hierarchy mapping.
                        lst検索対象 = 二分探索_T154(strコード, dicパラメータセンタ設定, bln完全一致)

                        lstKensakuTaisyoMeisai = ViewModel_Kensaku1.lst検索対象_to_lstKensakuTaisyoMeisai(lst検索対象)

                        For Each kensakutaisyoMeisai As DalvoNor.Model.KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai

                            lstKensakuTaisyoMeisai_結果.Add(kensakutaisyoMeisai)

                        Next

                        lstKensakuTaisyoMeisai.Clear()


                    Case "H"
                        'T124 市場単価を検索
                        lst検索対象 = 二分探索_T124(strコード, dicパラメータセンタ設定, bln完全一致)

                        lstKensakuTaisyoMeisai = ViewModel_Kensaku1.lst検索対象_to_lstKensakuTaisyoMeisai(lst検索対象)

                        For Each kensakutaisyoMeisai As DalvoNor.Model.KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai

                            lstKensakuTaisyoMeisai_結果.Add(kensakutaisyoMeisai)

                        Next

                    Case Else
                        '予定外
                End Select

            Next

            ' Narrowing runs once over the combined list, so the same-name rule applies across
            ' categories.
            lstKensakuTaisyoMeisai_結果 = ViewModel_Kensaku1.絞込_同一コード_同名チェック(lstKensakuTaisyoMeisai_結果, dic設定)

            Return lstKensakuTaisyoMeisai_結果
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
        End Try
        Return New List(Of KensakuTaisyoMeisai_Model)

    End Function

    ''' <summary>
    ''' Serves as the T214/T215 stage. It tries table 54 with L000 = 1 taking every matching row,
    ''' then table 14 with L000 = 0 taking the first row, then table 54 with L000 = 0 taking the
    ''' first row, and returns the first non-empty list. A 歩掛年月 that CDate cannot parse lands in the
    ''' Catch, which logs and returns an empty list without a message box.
    ''' </summary>
    Private Function コード検索_T214_T254(strコード As String) As List(Of 検索対象)

        Try

            If Gloval_Protect.ProKubu < 19 Then
                Return コード検索_T214_T254_CT(strコード)
            End If

            Dim lst As List(Of 検索対象) = Nothing

            Dim 歩掛年月日 As Date = CDate(dic設定("歩掛年月"))

            lst = Me.コード検索_T214_T254_Common(54, 1, strコード, 歩掛年月日)


            If lst.Count > 0 Then
                Return lst
            End If


            lst = Me.コード検索_T214_T254_Common(14, 0, strコード, 歩掛年月日, True)


            If lst.Count > 0 Then
                Return lst
            End If

            lst = Me.コード検索_T214_T254_Common(54, 0, strコード, 歩掛年月日, True)

            Return lst

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return New List(Of 検索対象)

        End Try

    End Function


    ''' <summary>
    ''' コード検索の共通処理を関数に抜き出した関数
    ''' </summary>
    ''' <param name="tblNum"></param>
    ''' <param name="L000"></param>
    ''' <param name="A004"></param>
    ''' <param name="歩掛年月日"></param>
    ''' <param name="onlyFirst"></param>
    ''' <returns></returns>
    Private Function コード検索_T214_T254_Common(tblNum As Integer, L000 As Integer, A004 As String,
                                    歩掛年月日 As Date, Optional onlyFirst As Boolean = False) As List(Of 検索対象)

        ' Rows added before an exception are kept, because the Catch returns the partial list.
        Dim lstCode As New List(Of 検索対象)
        Try
            ' Candidates are the rows whose A004 equals the searched code, and onlyFirst limits
            ' them to the first such row.
            Dim lstTbl As List(Of (A000 As String, A011 As String, A012 As String, A014 As String)) _
                                            = GetT214OrT215Forコード検索(tblNum, L000, A004, onlyFirst)
            If lstTbl.Count = 0 Then
                ' レコードがない場合
                Return lstCode
            Else
                ' 該当するレコードがある場合
                For Each jiban_A000_A011_A012_A014 In lstTbl
                    '該当コードの単価区分を確認する
                    Dim 検索対象 As New DalvoNor.Model.検索対象
                    検索対象.A010 = Split(jiban_A000_A011_A012_A014.A000, vbCr)(0)

                    ' The key is the first line of A000, the text before the first vbCr; blank
                    ' keys are skipped.
                    If Not (String.IsNullOrWhiteSpace(検索対象.A010)) Then
                        ' Table 54 keys of two characters or fewer are skipped, which also keeps
                        ' Substring(2, 1) below within the key.
                        If tblNum = 54 AndAlso 検索対象.A010.Length <= 2 Then
                        Else
                            ' Looks the key up again in the same table for the 歩掛年月 date; a result
                            ' of -1 means no record, and the candidate is dropped.
                            Dim R_No As Integer = Ct.ModAB.TblFind(tblNum, -1, 22, 1, L000, 0, 検索対象.A010,
                                        歩掛年月日, 歩掛年月日, False)


                            If R_No <> -1 Then

                                ' 該当レコードが見つかっている場合
                                Dim Ａ011 As String = ""
                                Dim Ａ012 As String = ""
                                Dim Ａ014 As String = ""


                                ' With L000 = 0, name, spec and unit come from the dated record.
                                ' Otherwise the candidate row's values are used, and only blank
                                ' ones fall back to the dated record.
                                If L000 = 0 Then
                                    Ａ011 = Ct.GlobB.Recordset_Field_Value(R_No, "A011", False)
                                    Ａ012 = Ct.GlobB.Recordset_Field_Value(R_No, "A012", False)
                                    Ａ014 = Ct.GlobB.Recordset_Field_Value(R_No, "A014", False)

                                Else
                                    Ａ011 = jiban_A000_A011_A012_A014.A011
                                    Ａ012 = jiban_A000_A011_A012_A014.A012
                                    Ａ014 = jiban_A000_A011_A012_A014.A014

                                    If String.IsNullOrWhiteSpace(Ａ011) Then Ａ011 = Ct.GlobB.Recordset_Field_Value(R_No, "A011", False)
                                    If String.IsNullOrWhiteSpace(Ａ012) Then Ａ012 = Ct.GlobB.Recordset_Field_Value(R_No, "A012", False)
                                    If String.IsNullOrWhiteSpace(Ａ014) Then Ａ014 = Ct.GlobB.Recordset_Field_Value(R_No, "A014", False)
                                End If


                                検索対象.名称 = Ａ011 & "[:]" & Ａ012
                                検索対象.単位 = Ａ014

                                ' A6_7_8 is the first key character, then "0", then the third key
                                ' character for table 54 or a space for table 14. For example, key
                                ' "AB3" in table 54 gives "A03", and key "A" in table 14 gives "A0
                                ' ".
                                Dim iKubun As String = 検索対象.A010.Substring(0, 1)
                                Dim A8 As String = "0"
                                Dim iHinsyu As String = ""
                                Select Case tblNum
                                    Case 14 : iHinsyu = " "

                                    Case 54 : iHinsyu = 検索対象.A010.Substring(2, 1)
                                End Select
                                ' M900 gets an empty 階層 and the name and spec joined with "[:]",
                                ' the separator that the 標準置換 mode splits again. Its コード is the
                                ' searched code, not the resolved key.
                                Dim Ａ567 As String = iKubun & A8 & iHinsyu
                                検索対象.L000 = L000
                                検索対象.L001 = 0
                                検索対象.L002 = 0
                                検索対象.pdfコード = A004
                                検索対象.M900 = "階層=;" & "名称_規格=" & 検索対象.名称 & ";単位=" & 検索対象.単位 & ";コード=" & 検索対象.pdfコード & ";A6_7_8=" & Ａ567

                                lstCode.Add(検索対象)

                            End If
                        End If
                    End If
                Next
            End If


        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return lstCode

        End Try

        Return lstCode
    End Function

    Private Function GetT214OrT215Forコード検索(tblNum As Integer, L000 As Integer, A004 As String,
                                            Optional onlyFirst As Boolean = False) As List(Of (A000 As String,
                                      A011 As String, A012 As String, A014 As String))
        ' Finds the first record with the given L000 and A004; TblFind returns -1 when none
        ' exists, and the list then stays empty.
        Dim R_No As Integer = Ct.ModAB.TblFind(tblNum, -1, 11, 1, L000, 0, A004, Nothing, Nothing, True)
        Dim lstTbl As New List(Of (A000 As String, A011 As String, A012 As String, A014 As String))
        If R_No = -1 Then
            ' レコードがない場合
            Return lstTbl
        Else
            ' Collects that record and the ones after it while L000 and A004 still match, so only
            ' the consecutive run starting at the first hit is read; onlyFirst stops after one
            ' row.
            Do
                Dim jiban_A000_A011_A012_A014 As (A000 As String, A011 As String, A012 As String, A014 As String) = ((String.Empty, String.Empty, String.Empty, String.Empty))
                jiban_A000_A011_A012_A014.A000 = CStr(Ct.GlobB.Recordset_Field_Value(R_No, "A000", False))
                jiban_A000_A011_A012_A014.A011 = CStr(Ct.GlobB.Recordset_Field_Value(R_No, "A011", False))
                jiban_A000_A011_A012_A014.A012 = CStr(Ct.GlobB.Recordset_Field_Value(R_No, "A012", False))
                jiban_A000_A011_A012_A014.A014 = CStr(Ct.GlobB.Recordset_Field_Value(R_No, "A014", False))
                lstTbl.Add(jiban_A000_A011_A012_A014)

                If onlyFirst Then Exit Do

                Ct.GlobB.MoveNext_Recordset(R_No)
                ' Reaching the end of the recordset also ends the loop, before the field
                ' comparisons read a missing row.
                If Ct.GlobB.Recordset_NoMatch(R_No, False) Then Exit Do

                ' L000が一致する間ループする
                If Ct.GlobB.Recordset_Field_Value(R_No, "L000", False) <> L000 Then Exit Do

                ' A004が一致する間ループする
                If Ct.GlobB.Recordset_Field_Value(R_No, "A004", False) <> A004 Then Exit Do

            Loop
        End If
        Return lstTbl
    End Function
End Class
