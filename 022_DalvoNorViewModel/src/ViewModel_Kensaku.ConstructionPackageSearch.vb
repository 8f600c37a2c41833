' Picks candidate unit-price entries for a work item and narrows lists of them by a numeric range.
' HK_施工パッケージ検索 first tries a lookup keyed on four ratio values read from the strM900 parameter
' string. It keeps that result only when it holds exactly one model, and otherwise falls back to a
' keyword search over a table built by 施工P_市場単価_一覧. That table method picks a semicolon-separated,
' comma-delimited row string by table name, or, for 市場単価, assembles rows from a pipe-separated
' setting, and returns them keyed in a dictionary. 数値範囲検索 keeps models whose 名称 holds a number
' inside a start–end range.
Option Explicit On
Imports DalvoNor.Model
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex

Partial Public Class ViewModel_Kensaku

    ''' <summary>
    ''' Keeps each model whose 名称 yields at least one number within the inclusive range given as
    ''' "start～end", "start-end" or "start^end". A blank range, an unsplittable range or any
    ''' exception returns the input list itself, so no filtering happens. For example, with "10～20",
    ''' a model whose extracted numbers include 15 is kept, and one yielding only 25 is dropped.
    ''' </summary>
    Friend Function 数値範囲検索(lst検索対象Model As List(Of KensakuTaisyoMeisai_Model), 数値範囲設定 As String) As List(Of KensakuTaisyoMeisai_Model)


        Try

            If String.IsNullOrWhiteSpace(数値範囲設定) Then
                Return lst検索対象Model
            End If


            Dim 開始値 As Decimal
            Dim 終了値 As Decimal


            ' Separators are tried in the order ～, -, ^, and a separator counts only when it
            ' yields exactly two parts; "5-10-20" gives three parts on "-", none on "^", and
            ' returns the list unchanged.
            Dim words() = Strings.Split(数値範囲設定, "～")
            If words.Count = 2 Then
                開始値 = CDec(words(0))
                終了値 = CDec(words(1))
            Else
                words = Strings.Split(数値範囲設定, "-")
                If words.Count = 2 Then
                    開始値 = CDec(words(0))
                    終了値 = CDec(words(1))
                Else
                    words = Strings.Split(数値範囲設定, "^")
                    If words.Count = 2 Then
                        開始値 = CDec(words(0))
                        終了値 = CDec(words(1))
                    Else
                        Return lst検索対象Model
                    End If
                End If
            End If

            Dim new_lst検索対象Model As New List(Of KensakuTaisyoMeisai_Model)

            For Each wModel As KensakuTaisyoMeisai_Model In lst検索対象Model
                Dim lst数値 As List(Of Decimal) = 文字列の中の数値のみを数値として取り出す(wModel.名称)
                If lst数値.Count > 0 Then
                    For Each w数値 As Decimal In lst数値
                        ' Both ends are inclusive; when the start is greater than the end, no
                        ' number can match and the result is empty.
                        If (開始値 <= w数値) And (w数値 <= 終了値) Then
                            new_lst検索対象Model.Add(wModel)
                            ' Leaving at the first matching number adds a model only once, even
                            ' when several of its numbers fall in range.
                            Exit For
                        End If
                    Next
                End If
            Next
            Return new_lst検索対象Model

        Catch ex As Exception
            ' A non-numeric part such as "a～b" makes CDec throw here, so the range is logged and
            ' ignored rather than applied.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            Return lst検索対象Model
        End Try

    End Function
#Region "施工パッケージ_検索"
    ''' <summary>
    ''' Supplies a fresh empty settings dictionary; the callee's search steps may add keys to it,
    ''' but they are lost to this caller.
    ''' </summary>
    Public Function HK_施工パッケージ検索(str施工パッケージバージョン As String,
        str発注者 As String,
        strM900 As String,
        str歩掛年月 As String,
        ByVal strA011 As String,
        ByVal strA014 As String,
        ByVal dic自動計上設定 As Dictionary(Of String, Object)) As List(Of KensakuTaisyoMeisai_Model)

        Dim dic設定 As New Dictionary(Of String, Object)
        Return HK_施工パッケージ検索(str施工パッケージバージョン, str発注者, strM900, str歩掛年月, strA011, strA014, dic設定, dic自動計上設定)

    End Function

    Public Function HK_施工パッケージ検索(str施工パッケージバージョン As String,
        str発注者 As String,
        strM900 As String,
        str歩掛年月 As String,
        ByVal strA011 As String,
        ByVal strA014 As String,
        dic設定 As Dictionary(Of String, Object),
        ByVal dic自動計上設定 As Dictionary(Of String, Object)) As List(Of KensakuTaisyoMeisai_Model)

        Dim lst検索結果Model = HK_施工パッケージ検索_構成比(str施工パッケージバージョン, str発注者, strM900, str歩掛年月)
        ' A single ratio match is taken as the answer; zero or several matches fall through to the
        ' keyword search.
        If lst検索結果Model.Count = 1 Then
            Return lst検索結果Model
        End If

        ' Several ratio matches are discarded, not merged; the keyword result alone is returned.
        If lst検索結果Model.Count > 1 Then
            lst検索結果Model.Clear()
        End If

        lst検索結果Model = HK_施工パッケージ検索_キーワード(str施工パッケージバージョン, str発注者, strM900, strA011, strA014, dic設定, dic自動計上設定)
        Return lst検索結果Model


    End Function
    Public Function HK_施工パッケージ検索_キーワード(str施工パッケージバージョン As String,
        str発注者 As String,
        ByVal strM900 As String,
        ByVal strA011 As String,
        ByVal strA014 As String,
        ByVal dic設定 As Dictionary(Of String, Object),
        ByVal dic自動計上設定 As Dictionary(Of String, Object)) As List(Of KensakuTaisyoMeisai_Model)

        ' The same dic設定 object goes to both calls, so keys the table builder adds, such as
        ' ProJidoSekisan, are present when 施工P検索 runs.
        Dim strDicSekoPPatternReadTable = 施工P_市場単価_一覧(str施工パッケージバージョン, str発注者, Nothing, dic設定)

        Return 施工P検索(strDicSekoPPatternReadTable, strA011, strA014, strM900, dic設定, dic自動計上設定)
    End Function
    Public Function HK_施工パッケージ検索_構成比(str施工パッケージバージョン As String,
        str発注者 As String,
        ByVal strM900 As String,
        ByVal str歩掛年月 As String) As List(Of KensakuTaisyoMeisai_Model)


#Region "要素の抽出-を検索-"
        Dim new_lst参照データModel = New List(Of KensakuTaisyoMeisai_Model)

        Dim dic検索条件 As New Dictionary(Of String, Object)

        ' The label words and "%" are removed before splitting on ":", leaving bare values.
        ' Element 0 is ignored and elements 1 to 4 become the four search values; for example
        ' "X:30:40:20:10" gives 30, 40, 20 and 10.
        Dim pdf区分別構成比 = skData.PrmGet(strM900, "pdf区分別構成比")
        pdf区分別構成比 = Strings.Replace(pdf区分別構成比, "機械構成比", "")
        pdf区分別構成比 = Strings.Replace(pdf区分別構成比, "労務構成比", "")
        pdf区分別構成比 = Strings.Replace(pdf区分別構成比, "材料構成比", "")
        pdf区分別構成比 = Strings.Replace(pdf区分別構成比, "市場単価構成比", "")
        pdf区分別構成比 = Strings.Replace(pdf区分別構成比, "%", "")

        Dim words() = Strings.Split(pdf区分別構成比, ":")
        ' Fewer than five parts means the ratios cannot be read, and an empty list is returned
        ' without searching.
        If words.Count > 4 Then
            dic検索条件.Add("検索項目値1", words(1))
            dic検索条件.Add("検索項目値2", words(2))
            dic検索条件.Add("検索項目値3", words(3))
            dic検索条件.Add("検索項目値4", words(4))
        Else
            Return new_lst参照データModel
        End If

        dic検索条件.Add("歩掛年月", str歩掛年月)
        ' The result list is filled by this call; the method returns whatever it adds.
        Yobidashi_Shiborikomi_構成比検索(dic検索条件, strM900, new_lst参照データModel, str施工パッケージバージョン, str発注者, "")
        Return new_lst参照データModel
#End Region
    End Function
    ''' <summary>
    ''' Returns an empty dictionary for a blank or unrecognised strMode, or when 市場単価 auto-posting
    ''' is off. It returns Nothing after logging and showing the stack trace on any exception. Table
    ''' rows keyed by their first field are returned for named tables, and for 市場単価 keyed by their
    ''' display fields.
    ''' </summary>
    Public Function 施工P_市場単価_一覧(strMode As String, strHacyusya As String,
                           dic自動計上設定 As Dictionary(Of String, Object),
                           ByRef dic設定 As Dictionary(Of String, Object)) As Dictionary(Of String, String)

        Try
            Dim lst参照データModel = New Data_単価表リスト
            Dim wDic施工パッケージリスト As New Dictionary(Of String, String)
            Dim wstrSekoPItiran As String = ""


            Dim words() As String = {}
            If String.IsNullOrWhiteSpace(strMode) Then
                Return wDic施工パッケージリスト
            End If
            ' Both the given name and each literal are converted to full-width, so half-width and
            ' full-width spellings of the same name match. The first Contains that succeeds wins,
            ' so branch order decides overlapping names.
            Dim str単価表名 As String = StrConv(strMode, VbStrConv.Wide)

            If str単価表名.Contains(StrConv("412パッケージ（令和6年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_412パッケージ_令和6年4月基準単価(dic設定)

            ElseIf str単価表名.Contains(StrConv("411パッケージ（令和5年4月基準単価）", VbStrConv.Wide)) Or
                 str単価表名.Contains(StrConv("411パッケージ（令和05年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_411パッケージ_令和5年4月基準単価(dic設定)

            ElseIf str単価表名.Contains(StrConv("411パッケージ（令和4年4月基準単価）", VbStrConv.Wide)) Or
                    str単価表名.Contains(StrConv("411パッケージ（令和04年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_411パッケージ_令和4年4月基準単価(dic設定)

            ElseIf str単価表名.Contains(StrConv("319パッケージ（平成27年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_319パッケージ_平成26年4月基準単価()

            ElseIf str単価表名.Contains(StrConv("403パッケージ（平成27年4月基準単価）", VbStrConv.Wide)) Or
                    str単価表名.Contains(StrConv("201610版", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_403パッケージ_平成27年4月基準単価()

            ElseIf str単価表名.Contains(StrConv("416パッケージ（平成28年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_416パッケージ_平成28年4月基準単価()

                '-→平成29年4月 追加予定単価

            ElseIf str単価表名.Contains(StrConv("413パッケージ（平成29年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_413パッケージ_平成29年4月基準単価(dic設定)
            ElseIf str単価表名.Contains(StrConv("419パッケージ（平成30年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_419パッケージ_平成30年4月基準単価(dic設定)
            ElseIf str単価表名.Contains(StrConv("415パッケージ（平成31年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_415パッケージ_平成31年4月基準単価(dic設定)
            ElseIf str単価表名.Contains(StrConv("409パッケージ（令和2年4月基準単価）", VbStrConv.Wide)) Or
                str単価表名.Contains(StrConv("409パッケージ（令和02年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_409パッケージ_令和2年4月基準単価(dic設定)
            ElseIf str単価表名.Contains(StrConv("408パッケージ（令和3年4月基準単価）", VbStrConv.Wide)) Or
                str単価表名.Contains(StrConv("408パッケージ（令和03年4月基準単価）", VbStrConv.Wide)) Then
                wstrSekoPItiran = lst参照データModel.SekoPItiran_408パッケージ_令和3年4月基準単価(dic設定)
            ElseIf strMode.Contains("63") Then

                wstrSekoPItiran = lst参照データModel.SekoPItiran_2012_64()

            ElseIf strMode.Contains("209") Then

                wstrSekoPItiran = lst参照データModel.SekoPItiran_2013_209()

            ElseIf strMode.Contains("207") Then

                wstrSekoPItiran = lst参照データModel.SekoPItiran_2014_207()

            ElseIf strMode.Contains("208") Then

                wstrSekoPItiran = lst参照データModel.SekoPItiran_2015_208()

            ElseIf strMode.Contains("319") Or
                strMode.Contains("201510版") Then

                wstrSekoPItiran = lst参照データModel.SekoPItiran_2015_319()

            ElseIf strMode.Contains("市場単価") Then

                ' ProJidoSekisan defaults to "1" only when absent, so a value already set by the
                ' caller is kept.
                If Not dic設定.ContainsKey("ProJidoSekisan") Then
                    dic設定.Add("ProJidoSekisan", "1")
                End If

                ' Continues only when ProJidoSekisan is "1" and either the inheritance flag is "1"
                ' or the direct-match setting starts with "する"; otherwise an empty dictionary is
                ' returned.
                If (skDic.ValueGet(dic自動計上設定, "引継ぎによる自動計上フラグ", "") <> "1" AndAlso
                    skDic.ValueGet(dic自動計上設定, "積上単価表とマスターの直接照合による自動計上機能", "").startswith("する") = False) OrElse
                    dic設定("ProJidoSekisan") <> "1" Then
                    Return wDic施工パッケージリスト
                End If

                If dic自動計上設定.ContainsKey("積上単価表の条件突合せ自動計上する単価表と指定条件の一覧") Then
                    ' The first pipe-separated element supplies the attribute names used to read
                    ' every element, including itself.
                    Dim ary As String() = Strings.Split(CStr(dic自動計上設定("積上単価表の条件突合せ自動計上する単価表と指定条件の一覧")), "|")
                    Dim ary属性名 = skData.ParameterCenter属性名配列(ary(0))
                    For Each wstr As String In ary
                        wstr = skData.Delimita_Keyword_Nrrow(wstr)
                        wstr = skData.Delimita_Keyword_Nrrow(wstr, "@")
                        wstr = skData.KeywordHenkanToKey(wstr)
                        Dim aryKeyword As String() = skData.ParameterCenter値取出(wstr, ary属性名)

                        ' Only entries whose range check passes for the 歩掛年月 setting are appended,
                        ' each as six comma-joined fields, with ";" between entries.
                        If skData.ParameterCenter値取出_有効範囲判定(dic設定!歩掛年月, aryKeyword) = True Then
                            Dim str単価表 = skData.ParameterCenter値取出(wstr, ary属性名, "コード")
                            Dim str名称 = skData.ParameterCenter値取出(wstr, ary属性名, "名称")
                            Dim str単位 = skData.ParameterCenter値取出(wstr, ary属性名, "単位")
                            Dim str算定数量 = skData.ParameterCenter値取出(wstr, ary属性名, "算定数量")
                            Dim str比較条件 = skData.ParameterCenter値取出(wstr, ary属性名, "比較条件")
                            Dim str特殊な処理 = skData.ParameterCenter値取出(wstr, ary属性名, "特殊な処理")

                            str比較条件 = skData.KeywordHenkanToWord(str比較条件)

                            If Not String.IsNullOrWhiteSpace(wstrSekoPItiran) Then wstrSekoPItiran &= ";"
                            wstrSekoPItiran &= str単価表
                            wstrSekoPItiran &= $",{str名称}"
                            wstrSekoPItiran &= $",{str単位}"
                            wstrSekoPItiran &= $",{str算定数量}"
                            wstrSekoPItiran &= $",{str比較条件}"
                            wstrSekoPItiran &= $",{str特殊な処理}"
                        End If
                    Next
                    ' "@" is replaced with "[:]" only after all entries are joined, so it applies
                    ' to every field.
                    wstrSekoPItiran = skData.skReplace(wstrSekoPItiran, "@", "[:]")
                    words = Strings.Split(wstrSekoPItiran, ";")

                Else
                    ' Without the setting list, only 広島市 has a built-in table; any other orderer
                    ' leaves words empty and yields an empty dictionary.
                    Select Case strHacyusya
                        Case "広島市"

                            words = Strings.Split(lst参照データModel.市場単価_広島市, ";")
                    End Select
                End If


                For Each wstr In words
                    If Not String.IsNullOrWhiteSpace(wstr) Then
                        Dim strName = ""

                        ' A row with more than four fields is keyed by fields 1 to 4 joined with
                        ' tabs, and a shorter row by field 1 alone; for example "C1,名称A,m,10,条件"
                        ' gives the key "名称A", tab, "m", tab, "10", tab, "条件".
                        Dim kugiri() = Strings.Split(wstr, ",")
                        If kugiri.Length > 4 Then
                            strName = $"{Strings.Split(wstr, ",")(1).Trim}{vbTab}{Strings.Split(wstr, ",")(2).Trim}{vbTab}{Strings.Split(wstr, ",")(3).Trim}{vbTab}{Strings.Split(wstr, ",")(4).Trim}"
                        Else
                            strName = Strings.Split(wstr, ",")(1).Trim
                        End If

                        ' Rows that produce the same key overwrite one another, so the last one
                        ' wins.
                        If wDic施工パッケージリスト.ContainsKey(strName) Then
                            wDic施工パッケージリスト(strName) = wstr
                        Else
                            wDic施工パッケージリスト.Add(strName, wstr)
                        End If
                    End If
                Next
                Return wDic施工パッケージリスト
            Else

                Return wDic施工パッケージリスト
            End If


            ' Named tables are keyed by field 0; a repeated first field makes Add throw, which
            ' sends control to the handler and returns Nothing.
            words = Strings.Split(wstrSekoPItiran, ";")
            For Each w施工パッケージワークシート In words
                If Not String.IsNullOrWhiteSpace(w施工パッケージワークシート) Then
                    wDic施工パッケージリスト.Add(Strings.Split(w施工パッケージワークシート, ",")(0), w施工パッケージワークシート)
                End If
            Next

            Return wDic施工パッケージリスト

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            ' After logging, the stack trace is shown in a message box, and callers then receive
            ' Nothing instead of a dictionary.
            System.Windows.MessageBox.Show(ex.StackTrace)

            Return Nothing
        End Try

    End Function
#End Region

End Class
