' Ranks and filters 歩掛 search candidates held in KensakuTaisyoMeisai_Model lists. 絞込_指定階層_取得 turns
' the '|'-separated 階層 setting into a table of level names and weights. 絞込_全設計書_同名チェック orders
' candidates by 歩掛年度, adds position points and drops repeated entries. 工種別歩掛年度判定 drops candidates
' whose D000–D001 range misses the date mapped to their 工種番号. That number comes from matching A006
' plus the 階層 path against standard entries and the 工種番号指定機能 setting, and the date comes from the
' parsed 工種別歩掛年月日 setting; both settings are read from Global_Variable.dicパラメータセンタ_優先順 on each
' call. Most methods show a message on failure and return a fallback; two rethrow instead.
Option Strict Off
Imports System.Windows
Imports DalvoNor.Model

Partial Public Class ViewModel_Kensaku

#Region "private変数"

    '変数クラス
#End Region

    '******************************************************************************************
    '  絞込み　完全一致　指定用
    '******************************************************************************************
    ''' <summary>
    ''' パラメータ「優先」が全段にあるものは　優先ポイントは無視する
    ''' </summary>
    ''' <param name="dic設定"></param>
    ''' <returns></returns>
    Public Function 絞込_指定階層_取得(dic設定 As Dictionary(Of String, Object)) As Dictionary(Of String, Integer)
        Dim decKensakuPointMax全体 As Integer = 0

        Try
            Dim intKaisouPonit As Integer = 0
            ' The per-level step is 10 in both branches, so the 公共建築 setting does not change the
            ' computed points.
            If skDic.ValueGet(dic設定, "公共建築", "") = "True" Then
                intKaisouPonit = 10     '公共建築のとき
            Else
                intKaisouPonit = 10
            End If


            Dim str階層文字列 As String = skDic.ValueGet(dic設定, "階層", "")
            Dim allKensakuTaisyo As New List(Of KensakuTaisyoMeisai_Model)
            Dim dic検索対象指定階層キー_Point = New Dictionary(Of String, Integer)

            '階層
            Dim intKaisouCount = 0

            ' The attribute-name array read from the whole 階層 text is reused to pull named values
            ' (階層, 優先, 加算ポイント) out of each segment.
            Dim arrReseachProperty As String() = skData.ParameterCenter属性名配列(str階層文字列)
            Dim decPoint As Integer = 0

            '階層のキー判定
            Dim arrHuzokuMatome As String() = Split(str階層文字列, "|")
            For Each strKaisou As String In arrHuzokuMatome
                If String.IsNullOrWhiteSpace(strKaisou) = False Then
                    '属性値を配列にする
                    skData.ParameterCenter値取出(strKaisou, arrReseachProperty)
                    Dim strKaisouNM As String = skData.ParameterCenter値取出(strKaisou, arrReseachProperty, "階層")
                    If String.IsNullOrWhiteSpace(strKaisouNM) = False Then

                        ' A segment whose validity range, as judged by ParameterCenter値取出_有効範囲判定,
                        ' excludes the 歩掛年月 setting is skipped; when 歩掛年月 is not a date, every
                        ' named segment is accepted.
                        Dim strTekiyou As String() =
                            skData.ParameterCenter値取出(strKaisou, arrReseachProperty)

                        '歩掛年度
                        If IsDate(skDic.ValueGet(dic設定, "歩掛年月", "")) = False OrElse skData.ParameterCenter値取出_有効範囲判定(CStr(dic設定("歩掛年月")), strTekiyou) = True Then
                            ' The base weight is 1000, or 2000 when the 優先 attribute contains 優先.
                            ' A 優先 level outranks a plain one whenever their added points differ
                            ' by less than 1000.
                            Dim intPoint As Integer = 1000 '仮で１０００・・　階層の重みづけ

                            '優先」が全段にあるものは　優先ポイントは無視する
                            If skData.ParameterCenter値取出(strKaisou, arrReseachProperty, "優先").Contains("優先") = True Then
                                intPoint = 2000 '仮で２０００・・　優先の重みづけ
                            End If

                            ' Only the first segment with a given trimmed 階層 name is stored; later
                            ' duplicates add nothing but still advance intKaisouCount.
                            If dic検索対象指定階層キー_Point.ContainsKey(strKaisouNM.Trim) = False Then
                                ' A numeric 加算ポイント is used as given. Otherwise the points fall by
                                ' 10 per accepted level: with 'A|B|C' the levels get
                                ' (3-0+1)*10=40, then 30, then 20, for totals of 1040, 1030 and
                                ' 1020 (2040 for a 優先 first level). The count covers every '|'
                                ' piece, blank ones included.
                                If IsNumeric(skData.ParameterCenter値取出(strKaisou, arrReseachProperty, "加算ポイント")) Then
                                    decPoint = skData.ParameterCenter値取出(strKaisou, arrReseachProperty, "加算ポイント")
                                    ' A value over 90 only raises a warning; it is still added.
                                    If decPoint > 90 Then
                                        MessageBox.Show("階層の加算ポイントは90が上限です。パラメータセンターで変更してください。")
                                    End If
                                Else
                                    '階層のポイントが存在しないとき
                                    decPoint = (Split(str階層文字列, "|").Count - intKaisouCount + 1) * intKaisouPonit
                                End If
                                dic検索対象指定階層キー_Point.Add(strKaisouNM.Trim, intPoint + decPoint)
                            End If
                            ' Only segments that passed the date check are counted, so skipped
                            ' segments do not push later levels down.
                            intKaisouCount = intKaisouCount + 1
                        End If
                    End If
                End If
            Next
            Return dic検索対象指定階層キー_Point
        Catch ex As Exception
            ' On any failure the error is logged and shown, and an empty table is returned, so
            ' callers see no level weights.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("絞込_指定階層_取得に失敗しました" & ex.Message)
            Return New Dictionary(Of String, Integer)
        End Try
    End Function

    ''' <summary>
    ''' Returns the candidates reordered by 歩掛年度, with one entry per distinct code, name, unit and
    ''' price. Each item's ポイント and 歩掛年度 are changed in place, dropped items included.
    ''' </summary>
    Public Function 絞込_全設計書_同名チェック(strMode As String, lstKensakuTaisyoMeisai_結果 As List(Of KensakuTaisyoMeisai_Model), dic設定 As Dictionary(Of String, Object)) As List(Of KensakuTaisyoMeisai_Model)
        Try

            Dim lstNoDoblWord As New List(Of KensakuTaisyoMeisai_Model)
            Dim aryNameUpper As New Dictionary(Of String, String)


            For Each mei As KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai_結果
                ' The first space-separated token of 歩掛年度, with 度 removed, is used only when
                ' IsDate accepts it. 04月01日 is then appended, so the year reads as month 04, day
                ' 01. Items that fail the check keep their existing 歩掛年度.
                If IsDate(skData.skReplace(Split(skData.PrmGet(mei.M900, "歩掛年度"), " ")(0), "度", "")) = True Then
                    mei.歩掛年度 = skData.skReplace(Split(skData.PrmGet(mei.M900, "歩掛年度"), " ")(0), "度", "") & "04月01日"
                End If
            Next

            ' Descending order puts the highest 歩掛年度 first. That order decides both the bonus size
            ' and which duplicate survives. The result is a new list, so the caller's list keeps
            ' its order.
            lstKensakuTaisyoMeisai_結果 = lstKensakuTaisyoMeisai_結果.OrderByDescending(Function(a) a.歩掛年度).ToList

            If strMode = "既積算設計書_登録単価" Then
                Dim a As Integer = 0
                Do While a <= lstKensakuTaisyoMeisai_結果.Count - 1
                    Dim mei As KensakuTaisyoMeisai_Model = lstKensakuTaisyoMeisai_結果(a)
                    ' Position bonus: with 3 items, the first gains 3, the second 2 and the third
                    ' 1. Items with a blank 名称 get the bonus but are never kept.
                    mei.ポイント += (lstKensakuTaisyoMeisai_結果.Count - a) * 1

                    If String.IsNullOrWhiteSpace(mei.名称) = False Then
                        Dim strA000 As String = ""

                        Dim strコード As String = skData.PrmGet(mei.M900, "A000")
                        Dim strコード1 As String = skData.PrmGet(mei.M900, "A001")

                        ' A001 is used as the code when A000 is blank.
                        If String.IsNullOrWhiteSpace(strコード) Then
                            strコード = strコード1
                        End If


                        '同じ名称の歩掛を追加することが無いように
                        If String.IsNullOrWhiteSpace(skData.PrmGet(mei.M900, "単価")) Then
                            ' Without a 単価, the key is the item's index, so such items are never
                            ' merged with one another.
                            strA000 = a.ToString
                        Else
                            strA000 = strコード & " " & mei.名称 & " " & skData.PrmGet(mei.M900, "単位") & " " & skData.PrmGet(mei.M900, "単価")
                        End If
                        strA000 = CStr(skData.skReplace(strA000, "　", ""))
                        strA000 = CStr(skData.skReplace(strA000, " ", ""))
                        strA000 = StrConv(StrConv(strA000, VbStrConv.Uppercase, 0), VbStrConv.Wide, 0)

                        ' The first, highest-ranked item for a key is kept and later ones are left
                        ' out.
                        If aryNameUpper.ContainsKey(StrConv(strA000, VbStrConv.Wide, 0)) = False Then
                            aryNameUpper.Add(strA000, a)
                            lstNoDoblWord.Add(mei)
                        End If

                    End If

                    a += 1
                Loop
            Else
                ' Every mode other than 既積算設計書_登録単価 goes through the same bonus and key rules as
                ' the branch above.
                Dim a As Integer = 0
                Do While a <= lstKensakuTaisyoMeisai_結果.Count - 1
                    Dim mei As KensakuTaisyoMeisai_Model = lstKensakuTaisyoMeisai_結果(a)
                    mei.ポイント += (lstKensakuTaisyoMeisai_結果.Count - a) * 1

                    If String.IsNullOrWhiteSpace(mei.名称) = False Then
                        Dim strA000 As String = ""

                        Dim strコード As String = skData.PrmGet(mei.M900, "A000")
                        Dim strコード1 As String = skData.PrmGet(mei.M900, "A001")

                        If String.IsNullOrWhiteSpace(strコード) Then
                            strコード = strコード1
                        End If


                        '同じ名称の歩掛を追加することが無いように
                        If String.IsNullOrWhiteSpace(skData.PrmGet(mei.M900, "単価")) Then
                            strA000 = a.ToString
                        Else
                            strA000 = strコード & " " & mei.名称 & " " & skData.PrmGet(mei.M900, "単位") & " " & skData.PrmGet(mei.M900, "単価")
                        End If
                        strA000 = CStr(skData.skReplace(strA000, "　", ""))
                        strA000 = CStr(skData.skReplace(strA000, " ", ""))
                        strA000 = StrConv(StrConv(strA000, VbStrConv.Uppercase, 0), VbStrConv.Wide, 0)

                        If aryNameUpper.ContainsKey(StrConv(strA000, VbStrConv.Wide, 0)) = False Then
                            aryNameUpper.Add(strA000, a)
                            lstNoDoblWord.Add(mei)
                        End If

                    End If

                    a += 1
                Loop
            End If

            '-------------------------------------
            '戻り値設定
            If lstNoDoblWord.Count > 0 Then
                ' If nothing was kept (empty input or all names blank), the sorted list is
                ' returned unfiltered.
                lstKensakuTaisyoMeisai_結果 = lstNoDoblWord
            End If

            Return lstKensakuTaisyoMeisai_結果

        Catch ex As Exception
            ' The stack trace is shown and the exception is rethrown, so callers must handle it.
            MessageBox.Show("絞込_全設計書_同名チェック に失敗しました。→" & ex.StackTrace)
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Keeps only the candidates that are valid on the date mapped to their 工種番号. It records 工種番号
    ''' and the applied date in each kept item's M900.
    ''' </summary>
    Public Function 工種別歩掛年度判定(str基準歩掛年月日 As String, dic工種別歩掛年度対応表 As Dictionary(Of String, String), lstKensakuTaisyoMeisai As List(Of KensakuTaisyoMeisai_Model)) As List(Of KensakuTaisyoMeisai_Model)
        Try

            ' With no table, the input list itself is returned and M900 is left untouched.
            If IsNothing(dic工種別歩掛年度対応表) OrElse dic工種別歩掛年度対応表.Count = 0 Then Return lstKensakuTaisyoMeisai

            Dim lstKensakuTaisyoMeisai_NEW As New List(Of KensakuTaisyoMeisai_Model)
            For Each mei As KensakuTaisyoMeisai_Model In lstKensakuTaisyoMeisai

                Dim strKaisou As String = skData.PrmGet(mei.M900, "階層")
                ' Reset for each item, because 階層工種番号取得 leaves this value unchanged when no 階層
                ' prefix matches.
                Dim strKoushuBangou As String = ""
                Dim bln工種番号階層登録Flug As Boolean = False
                Dim str変換歩掛年月日 As String = ""

                '変換歩掛年月　無し
                If 工種別歩掛年度判定_階層工種番号取得(str基準歩掛年月日, mei.A006, strKaisou, strKoushuBangou, bln工種番号階層登録Flug) = False Then
                    ' A failure is only reported; the item continues with an empty 工種番号.
                    MessageBox.Show("工種別歩掛年度判定_階層工種番号取得 の処理に失敗しました。")
                End If

                If String.IsNullOrWhiteSpace(strKoushuBangou) = False AndAlso dic工種別歩掛年度対応表.ContainsKey(strKoushuBangou) = True AndAlso IsDate(dic工種別歩掛年度対応表(strKoushuBangou)) = True Then
                    str変換歩掛年月日 = dic工種別歩掛年度対応表(strKoushuBangou)
                    ' An item is dropped when the mapped date lies before D000 or after D001. For
                    ' example, a range that ends before the mapped date fails on D001.
                    If mei.D000 > CDate(dic工種別歩掛年度対応表(strKoushuBangou)) OrElse mei.D001 < CDate(dic工種別歩掛年度対応表(strKoushuBangou)) Then
                        Continue For
                    End If
                End If

                mei.M900 = skData.PrmSet(mei.M900, "工種番号=" & strKoushuBangou)
                mei.M900 = skData.PrmSet(mei.M900, "工種別歩掛年月日=" & str変換歩掛年月日)
                ' Items without a dated table entry are kept and get the base date written after
                ' the blank one.
                If String.IsNullOrWhiteSpace(str変換歩掛年月日) Then
                    mei.M900 = skData.PrmSet(mei.M900, "工種別歩掛年月日=" & str基準歩掛年月日)
                End If

                lstKensakuTaisyoMeisai_NEW.Add(mei)
            Next

            Return lstKensakuTaisyoMeisai_NEW

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("工種別歩掛年度判定に失敗しました。" & ex.Message)
            ' On error the original list is returned unfiltered.
            Return lstKensakuTaisyoMeisai
        End Try
    End Function
    ''' <summary>
    ''' 工種番号と階層を元に日付を割り出す
    ''' </summary>
    ''' <param name="str基準歩掛年月日"></param>
    ''' <param name="strA006"></param>
    ''' <param name="str工種番号"></param>
    ''' <param name="str変換歩掛年月日"></param>
    ''' <returns></returns>
    Public Function 工種別歩掛年度判定_工種番号歩掛年月取得(str基準歩掛年月日 As String, strA006 As String,
                       str工種番号 As String, ByRef str変換歩掛年月日 As String) As Boolean


        Try
            Dim strDefaltHo As String = ""
            Dim dicParameterSenta As New Dictionary(Of String, Object)
            ' The table text comes from the 基本入力設定[,]工種別歩掛年月日 entry; without the global settings
            ' it stays blank.
            If IsNothing(Global_Variable) = False AndAlso Global_Variable.dicパラメータセンタ_優先順.Count > 0 Then
                'dic設定の値がセットされる
                dicParameterSenta = Global_Variable.dicパラメータセンタ_優先順

                strDefaltHo = skDic.valueGet2(dicParameterSenta, "基本入力設定[,]工種別歩掛年月日", "")
            End If


            Dim dic工種別歩掛年度対応表 = 工種別歩掛年度対応表取得(strDefaltHo, str基準歩掛年月日)

            ' str変換歩掛年月日 is written only when the number maps to a date; otherwise the caller's
            ' value is left as it was.
            If String.IsNullOrWhiteSpace(str工種番号) = False AndAlso dic工種別歩掛年度対応表.ContainsKey(str工種番号) = True AndAlso IsDate(dic工種別歩掛年度対応表(str工種番号)) = True Then
                str変換歩掛年月日 = dic工種別歩掛年度対応表(str工種番号)
            End If

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("工種別歩掛年度判定_階層歩掛年月日取得 に失敗しました。" & ex.Message)
            ' Errors from 工種別歩掛年度対応表取得, which rethrows, end up here and yield False.
            Return False
        End Try
    End Function


    ''' <summary>
    ''' 工種番号と階層を元に日付を割り出す
    ''' </summary>
    ''' <param name="str基準歩掛年月日"></param>
    ''' <param name="strA006"></param>
    ''' <param name="str工種番号"></param>
    ''' <param name="str変換歩掛年月日"></param>
    ''' <returns></returns>
    Public Function 工種別歩掛年度判定_階層歩掛年月日取得(str基準歩掛年月日 As String, strA006 As String,
                       str階層 As String, ByRef str工種番号 As String, ByRef bln工種番号階層登録Flug As Boolean, ByRef str変換歩掛年月日 As String) As Boolean


        Try
            ' The 工種番号 and flag are resolved from 階層 before the table lookup, so the lookup below
            ' uses the number found there.
            Dim strDefaltHo As String = ""
            工種別歩掛年度判定_階層工種番号取得(str基準歩掛年月日, strA006, str階層, str工種番号, bln工種番号階層登録Flug)
            Dim dicParameterSenta As New Dictionary(Of String, Object)
            If IsNothing(Global_Variable) = False AndAlso Global_Variable.dicパラメータセンタ_優先順.Count > 0 Then
                'dic設定の値がセットされる
                dicParameterSenta = Global_Variable.dicパラメータセンタ_優先順

                strDefaltHo = skDic.valueGet2(dicParameterSenta, "基本入力設定[,]工種別歩掛年月日", "")

                ' A blank setting only triggers a warning; processing goes on with blank table
                ' text.
                If String.IsNullOrWhiteSpace(strDefaltHo) Then
                    MessageBox.Show("dicパラメータセンタ設定 に　基本入力設定[,]工種別歩掛年月日　の値が取得できません" & strDefaltHo)
                End If
            End If


            Dim dic工種別歩掛年度対応表 = 工種別歩掛年度対応表取得(strDefaltHo, str基準歩掛年月日)

            ' As above, the out date is set only on a dated match.
            If String.IsNullOrWhiteSpace(str工種番号) = False AndAlso dic工種別歩掛年度対応表.ContainsKey(str工種番号) = True AndAlso IsDate(dic工種別歩掛年度対応表(str工種番号)) = True Then
                str変換歩掛年月日 = dic工種別歩掛年度対応表(str工種番号)
            End If

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("工種別歩掛年度判定_階層歩掛年月日取得 に失敗しました。" & ex.Message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Finds the 工種番号 for an A006 and a comma-separated 階層 path. It looks up prefixes of the path
    ''' in a table of standard entries plus the rows of the 工種番号指定機能 setting.
    ''' </summary>
    Public Function 工種別歩掛年度判定_階層工種番号取得(str基準歩掛年月日 As String, strA006 As String,
                       str階層 As String, ByRef str工種番号 As String, ByRef Bln工種番号階層登録Flug As Boolean) As Boolean

        Try
            Dim dic工種番号階層 As New Dictionary(Of String, String)
            Dim dicParameterSenta As New Dictionary(Of String, Object)
            Dim strtarget As String = ""

            If IsNothing(Global_Variable) = False AndAlso Global_Variable.dicパラメータセンタ_優先順.Count > 0 Then

                dicParameterSenta = Global_Variable.dicパラメータセンタ_優先順
                strtarget = skDic.valueGet2(dicParameterSenta, "基本入力設定[,]工種番号指定機能", "")
                'パラメータセンタ（基本入力設定）で工種番号指定機能が選択されていることでこの処理が行われる事を確認

                Dim DefaultHo As String = skDic.valueGet2(dicParameterSenta, "基本入力設定[,]工種別歩掛年月日", "")
            End If

            Dim dicParameterSenta1 As New Dictionary(Of String, Object)

            ' Standard entries are loaded first, so a setting row with the same key is reported as
            ' a duplicate and the standard value stays.
            dic工種番号階層 = New Data_その他.Data_工種別歩掛年月().工種番号指定_標準()

            ' On success, ParameterCenter_値取得 leaves 行数 and a 戻配列 whose columns hold 項目名, 階層名 and
            ' 工種番号, which are read below.
            dicParameterSenta1.Add("対象文字列", strtarget)  'パータセンタの値から取得する文字列
            dicParameterSenta1.Add("取得項目", "-項目名-[,]階層名[,]工種番号") '対象文字列から引っ張ってくる
            dicParameterSenta1.Add("歩掛年月", str基準歩掛年月日)


            If skData.ParameterCenter_値取得(dicParameterSenta1) = True Then
                ' Rows 0 to 行数 are read inclusively, and rows with a blank first column are
                ' skipped.
                For i As Integer = 0 To CInt(dicParameterSenta1("行数"))

                    If String.IsNullOrWhiteSpace(dicParameterSenta1("戻配列")(i, 0)) = False Then
                        ' Keys are built as '項目名_階層名'. The 項目名 is narrowed and uppercased and the
                        ' 階層名 is stripped of spaces, matching how A006 and 階層 are normalised
                        ' below. The 工種番号 is also narrowed and uppercased.
                        Dim strKey1 As String = StrConv(StrConv(dicParameterSenta1("戻配列")(i, 0), VbStrConv.Narrow), VbStrConv.Uppercase)
                        Dim strKey2 As String = skData.skReplace(skData.skReplace(dicParameterSenta1("戻配列")(i, 1), "　", " "), " ", "")
                        Dim strKey3 As String = StrConv(StrConv(dicParameterSenta1("戻配列")(i, 2).trim, VbStrConv.Narrow), VbStrConv.Uppercase)


                        If dic工種番号階層.ContainsKey(strKey1 & "_" & strKey2) = False Then
                            dic工種番号階層.Add(strKey1 & "_" & strKey2, strKey3)
                        Else
                            MessageBox.Show("工種番号指定機能の設定値が重複しています。->" & dicParameterSenta1("戻配列")(i, 0) & "_" & dicParameterSenta1("戻配列")(i, 1))
                        End If
                    End If
                Next
            End If

            Dim strBuf階層 As String = ""
            '前スペースや、スペースの有無があっても通常の検索を可能にするため
            str階層 = skData.skReplace(skData.skReplace(str階層, "　", " "), " ", "")
            ' A006 is uppercased and narrowed to match the key's first part. 階層 only loses its
            ' spaces, so its case and width must match the setting.
            strA006 = StrConv(StrConv(strA006, VbStrConv.Uppercase), VbStrConv.Narrow)

            For Each strval As String In Split(str階層, ",")
                '階層キーを文字列にして階層工種番号内にキーがあるか判定
                If String.IsNullOrWhiteSpace(strBuf階層) = False Then
                    strBuf階層 += ","
                End If
                strBuf階層 += strval

                ' Each longer prefix is tried in turn: for A006 'ab' and 階層 '土工, 掘削', the keys
                ' 'AB_土工' and 'AB_土工,掘削' are looked up. A later match overwrites the number, so
                ' the deepest match wins, while the flag reflects only the full path.
                If dic工種番号階層.ContainsKey(strA006 & "_" & strBuf階層) = True Then
                    str工種番号 = dic工種番号階層(strA006 & "_" & strBuf階層)
                    Bln工種番号階層登録Flug = True
                Else
                    'keyの階層に登録がない
                    Bln工種番号階層登録Flug = False

                End If
            Next

            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show("工種別歩掛年度判定_階層工種番号取得に失敗しました。" & ex.Message)
            ' Returns False on error; the ByRef values keep whatever was set before the failure.
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Parses the 工種別歩掛年月日 setting text into a table of 工種番号 and dates, using the key and 歩掛年月日
    ''' columns, for the given base date.
    ''' </summary>
    Public Function 工種別歩掛年度対応表取得(str工種別歩掛年度対応表 As String, str基準歩掛年月日 As String) As Dictionary(Of String, String)

        Try
            Dim dic工種別歩掛年月 As New Dictionary(Of String, String)

            Dim dicParameterSenta1 As New Dictionary(Of String, Object)
            dicParameterSenta1.Add("対象文字列", str工種別歩掛年度対応表)  'パータセンタの値から取得する文字列
            dicParameterSenta1.Add("取得項目", "key[,]歩掛年月日") '対象文字列から引っ張ってくる
            dicParameterSenta1.Add("歩掛年月", str基準歩掛年月日)

            If skData.ParameterCenter_値取得(dicParameterSenta1) = True Then
                For i As Integer = 0 To dicParameterSenta1("行数")

                    If String.IsNullOrWhiteSpace(dicParameterSenta1("戻配列")(i, 0)) = False Then
                        ' Keys are stored as given, without width or case conversion, so they must
                        ' match the narrowed, uppercased 工種番号 exactly. Duplicate keys are reported
                        ' and the first value is kept.
                        If dic工種別歩掛年月.ContainsKey(dicParameterSenta1("戻配列")(i, 0)) = False Then
                            dic工種別歩掛年月.Add(dicParameterSenta1("戻配列")(i, 0), dicParameterSenta1("戻配列")(i, 1))
                        Else
                            MessageBox.Show("工種別歩掛年度対応表の設定値が重複しています。->" & dicParameterSenta1("戻配列")(i, 0) & "_" & dicParameterSenta1("戻配列")(i, 1))

                        End If
                    End If
                Next
            End If

            ' The table is empty when parsing reports failure.
            Return dic工種別歩掛年月
        Catch ex As Exception
            ' Shows the stack trace and rethrows; both callers above catch it and return False.
            MessageBox.Show("工種別歩掛年度対応表取得 に失敗しました。→" & ex.StackTrace)
            Throw ex
        End Try
    End Function
End Class
