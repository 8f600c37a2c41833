' Resolves a design-document code to a single master price entry for automatic posting, and wraps
' the binary-search routine of ViewModel_Kensaku1 for four master tables. 自動計上コード引当 reads the pdf
' code from the M900 parameter string and searches the T156 unit-price tables first. When a
' parameter-center setting allows it, it then searches the T116 basic prices. A hit is accepted
' only when exactly one candidate survives and its unit matches. Each 二分探索_ wrapper runs a loader,
' reads a list and hierarchy dictionary from Application.Current.Properties, writes 階層 and 検索範囲
' into a settings dictionary, and sets a master class letter on the keyword record; results and
' status flags return through lstTankahyoItiran and the dic設定 argument.
Option Strict Off
Option Explicit On

Imports DORVEVIA.Select
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports IH.Sekisan
Imports FenleTra.Common
Imports FenleTra.Common.SkLog
Imports FenleTra.WPF
Imports System.Runtime.InteropServices
Imports System.Data.SqlTypes
Imports FenleTra.Common.ObraNex
Imports System.Windows

Imports System.Windows.Interop
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports Microsoft.Win32
Imports DalvoNor.WPF.Design
Imports FenleTra

Partial Public Class Kiniri_ViewModel
    Implements IDisposable


    ''' <summary>
    ''' Dataset that the T214 and T254 fills in コード検索_T214_T254_CT load into; each lookup reads the
    ''' table right after its fill and proceeds only on exactly one row.
    ''' </summary>
    Private _dsUser As DataSet_User


    '検索結果 H2単価表データ読込時
    Public Property lstTankahyoItiran() As List(Of KensakuTaisyoMeisai_Model)

    Public Property L000 As Integer

    Public Property L001 As Integer
    Public Property L002 As Integer

    Public Property A004 As String

    Public Property A014 As String

    Public Property M900 As String
    ''' <summary>
    ''' Settings dictionary that 二分探索_T156 writes 階層 and 検索範囲 into; 自動計上コード引当 takes a ByRef
    ''' parameter of the same name, which hides this property inside that method.
    ''' </summary>
    Public Property dic設定 As Dictionary(Of String, Object)
    ''' <summary>
    ''' Auto-posting switches; 自動計上コード引当 reads the 積上単価表 direct-matching key from it and passes it
    ''' to the condition check for T156 hits.
    ''' </summary>
    Public Property dic自動計上設定 As Dictionary(Of String, Object)


    ''' <summary>
    ''' Looks the code up in T214 and, failing a single match there, in T254, confirms the derived
    ''' key against the matching standard table, and returns at most one record whose M900 carries
    ''' name, unit, code and a three-character header.
    ''' </summary>
    Public Function コード検索_T214_T254_CT(ByVal strコード As String) As List(Of 検索対象)
        Try

            Dim lst検索対象 = New List(Of 検索対象)
            Dim rec検索対象 = New 検索対象()

            Dim strヘッダ名称あり As String = ""

            ' Header characters default to spaces, so a blank key or a T254 key of two characters
            ' or fewer yields a header of three spaces.
            Dim c1 = " "
            Dim c2 = " "
            Dim c3 = " "

            Dim DataManager_User As New DataManager_User(Global_Variable.CS_User)
            ' Only rows with L000 = 0 are searched, and only a single match is used; zero or
            ' several matches send the lookup to T254 instead.
            DataManager_User.T214_FillBy_L000_A004(_dsUser, 0, strコード, True)
            If _dsUser.T214.Count = 1 Then
                Dim DataManager_H = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)

                ' Only the first line of a multi-line count ID is kept as the key for the standard
                ' T114 lookup.
                rec検索対象.A010 = Split(_dsUser.T214(0).A000_基礎単価カウントID, vbCr)(0)

                DataManager_H.T114_FillBy_L000_A004(_dsHyoujyun, 0, rec検索対象.A010, True)
                If _dsHyoujyun.T114.Count = 1 Then

                    rec検索対象.名称 = _dsUser.T214(0).A011_名称 & "[:]" & _dsUser.T214(0).A012_規格
                    rec検索対象.単位 = _dsUser.T214(0).A014_単位

                    ' T214 header is the key's first character, then 0 and a space, e.g. a key
                    ' starting with D gives "D0 ".
                    If Not String.IsNullOrWhiteSpace(rec検索対象.A010) Then
                        c1 = rec検索対象.A010.Substring(0, 1)
                        c2 = "0"
                        c3 = " "
                    End If
                    strヘッダ名称あり = c1 & c2 & c3

                End If
            Else

                DataManager_User.T254_FillBy_L000_A004(_dsUser, 0, strコード, True)
                If _dsUser.T254.Count = 1 Then
                    Dim DataManager_H = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)

                    rec検索対象.A010 = Split(_dsUser.T254(0).A000_単価表カウントID, vbCr)(0)

                    DataManager_H.T154_FillBy_L000_A004(_dsHyoujyun, 0, rec検索対象.A010, True)
                    If _dsHyoujyun.T154.Count = 1 Then

                        rec検索対象.名称 = _dsUser.T254(0).A011_名称 & "[:]" & _dsUser.T254(0).A012_規格
                        rec検索対象.単位 = _dsUser.T254(0).A014_単位

                        If Not String.IsNullOrWhiteSpace(rec検索対象.A010) Then
                            ' T254 header keeps the third character, e.g. key "ABC1" gives "A0C".
                            If rec検索対象.A010.Length > 2 Then
                                c1 = rec検索対象.A010.Substring(0, 1)
                                c2 = "0"
                                c3 = rec検索対象.A010.Substring(2, 1)
                            End If
                        End If
                        strヘッダ名称あり = c1 & c2 & c3

                    End If
                End If
            End If


            ' A record is produced whenever a key was taken from T214 or T254, even if the
            ' standard-table check did not pass; in that case 名称 and 単位 stay unset in M900.
            If IsNothing(rec検索対象.A010) = False Then

                rec検索対象.L000 = 0
                rec検索対象.L001 = 0
                rec検索対象.L002 = 0
                rec検索対象.pdfコード = strコード

                ' M900 is a semicolon-separated key=value string read elsewhere with
                ' skData.PrmGet; 階層 is left empty and 名称_規格 keeps the "[:]" separator that the
                ' auto-posting code splits on.
                rec検索対象.M900 = "階層=;名称_規格=" & rec検索対象.名称 & ";単位=" & rec検索対象.単位 & ";" & "コード=" & rec検索対象.pdfコード & ";" & "A6_7_8=" & strヘッダ名称あり
                lst検索対象.Add(rec検索対象)

            End If

            Return lst検索対象
        Catch ex As Exception
            ' Any failure is logged to the event and file logs and reported as an empty list, the
            ' same result as no match.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            Return New List(Of 検索対象)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when a single entry was accepted and written into lstTankahyoItiran and
    ''' the settings; False covers no match, a rejected match, the user-table fallback and errors.
    ''' </summary>
    Private Function 自動計上コード引当(ByRef dic設定 As Dictionary(Of String, Object)) As Boolean

        Try

            Dim stringMath = New FenleTra.Common.ObraNex.ObraNex
            Dim dicパラメータセンタ_優先順 = New Dictionary(Of String, Object)


            ' Priority settings come from the global object when it exists; otherwise they are
            ' rebuilt from the serialized string stored under パラメータセンタ設定_優先順 in the passed
            ' settings.
            If IsNothing(Global_Variable) = False Then
                dicパラメータセンタ_優先順 = Global_Variable.dicパラメータセンタ_優先順
            Else
                Dim str優先順 As String = dic設定("パラメータセンタ設定_優先順")
                skDic.dicserializeReverce(0, dicパラメータセンタ_優先順, str優先順)
            End If


            ' The pdf code is read from M900 under the half-width key; ValueGet supplies an empty
            ' M900 when that key is absent.
            Dim pdfコード = skData.PrmGet(skDic.ValueGet(dic設定, "M900", ""), "pdfｺｰﾄﾞ")
            ' Unit-price-table matching runs only for the three listed ordering parties; any other
            ' value goes straight to the basic-price stage.
            Select Case dic設定("発注者")
                Case "東京都", "広島県", "神奈川県"

                    Dim lst検索対象 As List(Of 検索対象) = 二分探索_T156(pdfコード, dicパラメータセンタ_優先順)
                    Dim dic階層 = TryCast(Application.Current.Properties("T156_単価表_明細_dic階層"), Dictionary(Of Integer, String))

                    lstTankahyoItiran = ViewModel_Kensaku1.lst検索対象_to_lstKensakuTaisyoMeisai_階層変換対応版(lst検索対象, dic階層)
                    lstTankahyoItiran = ViewModel_Kensaku1.絞込_同一コード_同名チェック(lstTankahyoItiran, dic設定)
                    ' The 2分検索 flag records whether the T156 search found anything, whether or not
                    ' that hit is later posted.
                    If lstTankahyoItiran.Count > 0 Then
                        skDic.ValueSet(dic設定, "2分検索", "有")
                    Else
                        skDic.ValueSet(dic設定, "2分検索", "無")
                    End If

                    '単位名称が県単価と異なる時は、自動計上対象としない
                    Dim str単位改変 As String
                    Dim str単位info改変 As String
                    ' Posting needs exactly one surviving candidate and a non-blank A014 in the
                    ' settings; both units are converted to narrow width and upper case and
                    ' trimmed, so full-width and half-width forms of the same unit compare equal.
                    If lstTankahyoItiran.Count = 1 Then
                        If Not String.IsNullOrWhiteSpace(skDic.ValueGet(dic設定, "A014", "")) Then
                            str単位改変 = StrConv(StrConv(skDic.ValueGet(dic設定, "A014", ""), vbNarrow), vbUpperCase).Trim
                            str単位info改変 = StrConv(StrConv(skData.PrmGet(lstTankahyoItiran(0).M900, "単位"), vbNarrow), vbUpperCase).Trim

                            If str単位改変 = str単位info改変 Then
                                Dim blnチェック結果 As Boolean = False

                                ' The condition check is bypassed for the first listed party, for
                                ' the する_全て setting, or for keys starting B3K; every other hit
                                ' must pass the unit-price-table condition list for the 歩掛年月
                                ' period.
                                If dic設定("発注者") = "東京都" OrElse skDic.ValueGet(dic自動計上設定, "積上単価表とマスターの直接照合による自動計上機能", "").trim = "する_全て" OrElse lstTankahyoItiran(0).A010.StartsWith("B3K") Then
                                    blnチェック結果 = True
                                Else
                                    blnチェック結果 = ViewModel_Kensaku1.積上単価表の条件突合せ自動計上する単価表と指定条件の一覧_判定(lstTankahyoItiran(0).A010, dic自動計上設定, dic設定("歩掛年月"))
                                End If


                                If blnチェック結果 Then


                                    ' The accepted hit takes its key as A001, a fixed score of
                                    ' 5000 and -1 in L000 to L002.
                                    lstTankahyoItiran(0).A001 = lstTankahyoItiran(0).A010

                                    lstTankahyoItiran(0).ポイント = 5000
                                    lstTankahyoItiran(0).L000 = -1
                                    lstTankahyoItiran(0).L001 = -1
                                    lstTankahyoItiran(0).L002 = -1

                                    lstTankahyoItiran(0).歩掛年度 = skDic.ValueGet(dic設定, "歩掛年月")

                                    ' The raw 歩掛年月 goes to the 歩掛年度 property, while M900 receives
                                    ' it after conversion to a Japanese-era fiscal-year string.
                                    Dim str日付 As String = skDic.ValueGet(dic設定, "歩掛年月")
                                    skData.日付文字列("日付文字列_和暦年度", str日付)

                                    lstTankahyoItiran(0).M900 = skData.PrmSet(lstTankahyoItiran(0).M900, "歩掛年度=" & str日付)


                                    Dim str名称規格 As String = skData.PrmGet(lstTankahyoItiran(0).M900, "名称_規格")

                                    ' 名称_規格 is split on "[:]": the first part is always stored as
                                    ' the name, the spec only when there are exactly two parts.
                                    lstTankahyoItiran(0).名称_org = Split(str名称規格, "[:]")(0)
                                    If Split(str名称規格, "[:]").Count = 2 Then
                                        lstTankahyoItiran(0).規格_org = Split(str名称規格, "[:]")(1)
                                    End If


                                    ' The keyword line is passed to the list formatter and stored,
                                    ' and its 注意 parameter becomes the user-facing text; returning
                                    ' True here means the basic-price stage never runs for this
                                    ' code.
                                    Dim str処理内容社内 As String = "使用ｷｰﾜｰﾄﾞ(単価表)=" & lstTankahyoItiran(0).A001

                                    Dim str設計書自動読込対象一覧 As String = ViewModel_Kensaku1.lstTankahyoItiran_Hyoji_To_文字列(str処理内容社内, dic設定, lstTankahyoItiran)
                                    skDic.ValueSet(dic設定, "設計書自動読込対象一覧", str設計書自動読込対象一覧)

                                    skDic.ValueSet(dic設定, "処理内容社内", str処理内容社内)
                                    Dim str処理内容ユーザー = skData.PrmGet(str処理内容社内, "注意")
                                    skDic.ValueSet(dic設定, "処理内容ユーザー", str処理内容ユーザー)

                                    Return True
                                End If
                            End If
                        End If
                    End If
            End Select

            '自動計上
            '県単価で一義的に求まる場合に限り自動計上する。

            If skDic.valueGet2(dicパラメータセンタ_優先順, "自動計上設定,自動計上時に発注図書の基礎単価明細コードと検索結果が一致した時自動動計上する機能", "").StartsWith("有効にする") Then

                Select Case dic設定("発注者")
                    Case "東京都", "広島県", "神奈川県"

                        Dim lst検索対象 As List(Of 検索対象) = 二分探索_T116(pdfコード, dicパラメータセンタ_優先順)
                        Dim dic階層 = TryCast(Application.Current.Properties("T116_基礎単価_明細_dic階層"), Dictionary(Of Integer, String))

                        lstTankahyoItiran = ViewModel_Kensaku1.lst検索対象_to_lstKensakuTaisyoMeisai_階層変換対応版(lst検索対象, dic階層)
                        lstTankahyoItiran = ViewModel_Kensaku1.絞込_同一コード_同名チェック(lstTankahyoItiran, dic設定)

                        If lstTankahyoItiran.Count = 1 Then
                            If Not String.IsNullOrWhiteSpace(skDic.ValueGet(dic設定, "A014", "")) Then

                                Dim str単位改変 = StrConv(StrConv(skDic.ValueGet(dic設定, "A014", ""), vbNarrow), vbUpperCase).Trim
                                Dim str単位info改変 = StrConv(StrConv(skData.PrmGet(lstTankahyoItiran(0).M900, "単位"), vbNarrow), vbUpperCase).Trim
                                Dim blnチェック結果 As Boolean = False

                                ' Differing units can still match through the variant pairs 個/枚,
                                ' 個/本 and 台/基, checked in both directions; the pairs get the same
                                ' width and case conversion as the compared units.
                                If str単位改変 = str単位info改変 Then
                                    blnチェック結果 = True
                                Else

                                    Dim str異体字単位() = Split(StrConv(StrConv("個:枚,個:本,台:基", vbNarrow), vbUpperCase), ",")

                                    For Each str単位 In str異体字単位
                                        Dim s1 = Split(str単位, ":")(0)
                                        Dim s2 = Split(str単位, ":")(1)
                                        If (s1 = str単位改変 AndAlso s2 = str単位info改変) OrElse (s2 = str単位改変 AndAlso s1 = str単位info改変) Then
                                            blnチェック結果 = True
                                            Exit For
                                        End If
                                    Next
                                End If

                                If blnチェック結果 Then

                                    lstTankahyoItiran(0).A001 = lstTankahyoItiran(0).A010


                                    lstTankahyoItiran(0).ポイント = 5000
                                    lstTankahyoItiran(0).L000 = -1
                                    lstTankahyoItiran(0).L001 = -1
                                    lstTankahyoItiran(0).L002 = -1
                                    ' Entries whose A007 is Z also copy the key into ユーザーID.
                                    If lstTankahyoItiran(0).A007 = "Z" Then
                                        lstTankahyoItiran(0).ユーザーID = lstTankahyoItiran(0).A001
                                    End If

                                    ' Unlike the T156 path, only M900 receives the 歩掛年度 value
                                    ' here; the property itself is not set.
                                    Dim str日付 As String = skDic.ValueGet(dic設定, "歩掛年月")
                                    skData.日付文字列("日付文字列_和暦年度", str日付)

                                    lstTankahyoItiran(0).M900 = skData.PrmSet(lstTankahyoItiran(0).M900, "歩掛年度=" & str日付)


                                    Dim str名称規格 As String = skData.PrmGet(lstTankahyoItiran(0).M900, "名称_規格")

                                    lstTankahyoItiran(0).名称_org = Split(str名称規格, "[:]")(0)
                                    If Split(str名称規格, "[:]").Count = 2 Then
                                        lstTankahyoItiran(0).規格_org = Split(str名称規格, "[:]")(1)
                                    End If


                                    Dim str処理内容社内 As String = "使用ｷｰﾜｰﾄﾞ(基礎単価)=" & lstTankahyoItiran(0).A001

                                    Dim str設計書自動読込対象一覧 As String = ViewModel_Kensaku1.lstTankahyoItiran_Hyoji_To_文字列(str処理内容社内, dic設定, lstTankahyoItiran)
                                    skDic.ValueSet(dic設定, "設計書自動読込対象一覧", str設計書自動読込対象一覧)

                                    skDic.ValueSet(dic設定, "処理内容社内", str処理内容社内)
                                    Dim str処理内容ユーザー = skData.PrmGet(str処理内容社内, "注意")
                                    skDic.ValueSet(dic設定, "処理内容ユーザー", str処理内容ユーザー)

                                    Return True

                                End If
                            End If
                        End If


                        ' With no basic-price hit, the code in dic設定("A004") is looked up directly
                        ' in the user tables and converted without hierarchy mapping; the list and
                        ' the 2分検索 flag are updated for the caller, but the method still returns
                        ' False.
                        If lstTankahyoItiran.Count = 0 Then
                            Dim ViewModel_Kensaku As New ViewModel_Kensaku


                            lst検索対象 = コード検索_T214_T254(dic設定("A004"))

                            lstTankahyoItiran = ViewModel_Kensaku.lst検索対象_to_lstKensakuTaisyoMeisai(lst検索対象)


                            If lstTankahyoItiran.Count > 0 Then
                                skDic.ValueSet(dic設定, "2分検索", "有")
                            Else
                                skDic.ValueSet(dic設定, "2分検索", "無")
                            End If

                        End If
                End Select
            End If

            Return False

        Catch ex As Exception
            ' Errors are logged, shown in a message box and reported as no posting.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Defaults to exact matching with an empty keyword record.
    ''' </summary>
    Public Function 二分探索_T156(strPdfコード As String, dicパラメータセンタ設定 As Dictionary(Of String, Object)) As List(Of 検索対象)
        Dim rec検索キーワード = New Row_Select_検索キーワード
        Return 二分探索_T156(strPdfコード, dicパラメータセンタ設定, True, rec検索キーワード)
    End Function

    ''' <summary>
    ''' パラメータセンターを参照した単価表の検索
    ''' </summary>
    Public Function 二分探索_T156(strPdfコード As String, dicパラメータセンタ設定 As Dictionary(Of String, Object), bln完全一致 As Boolean, rec検索キーワード As Row_Select_検索キーワード) As List(Of 検索対象)
        Try

            Dim ViewModel_Select As New DORVEVIA.Select.Select_ViewModel_Data_単価表
            ' The loader runs before the T156 list and hierarchy are read from application
            ' properties; TryCast leaves them Nothing if those entries hold another type.
            ViewModel_Select.getItemsSource_Meisai_テキスト対応版()

            Dim lst検索対象 As List(Of 検索対象) = TryCast(Application.Current.Properties("T156_単価表_明細"), List(Of 検索対象))
            Dim dic階層 = TryCast(Application.Current.Properties("T156_単価表_明細_dic階層"), Dictionary(Of Integer, String))


            ' The hierarchy priority comes from the parameter center unless the keyword record
            ' carries its own 階層.
            Dim str階層優先順 As String = skDic.valueGet2(dicパラメータセンタ設定, "単価表機能設定,階層優先順", "")
            If Not String.IsNullOrWhiteSpace(rec検索キーワード.階層) Then
                str階層優先順 = rec検索キーワード.階層
            End If

            ' Results go into the class-level dic設定 property, unlike the other wrappers, which
            ' build a fresh dictionary; when the priority text lacks 優先, the search range is
            ' widened to include low-priority entries and all others.
            skDic.ValueSet(dic設定, "階層", skData.KeywordHenkanToKey(str階層優先順))
            If str階層優先順.Contains("優先") = False Then
                skDic.ValueSet(dic設定, "検索範囲", "優先低も含める,全て")
            End If

            ' Master class B is set on the keyword record passed in, so a caller's record is
            ' modified.
            rec検索キーワード.マスター区分 = "B"


            Return ViewModel_Kensaku1.二分探索による検索(strPdfコード, lst検索対象, dic設定, dic階層, rec検索キーワード, bln完全一致)

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            Return New List(Of 検索対象)
        End Try
    End Function


    Public Function 二分探索_T116(strPdfコード As String, dicパラメータセンタ設定 As Dictionary(Of String, Object)) As List(Of 検索対象)
        Dim rec検索キーワード = New Row_Select_検索キーワード
        ' Defaults to exact matching with an empty keyword record.
        Return 二分探索_T116(strPdfコード, dicパラメータセンタ設定, True, rec検索キーワード)
    End Function
    ''' <summary>
    ''' パラメータセンターを参照した基礎単価の検索
    ''' </summary>
    Public Function 二分探索_T116(strPdfコード As String, dicパラメータセンタ設定 As Dictionary(Of String, Object), bln完全一致 As Boolean, rec検索キーワード As Row_Select_検索キーワード) As List(Of 検索対象)
        Try

            ' Master class D is set on the caller's keyword record, which is therefore modified.
            rec検索キーワード.マスター区分 = "D"

            Dim ViewModel_Select As New DORVEVIA.Select.Select_ViewModel_Data_基礎単価
            ViewModel_Select.getItemsSource_Meisai_テキスト対応版()


            Dim lst検索対象 As List(Of 検索対象) = TryCast(Application.Current.Properties("T116_基礎単価_明細"), List(Of 検索対象))
            Dim dic階層 = TryCast(Application.Current.Properties("T116_基礎単価_明細_dic階層"), Dictionary(Of Integer, String))


            ' A fresh dictionary holding the parameter-center settings is installed on
            ' ViewModel_Kensaku1 and also passed to the search, so the 階層 and 検索範囲 written below
            ' are visible there as well.
            Dim dic = New Dictionary(Of String, Object)
            dic.Add("パラメータセンタ", dicパラメータセンタ設定)
            ViewModel_Kensaku1.dic設定 = dic

            ' Basic prices take their priority from the 県単価階層優先順 key, again overridden by a
            ' non-blank 階層 in the keyword record.
            Dim str階層優先順 As String = skDic.valueGet2(dicパラメータセンタ設定, "基礎単価機能設定,県単価階層優先順", "")
            If Not String.IsNullOrWhiteSpace(rec検索キーワード.階層) Then
                str階層優先順 = rec検索キーワード.階層
            End If

            skDic.ValueSet(dic, "階層", skData.KeywordHenkanToKey(str階層優先順))
            If str階層優先順.Contains("優先") = False Then
                skDic.ValueSet(dic, "検索範囲", "優先低も含める,全て")
            End If

            Return ViewModel_Kensaku1.二分探索による検索(strPdfコード, lst検索対象, dic, dic階層, rec検索キーワード, bln完全一致)

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            Return New List(Of 検索対象)
        End Try
    End Function


    Public Function 二分探索_T154(strPdfコード As String, dicパラメータセンタ設定 As Dictionary(Of String, Object)) As List(Of 検索対象)
        ' Defaults to exact matching; this overload takes no keyword record and builds its own.
        Return 二分探索_T154(strPdfコード, dicパラメータセンタ設定, True)
    End Function
    ''' <summary>
    ''' パラメータセンターを参照した機械運転単価表の検索
    ''' </summary>
    Public Function 二分探索_T154(strPdfコード As String, dicパラメータセンタ設定 As Dictionary(Of String, Object), bln完全一致 As Boolean) As List(Of 検索対象)
        Try

            Dim ViewModel_Select As New DORVEVIA.Select.Select_ViewModel_Data_単価表_機械運転
            ViewModel_Select.getItemsSource_Meisai_テキスト対応版()


            Dim lst検索対象 As List(Of 検索対象) = TryCast(Application.Current.Properties("T154_単価表_機械運転_明細"), List(Of 検索対象))

            Dim dic階層 = TryCast(Application.Current.Properties("T154_単価表_機械運転_明細_dic階層"), Dictionary(Of Integer, String))


            ' Same pattern as the T116 wrapper: the new dictionary becomes
            ' ViewModel_Kensaku1.dic設定 before the search.
            Dim dic = New Dictionary(Of String, Object)
            dic.Add("パラメータセンタ", dicパラメータセンタ設定)
            ViewModel_Kensaku1.dic設定 = dic

            ' The T154 list and hierarchy are passed to T214データ追加 before searching.
            ViewModel_Kensaku1.T214データ追加(lst検索対象, dic階層)

            ' The priority text is fixed empty, so 検索範囲 is always widened here.
            Dim str階層優先順 As String = ""
            skDic.ValueSet(dic, "階層", skData.KeywordHenkanToKey(str階層優先順))

            If str階層優先順.Contains("優先") = False Then
                skDic.ValueSet(dic, "検索範囲", "優先低も含める,全て")
            End If
            Dim rec検索キーワード = New Row_Select_検索キーワード

            ' Master class J is set on a record created locally.
            rec検索キーワード.マスター区分 = "J"

            Return ViewModel_Kensaku1.二分探索による検索(strPdfコード, lst検索対象, dic, dic階層, rec検索キーワード, bln完全一致)

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            Return New List(Of 検索対象)
        End Try
    End Function

    Public Function 二分探索_T124(strPdfコード As String, dicパラメータセンタ設定 As Dictionary(Of String, Object)) As List(Of 検索対象)
        ' Defaults to exact matching; no keyword record is accepted.
        Return 二分探索_T124(strPdfコード, dicパラメータセンタ設定, True)
    End Function
    ''' <summary>
    ''' パラメータセンターを参照した損料単価の検索
    ''' </summary>
    Public Function 二分探索_T124(strPdfコード As String, dicパラメータセンタ設定 As Dictionary(Of String, Object), bln完全一致 As Boolean) As List(Of 検索対象)
        Try

            Dim ViewModel_Select As New DORVEVIA.Select.Select_ViewModel_Data_損料単価
            ViewModel_Select.getItemsSource_Meisai_テキスト対応版()


            Dim lst検索対象 As List(Of 検索対象) = TryCast(Application.Current.Properties("T124_損料単価_明細"), List(Of 検索対象))

            Dim dic階層 = TryCast(Application.Current.Properties("T124_損料単価_明細_dic階層"), Dictionary(Of Integer, String))

            ' The new dictionary becomes ViewModel_Kensaku1.dic設定 and receives the settings
            ' written below.
            Dim dic = New Dictionary(Of String, Object)
            dic.Add("パラメータセンタ", dicパラメータセンタ設定)
            ViewModel_Kensaku1.dic設定 = dic


            ' The priority text is fixed empty, so 検索範囲 is always widened and no hierarchy setting
            ' applies.
            Dim str階層優先順 As String = ""
            skDic.ValueSet(dic, "階層", skData.KeywordHenkanToKey(str階層優先順))
            If str階層優先順.Contains("優先") = False Then
                skDic.ValueSet(dic, "検索範囲", "優先低も含める,全て")
            End If
            Dim rec検索キーワード = New Row_Select_検索キーワード

            ' Master class H is set on a record created locally.
            rec検索キーワード.マスター区分 = "H"
            Return ViewModel_Kensaku1.二分探索による検索(strPdfコード, lst検索対象, dic, dic階層, rec検索キーワード, bln完全一致)

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            Return New List(Of 検索対象)
        End Try
    End Function

End Class
