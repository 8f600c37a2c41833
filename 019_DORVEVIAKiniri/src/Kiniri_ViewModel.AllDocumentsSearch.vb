' Runs three kinds of lookup for the view model: it matches unit-price rows against earlier rows
' to reuse their codes, searches all stored design documents, and runs a basic-unit-price search
' in several narrowing steps. Both Yobidashi methods read their options from the _dic設定 and dic設定
' dictionaries. Each turns its filtered result list into a string with
' lstTankahyoItiran_Hyoji_To_文字列 and writes it back under 設計書自動読込対象一覧, with a summary of the
' keywords used under 処理内容社内. Every method catches its own exceptions and returns False instead of
' throwing.
Imports System.Windows
Imports DORVEVIA.Select
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports FenleTra.Common
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex

Partial Public Class Kiniri_ViewModel : Implements IDisposable

    ''' <summary>
    ''' Name and spec text that Yobidashi_全設計書検索 joins with a space into its search keyword; that
    ''' method may rewrite both fields in place, so the change stays for later calls.
    ''' </summary>
    Private _A011 As String
    Private _A012 As String

    ''' <summary>
    ''' Tries each candidate record number in strArray against the row at rec_key and stops at the
    ''' first candidate that makes CodeDouitu_Sub add an entry for rec_key. Rows whose 区分 occurs in
    ''' "ACEI" are skipped. Note that String.Contains also matches an empty 区分.
    ''' </summary>
    Private Function CodeDouitu(rec_key As Integer, strArray() As String,
        ByRef dicHyoWork As Dictionary(Of Integer, String),
        lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model)) As Boolean
        Try
            If "ACEI".Contains(lstTankahyoItiran(rec_key).区分) = False Then
                For Each s As String In strArray
                    ' Each string in strArray is converted implicitly to the Integer record number
                    ' at this call. A failed comparison only shows a message, and the loop goes on
                    ' to the next candidate.
                    If CodeDouitu_Sub(dicHyoWork, s, rec_key, lstTankahyoItiran) = False Then
                        MessageBox.Show("コード付け替えに失敗しました")
                    End If
                    ' Once rec_key has an entry, later candidates are ignored, so the Add in
                    ' CodeDouitu_Sub is never reached twice for one call.
                    If dicHyoWork.ContainsKey(rec_key) Then
                        Exit For
                    End If
                Next
            End If
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Links rec_key to recNo only when recNo already has an entry in dicHyoWork and the two rows
    ''' agree on spec, unit, keyword field, title quantity, all four formulas and the pdf
    ''' name/spec/condition values held in M900. For recNo rows of 区分 D, E or I, the unit price must
    ''' also match. Returns False only on an exception, such as Add finding rec_key already present.
    ''' </summary>
    Private Function CodeDouitu_Sub(ByRef dicHyoWork As Dictionary(Of Integer, String), recNo As Integer, rec_key As Integer, lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model)) As Boolean
        Try
            ' A row is never linked to itself.
            If recNo = rec_key Then Return True
            If dicHyoWork.ContainsKey(recNo) Then
                If lstTankahyoItiran(recNo).規格 = lstTankahyoItiran(rec_key).規格 _
                AndAlso lstTankahyoItiran(recNo).単位 = lstTankahyoItiran(rec_key).単位 _
                AndAlso lstTankahyoItiran(recNo).キーワード_経費明細_最低制限価格_調整変数 = lstTankahyoItiran(rec_key).キーワード_経費明細_最低制限価格_調整変数 Then
                    ' The unit price only has to match when the candidate's 区分 occurs in "DEI";
                    ' any other 区分 skips the price check.
                    If "DEI".Contains(lstTankahyoItiran(recNo).区分) = False OrElse lstTankahyoItiran(recNo).単価 = lstTankahyoItiran(rec_key).単価 Then
                        If lstTankahyoItiran(recNo).表題数量 = lstTankahyoItiran(rec_key).表題数量 _
                        AndAlso lstTankahyoItiran(recNo).名称計算式 = lstTankahyoItiran(rec_key).名称計算式 _
                        AndAlso lstTankahyoItiran(recNo).規格計算式 = lstTankahyoItiran(rec_key).規格計算式 _
                        AndAlso lstTankahyoItiran(recNo).単位計算式 = lstTankahyoItiran(rec_key).単位計算式 _
                        AndAlso lstTankahyoItiran(recNo).単価計算式 = lstTankahyoItiran(rec_key).単価計算式 Then
                            Dim strM900名称_new As String = skData.PrmGet(lstTankahyoItiran(recNo).M900, "pdf名称")
                            Dim strM900規格_new As String = skData.PrmGet(lstTankahyoItiran(recNo).M900, "pdf規格")
                            Dim strM900条件_new As String = skData.PrmGet(lstTankahyoItiran(recNo).M900, "pdf条件")
                            ' The three pdf values are joined with tabs so one string comparison
                            ' covers all of them.
                            Dim strM900_new As String = strM900名称_new & vbTab & strM900規格_new & vbTab & strM900条件_new
                            Dim strM900名称_NowRec As String = skData.PrmGet(lstTankahyoItiran(rec_key).M900, "pdf名称")
                            Dim strM900規格_NowRec As String = skData.PrmGet(lstTankahyoItiran(rec_key).M900, "pdf規格")
                            Dim strM900条件_NowRec As String = skData.PrmGet(lstTankahyoItiran(rec_key).M900, "pdf条件")
                            Dim strM900_NowRec As String = strM900名称_NowRec & vbTab & strM900規格_NowRec & vbTab & strM900条件_NowRec
                            If strM900_NowRec = strM900_new Then
                                ' The new entry carries the chain of references. For example, if
                                ' dicHyoWork(5) is "X" and row 8 matches row 5, then dicHyoWork(8)
                                ' becomes "参照レコードNo=5;X".
                                dicHyoWork.Add(rec_key, "参照レコードNo=" & recNo & ";" & dicHyoWork(recNo))
                            End If
                        End If
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Searches all design documents (master 区分 T041) for the joined _A011/_A012 keyword, then
    ''' limits and filters the hits by the 対象データ setting before storing them as display text. Any
    ''' exception returns False without logging. A missing 対象データ key in dic設定 throws inside the
    ''' loop, so it also ends up returning False.
    ''' </summary>
    Public Function Yobidashi_全設計書検索(strMode As String) As Boolean
        Try

            Dim 保存先設計書パス As String = Global_Variable.CS_Sekkeisyo
            Dim cs_標準版規格 = Global_Variable.CS_Hyoujyun
            Dim cs_UserName = Global_Variable.CS_User
            Dim cs_作業フォルダパス = Global_Variable.CS_Sagyo
            Dim dataManager As New DataManager_Sekkeisyo(保存先設計書パス)

            ' With the 歩掛年月 option enabled, "報告済み" is shortened to "報告済" in the stored fields
            ' themselves, not just in this search.
            If skDic.valueGet2(Global_Variable.dicパラメータセンタ_優先順, "検索機能設定[,]全設計書からの過去データ検索機能", "") = "有効にする_歩掛年月対応" Then
                _A011 = skData.skReplace(_A011, "報告済み", "報告済")
                _A012 = skData.skReplace(_A012, "報告済み", "報告済")
            End If
            Dim strキーワード As String = _A011 & " " & _A012 & " "
            Dim 除外キーワード As String = skDic.ValueGet(_dic設定, "除外キーワード", "")
            Dim lst検索対象 As New List(Of 検索対象)
            Dim 使用KeyWord As String = ""

            Dim row_Select_検索キーワード As New Row_Select_検索キーワード
            row_Select_検索キーワード.名称_規格 = strキーワード
            row_Select_検索キーワード.マスター区分 = "T041"  ''見積設計書
            row_Select_検索キーワード.検索モード = strMode
            row_Select_検索キーワード.階層 = skDic.ValueGet(dic設定, "階層", "")
            ' Start and end dates are set only when the setting parses as a date; otherwise the
            ' row keeps its own default.
            If IsDate(skDic.ValueGet(dic設定, "開始年月日", "")) Then row_Select_検索キーワード.開始年月日 = skDic.ValueGet(dic設定, "開始年月日", "")
            If IsDate(skDic.ValueGet(dic設定, "終了年月日", "")) Then row_Select_検索キーワード.終了年月日 = skDic.ValueGet(dic設定, "終了年月日", "")
            If IsNumeric(skDic.ValueGet(dic設定, "最大件数", "")) Then
                row_Select_検索キーワード.最大検索結果件数 = skDic.ValueGet(dic設定, "最大件数", "")
            Else
                row_Select_検索キーワード.最大検索結果件数 = 0
            End If
            ' A missing or non-numeric 最大件数 becomes 0 above, and 0 here means 200 results.
            If row_Select_検索キーワード.最大検索結果件数 = 0 Then row_Select_検索キーワード.最大検索結果件数 = 200

            Dim dicHyoWork As New Dictionary(Of Integer, String)
            row_Select_検索キーワード.除外キーワード = 除外キーワード
            lstTankahyoItiran = ViewModel_Kensaku1.検索キーワード解析_検索実行(lst検索対象, row_Select_検索キーワード, 使用KeyWord, _dic設定, dicHyoWork)

            Dim lst新 As List(Of KensakuTaisyoMeisai_Model) = New List(Of KensakuTaisyoMeisai_Model)
            Dim L000 As Integer
            If IsNumeric(skDic.ValueGet(_dic設定, "L000", "-1")) Then
                L000 = skDic.ValueGet(_dic設定, "L000", "999")
            End If
            Dim 使用KeyWordWork As String = "使用KeyWord=" & 使用KeyWord
            ' Keeps the part of 使用KeyWord before any "以降の" and then before any "100件目".
            Dim wComp As String = Split(Split(使用KeyWord, "以降の")(0), "100件目")(0)
            ' In this mode, with no 科目名 in 階層, the results are dropped when the keywords actually
            ' used are nothing but the 階層 text. For example, 階層 "X" and 使用KeyWord "X以降の…" give
            ' wComp "X", which is empty once "X" is removed, so the list is cleared.
            If strMode = "既積算設計書_登録単価" AndAlso String.IsNullOrWhiteSpace(skData.PrmGet(row_Select_検索キーワード.階層, "科目名")) Then
                If String.IsNullOrWhiteSpace(skData.skReplace(wComp, row_Select_検索キーワード.階層, "")) Then
                    lstTankahyoItiran.Clear()
                End If
            End If
            ' This cap defaults to 500, unlike the 200 used above, and is applied after the
            ' same-name check.
            Dim lngMaxKensu As Integer = 500
            If IsNumeric(skDic.ValueGet(dic設定, "最大件数", "")) Then lngMaxKensu = skDic.ValueGet(dic設定, "最大件数", "")
            lstTankahyoItiran = ViewModel_Kensaku1.絞込_全設計書_同名チェック(strMode, lstTankahyoItiran, dic設定)
            Dim lngCount As Integer = 1
            For Each p As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                ' lngCount starts at 1 and grows only when a row is kept, so at most lngMaxKensu
                ' rows are added.
                If lngCount > lngMaxKensu Then
                    Exit For
                End If
                If p.区分 <> "A" Then
                    ' A space is appended before taking the first character, so an empty parameter
                    ' yields " " instead of throwing.
                    Dim A000 As String = (skData.PrmGet(p.M900, "A000") & " ").Substring(0, 1)
                    Dim A001 As String = (skData.PrmGet(p.M900, "A001") & " ").Substring(0, 1)
                    ' 単価表 keeps rows whose A000/A001 codes start with B or C. 基礎単価 keeps D or E.
                    ' 機械運転 keeps J, or rows whose A010 or A001 is "機械運転". 損料単価 keeps only A000
                    ' starting with J. Any other value keeps every non-A row.
                    Select Case dic設定("対象データ")
                        Case "単価表"
                            If Not (A000 = "C" Or A000 = "B" Or A001 = "C" Or A001 = "B") Then
                                Continue For
                            End If
                        Case "基礎単価"
                            If Not (A000 = "E" Or A000 = "D" Or A001 = "E" Or A001 = "D") Then
                                Continue For
                            End If
                        Case "機械運転"
                            If Not (A000 = "J" Or A001 = "J" Or p.A010 = "機械運転" Or p.A001 = "機械運転") Then
                                Continue For
                            End If
                        Case "損料単価"
                            If Not (A000 = "J") Then
                                Continue For
                            End If
                    End Select
                    lst新.Add(p)
                    lngCount += 1
                End If
            Next
            lstTankahyoItiran = lst新
            Dim str標準歩掛推奨 As String = ViewModel_Kensaku1.lstTankahyoItiran_Hyoji_To_文字列(使用KeyWordWork, _dic設定, lstTankahyoItiran)

            skDic.ValueSet(_dic設定, "設計書自動読込対象一覧", str標準歩掛推奨)
            ' The exclusion text is added only to the internal message, after the list string has
            ' already been built.
            If Not String.IsNullOrWhiteSpace(除外キーワード) Then
                使用KeyWordWork = 使用KeyWordWork & " 除外文字列=" & 除外キーワード
            End If
            skDic.ValueSet(_dic設定, "処理内容社内", 使用KeyWordWork)

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds a basic-unit-price search (master 区分 D) from the four 検索項目値 settings. Each plain
    ''' value narrows the previous result set. Values written as "[x]外" and values containing "昼間"
    ''' become exclusions instead. A final search on A011/A012 follows, and an exclusion pass runs
    ''' if needed. Only hits with ポイント ≥ 3000 and a D09 code are kept. Errors are logged, and the
    ''' stack trace is shown to the user.
    ''' </summary>
    Public Function Yobidashi_Kensaku() As Boolean
        Try
            Dim swTimer As New System.Diagnostics.Stopwatch
            swTimer.Start()
            Dim strMsg = ""
            skDic.ValueSet(_dic設定, "対象データ", "単価表")
            skDic.ValueSet(_dic設定, "検索方法", "キーワード分解")
            skDic.ValueSet(_dic設定, "検索モード", "")
            skDic.ValueSet(_dic設定, "候補決定方法", "")
            Dim 検索項目値の集計 As String = ""
            検索項目値の集計 = skDic.ValueGet(_dic設定, "検索項目値1", "")
            検索項目値の集計 = 検索項目値の集計 & "[,]" & skDic.ValueGet(_dic設定, "検索項目値2", "")
            検索項目値の集計 = 検索項目値の集計 & "[,]" & skDic.ValueGet(_dic設定, "検索項目値3", "")
            検索項目値の集計 = 検索項目値の集計 & "[,]" & skDic.ValueGet(_dic設定, "検索項目値4", "")


            Dim vm As New ViewModel_マスター検索_基礎単価

            Dim row As New Row_Select_検索キーワード
            Dim 歩掛年月 As String = dic設定("歩掛年月")
            Dim HyoujiomMode As String = "自動再検索_キーワード分解モード"
            Dim For_Msg As String = ""
            row.歩掛年月日 = 歩掛年月
            row.名称 = dic設定("A011")
            row.規格 = dic設定("A012")
            row.単位 = dic設定("A014")
            row.発注者名 = dic設定("発注者")
            row.階層 = dic設定("発注者")
            row.M900 = dic設定("M900")
            row.検索モード = dic設定("検索モード")
            Dim For_階層 = ""
            Dim For_Param As String = dic設定("パラメータセンタ設定_優先順")
            Dim dicPramcenter As New Dictionary(Of String, Object)
            ' The parameter-center text is deserialized into a dictionary and placed in dic設定 for
            ' the search engine. It is removed again from _dic設定 at the end.
            skDic.dicserializeReverce(0, dicPramcenter, For_Param)
            skDic.ValueSet(dic設定, "パラメータセンタ", dicPramcenter)
            row.単位 = ""
            row.マスター区分 = "D"
            For_階層 = skDic.ValueGet(skDic.ValueGet(dicPramcenter, "基礎単価機能設定", ""), "県単価階層優先順", "")
            skDic.ValueSet(dic設定, "階層", skData.KeywordHenkanToKey(For_階層))
            ' Without "優先" in the hierarchy order, the search range is widened to include
            ' low-priority entries.
            If For_階層.Contains("優先") = False Then
                skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")
            End If

            Dim lstResult As New List(Of 検索対象)
            Dim lst検索対象 As New List(Of 検索対象)
            row.階層 = For_階層
            Dim vm_基礎単価 = New Select_ViewModel_Data_基礎単価
            vm_基礎単価.getItemsSource_Meisai_テキスト対応版()
            lstResult = TryCast(Application.Current.Properties("T116_基礎単価_明細"), List(Of 検索対象))
            Dim dic階層 As Dictionary(Of Integer, String) = TryCast(Application.Current.Properties("T116_基礎単価_明細_dic階層"), Dictionary(Of Integer, String))
            If IsNothing(lstResult) Then
                lst検索対象 = New List(Of 検索対象)
            Else
                ' Works on a copy of the list cached in Application.Current.Properties; a missing
                ' cache gives an empty source list.
                lst検索対象 = lstResult.ToList
            End If
            Dim lstCopy歩掛_基礎単価 As New List(Of KensakuTaisyoMeisai_Model)
            Dim copy使用キーワード As String = ""
            Dim copy使用キーワードすべて As String = ""
            For MyCount = 0 To Split(検索項目値の集計, "[,]").Count - 1
                Dim MyVal As String = Split(検索項目値の集計, "[,]")(MyCount)
                If String.IsNullOrWhiteSpace(MyVal) = False Then
                    MyVal = skData.skReplace(MyVal, "］外", "]外")
                    MyVal = skData.skReplace(MyVal, "［", "[")
                    ' Full-width brackets were normalised first. "［舗装］外" therefore becomes "[舗装]外"
                    ' and adds " 舗装[:]規格" to the exclusion list.
                    If MyVal.Contains("]外") Then
                        copy使用キーワードすべて = copy使用キーワードすべて & " " & skData.skReplace(skData.skReplace(MyVal, "[", ""), "]外", "") & "[:]規格"
                    Else
                        ' A value containing "昼間" runs no search of its own; it excludes names
                        ' containing 夜間 and 休日.
                        If MyVal.Contains("昼間") Then
                            copy使用キーワードすべて = copy使用キーワードすべて & " 夜間[:]名称"
                            copy使用キーワードすべて = copy使用キーワードすべて & " 休日[:]名称"
                        Else
                            MyVal = skData.skReplace(MyVal, "処分費", "")
                            row.名称_規格 = MyVal
                            row.規格 = ""
                            row.最大検索結果件数 = 2000
                            ' An item titled エリア is matched against the spec; every other item is
                            ' matched against the name.
                            If skDic.ValueGet(dic設定, "検索項目タイトル" & (MyCount + 1), "") = "エリア" Then
                                row.検索モード = "検索対象_規格"
                            Else
                                row.検索モード = "検索対象_名称"
                            End If

                            lstCopy歩掛_基礎単価 = vm.検索エンジンMain_検索実行_Tortebex(row, 歩掛年月, HyoujiomMode, For_Msg, lst検索対象, dic設定, dic階層)
                            ' This search's hits become the source for the next item, so each
                            ' plain value narrows the one before it.
                            lst検索対象 = ViewModel_Kensaku1.lstKensakuTaisyoMeisai_to_lst検索対象(lstCopy歩掛_基礎単価)
                            '検索モードは連続して実行の対象なのでここで変更
                            skDic.ValueSet(dic設定, "モード", "検索_2")
                            If String.IsNullOrWhiteSpace(copy使用キーワード) = False Then
                                copy使用キーワード = copy使用キーワード & " "
                            End If
                            ' Each item's engine message is collected, separated by spaces, and
                            ' For_Msg is then reset for the next call.
                            copy使用キーワード = copy使用キーワード & For_Msg
                            For_Msg = ""
                        End If
                    End If
                End If
            Next
            _dic設定("A004") = ""
            row.名称_規格 = _dic設定("A011") & " " & _dic設定("A012")
            row.規格 = ""
            row.単位 = _dic設定("A014")
            ' A011 and A012 joined by a space are whitespace when both are empty, so the search is
            ' skipped and the last loop result is kept.
            If String.IsNullOrWhiteSpace(row.名称_規格) = False Then
                row.最大検索結果件数 = 0
                row.検索モード = ""
                lstCopy歩掛_基礎単価 = vm.検索エンジンMain_検索実行_Tortebex(row, 歩掛年月, HyoujiomMode, For_Msg, lst検索対象, dic設定, dic階層)
            End If
            If Not String.IsNullOrWhiteSpace(copy使用キーワードすべて) Then
                lst検索対象 = ViewModel_Kensaku1.lstKensakuTaisyoMeisai_to_lst検索対象(lstCopy歩掛_基礎単価)
                ' The message from the preceding search is cleared, so only the exclusion pass's
                ' message is appended below.
                For_Msg = ""
                row.除外キーワード = copy使用キーワードすべて
                row.最大検索結果件数 = 0
                row.検索モード = "検索対象_名称"
                lstCopy歩掛_基礎単価 = vm.検索エンジンMain_検索実行_Tortebex(row, 歩掛年月, HyoujiomMode, For_Msg, lst検索対象, dic設定, dic階層)
            End If
            If Not String.IsNullOrWhiteSpace(copy使用キーワード) Then
                copy使用キーワード = copy使用キーワード & " "
            End If
            copy使用キーワード = copy使用キーワード & For_Msg

            strMsg = skData.PrmSet(strMsg, "使用ｷｰﾜｰﾄﾞ(基礎単価)=" & copy使用キーワード)

            For Each pRec As KensakuTaisyoMeisai_Model In lstCopy歩掛_基礎単価
                ' A001 is overwritten with A010 here. The D09 prefix test below therefore checks
                ' the A010 code.
                pRec.A001 = pRec.A010
                pRec.予備2 &= " 階層=" & skData.PrmGet(pRec.M900, "階層")
            Next
            Dim lstCopy歩掛_基礎単価_絞込後 As New List(Of KensakuTaisyoMeisai_Model)
            For Each pRec As KensakuTaisyoMeisai_Model In lstCopy歩掛_基礎単価
                If pRec.ポイント >= 3000 AndAlso pRec.A001.StartsWith("D09") Then
                    pRec.A001 = pRec.A010
                    lstCopy歩掛_基礎単価_絞込後.Add(pRec)
                End If
            Next
            lstCopy歩掛_基礎単価 = lstCopy歩掛_基礎単価_絞込後

            Dim str標準歩掛推奨 As String = ViewModel_Kensaku1.lstTankahyoItiran_Hyoji_To_文字列(strMsg, _dic設定, lstCopy歩掛_基礎単価)

            swTimer.Stop()

            ' Elapsed seconds, truncated to three decimals; for example, 1.23456 s gives
            ' Int(1234.56) / 1000 = 1.234.
            Dim strWork As String = Int(swTimer.Elapsed.TotalSeconds * 1000) / 1000.ToString

            strMsg = skData.PrmSet(strMsg, "時間=" & strWork & "秒")

            skDic.ValueSet(_dic設定, "設計書自動読込対象一覧", str標準歩掛推奨)

            skDic.ValueSet(_dic設定, "処理内容社内", strMsg)
            ' Only the 注意 part of the message is passed on for the user.
            skDic.ValueSet(_dic設定, "処理内容ユーザー", skData.PrmGet(strMsg, "注意"))
            ' These working entries are removed so they do not stay in the settings dictionary
            ' after the search.
            If _dic設定.ContainsKey("施工P一覧") Then _dic設定.Remove("施工P一覧")
            If _dic設定.ContainsKey("市場単価一覧") Then _dic設定.Remove("市場単価一覧")
            If _dic設定.ContainsKey("パラメータセンタ") Then _dic設定.Remove("パラメータセンタ")

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            MessageBox.Show(ex.StackTrace)
            Return False
        End Try


    End Function
End Class
