' Normalizes search keywords by replacing equivalent spellings, and finds search targets by code
' through a binary search over a sorted key list. 追加同等キーワード loads the replacement pairs from
' 追加同等キーワード_get once, filtered by a registration-date cutoff, and applies them in order.
' コード検索_二分探索 builds or reuses a sorted ArrayList of "code [_]index" strings for each master class,
' kept in Global_Variable. It calls 二分探索, which steps through 二分探索_sub, to land on one matching
' entry, then widens outward to the neighbouring matches. The key list must be sorted with the
' same culture comparison that 二分探索_sub uses, and its first element carries the target count that
' decides whether the list is rebuilt.
Imports System.Globalization
Imports System.Globalization.CultureInfo
Imports System.Windows
Imports DalvoNor.Model
Imports System.Runtime.CompilerServices
Imports FenleTra.Common.ObraNex

Partial Public Class ViewModel_Kensaku


    ''' <summary>
    ''' Returns the keyword with every registered equivalent spelling replaced. On any exception the
    ''' message is logged and Nothing is returned, so callers must handle a null result.
    ''' </summary>
    Public Function 追加同等キーワード(strKeyWord As String, Row_Select_検索キーワード1 As Row_Select_検索キーワード) As String
        Try
            ' The half-width katakana variants become the token " RC " only when the keyword also
            ' contains 再生; the spaces around RC keep it apart from neighbouring words.
            If strKeyWord.Contains("再生") Then
                If strKeyWord.Contains("ｸﾗｯｼｬ-ﾗﾝ") OrElse strKeyWord.Contains("ｸﾗｯｼｬﾗﾝ") Then

                    strKeyWord = skData.skReplace(strKeyWord, "ｸﾗｯｼｬ-ﾗﾝ", " RC ")
                    strKeyWord = skData.skReplace(strKeyWord, "ｸﾗｯｼｬﾗﾝ", " RC ")
                End If

            End If
            ' The pair list is loaded once and cached in gstr同等キーワードArray. Passing an empty string
            ' makes 追加同等キーワード_get use its default fiscal cutoff, and later calls reuse that same
            ' filtered set.
            If IsNothing(gstr同等キーワードArray) Then
                gstr同等キーワードArray = 追加同等キーワード_get("")
            End If
            ' Pairs are applied in array order, and each replacement works on the output of the
            ' previous ones. A short pattern later in the list, such as the single character 形,
            ' therefore also rewrites text produced by earlier, longer patterns. Blank elements
            ' and lines without a tab are skipped; this includes the empty first element the
            ' loader returns.
            For Each wK As String In gstr同等キーワードArray
                If Not String.IsNullOrWhiteSpace(wK) AndAlso Split(wK, vbTab).Count >= 2 Then
                    strKeyWord = skData.skReplace(strKeyWord, (Split(wK, vbTab)(0)), (Split(wK, vbTab)(1)))
                End If
            Next
            Return strKeyWord
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns the replacement pairs ("from" TAB "to") whose registration date is strictly after a
    ''' cutoff. When str基準日 parses as a date, it is the cutoff. Otherwise the cutoff is March 31 of
    ''' the current year from October on, or of the previous year before October.
    ''' </summary>
    Public Function 追加同等キーワード_get(str基準日 As String) As String()
        Try
            Dim stb As Text.StringBuilder
            Dim P As String = vbCrLf
            Dim str抽出データ_登録文字列 As String


            ' Each record has the form "登録日=...;置換データ=from<TAB>to" and is preceded by a CRLF, so
            ' splitting on CRLF later yields one record per element after an empty first element.
            stb = New Text.StringBuilder
            stb.Clear()
            str抽出データ_登録文字列 = ""
            stb.Append(P)
            stb.Append("登録日=2018/02/22;置換データ=一般管(厚肉)(JISK6741)PE" & vbTab & "塩ビ管　厚肉")
            stb.Append(P)
            stb.Append("登録日=2018/03/29;置換データ=ﾎﾟﾘｴﾁﾚﾝ" & vbTab & " PE ")
            stb.Append(P)
            stb.Append("登録日 2018/05/23;置換データ=円筒" & vbTab & " 円形 ")
            stb.Append(P)
            stb.Append("登録日2018/07/28;置換データ=かん水" & vbTab & " 灌水 ")
            stb.Append(P)
            stb.Append("登録日= 2018/07/28;置換データ=潅水" & vbTab & " 灌水 ")
            stb.Append(P)
            stb.Append("登録日2018/07/29;置換データ=起し" & vbTab & "起こし")
            stb.Append(P)
            stb.Append("登録日=2018/07/29;置換データ=建て込み" & vbTab & " 建込 ")
            stb.Append(P)
            stb.Append("登録日=2018/07/29;置換データ=建てこみ" & vbTab & " 建込 ")
            stb.Append(P)
            stb.Append("登録日=2018/07/29;置換データ=たて込み" & vbTab & " 建込 ")
            stb.Append(P)
            stb.Append("登録日=2018/07/29;置換データ=立て込み" & vbTab & " 建込 ")
            stb.Append(P)
            stb.Append("登録日=2018/10/30;置換データ=H形" & vbTab & " H型 ")
            stb.Append(P)
            stb.Append("登録日=2018/09/24;置換データ= 形鋼" & vbTab & " 型鋼 ")
            stb.Append(P)
            stb.Append("登録日=2018/10/06;置換データ=隠し" & vbTab & "かくし")
            stb.Append(P)
            stb.Append("登録日=2018/10/13;置換データ=梁" & vbTab & "りょう")
            stb.Append(P)
            stb.Append("登録日=2018/10/27;置換データ=ﾌﾟﾚ ﾝｴﾝﾄﾞ" & vbTab & "ﾌﾟﾚ ﾝｴﾝﾄﾞ 直管 ")
            stb.Append(P)
            stb.Append("登録日=2018/11/18;置換データ=ﾊﾟｯﾄﾞ" & vbTab & "ﾊﾟｯﾄ")
            stb.Append(P)
            stb.Append("登録日=2018/11/27;置換データ=ﾒｯｷ" & vbTab & "めっき")
            stb.Append(P)
            ' Longer phrases are listed before the shorter ones they contain, so 硬質塩化ﾋﾞﾆﾙ is
            ' replaced whole before the 塩化ﾋﾞﾆﾙ rule could take part of it when 追加同等キーワード walks the
            ' list in order.
            stb.Append("登録日=2018/12/05;置換データ=硬質塩化ﾋﾞﾆﾙ" & vbTab & "塩ﾋﾞ")
            stb.Append(P)
            stb.Append("登録日=2018/12/05;置換データ=塩化ﾋﾞﾆﾙ" & vbTab & "塩ﾋﾞ")
            stb.Append(P)
            stb.Append("登録日=2018/12/05;置換データ=硬質塩ﾋﾞ" & vbTab & "塩ビ")
            stb.Append(P)
            stb.Append("登録日=2018/11/28;置換データ=架橋 PE 絶縁ﾋﾞﾆﾙｼ ｽ" & vbTab & " CV ")
            stb.Append(P)
            stb.Append("登録日=2018/12/22;置換データ=ひし形" & vbTab & " 菱形 ")
            stb.Append(P)
            stb.Append("登録日=2019/01/13;置換データ=形" & vbTab & "型")
            stb.Append(P)
            stb.Append("登録日=2019/01/13;置換データ=厚板" & vbTab & "鋼板")
            stb.Append(P)
            stb.Append("登録日=2019/02/05;置換データ=接地棒用ﾘ　ﾄﾞ端子" & vbTab & "ﾘ　ﾄﾞ端子")
            stb.Append(P)
            stb.Append("登録日=2019/02/18;置換データ=ARｹﾐｶﾙｾｯﾀ" & vbTab & "ケミカル カプセル アンカ ")
            stb.Append(P)
            stb.Append("登録日=2019/02/18;置換データ=ﾃﾞﾝｶｸｲｯｸｶﾌﾟｾﾙ" & vbTab & "ケミカル カプセル アンカ ")
            stb.Append(P)
            stb.Append("登録日=2019/02/18;置換データ=ｹﾐｶﾙｱﾝｶ ﾚﾝｼﾞｶﾌﾟｾﾙ" & vbTab & "ケミカル カプセル アンカ ")
            stb.Append(P)
            stb.Append("登録日=2019/02/18;置換データ=接着系ｶﾌﾟｾﾙ" & vbTab & "ケミカル カプセル アンカ ")
            stb.Append(P)
            stb.Append("登録日=2019/02/18;置換データ=樹脂ｶﾌﾟｾﾙ" & vbTab & "ケミカル カプセル アンカ ")
            stb.Append(P)
            stb.Append("登録日=2019/02/18;置換データ=樹脂ｱﾝｶ" & vbTab & "ケミカル カプセル アンカ ")
            stb.Append(P)
            stb.Append("登録日=2019/03/10;置換データ=PCﾆｭ ｻ ﾄ" & vbTab & "インサ ト")
            stb.Append(P)
            stb.Append("登録日=2019/03/09;置換データ=E駆動" & vbTab & "エンジン駆動")
            stb.Append(P)
            stb.Append("登録日=2019/03/09;置換データ=上下2槽" & vbTab & "立型2槽")
            stb.Append(P)
            stb.Append("登録日=2019/03/12;置換データ=足場 金物" & vbTab & " 足掛け金物 ")
            stb.Append(P)
            stb.Append("登録日=2019/04/27;置換データ=油粕" & vbTab & " 油かす ")
            stb.Append(P)
            stb.Append("登録日=2019/09/26;置換データ=ｺﾝﾍﾞﾔ" & vbTab & " ｺﾝﾍﾞｱ　")
            stb.Append(P)
            stb.Append("登録日=2020/06/08;置換データ=なし" & vbTab & " 無　")
            stb.Append(P)
            stb.Append("登録日=2020/06/08;置換データ=あり" & vbTab & " 有　")
            stb.Append(P)
            stb.Append("登録日=2020/07/23;置換データ=賃貸" & vbTab & " 賃料　")
            stb.Append(P)
            stb.Append("登録日=2020/07/23;置換データ=穴あけ加" & vbTab & " 孔加 ")
            stb.Append(P)
            stb.Append("登録日=2020/07/23;置換データ=ビニル管" & vbTab & " 塩ビ管 ")
            stb.Append(P)
            stb.Append("登録日=2020/07/23;置換データ=せん定" & vbTab & "剪定")
            stb.Append(P)
            stb.Append("登録日=2020/10/25;置換データ=絶縁ﾋﾞﾆﾙｼ ｽｹ ﾌﾞﾙ" & vbTab & " CV ")
            stb.Append(P)
            stb.Append("登録日=2020/11/09;置換データ=削岩" & vbTab & " さく岩 ")
            stb.Append(P)
            stb.Append("登録日=2021/03/02;置換データ=ﾊﾟｲﾌﾟ" & vbTab & "管 ")
            stb.Append(P)
            stb.Append("登録日=2021/07/28;置換データ=升" & vbTab & "桝 ")


            stb.Append(P)
            stb.Append("登録日=2021/03/28;置換データ=枡" & vbTab & "桝 ")
            Dim 基準日 As Date
            ' For example, a call made in month 11 gets March 31 of that same year as the cutoff,
            ' while a call made in month 5 gets March 31 of the year before.
            If Not IsDate(str基準日) Then
                '基準日は前年度の3月31日とする
                If Date.Now.Month >= 10 Then
                    'メニュー作成は10月～12月が多いため
                    基準日 = DateSerial(Date.Now.Year, 3, 31)
                Else
                    '次年度度初めの4月～がメインのため前年度になる
                    基準日 = DateSerial(Date.Now.Year - 1, 3, 31)
                End If
            Else
                基準日 = CDate(str基準日)
            End If
            ' The builder's content is copied out and the builder cleared, so the same
            ' StringBuilder can collect the filtered result below.
            If Not stb Is Nothing Then
                str抽出データ_登録文字列 = stb.ToString
                stb.Clear()
            End If
            '日付で絞り込む
            Dim str抽出データ_基準日以後 = ""
            For Each wK1 As String In Split(str抽出データ_登録文字列, vbCrLf)
                ' skData.PrmGet pulls the named parameter out of the record. A record is kept only
                ' if that value parses as a date later than the cutoff, so records whose date
                ' cannot be read are dropped.
                If IsDate(skData.PrmGet(wK1, "登録日")) AndAlso CDate(skData.PrmGet(wK1, "登録日")) > 基準日 Then
                    If Not String.IsNullOrWhiteSpace(str抽出データ_基準日以後) Then str抽出データ_基準日以後 = str抽出データ_基準日以後 & vbCrLf
                    ' Each kept replacement is prefixed with CRLF again. The returned array
                    ' therefore starts with an empty element, and when no record is kept it is a
                    ' single empty string.
                    stb.Append(P)
                    stb.Append(skData.PrmGet(wK1, "置換データ"))
                End If
            Next
            If Not stb Is Nothing Then
                str抽出データ_基準日以後 = stb.ToString
                stb.Clear()
                stb = Nothing
            End If
            Return Split(str抽出データ_基準日以後, vbCrLf)
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds each non-blank string to dicKeyWordAll, with an empty value, unless an equivalent key
    ''' is already present. It returns the same dictionary, or Nothing after a logged exception.
    ''' Each element is checked against every existing key, so the cost grows with both sizes.
    ''' </summary>
    Private Function 検索キーワード解析_dicKeyWordAll_Add(strArray() As String, dicKeyWordAll As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Try
            Dim CI As CompareInfo = CurrentCulture.CompareInfo
            ' Text keys count as duplicates when they differ only in letter case or in full-width
            ' versus half-width form, e.g. "ABC" and "ＡＢＣ".
            Dim CompOpt As CompareOptions = System.Globalization.CompareOptions.IgnoreCase Or CompareOptions.IgnoreWidth

            For Each wE As String In strArray
                If Not String.IsNullOrWhiteSpace(wE) Then
                    Dim bln登録済 = False
                    ' Numeric strings are compared by decimal value, and only against numeric
                    ' keys, so "1.0" counts as a duplicate of an existing "1".
                    If IsNumeric(wE) Then
                        For Each kvp1 In dicKeyWordAll
                            If IsNumeric(kvp1.Key) Then
                                If CDec(wE) = CDec(kvp1.Key) Then
                                    bln登録済 = True
                                    Exit For
                                End If
                            End If
                        Next
                    Else
                        For Each kvp1 In dicKeyWordAll
                            If CI.Compare(wE, kvp1.Key, CompOpt) = 0 Then
                                bln登録済 = True
                                Exit For
                            End If
                        Next
                    End If
                    ' Because an exact repeat always matches one of the checks above,
                    ' Dictionary.Add never receives a key that is already present.
                    If Not bln登録済 Then
                        dicKeyWordAll.Add(wE, "")
                    End If
                End If
            Next
            Return dicKeyWordAll
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Exact-match overload; passes True for bln完全一致.
    ''' </summary>
    Public Function コード検索_二分探索(strKeyWord As String, lst検索対象 As List(Of 検索対象), rec検索キーワード As Row_Select_検索キーワード)
        Return コード検索_二分探索(strKeyWord, lst検索対象, rec検索キーワード, True)
    End Function
    ''' <summary>
    ''' Finds the entries of lst検索対象 whose code equals strKeyWord, or starts with it when bln完全一致 is
    ''' False. A miss gives an empty list, a null lst検索対象 gives a new empty list, and an exception
    ''' gives Nothing.
    ''' </summary>
    Public Function コード検索_二分探索(strKeyWord As String, lst検索対象 As List(Of 検索対象), rec検索キーワード As Row_Select_検索キーワード, bln完全一致 As Boolean) As List(Of 検索対象)
        Try
            Dim clsSrMath As New ObraNex
            Dim intMax検索件数 As Integer = 500
            If IsNothing(lst検索対象) Then
                Return New List(Of 検索対象)
            End If
            Dim al検索キー As ArrayList


            ' The sorted key list is cached per master class in Global_Variable. Any class other
            ' than D, B, J or H gets a fresh empty list, which forces a rebuild on every call.
            Select Case rec検索キーワード.マスター区分

                Case "D"
                    al検索キー = Global_Variable.ArrayList_基礎単価
                Case "B"
                    al検索キー = Global_Variable.ArrayList_単価表
                Case "J"
                    al検索キー = Global_Variable.ArrayList_機械運転
                Case "H"
                    al検索キー = Global_Variable.ArrayList_損料単価
                Case Else
                    al検索キー = New ArrayList
            End Select
            ' The list is rebuilt when it is missing or empty, when its first element is not
            ' numeric, or when that element's trimmed value differs from the current target count.
            ' A change in count is the only change to lst検索対象 this check detects.
            If IsNothing(al検索キー) OrElse al検索キー.Count = 0 OrElse Not IsNumeric(al検索キー(0)) _
                OrElse (lst検索対象.Count > 0 AndAlso Not IsNothing(al検索キー(0)) AndAlso al検索キー(0).trim() <> lst検索対象.Count) Then
                '検索対象が変更されていた時は ｱに検索キーを作る
                If Not myFilelog Is Nothing AndAlso Not IsNothing(lst検索対象) Then myFilelog.AppendWithMemoryWorkingSet64("[二分検索キー開始]" & rec検索キーワード.マスター区分 & ":" & lst検索対象.Count, EventLogEntryType.Information, 110)
                If Not IsNothing(al検索キー) Then
                    al検索キー.Clear()
                Else
                    al検索キー = New ArrayList
                End If
                ' Element 0 holds the target count, padded with spaces, and the check above reads
                ' it from there. The backward scan below stops at index 1 so this entry is left
                ' out of the results.
                al検索キー.Add("         " & lst検索対象.Count)
                For I As Integer = 0 To lst検索対象.Count - 1
                    ' Targets with an empty A010 get no keys at all, including their extra codes
                    ' from M900.
                    If Not String.IsNullOrEmpty(lst検索対象(I).A010) Then
                        ' A code containing "[_]" would split into more than two parts and break
                        ' the index lookup, so the user is warned; the key is still added.
                        If lst検索対象(I).A010.IndexOf("[_]") > 0 Then
                            MessageBox.Show("コードに(　[_]　)　が含まれます。対応できません。➡" & lst検索対象(I).A010)
                        End If
                        ' Each key is the code, fifteen spaces, the "[_]" marker and the target's
                        ' index; e.g. code "A1" at index 7 becomes "A1" + spaces + "[_]7".
                        ' Splitting on "[_]" and trimming recovers the code and the index.
                        al検索キー.Add(lst検索対象(I).A010 & "               [_]" & I.ToString)
                        ' Each space-separated value of the コード and 追加コード parameters in M900 also
                        ' becomes its own key pointing at the same index, so one target can be
                        ' found under several codes.
                        Dim strCode As String = skData.PrmGet(lst検索対象(I).M900, "コード").Trim
                        If lst検索対象(I).M900.Contains("追加コード") Then strCode = strCode & " " & skData.PrmGet(lst検索対象(I).M900, "追加コード")
                        If Not String.IsNullOrWhiteSpace(strCode) Then
                            For Each wK As String In Split(strCode, " ")
                                If Not String.IsNullOrWhiteSpace(wK) Then
                                    al検索キー.Add(wK & "               [_]" & I.ToString)
                                End If
                            Next
                        End If
                    End If
                Next
                Dim dteStart As Date = Date.Now
                Trace.WriteLine(dteStart.ToString("yyyy/MM/dd/ HH:mm:ss:fff") & ":ソート開始 件数=" & lst検索対象.Count)
                ' Sorting must use current-culture comparison because 二分探索_sub orders entries with
                ' String.Compare, which also uses the current culture. A different ordering would
                ' send the search the wrong way.
                Dim SD As StringComparer = StringComparer.CurrentCulture
                al検索キー.Sort(SD)
                If Not myFilelog Is Nothing Then myFilelog.AppendWithMemoryWorkingSet64("[二分検索キー終了" & rec検索キーワード.マスター区分 & ":" & lst検索対象.Count, EventLogEntryType.Information, 110)
            End If
            ' The list is stored back so that a rebuilt or newly created list is reused by the
            ' next call for the same class.
            Select Case rec検索キーワード.マスター区分
                Case "D"
                    Global_Variable.ArrayList_基礎単価 = al検索キー
                Case "B"
                    Global_Variable.ArrayList_単価表 = al検索キー
                Case "J"
                    Global_Variable.ArrayList_機械運転 = al検索キー
                Case "H"
                    Global_Variable.ArrayList_損料単価 = al検索キー
            End Select
            Dim strFound As String
            Dim intCnt As Integer = 0
            ' 二分探索 returns one matching entry and sets intCnt to its position. On a miss it
            ' returns a message text that does not start with the keyword, so the branch below is
            ' skipped and an empty list is returned.
            strFound = 二分探索(strKeyWord, al検索キー, intCnt, bln完全一致)
            Dim lst検索結果 As New List(Of 検索対象)
            If strFound.StartsWith(strKeyWord) AndAlso Split(strFound, "[_]").Count = 2 AndAlso IsNumeric(Split(strFound, "[_]")(1)) Then
                Dim strKeyWord1 As String = Split(strFound, "[_]")(0).Trim()
                Dim intNo As Integer = Split(strFound, "[_]")(1)
                ' Even for the entry the search landed on, a prefix match is accepted only in
                ' non-exact mode.
                If strKeyWord1 = strKeyWord Then
                    ' 予備2 is written on the shared target objects as a temporary sort key derived
                    ' from the index, and is cleared again after sorting.
                    lst検索対象(intNo).予備2 = clsSrMath.StrSuti("D7", intNo)
                    lst検索結果.Add(lst検索対象(intNo))
                ElseIf Not bln完全一致 AndAlso strKeyWord1.StartsWith(strKeyWord) Then
                    lst検索対象(intNo).予備2 = clsSrMath.StrSuti("D7", intNo)
                    lst検索結果.Add(lst検索対象(intNo))
                End If
                ' Matching keys sit next to each other in the sorted list, so the scan walks
                ' backward from the hit until a key no longer matches.
                If intCnt > 0 Then
                    For I As Integer = intCnt - 1 To 1 Step -1
                        strFound = al検索キー(I)
                        strKeyWord1 = Split(strFound, "[_]")(0).Trim()
                        intNo = Split(strFound, "[_]")(1)
                        If bln完全一致 Then
                            If strKeyWord1 = strKeyWord Then
                                lst検索対象(intNo).予備2 = clsSrMath.StrSuti("D7", intNo)
                                lst検索結果.Add(lst検索対象(intNo))
                            Else
                                Exit For
                            End If
                        Else
                            If Not String.IsNullOrWhiteSpace(strKeyWord1) AndAlso strKeyWord1.StartsWith(strKeyWord) Then
                                lst検索対象(intNo).予備2 = clsSrMath.StrSuti("D7", intNo)
                                lst検索結果.Add(lst検索対象(intNo))
                                ' In prefix mode the scan stops once more than 500 results are
                                ' collected, so up to 501 are returned. The exact-mode backward
                                ' scan has no such limit.
                                If lst検索結果.Count > intMax検索件数 Then
                                    '500件でたら後停止する。
                                    Exit For
                                End If
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If
                If intCnt < al検索キー.Count Then
                    ' Walks forward from the hit while keys still match.
                    For I As Integer = intCnt + 1 To al検索キー.Count - 1
                        strFound = al検索キー(I)
                        strKeyWord1 = Split(strFound, "[_]")(0).Trim()
                        intNo = Split(strFound, "[_]")(1)
                        ' The forward scan accepts exact matches in both modes and prefix matches
                        ' only in non-exact mode, with the same 500-result stop in either mode.
                        If strKeyWord1 = strKeyWord OrElse (Not bln完全一致 AndAlso Not String.IsNullOrWhiteSpace(strKeyWord1) AndAlso strKeyWord1.StartsWith(strKeyWord)) Then
                            lst検索対象(intNo).予備2 = clsSrMath.StrSuti("D7", intNo)
                            lst検索結果.Add(lst検索対象(intNo))
                            If lst検索結果.Count > intMax検索件数 Then
                                '500件でたら後停止する。
                                Exit For
                            End If
                        Else
                            Exit For
                        End If
                    Next
                End If

                ' Sorting on 予備2 merges the results of the backward and forward scans into one
                ' order derived from the target indexes. 予備2 is then reset to Nothing so no trace
                ' of the sort is left on the shared objects.
                lst検索結果 = (From c In lst検索結果 Order By c.予備2).ToList
                For Each w検索対象 In lst検索結果
                    w検索対象.予備2 = Nothing
                Next
                If IsNothing(lst検索結果) Then
                    Return New List(Of 検索対象)
                Else
                    Return lst検索結果
                End If
            Else
                Return lst検索結果
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' 二分探索 ※ArrayList1はstrKeyでソートされているものとする
    ''' </summary>
    Public Function 二分探索(strKey As String, ArrayList1 As ArrayList, ByRef intCnt As Integer, Optional bln完全一致 As Boolean = True) As String
        Try
            Dim intNo_小 As Integer = 0
            Dim intNo_大 As Integer = ArrayList1.Count - 1
            ' The search starts at the middle index. "/" yields a Double, which is rounded half to
            ' even when converted: 10 entries give 9/2 = 4.5 → 4, and 8 entries give 7/2 = 3.5 →
            ' 4.
            Dim intNo As Integer = (intNo_大 / 2)
            Dim bln = False
            Dim strFound As String = ""
            Dim strKeyWord1 As String
            Dim wNo As String = ArrayList1(intNo)
            strKeyWord1 = Split(wNo, "[_]")(0).Trim() '比較する
            ' A hit at the middle is accepted only as an exact match, even when bln完全一致 is False.
            If strKeyWord1 = strKey Then
                bln = True
                strFound = wNo
            Else
                Do Until bln
                    ' Each step narrows the bounds held in intNo_小 and intNo_大 and returns the
                    ' next index to test.
                    Dim wNo1 As Integer = 二分探索_sub(strKey, ArrayList1, intNo, intNo_小, intNo_大)
                    ' When the index stops moving, the range cannot shrink any further. The last
                    ' element is then tested on its own, because rounding can leave it unreached:
                    ' with intNo_小 8 and intNo_大 9 the next index is 8.5, rounded to 8. If nothing
                    ' has been found, the not-found text is returned.
                    If wNo1 = intNo Then
                        If ArrayList1.Count - 1 - wNo1 = 1 Then
                            wNo1 = ArrayList1.Count - 1
                            intNo = wNo1
                            wNo = ArrayList1(wNo1)
                            strKeyWord1 = Split(wNo, "[_]")(0).Trim() '比較する
                            If bln完全一致 Then
                                If strKeyWord1 = strKey Then
                                    bln = True
                                    strFound = wNo
                                End If
                            Else
                                If Not String.IsNullOrWhiteSpace(strKeyWord1) AndAlso strKeyWord1.StartsWith(strKey) Then
                                    bln = True
                                    strFound = wNo
                                End If
                            End If
                        End If
                        If String.IsNullOrWhiteSpace(strFound) Then
                            strFound = "検索対象が見つからなかった"
                            Exit Do
                        End If
                    End If
                    wNo = ArrayList1(wNo1)
                    strKeyWord1 = Split(wNo, "[_]")(0).Trim() '比較する
                    If bln完全一致 Then
                        If strKeyWord1 = strKey Then
                            bln = True
                            strFound = wNo
                        End If
                    Else
                        If Not String.IsNullOrWhiteSpace(strKeyWord1) AndAlso strKeyWord1.StartsWith(strKey) Then
                            bln = True
                            strFound = wNo
                        End If
                    End If

                    intNo = wNo1
                Loop
            End If
            ' intCnt receives the last index examined. On a hit this is the matched entry's
            ' position, which コード検索_二分探索 uses as the starting point of its outward scans.
            intCnt = intNo
            Return strFound

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' 二分探索 ※ArrayList1はstrKeyでソートされているものとする
    ''' </summary>
    Public Function 二分探索_sub(strKey As String, ArrayList1 As ArrayList, intNo As Integer, ByRef intNo_小 As Integer, ByRef intNo_大 As Integer) As Integer
        Try
            ' The whole stored entry, including its padding and "[_]index" suffix, is compared
            ' with the bare key. An entry whose code equals strKey therefore still sorts above
            ' strKey and pulls the upper bound down toward it.
            If String.Compare(CStr(ArrayList1(intNo)), strKey) > 0 Then '※ArrayList1(intNo)がstrKey より大きかったら
                intNo_大 = intNo
                ' E.g. with intNo_小 0 and intNo 4 the next index is 2. intNo is passed ByVal, so
                ' only the bounds and the return value reach the caller.
                intNo = (intNo - intNo_小) / 2 + intNo_小  '     ※intNo_大の位置は変更しない
                Return intNo
            Else '※ArrayList1(intNo)がstrKey 以下だったら
                intNo_小 = intNo '※再検索開始位置に現在の値を設定  intNo_大の位置は変更しない
                ' E.g. intNo 4 and intNo_大 9 give (9-4)/2 + 4 = 6.5, which rounds half to even to
                ' 6.
                intNo = (intNo_大 - intNo) / 2 + intNo_小 '次の再検索開始の位置を設定
                Return intNo
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Default overload; passes True as the extra last argument.
    ''' </summary>
    Public Function 二分探索による検索(strKyeWord As String, lst検索対象 As List(Of 検索対象), dic設定 As Dictionary(Of String, Object), dic階層All As Dictionary(Of Integer, String), rec検索キーワード As Row_Select_検索キーワード) As List(Of 検索対象)
        Return 二分探索による検索(strKyeWord, lst検索対象, dic設定, dic階層All, rec検索キーワード, True)

    End Function

End Class
