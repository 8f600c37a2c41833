' Converts condition rows between a per-row form (JyokenClass lists) and a normalized form in
' which identical 構成 and 構成比 texts are stored once and referenced by number, and parses the filter
' expressions written after "[絞込" to test a row's selection numbers. 変換物調To正規化 fills the
' normalized lists and also writes a "鏡=;条件=;構成=;構成比=" text, which 変換正規化To物調_CSV reads back
' through DalviLin.PrmGet; 変換正規化To物調_List rebuilds rows from the lists directly. The expression
' helpers form a chain: 取出 cuts out the expression, 成形_sub normalizes it, 比較 splits it into
' alternatives and terms, and 番号取出 reads each term's numbers. Except for the two 番号取出 overloads,
' every method catches exceptions, writes them to the event log, the file log and a message box,
' and returns a failure value instead of rethrowing.
Option Explicit On
Imports System.Diagnostics
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex
Imports SkProtection.SkProtection
Imports System.Windows
Imports System.Globalization
Imports DalvoNor.Model

Public Class ViewModel_Jacic
    Private myEventlog As SkEventLog
    Private myFilelog As SkFileLog
    Private Gloval_Protect As SkProtection.SkProtection.SkProtection_GI

    Private Global_CultureInfo As CultureInfo

    Public Sub New()
        ' Each shared service is read from Application.Current.Properties by key; TryCast leaves
        ' the field Nothing when the key is absent or holds another type, and every error handler
        ' below calls myEventlog and myFilelog.
        myEventlog = TryCast(Application.Current.Properties("eventlog"), SkEventLog)
        myFilelog = TryCast(Application.Current.Properties("filelog"), SkFileLog)
        Gloval_Protect = TryCast(Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)
        Global_CultureInfo = TryCast(Application.Current.Properties("ci"), CultureInfo)
    End Sub

    ''' <summary>
    ''' The four ByRef outputs are cleared first; each input row becomes one Sp_JyokenClass whose
    ''' 構成番号 and 構成比番号 point at shared entries, so rows with equal parts share one entry. If a step
    ''' throws, the lists keep the rows added before the failure.
    ''' </summary>
    Public Function 変換物調To正規化(ByRef Sp_Kagami1 As Sp_Kagami,
                          ByRef lstSp_JyokenClass As List(Of Sp_JyokenClass),
                          ByRef lstSP_KoseiClass As List(Of SP_KoseiClass),
                          ByRef lstSP_KoseihiClass As List(Of SP_KoseihiClass),
                          lstJyokenClass As List(Of JyokenClass),
                          ByRef str正規化Csv As String) As Boolean
        Try
            '出力データ初期化
            lstSp_JyokenClass.Clear()
            lstSp_JyokenClass.Clear()
            lstSP_KoseiClass.Clear()
            lstSP_KoseihiClass.Clear()

            Dim H2_SP_Models = New H2_SP_Models()

            Dim _Kagami_Header As String = ""
            Dim str条件 As String = ""
            Dim str構成 As String = ""
            Dim str構成比 As String = ""

            ' The header comes from the first row only; with an empty input Sp_Kagami1 keeps the
            ' caller's values and the 条件 section stays empty.
            If lstJyokenClass.Count > 0 Then
                Sp_Kagami1.C_code = lstJyokenClass(0).C_code
                Sp_Kagami1.C_Name = lstJyokenClass(0).C_Name
                Sp_Kagami1.C_Tani = lstJyokenClass(0).C_Tani

            End If
            _Kagami_Header = Sp_Kagami1.C_code & vbTab & Sp_Kagami1.C_Name & vbTab & Sp_Kagami1.C_Tani

            For Each stJyokenClass As JyokenClass In lstJyokenClass
                Dim _Sp_JyokenClass = New Sp_JyokenClass
                Dim _SP_KoseiClass = New SP_KoseiClass
                Dim _SP_KoseihiClass = New SP_KoseihiClass

                '調整系列を行列に変換
                _Sp_JyokenClass = H2_SP_Models.Get_SP_Jyoken(stJyokenClass)
                _SP_KoseiClass = H2_SP_Models.Get_SP_Kosei(stJyokenClass)
                _SP_KoseihiClass = H2_SP_Models.Get_SP_Koseihi(stJyokenClass)

                '一致する構成があるか?
                Dim _Code = -1
                For Each item As SP_KoseiClass In lstSP_KoseiClass

                    ' The comparison skips the text up to the first tab, so entries that differ
                    ' only in their leading field count as duplicates: "3<tab>A<tab>B" and
                    ' "7<tab>A<tab>B" both reduce to "A<tab>B", and the new row reuses 3. Without
                    ' a tab, IndexOf gives -1 and the whole string is compared.
                    If item.構成.Substring(item.構成.IndexOf(vbTab) + 1) = _SP_KoseiClass.構成.Substring(_SP_KoseiClass.構成.IndexOf(vbTab) + 1) Then
                        _Code = CInt(item.C_code_branch)
                        Exit For
                    End If

                Next

                '一致する構成比があるか?
                Dim _Code比 = -1
                For Each item As SP_KoseihiClass In lstSP_KoseihiClass

                    ' Same rule for 構成比; Exit For makes the earliest stored match win.
                    If item.構成比.Substring(item.構成比.IndexOf(vbTab) + 1) = _SP_KoseihiClass.構成比.Substring(_SP_KoseihiClass.構成比.IndexOf(vbTab) + 1) Then
                        _Code比 = CInt(item.C_code_branch)
                        Exit For
                    End If

                Next

                '構成が一致しかなった⇒追加する
                If _Code = -1 Then
                    ' Only new entries reach the list and the display text, so str構成 holds each
                    ' distinct 構成 once, in first-seen order.
                    lstSP_KoseiClass.Add(_SP_KoseiClass)
                    _Sp_JyokenClass.構成番号 = CInt(_SP_KoseiClass.C_code_branch)
                    '表示
                    If Not String.IsNullOrWhiteSpace(str構成) Then str構成 &= vbCrLf
                    str構成 &= _SP_KoseiClass.構成

                Else
                    '一致番号をそのまま利用する
                    _Sp_JyokenClass.構成番号 = _Code
                End If


                '構成比が一致しない⇒追加する
                If _Code比 = -1 Then
                    lstSP_KoseihiClass.Add(_SP_KoseihiClass)
                    _Sp_JyokenClass.構成比番号 = CInt(_SP_KoseihiClass.C_code_branch)
                    '表示
                    If Not String.IsNullOrWhiteSpace(str構成比) Then str構成比 &= vbCrLf
                    str構成比 &= _SP_KoseihiClass.構成比

                Else
                    '一致番号をそのまま利用する
                    _Sp_JyokenClass.構成比番号 = _Code比
                End If


                '条件追加
                If Not String.IsNullOrWhiteSpace(str条件) Then str条件 &= vbCrLf
                ' Each line is the condition text followed by the two reference numbers;
                ' 変換正規化To物調_CSV reads them back as tab fields 32 and 33, so the condition text
                ' must have 32 tab-separated fields (0 to 31).
                str条件 &= _Sp_JyokenClass.条件 & vbTab &
                            _Sp_JyokenClass.構成番号 & vbTab &
                            _Sp_JyokenClass.構成比番号

                '取りまとめ
                lstSp_JyokenClass.Add(_Sp_JyokenClass)

            Next

            ' Labeled sections joined by ";" are what DalviLin.PrmGet reads in 変換正規化To物調_CSV; the
            ' header holds code, name and unit separated by tabs.
            str正規化Csv = "鏡=" & _Kagami_Header & ";" &
                            "条件=" & str条件 & ";" &
                            "構成=" & str構成 & ";" &
                            "構成比=" & str構成比

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message, "変換物調To正規化 に失敗しました。")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each output row gets the header keys, then its condition part, then the 構成 and 構成比 entries
    ''' whose C_code_branch equals the row's numbers.
    ''' </summary>
    Public Function 変換正規化To物調_List(ByVal Sp_Kagami1 As Sp_Kagami,
                          ByVal lstSp_JyokenClass As List(Of Sp_JyokenClass),
                          ByVal lstSP_KoseiClass As List(Of SP_KoseiClass),
                          ByVal lstSP_KoseihiClass As List(Of SP_KoseihiClass),
                          ByRef lstJyokenClass As List(Of JyokenClass)) As Boolean
        Try
            Dim H2_SP_Models = New H2_SP_Models()

            '正規化csvリストから調整系列リストへ変換
            lstJyokenClass.Clear()
            For Each stSp_JyokenClass As Sp_JyokenClass In lstSp_JyokenClass
                Dim _JokenClass = New JyokenClass

                '鑑キーコピー
                _JokenClass.C_code = Sp_Kagami1.C_code
                _JokenClass.C_Name = Sp_Kagami1.C_Name
                _JokenClass.C_Tani = Sp_Kagami1.C_Tani

                '条件部分
                _JokenClass = H2_SP_Models.Set_SP_Jyoken(stSp_JyokenClass, _JokenClass)


                Dim intFlg検索フラグ As Boolean = False
                ' The first matching entry is applied; when none matches, a message shows the
                ' number, yet the row is still added without that part.
                For Each stSP_KoseiClass2 As SP_KoseiClass In lstSP_KoseiClass
                    If stSp_JyokenClass.構成番号 = stSP_KoseiClass2.C_code_branch Then
                        _JokenClass = H2_SP_Models.Set_SP_Kosei(stSP_KoseiClass2, _JokenClass)
                        intFlg検索フラグ = True
                        Exit For
                    End If
                Next
                If intFlg検索フラグ = False Then
                    MessageBox.Show("構成番号が不正です。⇒" & stSp_JyokenClass.構成番号)
                End If

                intFlg検索フラグ = False
                For Each stSP_KoseihiClass2 As SP_KoseihiClass In lstSP_KoseihiClass
                    If stSp_JyokenClass.構成比番号 = stSP_KoseihiClass2.C_code_branch Then
                        _JokenClass = H2_SP_Models.Set_SP_Koseihi(stSP_KoseihiClass2, _JokenClass)
                        intFlg検索フラグ = True
                        Exit For
                    End If
                Next
                If intFlg検索フラグ = False Then
                    MessageBox.Show("構成比番号が不正です。⇒" & stSp_JyokenClass.構成比番号)
                End If

                lstJyokenClass.Add(_JokenClass)
            Next

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message, "変換正規化To物調_List に失敗しました。")
            Return False
        End Try
    End Function

    Public Function 変換正規化To物調_CSV(ByVal str正規化Csv As String, ByRef strCsv As String, ByRef lstJyokenClass As List(Of JyokenClass)) As Boolean
        Try
            Dim DalviLin1 As New DalviLin()

            '正規化csvリストから調整系列リストへ変換
            Dim strNew_List = Split(DalviLin1.PrmGet(str正規化Csv, "鏡"), vbTab)
            Dim strNew_Joken = Split(DalviLin1.PrmGet(str正規化Csv, "条件"), vbCrLf)
            Dim strNew_Kosei = Split(DalviLin1.PrmGet(str正規化Csv, "構成"), vbCrLf)
            Dim strNew_Koseihi = Split(DalviLin1.PrmGet(str正規化Csv, "構成比"), vbCrLf)
            Dim H2_SP_Models = New H2_SP_Models()

            lstJyokenClass.Clear()
            strCsv = ""

            '物調書式へ
            For Each str条件 In strNew_Joken
                ' Fields 1 to 30 of the condition line are rejoined with tabs; field 0 goes right
                ' after the code, field 31 goes at the very end, and fields 32 and 33 are the 構成
                ' and 構成比 numbers. A line with fewer fields throws on indexing and ends in the
                ' handler with False; an empty 条件 section still splits into one blank line and
                ' takes that path.
                Dim strJoken_分割 As String = str条件
                Dim lst条件 = Split(strJoken_分割, vbTab)

                strJoken_分割 = ""
                For indx = 1 To 30
                    If 1 < indx Then strJoken_分割 &= vbTab
                    strJoken_分割 &= lst条件(indx)
                Next

                Dim str構成 As String = ""
                ' There is no Exit For, so when several 構成 lines share a number the last one wins;
                ' the stored text drops that leading number field.
                For Each strOne構成 In strNew_Kosei
                    If Split(str条件, vbTab)(32) = Split(strOne構成, vbTab)(0) Then
                        str構成 = strOne構成.Substring(strOne構成.IndexOf(vbTab) + 1)
                    End If
                Next
                If String.IsNullOrWhiteSpace(str構成) Then
                    MessageBox.Show("構成の対応番号が不正です。⇒" & Split(str条件, vbTab)(32))
                End If


                Dim str構成比 As String = ""
                For Each strOne構成比 In strNew_Koseihi
                    If Split(str条件, vbTab)(33) = Split(strOne構成比, vbTab)(0) Then
                        str構成比 = strOne構成比.Substring(strOne構成比.IndexOf(vbTab) + 1)
                    End If
                Next
                If String.IsNullOrWhiteSpace(str構成比) Then
                    MessageBox.Show("構成比の対応番号が不正です。⇒" & Split(str条件, vbTab)(33))
                End If

                If Not String.IsNullOrWhiteSpace(strCsv) Then strCsv &= vbCrLf

                ' Row layout: code, condition field 0, name, unit, fields 1 to 30, 構成比, then 構成
                ' with field 31 concatenated directly onto it.
                strCsv &=
                    strNew_List(0) & vbTab &
                    Split(str条件, vbTab)(0) & vbTab &
                    strNew_List(1) & vbTab &
                    strNew_List(2) & vbTab &
                    strJoken_分割 & vbTab &
                    str構成比 & vbTab &
                    str構成 & lst条件(31)

            Next

            ' H2_SP_Models.Get_SP_keisu parses each rebuilt row into a JyokenClass, keeping the
            ' order of the 条件 lines.
            Dim Lst改 As String() = Split(strCsv, vbCrLf)
            For Each str改 In Lst改
                Dim _JokenClass = New JyokenClass
                _JokenClass = H2_SP_Models.Get_SP_keisu(str改)
                lstJyokenClass.Add(_JokenClass)
            Next


            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message, "変換正規化To物調_CSV に失敗しました。")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 生態数調査整理データの判定式を成形するtukaunnojyokenには使わない
    ''' </summary>
    ''' <param name="strList"></param>
    ''' <returns></returns>
    Public Function Jacic_csv判定式_成形(ByVal strList) As String
        Try
            Dim str鏡 As String = ""
            Dim str鏡なし As String = ""

            If Split(strList, "[_]").Count > 1 Then
                str鏡 = Split(strList, "[_]")(0) & "[_]"
                str鏡なし = Split(strList, "[_]")(1)
            End If

            Dim str判定式 As String = Jacic_csv判定式_取出(str鏡なし)

            If String.IsNullOrWhiteSpace(str判定式) Then
                Return strList

            Else
                str判定式 = Jacic_csv判定式_成形_sub(str判定式)

                ' When the expression was found only through braces and there is no "[絞込" tag,
                ' str鏡なし is returned as is and the normalized expression is discarded.
                If str鏡なし.IndexOf("[絞込") > -1 Then
                    str鏡なし = str鏡なし.Substring(0, str鏡なし.IndexOf("[絞込")) & "[絞込 " & str判定式 & "]"
                End If

                Return str鏡 & str鏡なし
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message, "Jacic_csv判定式_成形 に失敗しました。")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' 生態数調査整理データの判定式
    ''' </summary>
    ''' <param name="strList"></param>
    ''' <returns></returns>
    Public Function Jacic_csv判定式_取出(ByVal strList As String) As String
        Try
            ' Three cases: no "[絞込" tag but both braces present returns the whole text, no tag and
            ' no braces returns "", otherwise the text after the tag is used.
            If strList.Contains("[絞込") = False Then
                If strList.Contains("{") And strList.Contains("}") Then
                    Return strList
                Else
                    Return ""
                End If
            End If

            ' Adding 3 skips the three characters of "[絞込"; everything after the tag is kept and
            ' only one final "]" is stripped.
            Dim str判定式 As String = strList.Substring(strList.IndexOf("[絞込") + 3).Trim

            If str判定式.Length > 1 AndAlso str判定式.Substring(str判定式.Length - 1, 1) = "]" Then
                str判定式 = str判定式.Substring(0, str判定式.Length - 1)
            End If

            Return str判定式

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message, "Jacic_csv判定式_取出 に失敗しました。")
            Return ""
        End Try
    End Function

    Public Function Jacic_csv判定式_成形_sub(ByVal strJ_data) As String
        Try

            '全角を半角へ
            strJ_data = StrConv(CStr(strJ_data), VbStrConv.Narrow)

            'スペースを除去
            strJ_data = Replace(CStr(strJ_data), " ", "")

            '置換 & ⇒ |OR
            strJ_data = Replace(CStr(strJ_data), "&", "|")

            Return CStr(strJ_data)
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message, "Jacic_csv判定式_成形_sub に失敗しました。")
            Return ""
        End Try
    End Function


    '判定式と選択条件を比較し一致しているか
    Public Function Jacic_csv判定式_比較(ByVal str絞込 As String, ByVal strListClass_条件選択番号 As String) As Boolean
        Try
            Dim str判定式 As String = Jacic_csv判定式_取出(str絞込)
            '全角を半角へ
            str判定式 = StrConv(StrConv(CStr(str判定式), VbStrConv.Narrow), VbStrConv.Uppercase)
            'スペースを除去
            str判定式 = Replace(CStr(str判定式), " ", "")

            If IsNothing(str判定式) Then str判定式 = ""

            'OR条件をカンマ区切りへ 置換 }{ ⇒ }[or]{ 
            '判定式
            str判定式 = Replace(CStr(str判定式), "}{", "}[or]{")
            ' Adjacent brace groups become alternatives; groups joined by "|" stay one
            ' alternative.
            Dim lst判定式 As String() = Split(CStr(str判定式), "[or]")

            Dim bln一致 As Boolean = True
            For Each str比較データ As String In lst判定式

                Dim _str判定式 As String() = Split(str比較データ, "|")

                '選択条件分割
                Dim lst_条件選択番号 As String() = Split(New DalviLin().PrmGet(strListClass_条件選択番号, "条件選択番号"), ",")

                bln一致 = True
                For Each str判定式結果 As String In _str判定式

                    Dim int条件番号 As Integer = 0
                    Dim int条件選択番号 = 0
                    Jacic_csv判定式_番号取出(str判定式結果, int条件番号, int条件選択番号)

                    ' A term fails when its condition number is 0 (not parsed), beyond the list,
                    ' or different; CDbl throws on a non-numeric list item, so the handler returns
                    ' False. An empty expression yields one term with number 0 and never matches.
                    If int条件番号 > 0 AndAlso lst_条件選択番号.Count >= int条件番号 AndAlso IsNumeric(CDbl(lst_条件選択番号(int条件番号 - 1)) + 1) AndAlso CInt(lst_条件選択番号(int条件番号 - 1)) = int条件選択番号 Then
                        '一致
                    Else
                        'データと違う
                        bln一致 = False
                        Exit For
                    End If
                Next

                ' Stops at the first fully matching alternative; otherwise the result from the
                ' last alternative, False, is returned.
                If bln一致 = True Then Exit For
            Next

            Return bln一致
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message, "Jacic_csv判定式_比較 に失敗しました。")
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Reads a term such as "{[J22]:3}" into 22 and 3; it needs exactly one ":", and either output
    ''' stays unchanged when its side is not numeric. Ranges "1-3" and lists "1,2" only trigger a
    ''' message, and since they are not numeric the choice number stays as passed in. It always
    ''' returns True.
    ''' </summary>
    Public Function Jacic_csv判定式_番号取出(ByVal str判定式 As String, ByRef int条件番号 As Integer, ByRef int条件選択番号 As Integer) As Boolean

        '取り出し 課題が　[J22]:1-3
        Dim _str判定式 As String() = Split(Replace(Replace(str判定式, "{", ""), "}", ""), ":")
        If _str判定式.Count = 2 Then
            If IsNumeric((Replace(Replace(_str判定式(0), "[J", ""), "]", ""))) Then
                int条件番号 = CInt(Replace(Replace(_str判定式(0), "[J", ""), "]", ""))
            End If
            If _str判定式(1).Contains("-") Then
                MessageBox.Show("範囲指定「" & _str判定式(1) & "」は未対応です。")
            ElseIf _str判定式(1).Contains(",") Then
                MessageBox.Show("範囲指定「" & _str判定式(1) & "」は未対応です。")
            End If
            If IsNumeric(_str判定式(1)) Then
                int条件選択番号 = CInt(_str判定式(1))
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Expands a term into one "J"&amp;strNO&amp;"=value" line per value: "{[J22]:1-3,5}" gives
    ''' lines for 1, 2, 3 and 5, with strNO formatted by ObraNex.StrSuti("D2", 22). A non-numeric
    ''' left side leaves strNO empty, giving lines like "J=1".
    ''' </summary>
    Public Function Jacic_csv判定式_番号取出(ByVal str判定式 As String) As String()
        Try

            Dim ObraNex As New ObraNex
            '取り出し 課題が　[J22]:1-3
            Dim _str判定式 As String() = Split(Replace(Replace(str判定式, "{", ""), "}", ""), ":")
            Dim strChiki_csv As String = ""
            Dim strNO As String = ""

            If _str判定式.Count = 2 Then
                If IsNumeric((Replace(Replace(_str判定式(0), "[J", ""), "]", ""))) Then
                    strNO = ObraNex.StrSuti("D2", CInt(Replace(Replace(_str判定式(0), "[J", ""), "]", "")))
                End If

                '条件が一つ
                Dim _wk_str判定式 As String() = Split(_str判定式(1), ",")

                For Each _strSub判定式 In _wk_str判定式
                    ' Only the first two numbers of a piece with several "-" are used; a range
                    ' whose start exceeds its end adds nothing.
                    If Split(_strSub判定式, "-").Count > 1 Then
                        If IsNumeric(Split(_strSub判定式, "-")(0)) = False Or IsNumeric(Split(_strSub判定式, "-")(1)) = False Then
                            MessageBox.Show("判定式の書式が正しくありません→" & _strSub判定式)
                            Continue For
                        Else
                            For indx = CInt(Split(_strSub判定式, "-")(0)) To CInt(Split(_strSub判定式, "-")(1))
                                If Not String.IsNullOrWhiteSpace(strChiki_csv) Then strChiki_csv &= vbCrLf
                                strChiki_csv &= "J" & strNO & "=" & indx
                            Next
                        End If
                    ElseIf IsNumeric(_strSub判定式) = False Then
                        MessageBox.Show("判定式の書式が正しくありません→" & _strSub判定式)
                        Continue For
                    Else
                        If Not String.IsNullOrWhiteSpace(strChiki_csv) Then strChiki_csv &= vbCrLf
                        strChiki_csv &= "J" & strNO & "=" & _strSub判定式
                    End If
                Next
            End If

            ' With no valid values this is a one-element array holding an empty string; exceptions
            ' return Nothing without logging.
            Return Split(strChiki_csv, vbCrLf)

        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' 「調整対象変換前データ]を選択後setcollection　の動き
    ''' </summary>
    ''' <param name="str文字列"></param>
    ''' <returns></returns>
    Public Function Jacic_csv判定式_選択条件から取出(ByVal str文字列 As String) As String
        ' Unlike 取出, only the text before the first "[,]" is searched, and it takes the segment
        ' between the first and any next "[絞込" without Trim, so a leading space stays: "X[絞込
        ' {[J1]:2}][,]Y" gives " {[J1]:2}". Without the tag it returns "".
        Try
            Dim str判定式 As String
            str文字列 = Split(str文字列, "[,]")(0)
            If Split(str文字列, "[絞込").Count > 1 Then
                str判定式 = Split(str文字列, "[絞込")(1)
            Else
                str判定式 = ""
            End If

            If str判定式.Length > 1 AndAlso str判定式.Substring(str判定式.Length - 1, 1) = "]" Then
                str判定式 = str判定式.Substring(0, str判定式.Length - 1)
            End If

            Return str判定式

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message, "Jacic_csv判定式_選択条件から取出 に失敗しました。")
            Return ""
        End Try
    End Function
End Class
