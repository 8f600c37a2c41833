' Filters, scores and orders unit-price search candidates for a search keyword, and tests a
' price-table code against the auto-posting lists held in a settings dictionary. Candidates pass
' between two shapes: KensakuTaisyoMeisai_Model, and a lighter 検索対象 that packs the A006–A008 flags
' into its M900 parameter string under "A6_7_8". 絞込_指定階層 converts to 検索対象, applies the hierarchy
' rules and converts back. 絞込_検索結果_置換候補用 then applies point thresholds and bonuses and sorts by
' points. Logs, datasets and shared settings come from Application.Current.Properties when the
' instance is created. The skData helper reads and writes the name=value parameters used
' throughout.
Option Strict Off
Option Explicit On

Imports FenleTra
Imports FenleTra.Common.ObraNex
Imports DalvoNor.Model

Imports System.Globalization
Imports System.Linq
Imports System.Windows

'2022/04/11 

Partial Public Class ViewModel_Kensaku
    'ログ
    Private myEventlog As FenleTra.Common.SkLog.SKEventLog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
    ''' <summary>
    ''' Both log objects are read from application-wide properties. TryCast leaves them Nothing when
    ''' the key is missing or holds another type. Every logging catch block below writes to both of
    ''' them.
    ''' </summary>
    Private myFilelog As FenleTra.Common.SkLog.SKFileLog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)

    Private Global_Protect As SkProtection.SkProtection.SkProtection_GI = TryCast(Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)
    Private Global_CultureInfo As CultureInfo = TryCast(Application.Current.Properties("ci"), CultureInfo)
    Private Global_Variable As Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)

    ''' <summary>
    ''' The datasets are looked up by key at construction, so this instance holds whatever objects
    ''' the application stored under those keys at that moment.
    ''' </summary>
    Public _dsSekkeisyo As DataSet_Sekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)
    Protected _ds_Hyoujyun As DataSet_Hyoujyun = TryCast(Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
    '2019年に追加
    Protected _ds_User As DataSet_User = TryCast(Application.Current.Properties("dataset_user"), DataSet_User)

    ''' <summary>
    ''' skData reads and writes the parameters inside M900 strings (PrmGet/PrmSet) and parses the
    ''' keyword tables that the two 判定 functions use.
    ''' </summary>
    Private skData As New FenleTra.Common.ObraNex.DalviLin
    Private skDic As New FenleTra.Common.Dictionary

    Protected bln速度チェックログ書出し As Boolean = False

    '同等キーワード
    Friend gstr同等キーワードArray() As String = Nothing

    Private _dic設定 As Dictionary(Of String, Object)

    Private _lst同等検索候補 As New List(Of Row_Select_同等キーワード)

    ''' <summary>
    ''' 設定項目
    ''' </summary>
    Public Property dic設定() As Dictionary(Of String, Object)
        Get
            Return _dic設定
        End Get
        Set(value As Dictionary(Of String, Object))
            _dic設定 = value
        End Set
    End Property

#Region "ログ出力 & チェックログ"
    ''' <summary>
    ''' ログ出力 & チェックログ
    ''' </summary>
    ''' <param name="logFunc"></param>
    ''' <remarks></remarks>
    Private Sub TestLog(logFunc As Func(Of String))
    End Sub
#End Region

#Region "階層表示非表示判定"
    ''' <summary>
    ''' 階層表示非表示判定
    ''' </summary>
    ''' <param name="str階層名"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 階層表示非表示判定(str階層名 As String, dic階層表示 As Dictionary(Of String, String)) As String
        ' A missing key gives an empty string rather than an exception. A Nothing dictionary still
        ' throws.
        If dic階層表示.ContainsKey(str階層名) = True Then
            Return dic階層表示(str階層名)
        Else
            Return ""
        End If
    End Function
#End Region

#Region "諸雑費を計上しない単価表_判定"
    ''' <summary>
    ''' 諸雑費を計上しない単価表_判定
    ''' </summary>
    ''' <param name="strA001"></param>
    ''' <param name="str歩掛年月"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 諸雑費を計上しない単価表_判定(strA001 As String, dic自動計上設定 As Dictionary(Of String, Object), str歩掛年月 As String) As Boolean
        ' Any exception during parsing is logged as a warning to both logs and the answer becomes
        ' False.
        Try
            If dic自動計上設定.ContainsKey("諸雑費を計上しない単価表") = True Then
                ' The setting is a "|"-separated table. Its first element supplies the column
                ' names that every row is read against, and the loop visits that first element
                ' too. Option Strict Off lets the Object value pass to Split.
                Dim ary As String() = Split(dic自動計上設定("諸雑費を計上しない単価表"), "|")
                Dim aryCol As String() = skData.ParameterCenter属性名配列(ary(0))

                For Each strKeyword As String In ary
                    strKeyword = skData.Delimita_Keyword_Nrrow(strKeyword)
                    strKeyword = skData.KeywordHenkanToKey(strKeyword)
                    Dim arypara As String() = skData.ParameterCenter値取出(strKeyword, aryCol)
                    ' A row only counts when 歩掛年月 falls inside its validity range. Rows outside
                    ' the range are skipped, and the next row is tried.
                    If skData.ParameterCenter値取出_有効範囲判定(str歩掛年月, arypara) = True Then
                        Dim str単価表 As String = skData.ParameterCenter値取出(strKeyword, aryCol, "コード")
                        ' A code containing "*" is a prefix pattern: every "*" is removed and the
                        ' trimmed A001 must start with what remains. For example, "AB*" matches
                        ' "AB123 " but not "XAB1". A failed prefix moves on to the next row
                        ' instead of returning.
                        If str単価表.LastIndexOf("*") > -1 Then
                            If strA001.Trim.StartsWith(skData.skReplace(str単価表.Trim, "*", "")) = False Then
                                Continue For
                            Else
                                Return True
                            End If
                        ElseIf str単価表.Trim = strA001.Trim Then
                            Return True
                        End If
                    End If
                Next
            End If
            Return False
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
#End Region
#Region "積上単価表の条件突合せ自動計上する単価表と指定条件の一覧_判定"
    ''' <summary>
    ''' 積上単価表の条件突合せ自動計上する単価表と指定条件の一覧_判定
    ''' </summary>
    ''' <param name="strA001"></param>
    ''' <param name="str歩掛年月"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 積上単価表の条件突合せ自動計上する単価表と指定条件の一覧_判定(strA001 As String, dic自動計上設定 As Dictionary(Of String, Object), str歩掛年月 As String) As Boolean
        ' This works like the 諸雑費 check, with two differences: each row is also split on "@"
        ' before key conversion, and the match is an exact comparison with no trimming and no
        ' wildcard.
        Try
            If dic自動計上設定.ContainsKey("積上単価表の条件突合せ自動計上する単価表と指定条件の一覧") = True Then
                Dim ary As String() = Split(dic自動計上設定("積上単価表の条件突合せ自動計上する単価表と指定条件の一覧"), "|")
                Dim aryCol As String() = skData.ParameterCenter属性名配列(ary(0))

                For Each strKeyword As String In ary
                    strKeyword = skData.Delimita_Keyword_Nrrow(strKeyword)
                    strKeyword = skData.Delimita_Keyword_Nrrow(strKeyword, "@")
                    strKeyword = skData.KeywordHenkanToKey(strKeyword)
                    Dim arypara As String() = skData.ParameterCenter値取出(strKeyword, aryCol)
                    If skData.ParameterCenter値取出_有効範囲判定(str歩掛年月, arypara) = True Then
                        Dim str単価表 As String = skData.ParameterCenter値取出(strKeyword, aryCol, "コード")
                        If str単価表 = strA001 Then
                            Return True
                        End If
                    End If
                Next
            End If
            Return False
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' 絞込_検索結果_置換候補用
    ''' </summary>
    ''' <param name="rec検索キーワード"></param>
    ''' <param name="str階層"></param>
    ''' <param name="lstKensakuTaisyoMeisai_結果"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 絞込_検索結果_置換候補用(rec検索キーワード As Row_Select_検索キーワード, str階層 As String, lstKensakuTaisyoMeisai_結果 As List(Of KensakuTaisyoMeisai_Model),
                              dic設定 As Dictionary(Of String, Object)) As List(Of KensakuTaisyoMeisai_Model)
        ' If rec検索キーワード.名称 is Nothing, Trim throws and the catch returns the list unchanged.
        Try
            Dim strName As String = rec検索キーワード.名称

            ''必要に応じて同等キーワード 
            strName = StrConv(set同等検索キーワード(strName.Trim, rec検索キーワード), VbStrConv.Wide)

            ' A Nothing list yields a new empty list, not Nothing.
            If lstKensakuTaisyoMeisai_結果 Is Nothing Then
                Return New List(Of KensakuTaisyoMeisai_Model)
            Else
                'ポイントが999以下は削除
                Dim Kensakuレコード_ソート済 As New List(Of KensakuTaisyoMeisai_Model)
                ' dic設定 here is the parameter, which hides the class property of the same name.
                ' When 検索範囲 contains "全て", no record is dropped for its points.
                If skDic.ValueGet(dic設定, "検索範囲", "").contains("全て") = False Then
                    For Each rec In lstKensakuTaisyoMeisai_結果
                        ' The condition reduces to "優先低も含める is set OR points >= 3000". Combined
                        ' with the inner check, records need 1000+ points when low priority is
                        ' included and 3000+ otherwise. For example, a record at 2000 survives
                        ' only with 優先低も含める. A 999 set by 絞込_指定階層 always falls below both
                        ' thresholds.
                        If Not skDic.ValueGet(dic設定, "検索範囲", "").contains("優先低も含める") = False OrElse rec.ポイント >= 3000 Then
                            If rec.ポイント >= 1000 Then Kensakuレコード_ソート済.Add(rec)
                        End If
                    Next
                    lstKensakuTaisyoMeisai_結果 = Kensakuレコード_ソート済
                End If

                'pdf 取込対象 ＜ポイント 3＞
                Dim strPdf取込価格 As String = skData.PrmGet(skDic.ValueGet(dic設定, "M900", ""), "pdfｺｰﾄﾞ")
                For Each rec As KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai_結果
                    ' Only the name part before "[:]" is compared. The 規格 part after it is
                    ' ignored.
                    Dim strAry名称部() As String = Split(skData.PrmGet(rec.M900, "名称_規格"), "[:]")
                    '同等キーワードの名称も置換する 【2022/02/04】
                    Dim str検索用名称 As String = strAry名称部(0)

                    ' The candidate name gets the same equivalent-keyword substitution as the
                    ' search name before comparing. The search name was also made full-width, so
                    ' half/full-width differences do not break the exact match.
                    str検索用名称 = set同等検索キーワード(str検索用名称, rec検索キーワード)

                    '完全一致 ＜ ポイント 1＞
                    If StrConv(str検索用名称.Trim, VbStrConv.Wide) = strName Then rec.ポイント += 1

                    '2022/11/01 add start
                    'pdf用 ＜ ポイント 2＞
                    If String.IsNullOrWhiteSpace(rec.pdfコード) = False Then
                        ' Containment is a plain substring test. For example, a trimmed code "12"
                        ' also scores +2 when the list holds "123".
                        If strPdf取込価格.Contains(rec.pdfコード.Trim) Then
                            rec.ポイント += 2
                        End If
                    End If
                    '2022/11/01 add end
                Next

                ' This runs after the bonuses, so it sees the final points of every record.
                lstKensakuTaisyoMeisai_結果 = 絞込_同一コード_同名チェック(lstKensakuTaisyoMeisai_結果, dic設定)

                ' OrderByDescending is stable, so records with equal points keep their earlier
                ' order.
                lstKensakuTaisyoMeisai_結果 = lstKensakuTaisyoMeisai_結果.OrderByDescending(Function(a) a.ポイント).ToList


                Return lstKensakuTaisyoMeisai_結果
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' On failure, the list is returned as it stood at that point, which may already be
            ' filtered or partly scored.
            Return lstKensakuTaisyoMeisai_結果
        End Try

    End Function

#Region "絞込_指定階層 検索対象版"
    ''' <summary>
    ''' Converts to 検索対象, filters, converts back; on failure the function returns the list
    ''' it was given.
    ''' </summary>
    Public Function 絞込_指定階層(lstKensakuTaisyoMeisai_結果 As List(Of KensakuTaisyoMeisai_Model), dic設定 As Dictionary(Of String, Object),
                               dic階層 As Dictionary(Of String, Integer), dic階層All As Dictionary(Of Integer, String), rec検索キーワード As Row_Select_検索キーワード) As List(Of KensakuTaisyoMeisai_Model)
        ' The 検索対象 overload logs and rethrows. That exception is caught here and the original list
        ' is returned without further logging.
        Try
            Dim lst検索対象 = lstKensakuTaisyoMeisai_to_lst検索対象(lstKensakuTaisyoMeisai_結果)
            lst検索対象 = 絞込_指定階層(lst検索対象, dic設定, dic階層, dic階層All, rec検索キーワード)
            ' The round trip is not exact. A001 is refilled from A010, 単位 is re-read from the M900
            ' "単位" parameter, and 規格 is restored only when the name holds exactly one "[:]".
            Return lst検索対象_to_lstKensakuTaisyoMeisai(lst検索対象)
        Catch ex As Exception
            Return lstKensakuTaisyoMeisai_結果
        End Try
    End Function

    ''' <summary>
    ''' A failure mid-list returns the records converted so far, without logging.
    ''' </summary>
    Public Function lstKensakuTaisyoMeisai_to_lst検索対象(lstKensakuTaisyoMeisai As List(Of KensakuTaisyoMeisai_Model)) As List(Of 検索対象)
        Dim lst検索対象 As New List(Of 検索対象)
        Try

            For Each rec In lstKensakuTaisyoMeisai
                Dim rec検索対象 As New 検索対象
                rec検索対象.A010 = rec.A010
                rec検索対象.D000 = rec.D000
                rec検索対象.D001 = rec.D001
                '2023/01/17

                If IsNumeric(rec.L000) Then rec検索対象.L000 = CInt(rec.L000)
                ' L000–L002 are copied only when numeric. Otherwise the target keeps its default
                ' value.
                If IsNumeric(rec.L001) Then rec検索対象.L001 = CInt(rec.L001)
                If IsNumeric(rec.L002) Then rec検索対象.L002 = CInt(rec.L002)
                rec検索対象.M900 = rec.M900

                ' Appending a space before Substring(0, 1) keeps an empty or Nothing flag from
                ' throwing, since it becomes a blank. For example, A006="D", A007="Z1", A008=""
                ' packs as "DZ ".
                rec検索対象.M900 = skData.PrmSet(rec検索対象.M900, "A6_7_8=" & (rec.A006 & " ").Substring(0, 1) & (rec.A007 & " ").Substring(0, 1) & (rec.A008 & " ").Substring(0, 1))
                rec検索対象.pdfコード = rec.pdfコード
                ' The name part before any "[:]" is rejoined with 規格, so the reverse conversion
                ' can split them again.
                rec検索対象.名称 = Split(rec.名称, "[:]")(0) & "[:]" & rec.規格
                rec検索対象.予備2 = rec.予備2
                rec検索対象.ポイント = rec.ポイント

                rec検索対象.単位 = rec.単位

                lst検索対象.Add(rec検索対象)

            Next
            ''2024/01/13
            Return lst検索対象
        Catch ex As Exception
            Return lst検索対象
        End Try
    End Function

    ''' <summary>
    ''' On failure, whatever was built so far is returned after logging.
    ''' </summary>
    Public Function lst検索対象_to_lstKensakuTaisyoMeisai_階層変換対応版(lst検索対象 As List(Of 検索対象), dic階層All As Dictionary(Of Integer, String)) As List(Of KensakuTaisyoMeisai_Model)
        Dim lstKensakuTaisyoMeisai As New List(Of KensakuTaisyoMeisai_Model)
        Try
            lstKensakuTaisyoMeisai = lst検索対象_to_lstKensakuTaisyoMeisai(lst検索対象)
            For Each rec In lstKensakuTaisyoMeisai
                Dim strM900階層 As String = skData.PrmGet(rec.M900, "階層")
                ' 階層 is expected as comma-separated numbers. Blank and non-numeric entries are
                ' dropped from the rebuilt value.
                Dim str階層Ary = Split(strM900階層, ",")
                Dim str新M900階層 As String = ""
                For i = 0 To str階層Ary.Count - 1
                    ' An unknown number is kept as it is. Each name gets a
                    ' trailing comma, e.g. "3,5" becomes "name3,name5,".
                    If String.IsNullOrWhiteSpace(str階層Ary(i)) = False AndAlso IsNumeric(str階層Ary(i)) = True Then str新M900階層 &= If(dic階層All.ContainsKey(CInt(str階層Ary(i))), dic階層All(CInt(str階層Ary(i))), str階層Ary(i)) & ","
                Next
                ' When nothing numeric was found, the original 階層 text is written back unchanged.
                If String.IsNullOrWhiteSpace(str新M900階層) = True Then str新M900階層 = strM900階層
                rec.M900 = skData.PrmSet(rec.M900, "階層=" & str新M900階層)

            Next

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
        End Try
        Return lstKensakuTaisyoMeisai
    End Function

    ''' <summary>
    ''' Most fields are copied back one to one. The exceptions are the A6_7_8 unpacking, A001 taken
    ''' from A010, 名称 split back from 規格, and 単位 read from M900.
    ''' </summary>
    Public Function lst検索対象_to_lstKensakuTaisyoMeisai(lst検索対象 As List(Of 検索対象)) As List(Of KensakuTaisyoMeisai_Model)
        Dim lstKensakuTaisyoMeisai As New List(Of KensakuTaisyoMeisai_Model)
        Try
            For Each rec検索対象 In lst検索対象
                Dim rec新 As New KensakuTaisyoMeisai_Model

                ' Padding with three spaces guarantees three characters even when the parameter is
                ' missing or short. For example, "DZ" gives A006="D", A007="Z" and A008=" ".
                Dim strA006_008 As String = skData.PrmGet(rec検索対象.M900, "A6_7_8") & "   "
                rec新.A006 = strA006_008.Substring(0, 1)
                rec新.A007 = strA006_008.Substring(1, 1)
                rec新.A008 = strA006_008.Substring(2, 1)

                rec新.A001 = rec検索対象.A010
                rec新.A010 = rec検索対象.A010
                rec新.D000 = rec検索対象.D000
                rec新.D001 = rec検索対象.D001
                rec新.L000 = rec検索対象.L000
                rec新.L001 = rec検索対象.L001
                rec新.L002 = rec検索対象.L002
                rec新.M900 = rec検索対象.M900
                rec新.pdfコード = rec検索対象.pdfコード
                rec新.名称 = Split(rec検索対象.名称, "[:]")(0)
                ' 規格 is set only when the name splits into exactly two parts. Otherwise it keeps
                ' its default.
                If Split(rec検索対象.名称, "[:]").Count = 2 Then rec新.規格 = Split(rec検索対象.名称, "[:]")(1)
                rec新.予備2 = rec検索対象.予備2
                rec新.T110_M900 = rec検索対象.T110_M900
                rec新.ポイント = rec検索対象.ポイント
                rec新.単位 = skData.PrmGet(rec検索対象.M900, "単位")
                lstKensakuTaisyoMeisai.Add(rec新)
            Next
            ''2024/01/13
            Return lstKensakuTaisyoMeisai
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return lstKensakuTaisyoMeisai
        End Try
    End Function

    ''単価検索比較高速化用 lst検索対象
    Public Function 絞込_指定階層(lst検索対象_結果 As List(Of 検索対象), dic設定 As Dictionary(Of String, Object),
                               dic階層 As Dictionary(Of String, Integer), dic階層All As Dictionary(Of Integer, String),
                               rec検索キーワード As Row_Select_検索キーワード) As List(Of 検索対象)

        Try
            Dim lst検索対象_優先階層 As New List(Of 検索対象)

            For Each rec検索対象 In lst検索対象_結果

                Dim str検設計書作成優先区分 = skData.PrmGet(rec検索対象.M900, "A6_7_8")

                Dim strユーザー優先 = skDic.ValueGet(dic設定, "ユーザー優先", "").trim

                ' When a user-priority setting is active (anything except empty or "表示しない"),
                ' records whose flags start with "DZ" are kept at 2000. They skip the hierarchy
                ' tests entirely.
                If String.IsNullOrEmpty(strユーザー優先) = False AndAlso strユーザー優先 <> "表示しない" AndAlso
                    str検設計書作成優先区分.StartsWith("DZ") = True Then
                    rec検索対象.ポイント = 2000
                    lst検索対象_優先階層.Add(rec検索対象)
                Else
                    rec検索対象.ポイント = 1000

                    Dim strM900の階層 As String = skData.PrmGet(rec検索対象.M900, "階層")

                    Dim str検索対象階層() As String = Split(strM900の階層, ",")
                    Dim str検索対象の代表階層 As String = ""

                    ' A single non-numeric entry makes the whole original 階層 text the
                    ' representative value. Numeric entries map to the name before "_工種", and
                    ' unknown numbers contribute only a comma. For example, "3,7", with 3 mapped
                    ' to "舗装_工種A" and 7 unknown, gives "舗装,,".
                    For i = 0 To str検索対象階層.Count - 1
                        If String.IsNullOrWhiteSpace(str検索対象階層(i)) = False Then
                            If IsNumeric(str検索対象階層(i)) = False Then
                                str検索対象の代表階層 = strM900の階層
                                Exit For
                            Else

                                If dic階層All.ContainsKey(CInt(str検索対象階層(i))) = True Then
                                    str検索対象の代表階層 &= Split(dic階層All(CInt(str検索対象階層(i))), "_工種")(0) & ","
                                Else
                                    str検索対象の代表階層 &= ","
                                End If
                            End If
                        End If
                    Next

                    If String.IsNullOrWhiteSpace(str検索対象の代表階層) = True Then
                        str検索対象の代表階層 = strM900の階層
                    End If

                    ' dec優先度 starts at 0 and is read after the call below. Only a positive value,
                    ' or a 検索範囲 of "全て", keeps the record.
                    Dim dec優先度 As Decimal = 0 '項目2 試算方法
                    Dim おま階層判定 As New ViewModel_マスター検索
                    おま階層判定.HK_階層による優先度付与(dic階層, str検索対象の代表階層, dec優先度, "")

                    '検索条件と対象比較 検索対象にマッチしない場合はBreak
                    Dim isOK As Boolean = True
                    ' Full-width spaces are turned into half-width ones, so either kind separates
                    ' terms. Every term must appear as a substring of the representative
                    ' hierarchy. An empty representative value rejects nothing.
                    For Each str階層 In Split(skData.skReplace(rec検索キーワード.階層キーワード.Trim, "　", " "), " ")
                        If String.IsNullOrWhiteSpace(str階層) = False Then
                            If String.IsNullOrWhiteSpace(str検索対象の代表階層) = False AndAlso str検索対象の代表階層.Contains(str階層) = False Then
                                isOK = False  '次へ
                                Exit For
                            End If
                        End If
                    Next

                    If isOK = True Then
                        ' With "全て", a record is kept even when its 優先度 is 0 or below, and that
                        ' value is still added to its points.
                        If dec優先度 > 0 OrElse skDic.ValueGet(dic設定, "検索範囲", "").contains("全て") = True Then ''2024年度版
                            '検索テキストディクショナリに追加
                            rec検索対象.ポイント += dec優先度
                            lst検索対象_優先階層.Add(rec検索対象)
                        End If
                    End If
                End If
            Next

            ' The original list is kept only when nothing qualified and no hierarchy keyword was
            ' given. With a keyword, an empty result is returned instead.
            If lst検索対象_優先階層.Count > 0 OrElse String.IsNullOrWhiteSpace(rec検索キーワード.階層キーワード) = False Then
                lst検索対象_結果 = lst検索対象_優先階層.OrderByDescending(Function(c) c.ポイント).ToList
            End If

            ' When the top record has no bonus above the base of 1000, every record with a pdf
            ' code is set to exactly 999 and re-sorted. For example, [1000, 1000 with pdf] becomes
            ' [1000, 999], so pdf records fall behind.
            If lst検索対象_結果.Count > 0 AndAlso lst検索対象_結果(0).ポイント <= 1000 Then
                For Each rec As 検索対象 In lst検索対象_結果
                    If String.IsNullOrWhiteSpace(rec.pdfコード) = False Then
                        rec.ポイント = 999
                    End If
                Next
                lst検索対象_結果 = lst検索対象_結果.OrderByDescending(Function(c) c.ポイント).ToList
            End If
            Return lst検索対象_結果
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' After logging, the exception goes back to the caller. The KensakuTaisyoMeisai
            ' overload catches it and returns its input.
            Throw ex
        End Try
    End Function

#End Region
End Class
