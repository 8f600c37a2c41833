' Answers lookups against the in-memory tables of a DataSet_User by running a LINQ filter over one
' typed table at a time. List lookups append their matches to a caller-supplied ByRef list, and
' single-row lookups assign the first match to a ByRef row. Each Boolean lookup returns True only
' when at least one row matched, and False when nothing matched or the table property is Nothing.
' Most filters pin L000_設計書No to one value, and the dated ones keep only rows whose D000_運用開始年月 to
' D001_有効終了年月 period lies inside the D000 to D001 arguments. Any exception inside a lookup is
' rethrown as an ApplicationException that carries just the original message. GetT264_経費名 builds
' on the T264 list lookup to turn a key and a date into display text.
Partial Public Class DataManager_User
    Inherits DataManager_Base

#Region "T244 経費（内訳）"
#Region "存在"
    ''' <summary>
    ''' T244_経費（内訳)
    ''' 存在する場合には True
    ''' </summary>
    ''' <param name="L000_user順"></param>
    ''' <param name="A000_外部キー"></param>
    ''' <returns></returns>
    Public Function GetList_T244_L000_A000_LIKE(ByVal ds_User As DataSet_User,
                                                ByRef lst_T244 As List(Of DataSet_User.T244Row),
                                                ByVal L000 As Integer,
                                                ByVal A000 As String) As Boolean
        Try
            ' A Nothing table yields False without touching lst_T244. A Nothing ds_User instead
            ' throws here and reaches the Catch, so callers see an ApplicationException rather
            ' than False.
            If ds_User.T244 Is Nothing Then Return False

            ' Plain And evaluates both operands for every row, so Contains runs even on rows for
            ' other L000 values. Reading a DBNull A000_内訳表カウントID through the typed property
            ' throws, and so does passing a Nothing A000 to Contains; either one ends up in the
            ' Catch. Contains makes this a substring match: A000 = "12" also picks rows whose ID
            ' is "312" or "120".
            Dim dt As EnumerableRowCollection(Of DataSet_User.T244Row) =
                From a As DataSet_User.T244Row In ds_User.T244
                   Where a.L000_設計書No = L000 And
                           a.A000_内訳表カウントID.Contains(A000)
            ' Count enumerates the query once and the For Each enumerates it again, so the filter
            ' runs twice over the table. Matches are appended after whatever lst_T244 already
            ' holds, because the list is not cleared first.
            If dt.Count > 0 Then
                For Each row In dt
                    If row IsNot Nothing Then lst_T244.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Only the message is carried over; the original exception is not attached as an inner
            ' exception, so its type and stack trace do not reach the caller.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#End Region

#Region "T253 見積書"
#Region "存在"
    ''' <summary>
    ''' T253_見積書
    ''' 存在する場合には True
    ''' </summary>
    ''' <param name="L000_user順"></param>
    ''' <param name="A000_外部キー"></param>
    ''' <returns></returns>
    Public Function GetList_T253_L000_A000_I000_L010_ORDERBY_L003(ByVal ds_User As DataSet_User,
                                                                  ByRef lstT253 As List(Of DataSet_User.T253Row),
                                                                  ByVal L000 As Integer,
                                                                  ByVal A000 As String,
                                                                  ByVal I000 As Short,
                                                                  ByVal L010 As Integer) As Boolean

        Try
            If ds_User.T253 Is Nothing Then Return False

            ' Unlike the LIKE lookups, A000 must equal A000_単価表カウントID exactly, and the long I000
            ' column is matched against the single I000 code. AndAlso stops at the first false
            ' test, so later columns are read only on rows that already match. Order By L003_行
            ' means lstT253 receives matches in ascending row order, appended behind any rows the
            ' caller already put in the list.
            Dim dt As EnumerableRowCollection(Of DataSet_User.T253Row) =
                    From a As DataSet_User.T253Row In ds_User.T253
                    Where a.L000_設計書No = L000 AndAlso
                          a.A000_単価表カウントID = A000 AndAlso
                          a.I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位 = I000 AndAlso
                          a.L010_親ID = L010
                    Order By a.L003_行

            If dt.Count > 0 Then
                For Each row In dt
                    If row IsNot Nothing Then lstT253.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' T254_内訳書の内訳
    ''' 存在する場合には True
    ''' </summary>
    ''' <param name="L000_user順"></param>
    ''' <param name="A000_外部キー"></param>
    ''' <returns></returns>
    Public Function GetList_T254_L000_A000_LIKE(ByVal ds_User As DataSet_User,
                                                ByRef lst_T254 As List(Of DataSet_User.T254Row),
                                                ByVal L000 As Integer,
                                                ByVal A000 As String) As Boolean
        Try
            If ds_User.T254 Is Nothing Then Return False

            ' Uses the same substring test as the T244 list lookup, here against A000_単価表カウントID.
            ' Plain And reads the ID and runs Contains on every row of T254, including rows for
            ' other L000 values.
            Dim dt As EnumerableRowCollection(Of DataSet_User.T254Row) =
                From a As DataSet_User.T254Row In ds_User.T254
                   Where a.L000_設計書No = L000 And
                           a.A000_単価表カウントID.Contains(A000)
            If dt.Count > 0 Then
                For Each row In dt
                    If row IsNot Nothing Then lst_T254.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T254 内訳書の内訳
    ''' 存在する場合には True
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="lstT254"></param>
    ''' <param name="L000"></param>
    ''' <param name="A000"></param>
    ''' <returns></returns>
    Public Function GetList_T254_L000_LIKE_A000(ds_User As DataSet_User,
                                             ByRef lstT254 As List(Of DataSet_User.T254Row),
                                             L000 As Integer,
                                             A000 As String) As Boolean
        Try
            If ds_User.T254 Is Nothing Then Return False

            ' Returns the same rows as GetList_T254_L000_A000_LIKE. The difference is AndAlso,
            ' which skips the A000_単価表カウントID read and the Contains call on rows whose L000_設計書No
            ' differs, so a DBNull ID on such a row does not throw here.
            Dim dt As EnumerableRowCollection(Of DataSet_User.T254Row) =
                From a As DataSet_User.T254Row In ds_User.T254
                   Where a.L000_設計書No = L000 AndAlso
                           a.A000_単価表カウントID.Contains(A000)
            If dt.Count > 0 Then
                For Each row In dt
                    If row IsNot Nothing Then lstT254.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

#End Region

#End Region
    ''' <summary>
    ''' Collects each T264 row whose L000_設計書No is at least L000, in table order, with no date
    ''' filter. For example, L000 = 5 appends rows numbered 5, 6, 7 and up to lstT264 and skips 4
    ''' and below.
    ''' </summary>
    Public Function GetList_T264_AND_OVER_L000(ByVal ds_User As DataSet_User,
                                             ByRef lstT264 As List(Of DataSet_User.T264Row),
                                             L000 As Integer) As Boolean
        Try
            If ds_User.T264 Is Nothing Then Return False

            Dim dt As EnumerableRowCollection(Of DataSet_User.T264Row) =
                From a As DataSet_User.T264Row In ds_User.T264
                Where a.L000_設計書No >= L000
            If dt.Count > 0 Then
                For Each row In dt
                    If row IsNot Nothing Then lstT264.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

#Region "T264 基準年月(？年度)"
#Region "抽出"
    ''' <summary>
    ''' 基準年月(T264）
    ''' 存在する場合には True
    ''' </summary>
    ''' <param name="L000_user順"></param>
    ''' <param name="D000_年月日"></param>
    ''' <returns></returns>
    Public Function GetList_T264_L000_AND_UNDER_D000_AND_ORVER_D001(ByVal ds_User As DataSet_User,
                                             ByRef lst As List(Of DataSet_User.T264Row),
                                             ByVal L000 As Integer,
                                             ByVal D000 As Date,
                                             ByVal D001 As Date) As Boolean

        Try
            If ds_User.T264 Is Nothing Then Return False

            ' A row passes only when its period sits inside the arguments: its D000_運用開始年月 must be
            ' on or after D000, and its D001_有効終了年月 must be on or before D001. Rows that start
            ' before D000 or end after D001 are excluded even if they overlap the range. Plain And
            ' evaluates all three comparisons for every row.
            Dim dt As EnumerableRowCollection(Of DataSet_User.T264Row) =
                              From a As DataSet_User.T264Row In ds_User.T264
                                  Where a.L000_設計書No = L000 _
                                    And D000 <= a.D000_運用開始年月 _
                                    And D001 >= a.D001_有効終了年月

            If dt.Count > 0 Then
                For Each row In dt
                    If row IsNot Nothing Then lst.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Turns a T264 key and a date into display text, returning an empty string when nothing
    ''' matches. There is no Try here, so an ApplicationException from the list lookup reaches the
    ''' caller unchanged.
    ''' </summary>
    Public Function GetT264_経費名(ByVal ds_User As DataSet_User,
                          ByVal 経費ID As String,
                          ByVal 歩掛年月日 As Date) As String

        Dim 経費ID同じ As Func(Of DataSet_User.T264Row, Boolean)
        Dim lst_経費 As New List(Of DataSet_User.T264Row)
        Dim dr_T264 As DataSet_User.T264Row
        Dim 経費名 As String
        ' L000 is fixed at 0, so only T264 rows with L000_設計書No 0 are considered. Passing 歩掛年月日 as
        ' both D000 and D001 keeps a row only when its start is on or after that date and its end
        ' is on or before it. Because lst_経費 starts empty, only those rows are searched below.
        If GetList_T264_L000_AND_UNDER_D000_AND_ORVER_D001(ds_User, lst_経費, 0, 歩掛年月日, 歩掛年月日) Then
            経費ID同じ = Function(a) a.A010_カナ名 = 経費ID
            ' The key is compared with A010_カナ名. When several filtered rows share that value, the
            ' first in table order wins.
            dr_T264 = lst_経費.Where(経費ID同じ).FirstOrDefault
            If dr_T264 IsNot Nothing Then
                経費名 = ""
                If Not dr_T264.IsA011_名称Null Then
                    経費名 = dr_T264.A011_名称 & vbCrLf
                End If
                If Not dr_T264.IsA012_規格Null Then
                    経費名 &= dr_T264.A012_規格
                End If
                Return 経費名
            End If
        End If
        ' Reached both when no T264 row passes the date filter and when none carries the requested
        ' key, so callers cannot tell those two cases apart.
        Return ""
    End Function

#End Region
#End Region
#Region "T266 基準額(？行)"
#Region "抽出"
    ''' <summary>
    ''' 基準額
    ''' データ抽出
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="lst"></param>
    ''' <param name="L000"></param>
    ''' <param name="L004"></param>
    ''' <param name="D000"></param>
    ''' <param name="D001"></param>
    ''' <returns></returns>
    Public Function GetList_T266_L000_AND_L004_AND_UNDER_D000_AND_ORVER_D001(
                    ByVal ds_User As DataSet_User,
                    ByRef lst As List(Of DataSet_User.T266Row),
                    ByVal L000 As Integer,
                    ByVal L004 As Integer,
                    ByVal D000 As Date,
                    ByVal D001 As Date) As Boolean

        Try
            ' Unlike the other list lookups, the caller's list is replaced with a fresh one first,
            ' so any rows it held are dropped. The caller therefore gets a non-Nothing list back,
            ' which is empty when the table is Nothing or nothing matches.
            lst = New List(Of DataSet_User.T266Row)
            If ds_User.T266 Is Nothing Then Return False

            ' Requires an exact L000_設計書No and L004_0階層1明細, then applies the same inside-the-range
            ' date test as the T264 lookup. Results are ordered by L003_行 ascending.
            Dim dt As EnumerableRowCollection(Of DataSet_User.T266Row) =
                      From a As DataSet_User.T266Row In ds_User.T266
                          Where a.L000_設計書No = L000 AndAlso
                                a.L004_0階層1明細 = L004 AndAlso
                                D000 <= a.D000_運用開始年月 AndAlso
                                D001 >= a.D001_有効終了年月 Order By a.L003_行

            If dt.Count > 0 Then
                For Each row In dt
                    If row IsNot Nothing Then lst.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region
#End Region
#Region "T230 工事台帳"
#Region "抽出"
    ''' <summary>
    ''' 工事台帳 （全部)
    ''' </summary>
    ''' <param name="lstT230"></param>
    ''' <param name="ds_User"></param>
    ''' <param name="OVER_L000"></param>
    ''' <param name="UNDER_L000"></param>
    ''' <returns></returns>
    Public Function GetList_T230_AND_OVER_L000_UNDER_L000(ds_User As DataSet_User,
                                                ByRef lstT230 As List(Of DataSet_User.T230Row),
                                                ByVal OVER_L000 As Integer,
                                                ByVal UNDER_L000 As Integer) As Boolean
        Try
            If ds_User.T230 Is Nothing Then Return False

            ' Both bounds are inclusive: OVER_L000 = 10 and UNDER_L000 = 20 keep rows numbered 10
            ' through 20. When OVER_L000 is greater than UNDER_L000, no row can pass and the
            ' method returns False. Matches are appended in table order.
            Dim dt As EnumerableRowCollection(Of DataSet_User.T230Row) =
                From a As DataSet_User.T230Row In ds_User.T230
                   Where a.L000_設計書No >= OVER_L000 AndAlso
                           a.L000_設計書No <= UNDER_L000
            If dt.Count > 0 Then
                For Each row In dt
                    If row IsNot Nothing Then lstT230.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 工事台帳 （全部)
    ''' </summary>
    ''' <param name="lstT230"></param>
    ''' <param name="ds_User"></param>
    ''' <returns></returns>
    Public Function GetList_T230_AND_OVER_L000_ORDERBY_A021_GLOUPBY_A021(ds_User As DataSet_User,
                                                                         ByRef lstT230 As List(Of DataSet_User.T230Row),
                                                                         ByVal L000 As Integer) As Boolean
        Try
            If ds_User.T230 Is Nothing Then Return False

            ' Keeps rows with L000_設計書No at or above L000 and sorts them by A021_工事名1. No grouping
            ' step follows, so rows that share a 工事名1 all appear, next to each other.
            Dim dt As EnumerableRowCollection(Of DataSet_User.T230Row) =
                From a As DataSet_User.T230Row In ds_User.T230
                   Where a.L000_設計書No >= L000 Order By a.A021_工事名1
            If dt.Count > 0 Then
                For Each row In dt
                    If row IsNot Nothing Then lstT230.Add(row)
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region
#End Region
#Region "T214 請求額(25行)"
#Region "抽出"
    ''' <summary>
    ''' 請求額
    ''' L000_user順、A000_外部キーをキーとしてデータを抽出する。
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T214"></param>
    ''' <param name="L000"></param>
    ''' <param name="A000"></param>
    ''' <returns></returns>
    Public Function GetRow_T214_L000_A000(ds_User As DataSet_User,
                                          ByRef dr_T214 As DataSet_User.T214Row,
                                          L000 As Integer,
                                          A000 As String) As Boolean
        Try
            If ds_User.T214 Is Nothing Then Return False

            ' Single-row lookups assign the first match to dr_T214 only on success. On False the
            ' caller's variable keeps whatever it held, so the return value must be tested before
            ' the row is used. Further rows with the same key are ignored.
            Dim T214 As EnumerableRowCollection(Of DataSet_User.T214Row) =
                               From a As DataSet_User.T214Row In ds_User.T214
                                   Where a.L000_設計書No = L000 AndAlso
                                         a.A000_基礎単価カウントID = A000
            ' Count enumerates the whole filtered sequence before FirstOrDefault enumerates it
            ' again to take the first match, so every T214 row is checked even when an early row
            ' matches.
            If T214.Count > 0 Then
                dr_T214 = T214.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 請求額(25行)
    ''' データを抽出する
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T214"></param>
    ''' <param name="L000"></param>
    ''' <param name="D000"></param>
    ''' <param name="D001"></param>
    ''' <param name="A004"></param>
    ''' <returns></returns>
    Public Function GetRow_T214_L000_D000_ORVER_D001_UNDER_A004(ByVal ds_User As DataSet_User,
                                             ByRef dr_T214 As DataSet_User.T214Row,
                                             ByVal L000 As Integer,
                                             ByVal D000 As Date,
                                             ByVal D001 As Date,
                                             ByVal A004 As String) As Boolean

        Try
            If ds_User.T214 Is Nothing Then Return False

            ' Applies the same inside-the-range date test as the T264 lookup plus an exact match
            ' on A004_基礎単価標準ID. If several rows qualify, the first in table order is returned.
            Dim T214 As EnumerableRowCollection(Of DataSet_User.T214Row) =
                From a As DataSet_User.T214Row In ds_User.T214
                   Where a.L000_設計書No = L000 _
                         And D000 <= a.D000_運用開始年月 _
                         And D001 >= a.D001_有効終了年月 _
                         And a.A004_基礎単価標準ID = A004

            If T214.Count > 0 Then
                dr_T214 = T214.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region
#End Region
#Region "T224 出来高(A.B.C 20行)"
#Region "抽出"
    ''' <summary>
    ''' 出来高(20行)
    ''' データを抽出する。
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T224"></param>
    ''' <param name="L000"></param>
    ''' <param name="A000"></param>
    ''' <returns></returns>
    Public Function GetRow_T224_L000_A000(ds_User As DataSet_User,
                                          ByRef dr_T224 As DataSet_User.T224Row,
                                          L000 As Integer,
                                          A000 As String) As Boolean
        Try
            If ds_User.T224 Is Nothing Then Return False

            ' Mirrors GetRow_T214_L000_A000 for T224, keyed on A000_損料単価カウントID. With AndAlso, the
            ' ID is read only for rows whose L000_設計書No already matches.
            Dim T224 As EnumerableRowCollection(Of DataSet_User.T224Row) =
                               From a As DataSet_User.T224Row In ds_User.T224
                                   Where a.L000_設計書No = L000 AndAlso
                                         a.A000_損料単価カウントID = A000
            If T224.Count > 0 Then
                dr_T224 = T224.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 出来高(20行)
    ''' データを抽出する。
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T224"></param>
    ''' <param name="L000"></param>
    ''' <param name="D000"></param>
    ''' <param name="D001"></param>
    ''' <param name="A004"></param>
    ''' <returns></returns>
    Public Function GetRow_T224_L000_D000_ORVER_D001_UNDER_A004(ByVal ds_User As DataSet_User,
                                             ByRef dr_T224 As DataSet_User.T224Row,
                                             ByVal L000 As Integer,
                                             ByVal D000 As Date,
                                             ByVal D001 As Date,
                                             ByVal A004 As String) As Boolean

        Try
            If ds_User.T224 Is Nothing Then Return False

            ' With D000 = D001 = X, a row passes only if its period both starts on or after X and
            ' ends on or before X, together with an exact A004_損料単価標準ID match.
            Dim T224 As EnumerableRowCollection(Of DataSet_User.T224Row) =
                From a As DataSet_User.T224Row In ds_User.T224
                   Where a.L000_設計書No = L000 _
                         And D000 <= a.D000_運用開始年月 _
                         And D001 >= a.D001_有効終了年月 _
                         And a.A004_損料単価標準ID = A004

            If T224.Count > 0 Then
                dr_T224 = T224.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region
#End Region
#Region "T228 請求書(Ａ.Ｂ.D 25行）"
#Region "抽出"
    ''' <summary>
    ''' 請求書(25行)
    ''' データを抽出する。
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T228"></param>
    ''' <param name="L000"></param>
    ''' <param name="D000"></param>
    ''' <param name="D001"></param>
    ''' <returns></returns>
    Public Function GetRow_T228_L000_UNDER_D000_ORVER_D001(ByVal ds_User As DataSet_User,
                                             ByRef dr_T228 As DataSet_User.T228Row,
                                             ByVal L000 As Integer,
                                             ByVal D000 As Date,
                                             ByVal D001 As Date) As Boolean

        Try
            If ds_User.T228 Is Nothing Then Return False

            ' Filters only on L000_設計書No and the inside-the-range date test. When several T228
            ' rows fall in the period, the first in table order is returned and the rest are
            ' ignored.
            Dim T228 As EnumerableRowCollection(Of DataSet_User.T228Row) =
                From a As DataSet_User.T228Row In ds_User.T228
                   Where a.L000_設計書No = L000 _
                         And D000 <= a.D000_運用開始年月 _
                         And D001 >= a.D001_有効終了年月

            If T228.Count > 0 Then
                dr_T228 = T228.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 請求書
    ''' データを抽出する。
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T228"></param>
    ''' <param name="L000"></param>
    ''' <returns></returns>
    Public Function GetRow_T228_L000_D000_D001_A000_L003_L004(ds_User As DataSet_User,
                                             ByRef dr_T228 As DataSet_User.T228Row,
                                             L000 As Integer,
                                             D000 As Date,
                                             D001 As Date,
                                             A000 As String,
                                             L003 As Integer,
                                             L004 As Integer) As Boolean
        Try
            If ds_User.T228 Is Nothing Then Return False

            ' Narrows the T228 date lookup with exact matches on A000_ID_S0K_0_共通_1_数量_2_単価,
            ' L003_行No_分類コード and L004_枝No. AndAlso stops at the first failing test, so the later
            ' columns are read only for rows that passed the earlier ones.
            Dim T228 As EnumerableRowCollection(Of DataSet_User.T228Row) =
                 From a As DataSet_User.T228Row In ds_User.T228
                     Where a.L000_設計書No = L000 _
                            AndAlso D000 <= a.D000_運用開始年月 _
                            AndAlso D001 >= a.D001_有効終了年月 _
                            AndAlso a.A000_ID_S0K_0_共通_1_数量_2_単価 = A000 _
                            AndAlso a.L003_行No_分類コード = L003 _
                            AndAlso a.L004_枝No = L004

            If T228.Count > 0 Then
                dr_T228 = T228.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region
#End Region
#Region "T244 経費（内訳)"
#Region "抽出"
    ''' <summary>
    ''' 経費（内訳)
    ''' データを抽出する。
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T244"></param>
    ''' <param name="L000"></param>
    ''' <param name="A000"></param>
    ''' <returns></returns>
    Public Function GetRow_T244_L000_A000(ds_User As DataSet_User,
                                          ByRef dr_T244 As DataSet_User.T244Row,
                                          L000 As Integer,
                                          A000 As String) As Boolean
        Try
            If ds_User.T244 Is Nothing Then Return False

            ' Uses exact equality on A000_内訳表カウントID, unlike the substring test in
            ' GetList_T244_L000_A000_LIKE, so A000 = "12" does not match an ID of "312".
            Dim dt As EnumerableRowCollection(Of DataSet_User.T244Row) =
                               From a As DataSet_User.T244Row In ds_User.T244
                                   Where a.L000_設計書No = L000 AndAlso
                                         a.A000_内訳表カウントID = A000
            If dt.Count > 0 Then
                dr_T244 = dt.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 経費（内訳)
    ''' データを抽出する。
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T244"></param>
    ''' <param name="L000"></param>
    ''' <param name="D000"></param>
    ''' <param name="D001"></param>
    ''' <param name="A004"></param>
    ''' <returns></returns>
    Public Function GetRow_T244_L000_D000_ORVER_D001_UNDER_A004(ByVal ds_User As DataSet_User,
                                             ByRef dr_T244 As DataSet_User.T244Row,
                                             ByVal L000 As Integer,
                                             ByVal D000 As Date,
                                             ByVal D001 As Date,
                                             ByVal A004 As String) As Boolean

        Try
            If ds_User.T244 Is Nothing Then Return False

            ' Applies the same L000 and inside-the-range date test as the other A004 lookups,
            ' keyed here on A004_内訳表標準ID.
            Dim T244 As EnumerableRowCollection(Of DataSet_User.T244Row) =
                From a As DataSet_User.T244Row In ds_User.T244
                   Where a.L000_設計書No = L000 _
                         And D000 <= a.D000_運用開始年月 _
                         And D001 >= a.D001_有効終了年月 _
                         And a.A004_内訳表標準ID = A004

            If T244.Count > 0 Then
                dr_T244 = T244.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region
#End Region
#Region "T251 工事原価内訳１書(JV工事)"
#Region "抽出"
    ''' <summary>
    ''' 工事原価内訳１書(JV工事)
    ''' データを抽出する。
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T251"></param>
    ''' <param name="L000"></param>
    ''' <param name="A000"></param>
    ''' <param name="L003"></param>
    ''' <param name="I000"></param>
    ''' <param name="I001"></param>
    ''' <param name="A001"></param>
    ''' <returns></returns>
    Public Function GetRow_T251_L000_A000_L003_I000_I001_A001(ByVal ds_User As DataSet_User,
                                             ByRef dr_T251 As DataSet_User.T251Row,
                                             ByVal L000 As Integer,
                                             ByVal A000 As String,
                                             ByVal L003 As Integer,
                                             ByVal I000 As Short,
                                             ByVal I001 As Short,
                                             ByVal A001 As String) As Boolean

        Try
            If ds_User.T251 Is Nothing Then Return False

            ' Requires six exact-match conditions joined with plain And, so all six columns are
            ' read on every T251 row, including rows for other L000 values. If several rows match,
            ' the first in table order is assigned to dr_T251.
            Dim T251 As EnumerableRowCollection(Of DataSet_User.T251Row) =
                From a As DataSet_User.T251Row In ds_User.T251
                   Where a.L000_設計書No = L000 _
                         And a.A000_単価表カウントID = A000 _
                         And a.L003_単価表行 = L003 _
                         And a.I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報 = I000 _
                         And a.I001_インデックス = I001 _
                         And a.A001_Key1 = A001

            If T251.Count > 0 Then
                dr_T251 = T251.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region
#End Region
#Region "T252 工事原価内訳１書（科目)"
    ''' <summary>
    ''' 工事原価内訳１書（科目)
    ''' データを抽出する。
    ''' </summary>
    ''' <param name="ds_User"></param>
    ''' <param name="dr_T252"></param>
    ''' <param name="L000"></param>
    ''' <param name="A000"></param>
    ''' <param name="L003"></param>
    ''' <returns></returns>
    Public Function GetRow_T252_L000_A000_L003(ByVal ds_User As DataSet_User,
                                             ByRef dr_T252 As DataSet_User.T252Row,
                                             ByVal L000 As Integer,
                                             ByVal A000 As String,
                                             ByVal L003 As Integer) As Boolean

        Try
            If ds_User.T252 Is Nothing Then Return False

            ' Matches on L000_設計書No, A000_単価表カウントID and L003_条件表カウントID. The Integer argument L003
            ' is compared with the L003 column, and plain And evaluates all three tests on every
            ' row.
            Dim T252 As EnumerableRowCollection(Of DataSet_User.T252Row) =
                From a As DataSet_User.T252Row In ds_User.T252
                   Where a.L000_設計書No = L000 _
                         And a.A000_単価表カウントID = A000 _
                         And a.L003_条件表カウントID = L003

            If T252.Count > 0 Then
                dr_T252 = T252.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region
End Class
