' Filters search candidates by keyword conditions and by condition values. 比較条件チェック normalizes
' four text values and a query string, then tests each space-separated word of the query against
' those values and requires every word to pass. 施工P_市場単価検索_sub compares an orderer string with the
' second field of a comma-separated value after str_Seiri processing.
' Yobidashi_Shiborikomi_条件選択値検索 fills T154 for one date and keeps B3K rows whose name and ID pass
' the filters. It then checks each line of a row's 施工パッケージ parameter against every PDF condition,
' appends matches to the caller's list and writes the matched IDs back into dic設定. The public
' functions log any exception to both logs, show it in a message box and return False.
Option Strict Off
Option Explicit On

Imports FenleTra.Common.SkLog
Imports DalvoNor.Model.ViewModel_Utility
Imports DalvoNor.Model
Imports System.Windows


Partial Public Class ViewModel_Kensaku

#Region "変数"

#End Region

#Region "比較条件チェック"

''' <summary>
''' Returns True when every non-blank word of str比較条件 passes its test. A word is handled by the
''' first of and, 条件and, 条件1and, 規格and, not, 条件not, 条件1not, 規格not for which PrmGet returns a
''' non-blank value; otherwise it is treated as an or list, or as a plain keyword.
''' </summary>
Public Function 比較条件チェック(ByVal strAtai_名称 As String,
                           ByVal strAtai_規格 As String,
                           ByVal strAtai_コード As String,
                           ByVal strAtai_条件 As String,
                           ByVal str比較条件 As String) As Boolean
    Try
        ' Each value is widened, passed through KeywordHenkanToKey, lower-cased and converted to
        ' Katakana. The keywords below get the same treatment, so width, case and
        ' hiragana/katakana differences do not stop a Contains match.
        strAtai_名称 = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(strAtai_名称, VbStrConv.Wide))), VbStrConv.Katakana)
        strAtai_規格 = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(strAtai_規格, VbStrConv.Wide))), VbStrConv.Katakana)
        strAtai_コード = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(strAtai_コード, VbStrConv.Wide))), VbStrConv.Katakana)
        strAtai_条件 = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(strAtai_条件, VbStrConv.Wide))), VbStrConv.Katakana)
        ' Only KeywordHenkanToKey is applied here; each extracted keyword is widened later, so the
        ' key names and the [:] separators stay in the narrow form that PrmGet and Split are
        ' given.
        str比較条件 = skData.KeywordHenkanToKey(str比較条件)

        '複数の半角スペースは１個に変換
        Dim strTemp As String = LCase(str比較条件)
        ' Full-width spaces become half-width so that the Split below, which uses a single space
        ' by default, treats them as separators.
        strTemp = skData.skReplace(strTemp, "　", " ")
        strTemp = skData.skReplace(strTemp, "  ", " ")

        Dim strBunkatsuTango() As String = Split(strTemp)
        ' B_flg holds the result of the last evaluated word. Because the loop stops at the first
        ' failing word, ending with True means every evaluated word passed; a query with no
        ' non-blank words leaves it False.
        Dim B_flg As Boolean = False

        For Each strTango In strBunkatsuTango
            ' Blank words, such as those Split yields between adjacent spaces, are skipped and
            ' leave B_flg unchanged.
            If String.IsNullOrWhiteSpace(strTango) = False Then

                ' Every [:]-separated keyword must appear in at least one non-blank value.
                ' Example: with keyword A found in 名称 and keyword B found only in 規格, "A[:]B"
                ' passes; if B is found nowhere, the word fails at B and the remaining keywords
                ' are not checked.
                If String.IsNullOrWhiteSpace(skData.PrmGet(strTango, "and")) = False Then
                    For Each Andkeyword In Split(skData.PrmGet(strTango, "and"), LCase("[:]"))
                        Andkeyword = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(Andkeyword, VbStrConv.Wide))), VbStrConv.Katakana).Trim()
                        If ((String.IsNullOrWhiteSpace(strAtai_名称) = False AndAlso strAtai_名称.Contains(Andkeyword)) OrElse
                            (String.IsNullOrWhiteSpace(strAtai_規格) = False AndAlso strAtai_規格.Contains(Andkeyword)) OrElse
                            (String.IsNullOrWhiteSpace(strAtai_コード) = False AndAlso strAtai_コード.Contains(Andkeyword)) OrElse
                            (String.IsNullOrWhiteSpace(strAtai_条件) = False AndAlso strAtai_条件.Contains(Andkeyword))) Then
                            B_flg = True
                        Else
                            B_flg = False
                            Exit For
                        End If
                    Next
                ElseIf String.IsNullOrWhiteSpace(skData.PrmGet(strTango, "条件and")) = False Then
                    For Each Andkeyword In Split(skData.PrmGet(strTango, "条件and"), LCase("[:]"))
                        Andkeyword = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(Andkeyword, VbStrConv.Wide))), VbStrConv.Katakana).Trim()
                        If ((String.IsNullOrWhiteSpace(strAtai_条件) = False AndAlso strAtai_条件.Contains(Andkeyword))) Then
                            B_flg = True
                        Else
                            B_flg = False
                            Exit For
                        End If
                    Next
                ElseIf String.IsNullOrWhiteSpace(skData.PrmGet(strTango, "条件1and")) = False Then
                    For Each Andkeyword In Split(skData.PrmGet(strTango, "条件1and"), LCase("[:]"))
                        Andkeyword = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(Andkeyword, VbStrConv.Wide))), VbStrConv.Katakana).Trim()
                        ' Only the part of the normalized strAtai_条件 before its first vbCrLf is
                        ' searched.
                        Dim strKijyun As String = Split(strAtai_条件, vbCrLf)(0)
                        If (String.IsNullOrWhiteSpace(strKijyun) = False AndAlso strKijyun.Contains(Andkeyword)) Then
                            B_flg = True
                        Else
                            B_flg = False
                            Exit For
                        End If
                    Next
                ElseIf String.IsNullOrWhiteSpace(skData.PrmGet(strTango, "規格and")) = False Then
                    For Each Andkeyword In Split(skData.PrmGet(strTango, "規格and"), LCase("[:]"))
                        Andkeyword = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(Andkeyword, VbStrConv.Wide))), VbStrConv.Katakana).Trim()
                        If ((String.IsNullOrWhiteSpace(strAtai_規格) = False AndAlso strAtai_規格.Contains(Andkeyword))) Then
                            B_flg = True
                        Else
                            B_flg = False
                            Exit For
                        End If
                    Next
                ElseIf String.IsNullOrWhiteSpace(skData.PrmGet(strTango, "not")) = False Then
                    For Each Notkeyword In Split(skData.PrmGet(strTango, "not"), LCase("[:]"))
                        Notkeyword = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(Notkeyword, VbStrConv.Wide))), VbStrConv.Katakana).Trim
                        If (String.IsNullOrWhiteSpace(strAtai_名称) OrElse strAtai_名称.Contains(Notkeyword) = False) AndAlso
                            (String.IsNullOrWhiteSpace(strAtai_規格) OrElse strAtai_規格.Contains(Notkeyword) = False) AndAlso
                            (String.IsNullOrWhiteSpace(strAtai_コード) OrElse strAtai_コード.Contains(Notkeyword) = False) AndAlso
                            (String.IsNullOrWhiteSpace(strAtai_条件) OrElse strAtai_条件.Contains(Notkeyword) = False) Then
                            B_flg = True
                        Else
                            B_flg = False
                            Exit For
                        End If
                    Next
                ElseIf String.IsNullOrWhiteSpace(skData.PrmGet(strTango, "条件not")) = False Then
                    For Each Notkeyword In Split(skData.PrmGet(strTango, "条件not"), LCase("[:]"))
                        Notkeyword = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(Notkeyword, VbStrConv.Wide))), VbStrConv.Katakana).Trim
                        If (String.IsNullOrWhiteSpace(strAtai_条件) OrElse strAtai_条件.Contains(Notkeyword) = False) Then
                            B_flg = True
                        Else
                            B_flg = False
                            Exit For
                        End If
                    Next
                ElseIf String.IsNullOrWhiteSpace(skData.PrmGet(strTango, "条件1not")) = False Then
                    For Each Notkeyword In Split(skData.PrmGet(strTango, "条件1not"), LCase("[:]"))
                        Notkeyword = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(Notkeyword, VbStrConv.Wide))), VbStrConv.Katakana).Trim
                        ' Absence is checked only in the first line of strAtai_条件.
                        Dim strKijyun As String = Split(strAtai_条件, vbCrLf)(0)
                        If String.IsNullOrWhiteSpace(strKijyun) OrElse strKijyun.Contains(Notkeyword) = False Then
                            B_flg = True
                        Else
                            B_flg = False
                            Exit For
                        End If
                    Next
                ElseIf String.IsNullOrWhiteSpace(skData.PrmGet(strTango, "規格not")) = False Then
                    For Each Notkeyword In Split(skData.PrmGet(strTango, "規格not"), LCase("[:]"))
                        Notkeyword = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(Notkeyword, VbStrConv.Wide))), VbStrConv.Katakana).Trim
                        If (String.IsNullOrWhiteSpace(strAtai_規格) OrElse strAtai_規格.Contains(Notkeyword) = False) Then
                            B_flg = True
                        Else
                            B_flg = False
                            Exit For
                        End If
                    Next
                Else
                    ' With no or parameter, the word itself becomes the keyword list. The loop
                    ' sets B_flg True and stops at the first keyword found in any non-blank value.
                    Dim work_str As String = skData.PrmGet(strTango, "or")
                    If String.IsNullOrWhiteSpace(work_str) Then
                        work_str = strTango
                    End If
                    For Each keyword In Split(work_str & " ", LCase("[:]"))
                        keyword = StrConv(LCase(skData.KeywordHenkanToKey(StrConv(keyword, VbStrConv.Wide))), VbStrConv.Katakana).Trim
                        ' Blank keywords, for example from empty items between [:] separators or
                        ' from the appended space once trimmed, are skipped.
                        If String.IsNullOrWhiteSpace(keyword) = False Then
                            If ((String.IsNullOrWhiteSpace(strAtai_名称) = False AndAlso strAtai_名称.Contains(keyword)) OrElse
                            (String.IsNullOrWhiteSpace(strAtai_規格) = False AndAlso strAtai_規格.Contains(keyword)) OrElse
                            (String.IsNullOrWhiteSpace(strAtai_コード) = False AndAlso strAtai_コード.Contains(keyword)) OrElse
                            (String.IsNullOrWhiteSpace(strAtai_条件) = False AndAlso strAtai_条件.Contains(keyword))) Then
                                B_flg = True
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' The first failing word ends evaluation, and later words are never tested.
                If B_flg = False Then
                    Exit For
                End If
            End If
        Next
        Return B_flg
    Catch ex As Exception
        ' An exception is reported in the same way as a non-match, by returning False after
        ' logging and showing the message.
        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
        myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        Windows.MessageBox.Show(ex.Message)
        Return False
    End Try

End Function
#End Region

#Region "施工P_市場単価検索_sub"
''' <summary>
''' There is no Try block here, so strvalue must have at least three comma-separated fields, or the
''' indexing raises an exception to the caller. Field 1 is compared after str_Seiri is applied
''' twice.
''' </summary>
Private Function 施工P_市場単価検索_sub(ByVal strHaccyu As String, ByVal strvalue As String, ByVal strMode As String) As Boolean
    Dim strA004 As String = Split(strvalue, ",")(1)
    Dim strA011 As String = Split(strvalue, ",")(2)
    Dim viewModel_Kensaku2 As New ViewModel_Kensaku
    Dim strHaccyu_Seiri As String = viewModel_Kensaku2.str_Seiri(strHaccyu)
    strHaccyu_Seiri = viewModel_Kensaku2.str_Seiri(strHaccyu_Seiri)
    Dim strA004_Seiri As String = viewModel_Kensaku2.str_Seiri(strA004)
    strA004_Seiri = viewModel_Kensaku2.str_Seiri(strA004_Seiri)
    ' Only the processed field 1 up to its first tab takes part in the comparisons.
    strA004_Seiri = Split(strA004_Seiri, vbTab)(0)

    ' The first test is an exact match of the whole processed strings.
    If strHaccyu_Seiri = strA004_Seiri Then
        Return True
    End If

    ' The second attempt uses only the first space-separated word of strHaccyu, after full-width
    ' spaces are turned into half-width ones.
    strHaccyu = Replace(strHaccyu, "　", " ")
    strHaccyu_Seiri = Split(strHaccyu, " ")(0)
    strHaccyu_Seiri = viewModel_Kensaku2.str_Seiri(strHaccyu_Seiri)
    ' Containment is accepted only when strvalue has a non-blank fifth field and strMode is
    ' exactly "施工P_市場単価検索". Example: if the first word's str_Seiri form contains the processed
    ' field 1 but strMode is empty, this test is skipped and only the exact match below can
    ' succeed.
    If Split(strvalue, ",").Count > 4 AndAlso
        String.IsNullOrWhiteSpace(Split(strvalue, ",")(4)) = False AndAlso
        String.IsNullOrWhiteSpace(strHaccyu_Seiri) = False AndAlso
        String.IsNullOrWhiteSpace(strMode) = False AndAlso strMode = "施工P_市場単価検索" AndAlso
        strHaccyu_Seiri.Contains(strA004_Seiri) Then

        Return True
    End If
    If strHaccyu_Seiri = strA004_Seiri Then
        Return True
    End If

    Return False
End Function
#End Region

#Region "呼出トリガー_絞り込み_条件選択値　検索"
''' <summary>
''' Adds a KensakuTaisyoMeisai_Model to lstTankahyoItiran_Hyoj for each T154 row that passes the
''' filters. The matched IDs are also returned through dic設定, and str自動確定ログ is handed on to
''' GetHacyuJyokenValue_条件値一致.
''' </summary>
Public Function Yobidashi_Shiborikomi_条件選択値検索(ByRef dic設定 As Dictionary(Of String, Object),
                                            strM900 As String,
                                            lstTankahyoItiran_Hyoj As List(Of KensakuTaisyoMeisai_Model),
                                            str施工パッケージバージョン As String,
                                            str発注者 As String,
                                            str対象単価表名 As String,
                                            ByRef str自動確定ログ As String
                                            ) As Boolean
    Try
        Dim viewModel_kensaku1 As New ViewModel_Kensaku
        viewModel_kensaku1.MojiSeiri_Itigenka(skDic.ValueGet(dic設定, "単位", ""))
        Dim dateHokake = skDic.ValueGet(dic設定, "歩掛年月", "")
        ' If 歩掛年月 is not a valid date, the current time is used. That date becomes both date
        ' bounds of the T154 fill and the 歩掛年度 of each added object.
        If IsDate(skDic.ValueGet(dic設定, "歩掛年月", "")) = False Then
            dateHokake = DateTime.Now
        Else
            dateHokake = CType(skDic.ValueGet(dic設定, "歩掛年月", ""), Date)
        End If
        Dim viewModel_マスター検索1 As New ViewModel_マスター検索
        Dim lstJyoken As New List(Of DalvoNor.Model.JyokenClass)

        Dim filename As String = Global_Variable.CS_Hyoujyun
        Dim dataManager_Hyoujyun = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
        ' Application.Current.Properties must already hold a DataSet_Hyoujyun under
        ' "dataset_hyoujyun"; otherwise TryCast yields Nothing.
        Dim myDataset As DataSet_Hyoujyun = TryCast(Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)

        System.Diagnostics.Trace.WriteLine("開始　" & Date.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))

        dataManager_Hyoujyun.T154_FillBy_L000_D000_OVER_D001_UNDER_A004_OVER_A004_UNDER(myDataset, 0, CType(dateHokake, Date), CType(dateHokake, Date), "B3KZ", "B3K0", True)

        Dim strAutokakuteilist As String = ""

        System.Diagnostics.Trace.WriteLine("開始　" & Date.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))
        ' The keys of dic標準単価 form the set of IDs that a T154 row must belong to.
        Dim dic標準単価 = 施工P_市場単価_一覧(str施工パッケージバージョン, str発注者, Nothing, dic設定)


        ' The PDF条件 text is split on "[改行]" below, and each part is one condition that a line must
        ' satisfy.
        Dim strPDF条件 As String = skData.PrmGet(strM900, "PDF条件")

        Dim dt154 As New DataSet_Hyoujyun.T154DataTable

        For Each dr_row As DataSet_Hyoujyun.T154Row In myDataset.T154
            ' A004_単価表標準ID must be at least three characters long, or Substring throws and the
            ' whole call returns False.
            If dr_row.A004_単価表標準ID.Substring(0, 3) <> "B3K" Then Continue For
            Dim is_taishou As Boolean = False
            ' A row is a target if A011_名称 contains any comma-separated entry. An empty entry,
            ' such as an empty str対象単価表名, is contained in every string, so in that case every row
            ' qualifies.
            For Each str対象単価表名1 In Split(str対象単価表名, ",")
                If dr_row.A011_名称.Contains(str対象単価表名1) Then
                    is_taishou = True
                End If
            Next

            If is_taishou = False Then
                Continue For
            End If

            If dic標準単価.ContainsKey(dr_row.A004_単価表標準ID) = False Then Continue For
            If dr_row.IsM900_M_予備1Null Then Continue For
            Dim strM900_M_予備1 As String = skData.PrmGet(dr_row.M900_M_予備1, "施工パッケージ")

            Dim dic1 As New Dictionary(Of String, String)
            System.Diagnostics.Trace.WriteLine("開始　" & Date.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))

            ' Each line of the 施工パッケージ parameter is a tab-separated record that is checked on its
            ' own.
            For Each str行 In Split(strM900_M_予備1, vbCrLf)
                Dim is_taishou_row As Boolean = False
                Dim obj As KensakuTaisyoMeisai_Model
                For Each str条件 In Split(strPDF条件, "[改行]")
                    Dim strHacchusyo2 As String = get発注書_条件リスト(str発注者, str条件, "", "", dic設定, "")
                    strHacchusyo2 = GetHacyuJyokenValue_MojiSeiri(strHacchusyo2)
                    ' Conditions whose value is blank are skipped. Because is_taishou_row starts
                    ' False for each line, a line is not accepted when every condition is blank.
                    If String.IsNullOrWhiteSpace(strHacchusyo2) = False Then
                        is_taishou_row = False
                        Dim strTitle As String = ""
                        ' Columns 19 to 33 hold condition values and columns 4 to 18 their
                        ' titles; for example, i = 19 pairs with title column 4. A row with
                        ' fewer fields is read up to its last field.
                        For i = 19 To 33
                            If Split(str行, vbTab).Length <= i Then Exit For
                            ' A column matches if 条件値一致 returns a non-blank result or 数値比較 returns
                            ' True. The first matching column settles the condition.
                            Dim strHacchusyo1 As String = Split(str行, vbTab)(i)
                            strTitle = Split(str行, vbTab)(i - 15)
                            If String.IsNullOrWhiteSpace(strHacchusyo1) = False Then
                                Dim reg規格1 As String = GetHacyuJyokenValue_MojiSeiri(strHacchusyo1)
                                If String.IsNullOrWhiteSpace(viewModel_kensaku1.GetHacyuJyokenValue_条件値一致(strTitle, reg規格1, strHacchusyo2, strHacchusyo1, str自動確定ログ)) = False Then
                                    is_taishou_row = True
                                    Exit For
                                Else
                                    '限度   範囲  seek
                                    '上限　6トン
                                    Dim IsNumericCheck = viewModel_kensaku1.GetHacyuJyokenValue_数値比較(strHacchusyo2, reg規格1)
                                    If IsNumericCheck Then
                                        is_taishou_row = True
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                        ' One condition with no matching column rejects the whole line.
                        If is_taishou_row = False Then
                            Exit For
                        End If
                    End If
                Next
                ' The first accepted line records the row once. The Exit For below stops checking
                ' the row's other lines, so a row adds at most one object and one ID.
                If is_taishou_row = True Then
                    If String.IsNullOrWhiteSpace(strAutokakuteilist) = False Then
                        strAutokakuteilist &= ";"
                    End If
                    strAutokakuteilist &= dr_row.A004_単価表標準ID
                    obj = New KensakuTaisyoMeisai_Model
                    obj.L000 = CType(-1, String)
                    obj.L001 = CType(-1, String)
                    obj.L002 = CType(-1, String)
                    obj.ポイント = 1000
                    obj.歩掛年度 = CType(dateHokake, Date)
                    ' The ID is stored in both ユーザーID and A001, and 予備2 marks the entry as matched
                    ' by conditions.
                    obj.ユーザーID = dr_row.A004_単価表標準ID
                    obj.A001 = dr_row.A004_単価表標準ID
                    obj.予備2 = "条件一致による"
                    lstTankahyoItiran_Hyoj.Add(obj)

                    System.Diagnostics.Trace.WriteLine("対象あり　" & Date.Now.ToString("yyyy/MM/dd HH:mm:ss.fff") & dr_row.A011_名称)

                    Exit For
                End If
            Next
            System.Diagnostics.Trace.WriteLine("終了　" & Date.Now.ToString("yyyy/MM/dd HH:mm:ss.fff") & dr_row.A011_名称)

        Next

        System.Diagnostics.Trace.WriteLine("開始　" & Date.Now.ToString("yyyy/MM/dd HH:mm:ss.fff"))
        ' The ;-joined ID list is written even when it is empty, and the function returns True
        ' whether or not any row matched.
        skDic.ValueSet(dic設定, "設計書自動読込対象一覧", strAutokakuteilist)
        skDic.ValueSet(dic設定, "処理内容=", "条件一致による⇒" & strPDF条件)

        Return True
    Catch ex As Exception
        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
        myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        Windows.MessageBox.Show(ex.Message)
        Return False
    End Try

End Function

#End Region

End Class
