' Looks up, adds and deletes rows in the typed tables of a DataSet_Hyoujyun that the caller passes
' in; no method here queries a database. Each lookup and the delete first return False when the
' named table is Nothing, then run a LINQ Where predicate over that table's typed rows. Single-row
' getters pass the first match back through a ByRef row argument and leave it untouched otherwise.
' Most list getters append to the caller's list, while the two range getters replace it. Any
' exception raised inside a method is rethrown as an ApplicationException that carries only the
' original message.
Imports FenleTra
Imports System.Data.SqlClient
Imports System.ComponentModel.DataAnnotations

Partial Public Class DataManager_Hyoujyun
    Inherits DataManager_Base

    '***************************************************************************************
    'テーブル[T131]からL000以上のレコードをList(Of T131Row)に取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           lstT131　：該当データを格納するT131Rowリスト
    '           L000
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetList_T131_AND_OVER_L000(ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT131 As List(Of DataSet_Hyoujyun.T131Row), L000 As Integer) As Boolean
        ' The whole body is inside one Try, so a Nothing dataset or a Nothing lstT131 also reaches
        ' the caller as an ApplicationException rather than as the original exception type.
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T131 Is Nothing Then
                ' A missing table gives the same False as a table with no matching rows, so the
                ' caller cannot tell the two apart; lstT131 is left exactly as it was passed in.
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T131 t WHERE t.L000>=L000
            '***************************************
            Dim rows_T131 = ds_Hyoujyun.T131.Where(Function(temp) temp.L000_設計書No >= L000)
            ' Where is deferred, so Count walks the whole table once and the For Each below
            ' filters it again. The test is inclusive: with L000 = 5, rows numbered 5, 6 and 7
            ' qualify and row 4 does not.
            If rows_T131.Count > 0 Then
                ' Matches are appended in table order after whatever lstT131 already holds; the
                ' list is never cleared, so calling twice with the same list adds each row twice.
                For Each dr In rows_T131
                    If dr IsNot Nothing Then
                        lstT131.Add(dr)
                    End If
                Next
                Return True
            Else
                ' With no match Add is never reached, so a Nothing lstT131 only fails when at
                ' least one row qualifies.
                Return False
            End If


        Catch ex As Exception
            ' Only ex.Message is passed on; the original exception is not attached as an inner
            ' exception, so callers can only catch ApplicationException and the original stack
            ' trace is not available.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T114]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T114　：該当データ行
    '           L000、A000(科目コード)
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T114_L000_A000(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T114 As DataSet_Hyoujyun.T114Row, L000 As Integer, A000 As String) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T114 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T114 t WHERE t.L000==L000 AND t.A000=A000
            '***************************************
            Dim rows_T114 = ds_Hyoujyun.T114.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.A000_基礎単価カウントID = A000)
            If rows_T114.Count > 0 Then
                ' When several rows share the same L000 and A000, the first in table order is
                ' returned and the rest are ignored. Count above has already visited every match,
                ' so FirstOrDefault runs the filter again from the start.
                dr_T114 = rows_T114.FirstOrDefault
                Return True
            Else
                ' dr_T114 is assigned only on a match; on False it keeps whatever the caller
                ' passed in, so callers must test the Boolean result rather than the row.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T114]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T114　：該当データ行
    '           L000、D000、D001、A004
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T114_L000_D000_ORVER_D001_UNDER_A004(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T114 As DataSet_Hyoujyun.T114Row, L000 As Integer, D000 As Date, D001 As Date, A004 As String) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T114 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T114 t WHERE t.L000==L000 AND t.D000>=D000 AND t.D001<D001 AND t.A004=A004
            '***************************************
            Dim rows_T114 = ds_Hyoujyun.T114.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.D000_運用開始年月 >= D000 AndAlso temp.D001_有効終了年月 < D001 AndAlso temp.A004_基礎単価標準ID = A004)
            ' The predicate selects rows whose start month is on or after D000 and whose end month
            ' is strictly before D001, so only periods lying inside the given window qualify. A
            ' row ending exactly on D001 is excluded, and A004 must match exactly.
            If rows_T114.Count > 0 Then
                ' Date values carry a time of day, so the two bounds are compared on the full
                ' value, not just the month; the first qualifying row in table order is returned.
                dr_T114 = rows_T114.FirstOrDefault
                Return True
            Else
                ' On False dr_T114 keeps its previous value.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T124]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T124　：該当データ行
    '           L000、A000(科目コード)
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T124_L000_A000(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T124 As DataSet_Hyoujyun.T124Row, L000 As Integer, A000 As String) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T124 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T124 t WHERE t.L000==L000 AND t.A000=A000
            '***************************************
            Dim rows_T124 = ds_Hyoujyun.T124.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.A000_損料単価カウントID = A000)
            If rows_T124.Count > 0 Then
                ' This is the same single-row rule as the T114 lookup by L000 and A000, applied to
                ' T124's count-ID column: the first match in table order wins, and duplicates are
                ' not reported.
                dr_T124 = rows_T124.FirstOrDefault
                Return True
            Else
                ' On False dr_T124 is not assigned, so a row left over from an earlier call can
                ' still be in the variable.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T124]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T124　：該当データ行
    '           L000、D000、D001、A004
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T124_L000_D000_ORVER_D001_UNDER_A004(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T124 As DataSet_Hyoujyun.T124Row, L000 As Integer, D000 As Date, D001 As Date, A004 As String) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T124 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T124 t WHERE t.L000==L000 AND t.D000>=D000 AND t.D001<D001 AND t.A004=A004
            '***************************************
            Dim rows_T124 = ds_Hyoujyun.T124.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.D000_運用開始年月 >= D000 AndAlso temp.D001_有効終了年月 < D001 AndAlso temp.A004_損料単価標準ID = A004)
            ' This uses the same window as the T114 date lookup: the start is on or after D000,
            ' the end is strictly before D001, and A004 is compared with T124's standard-ID
            ' column.
            If rows_T124.Count > 0 Then
                dr_T124 = rows_T124.FirstOrDefault
                Return True
            Else
                ' On no match, or if the table is Nothing, dr_T124 is left unchanged.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T128]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T128　：該当データ行
    '           L000、D000、D001
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T128_L000_UNDER_D000_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T128 As DataSet_Hyoujyun.T128Row, L000 As Integer, D000 As DateTime, D001 As Date) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T128 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T128 t WHERE t.L000==L000 AND t.D000<D000 AND t.D001>=D001
            '***************************************
            Dim rows_T128 = ds_Hyoujyun.T128.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.D000_運用開始年月 < D000 AndAlso temp.D001_有効終了年月 >= D001)
            ' The comparisons here run the other way from the T114, T124 and T144 date lookups.
            ' The row's start must be strictly before D000 and its end on or after D001, so the
            ' method finds a row whose period covers the given one. Passing the same month as both
            ' D000 and D001 asks for a row that starts before that month and ends no earlier than
            ' it.
            If rows_T128.Count > 0 Then
                ' The first covering row in table order is returned; if several periods for the
                ' same L000 overlap, the later ones are never seen.
                dr_T128 = rows_T128.FirstOrDefault
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T128]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T128　：該当データ行
    '           L000、D000、D001、A000(科目コード)、L003、L004
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T128_L000_D000_D001_A000_L003_L004(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T128 As DataSet_Hyoujyun.T128Row, L000 As Integer, D000 As Date, D001 As Date, A000 As String, L003 As Integer, L004 As Integer) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T128 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T128 t WHERE t.L000==L000 AND t.D000==D000 AND t.D001==D001 AND t.A000=A000 AND t.L003==L003 AND t.L004==L004
            '***************************************
            Dim rows_T128 = ds_Hyoujyun.T128.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.D000_運用開始年月 = D000 AndAlso temp.D001_有効終了年月 = D001 AndAlso temp.A000_ID_S0K_0_共通_1_数量_2_単価 = A000 AndAlso temp.L003_行No_分類コード = L003 AndAlso temp.L004_枝No = L004)
            ' All six values must be equal. The two Date comparisons use equality on the full
            ' value, so a D000 or D001 that differs from the stored one only in its time of day
            ' does not match.
            If rows_T128.Count > 0 Then
                ' Because every field is compared with equality, this works as a key lookup; if
                ' duplicate keys exist, only the first row in table order comes back.
                dr_T128 = rows_T128.FirstOrDefault
                Return True
            Else
                ' dr_T128 keeps the caller's prior value on False.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    '***************************************************************************************
    'テーブル[T144]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T144　：該当データ行
    '           L000、A000(科目コード)
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T144_L000_A000(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T144 As DataSet_Hyoujyun.T144Row, L000 As Integer, A000 As String) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T144 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T144 t WHERE t.L000==L000 AND t.A000=A000
            '***************************************
            Dim rows_T144 = ds_Hyoujyun.T144.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.A000_内訳表カウントID = A000)
            ' This is the L000 plus count-ID lookup used for T114 and T124, applied to T144's own
            ' ID column; Count and FirstOrDefault each run the deferred filter.
            If rows_T144.Count > 0 Then
                ' The first match in table order is handed back through dr_T144.
                dr_T144 = rows_T144.FirstOrDefault
                Return True
            Else
                ' On False dr_T144 is not touched.
                Return False
            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T144]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T144　：該当データ行
    '           L000、D000、D001、A004
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T144_L000_D000_ORVER_D001_UNDER_A004(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T144 As DataSet_Hyoujyun.T144Row, L000 As Integer, D000 As Date, D001 As Date, A004 As String) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T144 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T144 t WHERE t.L000==L000 AND t.D000>=D000 AND t.D001<D001 AND t.A004=A004
            '***************************************
            Dim rows_T144 = ds_Hyoujyun.T144.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.D000_運用開始年月 >= D000 AndAlso temp.D001_有効終了年月 < D001 AndAlso temp.A004_内訳表標準ID = A004)
            ' The window matches the T114 and T124 variants: start on or after D000, end strictly
            ' before D001, and an exact A004 match on T144's standard-ID column.
            If rows_T144.Count > 0 Then
                dr_T144 = rows_T144.FirstOrDefault
                Return True
            Else
                ' dr_T144 is left unchanged on False, including when the table is Nothing.
                Return False
            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    '***************************************************************************************
    'テーブル[T151]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T151　：該当データ行
    '           L000、A000(科目コード)、L003、I000、I001、A001
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T151_L000_A000_L003_I000_I001_A001(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T151 As DataSet_Hyoujyun.T151Row, L000 As Integer, A000 As String,
                                                                            L003 As Integer, I000 As Short, I001 As Short, A001 As String) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T151 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T151 t WHERE t.L000==L000 AND t.A000=A000 AND t.L003==L003 AND t.I000==I000 AND t.I001==I001 AND t.A001=A001
            '***************************************
            Dim rows_T151 = ds_Hyoujyun.T151.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.A000_単価表カウントID = A000 AndAlso temp.L003_単価表行 = L003 AndAlso temp.I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報 = I000 AndAlso temp.I001_インデックス = I001 AndAlso temp.A001_Key1 = A001)
            ' All six fields must be equal. I000 and I001 are not range-checked here, so a value
            ' that no row uses simply gives False rather than an error.
            If rows_T151.Count > 0 Then
                ' If several rows satisfy all six conditions, the first in table order is
                ' returned.
                dr_T151 = rows_T151.FirstOrDefault
                Return True
            Else
                ' On False dr_T151 keeps the value the caller supplied.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T152]から１レコードを取得する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T152　：該当データ行
    '           L000、A000(科目コード)、L003(教科ID(0:小学校学習指導要領,1:ゆとり))
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function GetRow_T152_L000_A000_L003(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T152 As DataSet_Hyoujyun.T152Row, L000 As Integer, A000 As String, L003 As Integer) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T152 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T152 t WHERE t.L000==L000 AND t.A000=A000 AND t.L003==L003
            '***************************************
            Dim rows_T152 = ds_Hyoujyun.T152.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.A000_単価表カウントID = A000 AndAlso temp.L003_条件表カウントID = L003)
            ' Rows must match L000, A000 and L003 all at once; L003 is compared as an Integer with
            ' exact equality.
            If rows_T152.Count > 0 Then
                ' The first matching row in table order is assigned to dr_T152.
                dr_T152 = rows_T152.FirstOrDefault
                Return True
            Else
                ' dr_T152 is not assigned on False.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T154]から１レコードを取得する
    '[機能説明] 必須引数はL000、A000(科目コード)
    Public Function GetRow_T154_L000_A000(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T154 As DataSet_Hyoujyun.T154Row, L000 As Integer, A000 As String) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T154 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T154 t WHERE t.L000==L000 AND t.A000=A000
            '***************************************
            Dim rows_T154 = ds_Hyoujyun.T154.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.A000_単価表カウントID = A000)
            ' This matches on L000 and A000 only; when several rows share them, the first in table
            ' order is returned.
            If rows_T154.Count > 0 Then
                dr_T154 = rows_T154.FirstOrDefault
                Return True
            Else
                ' On False dr_T154 keeps the caller's prior value.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    '***************************************************************************************
    'テーブル[T154]から１レコードを取得する
    '[機能説明] 必須引数はL000、A004(Tiny,Little,Child,etc)、D000,D001
    Public Function GetRow_T154_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T154 As DataSet_Hyoujyun.T154Row, L000 As Integer, A004 As String, D000 As Date, D001 As Date) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T154 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T154 t WHERE t.L000==L000 AND t.A004=A004 AND t.D000>=D000 AND t.D001<D001
            '***************************************
            Dim rows_T154 = ds_Hyoujyun.T154.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.A004_単価表標準ID = A004 AndAlso temp.D000_運用開始年月 >= D000 AndAlso temp.D001_有効終了年月 < D001)
            ' The predicate is the same as in the next method: exact A004, start on or after D000,
            ' end strictly before D001. The two methods differ only in the order of their
            ' arguments and of the AndAlso terms, which does not change the result.
            If rows_T154.Count > 0 Then
                dr_T154 = rows_T154.FirstOrDefault
                Return True
            Else
                ' dr_T154 is left unchanged when nothing qualifies.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T154]から１レコードを取得する
    '[機能説明] 必須引数はL000、D000、D001、A004
    Public Function GetRow_T154_L000_D000_ORVER_D001_UNDER_A004(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T154 As DataSet_Hyoujyun.T154Row, L000 As Integer, D000 As Date, D001 As Date, A004 As String) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T154 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T154 t WHERE t.L000==L000 AND t.D000>=D000 AND t.D001<D001 AND t.A004=A004
            '***************************************
            Dim rows_T154 = ds_Hyoujyun.T154.Where(Function(temp) temp.L000_設計書No = L000 AndAlso temp.D000_運用開始年月 >= D000 AndAlso temp.D001_有効終了年月 < D001 AndAlso temp.A004_単価表標準ID = A004)
            ' Start on or after D000, end strictly before D001 and exact A004, so a row whose end
            ' equals D001 is excluded.
            If rows_T154.Count > 0 Then
                dr_T154 = rows_T154.FirstOrDefault
                Return True
            Else
                ' On False dr_T154 is not assigned.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T180]から該当レコードをList(Of T180Row)に取得する
    '[機能説明] 必須引数はLEFT_A000(科目コードの先頭部分),L003(教科ID)
    Public Function GetList_T180_LEFT_A000_L003(ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT180 As List(Of DataSet_Hyoujyun.T180Row), LEFT_A000 As String, L003 As Integer) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T180 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T180 t WHERE LEFT(t.A000)=LEFT_A000 AND t.L003==L003
            '***************************************
            Dim rows_T180 = ds_Hyoujyun.T180.Where(Function(temp) Left(temp.A000_帳票パターンカウントID, LEFT_A000.Length) = LEFT_A000 AndAlso temp.L003_行No = L003)
            ' Left takes the first LEFT_A000.Length characters of each row's A000. With LEFT_A000
            ' = "AB", a row "AB12" matches, but a row "A" does not, because Left returns the whole
            ' shorter string "A". A Nothing LEFT_A000 makes .Length throw, which ends up as an
            ' ApplicationException.
            If rows_T180.Count > 0 Then
                For Each dr In rows_T180
                    If dr IsNot Nothing Then
                        ' Matching rows are appended to the caller's list in table order, and
                        ' existing entries are kept.
                        lstT180.Add(dr)
                    End If
                Next
                Return True
            Else
                ' lstT180 is untouched when nothing matches.
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T180]からL000の範囲のレコードをList(Of T180Row)に取得する
    '[機能説明] 必須引数はL000_OVER(L000の下限),L000_UNDER(L000の上限、含まない)
    Public Function GetList_T180_L000_OVER_L000_UNDER(ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT180 As List(Of DataSet_Hyoujyun.T180Row), L000_OVER As Integer, L000_UNDER As Integer) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T180 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T180 t WHERE t.L000>=L000_OVER AND t.L000<L000_UNDER
            '***************************************
            Dim rows_T180 = ds_Hyoujyun.T180.Where(Function(temp) temp.L000_設計書No >= L000_OVER AndAlso temp.L000_設計書No < L000_UNDER).ToList
            ' Unlike GetList_T180_LEFT_A000_L003, the caller's variable is replaced with the new
            ' list from ToList even when nothing matches. Entries it held before are no longer
            ' reachable through it, and once the table check has passed it never comes back
            ' Nothing.
            lstT180 = rows_T180
            ' The range is half-open. With L000_OVER = 100 and L000_UNDER = 200, rows 100 to 199
            ' are returned and row 200 is not. If L000_OVER is not less than L000_UNDER, no row
            ' can qualify, and the result is False with an empty list.
            If rows_T180.Count > 0 Then
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T182]からL000の範囲のレコードをList(Of T182Row)に取得する
    '[機能説明] 必須引数はL000_OVER(L000の下限),L000_UNDER(L000の上限、含まない)
    Public Function GetList_T182_L000_OVER_L000_UNDER(ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT182 As List(Of DataSet_Hyoujyun.T182Row), L000_OVER As Integer, L000_UNDER As Integer) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T182 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T182 t WHERE t.L000>=L000_OVER AND t.L000<L000_UNDER
            '***************************************
            Dim rows_T182 = ds_Hyoujyun.T182.Where(Function(temp) temp.L000_設計書No >= L000_OVER AndAlso temp.L000_設計書No < L000_UNDER).ToList
            ' Replacement works as in the T180 range getter: once the table exists, lstT182 always
            ' receives the new list; if the table is Nothing, the method returns before the
            ' assignment and lstT182 keeps its prior value.
            lstT182 = rows_T182
            ' Count here is List.Count on the result already built by ToList, so the filter runs
            ' only once.
            If rows_T182.Count > 0 Then
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    '***************************************************************************************
    'テーブル[T131]の１行追加
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           dr_T131　：追加する行データ
    '[戻り値]	True:正常終了、False:異常終了
    '***************************************************************************************
    Public Function AddRow_T131(ds_Hyoujyun As DataSet_Hyoujyun, ByRef dr_T131 As DataSet_Hyoujyun.T131Row) As Boolean
        Try

            ' There is no path that returns False. A Nothing T131 table, or a row the table
            ' refuses, is thrown as an ApplicationException, so a normal return always means True.
            ds_Hyoujyun.T131.AddT131Row(dr_T131)
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    '***************************************************************************************
    'テーブル[T131]からL000を条件にレコードを削除する
    '[引　数]	ds_Hyoujyun　：データセットクラスのインスタンス
    '           L000
    '[戻り値]	True:正常終了、False:異常終了
    '***************************************************************************************
    Public Function Delete_T131_L000(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer) As Boolean
        Try
            ' A Nothing table is the only case that returns False; zero matching rows still
            ' returns True.
            If ds_Hyoujyun.T131 Is Nothing Then
                Return False
            End If

            ' The matches are copied into a List first because DataRow.Delete removes a newly
            ' added, never-accepted row from the table at once; deleting while enumerating the
            ' live table would change the collection under the enumerator.
            Dim rows = ds_Hyoujyun.T131.Where(Function(temp) temp.L000_設計書No = L000).ToList
            For i = 0 To rows.Count - 1
                Dim dr = rows(i)
                If dr IsNot Nothing Then
                    ' Rows that were loaded or accepted earlier are only marked Deleted and stay
                    ' in T131 until AcceptChanges; added rows disappear at once.
                    dr.Delete()
                End If
            Next

            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    '***************************************************************************************
    'テーブル[T131]から指定L000の行をList(Of Row_T131)に取得する
    '[引　数]   L000
    '           lstT131　：該当データを格納するRow_T131リスト
    '[戻り値]	True:該当データあり、False:該当データなし
    '***************************************************************************************
    Public Function Get_T131_L000(ds_Hyoujyun As DataSet_Hyoujyun, ByRef lstT131 As List(Of Row_T131), L000 As Integer) As Boolean
        Try

            '***************************************
            'テーブルが存在していなかった時の処理
            '***************************************
            If ds_Hyoujyun.T131 Is Nothing Then
                Return False
            End If
            '***************************************
            'データ抽出 ... SELECT t.* FROM ds_Hyoujyun.T131 t WHERE t.L000==L000
            '***************************************
            Dim rows_T131 = ds_Hyoujyun.T131.Where(Function(temp) temp.L000_設計書No = L000)
            ' Only exact equality on L000 is used here, unlike GetList_T131_AND_OVER_L000, which
            ' takes every row at or above it; Count and For Each each run the deferred filter.
            If rows_T131.Count > 0 Then
                For Each dr In rows_T131
                    ' Each matching typed row is passed to the Row_T131 constructor, and the
                    ' resulting object, not the DataRow, is what lstT131 receives.
                    Dim row_T131 = New Row_T131(dr)
                    If row_T131 IsNot Nothing Then
                        ' Wrappers are appended in table order after the list's existing entries,
                        ' and the list is never cleared.
                        lstT131.Add(row_T131)
                    End If
                Next
                Return True
            Else
                ' On False lstT131 is unchanged, so a Nothing list causes no error when nothing
                ' matches.
                Return False
            End If

        Catch ex As Exception
            ' As in every method here, only the message survives the rethrow.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
