' Turns basic unit price (基礎単価) master rows into search models and result rows for the master
' search screen, and filters them. search基礎単価_Dataset_201510まで narrows T116 rows by hierarchy
' keyword and date, and caches that narrowed list in _lst前回lstT116, _str前回指定階層 and _dte前回歩掛年月日. It
' then keeps the rows that match the code, unit and name keywords. Page検索 reloads _dsKisotanka
' only when the table name of 検索対象TankaName changes, and it keeps search targets whose A010
' appears on a requested material page; the 資料名 it stores there is read back by
' KensakuTaisyoMeisai_Model_To_Row_Select_検索結果. Exceptions are written to the event log and the
' file log and turned into Nothing, an empty list, or the list built so far.
Imports DalvoNor.Model
Imports FenleTra.Common
Imports System.Globalization

Public Class ViewModel_マスター検索_基礎単価
    Inherits ViewModel_マスター検索

    ''' <summary>
    ''' Rows from the last hierarchy search. They are reused while the hierarchy keyword and the
    ''' date stay the same.
    ''' </summary>
    Private _lst前回lstT116 As List(Of DataSet_Hyoujyun.T116Row)
    ''' <summary>
    ''' Date half of the cache key. Until the first search stores a date it holds the Date default,
    ''' the same value the search treats as "no date given".
    ''' </summary>
    Private _dte前回歩掛年月日 As Date

    ''' <summary>
    ''' Raised once per search, after the row loop finishes. It is not raised when the search
    ''' returns early or fails.
    ''' </summary>
    Private Event 検索進捗(ByVal パーセント As Integer)

    Public Sub New()
        ' Selects the T116 detail model name for the inherited search-target field.
        _検索対象_明細_ModelName = "T116_基礎単価_明細"
    End Sub

    ''' <summary>
    ''' Builds a display row straight from a T116 row. When M900_M_予備1 is null, the result is a new
    ''' row with every property left at its default, not Nothing; Nothing comes only from the Catch.
    ''' strメモ stays empty here, so every name ends with a trailing line break. For example, a 名称_規格
    ''' of "A[:]B" becomes "A", CrLf, "B", CrLf.
    ''' </summary>
    Friend Function DataSetRow_To_Row_Select_検索結果(row_T116 As DataSet_Hyoujyun.T116Row) As Row_Select_検索結果_基礎単価

        Try
            Dim rvalue As New Row_Select_検索結果_基礎単価

            Dim skstr As New FenleTra.Common.ObraNex.DalviLin

            If (Not row_T116.IsM900_M_予備1Null) Then

                '基本情報
                rvalue.階層名 = skstr.PrmGet(row_T116.M900_M_予備1, "階層")
                rvalue.Kaisou_ID = row_T116.L001_カウントNo

                Dim str名称, strメモ As String
                str名称 = "" : strメモ = ""
                If (Not row_T116.IsA010_基礎単価IDNull) Then rvalue.ID = row_T116.A010_基礎単価ID
                If (Not row_T116.IsA006_区分Null) Then rvalue.Kubun = row_T116.A006_区分
                If (Not row_T116.IsA007_標準ユーザーNull) Then rvalue.HyoujyunUser = row_T116.A007_標準ユーザー
                If (Not row_T116.IsA008_TypeNull) Then rvalue.Type = row_T116.A008_Type
                str名称 = skstr.PrmGet(row_T116.M900_M_予備1, "名称_規格").Replace("[:]", vbCrLf)
                rvalue.Name = str名称 & vbCrLf & strメモ


                str名称 = skstr.PrmGet(row_T116.M900_M_予備1, "物調名称_規格").Replace("[:]", vbCrLf)
                rvalue.物調_名称規格 = str名称 & vbCrLf & strメモ

                str名称 = skstr.PrmGet(row_T116.M900_M_予備1, "経調名称_規格").Replace("[:]", vbCrLf)
                rvalue.経調_名称規格 = str名称 & vbCrLf & strメモ
                rvalue.単位 = skstr.PrmGet(row_T116.M900_M_予備1, "単位")

                rvalue.単価コード = skstr.PrmGet(row_T116.M900_M_予備1, "コード")


                rvalue.取引区分 = skstr.PrmGet(row_T116.M900_M_予備1, "取引区分")

                ' obj refers back to the same row object.
                rvalue.obj = rvalue
            End If

            Return rvalue
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' 検索キーワードを元にデータを検索する 要　静的並び替え⇒１
    ''' </summary>
    ''' <param name="dic検索キーワード"></param>
    ''' <param name="dte歩掛年月日"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function search基礎単価_Dataset_201510まで(ByVal strインデックスキー用キーワード As String, ByVal dic検索キーワード As Dictionary(Of String, String),
                                                     ByVal dte歩掛年月日 As Date, ByVal DataSet_Hyoujyun As DataSet_Hyoujyun,
                                                     ByVal lstT116_w_Old As List(Of DalvoNor.Model.DataSet_Hyoujyun.T116Row)) As List(Of DalvoNor.Model.DataSet_Hyoujyun.T116Row)

        Try
            myFilelog.Append(Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & " search基礎単価_Dataset 開始", EventLogEntryType.Warning, 1)
            ' A missing or empty keyword dictionary returns before the cache is read or written,
            ' so the cache is left as it was.
            If dic検索キーワード Is Nothing OrElse dic検索キーワード.Count < 1 Then
                Return New List(Of DalvoNor.Model.DataSet_Hyoujyun.T116Row)
            End If
            ' The cache is keyed on the hierarchy keyword and the date. On a match, the cached
            ' rows replace the list passed in.
            If (Me._str前回指定階層 = strインデックスキー用キーワード AndAlso Me._dte前回歩掛年月日 = dte歩掛年月日) Then
                ' On a cache hit, the caller's lstT116_w_Old is discarded and the cached rows are
                ' searched instead.
                lstT116_w_Old = Me._lst前回lstT116
            Else
                ' Only rows with L004_0階層1明細 = 1 and a non-null M900_M_予備1 are candidates.
                Dim p1 As IEnumerable(Of DataSet_Hyoujyun.T116Row) = DataSet_Hyoujyun.T116.Where(Function(c) c.L004_0階層1明細 = 1 AndAlso Not c.IsM900_M_予備1Null)
                ' The date must fall within D000_運用開始年月..D001_有効終了年月, both ends inclusive. This
                ' filter is skipped when the date is the Date default.
                If dte歩掛年月日 <> Nothing Then p1 = p1.Where(Function(a) a.D000_運用開始年月 <= dte歩掛年月日 And dte歩掛年月日 <= a.D001_有効終了年月)

                If (Not String.IsNullOrWhiteSpace(strインデックスキー用キーワード)) Then
                    ' Full-width spaces become half-width before splitting. Empty keys left by
                    ' repeated spaces are dropped.
                    strインデックスキー用キーワード = strインデックスキー用キーワード.Replace("　", " ").Trim
                    Dim arrayStrインデックスキー用キーワード = strインデックスキー用キーワード.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

                    p1 = p1.Where(Function(item As DalvoNor.Model.DataSet_Hyoujyun.T116Row) arrayStrインデックスキー用キーワード.Any(Function(key As String) item.M900_M_予備1.StartsWith("階層=" & key)))
                    lstT116_w_Old = p1.ToList
                    ' No hierarchy match returns before the cache fields are updated, so the next
                    ' identical call runs the filter again.
                    If lstT116_w_Old.Count <= 0 Then Return New List(Of DalvoNor.Model.DataSet_Hyoujyun.T116Row)
                End If
                '過去の検索条件を記録
                Me._lst前回lstT116 = lstT116_w_Old
                ' The normalised keyword is stored. A later call therefore hits the cache only
                ' when its raw keyword already equals this form; a keyword still holding
                ' full-width spaces misses.
                Me._str前回指定階層 = strインデックスキー用キーワード
                Me._dte前回歩掛年月日 = dte歩掛年月日
            End If
            myFilelog.Append(Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & " search基礎単価_Dataset T116準備完了", EventLogEntryType.Warning, 1)

            Dim strコード As String = ""
            ' The code filter comes from the entry whose key is "コード". Its value is the code text.
            For Each kvp As KeyValuePair(Of String, String) In dic検索キーワード
                If kvp.Key = "コード" Then
                    strコード = kvp.Value
                    Exit For
                End If
            Next

            Dim str単位 As String = ""
            ' For the unit, the lookup runs the other way: the entry whose value is "単位" supplies
            ' its key. For example, {"m3" → "単位"} gives str単位 = "m3".
            For Each kvp As KeyValuePair(Of String, String) In dic検索キーワード
                If kvp.Value = "単位" Then
                    str単位 = kvp.Key
                    Exit For
                End If
            Next

            Dim objViewModel_Kensaku As New ViewModel_Kensaku
            Dim dic検索キーワード_w As New Dictionary(Of String, String)

            ' Only entries whose value is "名称_規格" take part in name matching, and each key is
            ' rewritten by set単位換算 first. If two keys convert to the same word, Add throws, and
            ' the Catch ends the search with an empty list.
            For Each kvp As KeyValuePair(Of String, String) In dic検索キーワード
                If (kvp.Value = "名称_規格") Then
                    Dim rowk As New Row_Select_検索キーワード
                    rowk.名称_規格 = kvp.Key
                    Dim str検索ワード = objViewModel_Kensaku.set単位換算(rowk)
                    dic検索キーワード_w.Add(str検索ワード, kvp.Value)
                End If
            Next

            Dim skstr As New ObraNex.DalviLin
            Dim compareInfo As CompareInfo = CultureInfo.CurrentCulture.CompareInfo
            ' The name comparison ignores case, the hiragana/katakana difference and full/half
            ' width. The unit comparison below does not use these options.
            Dim compareOptions As CompareOptions = CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth

            Dim list = New List(Of DataSet_Hyoujyun.T116Row)
            '背景プロセスの進捗解析用
            Dim iCountProcessAll As Integer = 0

            For Each row_T116 As DataSet_Hyoujyun.T116Row In lstT116_w_Old

                ' This writes "" into the DataRow itself, so from here on IsM900_M_予備1Null is
                ' false for every row in the loop.
                If row_T116.IsM900_M_予備1Null Then row_T116.M900_M_予備1 = ""

                Dim b指定キーワードあり As Boolean = False

                ' The code must be a substring of A010_基礎単価ID or of the row's コード entry, and the
                ' comparison is case sensitive. Failing rows skip the rest of the loop body.
                If Not String.IsNullOrEmpty(strコード) Then
                    Dim strコード検索対象 As String = ""
                    If (Not row_T116.IsM900_M_予備1Null) Then
                        strコード検索対象 = skstr.PrmGet(row_T116.M900_M_予備1, "コード")
                    End If
                    If (Not row_T116.IsA010_基礎単価IDNull AndAlso row_T116.A010_基礎単価ID.Contains(strコード)) _
                        OrElse strコード検索対象.Contains(strコード) Then

                    Else
                        Continue For
                    End If
                    b指定キーワードあり = True
                End If


                ' The unit must equal the row's 単位 entry exactly. Partial matches are rejected.
                If Not String.IsNullOrEmpty(str単位) Then
                    Dim str単位_検索対象 As String = ""
                    If (Not row_T116.IsM900_M_予備1Null) Then
                        str単位_検索対象 = skstr.PrmGet(row_T116.M900_M_予備1, "単位")
                    End If

                    If (str単位_検索対象 = str単位) Then

                    Else
                        Continue For
                    End If
                    b指定キーワードあり = True
                End If


                Dim str比較対象 As String = ""

                ' When M010 is null, the name text is six M900 entries joined with spaces: the
                ' name, the search words, and the 物調 and 経調 variants of both. Otherwise M010 alone
                ' is compared.
                If (row_T116.IsM010_階層名_機械運転明細50Byte以内Null) Then
                    If (row_T116.IsM900_M_予備1Null) Then
                        'チェックあり
                        Continue For
                    Else
                        str比較対象 = skstr.PrmGet(row_T116.M900_M_予備1, "名称_規格")
                        str比較対象 &= " " & skstr.PrmGet(row_T116.M900_M_予備1, "検索キーワード")
                        str比較対象 &= " " & skstr.PrmGet(row_T116.M900_M_予備1, "物調名称_規格")
                        str比較対象 &= " " & skstr.PrmGet(row_T116.M900_M_予備1, "経調名称_規格")
                        str比較対象 &= " " & skstr.PrmGet(row_T116.M900_M_予備1, "物調検索キーワード")
                        str比較対象 &= " " & skstr.PrmGet(row_T116.M900_M_予備1, "経調検索キーワード")
                    End If
                Else
                    str比較対象 = row_T116.M010_階層名_機械運転明細50Byte以内
                End If
                ' Name entries are combined with AND. The flag is reset for each entry, and the
                ' first entry that fails exits with the flag false. When there are no name
                ' entries, the flag keeps the value set by the code and unit filters. A row that
                ' meets no filter of any kind is therefore never added.
                For Each kvp As KeyValuePair(Of String, String) In dic検索キーワード_w

                    b指定キーワードあり = False
                    If Not String.IsNullOrWhiteSpace(kvp.Value) Then
                        Dim list含めるキーワード As New List(Of String),
                            list含めないキーワード As New List(Of String)

                        Dim arrayValue(-1), arrayKey(-1) As String
                        If arrayValue.Contains("コード") _
                                And String.IsNullOrEmpty(str比較対象) Then
                            '品名がnullの場合

                            '取引申請標準 検索キーワードがコードの場合
                            If row_T116.A010_基礎単価ID.Contains(kvp.Key) Then

                                b指定キーワードあり = True
                            End If
                        Else
                            ' VB Split treats "[,]" as one whole delimiter. Within one entry, keys
                            ' starting with "-" exclude rows and the others include them. For
                            ' example, "鉄筋[,]-D10" includes 鉄筋 and excludes D10. Trim("-"c)
                            ' removes dashes from both ends.
                            arrayValue = Split(kvp.Value, "[,]")
                            '前後の全角半角空白削除
                            arrayKey = Split(kvp.Key, "[,]")
                            For Each strKey As String In arrayKey
                                If strKey.StartsWith("-") Then
                                    list含めないキーワード.Add(strKey.Trim("-"c))
                                Else
                                    list含めるキーワード.Add(strKey)
                                End If
                            Next
                            Dim b含まない As Boolean
                            b含まない = False

                            For Each strKey_w In list含めないキーワード
                                ' Any single exclusion word found in the text makes the row fail
                                ' this entry, whatever the include words say.
                                If compareInfo.IndexOf(str比較対象, strKey_w, compareOptions) >= 0 Then
                                    b含まない = True
                                    Exit For
                                End If
                            Next
                            If b含まない = False Then
                                ' Include words are combined with OR: the first one that passes
                                ' sets the flag and stops the scan.
                                For Each strキーワード In list含めるキーワード
                                    If compareInfo.IndexOf(str比較対象, strキーワード, compareOptions) >= 0 Then
                                        '単位換算　２倍 2m ２ｍ
                                        Dim lst数値キーワード As List(Of Decimal) =
                                                    objViewModel_Kensaku.文字列の中の数値のみを数値として取り出す(strキーワード)
                                        ' If the keyword holds numbers, a text match is not
                                        ' enough. At least one number extracted from the
                                        ' comparison text must equal a number from the keyword;
                                        ' otherwise this word does not count, and the next include
                                        ' word is tried.
                                        If lst数値キーワード.Count > 0 Then
                                            For Each dec_Key In objViewModel_Kensaku.文字列の中の数値のみを数値として取り出す(str比較対象)
                                                If lst数値キーワード.Contains(dec_Key) Then
                                                    b指定キーワードあり = True
                                                    Exit For

                                                End If
                                            Next
                                        Else
                                            b指定キーワードあり = True
                                        End If


                                        If b指定キーワードあり Then Exit For
                                    End If
                                Next
                            End If
                        End If

                        '検索キーワードあり
                        If b指定キーワードあり = False Then

                            '次のkvpへ
                            Exit For

                        End If
                    End If
                Next

                ' The row itself is added, not a copy, so callers see the M900 change made above.
                If b指定キーワードあり Then list.Add(row_T116)
                ' Only rows that reach this line are counted; rows skipped by Continue For are
                ' not. For example, with 10 rows of which 4 fail the code filter, the event
                ' reports 60.
                iCountProcessAll += 1
            Next
            ' Progress is the share of rows that got past the code and unit filters, scaled to
            ' 0–100.
            RaiseEvent 検索進捗(CInt((iCountProcessAll / lstT116_w_Old.Count) * 100))
            myFilelog.Append(Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & " search基礎単価_Dataset T116検索完了", EventLogEntryType.Warning, 1)
            Return list
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return New List(Of DalvoNor.Model.DataSet_Hyoujyun.T116Row)
        End Try

    End Function
    ''' <summary>
    ''' 検索対象から５０個単位で抜き出した物を更に含めるキーワード、含めないキーワードで分別する start,Endから取り出し件数分取り出し
    ''' </summary>
    ''' <param name="argLst検索対象明細_Model">検索対象の全行</param>
    ''' <returns>絞り込み結果</returns>
    ''' <remarks></remarks>
    Friend Function Page検索(ByVal row_検索キーワード As Row_Select_検索キーワード, argLst検索対象明細_Model As List(Of Model.検索対象)) As List(Of Model.検索対象)
        Dim lst検索対象 = New List(Of Model.検索対象)
        Dim sd As New ObraNex.DalviLin
        Try

            ' The page filter runs only when a 物調 or 経調 page is given. Otherwise the caller's list
            ' comes back unchanged.
            If Not String.IsNullOrEmpty(row_検索キーワード.物調Page) Or
            Not String.IsNullOrEmpty(row_検索キーワード.経調Page) Then

                If (Not row_検索キーワード.検索対象TankaName Is Nothing) Then


                    ' The table is loaded again only when its name differs from the last one.
                    ' Because the stored name starts as "", the first non-null request always
                    ' calls Fill_KisoTanka with _dsKisotanka.
                    If (_前回_検索対象TankaName_TableName <> row_検索キーワード.検索対象TankaName.TableName) Then
                        Dim obj As New ViewModel.ViewModel_KisoTanka
                        obj.Fill_KisoTanka(Me._dsKisotanka, row_検索キーワード.検索対象TankaName)
                    End If
                    Me._前回_検索対象TankaName_TableName = row_検索キーワード.検索対象TankaName.TableName
                End If

                If (Not Me._dsKisotanka Is Nothing) _
                AndAlso (Not Me._dsKisotanka.T110 Is Nothing) Then
                    ' Only T110 rows with a non-null M900_M_予備1 can name a material.
                    Dim p1 As IEnumerable(Of DataSet_Hyoujyun_KisoTanka.T110Row) = Me._dsKisotanka.T110.Where(Function(c) Not c.IsM900_M_予備1Null)

                    Dim lstRow_Select_検索結果_基礎単価 = New List(Of Row_Select_検索結果_基礎単価)


                    Dim str資料 As String
                    For Each row_kisotanka_kannren As DataSet_Hyoujyun_KisoTanka.T110Row In p1.ToList
                        str資料 = sd.PrmGet(row_kisotanka_kannren.M900_M_予備1, "資料")

                        If (Not String.IsNullOrWhiteSpace(str資料)) Then
                            ' The 資料 entry lists pages separated by "･". Each page is compared as
                            ' a whole string.
                            Dim array資料() As String = Split(str資料, "･"), row_Select_検索結果_基礎単価 As Row_Select_検索結果_基礎単価
                            If (Not String.IsNullOrEmpty(row_検索キーワード.物調Page)) Then

                                For Each strページ As String In array資料
                                    ' The page number is left-padded to three digits, so 物調Page
                                    ' "7" matches only "建設物価_P007". A T110 row that matches both
                                    ' the 物調 page and the 経調 page is added twice.
                                    If (strページ = "建設物価_P" & row_検索キーワード.物調Page.PadLeft(3, "0"c)) Then
                                        row_Select_検索結果_基礎単価 = New Model.Row_Select_検索結果_基礎単価
                                        row_Select_検索結果_基礎単価.ID = row_kisotanka_kannren.A000_基礎単価標準ID
                                        ' The whole M900 text of the T110 row is kept, not just
                                        ' the page. KensakuTaisyoMeisai_Model_To_Row_Select_検索結果
                                        ' later reads its "資料" entry.
                                        row_Select_検索結果_基礎単価.資料名 = row_kisotanka_kannren.M900_M_予備1
                                        lstRow_Select_検索結果_基礎単価.Add(row_Select_検索結果_基礎単価)
                                    End If
                                Next
                            End If
                            If (Not String.IsNullOrEmpty(row_検索キーワード.経調Page)) Then

                                For Each strページ As String In array資料
                                    If (strページ = "積算資料_P" & row_検索キーワード.経調Page.PadLeft(3, "0"c)) Then
                                        row_Select_検索結果_基礎単価 = New Model.Row_Select_検索結果_基礎単価
                                        row_Select_検索結果_基礎単価.ID = row_kisotanka_kannren.A000_基礎単価標準ID
                                        row_Select_検索結果_基礎単価.資料名 = row_kisotanka_kannren.M900_M_予備1
                                        lstRow_Select_検索結果_基礎単価.Add(row_Select_検索結果_基礎単価)
                                    End If
                                Next
                            End If

                        End If

                    Next


                    If lstRow_Select_検索結果_基礎単価.Count > 0 Then
                        '取料が該当する基礎単価標準IDを取得した
                        'それを検索キーワードにして検索キーワードのLinqを作る
                        Dim appdicset = System.Windows.Application.Current.Properties("dataset_hyoujyun")

                        ' A target must have non-blank M900 and A010, and 歩掛年月日 must fall within
                        ' D000..D001, both ends inclusive.
                        Dim query_検索対象 As IEnumerable(Of Model.検索対象) = argLst検索対象明細_Model.Where(Function(c As Model.検索対象) Not String.IsNullOrWhiteSpace(c.M900) AndAlso
                                                                        c.D000 <= row_検索キーワード.歩掛年月日 And row_検索キーワード.歩掛年月日 <= c.D001 _
                                                                        AndAlso Not String.IsNullOrWhiteSpace(c.A010))
                        If (query_検索対象.Count > 0) Then
                            For Each c As Model.検索対象 In query_検索対象.ToList
                                ' Only the first material row with the same ID is used. Its text
                                ' is written into the caller's own target object before that
                                ' object is added.
                                Dim obj = lstRow_Select_検索結果_基礎単価.Where(Function(a) a.ID = c.A010).FirstOrDefault()
                                If (Not obj Is Nothing) Then
                                    c.T110_M900 = obj.資料名
                                    lst検索対象.Add(c)
                                End If
                            Next
                        End If

                    End If
                End If
            Else
                ' The caller's list instance itself is returned, not a copy.
                lst検索対象 = argLst検索対象明細_Model
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        Dim objViewModel_Kensaku As New ViewModel.ViewModel_Kensaku

        Return lst検索対象
    End Function
    ''' <summary>
    ''' This dataset is kept for the life of the view model, and it is reused while the requested
    ''' table name stays the same.
    ''' </summary>
    Private _dsKisotanka As New Model.DataSet_Hyoujyun_KisoTanka
    Private _前回_検索対象TankaName_TableName As String = ""
    ''' <summary>
    ''' Builds a search model from a T116 row. When M900_M_予備1 is null, an empty model is returned
    ''' rather than Nothing.
    ''' </summary>
    Public Function DataSetRow_To_KensakuTaisyoMeisai_Model(row_T116 As DataSet_Hyoujyun.T116Row) As KensakuTaisyoMeisai_Model

        Try
            Dim rvalue As New KensakuTaisyoMeisai_Model

            Dim skstr As New FenleTra.Common.ObraNex.DalviLin

            If (Not row_T116.IsM900_M_予備1Null) Then

                rvalue.階層名 = skstr.PrmGet(row_T116.M900_M_予備1, "階層")

                '基本情報
                rvalue.L001 = row_T116.L001_カウントNo
                '例　:   黄金3      黄金5      更新対象検索用
                rvalue.L002 = row_T116.L002_親No
                rvalue.D000 = row_T116.D000_運用開始年月
                rvalue.D001 = row_T116.D001_有効終了年月

                If (Not row_T116.IsA010_基礎単価IDNull) Then rvalue.A010 = row_T116.A010_基礎単価ID
                If (Not row_T116.IsA006_区分Null) Then rvalue.A006 = row_T116.A006_区分
                If (Not row_T116.IsA007_標準ユーザーNull) Then rvalue.A007 = row_T116.A007_標準ユーザー
                If (Not row_T116.IsA008_TypeNull) Then rvalue.A008 = row_T116.A008_Type


                ' A null or blank M010 falls back to the 名称_規格 entry of M900. Otherwise M010 is
                ' the name.
                If (row_T116.IsM010_階層名_機械運転明細50Byte以内Null) Then
                    '取引申請_標準において　坑口ヤード費からアンカーの場合必要
                    If (Not row_T116.IsM900_M_予備1Null) Then
                        rvalue.名称 = skstr.PrmGet(row_T116.M900_M_予備1, "名称_規格")

                    End If
                ElseIf (String.IsNullOrWhiteSpace(row_T116.M010_階層名_機械運転明細50Byte以内)) Then
                    If (Not row_T116.IsM900_M_予備1Null) Then
                        rvalue.名称 = skstr.PrmGet(row_T116.M900_M_予備1, "名称_規格")
                    End If

                Else
                    rvalue.名称 = row_T116.M010_階層名_機械運転明細50Byte以内

                End If
                Dim row検索キーワード As New Model.Row_Select_検索キーワード
                row検索キーワード.マスター区分 = "D"
                If (Not String.IsNullOrWhiteSpace(rvalue.名称)) Then
                    Dim ViewModel_Kensaku As New DalvoNor.ViewModel.ViewModel_Kensaku

                    ' A non-blank name is passed through 追加同等キーワード with マスター区分 "D". The returned
                    ' text replaces 名称.
                    rvalue.名称 = ViewModel_Kensaku.追加同等キーワード(rvalue.名称, row検索キーワード)
                End If

                If (Not row_T116.IsM900_M_予備1Null) Then rvalue.M900 = row_T116.M900_M_予備1
            End If

            Return rvalue
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Same mapping as the T116 overload, applied to a user-table T216 row. Changes to one usually
    ''' need to be mirrored in the other.
    ''' </summary>
    Public Function DataSetRow_To_KensakuTaisyoMeisai_Model(
        row_T216 As DataSet_User.T216Row) As KensakuTaisyoMeisai_Model

        Try
            Dim rvalue As New KensakuTaisyoMeisai_Model

            Dim skstr As New FenleTra.Common.ObraNex.DalviLin

            If (Not row_T216.IsM900_M_予備1Null) Then

                rvalue.階層名 = skstr.PrmGet(row_T216.M900_M_予備1, "階層")

                '基本情報
                rvalue.L001 = row_T216.L001_カウントNo
                '例　:   黄金3      黄金5      更新対象検索用
                rvalue.L002 = row_T216.L002_親No
                rvalue.D000 = row_T216.D000_運用開始年月
                rvalue.D001 = row_T216.D001_有効終了年月

                If (Not row_T216.IsA010_基礎単価IDNull) Then rvalue.A010 = row_T216.A010_基礎単価ID
                If (Not row_T216.IsA006_区分Null) Then rvalue.A006 = row_T216.A006_区分
                If (Not row_T216.IsA007_標準ユーザーNull) Then rvalue.A007 = row_T216.A007_標準ユーザー
                If (Not row_T216.IsA008_TypeNull) Then rvalue.A008 = row_T216.A008_Type


                If (row_T216.IsM010_階層名_機械運転明細50Byte以内Null) Then
                    '取引申請_標準において　坑口ヤード費からアンカーの場合必要
                    If (Not row_T216.IsM900_M_予備1Null) Then
                        rvalue.名称 = skstr.PrmGet(row_T216.M900_M_予備1, "名称_規格")

                    End If
                ElseIf (String.IsNullOrWhiteSpace(row_T216.M010_階層名_機械運転明細50Byte以内)) Then
                    If (Not row_T216.IsM900_M_予備1Null) Then
                        rvalue.名称 = skstr.PrmGet(row_T216.M900_M_予備1, "名称_規格")
                    End If

                Else
                    rvalue.名称 = row_T216.M010_階層名_機械運転明細50Byte以内

                End If
                Dim row検索キーワード As New Model.Row_Select_検索キーワード
                row検索キーワード.マスター区分 = "D"
                If (Not String.IsNullOrWhiteSpace(rvalue.名称)) Then
                    Dim ViewModel_Kensaku As New DalvoNor.ViewModel.ViewModel_Kensaku

                    rvalue.名称 = ViewModel_Kensaku.追加同等キーワード(rvalue.名称, row検索キーワード)
                End If

                If (Not row_T216.IsM900_M_予備1Null) Then rvalue.M900 = row_T216.M900_M_予備1
            End If

            Return rvalue
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try

    End Function

    Public Overrides Function KensakuTaisyoMeisai_Model_To_Row_Select_検索結果(row_KensakuTaisyoMeisai_Model As KensakuTaisyoMeisai_Model) As Row_Select_検索結果

        Try
            Dim rvalue As New Row_Select_検索結果_基礎単価

            Dim skstr As New FenleTra.Common.ObraNex.DalviLin
            ' A null DicItiran becomes "" before conversion. The converted text is written back
            ' into the caller's model.
            If IsNothing(row_KensakuTaisyoMeisai_Model.DicItiran) Then row_KensakuTaisyoMeisai_Model.DicItiran = ""
            row_KensakuTaisyoMeisai_Model.DicItiran = skstr.KeywordHenkanToKey(row_KensakuTaisyoMeisai_Model.DicItiran)

            ' Runs after DicItiran has been converted and written back.
            rvalue.bln金入りDB検索結果 = 金入りDBからの検索結果か否か(row_KensakuTaisyoMeisai_Model)

            '基本情報
            rvalue.階層名 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.DicItiran, "階層")
            rvalue.Kaisou_ID = row_KensakuTaisyoMeisai_Model.L001
            '例　:   黄金3      黄金5      更新対象検索用
            rvalue.Kaisou_ParentID = row_KensakuTaisyoMeisai_Model.L002
            rvalue.Kaisou_HyoujyunUser = row_KensakuTaisyoMeisai_Model.A007

            Dim str名称, strメモ As String
            str名称 = "" : strメモ = ""
            rvalue.ID = row_KensakuTaisyoMeisai_Model.A010
            rvalue.Kubun = row_KensakuTaisyoMeisai_Model.A006
            rvalue.ResourceName = rvalue.Kubun
            rvalue.HyoujyunUser = row_KensakuTaisyoMeisai_Model.A007
            rvalue.Type = row_KensakuTaisyoMeisai_Model.A008
            str名称 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.DicItiran, "名称")
            strメモ = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.DicItiran, "規格")
            ' Name and 規格 come from DicItiran and are joined by a line break. The [改行] and [タブ]
            ' markers are then expanded, so "A[改行]B" with 規格 "C" shows as three lines.
            rvalue.Name = str名称 & vbCrLf & strメモ

            rvalue.Name = rvalue.Name.Replace("[改行]", vbCrLf).Replace("[タブ]", vbTab)
            str名称 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "物調名称_規格").Replace("[:]", vbCrLf)
            ' Unlike DataSetRow_To_Row_Select_検索結果, strメモ here holds the 規格 from DicItiran, so it
            ' is appended under both the 物調 name and the 経調 name.
            rvalue.物調_名称規格 = str名称 & vbCrLf & strメモ

            str名称 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "経調名称_規格").Replace("[:]", vbCrLf)
            rvalue.経調_名称規格 = str名称 & vbCrLf & strメモ

            rvalue.単位 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "単位")


            rvalue.Memo = row_KensakuTaisyoMeisai_Model.予備2
            rvalue.単価コード = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "コード")
            ' Without a コード entry in M900, the unit price code falls back to the ID.
            If String.IsNullOrWhiteSpace(rvalue.単価コード) Then rvalue.単価コード = rvalue.ID


            rvalue.取引区分 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "取引区分")
            rvalue.特殊製品 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "特殊製品")

            rvalue.共通仮設費 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "共通仮設費")
            rvalue.現場管理費 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "現場管理費")
            rvalue.一般管理費 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "一般管理費")
            rvalue.諸経費 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.M900, "諸経費")

            rvalue.ポイント = row_KensakuTaisyoMeisai_Model.ポイント
            ' T110_M900 is filled only by Page検索, so 資料名 is empty for models that never went
            ' through the page filter.
            rvalue.資料名 = skstr.PrmGet(row_KensakuTaisyoMeisai_Model.T110_M900, "資料")
            rvalue.obj = rvalue
            Return rvalue
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try

    End Function

End Class
