' Provides in-memory lookup, add and delete helpers over the typed tables of a DataSet_Hyoujyun,
' as one part of the partial class DataManager_Hyoujyun. Each lookup filters one table with LINQ
' predicates and returns True when at least one row matched. It hands the rows back through a
' ByRef argument, usually by appending to a list the caller supplies. The delete methods copy
' their matches to an array before calling Delete, and the add methods append a prepared row to
' its table. No state is kept between calls, and every method rethrows any exception as an
' ApplicationException carrying only the original message.
Option Explicit On
Option Strict On
Imports FenleTra.Model.DataModels
Imports FenleTra.Common

Partial Public Class DataManager_Hyoujyun

    Inherits DataManager_Base

#Region "テーブル　更新・検索処理"

    ''' <summary>
    ''' 歩掛リスト０１パラメータ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="dr_T131">結果Row（歩掛リスト０１パラメータ）</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="L001">検索条件（L１ランク）</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T131_歩掛リスト０１パラメータ WHERE T131_L000 = L000 AND T131_L001 = L001</remarks>
    Public Function Get_T131_L000_L001(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T131 As Row_T131, L000 As Integer,
                                        L001 As Integer) As Boolean
        Try
            ' Returns False without touching dr_T131 when the T131 table is absent; if ds_Hyoujyun
            ' itself is Nothing the member access throws, and the Catch below turns that into an
            ' ApplicationException. Both key columns must match exactly, so L000 = 5 and L001 = 2
            ' selects only rows whose 設計書No is 5 and whose 積算No is 2.
            If ds_Hyoujyun.T131 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号、L1ランク
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T131Row) = ds_Hyoujyun.T131.Where(
                    Function(a) a.L000_設計書No = L000 AndAlso a.L001_積算No = L001)

            ' Count runs the deferred query once to test for a match, and FirstOrDefault runs it
            ' again to fetch the row. When several rows share the key pair, only the first in
            ' table order is returned.
            If dw_Rows.Count > 0 Then
                ' The match is wrapped in a Row_T131 instead of being handed back as the raw
                ' T131Row, which is what separates this method from GetRow_T131_L000_L001 below.
                dr_T131 = New Row_T131(dw_Rows.FirstOrDefault)
                Return True
            End If

            Return False
        Catch ex As Exception
            ' Only the message text survives, because the new exception carries no inner
            ' exception, so callers cannot see the original type or stack trace. The same pattern
            ' ends every method in this region.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 強制元請別単価パラメータ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="dr_T131">結果Row（歩掛リスト０１パラメータ）</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="L001">検索条件（L１ランク）</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T131_歩掛リスト０１パラメータ WHERE T131_L000 = L000 AND T131_L001 = L001</remarks>
    Public Function GetRow_T131_L000_L001(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T131 As DataSet_Hyoujyun.T131Row, L000 As Integer,
                                        L001 As Integer) As Boolean
        Try
            ' Uses the same filter as Get_T131_L000_L001, but the caller receives the dataset's
            ' own T131Row object, so edits made through dr_T131 change the row inside ds_Hyoujyun.
            If ds_Hyoujyun.T131 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号、L1ランク
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T131Row) = ds_Hyoujyun.T131.Where(
                    Function(a) a.L000_設計書No = L000 AndAlso a.L001_積算No = L001)

            ' dr_T131 keeps whatever the caller passed in when nothing matches, so callers must
            ' test the return value before using it.
            If dw_Rows.Count > 0 Then
                dr_T131 = dw_Rows.FirstOrDefault
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 歩掛リスト表示＿作業工程Ｍ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lst_T114">結果Row()（歩掛リスト表示＿作業工程Ｍ）</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="A000">検索条件（作業工程コード）LIKE</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T114_歩掛リスト表示＿作業工程Ｍ WHERE T114_L000 = L000 AND T114_A000 LIKE A000</remarks>
    Public Function GetList_T114_L000_A000_LIKE(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lst_T114 As List(Of DataSet_Hyoujyun.T114Row), L000 As Integer,
                                        A000 As String) As Boolean
        Try
            ' A000 is used as a VB Like pattern, not as a plain string. For a prefix search the
            ' caller must pass wildcards: "K01*" matches "K0123" but not "XK01", while "K01" with
            ' no wildcard matches only "K01" itself. Characters such as [, ?, # and * in A000 are
            ' read as pattern syntax.
            If ds_Hyoujyun.T114 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            '指定された作業工程コード（前方一致）
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T114Row) = ds_Hyoujyun.T114.Where(
                        Function(a) a.L000_設計書No = L000 AndAlso
                                    a.A000_基礎単価カウントID Like A000)
            ' Matches are appended to lst_T114, so the list must already exist. A Nothing list
            ' throws inside the loop and surfaces as an ApplicationException, and any rows the
            ' list held before the call stay in front of the new ones.
            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lst_T114.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 歩掛リスト表示＿内訳Ｍ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lst_T124">結果Row()（歩掛リスト表示＿内訳Ｍ）</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="A000">検索条件（内訳コード）</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T124_歩掛リスト表示＿内訳Ｍ WHERE T124_L000 = L000 AND T124_A000 = A000</remarks>
    Public Function GetList_T124_L000_A000_LIKE(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lst_T124 As List(Of DataSet_Hyoujyun.T124Row),
                                          L000 As Integer, A000 As String) As Boolean
        Try
            ' A000_損料単価カウントID is also compared with Like, so the equality shown in the remarks
            ' holds only when A000 has no wildcard characters. With "*" appended it becomes a
            ' prefix search, as in the T114 lookup.
            If ds_Hyoujyun.T124 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            '指定された内訳コード
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T124Row) = ds_Hyoujyun.T124.Where(
                      Function(a) a.L000_設計書No = L000 AndAlso a.A000_損料単価カウントID Like A000)

            ' As in the other list lookups, True means at least one row was appended, and False
            ' leaves lst_T124 unchanged.
            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lst_T124.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 歩掛リスト0１パラメータ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lstT131">結果Row()（見積詳細Ｗ）</param>
    ''' <param name="lstCTP_DATの年のみ">前年同月有り　L000　部署Ｍ番号</param>
    ''' <param name="dicCTP_DATの3月のみ">３月時点の歩掛年月日取得</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks><para>SELECT *  FROM T131_歩掛リスト０１パラメータ
    '''WHERE 歩掛年月日 = dicCTP_DATの3月のみ
    ''' </para>
    ''' </remarks>
    Public Function GetList_T131_歩掛年月日(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT131 As List(Of DataSet_Hyoujyun.T131Row),
                                      lstCTP_DATの年のみ As List(Of Integer), dicCTP_DATの3月のみ As List(Of Row_歩掛年月日)) As Boolean
        Try
            ' The filter has two stages. First, only rows whose D000_対象年月日 falls in one of the
            ' years in lstCTP_DATの年のみ are kept; month and day do not matter here, and an empty
            ' year list yields no rows.
            If ds_Hyoujyun.T131 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T131Row) = ds_Hyoujyun.T131.Where(
                    Function(a) lstCTP_DATの年のみ.Contains(a.D000_対象年月日.Year))

            '権限が無い物は以下の条件追加
            '抽出条件　歩掛年月日＝前年　かつ　見積期間（Ｄ0)のうちD0～D1期間内に含まれる歩掛年月日
            '３月時点の歩掛年月日取得
            For Each r In dicCTP_DATの3月のみ
                ' Each entry without 権限 narrows the query with one more equality test on
                ' D000_対象年月日, and these tests combine with AND. With years {2023} and one entry
                ' (権限 False, 2023-03-01 00:00), only rows dated exactly 2023-03-01 at midnight
                ' survive. Two such entries with different dates leave nothing, and entries with
                ' 権限 True add no condition.
                If Not r.権限 Then
                    ' Copying the date into a variable declared inside the loop gives each
                    ' deferred Where lambda its own value. The lambdas run only when Count is
                    ' evaluated below, after the loop has finished.
                    Dim dt歩掛年月日 = r.歩掛年月日
                    dw_Rows = dw_Rows.Where(Function(a) a.D000_対象年月日 = dt歩掛年月日)
                End If
            Next

            ' Count is the point where all the chained filters actually run against the table.
            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lstT131.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 歩掛リスト０１パラメータ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lstT131">結果Row()（歩掛リスト０１パラメータ）</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T131_歩掛リスト０１パラメータ WHERE T131_L000 = L000</remarks>
    Public Function GetList_T131_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT131 As List(Of DataSet_Hyoujyun.T131Row),
                                      L000 As Integer) As Boolean
        Try
            ' Only the 設計書No column is compared, so every T131 row for that number is appended, in
            ' table order.
            If ds_Hyoujyun.T131 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T131Row) = ds_Hyoujyun.T131.Where(
                    Function(a) a.L000_設計書No = L000)

            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lstT131.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 歩掛リスト２４工種名称Ｍ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lst_T144">結果Row()（歩掛リスト２４工種名称Ｍ）</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="A000">検索条件（作業工程区分）LIKE</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T144_歩掛リスト２４工種名称Ｍ WHERE T144_L000 = L000 AND T144_A000 LIKE A000</remarks>
    Public Function GetList_T144_L000_A000_LIKE(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lst_T144 As List(Of DataSet_Hyoujyun.T144Row), L000 As Integer,
                                        A000 As String) As Boolean
        Try
            ' A000_内訳表カウントID is matched with Like, so the caller controls prefix or pattern
            ' matching through wildcards in A000, as in GetList_T114_L000_A000_LIKE.
            If ds_Hyoujyun.T144 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            '指定された作業区分（前方一致）
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T144Row) = ds_Hyoujyun.T144.Where(
                        Function(a) a.L000_設計書No = L000 AndAlso
                                    a.A000_内訳表カウントID Like A000)

            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lst_T144.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 労務比率チェックパラメータ Get処理下以外で労務比率チェックパラメータを削除しましょう
    ''' </summary>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="L004">検索条件（部署Ｍ番号）以下</param>
    ''' <param name="D000">検索条件（開始日）未満</param>
    ''' <param name="D001">検索条件（終了日時）以上</param>
    ''' <returns>検索結果true,false</returns>
    Public Function GetList_T146_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT146 As List(Of DataSet_Hyoujyun.T146Row),
                                         L000 As Integer, L004 As Integer, D000 As DateTime, D001 As DateTime) As Boolean
        Try
            ' Selects rows for the given 設計書No and 0階層1明細 whose period straddles the supplied
            ' dates: the start must be strictly before D000 and the end on or after D001. With
            ' D000 = D001 = 2024-04-01, a row running from 2024-03-01 to 2024-04-01 matches, while
            ' one starting on 2024-04-01 itself does not.
            If ds_Hyoujyun.T146 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号以下、開始日以上
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T146Row) = ds_Hyoujyun.T146.Where(
                        Function(a) a.L000_設計書No = L000 AndAlso
                                    a.L004_0階層1明細 = L004 AndAlso
                                    a.D000_運用開始年月 < D000 AndAlso
                                    a.D001_有効終了年月 >= D001)

            ' Appends to lstT146 without clearing it and applies no ordering, so rows arrive in
            ' table order.
            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lstT146.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 歩掛実行Ｗ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lstT153">結果Row()（歩掛実行Ｗ）</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="A000">検索条件（税抜き金額コード）</param>
    ''' <param name="I000">検索条件（色コード）</param>
    ''' <param name="L010">検索条件（行№）</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T153_歩掛実行Ｗ WHERE T153_L000 = L000 AND T153_A000 = A000 AND T153_I000 = I000 ORDER BY L003_行</remarks>
    Public Function GetList_T153_L000_A000_I000_L010_ORDERBY_L003(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT153 As List(Of DataSet_Hyoujyun.T153Row),
                                      L000 As Integer, A000 As String, I000 As Short, L010 As Integer) As Boolean
        Try
            ' All four arguments must match exactly, including L010 against the 親ID column, and
            ' the result is sorted ascending on L003_行. OrderBy is a stable sort, so rows with the
            ' same 行 value keep their table order.
            If ds_Hyoujyun.T153 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            '指定された税抜き金額コード
            Dim dw_Rows As OrderedEnumerableRowCollection(Of DataSet_Hyoujyun.T153Row) = ds_Hyoujyun.T153.Where(
                        Function(a) a.L000_設計書No = L000 AndAlso
                                    a.A000_単価表カウントID = A000 AndAlso
                                    a.I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位 = I000 AndAlso
                                    a.L010_親ID = L010).OrderBy(Function(a) a.L003_行)

            ' On an ordered collection, Count and the For Each each enumerate the query, so the
            ' filter and the sort both run twice.
            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lstT153.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 内訳項目別項目名称Ｍ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lst_T154">結果Row(内訳項目別項目名称Ｍ)</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="A000">検索条件（見積コード）</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT TOP 1 * FROM T154_内訳項目別項目名称Ｍ 
    '''                    WHERE T154_L000 = L000 AND T154_A000 LIKE A000
    '''                      ORDER BY T154_A000 DESC, T154_K001 DESC</remarks>
    Public Function GetList_T154_L000_A000_LIKE(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lst_T154 As List(Of DataSet_Hyoujyun.T154Row),
                                         L000 As Integer, A000 As String) As Boolean
        Try
            ' The code applies no ordering and no row limit. Every row matching the Like pattern
            ' is appended in table order, so choosing a single or latest entry from lst_T154 is
            ' left to the caller.
            If ds_Hyoujyun.T154 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            '指定された作業工程コード（前方一致）
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T154Row) = ds_Hyoujyun.T154.Where(
                        Function(a) a.L000_設計書No = L000 AndAlso
                                    a.A000_単価表カウントID Like A000)
            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lst_T154.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 内訳明細別共通費率Ｍ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lst">結果　一覧</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T164_内訳明細別共通費率Ｍ WHERE T164_L000 = L000</remarks>
    Public Function GetList_T164_AND_OVER_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lst As List(Of DataSet_Hyoujyun.T164Row), L000 As Integer) As Boolean
        Try
            ' The comparison is >= rather than equality: L000 = 10 selects rows with 設計書No 10, 11,
            ' 12 and upward, so every row at or above the given number is appended.
            If ds_Hyoujyun.T164 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T164Row) = ds_Hyoujyun.T164.Where(
                    Function(a) a.L000_設計書No >= L000)

            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lst.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 内訳明細別共通費率Ｍ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lst">結果　一覧</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="D000">検索条件（開始年月日）以上</param>
    ''' <param name="D001">検索条件（終了年月日）未満</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T164_内訳明細別共通費率Ｍ WHERE T164_L000 = L000 AND T164_D000 <= D000 AND T164_D001 > D001</remarks>
    Public Function GetList_T164_L000_AND_UNDER_D000_AND_ORVER_D001(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lst As List(Of DataSet_Hyoujyun.T164Row),
                                                            L000 As Integer, D000 As DateTime, D001 As DateTime) As Boolean
        Try
            ' The boundaries here are the reverse of the T146 and T166 lookups: the start may
            ' equal D000 (<=), but the end must be strictly after D001 (>). With D000 = D001 =
            ' 2024-04-01, a row starting on 2024-04-01 matches, while a row ending on 2024-04-01
            ' does not.
            If ds_Hyoujyun.T164 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            'で指定された開始日付以上
            Dim dw_Rows As EnumerableRowCollection(Of DataSet_Hyoujyun.T164Row) = ds_Hyoujyun.T164.Where(
                    Function(a) a.L000_設計書No = L000 AndAlso
                                a.D000_運用開始年月 <= D000 AndAlso
                                a.D001_有効終了年月 > D001)

            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lst.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 歩掛予定Ｗ Get処理
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="lst">結果Row()（歩掛予定Ｗ）</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="L004">検索条件（部署Ｍ_年度比較用番号）</param>
    ''' <param name="D000">検索条件（開始年月日）未満</param>
    ''' <param name="D001">検索条件（終了年月日）以上</param>
    ''' <returns>検索結果true,false</returns>
    ''' <remarks>SELECT * FROM T166_歩掛予定Ｗ WHERE T166_L000 = L000 AND T166_L004 = L004 AND T166_D000 &lt; D000 AND T166_D001 >= D001 ORDER BY L003_行</remarks>
    Public Function GetList_T166_L000_AND_L004_AND_UNDER_D000_AND_ORVER_D001(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByRef lst As List(Of DataSet_Hyoujyun.T166Row),
                                         L000 As Integer, L004 As Integer, D000 As DateTime, D001 As DateTime) As Boolean
        Try
            ' Unlike the other list lookups, this method replaces the caller's list with a new
            ' empty one before anything else. Earlier contents are dropped, and lst is not Nothing
            ' afterwards, even when the table is missing and False is returned.
            lst = New List(Of DataSet_Hyoujyun.T166Row)
            If ds_Hyoujyun.T166 Is Nothing Then Return False
            'L4で指定された部署Ｍ番号
            '指定された_年度比較用番号
            '前年同月の歩掛年月日
            Dim dw_Rows As OrderedEnumerableRowCollection(Of DataSet_Hyoujyun.T166Row) = ds_Hyoujyun.T166.Where(
                        Function(a) a.L000_設計書No = L000 AndAlso
                                    a.L004_0階層1明細 = L004 AndAlso
                                    a.D000_運用開始年月 < D000 AndAlso
                                    a.D001_有効終了年月 >= D001).OrderBy(Function(a) a.L003_行)

            ' Rows pass the same straddling test as the T146 lookup (start strictly before D000,
            ' end on or after D001) and arrive sorted ascending on L003_行.
            If dw_Rows.Count > 0 Then
                For Each r In dw_Rows
                    If r IsNot Nothing Then lst.Add(r)
                Next
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 共通費マスタを更新
    ''' </summary>
    ''' <param name="dr_T180">追加行</param>
    ''' <returns>True,False</returns>
    ''' <remarks>性能に問題が生じた場合は要見直し</remarks>
    Public Function Add_T180(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal dr_T180 As DataSet_Hyoujyun.T180Row) As Boolean

        Try
            ' DataRowCollection.Add throws when the row already belongs to a table or breaks a
            ' constraint such as a primary key, so this method either returns True or throws and
            ' never returns False. The row must be a new, detached row created by this T180 table.
            ds_Hyoujyun.T180.Rows.Add(dr_T180)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' T180を削除
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="UNDER_L000">検索条件（部署Ｍ番号）未満</param>
    ''' <param name="ORVER_L000">検索条件（部署Ｍ番号）以上</param>
    ''' <returns>true,false</returns>
    ''' <remarks>DELETE FROM T180_Ｗ比較工事区分分け WHERE L000 <= x AND L000 >= x </remarks>
    Public Function Delete_T180_UNDER_L000_AND_ORVER_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, UNDER_L000 As Integer,
                                                          ORVER_L000 As Integer) As Boolean
        Try

            ' The range is half-open: ORVER_L000 is included and UNDER_L000 is excluded. With
            ' UNDER_L000 = 200 and ORVER_L000 = 100, rows with 設計書No 100 to 199 are deleted. If
            ' UNDER_L000 is not greater than ORVER_L000, nothing matches and False is returned.
            If ds_Hyoujyun.T180 Is Nothing Then Return False

            '指定された（部署Ｍ番号）未満
            Dim dw_Rows() As DataSet_Hyoujyun.T180Row = ds_Hyoujyun.T180.Where(
                        Function(a) a.L000_設計書No < UNDER_L000 AndAlso
                                    a.L000_設計書No >= ORVER_L000).ToArray

            ' The matches were copied to an array first because Delete removes rows in the Added
            ' state from the table at once, which would change the collection under a live query.
            ' Other rows are only marked Deleted and leave the table when AcceptChanges is called.
            If dw_Rows.Count > 0 Then
                For i As Integer = 0 To dw_Rows.Count - 1
                    If dw_Rows(i) IsNot Nothing Then
                        dw_Rows(i).Delete()
                    End If
                Next
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T180を削除
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="D000">検索条件（開始年月日）</param>
    ''' <param name="D001">検索条件（終了年月日）</param>
    ''' <param name="A000">検索条件（作業工程区分）</param>
    ''' <param name="L003">検索条件（行№）</param>
    ''' <returns>true,false</returns>
    ''' <remarks>DELETE FROM T180_Ｗ比較工事区分分け WHERE L000 = x AND A000 = x AND L000 >= x </remarks>
    Public Function Delete_T180_L000_D000_D001_A000_L003(ByVal ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, D000 As DateTime, D001 As DateTime,
                                      A000 As String, L003 As Integer) As Boolean
        Try

            ' All five values must match exactly. The dates are compared as full DateTime values,
            ' so a difference in time of day on D000 or D001 is enough to miss a row.
            If ds_Hyoujyun.T180 Is Nothing Then Return False

            '指定された部署Ｍ番号
            '指定された開始年月日
            '指定された終了年月日
            '指定された作業工程区分
            '指定された行№
            Dim dw_Rows() As DataSet_Hyoujyun.T180Row = ds_Hyoujyun.T180.Where(
                    Function(a) a.L000_設計書No = L000 AndAlso
                                a.D000_運用開始年月 = D000 AndAlso
                                a.D001_有効終了年月 = D001 AndAlso
                                a.A000_帳票パターンカウントID = A000 AndAlso
                                a.L003_行No = L003).ToArray

            ' Every matching row is deleted, not just the first, and True means at least one was
            ' found.
            If dw_Rows.Count > 0 Then
                For i As Integer = 0 To dw_Rows.Count - 1
                    If dw_Rows(i) IsNot Nothing Then
                        dw_Rows(i).Delete()
                    End If
                Next
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' W歩掛実行合計を追加
    ''' </summary>
    ''' <param name="dr_T182">追加行</param>
    ''' <returns>True,False</returns>
    Public Function Add_T182(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal dr_T182 As DataSet_Hyoujyun.T182Row) As Boolean

        Try
            ' Like Add_T180, this either returns True or throws, and the row must be a detached
            ' row created by the T182 table.
            ds_Hyoujyun.T182.Rows.Add(dr_T182)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' T182を削除
    ''' </summary>
    ''' <param name="ds_Hyoujyun">データセット</param>
    ''' <param name="L000">検索条件（部署Ｍ番号）</param>
    ''' <param name="A000">検索条件（明細項目コード）</param>
    ''' <param name="I000">検索条件（色コード）</param>
    ''' <returns>true,false</returns>
    ''' <remarks>DELETE FROM T182_Ｗ歩掛実行合計 WHERE L000 = x AND A000 = x AND I000 = x </remarks>
    Public Function Delete_T182_L000_A000_I000_A001_L001(ByVal ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer,
                                      A000 As String, I000 As Short, A001 As String, L001 As Integer) As Boolean
        Try

            ' Besides L000, A000 and I000, the filter also requires A001 and L001 to match
            ' exactly, so all five arguments narrow the set of rows that are deleted.
            If ds_Hyoujyun.T182 Is Nothing Then Return False

            '指定された部署Ｍ番号
            '指定された明細書項目コード
            '指定された色コード
            Dim dw_Rows() As DataSet_Hyoujyun.T182Row = ds_Hyoujyun.T182.Where(
                        Function(a) a.L000_設計書No = L000 AndAlso
                                    a.A000_出力帳票カウントID = A000 AndAlso
                                    a.I000_ID枝番_0_印刷_1_テキスト書出し = I000 AndAlso
                                    a.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = A001 AndAlso
                                    a.L001_インデックス = L001).ToArray

            ' Deleting from the array snapshot keeps the loop independent of rows that Delete
            ' removes from the table.
            If dw_Rows.Count > 0 Then
                For i As Integer = 0 To dw_Rows.Count - 1
                    If dw_Rows(i) IsNot Nothing Then
                        dw_Rows(i).Delete()
                    End If
                Next
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

End Class
