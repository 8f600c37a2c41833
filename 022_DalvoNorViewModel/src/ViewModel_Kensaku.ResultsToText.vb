' Converts search-result rows into the delimited text the caller consumes, and offers two thin
' entry points into the shared keyword search. lstTankahyoItiran_Hyoji_To_文字列 follows one of two
' paths. In the program modes it checks, it fills code-letter fields, merges rows that share a
' key, may keep one row per code, and writes B-prefixed rows before the rest. Otherwise it writes
' every row unchanged. Each record is key=value pairs joined by ";", and records are joined by
' "[区切]". コード検索実行 and the list-based 検索キーワード解析_検索実行 convert between List(Of 検索対象) and List(Of
' KensakuTaisyoMeisai_Model) around the search routines.
Option Strict Off
Option Explicit On
Imports FenleTra.Common
Imports FenleTra.Common.SkLog
Imports FenleTra.WPF
Imports DalvoNor.Model
Partial Public Class ViewModel_Kensaku

#Region "検索結果を文字列へ変換 --------------------------------------------------------------"
    ''' <summary>
    ''' Builds the result text and also changes the caller's row objects along the way: A001,
    ''' A006–A008, M900, DicItiran and 予備2. These changes stay even if an exception later makes it
    ''' return "". str処理内容 is only touched when the 500-row cap cuts the list short.
    ''' </summary>
    Public Function lstTankahyoItiran_Hyoji_To_文字列(ByRef str処理内容 As String, ByVal dic設定 As Dictionary(Of String, Object), ByVal lstTankahyoItiran_Hyoji As List(Of KensakuTaisyoMeisai_Model)) As String
        Try
            ' Used only to format the 歩掛年度 and 単価世代 dates below.
            Dim work As FenleTra.Common.ObraNex.ObraNex = New FenleTra.Common.ObraNex.ObraNex
            ' Maps each tab-joined duplicate key to the list index of the first row that produced
            ' it.
            Dim dic重複判定 As New Dictionary(Of String, Object)
            Dim kensu As Integer = 0
            ' Starts at -1 so the first increment yields index 0. It is incremented before any
            ' skip, so it always equals the current row's position in lstTankahyoItiran_Hyoji.
            Dim 行番号 As Integer = -1
            Dim sbResult As String = ""
            ' Option Strict Off lets the Object value convert to String implicitly. A missing
            ' "モード" key throws KeyNotFoundException, which the Catch turns into an empty result.
            Dim モード As String = dic設定("モード")

            ' Caps both the rows examined in the first loop and the non-B records written later.
            Dim intMax As Integer = 500

            ' The Or terms are grouped before And. Any of the three modes qualifies, but a blank
            ' mode or one starting with "既積算設計書" always falls through to the plain dump in the
            ' Else branch.
            If (Global_Variable.Program_Mode = 2 Or Global_Variable.Program_Mode = 1 Or モード = "自動積み上げ") And (Not String.IsNullOrWhiteSpace(モード) AndAlso Not モード.StartsWith("既積算設計書")) Then
                For Each row As KensakuTaisyoMeisai_Model In lstTankahyoItiran_Hyoji
                    行番号 += 1
                    '------------------標準コード追加処理
                    If Not String.IsNullOrWhiteSpace(skData.PrmGet(row.M900, "標準コード")) AndAlso skData.PrmGet(row.M900, "標準コード").Length > 2 Then
                        '特殊パターン処理
                        Dim A1_std As String = skData.PrmGet(row.M900, "標準コード")
                        ' Builds a three-letter code from the first and third characters with "0"
                        ' between. For example, 標準コード "B12" gives A6_7_8 "B02". The length check
                        ' above guarantees Substring(2, 1) exists.
                        Dim A678_std As String = A1_std.Substring(0, 1) & "0" & A1_std.Substring(2, 1)
                        row.M900 = skData.PrmSet(row.M900, "A6_7_8=" & A678_std)
                        row.A001 = A1_std
                    End If
                    ' Each of the first three characters becomes A006, A007 and A008 in turn, so
                    ' "B02" gives "B", "0", "2".
                    If skData.PrmGet(row.M900, "A6_7_8").Length >= 3 Then
                        row.A006 = (skData.PrmGet(row.M900, "A6_7_8") & "   ").Substring(0, 1)
                        row.A007 = (skData.PrmGet(row.M900, "A6_7_8") & "   ").Substring(1, 1)
                        row.A008 = (skData.PrmGet(row.M900, "A6_7_8") & "   ").Substring(2, 1)
                    Else
                        ' Rows with a short A001 are skipped completely. They get no DicItiran
                        ' fields, do not count toward kensu and are never output.
                        If row.A001.Length < 3 Then
                            Continue For
                        Else
                            If row.A001.Substring(0, 1) = "B" Then
                                row.A006 = row.A001.Substring(0, 1)
                                row.A007 = "0"
                                row.A008 = row.A001.Substring(2, 1)
                            ElseIf row.A001.Substring(0, 1) = "D" Then
                                row.A006 = row.A001.Substring(0, 1)
                                row.A007 = "0"
                                row.A008 = " "
                            ElseIf row.A001.Substring(0, 1) = "I" Then
                                row.A006 = row.A001.Substring(0, 1)
                                row.A007 = "0"
                                row.A008 = " "
                            ElseIf row.A001.Substring(0, 1) = "J" Then
                                row.A006 = row.A001.Substring(0, 1)
                                row.A007 = "0"
                                row.A008 = " "
                            End If
                        End If
                    End If
                    '標準コード追加処理---------------------
                    Dim pdfコード As String = ""
                    pdfコード = row.pdfコード
                    'マスターから係数設定すると重複判定にひっかかる対処
                    Dim 名称 As String = ""
                    ' Name, spec and unit each prefer the pdf value, then the _org value, then the
                    ' plain property.
                    If Not String.IsNullOrWhiteSpace(row.pdf名称) Then
                        名称 = row.pdf名称
                    ElseIf Not String.IsNullOrWhiteSpace(row.名称_org) Then
                        名称 = row.名称_org
                    Else
                        名称 = row.名称
                    End If
                    Dim 規格 As String = ""
                    If Not String.IsNullOrWhiteSpace(row.pdf規格) Then
                        規格 = row.pdf規格
                    ElseIf Not String.IsNullOrWhiteSpace(row.規格_org) Then
                        規格 = row.規格_org
                    Else
                        規格 = row.規格
                    End If
                    Dim 単位 As String = ""
                    If Not String.IsNullOrWhiteSpace(row.pdf単位) Then
                        単位 = row.pdf単位
                    Else
                        If Not String.IsNullOrWhiteSpace(row.単位_org) Then
                            単位 = row.単位_org
                        Else
                            単位 = row.単位
                        End If
                        ' The M900 unit fallback applies only when the pdf unit is blank and both
                        ' other unit sources are blank too.
                        If String.IsNullOrWhiteSpace(単位) Then
                            単位 = skData.PrmGet(row.M900, "単位")
                        End If
                    End If
                    Dim sz条件 As String = row.pdf条件
                    Dim key01 As String = ""
                    ' In auto mode every E-division row uses "E" instead of its code. E rows with
                    ' the same name, spec, unit and condition therefore merge even when their
                    ' codes differ.
                    If row.区分 = "E" And モード = "自動積み上げ" Then
                        key01 = "E"
                    Else
                        key01 = row.A001
                    End If
                    ' The fields, including the condition, are tab-separated.
                    Dim key As String = key01 & vbTab & 名称 & vbTab & 規格 & vbTab & 単位 & vbTab & sz条件
                    If dic重複判定.ContainsKey(key) Then
                        Dim i As Integer = dic重複判定(key)
                        ' The first row seen for a key always stays the one that is output. A
                        ' later duplicate never replaces it and at most rewrites its PDFファイル名 and
                        ' 工事名. The value written is the kept row's DicItiran entry, then ":",
                        ' then the duplicate's property.
                        If key01 = "E" And lstTankahyoItiran_Hyoji(dic重複判定(key)).単価世代 > row.単価世代 Then
                            'Eコードは、単価世代が新しい物を採用
                        Else
                            '過去は、単価世代が古い物を採用（決定日などは古い方が良い）
                            lstTankahyoItiran_Hyoji(i).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(i).DicItiran, "PDFファイル名 =" & skData.PrmGet(lstTankahyoItiran_Hyoji(i).DicItiran, "PDFファイル名") & ":" & row.PDFファイル名)
                            ' Repeated duplicates keep extending the same entry. For example,
                            ' three rows from a.pdf, b.pdf and c.pdf leave the kept row with
                            ' PDFファイル名 "a.pdf:b.pdf:c.pdf".
                            lstTankahyoItiran_Hyoji(i).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(i).DicItiran, "工事名 =" & skData.PrmGet(lstTankahyoItiran_Hyoji(i).DicItiran, "工事名") & ":" & row.工事名)
                        End If
                    Else
                        ' The stored value is the row's list position and is later used as an
                        ' index into lstTankahyoItiran_Hyoji. Only the first row for a key gets
                        ' name, spec, unit, code and cost fields written into its DicItiran.
                        dic重複判定.Add(key, 行番号)
                        ' Name, spec and unit pass through KeywordHenkanToWord, while the code is
                        ' stored as it is.
                        lstTankahyoItiran_Hyoji(行番号).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(行番号).DicItiran, "名称 =" & skData.KeywordHenkanToWord(名称))
                        lstTankahyoItiran_Hyoji(行番号).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(行番号).DicItiran, "規格 =" & skData.KeywordHenkanToWord(規格))
                        lstTankahyoItiran_Hyoji(行番号).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(行番号).DicItiran, "単位 =" & skData.KeywordHenkanToWord(単位))
                        lstTankahyoItiran_Hyoji(行番号).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(行番号).DicItiran, "コード =" & pdfコード)
                        ' These cost-category values are copied from the row's M900 parameters.
                        lstTankahyoItiran_Hyoji(行番号).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(行番号).DicItiran, "特殊製品=" & skData.PrmGet(row.M900, "特殊製品"))
                        lstTankahyoItiran_Hyoji(行番号).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(行番号).DicItiran, "共通仮設費=" & skData.PrmGet(row.M900, "共通仮設費"))
                        lstTankahyoItiran_Hyoji(行番号).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(行番号).DicItiran, "現場管理費=" & skData.PrmGet(row.M900, "現場管理費"))
                        lstTankahyoItiran_Hyoji(行番号).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(行番号).DicItiran, "一般管理費=" & skData.PrmGet(row.M900, "一般管理費"))
                        lstTankahyoItiran_Hyoji(行番号).DicItiran = skData.PrmSet(lstTankahyoItiran_Hyoji(行番号).DicItiran, "諸経費=" & skData.PrmGet(row.M900, "諸経費"))

                    End If
                    ' Duplicates are counted too, so the 500 cap limits rows examined, not
                    ' distinct keys.
                    kensu += 1
                    If intMax <= kensu Then
                        Exit For
                    End If
                Next
                ' When every row was skipped, no records are written and the result stays "".
                If dic重複判定.Count > 0 Then
                    '複数明細表示＝更新のみでなく、一覧定義，自動積み上げも表示

                    If (dic設定.ContainsKey("複数明細表示") AndAlso dic設定("複数明細表示") = "0") Or モード = "自動積み上げ" Or モード = "一覧定義検索" Then

                        Dim dicマスター検索 As New Dictionary(Of String, String)
                        Dim dic重複判定2 As New Dictionary(Of String, Object)
                        ' Entries are removed from dic重複判定 while walking the copy, because
                        ' removing from a Dictionary during its own enumeration throws
                        ' InvalidOperationException.
                        skDic.dicCopy(dic重複判定2, dic重複判定)
                        For Each kvp In dic重複判定2
                            Dim row As KensakuTaisyoMeisai_Model = lstTankahyoItiran_Hyoji(kvp.Value)
                            ' Rows whose 予備2 mentions マスター検索 are exempt. They are neither removed
                            ' nor recorded, so they never block a later row with the same code.
                            If IsNothing(row.予備2) OrElse Not row.予備2.Contains("マスター検索") Then
                                ' The part before the first tab is key01, either A001 or "E".
                                If dicマスター検索.ContainsKey(Split(kvp.Key, vbTab)(0)) Then
                                    dic重複判定.Remove(kvp.Key)
                                Else
                                    dicマスター検索.Add(Split(kvp.Key, vbTab)(0), "")
                                End If
                            End If
                        Next
                    End If
                    Dim NewList As New SortedDictionary(Of String, String)
                    Dim cnt As Integer = 0
                    For Each kvp In dic重複判定
                        Dim row As KensakuTaisyoMeisai_Model = lstTankahyoItiran_Hyoji(kvp.Value)
                        ' B-prefixed rows are written in this first pass so they precede all other
                        ' records.
                        If Not row.A006 Is Nothing AndAlso row.A006.Length >= 1 AndAlso row.A006.Substring(0, 1) = "B" Then
                            ' The separator goes before every record except the first, so the text
                            ' never starts or ends with "[区切]".
                            If sbResult <> "" Then sbResult += "[区切]"
                            Dim 複数明細表示件数 As Integer = 0
                            ' A 500-point bonus is added to B rows unless 公共建築 is "True" or the
                            ' mode is auto stacking.
                            If skDic.ValueGet(dic設定, "公共建築", "") <> "True" AndAlso モード <> "自動積み上げ" Then
                                複数明細表示件数 = 500
                            End If
                            Dim str歩掛 = ""
                            ' Non-dates and dates on or before 2010-01-01 leave the field empty.
                            If IsDate(row.歩掛年度) AndAlso row.歩掛年度 > CDate("2010/1/1") Then
                                str歩掛 = work.Date_Time("四月始和暦年度", row.歩掛年度)
                            End If
                            Dim str単価 = ""
                            If IsDate(row.単価世代) AndAlso row.単価世代 > CDate("2010/1/1") Then
                                str単価 = work.Date_Time("ggyy年MM月", row.単価世代)
                            End If
                            Dim ユーザーID = row.ユーザーID
                            ' A non-blank pdf code takes the place of the user ID in A004.
                            If Not row.pdfコード Is Nothing AndAlso Not String.IsNullOrWhiteSpace(row.pdfコード) Then ユーザーID = row.pdfコード
                            ' Keeps the boosted point inside the original thousand band. For ポイント
                            ' 3750, 3750 + 500 = 4250 crosses 4000, so the bonus becomes 4000 -
                            ' 3750 - 100 + 50 = 200 and the output is 3950.
                            If (row.ポイント + 複数明細表示件数) \ 1000 > row.ポイント \ 1000 Then
                                複数明細表示件数 = ((row.ポイント + 複数明細表示件数) \ 1000) * 1000 - row.ポイント - 100 + row.ポイント Mod 100
                            End If

                            ' DicItiran is embedded verbatim in the middle. A011, A012 and A014
                            ' repeat its name, spec and unit under code-style keys.
                            Dim result2 As String = "A001=" & row.A001 & ";" _
                                   & "A004=" & ユーザーID & ";" _
                                   & "A006=" & row.A006 & ";" _
                                   & "A007=" & row.A007 & ";" _
                                   & "A008=" & row.A008 & ";" _
                                   & "L000=" & row.L000 & ";" _
                                   & "L001=" & row.L001 & ";" _
                                   & "L002=" & row.L002 & ";" _
                                   & "歩掛年度=" & str歩掛 & ";" _
                                   & "単価世代=" & str単価 & ";" _
                                   & "ポイント=" & CStr(row.ポイント + 複数明細表示件数) & ";" _
                                   & row.DicItiran & ";" _
                                   & "階層=" & skData.PrmGet(row.M900, "階層") & ";" _
                                   & "ポイント内訳=" & row.予備2 & ";" _
                                   & "工種番号=" & skData.PrmGet(row.M900, "工種番号") & ";" _
                                   & "工種別歩掛年月日=" & skData.PrmGet(row.M900, "工種別歩掛年月日") & ";" _
                                   & "A011=" & skData.PrmGet(row.DicItiran, "名称") & ";" _
                                   & "A012=" & skData.PrmGet(row.DicItiran, "規格") & ";" _
                                   & "A014=" & skData.PrmGet(row.DicItiran, "単位")

                            ' Each non-blank key=value entry of M900 is then written into result2
                            ' through PrmSet.
                            Dim s() As String = Split(row.M900, ";")
                            For Each 追加コード As String In s
                                ' For points 4000–4999, a unit entry is not copied. Instead, when
                                ' result2's unit equals the requested A014 unit, the "【注意】単位違い"
                                ' text is blanked.
                                If row.ポイント \ 1000 = 4 AndAlso Not String.IsNullOrWhiteSpace(追加コード) AndAlso 追加コード.Trim.StartsWith("単位") Then
                                    '単位比較
                                    If skData.PrmGet(result2, "単位").Trim = dic設定("A014").trim Then
                                        result2 = skData.skReplace(result2, "【注意】単位違い", " ")
                                    End If
                                ElseIf Not String.IsNullOrWhiteSpace(追加コード) AndAlso 追加コード.Trim.Contains("=") AndAlso Not String.IsNullOrWhiteSpace(Split(追加コード.Trim, "=")(0)) Then
                                    ' Only the text between the first and second "=" is taken as
                                    ' the value, and "[カンマ]" is turned back into ",".
                                    result2 = skData.PrmSet(result2, Split(追加コード, "=")(0) & "=" & skData.skReplace(skData.KeywordHenkanToWord(Split(追加コード, "=")(1)), "[カンマ]", ","))
                                End If
                            Next
                            sbResult += result2
                        End If
                    Next
                    For Each kvp In dic重複判定
                        Dim row As KensakuTaisyoMeisai_Model = lstTankahyoItiran_Hyoji(kvp.Value)
                        ' Rows whose A006 is Nothing fail the checks of both passes and are never
                        ' written.
                        If Not row.A006 Is Nothing AndAlso (row.A006 = "" OrElse row.A006.Substring(0, 1) <> "B") Then
                            If sbResult <> "" Then sbResult += "[区切]"
                            Dim str歩掛 = ""
                            If IsDate(row.歩掛年度) AndAlso row.歩掛年度 > CDate("2010/1/1") Then
                                str歩掛 = work.Date_Time("四月始和暦年度", row.歩掛年度)
                            End If
                            Dim str単価 = ""
                            If IsDate(row.単価世代) AndAlso row.単価世代 > CDate("2010/1/1") Then
                                str単価 = work.Date_Time("ggyy年MM月", row.単価世代)
                            End If
                            Dim ユーザーID = row.ユーザーID
                            If Not row.pdfコード Is Nothing AndAlso Not String.IsNullOrWhiteSpace(row.pdfコード) Then ユーザーID = row.pdfコード
                            ' Normalized so the .Trim below cannot fail on Nothing.
                            If String.IsNullOrWhiteSpace(row.予備2) Then row.予備2 = ""
                            Dim result2 As String = "A001=" & row.A001 & ";" _
                                   & "A004=" & ユーザーID & ";" _
                                   & "A006=" & row.A006 & ";" _
                                   & "A007=" & row.A007 & ";" _
                                   & "A008=" & row.A008 & ";" _
                                   & "L000=" & row.L000 & ";" _
                                   & "L001=" & row.L001 & ";" _
                                   & "L002=" & row.L002 & ";" _
                                   & "歩掛年度=" & str歩掛 & ";" _
                                   & "単価世代=" & str単価 & ";" _
                                   & "ポイント=" & CStr(row.ポイント) & ";" _
                                   & row.DicItiran & ";" _
                                   & "階層=" & skData.PrmGet(row.M900, "階層") & ";" _
                                   & "ポイント内訳=" & row.予備2.Trim & ";" _
                                   & "工種番号=" & skData.PrmGet(row.M900, "工種番号") & ";" _
                                   & "工種別歩掛年月日=" & skData.PrmGet(row.M900, "工種別歩掛年月日") & ";" _
                                   & "A011=" & skData.PrmGet(row.DicItiran, "名称") & ";" _
                                   & "A012=" & skData.PrmGet(row.DicItiran, "規格") & ";" _
                                   & "A014=" & skData.PrmGet(row.DicItiran, "単位")
                            ' Half-width ｺｰﾄﾞ keys become the full-width コード key, so the merge
                            ' below writes them under コード.
                            row.M900 = Replace(row.M900, "ｺｰﾄﾞ=", "コード=")
                            Dim s() As String = Split(row.M900, ";")
                            For Each 追加コード As String In s
                                If Not String.IsNullOrWhiteSpace(追加コード) AndAlso 追加コード.Trim.Contains("=") AndAlso Not String.IsNullOrWhiteSpace(Split(追加コード.Trim, "=")(0)) Then
                                    ' This pass uses KeywordHenkanToKey, unlike the B pass, and
                                    ' does no [カンマ] replacement.
                                    result2 = skData.PrmSet(result2, Split(追加コード, "=")(0) & "=" & skData.KeywordHenkanToKey(Split(追加コード, "=")(1)))
                                End If
                            Next
                            If Not String.IsNullOrWhiteSpace(skDic.ValueGet(dic設定, "A004", "")) Then
                                If Not String.IsNullOrWhiteSpace(skData.PrmGet(row.M900, "追加コード")) Then
                                    For Each 追加コード As String In Split(skData.PrmGet(row.M900, "追加コード"), " ")
                                        If Not String.IsNullOrWhiteSpace(追加コード) Then
                                            ' Only codes starting with the requested A004 qualify.
                                            ' When several match, the last one in the list sets
                                            ' コード.
                                            If 追加コード.IndexOf(dic設定("A004")) = 0 Then
                                                result2 = skData.PrmSet(result2, "コード=" & 追加コード)
                                            End If
                                        End If
                                    Next
                                End If
                            End If
                            sbResult += result2
                            cnt += 1
                            ' cnt counts only records from this pass, and the loop exits once it
                            ' exceeds intMax, that is after 501 records.
                            If intMax < cnt Then
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' The loop stops when kensu reaches 500, and the note is shown only when rows
                ' remain after the stop. For example, 800 rows give [800] and [500].
                If intMax <= kensu AndAlso 行番号 < lstTankahyoItiran_Hyoji.Count - 1 Then str処理内容 = skData.PrmSet(str処理内容, "注意=検索結果は[" & CStr(lstTankahyoItiran_Hyoji.Count) & "]件ありました。そのうち最初の[" & CStr(kensu) & "]件を表示しています。")
            Else
                ' This path does no merging, no field derivation and no cap, and writes every row
                ' in list order.
                For Each row As KensakuTaisyoMeisai_Model In lstTankahyoItiran_Hyoji
                    'コードがある時過去コード表示して誤記修正しやすくする
                    If sbResult <> "" Then sbResult += "[区切]"
                    Dim str歩掛 = ""
                    If IsDate(row.歩掛年度) AndAlso row.歩掛年度 > CDate("2010/1/1") Then
                        str歩掛 = work.Date_Time("四月始和暦年度", row.歩掛年度)
                    End If
                    Dim str単価 = ""
                    If IsDate(row.単価世代) AndAlso row.単価世代 > CDate("2010/1/1") Then
                        str単価 = work.Date_Time("ggyy年MM月", row.単価世代)
                    End If
                    ' Rows with L000 = -1 also get コード and A004 set to the user ID.
                    If row.L000 = -1 Then
                        sbResult += "A001=" & row.A001 & ";" _
                               & "L000=" & row.L000 & ";" _
                               & "L001=" & row.L001 & ";" _
                               & "L002=" & row.L002 & ";" _
                               & "歩掛年度=" & str歩掛 & ";" _
                               & "単価世代=" & str単価 & ";" _
                               & "ポイント=" & CStr(row.ポイント) & ";" _
                               & row.DicItiran & ";" _
                               & "コード=" & row.ユーザーID & ";" _
                               & "A004=" & row.ユーザーID & ";" _
                               & "ポイント内訳=" & row.予備2
                    Else
                        sbResult += "A001=" & row.A001 & ";" _
                               & "L000=" & row.L000 & ";" _
                               & "L001=" & row.L001 & ";" _
                               & "L002=" & row.L002 & ";" _
                               & "歩掛年度=" & str歩掛 & ";" _
                               & "単価世代=" & str単価 & ";" _
                               & "ポイント=" & CStr(row.ポイント) & ";" _
                               & row.DicItiran & ";" _
                               & "ポイント内訳=" & row.予備2
                    End If
                Next
            End If
            ' Assigning to the function name sets the return value that is used when the Try block
            ' ends normally.
            lstTankahyoItiran_Hyoji_To_文字列 = sbResult
        Catch ex As Exception
            ' The message goes to both the event log and the file log as a warning. Row changes
            ' made before the failure stay in place.
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return ""
        End Try
    End Function
#End Region

#Region "コード検索実行 --------------------------------------------------------------"
    ''' <summary>
    ''' Runs the keyword search with the given code as the only keyword. It then converts the
    ''' matches into display models using the hierarchy map.
    ''' </summary>
    Public Function コード検索実行(ByVal lst検索対象 As List(Of 検索対象), ByVal strコード As String _
                    , ByVal dic設定 As Dictionary(Of String, Object) _
                    , ByVal dic階層All As Dictionary(Of Integer, String)) As List(Of KensakuTaisyoMeisai_Model)
        Dim Keyword共通 As New Dictionary(Of String, String)
        ' The code becomes the single keyword. A Nothing code makes Dictionary.Add throw.
        Keyword共通.Add(strコード, "")
        ' Marks the search as a code search in dic設定 before calling the shared routine.
        skDic.ValueSet(dic設定, "検索項目区分", "コード")
        Dim row_検索キーワード As New Row_Select_検索キーワード
        row_検索キーワード.コード = strコード
        ' An empty name/spec keeps the search to the code alone.
        row_検索キーワード.名称_規格 = ""
        Dim ret As List(Of 検索対象) = 検索キーワードによる検索(row_検索キーワード, Keyword共通, lst検索対象, dic設定, dic階層All)
        Return lst検索対象_to_lstKensakuTaisyoMeisai_階層変換対応版(ret, dic階層All)
    End Function
#End Region

#Region "【階層無】検索キーワード解析_検索実行-----------------------------------------"
    ''' <summary>
    ''' Converts the model list into 検索対象 items and hands them to the overload that takes that list.
    ''' str検索に使用したKeyWord is passed through ByRef, so the caller sees whatever that overload writes.
    ''' </summary>
    Public Function 検索キーワード解析_検索実行(ByVal lstKensakuTaisyoMeisai As List(Of KensakuTaisyoMeisai_Model),
                                    ByVal row_検索キーワード As Row_Select_検索キーワード,
                                    ByRef str検索に使用したKeyWord As String,
                                    ByVal dic設定 As Dictionary(Of String, Object),
                                    ByVal dic階層All As Dictionary(Of Integer, String)) As List(Of KensakuTaisyoMeisai_Model)
        Dim lst検索対象 As List(Of 検索対象) = lstKensakuTaisyoMeisai_to_lst検索対象(lstKensakuTaisyoMeisai)
        Return 検索キーワード解析_検索実行(lst検索対象, row_検索キーワード, str検索に使用したKeyWord, dic設定, dic階層All)
    End Function
#End Region
End Class
