' Builds and caches lists of 検索対象 search targets, and writes the text files they are read from.
' The reader parses an 11-column, tab-separated Shift-JIS file plus a companion "_dic階層.txt" file.
' For a T214 path it instead fills the list from a database query. It stores the list and its
' hierarchy dictionary in Application.Current.Properties under the model name, so later calls
' return the cached list. A merge method places configured extra entries from the parameter-center
' settings after the first int基礎単価T116件数 items. The writer side produces both files from
' KensakuTaisyoMeisai_Model rows in the same column order, so it must run before the reader can
' load them.
Option Strict Off
Option Explicit On

Imports System.Windows
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.SkLog
Imports FenleTra.Common.SkFile
Imports FenleTra.WPF
Imports DalvoNor.Model
Imports FenleTra.ViewModel
Imports System.Data.SqlClient
Imports FenleTra.Common.SkDictionary

Partial Public Class ViewModel_Kensaku

    ''' <summary>
    ''' テキストファイル(T1,56基礎単価.txt・T154一位代価.txt等)をobservableModelに登録してレベルDict作成してKensakuTaisyoMeisai_Modelを返す
    ''' </summary>
    Public Function テキストファイル_To_KensakuTaisyoMeisai_Model(textFilePath As String,
                                   ByRef lst検索対象 As List(Of 検索対象),
                                   検索対象_明細_ModelName As String
                                        ) As Boolean

        Dim SkFile As New FenleTra.Common.SkFile.SkFile
        ' Counts lines read from the text file; it appears in the exception log to locate the
        ' failing row.
        Dim intCount As Integer = 0
        ' Collects step markers (",1", ",2", ",3") so the logged error shows how far the method
        ' got before failing.
        Dim strJ実行 As String = ""

        Try
            strJ実行 = strJ実行 + ",1"
            ' Cache hit: a non-empty list already stored under the model name is handed back
            ' without reading anything. An empty cached list falls through and is rebuilt.
            If System.Windows.Application.Current.Properties.Contains(検索対象_明細_ModelName) AndAlso System.Windows.Application.Current.Properties(検索対象_明細_ModelName).count > 0 Then
                lst検索対象 = DirectCast(System.Windows.Application.Current.Properties(検索対象_明細_ModelName), List(Of 検索対象))

                Return True
            Else
                ' Because the parameter is ByRef, the caller's list reference is replaced, not
                ' cleared.
                lst検索対象 = New List(Of 検索対象)
            End If

            Dim dic階層 As New Dictionary(Of Integer, String)
            ' T214 paths skip the existence check because their data comes from the database
            ' branch below, not from the file.
            If System.IO.File.Exists(textFilePath) = False AndAlso String.IsNullOrWhiteSpace(textFilePath) = False _
            AndAlso textFilePath.Contains("T214") = False Then
                myFilelog.Append("ファイルなし　→" & textFilePath, System.Diagnostics.EventLogEntryType.Warning, 1)
                Return False
            End If

            If textFilePath.Contains("T214") = False Then

                strJ実行 = strJ実行 + ",2"
                Dim dic検索結果ID As New Dictionary(Of String, Integer)
                If Not (myFilelog Is Nothing) Then
                    myFilelog.AppendWithMemoryWorkingSet64("[Text読込開始]" & 検索対象_明細_ModelName & ":" & textFilePath, EventLogEntryType.Information, 110)
                End If

                Dim row_Select_検索キーワード As New Row_Select_検索キーワード
                ' The checks run in sequence, so a later match overwrites an earlier one. For
                ' example, a name containing both T116 and T154 ends with "J".
                If 検索対象_明細_ModelName.Contains("T116") Then
                    row_Select_検索キーワード.マスター区分 = "D"
                End If
                If 検索対象_明細_ModelName.Contains("T156") Then
                    row_Select_検索キーワード.マスター区分 = "B"
                End If
                If 検索対象_明細_ModelName.Contains("T124") Then
                    row_Select_検索キーワード.マスター区分 = "H"
                End If
                If 検索対象_明細_ModelName.Contains("T154") Then
                    row_Select_検索キーワード.マスター区分 = "J"
                End If
                ' Shift-JIS matches the encoding the writer below uses for the same file.
                Using sr As IO.StreamReader = New IO.StreamReader(textFilePath, System.Text.Encoding.GetEncoding("shift_jis"))
                    Dim str読込文字 As String = ""
                    ' The first line is read before the loop and the test comes after the body, so
                    ' each non-Nothing line is processed exactly once.
                    str読込文字 = sr.ReadLine

                    Do
                        intCount = intCount + 1
                        Dim strSplitStr() As String = Split(str読込文字, vbTab)
                        ' Only lines with exactly 11 tab fields, the writer's layout, are used;
                        ' any other line is skipped silently. A row whose parse fails comes back
                        ' as Nothing and is dropped.
                        If strSplitStr.Length = 11 Then
                            Dim new_KensakuTaisyoMeisai_Model As 検索対象
                            new_KensakuTaisyoMeisai_Model = テキストファイル_To_KensakuTaisyoMeisai_Model_set(strSplitStr, intCount)
                            If new_KensakuTaisyoMeisai_Model IsNot Nothing Then
                                lst検索対象.Add(new_KensakuTaisyoMeisai_Model)
                            End If
                        End If
                        str読込文字 = sr.ReadLine
                    Loop Until str読込文字 Is Nothing

                    sr.Close()
                End Using
                ' This count is the boundary that テキストファイル_To_KensakuTaisyoMeisai_Model_追加 uses to
                ' place its extra entries after the file rows.
                If Global_Variable.Program_Kubu >= 19 AndAlso row_Select_検索キーワード.マスター区分 = "D" Then
                    Global_Variable.int基礎単価T116件数 = lst検索対象.Count
                End If

                ' The companion path is built the same way as in
                ' KensakuTaisyoMeisai_Model_To_テキストファイル, so the two files stay paired.
                Dim strdic階層 As String = skData.skReplace(textFilePath, ".txt", "") & "_dic階層.txt"
                Using sr As IO.StreamReader = New IO.StreamReader(strdic階層, System.Text.Encoding.GetEncoding("shift_jis"))
                    Dim str読込文字 As String = ""
                    str読込文字 = sr.ReadLine

                    Do
                        ' The next line must be read before Continue Do, or the same blank line
                        ' would be tested forever.
                        If String.IsNullOrWhiteSpace(str読込文字) Then
                            str読込文字 = sr.ReadLine
                            Continue Do
                        End If

                        Dim strSplitStr() As String = Split(str読込文字, vbTab)
                        ' A malformed line or a repeated id only shows a message. Execution
                        ' continues, so a duplicate key then throws in Add (and a non-numeric id
                        ' throws in CInt), and the outer Catch logs the error and returns False.
                        If strSplitStr.Count <> 2 OrElse dic階層.ContainsKey(CInt(strSplitStr(0))) Then
                            MessageBox.Show("dic階層All　が不正です" & vbCrLf & vbCrLf & strSplitStr.Count & "  " & strSplitStr(0))
                        End If
                        dic階層.Add(CInt(strSplitStr(0)), strSplitStr(1))
                        str読込文字 = sr.ReadLine
                    Loop Until str読込文字 Is Nothing

                    sr.Close()
                End Using

                strJ実行 = strJ実行 + ",3"
            End If

            ' For T214 the path only selects this branch; the rows come from the T214 table of the
            ' shared dataset.
            If Not String.IsNullOrWhiteSpace(textFilePath) AndAlso textFilePath.Contains("T214") Then
                ' 歩掛検索

                Dim Data_Ser_T214 As New DataManager_User(Global_Variable.CS_User) ' SQLに接続
                Dim DS_User As New DataSet_User ' 歩掛設定マスター
                ' The query fills the dataset shared under "dataset_user", so its T214 table is
                ' cleared after use below.
                DS_User = DirectCast(System.Windows.Application.Current.Properties("dataset_user"), DataSet_User)

                Dim d検索年月 As Date
                Dim str検索年月 As String
                ' The search date defaults to now and is replaced by the 歩掛年月 setting only when
                ' that value parses as a date.
                d検索年月 = DateTime.Now
                str検索年月 = d検索年月.ToString
                If Me._dic設定.ContainsKey("歩掛年月") Then
                    If IsDate(_dic設定("歩掛年月")) Then
                        str検索年月 = _dic設定("歩掛年月")
                    End If

                End If

                ' The fill is retried once with the same arguments. A second failure propagates to
                ' the outer Catch and the method returns False.
                Try
                    Data_Ser_T214.T214_FillBy_D000_OVER_D001_UNDER_I010(DS_User, CDate(str検索年月), CDate(str検索年月), 0)
                Catch ex As Exception
                    Data_Ser_T214.T214_FillBy_D000_OVER_D001_UNDER_I010(DS_User, CDate(str検索年月), CDate(str検索年月), 0)
                End Try

                lst検索対象.Clear()

                For Each DR_User As DataSet_User.T214Row In DS_User.T214
                    Dim new_検索対象 As New 検索対象
                    new_検索対象.A010 = DR_User.A004_基礎単価標準ID
                    new_検索対象.D000 = DR_User.D000_運用開始年月
                    new_検索対象.D001 = DR_User.D001_有効終了年月
                    If DR_User.IsM900_M_予備1Null Then
                        new_検索対象.M900 = ""
                    Else
                        new_検索対象.M900 = DR_User.M900_M_予備1
                    End If
                    ' The first three characters of A000 are stored under A6_7_8, the same key the
                    ' text reader fills from columns 4 to 6.
                    If DR_User.A000_基礎単価カウントID.Length > 3 Then
                        new_検索対象.M900 = skData.PrmSet(new_検索対象.M900, "A6_7_8=" & DR_User.A000_基礎単価カウントID.Substring(0, 3))
                    End If

                    ' pdfコード is taken from the "コード" parameter already in M900, or from its
                    ' absence.
                    new_検索対象.pdfコード = skData.PrmGet(new_検索対象.M900, "コード")

                    Dim str単位 As String = ""
                    Dim str名称 As String = ""
                    Dim str規格 As String = ""
                    If DR_User.IsA011_名称Null Then
                        str名称 = ""
                    Else
                        ' "=" and ";" are replaced with markers because 名称 and 規格 are stored
                        ' inside the key=value;… parameter string M900, where raw separators would
                        ' split the value.
                        str名称 = skData.skReplace(DR_User.A011_名称, "=", "[イコール]")
                        str名称 = skData.skReplace(str名称, ";", "[セミコロン]")

                    End If
                    If DR_User.IsA012_規格Null Then
                        str規格 = ""
                    Else
                        str規格 = skData.skReplace(DR_User.A012_規格, "=", "[イコール]")
                        str規格 = skData.skReplace(str規格, ";", "[セミコロン]")

                    End If

                    If DR_User.IsA014_単位Null Then
                        str単位 = ""
                    Else
                        str単位 = DR_User.A014_単位
                    End If

                    new_検索対象.M900 = skData.PrmSet(new_検索対象.M900, "単位=" & str単位)

                    new_検索対象.単位 = str単位

                    Dim row_Select_検索キーワード As New Row_Select_検索キーワード
                    row_Select_検索キーワード.マスター区分 = "DZ"

                    ' Name and spec are joined with "[:]" and saved unmodified into M900 before
                    ' the search-keyword rewriting is applied to the copy kept in 名称.
                    Dim 名称_規格 As String = str名称 & "[:]" & str規格
                    new_検索対象.M900 = skData.PrmSet(new_検索対象.M900, "名称_規格=" & 名称_規格)
                    名称_規格 = set同等検索キーワード(名称_規格, row_Select_検索キーワード)
                    名称_規格 = skData.skReplace(名称_規格, "-", " ")

                    new_検索対象.名称 = StrConv(名称_規格, vbNarrow)
                    lst検索対象.Add(new_検索対象)
                Next
                ' Clears the shared table so the copied rows do not linger in the application-wide
                ' dataset.
                DS_User.T214.Clear()

            End If

            ' Only a non-empty result is cached, so an empty load returns False and the next call
            ' tries again. For T214 the dictionary stored under the "_dic階層" key is empty.
            If lst検索対象.Count > 0 Then
                If System.Windows.Application.Current.Properties.Contains(検索対象_明細_ModelName) Then
                    System.Windows.Application.Current.Properties(検索対象_明細_ModelName) = lst検索対象
                Else
                    System.Windows.Application.Current.Properties.Add(検索対象_明細_ModelName, lst検索対象)
                End If
                If System.Windows.Application.Current.Properties.Contains(検索対象_明細_ModelName & "_dic階層") Then
                    System.Windows.Application.Current.Properties(検索対象_明細_ModelName & "_dic階層") = dic階層
                Else
                    System.Windows.Application.Current.Properties.Add(検索対象_明細_ModelName & "_dic階層", dic階層)
                End If

                If Not (myFilelog Is Nothing) Then
                    myFilelog.AppendWithMemoryWorkingSet64("[Text読込終了]" & 検索対象_明細_ModelName & ":" & textFilePath, EventLogEntryType.Information, 110)
                End If

                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            ' The log includes intCount and the step markers so the failing row and stage can be
            ' found.
            Call myEventlog.WriteEntry(exp.Message & vbCrLf & exp.StackTrace & vbCrLf & "Count=" & intCount & "  実行：" & strJ実行 + "", EventLogEntryType.Warning, 1)
            Call myFilelog.Append(exp.Message & vbCrLf & exp.StackTrace & vbCrLf & "Count=" & intCount & "  実行：" & strJ実行 + "", EventLogEntryType.Warning, 1)
            Return False
        Finally

        End Try

    End Function

    ''' <summary>
    ''' テキストファイルの1行(タブ区切り11項目)から検索対象を作成する
    ''' </summary>
    Private Function テキストファイル_To_KensakuTaisyoMeisai_Model_set(aryStringLine As String(), intcnt As Integer) As 検索対象
        Try
            Dim new_検索対象 As New 検索対象
            ' Each of the 11 columns is addressed by position, in the same order the writer emits
            ' them.
            If aryStringLine.Length = 11 Then
                Dim intParse As Integer
                ' L001 and L002 are set only when the column is an integer; otherwise they keep
                ' the object's default.
                If Integer.TryParse(aryStringLine(0), intParse) Then
                    new_検索対象.L001 = CInt(aryStringLine(0))
                End If
                If Integer.TryParse(aryStringLine(1), intParse) Then
                    new_検索対象.L002 = CInt(aryStringLine(1))
                End If
                ' An unparsable date throws, so the Catch returns Nothing and the caller drops the
                ' line.
                new_検索対象.D000 = CDate(aryStringLine(2))
                new_検索対象.D001 = CDate(aryStringLine(3))
                new_検索対象.A010 = aryStringLine(7)
                new_検索対象.名称 = aryStringLine(8)

                Dim str名称 As String = ""
                Dim strコード As String
                ' Words are kept only if " " + word is not already in the result, compared
                ' case-insensitively. The check is a substring match. For example, "X ABC AB"
                ' gives "X ABC " because " AB" is found inside " ABC". The first word is never
                ' matched because it has no leading space. The result keeps a trailing space.
                For Each str単語 As String In Split(new_検索対象.名称, " ")
                    If Not String.IsNullOrWhiteSpace(str単語) AndAlso str名称.IndexOf(" " & str単語, StringComparison.CurrentCultureIgnoreCase) = -1 Then
                        str名称 = str名称 & str単語 & " "
                    End If
                Next
                new_検索対象.名称 = str名称

                ' A6_7_8 is the first character of columns 4, 5 and 6, each padded with a space so
                ' an empty column yields " ". For example, "1", "", "3" gives "1 3".
                new_検索対象.M900 = aryStringLine(9) & ";A6_7_8=" &
                                    (aryStringLine(4) & " ").Substring(0, 1) &
                                    (aryStringLine(5) & " ").Substring(0, 1) &
                                    (aryStringLine(6) & " ").Substring(0, 1)

                ' Column 10 is trimmed, the listed code values are blanked, and the result is
                ' upper-cased into pdfコード.
                strコード = aryStringLine(10).Trim
                If Not String.IsNullOrEmpty(strコード) Then
                    If strコード = "広島市" OrElse
                       strコード = "広島市市場単価" OrElse
                       strコード = "広島市施工P材料" OrElse
                       strコード = "広島市下水" OrElse
                       strコード = "広島市下水市場単価" OrElse
                       strコード = "広島市土木" OrElse
                       strコード = "広島市水道" Then
                        strコード = ""
                    End If
                End If
                new_検索対象.pdfコード = strコード.ToUpper
            End If
            Return new_検索対象
        Catch exp As Exception
            Call myEventlog.WriteEntry(exp.Message & vbCrLf & exp.StackTrace & vbCrLf & "Count=" & intcnt & "  実行：" & exp.ToString + "", EventLogEntryType.Warning, 1)
            Call myFilelog.Append(exp.Message & vbCrLf & exp.StackTrace & vbCrLf & "Count=" & intcnt & "  実行：" & exp.ToString + "", EventLogEntryType.Warning, 1)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' 検索キーワード追加キーワード　を適用したItem等を登録する。
    ''' </summary>
    Public Function テキストファイル_To_KensakuTaisyoMeisai_Model_追加(
                                    Row_Select_検索キーワード1 As Row_Select_検索キーワード,
                                    ByRef lst検索対象 As List(Of 検索対象),
                                    int基礎単価T116件数 As Integer
                                            ) As Boolean
        Try
            Dim str削除発注者 = ""
            Dim str追加発注者 = ""

            ' The shared Global_Variable is reloaded from the application properties under
            ' "variable" before its settings are read.
            Me.Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Global_Variable)

            If Not IsNothing(Global_Variable) AndAlso Global_Variable.dicパラメータセンタ_優先順.Count > 0 Then
                Dim dic_基礎単価T_機能設定 As New Dictionary(Of String, Object)
                If TypeOf Global_Variable.dicパラメータセンタ_優先順 Is Dictionary(Of String, Object) Then
                    dic_基礎単価T_機能設定 = Global_Variable.dicパラメータセンタ_優先順

                    ' Reads the extra-entry setting string, defaulting to "" so a missing setting
                    ' skips the parsing below.
                    Dim str県単価名称規格追加機能 = skDic.valueGet2(dic_基礎単価T_機能設定, _
                           "基礎単価機能設定[,]HK対応県単価名称規格追加機能", "")

                    If Not String.IsNullOrWhiteSpace(str県単価名称規格追加機能) Then
                        ' Segments are separated by "|". The first segment supplies the attribute
                        ' names that ParameterCenter値取出 uses to find each field in every segment.
                        Dim aryPipeSplit() As String = Split(str県単価名称規格追加機能, "|")
                        Dim ary属性名() As String = skData.ParameterCenter属性名配列(aryPipeSplit(0))
                        For Each strLineWork As String In aryPipeSplit
                            If String.IsNullOrWhiteSpace(strLineWork) Then
                                Continue For
                            End If
                            strLineWork = skData.Delimita_Keyword_Nrrow(strLineWork)
                            strLineWork = skData.KeywordHenkanToKey(strLineWork)
                            Dim str削除 As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "削除")
                            Dim str発注者コード As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "発注者コード")

                            Dim str標準コード As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "標準コード")
                            Dim str発注者名 As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "発注者名")

                            Dim str名称 As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "名称")
                            Dim str規格 As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "規格")
                            Dim str単位 As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "単位")
                            Dim strA6_7_8 As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "A6_7_8")
                            Dim 適用開始 As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "適用開始")
                            Dim 適用終了 As String = skData.ParameterCenter値取出(strLineWork, ary属性名, "適用終了")

                            ' Only entries with a 標準コード go on. The date and blank-field checks
                            ' only warn and do not skip the entry.
                            If Not String.IsNullOrWhiteSpace(str標準コード) Then
                                If Not IsDate(適用開始) Then
                                    MessageBox.Show("適用開始日又は適用終了日が不正です。" & vbCrLf & _
                                                       "システム環境設定の「基礎単価機能設定タブ」HK対応県単価名称規格追加機　項目を確認してください。" & vbCrLf & _
                                                       strLineWork)
                                End If
                                If String.IsNullOrWhiteSpace(str標準コード) OrElse String.IsNullOrWhiteSpace(str名称) OrElse String.IsNullOrWhiteSpace(str単位) OrElse String.IsNullOrWhiteSpace(strA6_7_8) Then
                                    MessageBox.Show("コード　又は　名称　又は　単位　又は　A6_7_8　が空白です。" & vbCrLf & _
                                                       "システム環境設定の「基礎単価機能設定タブ」HK対応県単価名称規格追加機　項目を確認してください。" & vbCrLf & _
                                                       strLineWork)

                                End If

                                ' An entry marked "削除" goes to the delete list and any other entry
                                ' goes to the add list. Each entry is nine fields joined by "[,]",
                                ' and entries are separated by CRLF. A6_7_8 is padded and cut to
                                ' three characters, so "12" becomes "12 ".
                                If str削除.Trim = "削除" Then
                                    If Not String.IsNullOrWhiteSpace(str削除発注者) Then
                                        str削除発注者 = str削除発注者 & vbCrLf
                                    End If
                                    str削除発注者 = str削除発注者 & str発注者コード & "[,]" &
                                                                   str標準コード & "[,]" &
                                                                   str発注者名 & "[,]" &
                                                                   str名称 & "[,]" &
                                                                   str規格 & "[,]" &
                                                                   str単位 & "[,]" &
                                                                   (strA6_7_8 & "    ").Substring(0, 3) & "[,]" &
                                                                   適用開始 & "[,]" &
                                                                   適用終了
                                Else
                                    If Not String.IsNullOrWhiteSpace(str追加発注者) Then
                                        str追加発注者 = str追加発注者 & vbCrLf
                                    End If
                                    str追加発注者 = str追加発注者 & str発注者コード & "[,]" &
                                                                   str標準コード & "[,]" &
                                                                   str発注者名 & "[,]" &
                                                                   str名称 & "[,]" &
                                                                   str規格 & "[,]" &
                                                                   str単位 & "[,]" &
                                                                   (strA6_7_8 & "    ").Substring(0, 3) & "[,]" &
                                                                   適用開始 & "[,]" &
                                                                   適用終了
                                End If
                            End If
                        Next

                    End If
                End If
            End If

            Dim data_発注者名称規格 As New Data_発注者名称規格
            Dim select_行番号 As String = ""

            ' The add list that is merged below is the value returned by 発注者名称規格_基礎単価, not the
            ' text built above.
            str追加発注者 = data_発注者名称規格.発注者名称規格_基礎単価(str追加発注者, select_行番号)

            Dim lstCount = lst検索対象.Count
            Dim int追加cnt As Integer = 0
            If Not String.IsNullOrWhiteSpace(str追加発注者) Then
                ' An add entry is dropped when any delete entry equals it after trimming. The
                ' whole serialized line is compared, so all nine fields must match.
                For Each str追加発注者1 In Split(str追加発注者, vbCrLf)
                    Dim bln退避 As Boolean = False
                    If Not String.IsNullOrWhiteSpace(str削除発注者) Then
                        For Each str削除発注者1 In Split(str削除発注者, vbCrLf)
                            If str追加発注者1.Trim = str削除発注者1.Trim Then
                                bln退避 = True
                            End If
                        Next
                    End If


                    ' Only lines that split into exactly nine "[,]" fields are used.
                    If bln退避 = False AndAlso
                        Not String.IsNullOrWhiteSpace(str追加発注者1) AndAlso
                        Split(str追加発注者1, "[,]").Count = 9 Then
                        Dim arySplitStr() As String = Split(str追加発注者1, "[,]")
                        Dim 発注者コード As String = arySplitStr(0)
                        Dim 標準コード As String = arySplitStr(1)
                        ' Only entries whose 標準コード starts with the given マスター区分 are added; for
                        ' example, with "D", a code starting "D" qualifies.
                        If Not String.IsNullOrWhiteSpace(標準コード) AndAlso 標準コード.StartsWith(Row_Select_検索キーワード1.マスター区分) Then
                            Dim 名称_規格 As String = arySplitStr(3) & "[:]" & arySplitStr(4)
                            ' Builds M900 with 階層 set to the 発注者名 field, plus 名称_規格, 単位 and A6_7_8
                            ' in key=value;… form.
                            Dim str階層 As String = "階層=" & arySplitStr(2) & ";" &
                                                           "名称_規格=" & 名称_規格 & ";" &
                                                           "単位=" & arySplitStr(5) & ";" &
                                                           "A6_7_8=" & arySplitStr(6)

                            If Not String.IsNullOrWhiteSpace(発注者コード) Then
                                str階層 = skData.PrmSet(str階層, "コード=" & 発注者コード)
                            End If

                            Dim 適用開始 As String = arySplitStr(7)
                            Dim 適用終了 As String = arySplitStr(8)
                            Dim 単位 As String = arySplitStr(5)

                            Dim new_KensakuTaisyoMeisai_Model As New 検索対象

                            名称_規格 = set同等検索キーワード(名称_規格, Row_Select_検索キーワード1)
                            名称_規格 = 追加同等キーワード(名称_規格, Row_Select_検索キーワード1)

                            new_KensakuTaisyoMeisai_Model.名称 = 名称_規格
                            new_KensakuTaisyoMeisai_Model.A010 = 標準コード
                            new_KensakuTaisyoMeisai_Model.M900 = str階層
                            ' An unparsable date throws here. The merge stops, the Catch returns
                            ' False, and the list is left partly updated.
                            new_KensakuTaisyoMeisai_Model.D000 = CDate(適用開始)
                            new_KensakuTaisyoMeisai_Model.D001 = CDate(適用終了)
                            ' L000 to L002 set to -1 mark the entry as added, not as a text-file
                            ' row.
                            new_KensakuTaisyoMeisai_Model.L000 = -1
                            new_KensakuTaisyoMeisai_Model.L001 = -1
                            new_KensakuTaisyoMeisai_Model.L002 = -1
                            new_KensakuTaisyoMeisai_Model.単位 = 単位
                            new_KensakuTaisyoMeisai_Model.pdfコード = 発注者コード

                            ' Added entries fill the slots from int基礎単価T116件数 onward, overwriting
                            ' entries from an earlier merge, and are appended once past the end.
                            ' For example, with a boundary of 100, a list of 103 and two
                            ' additions, slots 100 and 101 are overwritten and the trim then
                            ' removes the last item.
                            If lstCount > (int基礎単価T116件数 + int追加cnt) Then
                                lst検索対象(int基礎単価T116件数 + int追加cnt) = new_KensakuTaisyoMeisai_Model
                            Else
                                lst検索対象.Add(new_KensakuTaisyoMeisai_Model)
                            End If

                            int追加cnt = int追加cnt + 1
                        End If

                    End If
                Next

                ' This trim runs only when there was add text, so with no additions, entries from
                ' an earlier merge remain.
                Dim lstCount2 = int基礎単価T116件数 + int追加cnt
                For i = 1 To (lst検索対象.Count - lstCount2)
                    lst検索対象.RemoveAt(lst検索対象.Count - 1)
                Next

            End If

            Return True
        Catch exp As Exception
            Call myEventlog.WriteEntry(exp.Message, EventLogEntryType.Warning, 1)
            Call myFilelog.Append(exp.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Modelをテキストファイル出力
    ''' </summary>
    ''' <param name="textFilePath">T156KihonTanka.txt・T157Etc.txtのフルパス</param>
    Public Function KensakuTaisyoMeisai_Model_To_テキストファイル(
                                    textFilePath As String,
                                    lstKensakuTaisyoMeisai_Model As List(Of KensakuTaisyoMeisai_Model),
                                    str区分 As String
                                    ) As Boolean
        Try
            ' An empty list returns False and writes neither file, so existing files keep their
            ' contents.
            If lstKensakuTaisyoMeisai_Model.Count > 0 Then
                Dim sw As New IO.StreamWriter(textFilePath, False, System.Text.Encoding.GetEncoding("shift_jis"))
                ' Next hierarchy id. It is passed ByRef with dic階層 so ids keep rising across all
                ' rows.
                Dim int階層 As Integer = 0

                ' Maps "depth_segment" to the id assigned to it.
                Dim dic階層 As New Dictionary(Of String, Integer)
                For Each KensakuTaisyoMeisai_Model1 As KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai_Model
                    Call テキストファイル_行書出し(sw, KensakuTaisyoMeisai_Model1, str区分, dic階層, int階層)
                Next
                sw.Close()

                ' The dictionary is inverted to id → key for the companion file. Ids are assigned
                ' uniquely, so the reader's duplicate-id check passes.
                Dim dic階層All As New Dictionary(Of Integer, String)
                For Each KeyValuePair As KeyValuePair(Of String, Integer) In dic階層
                    dic階層All.Add(KeyValuePair.Value, KeyValuePair.Key)
                Next

                Dim strdic階層 As String = skData.skReplace(textFilePath, ".txt", "") & "_dic階層.txt"
                Using sw2 As New IO.StreamWriter(strdic階層, False, System.Text.Encoding.GetEncoding("shift_jis"))
                    For Each KeyValuePair As KeyValuePair(Of Integer, String) In dic階層All
                        ' Each line is id TAB key, the two-field form the reader requires with an
                        ' integer first field.
                        sw2.Write(KeyValuePair.Key & vbTab & KeyValuePair.Value & System.Environment.NewLine)
                    Next
                    sw2.Close()
                End Using

                Return True
            Else
                Return False
            End If
        Catch exp As Exception
            myEventlog.WriteEntry(exp.Message, EventLogEntryType.Warning, 1)
            Call myFilelog.Append(exp.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Writes one model as an 11-column line, replacing each 階層 segment with a numeric id shared
    ''' across rows. It mutates the caller's M900 and 名称.
    ''' </summary>
    Public Function テキストファイル_行書出し(ByRef sw As IO.StreamWriter,
                               new_KensakuTaisyoMeisai_Model As KensakuTaisyoMeisai_Model,
                               str区分 As String,
                               ByRef dic階層All As Dictionary(Of String, Integer),
                               ByRef int階層 As Integer
                                    ) As Boolean
        Try

            ' A row with a blank 名称 is not written, yet the method still returns True.
            If Not String.IsNullOrWhiteSpace(new_KensakuTaisyoMeisai_Model.名称) Then
                Dim ary階層str As String = skData.PrmGet(new_KensakuTaisyoMeisai_Model.M900, "階層")
                Dim ary階層() As String = Split(ary階層str, ",")

                Dim int階層毎 As Integer = 0
                Dim str階層 As String = ""
                ' Segments are keyed by depth, so equal text at different depths gets different
                ' ids. For example, a first row "A,B" gives "0,1," and a second row "A,C" gives
                ' "0,2,".
                For Each str階層毎 As String In ary階層
                    If dic階層All.ContainsKey(int階層毎 & "_" & str階層毎) Then
                        str階層 = str階層 & dic階層All(int階層毎 & "_" & str階層毎).ToString & ","
                    Else
                        dic階層All.Add(int階層毎 & "_" & str階層毎, int階層)
                        str階層 = str階層 & int階層 & ","
                        int階層 = int階層 + 1
                    End If

                    int階層毎 = int階層毎 + 1
                Next

                ' The written 階層 is the id list with a trailing comma, stored back into the
                ' caller's object.
                new_KensakuTaisyoMeisai_Model.M900 = skData.PrmSet(new_KensakuTaisyoMeisai_Model.M900, "階層=" & str階層)

                ' Narrows to half-width and escapes CRLF and tabs so the name cannot break the
                ' tab-separated line.
                Dim strNarrow As String = StrConv(new_KensakuTaisyoMeisai_Model.名称, vbNarrow).Replace(vbCrLf, "[改行]").Replace(vbTab, "[タブ]")

                Dim row_Select_検索キーワード As New Row_Select_検索キーワード
                row_Select_検索キーワード.マスター区分 = str区分
                ' Only H and J get search-keyword equivalents and have "ｰ" turned into "-".
                ' 追加同等キーワード below applies to every 区分.
                If str区分 = "H" OrElse str区分 = "J" Then '歩掛・一位代価
                    strNarrow = set同等検索キーワード(strNarrow, row_Select_検索キーワード)
                    strNarrow = StrConv(strNarrow, vbNarrow)
                    strNarrow = skData.skReplace(strNarrow, "ｰ", "-")
                End If
                strNarrow = 追加同等キーワード(strNarrow, row_Select_検索キーワード)

                new_KensakuTaisyoMeisai_Model.名称 = strNarrow

                ' CRLF is replaced before lone LF and CR so a Windows newline becomes one marker
                ' instead of two.
                Dim strM900 As String = new_KensakuTaisyoMeisai_Model.M900.Replace(vbCrLf, "[改行]").Replace(vbLf, "[改行]").Replace(vbCr, "[改行]").Replace(vbTab, "[タブ]")
                Dim str名称 As String = strNarrow.Replace(vbCrLf, "[改行]").Replace(vbLf, "[改行]").Replace(vbCr, "[改行]").Replace(vbTab, "[タブ]")

                ' Column order matches the reader: L001, L002, D000, D001, A006, A007, A008, A010,
                ' 名称, M900, pdfコード. Dates go out by default string conversion and come back
                ' through CDate.
                sw.Write(new_KensakuTaisyoMeisai_Model.L001 & vbTab _
                         & new_KensakuTaisyoMeisai_Model.L002 & vbTab _
                         & new_KensakuTaisyoMeisai_Model.D000 & vbTab _
                         & new_KensakuTaisyoMeisai_Model.D001 & vbTab _
                         & new_KensakuTaisyoMeisai_Model.A006 & vbTab _
                         & new_KensakuTaisyoMeisai_Model.A007 & vbTab _
                         & new_KensakuTaisyoMeisai_Model.A008 & vbTab _
                         & new_KensakuTaisyoMeisai_Model.A010 & vbTab _
                         & str名称 & vbTab _
                         & strM900 & vbTab _
                         & new_KensakuTaisyoMeisai_Model.pdfコード.ToUpper _
                         & System.Environment.NewLine)
            End If
            Return True
        Catch exp As Exception
            myEventlog.WriteEntry(exp.Message, EventLogEntryType.Warning, 1)
            Call myFilelog.Append(exp.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

End Class
