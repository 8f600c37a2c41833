' Searches master unit-price records for a keyword row and turns the matches into display rows; it
' also maintains the search-data flag in table T116 and runs a separate LINQ search over 基礎単価
' rows. Searches start at 検索エンジンMain, which goes through 検索エンジンMain_検索実行 to _Tortebex. That method
' picks a mode and calls one of the two 絞り込み methods, which branch on the runtime type of Me and
' use 検索エンジン_row_AND判定_基礎単価 to test each record. Results come back through
' KensakuTaisyoMeisai_Model_To_Row_Select_検索結果. Candidate lists come from
' Application.Current.Properties under _検索対象_明細_ModelName, and the keyword-split path caches its
' date-filtered list in the _前回 fields. Each method logs exceptions to both logs and returns an
' empty list, Nothing, False or the partial result instead of throwing.
Imports System.Globalization
Imports System.Linq
Imports System.Windows
Imports DalvoNor
Imports DalvoNor.Model
Imports FenleTra
Imports FenleTra.Common
Imports FenleTra.Common.SkLog
Imports FenleTra.WPF
Imports SkProtection.SkProtection
Public Class ViewModel_マスター検索

    ''' <summary>
    ''' These five fields are read once per instance, when it is constructed, from application-wide
    ''' properties. TryCast leaves a field Nothing when the entry is missing or has another type.
    ''' Every catch block in the class writes to both myEventlog and myFilelog.
    ''' </summary>
    Protected myEventlog As SKEventLog = TryCast(System.Windows.Application.Current.Properties("eventlog"), SKEventLog)
    Protected myFilelog As SKFileLog = TryCast(System.Windows.Application.Current.Properties("filelog"), SKFileLog)
    Protected Global_Protect As SkProtection_GI = TryCast(System.Windows.Application.Current.Properties("protect"), SkProtection_GI)
    Protected Global_CultureInfo As System.Globalization.CultureInfo = TryCast(System.Windows.Application.Current.Properties("ci"), System.Globalization.CultureInfo)
    Protected Global_Variable As Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Global_Variable)

    ''' <summary>
    ''' This shared instance serves 検索エンジンMain's duplicate narrowing and the number extraction in
    ''' the AND check. The other methods create their own ViewModel_Kensaku instances.
    ''' </summary>
    Protected viewModel_Kensaku As New ViewModel_Kensaku

    Protected _str前回指定階層 As String
    ''' <summary>
    ''' Two methods write this field in different shapes. The keyword-split path writes a
    ''' "start_end" pair and compares against it. The other filter path writes only the selected
    ''' date, which never has that pair shape.
    ''' </summary>
    Protected _前回歩掛年月日 As String
    ''' <summary>
    ''' This holds the date-filtered candidate list that goes with _前回歩掛年月日. Only the keyword-split
    ''' path writes it or reads it back.
    ''' </summary>
    Protected _前回lst検索対象 As List(Of 検索対象)
    ''' <summary>
    ''' This is the property key for the List(Of 検索対象) to search whenever no list is passed in. If
    ''' it is blank, the search shows an error box and returns an empty list.
    ''' </summary>
    Protected _検索対象_明細_ModelName As String
    ''' <summary>
    ''' This instance parses the "name=value" parameter strings held in M900 and DicItiran columns,
    ''' using PrmGet, PrmSet and related calls.
    ''' </summary>
    Private skData As New ObraNex.DalviLin

    ''' <summary>
    ''' In exact mode a record passes the code test only when its non-blank A010 equals the keyword
    ''' exactly. The コード value inside M900 is not consulted.
    ''' </summary>
    Public blnコード検索完全一致 As Boolean = False  'マスター検索のコード検索から呼ばれるViewModel_マスター検索_基礎単価クラスでコード検索時Trueならコード完全一致検索を行う

    ''' <summary>
    ''' Runs the search, narrows the result with 絞込_同一コード_同名チェック and converts at most the first 5000
    ''' models to rows. A row is dropped when an earlier row has the same Name, 単位, 単価コード and 階層名,
    ''' so the first occurrence wins. 検索で使用した文字列 returns the keyword actually applied, and
    ''' row_検索キーワード.名称_規格 may be rewritten along the way.
    ''' </summary>
    Public Function 検索エンジンMain(ByRef row_検索キーワード As Row_Select_検索キーワード,
                                     ByVal Selected歩掛年月日 As Date, ByVal 自動再検索モード As String, ByVal 検索結果返却モード As String,
                                     ByRef 検索で使用した文字列 As String,
                                     dic設定 As Dictionary(Of String, Object),
                                     ByVal dic階層All As Dictionary(Of Integer, String)) As List(Of Row_Select_検索結果)
        Try
            Dim lstKensakuTaisyoMeisai_Model = 検索エンジンMain_検索実行(row_検索キーワード,
                                                                       Selected歩掛年月日,
                                                                       自動再検索モード,
                                                                       検索で使用した文字列,
                                                                       dic設定,
                                                                       dic階層All)

            lstKensakuTaisyoMeisai_Model = viewModel_Kensaku.絞込_同一コード_同名チェック(lstKensakuTaisyoMeisai_Model, dic設定)

            Dim lst検索結果 As New List(Of Row_Select_検索結果)
            ' The 5000 cap is applied before duplicates are removed. For example, 5000 models that
            ' collapse to 3000 distinct rows return 3000 rows even if more than 5000 matched.
            For Each row_KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai_Model.Take(5000)
                Dim rowSelect検索結果 = KensakuTaisyoMeisai_Model_To_Row_Select_検索結果(row_KensakuTaisyoMeisai_Model)
                '重複データを抜く
                Dim blnExists As Boolean = False
                ' This is a linear scan over the rows kept so far, so the cost grows with the
                ' square of the result size. The four fields are compared with non-short-circuit
                ' And.
                For Each row検索結果 In lst検索結果
                    If row検索結果.Name = rowSelect検索結果.Name And
                       row検索結果.単位 = rowSelect検索結果.単位 And
                       row検索結果.単価コード = rowSelect検索結果.単価コード And
                       row検索結果.階層名 = rowSelect検索結果.階層名 Then
                        blnExists = True
                        Exit For
                    End If
                Next

                If Not blnExists Then lst検索結果.Add(rowSelect検索結果)
            Next

            Return lst検索結果

        Catch ex As Exception
            ' Only the message is logged. Callers get an empty list, which looks the same as a
            ' search with no hits.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return New List(Of Row_Select_検索結果)
        End Try
    End Function
    ''' <summary>
    ''' Forwards to _Tortebex and moves the optional candidate list into position. When the list is
    ''' left as Nothing, the list stored under _検索対象_明細_ModelName is searched.
    ''' </summary>
    Public Function 検索エンジンMain_検索実行(ByVal row_検索キーワード As Row_Select_検索キーワード,
                                             ByVal Selected歩掛年月日 As Date, ByVal 自動再検索モード As String,
                                             ByRef 検索で使用した文字列 As String,
                                             dic設定 As Dictionary(Of String, Object),
                                             ByVal dic階層All As Dictionary(Of Integer, String),
                                             Optional ByVal Lst検索対象 As List(Of 検索対象) = Nothing) As List(Of Model.KensakuTaisyoMeisai_Model)
        Return 検索エンジンMain_検索実行_Tortebex(row_検索キーワード,
                           Selected歩掛年月日,
                           自動再検索モード,
                           検索で使用した文字列,
                           Lst検索対象,
                           dic設定,
                           dic階層All)
    End Function
    ''' <summary>
    ''' Resolves the candidate list, then dispatches on the mode string. The mode names must match
    ''' exactly, and any other value, including Nothing, takes the plain single search. On return,
    ''' str検索で使用した文字列 holds the keyword the chosen mode settled on.
    ''' </summary>
    Public Function 検索エンジンMain_検索実行_Tortebex(ByVal row_検索キーワード As Row_Select_検索キーワード,
                                             ByVal Selected歩掛年月日 As Date, ByVal str自動再検索モード As String,
                                             ByRef str検索で使用した文字列 As String,
                                             ByVal Lst検索対象 As List(Of 検索対象),
                                             dic設定 As Dictionary(Of String, Object),
                                             ByVal dic階層All As Dictionary(Of Integer, String)) As List(Of Model.KensakuTaisyoMeisai_Model)
        Try
            Dim lst検索対象_取得 As New List(Of 検索対象)
            ' Only a caller-supplied Nothing triggers the lookup by property name. An explicitly
            ' passed list, even an empty one, is used as given.
            If Lst検索対象 Is Nothing Then
                If String.IsNullOrWhiteSpace(_検索対象_明細_ModelName) Then
                    MessageBox.Show("システムエラー　_検索対象_明細_ModelName　が指定されていません。")
                    Return New List(Of Model.KensakuTaisyoMeisai_Model)
                End If
                lst検索対象_取得 = TryCast(System.Windows.Application.Current.Properties(_検索対象_明細_ModelName), List(Of 検索対象))
            Else
                lst検索対象_取得 = Lst検索対象
            End If

            ' A missing or empty candidate list ends the search before any mode runs.
            If lst検索対象_取得 Is Nothing OrElse
                lst検索対象_取得.Count = 0 Then
                Return New List(Of Model.KensakuTaisyoMeisai_Model)
            End If

            Dim lst検索結果_明細_Model_絞込済 As New List(Of KensakuTaisyoMeisai_Model)

            Select Case str自動再検索モード
                Case "自動再検索_キーワード分解モード"
                    '名称_規格の値をスペースで区切って検索キーワードとして使い、AND判定する

                    Dim svm = New ViewModel_Kensaku
                    ' The keyword row's 階層 value goes in as the index keyword. The method also
                    ' receives the resolved candidate list, not the list stored in properties.
                    lst検索結果_明細_Model_絞込済 = 検索エンジン_KensakuTaisyoMeisai_Model_絞り込み_キーワード分解(row_検索キーワード.階層, row_検索キーワード, Selected歩掛年月日, lst検索対象_取得, str検索で使用した文字列, dic設定, dic階層All)

                    If lst検索結果_明細_Model_絞込済.Count > 0 Then
                        Dim SW_ViewModel_Kensaku = New ViewModel_Kensaku
                        ' The numeric-range filter runs only when the keyword search found
                        ' something, so an empty result skips it.
                        lst検索結果_明細_Model_絞込済 = SW_ViewModel_Kensaku.数値範囲検索(lst検索結果_明細_Model_絞込済, row_検索キーワード.数値範囲)

                    End If
                    ' The keyword the split search reports back replaces 名称_規格 on the caller's
                    ' row, because row_検索キーワード is an object whose property is set.
                    row_検索キーワード.名称_規格 = str検索で使用した文字列

                Case "自動再検索_後ろからカットモード"
                    '検索エンジン呼び出し前に単位換算処理を行っているため
                    '検索結果0件の場合はキーワードを後ろから１文字ずつカットしながら再検索を行う

                    '後ろから１文字ずつカットしたキーワードを登録するリスト
                    Dim lst分解済キーワード As New List(Of String)

                    Dim dic分解済 As New Dictionary(Of String, String)
                    Dim svm = New ViewModel_Kensaku
                    ' 検索キーワード解析 fills dic分解済. Its keys are the successive shortened keywords,
                    ' tried in the order the dictionary enumerates them.
                    svm.検索キーワード解析(row_検索キーワード.名称_規格, dic分解済, dic設定, row_検索キーワード)

                    Dim lst前回結果 As List(Of KensakuTaisyoMeisai_Model) = Nothing
                    Dim bln前回と全く同じ件数 As Boolean = False
                    ' Each key is searched inside the last non-empty result; the first pass has no
                    ' previous list and loads the full list. A key is kept when it yields hits or
                    ' when the search reports that nothing was narrowed. Example with keys A, B
                    ' and C: A gives 10 hits and is kept, so the base becomes those 10. B gives 0
                    ' hits with the flag False and is dropped, and the base stays 10. C keeps all
                    ' 10, so the flag is True and an empty list comes back; C is kept and the base
                    ' is unchanged.
                    For Each kvp As KeyValuePair(Of String, String) In dic分解済
                        row_検索キーワード.名称_規格 = kvp.Key

                        Dim lst結果 = 検索エンジン_KensakuTaisyoMeisai_Model_絞り込み(row_検索キーワード.階層, row_検索キーワード, Selected歩掛年月日, lst前回結果, bln前回と全く同じ件数, dic設定, dic階層All)
                        If lst結果.Count > 0 Then
                            lst前回結果 = lst結果
                            lst分解済キーワード.Add(kvp.Key)
                        ElseIf bln前回と全く同じ件数 Then
                            lst分解済キーワード.Add(kvp.Key)
                        End If
                    Next

                    ' The kept keys are joined with single half-width spaces. An empty list gives
                    ' an empty string.
                    str検索で使用した文字列 = String.Join(" ", lst分解済キーワード)
                    row_検索キーワード.名称_規格 = str検索で使用した文字列

                Case Else
                    ' The plain mode searches the full stored list with no previous result. The
                    ' literal False is passed to the ByRef flag, so whatever flag value comes back
                    ' is discarded.
                    lst検索結果_明細_Model_絞込済 = 検索エンジン_KensakuTaisyoMeisai_Model_絞り込み(row_検索キーワード.階層, row_検索キーワード, Selected歩掛年月日, Nothing, False, dic設定, dic階層All)
                    ' This reads 名称_規格 after the search, which 絞り込み may have replaced with its
                    ' converted keyword.
                    str検索で使用した文字列 = row_検索キーワード.名称_規格
            End Select

            Return lst検索結果_明細_Model_絞込済

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return New List(Of Model.KensakuTaisyoMeisai_Model)
        End Try

    End Function
    ''' <summary>
    ''' Keyword-split filter. It normalises the index keyword, works out a date window from the
    ''' parameter-center period settings, date-filters and caches the candidate list, then branches
    ''' on the runtime type of Me. Each branch produces KensakuTaisyoMeisai models from the narrowed
    ''' candidates. Any exception is logged and gives an empty list.
    ''' </summary>
    Private Function 検索エンジン_KensakuTaisyoMeisai_Model_絞り込み_キーワード分解(ByVal strインデックスキー用キーワード As String,
                                                     ByVal row_検索キーワード As Row_Select_検索キーワード,
                                                     ByVal Selected歩掛年月日 As DateTime,
                                                     ByVal lst検索対象 As List(Of 検索対象),
                                                     ByRef str検索に使用したKeyWord As String,
                                                     dic設定 As Dictionary(Of String, Object),
                                                     ByVal dic階層All As Dictionary(Of Integer, String)) As List(Of Model.KensakuTaisyoMeisai_Model)

        Dim svm = New ViewModel_Kensaku

        ' dicParam reads values out of dic設定 by key, with "" as the default when a key is absent.
        Dim dicParam = New FenleTra.Common.Dictionary
        Try
            Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") + ":開始")
            If Not String.IsNullOrWhiteSpace(strインデックスキー用キーワード) Then
                ' Full-width spaces become half-width and the ends are trimmed. Inner runs of
                ' spaces are left as they are.
                strインデックスキー用キーワード = strインデックスキー用キーワード.Replace("　", " ").Trim
            End If

            ' The setting is addressed by a three-part path joined with "[,]". A blank result
            ' means no period setting applies.
            Dim str単価使用可能期間指定 As String = dicParam.valueGet2(dic設定, "パラメータセンタ" & "[,]" & "基本入力設定" & "[,]" & "工種別歩掛年月日", "")
            ' Assigning a Date to a String uses the current culture's format. Without a period
            ' setting, the window is the single selected day at both ends.
            Dim str検索開始日時 As String = Selected歩掛年月日
            Dim str検索終了日時 As String = Selected歩掛年月日

            If Not String.IsNullOrWhiteSpace(str単価使用可能期間指定) Then
                ' Entries are separated by "|". The first entry also supplies the attribute names
                ' used to pull values out of every entry, itself included.
                Dim str単価期間指定() As String = Split(str単価使用可能期間指定, "|")
                Dim str属性名() = skData.ParameterCenter属性名配列(str単価期間指定(0))
                Dim seldicLst As New SortedDictionary(Of String, String)
                ' SortedDictionary orders its string keys by string comparison. Keys(0) and the
                ' last key are the earliest and latest dates only when every date string has the
                ' same fixed-width format; an unpadded month 10 sorts before month 4. A specified
                ' date equal to the base date or another specified date is kept only once.
                seldicLst.Add(dic設定("歩掛年月"), "基準")
                For Each param As String In str単価期間指定
                    ' Each entry is normalised in two steps before its values are extracted, so
                    ' both steps must stay in this order.
                    param = skData.Delimita_Keyword_Nrrow(param)
                    param = skData.KeywordHenkanToKey(param)

                    Dim str値() As String = skData.ParameterCenter値取出(param, str属性名)
                    ' An entry adds its 歩掛年月日 only when the range check against the base 歩掛年月
                    ' passes and the value parses as a date.
                    If skData.ParameterCenter値取出_有効範囲判定(dic設定("歩掛年月"), str値) Then
                        Dim str歩掛年月 As String = skData.ParameterCenter値取出(param, str属性名, "歩掛年月日")
                        If IsDate(str歩掛年月) AndAlso Not seldicLst.ContainsKey(str歩掛年月) Then
                            seldicLst.Add(str歩掛年月, "指定")
                        End If
                    End If
                Next
                str検索開始日時 = seldicLst.Keys(0)
                str検索終了日時 = seldicLst.Keys(seldicLst.Count - 1)
            End If

            ' In "検索_2" mode the list is neither date-filtered nor cached; it is searched exactly
            ' as passed in.
            If dicParam.ValueGet(dic設定, "モード", "") <> "検索_2" Then
                ' The cache key is only the date window. A different input list with the same
                ' window therefore still gets the previously filtered list.
                If _前回歩掛年月日 = str検索開始日時 & "_" & str検索終了日時 Then
                    lst検索対象 = _前回lst検索対象
                Else
                    ' Records with an empty 名称 are removed. The date test is an overlap check: a
                    ' record is kept when D000 <= end and start <= D001.
                    Dim lst検索対象_絞込 = lst検索対象.Where(Function(c) Not String.IsNullOrEmpty(c.名称))
                    ' When Selected歩掛年月日 is the default Date, the query is never materialised, and
                    ' the unfiltered list, including blank-name records, is searched and cached.
                    If Selected歩掛年月日 <> Nothing Then
                        lst検索対象_絞込 = lst検索対象_絞込.Where(Function(c) c.D000 <= str検索終了日時 And
                                                               (str検索開始日時 <= c.D001))
                        lst検索対象 = lst検索対象_絞込.ToList
                    End If
                End If
            End If

            Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") + ":①")
            ' The cache is not written in 検索_2 mode, where the list was not date-filtered.
            _str前回指定階層 = strインデックスキー用キーワード
            If dicParam.ValueGet(dic設定, "モード", "") <> "検索_2" Then
                _前回歩掛年月日 = str検索開始日時 + "_" + str検索終了日時
                _前回lst検索対象 = lst検索対象
            End If

            Dim lst検索結果明細_Model As New List(Of Model.KensakuTaisyoMeisai_Model)

            ' Select Case True takes the first TypeOf test that holds, so the 基礎単価 subclass is
            ' checked before 単価表. Every other type falls through to the unit-then-keyword path.
            Select Case True
                Case TypeOf Me Is ViewModel_マスター検索_基礎単価
                    ' Page検索 runs on a new instance, so any state set on Me, such as blnコード検索完全一致,
                    ' is not visible to it.
                    Dim vm基礎単価 As New ViewModel_マスター検索_基礎単価
                    Dim lst検索対象1 = vm基礎単価.Page検索(row_検索キーワード, lst検索対象)
                    If lst検索対象1.Count > 0 Then
                        ' With all five keyword fields blank there is nothing to match. If Page検索
                        ' handed back the whole list, the result is treated as no hit. For
                        ' example, 300 candidates in and 300 back gives an empty list, while 40
                        ' back gives those 40 converted with the 階層-aware converter.
                        If String.IsNullOrWhiteSpace(row_検索キーワード.コード) And
                       String.IsNullOrWhiteSpace(row_検索キーワード.名称_規格) And
                       String.IsNullOrWhiteSpace(row_検索キーワード.単位) And
                       String.IsNullOrWhiteSpace(row_検索キーワード.一覧定義名) And
                       String.IsNullOrWhiteSpace(row_検索キーワード.除外キーワード) Then
                            If lst検索対象1.Count = lst検索対象.Count Then
                                lst検索結果明細_Model = New List(Of KensakuTaisyoMeisai_Model)
                            Else
                                lst検索結果明細_Model = svm.lst検索対象_to_lstKensakuTaisyoMeisai_階層変換対応版(lst検索対象1, dic階層All)
                            End If
                        Else
                            ' The unit conversion is applied to the row before keyword analysis.
                            ' The string it returns is not used here.
                            svm.set単位換算(row_検索キーワード)
                            lst検索結果明細_Model = svm.検索キーワード解析_検索実行(lst検索対象1, row_検索キーワード, str検索に使用したKeyWord, dic設定, dic階層All)
                        End If
                    End If

                Case TypeOf Me Is ViewModel_マスター検索_単価表
                    Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") + ":②")
                    ' The 単価表 type passes the whole date-filtered list straight to keyword
                    ' analysis.
                    lst検索結果明細_Model = svm.検索キーワード解析_検索実行(lst検索対象, row_検索キーワード, str検索に使用したKeyWord, dic設定, dic階層All)

                Case Else
                    'OR判定
                    Dim lst検索対象1 As New List(Of 検索対象)
                    Dim lst検索対象2 As New List(Of 検索対象)
                    ' The unit filter is an ordinal, case-sensitive substring test on each
                    ' record's 単位. For example, the keyword "m" keeps records whose 単位 contains
                    ' "m" anywhere.
                    If Not String.IsNullOrWhiteSpace(row_検索キーワード.単位) Then
                        For Each lst検索対象3 In lst検索対象
                            If lst検索対象3.単位.Contains(row_検索キーワード.単位) Then
                                lst検索対象2.Add(lst検索対象3)
                            End If
                        Next
                    Else
                        lst検索対象2 = lst検索対象
                    End If

                    lst検索結果明細_Model = svm.検索キーワード解析_検索実行(lst検索対象2, row_検索キーワード, str検索に使用したKeyWord, dic設定, dic階層All)

                    '検索結果で返した文字列を元に戻す
                    row_検索キーワード.名称_規格 = str検索に使用したKeyWord
            End Select
            Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") + ":④")
            Return lst検索結果明細_Model

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return New List(Of Model.KensakuTaisyoMeisai_Model)
        End Try
    End Function
    ''' <summary>
    ''' Filter used by the cut-from-back loop and the plain mode. It searches either the stored list
    ''' or a previous result, keeps records valid on the selected date, applies code, unit and name
    ''' tests by type of Me, then applies the numeric range. When the result count equals the input
    ''' count, it returns an empty list and sets bln前回と全く同じ件数.
    ''' </summary>
    Private Function 検索エンジン_KensakuTaisyoMeisai_Model_絞り込み(ByVal strインデックスキー用キーワード As String,
                                                     ByVal row_検索キーワード As Row_Select_検索キーワード,
                                                     ByVal Selected歩掛年月日 As DateTime,
                                                     ByVal argLst検索対象明細_Model As List(Of KensakuTaisyoMeisai_Model),
                                                     ByRef bln前回と全く同じ件数 As Boolean,
                                                     dic設定 As Dictionary(Of String, Object),
                                                     ByVal dic階層All As Dictionary(Of Integer, String)) As List(Of Model.KensakuTaisyoMeisai_Model)
        Dim lst検索結果明細_Model_絞り込み後 As New List(Of Model.KensakuTaisyoMeisai_Model)

        Dim svm = New ViewModel_Kensaku
        Try
            Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") + ":開始")

            If Not String.IsNullOrWhiteSpace(strインデックスキー用キーワード) Then
                strインデックスキー用キーワード = strインデックスキー用キーワード.Replace("　", " ").Trim
            End If

            '非同期処理で検索対象群を作成させている場合

            Dim lst検索対象 As List(Of 検索対象)
            If argLst検索対象明細_Model Is Nothing Then
                If String.IsNullOrWhiteSpace(_検索対象_明細_ModelName) Then
                    MessageBox.Show("システムエラー　_検索対象_明細_ModelName　が指定されていません。")
                    Return New List(Of Model.KensakuTaisyoMeisai_Model)
                End If
                lst検索対象 = TryCast(System.Windows.Application.Current.Properties(_検索対象_明細_ModelName), List(Of 検索対象))
            Else
                ' A previous result is converted back to 検索対象 records, so each loop pass narrows
                ' the pass before it.
                lst検索対象 = svm.lstKensakuTaisyoMeisai_to_lst検索対象(argLst検索対象明細_Model)
            End If

            If lst検索対象 Is Nothing OrElse
               lst検索対象.Count <= 0 Then
                Return New List(Of Model.KensakuTaisyoMeisai_Model)
            End If

            '全部 歩掛年月日 で検索
            Dim dataset_hyoujun = System.Windows.Application.Current.Properties("dataset_hyoujyun")

            ' Here the date must fall inside each record's [D000, D001] span, unlike the overlap
            ' window used by the keyword-split filter.
            Dim lst検索対象_絞込 = lst検索対象.Where(Function(c) Not String.IsNullOrEmpty(c.名称))
            If Selected歩掛年月日 <> Nothing Then
                lst検索対象_絞込 = lst検索対象_絞込.Where(Function(c) c.D000 <= Selected歩掛年月日 And
                                                           (Selected歩掛年月日 <= c.D001))
                lst検索対象 = lst検索対象_絞込.ToList
            End If

            Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") + ":①")
            _str前回指定階層 = strインデックスキー用キーワード
            ' This stores the single date, not the start_end pair, and leaves _前回lst検索対象
            ' untouched.
            _前回歩掛年月日 = Selected歩掛年月日
            Dim lst検索結果_明細_Model As New List(Of KensakuTaisyoMeisai_Model)
            If TypeOf Me Is ViewModel_マスター検索_基礎単価 Then
                Dim vm基礎単価 As New ViewModel_マスター検索_基礎単価
                Dim lst_検索 = vm基礎単価.Page検索(row_検索キーワード, lst検索対象)

                ' This mirrors the keyword-split branch but checks four fields, leaving out
                ' 除外キーワード. It also converts with the plain converter, not the 階層-aware one.
                If lst_検索.Count > 0 Then
                    '検索キーワード はすべて空のときだけ検索結果0扱い
                    If String.IsNullOrWhiteSpace(row_検索キーワード.コード) And
                   String.IsNullOrWhiteSpace(row_検索キーワード.名称_規格) And
                   String.IsNullOrWhiteSpace(row_検索キーワード.単位) And
                   String.IsNullOrWhiteSpace(row_検索キーワード.一覧定義名) Then
                        If lst_検索.Count = lst検索対象.Count Then
                            '検索結果無しの時は全件がかえる。この時表示0件に
                            lst検索結果_明細_Model = New List(Of KensakuTaisyoMeisai_Model)
                        Else
                            lst検索結果_明細_Model = svm.lst検索対象_to_lstKensakuTaisyoMeisai(lst_検索)
                        End If
                    Else
                        Dim svm_Kensaku As New ViewModel_Kensaku
                        Dim strKeywordOut As String = ""
                        ' The string that set単位換算 returns becomes the name keyword for the AND
                        ' check below.
                        strKeywordOut = svm_Kensaku.set単位換算(row_検索キーワード)

                        Dim lst_検索_検索キーワード_条件判定後 As New List(Of 検索対象)
                        For Each a検索対象 In lst_検索
                            ' The record's 名称 goes in as the text argument. A non-blank 名称
                            ' therefore makes the keyword test search 名称 alone, not the M900
                            ' fields.
                            If 検索エンジン_row_AND判定_基礎単価(a検索対象.M900, a検索対象.名称, a検索対象.A010,
                                                       row_検索キーワード.コード, strKeywordOut, row_検索キーワード.単位,
                                                       row_検索キーワード.一覧定義名) Then
                                lst_検索_検索キーワード_条件判定後.Add(a検索対象)
                            End If
                        Next
                        ' The converted keyword is written back only when at least one record
                        ' matched, so a miss leaves the caller's keyword unchanged.
                        If lst_検索_検索キーワード_条件判定後.Count > 0 Then row_検索キーワード.名称_規格 = strKeywordOut
                        lst検索結果_明細_Model = svm.lst検索対象_to_lstKensakuTaisyoMeisai(lst_検索_検索キーワード_条件判定後)
                    End If
                End If

            Else
                Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") + ":②")
                Dim lst_検索対象2 As New List(Of 検索対象)
                If TypeOf Me Is ViewModel_マスター検索_単価表 Then
                    ' With only code and unit set, the AND check tests just those two conditions
                    ' because the name and list-name arguments are blank. The unit is compared
                    ' exactly against the M900 単位.
                    If Not String.IsNullOrWhiteSpace(row_検索キーワード.コード) Or
                   Not String.IsNullOrWhiteSpace(row_検索キーワード.単位) Then
                        For Each lst検索対象3 In lst検索対象
                            If 検索エンジン_row_AND判定_基礎単価(lst検索対象3.M900, "", lst検索対象3.A010,
                                                           row_検索キーワード.コード, "",
                                                           row_検索キーワード.単位, "") Then
                                lst_検索対象2.Add(lst検索対象3)
                            End If
                        Next
                    Else
                        lst_検索対象2 = lst検索対象
                    End If
                Else
                    'OR判定
                    Dim lst検索対象1 As New List(Of 検索対象)
                    ' Other types first filter by substring of the record's 単位, then by fuzzy
                    ' code. When both fields are blank, the list passes through unchanged.
                    If Not String.IsNullOrWhiteSpace(row_検索キーワード.単位) Then
                        For Each lst検索対象3 In lst検索対象
                            If lst検索対象3.単位.Contains(row_検索キーワード.単位) Then
                                lst検索対象1.Add(lst検索対象3)
                            End If
                        Next
                    Else
                        lst検索対象1 = lst検索対象
                    End If

                    If Not String.IsNullOrWhiteSpace(row_検索キーワード.コード) Then
                        For Each lst検索対象3 In lst検索対象1
                            If 検索エンジン_row_AND判定_基礎単価(lst検索対象3.M900, "", lst検索対象3.A010,
                                                           row_検索キーワード.コード, "",
                                                           "", "") Then
                                lst_検索対象2.Add(lst検索対象3)
                            End If
                        Next
                    Else
                        lst_検索対象2 = lst検索対象1
                    End If
                End If

                Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") + ":③")
                ' With no name keyword, every pre-filtered record is returned after the numeric
                ' range is applied.
                If String.IsNullOrWhiteSpace(row_検索キーワード.名称_規格) Then
                    '名称_規格がない場合
                    lst検索結果_明細_Model = svm.lst検索対象_to_lstKensakuTaisyoMeisai(lst_検索対象2)
                Else
                    Dim svm_Kensaku As New ViewModel_Kensaku
                    Dim strKeywordOut As String = ""

                    If TypeOf Me Is ViewModel_マスター検索_単価表 Then
                        '単価表はまず検索パッケージで検索
                        Dim lst結果明細_Model = svm_Kensaku.HK_施工パッケージ検索(row_検索キーワード.表示設定,
                                                          row_検索キーワード.発注者名,
                                                          row_検索キーワード.M900,
                                                          row_検索キーワード.歩掛年月日,
                                                          row_検索キーワード.名称_規格,
                                                          row_検索キーワード.単位,
                                                          Nothing)

                        ' A single package hit is returned as-is, without keyword filtering.
                        If lst結果明細_Model.Count = 1 Then
                            '一件の時絞り込みキーワード判定無しで、そのまま返す
                            lst検索結果_明細_Model = lst結果明細_Model
                        Else
                            If lst結果明細_Model.Count > 0 Then
                                '複数の時は 名称_規格 をスペース区切りでANDで絞り込む
                                lst検索対象 = svm.lstKensakuTaisyoMeisai_to_lst検索対象(lst結果明細_Model)
                                lst検索結果_明細_Model = svm_Kensaku.検索キーワード解析_検索実行(lst検索対象, row_検索キーワード, strKeywordOut, dic設定, dic階層All)
                            Else
                                '0件時の処理
                                '基礎単価と同じ
                                strKeywordOut = row_検索キーワード.名称_規格
                                Dim lst結果明細_Model_全件 As List(Of KensakuTaisyoMeisai_Model) = svm.lst検索対象_to_lstKensakuTaisyoMeisai(lst_検索対象2)

                                For Each rowKensakuTaisyoMeisai_Model In lst結果明細_Model_全件

                                    If 検索エンジン_row_AND判定_基礎単価(rowKensakuTaisyoMeisai_Model.M900, rowKensakuTaisyoMeisai_Model.名称, rowKensakuTaisyoMeisai_Model.A010,
                                                              row_検索キーワード.コード, row_検索キーワード.名称_規格, row_検索キーワード.単位,
                                                              row_検索キーワード.一覧定義名) Then
                                        lst検索結果_明細_Model.Add(rowKensakuTaisyoMeisai_Model)

                                    End If
                                Next

                            End If
                        End If
                    Else
                        ' Types other than 単価表 send the pre-filtered list straight to keyword
                        ' analysis. strKeywordOut then carries the keyword that analysis reports.
                        lst検索結果_明細_Model = svm_Kensaku.検索キーワード解析_検索実行(lst_検索対象2, row_検索キーワード, strKeywordOut, dic設定, dic階層All)
                    End If

                    '検索結果で返した文字列を元に戻す
                    row_検索キーワード.名称_規格 = strKeywordOut
                End If
            End If
            Trace.WriteLine(Date.Now.ToString("yyyy/MM/dd/ HH:mm:ss:fff") + ":④")
            ' When nothing matched, the numeric range is skipped and the result stays empty.
            If lst検索結果_明細_Model.Count > 0 Then
                Dim SW_ViewModel_Kensaku = New ViewModel_Kensaku
                lst検索結果明細_Model_絞り込み後 = SW_ViewModel_Kensaku.数値範囲検索(lst検索結果_明細_Model, row_検索キーワード.数値範囲)
            End If

            ' A search that removes nothing counts as no narrowing. For example, 120 candidates in
            ' and 120 out returns an empty list with the flag True. If the date filter left 0
            ' candidates, 0 equals 0 and the flag is also True.
            If lst検索対象.Count = lst検索結果明細_Model_絞り込み後.Count Then
                bln前回と全く同じ件数 = True
                Return New List(Of Model.KensakuTaisyoMeisai_Model)
            Else
                bln前回と全く同じ件数 = False
                Return lst検索結果明細_Model_絞り込み後
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return New List(Of KensakuTaisyoMeisai_Model)
        End Try
    End Function
    ''' <summary>
    ''' Tests one record against the code, unit, list-name and space-separated name keywords. Every
    ''' condition that is given must pass, and a failing condition returns False at once. If no
    ''' condition is given, the result stays False. On an exception the value reached so far is
    ''' returned.
    ''' </summary>
    Friend Function 検索エンジン_row_AND判定_基礎単価(ByVal recM900文字 As String, ByVal recM010文字 As String, ByVal recA010文字 As String, ByVal str検索キーワード_コード As String, ByVal str検索キーワード_名称規格 As String, ByVal str検索キーワード_単位 As String, ByVal str検索キーワード_一覧定義名 As String) As Boolean
        Dim blnIsExist As Boolean = False
        Try
            'コード
            If Not String.IsNullOrEmpty(str検索キーワード_コード) Then
                If blnコード検索完全一致 Then
                    ' Exact mode needs a non-blank A010 equal to the keyword. Otherwise the record
                    ' fails here, before the later conditions are looked at.
                    If Not String.IsNullOrWhiteSpace(recA010文字) AndAlso recA010文字 = str検索キーワード_コード Then
                        blnIsExist = True
                    Else
                        Return False
                    End If
                Else
                    'コードは単価表の再検索時に使うため あいまい検索にする

                    Dim recM900 As String = StrConv(recM900文字, vbWide)
                    Dim A010単価コード As String = skData.PrmGet(recM900, "コード")   '新単価コード
                    If Not String.IsNullOrWhiteSpace(A010単価コード) Then
                        A010単価コード = StrConv(A010単価コード, vbNarrow)  '全角コードのため
                    End If

                    Dim proncompare As CompareInfo = CultureInfo.CurrentCulture.CompareInfo
                    Dim proopt As CompareOptions = CompareOptions.IgnoreCase Or CompareOptions.IgnoreWidth
                    ' A record passes when the keyword appears in either A010 or the M900 code,
                    ' ignoring case and width. For example, the keyword "ab1" matches A010
                    ' "XAB12". The non-short-circuit Or means the M900 code is always searched.
                    If (Not String.IsNullOrWhiteSpace(recA010文字) AndAlso Not proncompare.IndexOf(recA010文字, str検索キーワード_コード, proopt) < 0) Or
                       proncompare.IndexOf(A010単価コード, str検索キーワード_コード, proopt) >= 0 Then
                        blnIsExist = True
                    Else
                        Return False
                    End If
                End If
            End If


            '単位
            If Not String.IsNullOrEmpty(str検索キーワード_単位) Then
                Dim recM900 As String = recM900文字
                Dim strM900_単位 As String = skData.PrmGet(recM900, "単位")
                ' The unit must equal the M900 単位 exactly (ordinal). This differs from the
                ' substring test the callers apply to the record's 単位 field.
                If strM900_単位 = str検索キーワード_単位 Then
                    blnIsExist = True
                Else
                    Return False
                End If
            End If


            '一覧定義名
            If Not String.IsNullOrWhiteSpace(str検索キーワード_一覧定義名) Then
                Dim recM900 As String = recM900文字

                ' 一覧定義名 in M900 is a comma-separated list. Any single entry equal to the keyword
                ' is enough.
                Dim str一覧定義名() As String = skData.PrmGet(recM900, "一覧定義名").Split(",")
                For Each str一覧定義名一つ As String In str一覧定義名
                    If str一覧定義名一つ = str検索キーワード_一覧定義名 Then
                        blnIsExist = True
                        Exit For
                    End If
                Next
                If blnIsExist = False Then Return False
            End If


            '名称_規格
            Dim ValeA010文字 As String = ""
            ' A blank record name means the match text is built from six M900 parameters joined by
            ' spaces. A blank M900 as well leaves the text "", which no non-empty keyword can
            ' match.
            If String.IsNullOrWhiteSpace(recM010文字) Then
                'A010 と M900 がリンクされていない時(resource)は M900 の名称_規格　及び　検索キーワードも含めてAND検索の対象とする
                'M010Dic名称 に名称_規格同志の結合文字列を登録
                If String.IsNullOrWhiteSpace(recM900文字) Then
                Else
                    ValeA010文字 = skData.PrmGet(recM900文字, "名称_規格")
                    ValeA010文字 = ValeA010文字 & " " & skData.PrmGet(recM900文字, "検索キーワード")
                    ValeA010文字 = ValeA010文字 & " " & skData.PrmGet(recM900文字, "物調名称_規格")
                    ValeA010文字 = ValeA010文字 & " " & skData.PrmGet(recM900文字, "経調名称_規格")
                    ValeA010文字 = ValeA010文字 & " " & skData.PrmGet(recM900文字, "物調検索キーワード")
                    ValeA010文字 = ValeA010文字 & " " & skData.PrmGet(recM900文字, "経調検索キーワード")
                End If
            Else
                'A010 と M900 がリンクされている時(単価表)はA010の名称も含めてAND検索の対象とする

                'M010Dic名称 に名称_規格同志の結合文字列を登録
                ValeA010文字 = recM010文字
            End If

            If Not String.IsNullOrWhiteSpace(str検索キーワード_名称規格) Then
                'row_検索キーワード.名称_規格 をスペース区切りでANDで絞り込む
                Dim aad() As String = Split(str検索キーワード_名称規格.Replace("　", " "), " ")
                For Each str1 As String In aad
                    blnIsExist = False
                    If Not String.IsNullOrWhiteSpace(str1) Then

                        'OR検索
                        Dim SL_AND As New List(Of String)
                        Dim SL_NOT As New List(Of String)
                        Dim asAND() As String = {}
                        ' Within a token, "[,]" separates alternatives. A leading "-" marks an
                        ' alternative as an exclusion, and Trim("-"c) removes hyphens from both
                        ' ends.
                        For Each strParam As String In Split(str1, "[,]")
                            If strParam.StartsWith("-") Then
                                SL_NOT.Add(strParam.Trim("-"c))
                            Else
                                SL_AND.Add(strParam)
                            End If
                        Next
                        Dim bln完全一致 As Boolean = False
                        'AND_NOTの判定
                        For Each asa In SL_NOT
                            Dim proncompare As CompareInfo = CultureInfo.CurrentCulture.CompareInfo
                            Dim proopt As CompareOptions = CompareOptions.IgnoreCase Or
                        CompareOptions.IgnoreKanaType Or
                              CompareOptions.IgnoreWidth
                            If proncompare.IndexOf(ValeA010文字, asa, proopt) >= 0 Then
                                bln完全一致 = True
                                Exit For
                            Else
                                blnIsExist = True
                            End If
                        Next

                        If bln完全一致 = False Then
                            ' Inclusion alternatives are ORed: the first one that passes ends the
                            ' loop with True. If none pass, the last alternative leaves False.
                            For Each str As String In SL_AND
                                Dim proncompare As CompareInfo = CultureInfo.CurrentCulture.CompareInfo
                                Dim proopt As CompareOptions = CompareOptions.IgnoreCase Or
                              CompareOptions.IgnoreKanaType Or
                              CompareOptions.IgnoreWidth
                                If proncompare.IndexOf(ValeA010文字, str, proopt) >= 0 Then
                                    ' When an alternative contains numbers, the text must also
                                    ' contain one of those numbers as extracted by the helper, not
                                    ' just the substring. For example, if the helper gives 100 for
                                    ' the keyword and only 1000 for the text, the substring hit on
                                    ' "100" is rejected and the next alternative is tried.
                                    Dim 検索キーワードの中の数値のみ As List(Of Decimal) = viewModel_Kensaku.文字列の中の数値のみを数値として取り出す(str)
                                    If 検索キーワードの中の数値のみ.Count > 0 Then
                                        For Each a In viewModel_Kensaku.文字列の中の数値のみを数値として取り出す(ValeA010文字)
                                            If 検索キーワードの中の数値のみ.Contains(a) Then
                                                'AND検索単語を含む数値があれば貫通
                                                blnIsExist = True
                                                Exit For
                                            End If
                                        Next

                                    Else
                                        blnIsExist = True
                                    End If
                                    If Not blnIsExist Then
                                        '数値込み文字列が含まれていないか
                                        Continue For
                                    End If
                                    Exit For
                                Else
                                    blnIsExist = False
                                End If
                            Next
                        End If

                        ' A failed token stops the loop, and the method returns False.
                        If Not blnIsExist Then
                            Exit For
                        End If
                    Else
                        '全角スペースが２個上げられてくる場合の対応
                    End If
                Next
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try

        Return blnIsExist
    End Function

    ''' <summary>
    ''' Gives a priority from the first dic階層 entry, in enumeration order, whose key, after all
    ''' half- and full-width spaces are removed and it is made full-width, is a prefix of the
    ''' equally normalised name. The entry's value is added 0.5 unless str単価種類 starts with the first
    ''' three characters of the raw key. For example, key "ABCD" with value 2 and name "ABCD-1"
    ''' gives 2 when 単価種類 is "ABCx" and 2.5 otherwise. True means no exception occurred; it is
    ''' returned even when nothing matched and dec検索優先度 is left unchanged.
    ''' </summary>
    Public Function HK_階層による優先度付与(ByVal dic階層 As Dictionary(Of String, Integer), ByVal str検索階層名 As String, ByRef dec検索優先度 As Decimal, ByVal str単価種類 As String) As Boolean
        Try

            For Each kvp As KeyValuePair(Of String, Integer) In dic階層
                Dim strK As String = Replace(kvp.Key.Trim, "　", " ")
                strK = Replace(strK, " ", "")
                str検索階層名 = Replace(str検索階層名.Trim, "　", " ")
                str検索階層名 = Replace(str検索階層名, " ", "")

                If IsNothing(strK) Then strK = ""
                If IsNothing(str検索階層名) Then str検索階層名 = ""
                If StrConv(str検索階層名, vbWide).StartsWith(StrConv(strK, vbWide)) Then
                    dec検索優先度 = kvp.Value
                    If Not String.IsNullOrWhiteSpace(str単価種類) AndAlso
                     str単価種類.StartsWith(Strings.Left(kvp.Key, 3)) Then
                    Else
                        dec検索優先度 += 0.5
                    End If

                    Exit For
                End If
            Next
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds a display row from a model. DicItiran on the model itself is normalised first, and
    ''' most fields are read from it as parameters. ResourceName is "BS" for IDs starting with "B3"
    ''' and otherwise the Kubun. A Kubun "B" row without display permission is then overridden to
    ''' "BP", so ID "B301" with Kubun "B" and 表示権限 False gives "BP". On an exception the method
    ''' returns Nothing.
    ''' </summary>
    Public Overridable Function KensakuTaisyoMeisai_Model_To_Row_Select_検索結果(ByVal row_KensakuTaisyoMeisai_Model As KensakuTaisyoMeisai_Model) As Row_Select_検索結果
        Try

            Dim row_検索結果 = New Row_Select_検索結果
            ' This local shadows the class field of the same name within this method.
            Dim skData As New ObraNex.DalviLin

            ' A Nothing DicItiran becomes "" before conversion, and the converted value is stored
            ' back on the model.
            If IsNothing(row_KensakuTaisyoMeisai_Model.DicItiran) Then row_KensakuTaisyoMeisai_Model.DicItiran = ""
            row_KensakuTaisyoMeisai_Model.DicItiran = skData.KeywordHenkanToKey(row_KensakuTaisyoMeisai_Model.DicItiran)

            row_検索結果.bln金入りDB検索結果 = 金入りDBからの検索結果か否か(row_KensakuTaisyoMeisai_Model)

            row_検索結果.階層名 = skData.PrmGet(row_KensakuTaisyoMeisai_Model.DicItiran, "階層")

            row_検索結果.Kaisou_ID = row_KensakuTaisyoMeisai_Model.L001
            row_検索結果.Kaisou_ParentID = row_KensakuTaisyoMeisai_Model.L002
            row_検索結果.Kaisou_HyoujyunUser = row_KensakuTaisyoMeisai_Model.A007
            Dim Name名称2 As String = ""
            Dim strkyokakuMemo As String = ""

            row_検索結果.ID = row_KensakuTaisyoMeisai_Model.A010
            row_検索結果.Kubun = row_KensakuTaisyoMeisai_Model.A006
            If row_検索結果.ID.StartsWith("B3") Then
                row_検索結果.ResourceName = "BS"  '体系
            Else
                row_検索結果.ResourceName = row_検索結果.Kubun
            End If
            row_検索結果.表示権限 = row_KensakuTaisyoMeisai_Model.表示権限
            If row_検索結果.表示権限 = False AndAlso row_検索結果.Kubun = "B" Then
                row_検索結果.ResourceName = "BP"  '部分体系
            End If
            row_検索結果.HyoujyunUser = row_KensakuTaisyoMeisai_Model.A007
            row_検索結果.Type = row_KensakuTaisyoMeisai_Model.A008
            row_検索結果.Bikou = row_KensakuTaisyoMeisai_Model.DicItiran

            Name名称2 = skData.PrmGet(row_KensakuTaisyoMeisai_Model.DicItiran, "名称")
            ' If the 名称 value itself carries a 名称 parameter, the inner value is used. 規格 on the
            ' next lines is handled the same way.
            If (Not String.IsNullOrWhiteSpace(skData.PrmGet(Name名称2, "名称"))) Then Name名称2 = skData.PrmGet(Name名称2, "名称")
            strkyokakuMemo = skData.PrmGet(row_KensakuTaisyoMeisai_Model.DicItiran, "規格")
            If (Not String.IsNullOrWhiteSpace(skData.PrmGet(strkyokakuMemo, "規格"))) Then strkyokakuMemo = skData.PrmGet(strkyokakuMemo, "規格")
            ' Name is always 名称 + CRLF + 規格, even when 規格 is empty. The [改行] and [タブ] markers are
            ' then turned into real CRLF and tab characters.
            row_検索結果.Name = Name名称2 + vbCrLf + strkyokakuMemo
            row_検索結果.Name = row_検索結果.Name.Replace("[改行]", vbCrLf).Replace("[タブ]", vbTab)

            row_検索結果.単位 = skData.PrmGet(row_KensakuTaisyoMeisai_Model.DicItiran, "単位")
            row_検索結果.単価コード = skData.PrmGet(row_KensakuTaisyoMeisai_Model.DicItiran, "コード")
            ' A blank parameter code falls back to the row ID, so 単価コード is never blank when ID is
            ' set.
            If String.IsNullOrWhiteSpace(row_検索結果.単価コード) Then row_検索結果.単価コード = row_検索結果.ID
            row_検索結果.ポイント = row_KensakuTaisyoMeisai_Model.ポイント
            row_検索結果.Memo = row_KensakuTaisyoMeisai_Model.予備2

            ' obj points at the row itself.
            row_検索結果.obj = row_検索結果
            Return row_検索結果
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' True only when L000, L001 and L002 all equal the string "-1". All three are compared,
    ''' because And does not short-circuit.
    ''' </summary>
    Protected Function 金入りDBからの検索結果か否か(ByVal row_KensakuTaisyoMeisai_Model As KensakuTaisyoMeisai_Model) As Boolean
        If row_KensakuTaisyoMeisai_Model.L000 = "-1" And
                row_KensakuTaisyoMeisai_Model.L001 = "-1" And
                row_KensakuTaisyoMeisai_Model.L002 = "-1" Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' When the check says it is needed, runs the T116 search-data update. On success it marks the
    ''' control row (設計書No 0, カウントNo 7, 1997-01-01 to 2099-12-31) as done in M900_M_予備1 and saves
    ''' the dataset. It returns True in every case, including failure or an exception.
    ''' </summary>
    Public Function Update_HK検索用データ() As Boolean
        Try
            If checkHK検索用データを更新するか否か() = True Then


                Dim dm_hyou As New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
                Dim blnUpdate結果 = dm_hyou.ADO_Update_T116_検索用データ()

                If blnUpdate結果 Then

                    Dim ds_hyou = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
                    Dim rowT116 = ds_hyou.T116.Where(Function(c) c.L000_設計書No = 0 And
                                        c.L001_カウントNo = 7 And
                                        c.D000_運用開始年月 = #01/01/1997# And
                                        c.D001_有効終了年月 = #12/31/2099#).FirstOrDefault

                    If rowT116 IsNot Nothing Then
                        Dim skd As New ObraNex.DalviLin
                        If rowT116.IsM900_M_予備1Null Then
                            ' A null column gets the literal parameter string. An existing one has
                            ' the flag set through PrmSet and trimmed.
                            rowT116.M900_M_予備1 = "検索用データセット済み=True;"
                        Else
                            rowT116.M900_M_予備1 = Trim(skd.PrmSet(rowT116.M900_M_予備1, "検索用データセット済み=True"))
                        End If
                    End If
                    dm_hyou.T116_Update(ds_hyou)
                End If
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Looks for the control row in the cached dataset and fills it from the database when it is
    ''' absent; with no row at all, it answers False. The flag "True" gives False. Any other value,
    ''' including "False", blank or a null column, gives True. An exception gives False.
    ''' </summary>
    Private Function checkHK検索用データを更新するか否か() As Boolean

        Try
            Dim ds_hyou As DataSet_Hyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
            Dim dm_hyou = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
            Dim rowT116 = ds_hyou.T116.Where(Function(c) c.L000_設計書No = 0 And
                        c.L001_カウントNo = 7 And
                        c.D000_運用開始年月 = #01/01/1997# And
                        c.D001_有効終了年月 = #12/31/2099#).FirstOrDefault
            If rowT116 Is Nothing Then
                dm_hyou.T116_FillBy_L000_L001_D000_D001(ds_hyou, 0, 7, #01/01/1997#, #12/31/2099#, False)
                rowT116 = ds_hyou.T116.Where(Function(c) c.L000_設計書No = 0 And
                        c.L001_カウントNo = 7 And
                        c.D000_運用開始年月 = #01/01/1997# And
                        c.D001_有効終了年月 = #12/31/2099#).FirstOrDefault
                If rowT116 Is Nothing Then
                    Return False
                End If
            End If

            If rowT116.IsM900_M_予備1Null Then
            Else
                Dim pSkData As New ObraNex.DalviLin
                Dim str検索用データセット済み = Trim(pSkData.PrmGet(rowT116.M900_M_予備1, "検索用データセット済み"))
                Select Case str検索用データセット済み
                    Case "True"
                        Return False
                    Case "False"
                End Select
            End If
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Fills T114 and T154 into the shared dataset. True means both fills completed without an
    ''' exception.
    ''' </summary>
    Public Function getItemsSource() As Boolean
        Try
            Dim ds_hyou = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
            Dim dm_hyou = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
            dm_hyou.T114_Fill(ds_hyou)
            dm_hyou.T154_Fill(ds_hyou)
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Filters T116 detail rows (L004 = 1, non-null M900, date inside the row's span) by the 名称_規格
    ''' keyword. Keywords are separated by spaces and ANDed; each keyword's comma-separated
    ''' alternatives are ORed, ignoring case, kana type and width. The result is capped at 10000
    ''' rows. More than 11 alternatives shows a message and returns Nothing. An exception gives an
    ''' empty list.
    ''' </summary>
    Public Function search基礎単価_Dataset_Linq(ByVal strインデックスキー用キーワード As String,
                                          ByVal dic検索キーワード As Dictionary(Of String, String),
                                          ByVal dte歩掛年月日 As Date) As List(Of Row_Select_Base)
        Try
            Dim set_res = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
            Dim rows = From row1 As DataSet_Hyoujyun.T116Row In set_res.T116 Where
                                          row1.L004_0階層1明細 = 1 AndAlso
                                          Not row1.IsM900_M_予備1Null() AndAlso
                                          row1.D000_運用開始年月 <= dte歩掛年月日 And
                                          dte歩掛年月日 <= row1.D001_有効終了年月
            Dim lst結果_Rows As New List(Of Row_Select_Base)
            Dim sd As New ObraNex.DalviLin
            For Each row1 As DataSet_Hyoujyun.T116Row In rows
                Dim row2 As New Row_Select_Base
                row2.Kaisou_ID = sd.PrmGet(row1.M900_M_予備1, "階層")
                row2.ID = row1.A010_基礎単価ID
                ' "[:]" markers in 名称_規格 become line breaks, and keywords are matched against this
                ' text.
                row2.Name = sd.PrmGet(row1.M900_M_予備1, "名称_規格").Replace("[:]", vbCrLf)
                row2.Bikou = row1.M900_M_予備1
                lst結果_Rows.Add(row2)
            Next

            '一旦スペースでキーワードを区切りから配列に入れる

            Dim keywords As String = ""
            If dic検索キーワード.ContainsKey("名称_規格") Then
                Dim vmkensaku As New ViewModel_Kensaku
                keywords = vmkensaku.記号除去(dic検索キーワード.Item("名称_規格"))
                keywords = Replace(keywords, "　", " ")
            End If
            ' With no 名称_規格 key, the keyword list is [""]. An empty keyword matches every row, so
            ' all date-valid rows are returned.
            Dim lstKeywords = keywords.Split(" ").ToList

            '類語の自動変換
            Dim data類語チェック As DataSet_Sonota.T400DataTable = TryCast(System.Windows.Application.Current.Properties("dataset_sonota"), DataSet_Sonota).T400
            Dim row類語チェック = data類語チェック.Where(Function(c) c.A000_名称_区分 = "検索_同等キーワード").FirstOrDefault
            Dim dic類語 As New Dictionary(Of String, String)
            If row類語チェック IsNot Nothing AndAlso
            Not String.IsNullOrEmpty(row類語チェック.M900_M_予備1) Then
                ' The synonym row holds lines separated by CR, each "key<TAB>values". A line
                ' without exactly one tab is skipped. A repeated key makes Add throw, and the
                ' method then returns an empty list.
                Dim str_keyvalues = row類語チェック.M900_M_予備1.Split(vbCr)
                For Each str_keyvalues1 In str_keyvalues
                    Dim str_数値 = str_keyvalues1.Split(vbTab)
                    If str_数値.Length = 2 Then
                        dic類語.Add(str_数値(0), str_数値(1))
                    End If
                Next
            End If


            ' Each keyword is lowercased, then gets one extra alternative per synonym value of any
            ' key it contains. For example, "abc" with synonym "b" -> "x,y" becomes "abc,axc,ayc".
            For i = 0 To lstKeywords.Count - 1
                lstKeywords(i) = lstKeywords(i).ToLower
                For Each kltm In dic類語
                    If lstKeywords(i).Contains(kltm.Key) Then
                        Dim lststr = kltm.Value.Split(",")
                        Dim str As String = lstKeywords(i)
                        For Each str4 In lststr
                            lstKeywords(i) = lstKeywords(i) & "," & str.Replace(kltm.Key, str4)
                        Next
                    End If
                Next
            Next

            ' Each keyword adds one Where to the deferred query, so the keywords combine as AND
            ' and the alternatives within each keyword combine as OR.
            Dim rows_結果 = From row_sub6 As Row_Select_Base In lst結果_Rows
            For Each strkey1 As String In lstKeywords
                Dim keywordsP() As String = strkey1.Split(",")
                Dim opt As CompareOptions = CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth
                Dim compInfo As CompareInfo = CultureInfo.CurrentCulture.CompareInfo
                'パラメータ名で絞込
                Select Case keywordsP.Count
                    Case 1
                        rows_結果 = rows_結果.Where(Function(c) compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0)
                    Case 2
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                                 (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0))
                    Case 3
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                                 (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0) Or
                                                 (compInfo.IndexOf(c.Name, keywordsP(2), opt) >= 0))
                    Case 4
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(2), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(3), opt) >= 0))
                    Case 5
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(2), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(3), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(4), opt) >= 0))
                    Case 6
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(2), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(3), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(4), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(5), opt) >= 0))
                    Case 7
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(2), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(3), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(4), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(5), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(6), opt) >= 0))
                    Case 8
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(2), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(3), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(4), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(5), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(6), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(7), opt) >= 0))
                    Case 9
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(2), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(3), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(4), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(5), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(6), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(7), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(8), opt) >= 0))
                    Case 10
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(2), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(3), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(4), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(5), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(6), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(7), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(8), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(9), opt) >= 0))
                    Case 11
                        rows_結果 = rows_結果.Where(Function(c) (compInfo.IndexOf(c.Name, keywordsP(0), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(1), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(2), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(3), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(4), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(5), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(6), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(7), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(8), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(9), opt) >= 0) Or
                                           (compInfo.IndexOf(c.Name, keywordsP(10), opt) >= 0))
                    Case Else
                        ' Only up to 11 alternatives per keyword are handled. Beyond that the user
                        ' sees a message and the caller gets Nothing, not a list.
                        MessageBox.Show("条件式が足りません。 必要条件数：" & keywordsP.Count)
                        Return Nothing
                End Select
            Next
            ' Count runs the deferred query once. More than 10000 matches gives a message and an
            ' empty list, and otherwise ToList runs the query again.
            If rows_結果.Count > 10000 Then
                MessageBox.Show("検索結果が10000件を超えています。 ")
                Return New List(Of Row_Select_Base)
            End If
            lst結果_Rows = rows_結果.ToList
            Return lst結果_Rows
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try
        Return New List(Of Row_Select_Base)
    End Function

    ''' <summary>
    ''' Refreshes T116 for the keyword and date, then returns the LINQ matches keyed "Kaisou_ID-ID"
    ''' with each row's M900 text as value. A repeated key or a Nothing result throws inside the
    ''' try, so the dictionary built so far, possibly empty, is returned.
    ''' </summary>
    Public Function search基礎単価(ByVal str戻り値指定 As String,
                                  ByVal strインデックスキー用キーワード As String,
                                  ByVal dic検索キーワード As Dictionary(Of String, String),
                                  ByVal dte歩掛年月日 As Date) As Dictionary(Of String, String)
        Dim dic_結果 As New Dictionary(Of String, String)
        Dim rows_結果 As Object = Nothing
        Try

            If search基礎単価_Fill(strインデックスキー用キーワード, dte歩掛年月日) Then
                rows_結果 = search基礎単価_Dataset_Linq(strインデックスキー用キーワード, dic検索キーワード, dte歩掛年月日)
                For Each row_結果 In rows_結果
                    If str戻り値指定.Contains("M900") Then
                        Dim strM900 As String = "T116_M900=" & row_結果.Bikou
                    End If
                    dic_結果.Add(row_結果.Kaisou_ID & "-" & row_結果.ID, row_結果.Bikou)
                Next
            End If


        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try
        Return dic_結果
    End Function
    Public Function search基礎単価_Fill(ByVal strインデックスキー用キーワード As String, ByVal dte歩掛年月日 As Date) As Boolean
        Try
            Dim ds_hyou = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
            Dim dm_hyou = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
            ' The keyword is passed with "%" appended, together with L000 0, L004 1 and the same
            ' date for both bounds. True means the fill did not throw.
            dm_hyou.T116_FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001_M900_LIKE(ds_hyou, 0, 1, dte歩掛年月日, dte歩掛年月日, strインデックスキー用キーワード & "%", False)
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function


End Class
