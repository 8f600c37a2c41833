' Runs two keyword searches against unit-price master data and hands the results back to the
' calling screen. HK_検索 builds a Row_Select_検索キーワード condition from a settings dictionary and uses
' the table code to choose a candidate list, hierarchy map and search engine view model. It then
' narrows the hits through ViewModel_Kensaku1 and appends the keyword used to the caller's
' processing text. Yobidashi_一覧定義検索実行 reads the list-definition format from _dic設定, loads master
' text for each target type and runs ViewModel_Kensaku1.一覧定義検索実行. It writes the formatted list
' back into _dic設定. Both methods read caches from Application.Current.Properties, and on any
' exception both log to the event log and file log and show a message box.
Imports System.Windows
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.SkLog
Imports SkProtection.SkProtection
Imports System.Diagnostics

Partial Public Class Kiniri_ViewModel
    Implements IDisposable

#Region "メンバ変数"

#End Region

#Region "メソッド"
    '検索機能の呼び出し
    Private Function HK_検索(ByVal strTable As String, ByVal dic設定 As Dictionary(Of String, Object),
                          ByRef str処理内容 As String) As List(Of KensakuTaisyoMeisai_Model)
        Dim strValue As String
        Dim strHyoumen As String
        Dim lst検索対象 As New List(Of 検索対象)
        Dim Detail_result As New List(Of KensakuTaisyoMeisai_Model)
        Try
            ' Assigning the dictionary gives ViewModel_Kensaku1 a reference to the caller's
            ' dictionary object, so the helper calls made on that view model later in this method
            ' see the same dictionary.
            ViewModel_Kensaku1.dic設定 = dic設定
            ' The direct indexer lookups on dic設定 here and below throw KeyNotFoundException when a
            ' key is absent. The Catch then turns that into an empty result, whereas
            ' skDic.ValueGet calls take an explicit fallback value.
            strValue = dic設定("検索方法")  '★設定ファイルと検索対象区分と比較する（ある規定と構成比は無し）

            Dim viewModel_Kensaku_Meisai As New ViewModel_マスター検索_基礎単価         '20200223 市場単価・諸雑費
            Dim viewModel_マスター検索_単価表 As New ViewModel_マスター検索_単価表
            Dim st以前条件 As New Row_Select_検索キーワード
            Dim strKizunbi As String = dic設定("歩掛年月")
            ' Every engine call below gets this mode string and the keyword holder.
            ' strKeyWordHenkan starts empty and is only reported at the end if it is non-blank
            ' after the search.
            Dim strSearchMode As String = "自動再検索_キーワード分解モード"
            Dim strKeyWordHenkan As String = ""

            st以前条件.歩掛年月日 = strKizunbi
            st以前条件.名称 = dic設定("A011")
            st以前条件.規格 = dic設定("A012")
            st以前条件.単位 = dic設定("A014")
            st以前条件.発注者名 = dic設定("発注者")
            ' 階層 gets the orderer here only as a placeholder, because each recognized table case
            ' below overwrites it.
            st以前条件.階層 = dic設定("発注者")
            st以前条件.階層キーワード = StrConv(skDic.ValueGet(dic設定, "階層キーワード", ""), VbStrConv.Narrow)

            st以前条件.M900 = dic設定("M900")
            st以前条件.検索モード = dic設定("検索モード")   '20221006

            ' Picks the item code. Auto read or auto stack-up, together with DB lookup or
            ' composition ratio, uses the trimmed 金入コード. Condition matching uses 条件突合コード, and
            ' otherwise the pdfｺｰﾄﾞ parameter of M900 is used if non-blank. Example: モード "自動積み上げ"
            ' with 候補決定方法 "条件突合" fails the first test and takes the ElseIf.
            If ((dic設定("モード") = "設計書自動読込" OrElse dic設定("モード") = "自動積み上げ") AndAlso
                (dic設定("候補決定方法") = "金入DB参照" Or dic設定("候補決定方法") = "構成比")) Then
                st以前条件.コード = skDic.ValueGet(dic設定, "金入コード", "").trim
            ElseIf (dic設定("候補決定方法") = "条件突合") Then
                st以前条件.コード = skDic.ValueGet(dic設定, "条件突合コード", "")
            Else
                If (String.IsNullOrWhiteSpace(skData.PrmGet(dic設定("M900"), "pdfｺｰﾄﾞ")) = False) Then
                    st以前条件.コード = skData.PrmGet(dic設定("M900"), "pdfｺｰﾄﾞ")
                End If
            End If

            strHyoumen = ""
            Dim strパラメータセンタ設定_優先順 As String = dic設定("パラメータセンタ設定_優先順")      '20200408 追加
            Dim dic設定_2 As New Dictionary(Of String, Object)                                         '20200408 追加
            ' Expands the serialized priority-order setting into dic設定_2. Only the T156 and T116
            ' cases read it, to get their hierarchy priority order.
            skDic.dicserializeReverce(0, dic設定_2, strパラメータセンタ設定_優先順)                    '20200408 追加

            ' Normalizes the unit before any search. It widens the text, turns full-width
            ' parentheses into spaces and trims, so "(m)" becomes "ｍ". A missing unit becomes ""
            ' so later string calls do not fail.
            If IsNothing(st以前条件.単位) Then
                st以前条件.単位 = ""            '【単位】が未入力時再検索時にエラーになる対応
            Else
                st以前条件.単位 = Replace(StrConv(st以前条件.単位, VbStrConv.Wide), "（", " ")    '20230125
                st以前条件.単位 = Replace(StrConv(st以前条件.単位, VbStrConv.Wide), "）", " ")    '20230125
                If IsNothing(st以前条件.単位) Then                            '20230125
                    st以前条件.単位 = ""                                      '20230125
                Else
                    st以前条件.単位 = st以前条件.単位.Trim
                End If
            End If

            Select Case strTable
                Case "検索データ"
                    'R2,2,5 新しい積上検索用検索対象
                    st以前条件.マスター区分 = "検索データ"
                    ' With strHyoumen fixed to "" the Contains test is always false, so this case
                    ' always widens the search range setting.
                    strHyoumen = ""
                    If strHyoumen.Contains("優先") = False Then
                        skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")    '★For 単価表共用     20230207
                    End If
                    st以前条件.階層 = strHyoumen
                    ' The spec is folded into 名称_規格 and then cleared, so the engine gets name and
                    ' spec as one text. The T156 case below keeps the spec instead.
                    st以前条件.名称_規格 = st以前条件.名称 & " " & st以前条件.規格
                    st以前条件.規格 = ""
                    ' Candidates come from the text data named in dic設定("検索データ"), and an empty
                    ' hierarchy map is passed because this source has none.
                    lst検索対象 = ViewModel_Kensaku1.テキストファイル_To_KensakuTaisyoMeisai_Model(dic設定("検索データ"))
                    Dim dicT214_基礎単価User_明細_dic階層 As New Dictionary(Of Integer, String)
                    Detail_result = viewModel_Kensaku_Meisai.検索エンジンMain_検索実行_Tortebex(st以前条件, strKizunbi, strSearchMode, strKeyWordHenkan, lst検索対象, dic設定, dicT214_基礎単価User_明細_dic階層)
                Case "T214"
                    'R2,2,5 ユーザー単価用検索対象
                    st以前条件.マスター区分 = "DZ"
                    strHyoumen = ""
                    If strHyoumen.Contains("優先") = False Then
                        skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")    '★For 単価表共用     20230207
                    End If
                    st以前条件.階層 = strHyoumen
                    st以前条件.名称_規格 = st以前条件.名称 & " " & st以前条件.規格
                    st以前条件.規格 = ""
                    lst検索対象 = ViewModel_Kensaku1.マスターテキスト読込(strTable, lst検索対象)       '見積・内訳単価の検索
                    ' TryCast yields Nothing when the application property is missing or holds
                    ' another type, and that Nothing goes straight to the engine.
                    Dim dicT214_基礎単価User_明細_dic階層 As Dictionary(Of Integer, String) = TryCast(Application.Current.Properties("T214_基礎単価User_明細_dic階層"), Dictionary(Of Integer, String))
                    Detail_result = viewModel_Kensaku_Meisai.検索エンジンMain_検索実行_Tortebex(st以前条件, strKizunbi, strSearchMode, strKeyWordHenkan, lst検索対象, dic設定, dicT214_基礎単価User_明細_dic階層)
                Case "T156_T254", "T156"           '20230116    単価表
                    st以前条件.マスター区分 = "B"
                    ' Reads 階層優先順 from inside the 単価表機能設定 value of dic設定_2. The raw text goes to
                    ' the condition, while the key form is stored under 階層 in dic設定.
                    strHyoumen = skDic.ValueGet(skDic.ValueGet(dic設定_2, "単価表機能設定", ""), "階層優先順", "")      '20200408 追加
                    skDic.ValueSet(dic設定, "階層", skData.KeywordHenkanToKey(strHyoumen)) 'Value追加N
                    If strHyoumen.Contains("優先") = False Then
                        skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")    '★For 単価表共用     20230207
                    End If
                    st以前条件.階層 = strHyoumen
                    Dim vw単価表 As New DORVEVIA.[Select].Select_ViewModel_Data_単価表
                    ' Runs before the two property reads that follow, which supply the candidate
                    ' list and hierarchy map for both unit-price-table variants.
                    vw単価表.getItemsSource_Meisai_テキスト対応版()
                    lst検索対象 = TryCast(Application.Current.Properties("T156_単価表_明細"), List(Of 検索対象))
                    Dim dicT156_単価表_明細_dic階層 As Dictionary(Of Integer, String) = TryCast(Application.Current.Properties("T156_単価表_明細_dic階層"), Dictionary(Of Integer, String))
                    Dim strTankaHyotanni As String = ""
                    Dim ObraNex As New FenleTra.Common.ObraNex.ObraNex
                    ' Collects the parameters named "J" & ObraNex.StrSuti("D2", i), for i from 1
                    ' to 10, out of the spec string and joins them with spaces. If any is
                    ' non-blank, the trimmed result replaces the spec.
                    For i As Integer = 1 To 10
                        strTankaHyotanni = strTankaHyotanni & " " & skData.PrmGet(st以前条件.規格, "J" & ObraNex.StrSuti("D2", i), ",")
                    Next
                    If (String.IsNullOrWhiteSpace(strTankaHyotanni) = False) Then
                        st以前条件.規格 = strTankaHyotanni.Trim()
                    End If
                    st以前条件.名称_規格 = st以前条件.名称
                    ' Both variants share the same candidates. "T156" searches with the
                    ' unit-price-table view model, and "T156_T254" searches with the
                    ' basic-unit-price one.
                    Select Case strTable
                        Case "T156"
                            Detail_result = viewModel_マスター検索_単価表.検索エンジンMain_検索実行_Tortebex(st以前条件, strKizunbi, strSearchMode, strKeyWordHenkan, lst検索対象, dic設定, dicT156_単価表_明細_dic階層)
                        Case "T156_T254"    'R2,2,17
                            Detail_result = viewModel_Kensaku_Meisai.検索エンジンMain_検索実行_Tortebex(st以前条件, strKizunbi, strSearchMode, strKeyWordHenkan, lst検索対象, dic設定, dicT156_単価表_明細_dic階層)
                    End Select
                Case "T116_T214", "T116"             '20230116
                    st以前条件.マスター区分 = "D"  '単価表検索時区分を「B」デフォルト、その他の場合、「D」を
                    strHyoumen = skDic.ValueGet(skDic.ValueGet(dic設定_2, "基礎単価機能設定", ""), "県単価階層優先順", "")      '20200408 追加
                    skDic.ValueSet(dic設定, "階層", skData.KeywordHenkanToKey(strHyoumen)) 'Value追加N
                    If strHyoumen.Contains("優先") = False Then
                        skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")    '★For 単価表共用     20230207
                    End If
                    st以前条件.階層 = strHyoumen
                    st以前条件.名称_規格 = st以前条件.名称 & " " & st以前条件.規格
                    st以前条件.規格 = ""
                    Dim viewModel_基礎単価 As New DORVEVIA.[Select].Select_ViewModel_Data_基礎単価
                    viewModel_基礎単価.getItemsSource_Meisai_テキスト対応版()
                    lst検索対象 = TryCast(Application.Current.Properties("T116_基礎単価_明細"), List(Of 検索対象))
                    Dim dicT116_基礎単価_明細_dic階層 As Dictionary(Of Integer, String) = TryCast(Application.Current.Properties("T116_基礎単価_明細_dic階層"), Dictionary(Of Integer, String))
                    ' HK追加データ再読込 runs on the basic-unit-price list before the per-variant
                    ' filtering below.
                    ViewModel_Kensaku1.HK追加データ再読込(lst検索対象, st以前条件)   '20200210

                    '▼20230302 県単検索に備えた検索対象絞り込み
                    Select Case strTable
                        Case "T116"
                            ' Plain T116 drops candidates whose A010 starts with "DZ", the class
                            ' code the T214 case uses. A candidate with a Nothing A010 would throw
                            ' here and end in the Catch.
                            lst検索対象 = lst検索対象.Where(Function(a) a.A010.StartsWith("DZ") = False).ToList
                            Detail_result = viewModel_Kensaku_Meisai.検索エンジンMain_検索実行_Tortebex(st以前条件, strKizunbi, strSearchMode, strKeyWordHenkan, lst検索対象, dic設定, dicT116_基礎単価_明細_dic階層)
                        Case "T116_T214"
                            ' T116_T214 keeps the DZ rows and adds T214 data to both the list and
                            ' the hierarchy map before searching.
                            ViewModel_Kensaku1.T214データ追加(lst検索対象, dicT116_基礎単価_明細_dic階層)        '20190528
                            Detail_result = viewModel_Kensaku_Meisai.検索エンジンMain_検索実行_Tortebex(st以前条件, strKizunbi, strSearchMode, strKeyWordHenkan, lst検索対象, dic設定, dicT116_基礎単価_明細_dic階層)        '20190528
                    End Select
                    '▲20230302 県単検索に備えた検索対象絞り込み

                Case "T124"         '20230116
                    st以前条件.マスター区分 = "H"
                    strHyoumen = ""
                    If strHyoumen.Contains("優先") = False Then
                        skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")    '★For創建     20221223
                    End If
                    st以前条件.階層 = strHyoumen
                    st以前条件.名称_規格 = st以前条件.名称 & " " & st以前条件.規格
                    st以前条件.規格 = ""
                    Dim V = New DORVEVIA.[Select].Select_ViewModel_Data_損料単価()
                    V.getItemsSource_Meisai_テキスト対応版()
                    lst検索対象 = TryCast(Application.Current.Properties("T124_損料単価_明細"), List(Of 検索対象))
                    Dim dicT124_損料単価_明細_dic階層 As Dictionary(Of Integer, String) = TryCast(Application.Current.Properties("T124_損料単価_明細_dic階層"), Dictionary(Of Integer, String))
                    ' The equipment-rental search runs at most once, and only when the unit is
                    ' blank or its wide uppercase form contains one of these words. Example: "h"
                    ' becomes "Ｈ" and searches, while "m3" matches none and leaves the result
                    ' empty.
                    Dim strTanni() As String = Split("Ｈ,供用日,日,時間", ",")
                    For Each Tanni As String In strTanni
                        If String.IsNullOrWhiteSpace(st以前条件.単位) OrElse
                            StrConv(StrConv(st以前条件.単位, VbStrConv.Wide), VbStrConv.Uppercase).Contains(Tanni) Then
                            Detail_result = viewModel_Kensaku_Meisai.検索エンジンMain_検索実行_Tortebex(st以前条件, strKizunbi, strSearchMode, strKeyWordHenkan, lst検索対象, dic設定, dicT124_損料単価_明細_dic階層)
                            Exit For
                        End If
                    Next
                Case "T154"
                    st以前条件.マスター区分 = "J"
                    strHyoumen = ""
                    If strHyoumen.Contains("優先") = False Then
                        skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")    '★For創建     20221223
                    End If
                    st以前条件.階層 = strHyoumen
                    st以前条件.名称_規格 = st以前条件.名称 & " " & st以前条件.規格
                    st以前条件.規格 = ""
                    Dim V = New DORVEVIA.[Select].Select_ViewModel_Data_単価表_機械運転()
                    V.getItemsSource_Meisai_テキスト対応版()
                    lst検索対象 = TryCast(Application.Current.Properties("T154_単価表_機械運転_明細"), List(Of 検索対象))
                    Dim dicT154_単価表_機械運転_明細_dic階層 As Dictionary(Of Integer, String) = TryCast(Application.Current.Properties("T154_単価表_機械運転_明細_dic階層"), Dictionary(Of Integer, String))
                    If String.IsNullOrWhiteSpace(st以前条件.単位) = False Then
                        ' This is the reverse test: the normalized unit must be a substring of the
                        ' allowed word list. If it is not, Exit Select skips the search and an
                        ' empty result goes on to the narrowing step. A unit of exactly "時間" is
                        ' then sent as "h".
                        If "Ｈ 供用日 日 時間".Contains(StrConv(StrConv(st以前条件.単位, VbStrConv.Wide), VbStrConv.Uppercase)) = False Then
                            Exit Select
                        End If
                        If (st以前条件.単位 = "時間") Then
                            st以前条件.単位 = "h"
                        End If
                    End If
                    Detail_result = viewModel_Kensaku_Meisai.検索エンジンMain_検索実行_Tortebex(st以前条件, strKizunbi, strSearchMode, strKeyWordHenkan, lst検索対象, dic設定, dicT154_単価表_機械運転_明細_dic階層)
                ' An unknown table code only shows a message, and the empty result still passes
                ' through the narrowing step.
                Case Else
                    MessageBox.Show("対象データ指定が正しくありません。" & strTable)
            End Select


            ' Narrowing runs for every path, using the hierarchy text chosen above, which is ""
            ' for the cases that set no priority order.
            Detail_result = ViewModel_Kensaku1.絞込_検索結果_置換候補用(st以前条件, strHyoumen, Detail_result, dic設定)

            ' str処理内容 is ByRef and changes only when results exist; a space separates the new
            ' entry from earlier text.
            If (Detail_result.Count > 0) Then
                If (String.IsNullOrWhiteSpace(str処理内容) = False) Then
                    str処理内容 = str処理内容 & " "
                End If
                If (String.IsNullOrWhiteSpace(strKeyWordHenkan) = False) Then
                    ' The order of these tests decides the label. "T116_T214" contains "T116" and
                    ' gets the basic-unit-price label, while "T156_T254" matches none and gets no
                    ' keyword entry.
                    If strTable = "T156" Then
                        str処理内容 = skData.PrmSet(str処理内容, "使用ｷｰﾜｰﾄﾞ(単価表)=" & skData.KeywordHenkanToWord(strKeyWordHenkan))
                    ElseIf strTable.Contains("T116") Then
                        str処理内容 = skData.PrmSet(str処理内容, "使用ｷｰﾜｰﾄﾞ(基礎単価)=" & skData.KeywordHenkanToWord(strKeyWordHenkan))
                    ElseIf strTable.Contains("T214") Then
                        str処理内容 = skData.PrmSet(str処理内容, "使用ｷｰﾜｰﾄﾞ(ﾕｰｻﾞｰ基礎)=" & skData.KeywordHenkanToWord(strKeyWordHenkan))
                    ElseIf (strTable = "T124") Then
                        str処理内容 = skData.PrmSet(str処理内容, "使用ｷｰﾜｰﾄﾞ(損料単価)=" & skData.KeywordHenkanToWord(strKeyWordHenkan))
                    ElseIf (strTable = "T154") Then
                        str処理内容 = skData.PrmSet(str処理内容, "使用ｷｰﾜｰﾄﾞ(機械運転単価表)=" & skData.KeywordHenkanToWord(strKeyWordHenkan))
                    End If
                End If
            End If
            Return Detail_result
        Catch ex As Exception
            ' Failures are logged twice and shown to the user, and the caller then receives an
            ' emptied list rather than an exception.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
            Detail_result.Clear()
            Return Detail_result
        Finally
            ' The Finally block also runs after each Return above, releasing the local candidate
            ' reference.
            lst検索対象 = Nothing 'メモリーリーク防止
        End Try
    End Function

    ''' <summary>
    ''' Returns True after storing the formatted list and processing text in _dic設定, or False after
    ''' logging and showing an exception.
    ''' </summary>
    Public Function Yobidashi_一覧定義検索実行() As Boolean
        Dim strValue As String
        Dim HyokiKeisiki As String
        Dim strHyoumen As String
        Dim strKizunbi As String
        Dim lst検索対象 As New List(Of 検索対象)
        Dim Detail_result As New List(Of KensakuTaisyoMeisai_Model)

        Try

            '一覧定義「H25,2,13 内訳４・５・集計用の一覧定義対応 No1221/No1222」

            strValue = skDic.ValueGet(_dic設定, "検索方法", "")  '★設定ファイルと検索対象区分と比較する（ある規定と構成比は無し）

            '表記書式格納
            HyokiKeisiki = ""
            '検索対象表面
            strHyoumen = ""
            '歩掛り年月格納
            strKizunbi = skDic.ValueGet(_dic設定, "歩掛年月日", "")

            ' 一覧定義 is split on the "[改行]" token, and the second segment is used only when there
            ' are at least three. "a[改行]b[改行]c" gives "b", while exactly two segments leave the
            ' format blank.
            If (Split(skDic.ValueGet(_dic設定, "一覧定義", ""), "[改行]").Count > 2) Then
                HyokiKeisiki = Split(skDic.ValueGet(_dic設定, "一覧定義", ""), "[改行]")(1)
            End If

            HyokiKeisiki = skData.KeywordHenkanToKey(HyokiKeisiki)

            Dim strTankahyoNo As String = ""        'R3,3,12関数名変更
            Dim 要素検索表 As String = ""        'R3,3,1   'R3,3,11

            ' 対象データ is set to "基礎単価" just before it is split below, so the loop works from that
            ' value.
            skDic.ValueSet(_dic設定, "対象データ", "基礎単価")    'Value追加N  'R3,3,12修正

            ''▼R3,3,12修正
            Dim dic_階層 As New Dictionary(Of Integer, String)      'R3,3,12追加
            ' Types other than 単価表 and 基礎単価 are skipped. Each recognized type replaces lst検索対象,
            ' dic_階層 and 階層, so the search after the loop uses the last recognized type.
            Dim strTypeList() As String = Split(_dic設定("対象データ"), ",")
            For Each strType As String In strTypeList

                Dim tableName As String = ""
                Select Case strType.Trim
                    Case "単価表"
                        tableName = "T156"
                    Case "基礎単価"
                        tableName = "T116"
                    Case Else
                        Continue For
                End Select

                ' ProKubu is copied from settings before loading, and the indexer throws if that
                ' key is missing.
                Gloval_Protect.ProKubu = _dic設定("ProKubu")        '20200131
                Select Case tableName
                    Case "T156"
                        strTankahyoNo = skDic.ValueGet(_dic設定, "階層優先順", "")      '20200408 変更
                        lst検索対象 = ViewModel_Kensaku1.マスターテキスト読込(tableName, lst検索対象)     'R3,3,18 追加
                        dic_階層 = TryCast(Application.Current.Properties("T156_単価表_明細_dic階層"), Dictionary(Of Integer, String))

                    Case "T116"
                        strTankahyoNo = skDic.ValueGet(_dic設定, "県単価階層優先順", "")      '20200408 変更
                        lst検索対象 = ViewModel_Kensaku1.マスターテキスト読込(tableName, lst検索対象)     'R3,3,18 追加
                        dic_階層 = TryCast(Application.Current.Properties("T116_基礎単価_明細_dic階層"), Dictionary(Of Integer, String))
                    Case Else
                        MessageBox.Show("対象データ指定が正しくありません。" & tableName)
                End Select
                skDic.ValueSet(_dic設定, "階層", strTankahyoNo)    'Value追加N
            Next
            ' The element table and surface arguments are passed as empty strings, and dic_階層 is
            ' Nothing if its TryCast failed.
            Detail_result = ViewModel_Kensaku1.一覧定義検索実行(lst検索対象, HyokiKeisiki, strKizunbi, 要素検索表, strHyoumen, _dic設定, dic_階層) 'R3,3,10 表基礎条件追加  '20200131  表基礎条件追加
            Dim strCode As String = ""
            'R2,2,13 内訳明細の固定列用コード追加
            For Each meisai As KensakuTaisyoMeisai_Model In Detail_result
                ' Copies each result's A010 into A001, which fills the fixed code column of the
                ' breakdown list.
                meisai.A001 = meisai.A010
            Next

            '単価表一覧
            Dim strALL As String = ViewModel_Kensaku1.lstTankahyoItiran_Hyoji_To_文字列(strCode, _dic設定, Detail_result)
            'データ設定

            skDic.ValueSet(_dic設定, "設計書自動読込対象一覧", strALL)    'Value追加N

            ' The internal and user processing-content keys both receive the same strCode value.
            skDic.ValueSet(_dic設定, "処理内容社内", strCode)    'Value追加N        'R3,3,11 'R3,3,13 処理内容分割
            skDic.ValueSet(_dic設定, "処理内容ユーザー", strCode)    'Value追加N        'R3,3,11 'R3,3,13 処理内容分割

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function

#End Region 'メソッド
End Class
