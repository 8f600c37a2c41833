' Holds the text-normalizing and matching helpers the search view model uses to compare user input
' with candidate records (KensakuTaisyoMeisai_Model) and score or filter them. Both sides are
' first brought to a common form: full-width, spaces removed, uppercased, with number prefixes and
' bracketed text stripped from names, and with unit spellings unified. The scoring methods add to
' each record's ポイント in place on the list passed in, and TextChec_andKensaku also returns a
' filtered list. Under mode "ポイント0は対象外", TextChec_Aimai skips records whose ポイント is still 0, so it
' depends on an earlier scoring pass. Most methods log exceptions to the event log and the file
' log and return a fallback value instead of throwing.
Imports System.Windows
Imports DalvoNor.Model
Imports FenleTra
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.SkLog

Partial Public Class ViewModel_Kensaku

    Public Function 単位変換(ByVal str単位 As String) As String

        str単位 = skData.MojiSeiri_Itigenka_単位(str単位)

        ' This test runs before the full-width conversion below, so it matches only the exact
        ' string "箇" after trimming.
        If str単位.Trim = "箇" Then
            単位変換 = "個"
            Exit Function
        End If

        ' Counter-word variants and "測点" all collapse to "箇所".
        str単位 = Replace(str単位, "個所", "箇所")
        str単位 = Replace(str単位, "か所", "箇所")
        str単位 = Replace(str単位, "カ所", "箇所")
        str単位 = Replace(str単位, "ヵ所", "箇所")
        str単位 = Replace(str単位, "ケ所", "箇所")
        str単位 = Replace(str単位, "ヶ所", "箇所")
        str単位 = Replace(str単位, "測点", "箇所")

        ' These patterns use full-width "ｍ" and run before the StrConv calls below. For example,
        ' "ｍ２・２層" becomes "ｍ２".
        str単位 = Replace(str単位, "ｍ．", "ｍ")
        str単位 = Replace(str単位, "ｍ２・１層", "ｍ２")
        str単位 = Replace(str単位, "ｍ２・２層", "ｍ２")
        str単位 = Replace(str単位, "ｍ２・３層", "ｍ２")

        ' Each replacement first widens the whole string, so half-width "(" and "本/日" are matched
        ' as well.
        str単位 = Replace(StrConv(str単位, VbStrConv.Wide), "本／日", "本")
        str単位 = Replace(StrConv(str単位, VbStrConv.Wide), "（", "　")
        str単位 = Replace(StrConv(str単位, VbStrConv.Wide), "）", "　")

        If IsNothing(str単位) Then str単位 = ""
        str単位 = str単位.Trim

        単位変換 = str単位

    End Function

    ''' <summary>
    ''' Decides whether a keyword hit at intIndexOf should be kept, rejecting hits that touch a
    ''' number. For example, key "D" in "5D" or "D13" gives False. "D.05" also gives False, because
    ''' the zeros after the dot are skipped and then 5 is found. "D.00" at the end of the string, or
    ''' "D.x", gives True. Any exception gives False.
    ''' </summary>
    Private Function 検索キーワードによる検索_sub(ByVal intIndexOf As Integer, ByVal str検索対象文字列 As String, ByVal strdicRecKey As String, ByRef blnF As Boolean) As Boolean

        Try

            ''''''　数量や寸法部分の場合キーワード採用しない　

            If intIndexOf > 0 AndAlso (IsNumeric(str検索対象文字列.Substring(intIndexOf - 1, 1)) Or str検索対象文字列.Substring(intIndexOf - 1, 1) = ".") Then
                Return False
            End If

            ' This check runs only when a character follows the key.
            If (intIndexOf + strdicRecKey.Length) < str検索対象文字列.Length Then
                If IsNumeric(str検索対象文字列.Substring(intIndexOf + strdicRecKey.Length, 1)) Or str検索対象文字列.Substring(intIndexOf + strdicRecKey.Length, 1) = "." Then

                    If str検索対象文字列.Substring(intIndexOf + strdicRecKey.Length, 1) = "." Then
                        Dim intC As Integer = 1
                        ' Steps over zeros after the dot, so trailing ".0", ".00" and so on count
                        ' as no fraction.
                        Do While (intIndexOf + strdicRecKey.Length + intC) < str検索対象文字列.Length AndAlso
                                    IsNumeric(str検索対象文字列.Substring(intIndexOf + strdicRecKey.Length + intC, 1)) AndAlso
                                    CDec(str検索対象文字列.Substring(intIndexOf + strdicRecKey.Length + intC, 1)) = 0
                            intC = intC + 1
                        Loop

                        If (intIndexOf + strdicRecKey.Length + intC) < str検索対象文字列.Length AndAlso
                        IsNumeric(str検索対象文字列.Substring(intIndexOf + strdicRecKey.Length + intC, 1)) AndAlso
                        CDec(str検索対象文字列.Substring(intIndexOf + strdicRecKey.Length + intC, 1)) <> 0 Then

                            Return False

                        End If
                    Else

                        Return False

                    End If

                End If
            End If


            Return True


        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when 名称, 規格 and 単位 from the search string equal the same three fields from
    ''' the detail string. Before comparing, each field is passed through KeywordHenkanToKey,
    ''' widened, and stripped of full-width spaces.
    ''' </summary>
    Public Function 置換候補名称規格一致チェック(ByVal str検索文字列 As String, ByVal str明細文字列 As String, ByVal str発注者 As String) As Boolean

        Try

            Dim str名称1 As String = StrConv(skData.KeywordHenkanToKey(skData.PrmGet(str検索文字列, "名称")), vbWide).Replace("　", "").Trim
            Dim str規格1 As String = StrConv(skData.KeywordHenkanToKey(skData.PrmGet(str検索文字列, "規格")), vbWide).Replace("　", "").Trim
            Dim str単位1 As String = StrConv(skData.KeywordHenkanToKey(skData.PrmGet(str検索文字列, "単位")), vbWide).Replace("　", "").Trim

            Dim str名称2 As String = StrConv(skData.KeywordHenkanToKey(skData.PrmGet(str明細文字列, "名称")), vbWide).Replace("　", "").Trim
            Dim str規格2 As String = StrConv(skData.KeywordHenkanToKey(skData.PrmGet(str明細文字列, "規格")), vbWide).Replace("　", "").Trim
            Dim str単位2 As String = StrConv(skData.KeywordHenkanToKey(skData.PrmGet(str明細文字列, "単位")), vbWide).Replace("　", "").Trim


            ' If the search side has none of the three fields, it never matches, even when the
            ' detail side is empty too.
            If String.IsNullOrWhiteSpace(str名称1 & str規格1 & str単位1) Then Return False

            ' For the two listed orderer values, a full-width "（広島市）" tag is removed from the
            ' detail 規格 before comparing.
            Select Case str発注者
                Case "広島市下水", "広島市"
                    str規格2 = str規格2.Replace(StrConv("(広島市)", vbWide), "")
            End Select

            If str名称1 = str名称2 And
                str規格1 = str規格2 And
                str単位1 = str単位2 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>名称の中に（）内の字句があれば、 str指定文字列が含む場合のみ（）内を削除してリターンする</summary>
    Public Function 名称_カッコ内文字削除(ByVal str名称 As String, Optional str指定文字列 As String = "") As String

        ' Only the first "（" and the first "）" are used, and only when the open bracket comes
        ' first. The extracted text keeps the brackets, so an empty "（）" is still removed.
        Try

            If String.IsNullOrWhiteSpace(str名称) Then Return ""
            '改良名称からカッコ内を抽出

            Dim strカッコ内文字 As String = ""
            ' Half-width brackets are converted only in the working copy. Paths that return str名称
            ' therefore give back the caller's original brackets.
            Dim strW名称 As String = Replace(str名称, "(", "（")
            strW名称 = Replace(strW名称, ")", "）")

            If strW名称.IndexOf("（") > -1 AndAlso strW名称.IndexOf("（") < strW名称.IndexOf("）") Then
                Dim ic As Integer = strW名称.IndexOf("（")
                Dim jc As Integer = strW名称.IndexOf("）")
                strカッコ内文字 = strW名称.Substring(ic, jc - ic + 1)
                strW名称 = strW名称.Substring(0, ic) & strW名称.Substring(jc + 1)
            End If

            ' No bracket pair was found, so the name is returned unchanged.
            If String.IsNullOrWhiteSpace(strカッコ内文字) Then

                'カッコがない場合はそのまま返す
                Return str名称

            End If

            If String.IsNullOrWhiteSpace(str指定文字列) Then

                'カッコ内文字列が指定されていない場合はカッコを取り除いて返す
                Return strW名称

            End If

            Dim is含む As Boolean = False
            ' VB Split uses the whole string "[,]" as the delimiter, so specifiers are written
            ' like "塩ビ[,]鋼". For example, "管（塩ビ）" with specifier "塩ビ" returns "管".
            For Each str指定 In Split(str指定文字列, "[,]")
                If String.IsNullOrWhiteSpace(str指定) = False Then
                    If strカッコ内文字.Contains(str指定) Then
                        is含む = True
                        Exit For
                    End If
                End If
            Next

            If is含む Then Return strW名称

            Return str名称

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Adds fuzzy keyword points to each record in place. For each keyword, records whose combined
    ''' 名称/名称_org/規格/規格_org text contains the keyword gain intPointTani. An exact whole-text match
    ''' gains intPointTani × intPointTani_Iti instead. For example, with intPointTani 10 and two
    ''' contained keywords, a record gains 20. Returns True on success and False after showing,
    ''' logging and recording an exception.
    ''' </summary>
    Public Function TextChec_Aimai(ByVal strMode As String, ByRef lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model), ByVal TextBox_Text As String, ByVal intPointTani As Integer, ByVal intPointTani_Iti As Integer) As Boolean

        Try

            ' Full-width spaces become half-width first, so both kinds separate keywords at the
            ' Split below.
            TextBox_Text = Replace(TextBox_Text, "　", " ")
            TextBox_Text = 記号除去(TextBox_Text)
            TextBox_Text = KeyWord_Select_Kana(TextBox_Text)

            Dim arr As String() = Split(TextBox_Text, " ")
            Dim lstAns As New List(Of KensakuTaisyoMeisai_Model)
            Dim 名称 As String
            Dim 規格 As String
            For Each Rec As KensakuTaisyoMeisai_Model In lstTankahyoItiran
                名称 = Rec.名称
                Dim 名称_org As String = Rec.名称_org
                規格 = Rec.規格
                Dim 規格_org As String = Rec.規格_org
                ' In this mode, records that earlier passes left at 0 are skipped. Other records
                ' keep their existing points and add to them.
                If strMode = "ポイント0は対象外" And Rec.ポイント = 0 Then
                Else
                    For Each strArr_KeyWord In arr
                        ' Keywords and record text are both widened and uppercased, so the
                        ' comparison ignores character width and case.
                        Dim str検索対象 As String = UCase(StrConv(strArr_KeyWord, vbWide))
                        If str検索対象 = "" Then Continue For

                        Dim str品名規格 As String = UCase(StrConv(名称 & " " & 名称_org & " " & 規格 & " " & 規格_org, vbWide))
                        If Trim(str検索対象) <> "" And str品名規格 = Trim(str検索対象) Then
                            Rec.ポイント = Rec.ポイント + intPointTani * intPointTani_Iti
                        ElseIf Trim(str検索対象) <> "" And str品名規格.Contains(Trim(str検索対象)) Then
                            Rec.ポイント = Rec.ポイント + intPointTani
                        End If
                    Next
                End If
            Next

            Return True

        Catch ex As Exception
            MessageBox.Show("TextChec_Aimai で失敗しました。" & ex.Message)
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Performs an AND search. Each record must contain every non-blank keyword to be kept. Each
    ''' exact match adds 2 and each contained match adds 1. Records that fail are set to ポイント 0,
    ''' which erases any earlier points, and are left out of the returned list. For example, with
    ''' keywords "管" and "１００", a record containing both gains 2 and is kept. A record containing
    ''' only "管" is reset to 0 and dropped.
    ''' </summary>
    Public Function TextChec_andKensaku(ByRef lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model), ByVal TextBox_Text As String) As List(Of KensakuTaisyoMeisai_Model)

        'AND検索

        Try

            ' Blank input returns the same list object without touching any points.
            If TextBox_Text.Trim = "" Then Return lstTankahyoItiran

            TextBox_Text = StrConv(TextBox_Text, vbWide)
            TextBox_Text = Replace(TextBox_Text, "　", " ")

            Dim sw As New ViewModel_Kensaku
            TextBox_Text = sw.記号除去(TextBox_Text)
            TextBox_Text = sw.KeyWord_Select_Kana(TextBox_Text)
            Dim arr As String() = Split(TextBox_Text.Trim, " ")
            ' Each keyword goes through the same unification that str_Seiri applies to record
            ' text.
            For i As Integer = 0 To arr.Count - 1
                arr(i) = MojiSeiri_Itigenka(arr(i))
            Next

            Dim lstAns As New List(Of KensakuTaisyoMeisai_Model)
            Dim 名称 As String
            Dim 名称_org As String
            Dim 規格 As String
            Dim 規格_org As String

            For Each Rec As KensakuTaisyoMeisai_Model In lstTankahyoItiran

                名称 = StrConv(Rec.名称, vbWide)
                名称_org = StrConv(Rec.名称_org, vbWide)
                規格 = StrConv(Rec.規格, vbWide)
                規格_org = StrConv(Rec.規格_org, vbWide)
                Dim i = 0
                Dim intPoint As Integer = 0
                For Each strArr_KeyWord In arr
                    ' Counts only real keywords, so i is the number of terms that must match.
                    ' vbNullChar entries are excluded as well.
                    If String.IsNullOrWhiteSpace(strArr_KeyWord) = False And strArr_KeyWord <> vbNullChar Then
                        '文字列がない場合はNOP
                        Dim str品名規格 As String = 名称 & " " & 名称_org & " " & 規格 & " " & 規格_org
                        i = i + 1
                        If Trim(strArr_KeyWord) <> "" And str品名規格 = Trim(strArr_KeyWord) Then
                            Rec.ポイント = Rec.ポイント + 2
                            intPoint = intPoint + 1
                        ElseIf Trim(strArr_KeyWord) <> "" And str品名規格.Contains(Trim(strArr_KeyWord)) Then
                            Rec.ポイント = Rec.ポイント + 1
                            intPoint = intPoint + 1
                        End If
                    End If
                Next

                ' If there are no usable keywords (i = 0), every record is rejected.
                If intPoint < i Or i = 0 Then '　あいまい検索の全てのワードが含まれていない場合はポイント0にして候補外とする
                    Rec.ポイント = 0                                  '　あいまい検索ワードがない場合も候補外
                Else
                    lstAns.Add(Rec)
                End If

            Next

            Return lstAns

        Catch ex As Exception
            MessageBox.Show("TextChec_Aimai で失敗しました。" & ex.Message)
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            ' Callers must be able to handle Nothing here, because it is returned on an exception
            ' instead of a list.
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Adds intPointTani for each exact match, after normalization, between a record field and a
    ''' criterion. strMode selects which fields take part, and each substring is tested on its own,
    ''' so "名称規格" scores both 名称 and 規格. The points earned are listed in each record's 予備2.
    ''' </summary>
    Public Function TextChec_Iti(ByVal strMode As String, ByRef lstTankahyoItiran As List(Of KensakuTaisyoMeisai_Model), ByVal strMeisyo As String, ByVal strKikaku As String, ByVal strPdf条件 As String, ByVal strPdf明細一覧 As String, ByVal intPointTani As Integer, ByRef str処理内容 As String) As Boolean

        Try

            ' Without a name criterion nothing is scored, even when 規格 or PDF criteria are given.
            If String.IsNullOrEmpty(strMeisyo) Then Return True

            ' The name criterion is normalized before the number prefix and brackets are stripped.
            ' Record names are stripped first, and Point_Kasan then normalizes them, so both sides
            ' go through the same steps.
            strMeisyo = str_Seiri(strMeisyo)
            strMeisyo = 名称_不要文字削除(strMeisyo)
            strKikaku = str_Seiri(strKikaku)
            strPdf条件 = str_Seiri(strPdf条件)
            strPdf明細一覧 = str_Seiri(strPdf明細一覧)

            Dim lstAns As New List(Of KensakuTaisyoMeisai_Model)

            Dim 名称 As String
            Dim i As Integer = 0 '　一連№のため

            For Each Rec As KensakuTaisyoMeisai_Model In lstTankahyoItiran

                ''''''''　pdfがある場合は表示リストの内容を変更する　''''''''''''''
                Rec.予備2 = ""

                '''''''''''''''''　名称　'''''''''''''''''
                名称 = ""
                If strMode.Contains("名称") Then '種別名から

                    ' A non-empty PDF name takes priority. Because VB string "=" treats Nothing as
                    ' "", a Nothing value also falls back to Rec.名称.
                    If Rec.pdf名称 <> "" Then
                        名称 = Rec.pdf名称
                    Else
                        名称 = Rec.名称
                    End If

                    名称 = 名称_不要文字削除(名称)
                    Point_Kasan(名称, strMeisyo, Rec.ポイント, intPointTani, "名称", Rec.予備2)

                End If

                i = i + 1

                If strMode.Contains("規格") Then


                    If Rec.pdf規格 <> "" Then
                        名称 = Rec.pdf規格
                    Else
                        名称 = Rec.規格
                    End If

                    Point_Kasan(名称, strKikaku, Rec.ポイント, intPointTani, "規格", Rec.予備2)

                End If

                ' The 条件 and 明細一覧 criteria have no non-PDF fallback field; only the PDF values are
                ' compared.
                If strMode.Contains("条件") Then

                    名称 = Rec.pdf条件
                    Point_Kasan(名称, strPdf条件, Rec.ポイント, intPointTani, "条件", Rec.予備2)

                End If

                If strMode.Contains("明細一覧") Then

                    名称 = Rec.pdf明細一覧
                    Point_Kasan(名称, strPdf明細一覧, Rec.ポイント, intPointTani, "明細一覧", Rec.予備2)

                End If

            Next

            Return True

        Catch ex As Exception
            MessageBox.Show("err" & ex.Message)
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try





    End Function

    ''' <summary>
    ''' Strips a leading "…号" number prefix and then the first bracketed part of a name. With no
    ''' specifier, any bracket pair found is removed. Blank input gives "". On an exception, the
    ''' value processed so far is returned.
    ''' </summary>
    Public Function 名称_不要文字削除(ByVal str名称 As String) As String

        Try


            If String.IsNullOrWhiteSpace(str名称) Then Return ""
            Dim io As New ViewModel_Kensaku
            str名称 = 名称_先頭不要文字削除(str名称)
            str名称 = io.名称_カッコ内文字削除(str名称)

            Return str名称

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return str名称
        End Try

    End Function

    ''' <summary>
    ''' Removes a prefix made only of digits and hyphens up to the first "号". For example, "1-2号管渠"
    ''' becomes "管渠" and "雨水1号管" is unchanged. With no "号", IndexOf gives -1 and Substring(0)
    ''' returns the whole name. The argument must not be Nothing, because there is no guard here;
    ''' 名称_不要文字削除 checks for blank input first.
    ''' </summary>
    Public Function 名称_先頭不要文字削除(ByVal str名称 As String) As String

        If str名称.IndexOf("号") > -1 Then
            ' If "号" is the last character, removing the prefix would leave nothing, so the name
            ' is kept as is.
            If Len(str名称) = str名称.IndexOf("号") + 1 Then Return str名称
            For i As Integer = 0 To str名称.IndexOf("号") - 1
                If StrConv(str名称.Substring(i, 1), vbWide) <> StrConv("-", vbWide) AndAlso
                 IsNumeric(str名称.Substring(i, 1)) = False Then
                    Return str名称
                End If

            Next

        End If

        ' When "号" is the first character, the loop does not run, so "号管" becomes "管".
        Return str名称.Substring(str名称.IndexOf("号") + 1)


    End Function

    ''' <summary>
    ''' Normalizes only strW. TextBox_Text must already have gone through str_Seiri, as TextChec_Iti
    ''' does. On a match it adds intPointTani and appends a note to strPointMes, with ";" between
    ''' entries. For example, with 10 points per match the notes read "ポイント加算[名称]=10;ポイント加算[規格]=10".
    ''' Exceptions are swallowed and give False.
    ''' </summary>
    Private Function Point_Kasan(ByVal strW As String, ByVal TextBox_Text As String, ByRef intポイント As Integer, ByVal intPointTani As Integer, ByVal strKomokuMei As String, ByRef strPointMes As String) As Boolean

        Try

            strW = str_Seiri(strW)
            If strW = TextBox_Text Then
                intポイント = intポイント + intPointTani
                If String.IsNullOrWhiteSpace(strPointMes) = False Then
                    strPointMes = strPointMes & ";"
                End If
                strPointMes = strPointMes & "ポイント加算[" & strKomokuMei & "]=" & intPointTani
            End If

            Return True

        Catch ex As Exception

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Produces the canonical comparison form of a string: keywords converted to words, every space
    ''' of either width removed, then widened, unified, uppercased and trimmed. Blank input gives
    ''' "".
    ''' </summary>
    Public Function str_Seiri(ByVal strW As String) As String

        Try

            If String.IsNullOrWhiteSpace(strW) Then Return ""
            Dim sw As New ViewModel_Kensaku
            strW = skData.KeywordHenkanToWord(strW)
            strW = Replace(strW, "　", " ")
            strW = Replace(strW, " ", "")
            strW = StrConv(strW, vbWide)
            strW = MojiSeiri_Itigenka(strW)
            strW = UCase(strW)

            Return strW.Trim

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Forwards to the two-argument overload with "" as the second argument.
    ''' </summary>
    Public Function MojiSeiri_Itigenka(ByVal str文字列 As String) As String

        Try
            Return MojiSeiri_Itigenka(str文字列, "")
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

End Class
