' Loads, saves and searches the design-document DataSet tables through typed TableAdapters, and
' polls or clears lock rows in T040 and T031. Every database method builds a new adapter, points
' its connection at _strConnectionString and performs one Fill, GetData, Delete or Update, so no
' adapter state is shared between calls. The Fill and Update methods report failure by throwing
' ApplicationException with the original message, while the lock methods rethrow the original
' exception. The GetRow methods search only rows already loaded into the DataSet and never query
' the database.
Imports FenleTra.Common

Partial Public Class DataManager_Sekkeisyo
    Inherits DataManager_Base

#Region "T041_設計書（部品表）（設計No毎）"
    ''' <summary>
    ''' Fills T041 for the three key values. With ClearBeforeFill set to False, rows from repeated
    ''' calls with different keys build up in the same table instead of replacing it. Returns True
    ''' on success; any failure surfaces as an ApplicationException, never as False.
    ''' </summary>
    Public Function T041_FillBy_L000_L002_I000(ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer, L002 As Integer, I000 As Short, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim da = New DataSet_SekkeisyoTableAdapters.T041TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.ClearBeforeFill = ClearBeforeFill
            da.FillBy_L000_L002_I000(ds_Sekkeisyo.T041, L000, L002, I000)
            Return True
        Catch ex As Exception
            ' Rewraps the error using only its message, so callers always see an
            ' ApplicationException whatever the underlying data error was.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T042_設計書（作業工程表）（設計No毎）"
    ''' <summary>
    ''' Does the same fill as the next overload, but lets the caller choose whether existing T042
    ''' rows are cleared first.
    ''' </summary>
    Public Function T042_FillBy_L000(ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer, clearBeforeFill As Boolean) As Boolean
        Try
            Dim da = New DataSet_SekkeisyoTableAdapters.T042TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.ClearBeforeFill = clearBeforeFill
            da.FillBy_L000(ds_Sekkeisyo.T042, L000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Leaves ClearBeforeFill at the adapter's own default.
    ''' </summary>
    Public Function T042_FillBy_L000(ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim da = New DataSet_SekkeisyoTableAdapters.T042TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sekkeisyo.T042, L000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs a narrower T042 fill keyed on three values; clearing follows the adapter default, as in
    ''' the two-argument overload.
    ''' </summary>
    Public Function T042_FillBy_L000_L001_L002(ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer, L001 As Integer, L002 As Integer) As Boolean
        Try
            Dim da = New DataSet_SekkeisyoTableAdapters.T042TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000_L001_L002(ds_Sekkeisyo.T042, L000, L001, L002)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T043_状態管理"
    ''' <summary>
    ''' Counterpart of the T042 pair for T043: this overload sets ClearBeforeFill explicitly, and
    ''' the next one does not.
    ''' </summary>
    Public Function T043_FillBy_L000(ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer, clearBeforeFill As Boolean) As Boolean
        Try
            Dim da = New DataSet_SekkeisyoTableAdapters.T043TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.ClearBeforeFill = clearBeforeFill
            da.FillBy_L000(ds_Sekkeisyo.T043, L000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    Public Function T043_FillBy_L000(ds_Sekkeisyo As DataSet_Sekkeisyo, L000 As Integer) As Boolean
        Try
            Dim da = New DataSet_SekkeisyoTableAdapters.T043TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.FillBy_L000(ds_Sekkeisyo.T043, L000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T090_設計書_CAD項目"
    ''' <summary>
    ''' Loads all of T090 with no key filter.
    ''' </summary>
    Public Function T090_Fill(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try
            Dim da = New DataSet_SekkeisyoTableAdapters.T090TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            da.Fill(ds_Sekkeisyo.T090)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#End Region

#Region "VB6_更新排他"
    ''' <summary>
    ''' Uses a 500 ms poll interval and a 30 second limit, so when no lock row appears the wait ends
    ''' after about 61 queries.
    ''' </summary>
    Public Function VB6MDB更新排他Check(L000 As Integer, L001 As Integer) As Boolean
        Return VB6MDB更新排他Check(L000, L001, 500, 30)
    End Function

    ''' <summary>
    ''' Polls T040 for rows matching L000, L001 and the fixed -1 key until one is found (True) or
    ''' the time limit passes (False). チェック間隔 is in milliseconds and goes to Thread.Sleep; 最大時間 is
    ''' in seconds and is compared with TotalSeconds. The calling thread is blocked for the whole
    ''' wait.
    ''' </summary>
    Public Function VB6MDB更新排他Check(L000 As Integer, L001 As Integer, チェック間隔 As Integer, 最大時間 As Integer) As Boolean
        Try
            Dim span As TimeSpan

            Dim da = New DataSet_SekkeisyoTableAdapters.T040TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            Dim 処理前時間 = Now

            Do
                ' Queries again on every pass, so rows inserted by another process during the wait
                ' are seen.
                Dim dt = da.GetDataBy_L000_L001_L002(L000, L001, -1)
                ' Rows.Count is converted to Boolean, so any non-zero count means a row was found
                ' and zero does not.
                If dt IsNot Nothing AndAlso dt.Rows.Count Then
                    Return True
                End If

                Threading.Thread.Sleep(チェック間隔)

                ' Elapsed time is measured from the start, not per pass, so query time also
                ' counts. Example with 500 and 30: checks run at about 0, 0.5, … 30.0 s. After the
                ' sleep that ends near 30.5 s, the span is over 30 and the loop exits without
                ' another query.
                span = (Now - 処理前時間)
            Loop Until span.TotalSeconds > 最大時間

            Return False
        Catch ex As Exception
            ' A plain Throw keeps the original exception and its stack trace, unlike the Fill
            ' methods.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Works like the check above, but both T031 (L000 with -1) and T040 (L000, L001 with -1) must
    ''' return rows in the same pass. A row in only one of them keeps the loop waiting.
    ''' </summary>
    Public Function VB6MDB更新排他Check_GY(L000 As Integer, L001 As Integer, チェック間隔 As Integer, 最大時間 As Integer) As Boolean
        Try
            Dim span As TimeSpan

            Dim da2 As New DataSet_SekkeisyoTableAdapters.T031TableAdapter
            da2.Connection.ConnectionString = _strConnectionString
            Dim dt2 As DataSet_Sekkeisyo.T031DataTable

            Dim da = New DataSet_SekkeisyoTableAdapters.T040TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            Dim 処理前時間 = Now

            Do
                ' T031 is queried without L001, so any row for the design number satisfies its
                ' half of the condition.
                dt2 = da2.GetDataBy_L000_L001(L000, -1)

                Dim dt = da.GetDataBy_L000_L001_L002(L000, L001, -1)
                ' AndAlso short-circuits, so each count test runs only on a table that is not
                ' null.
                If dt2 IsNot Nothing AndAlso dt2.Rows.Count AndAlso dt IsNot Nothing AndAlso dt.Rows.Count Then
                    Return True
                End If

                Threading.Thread.Sleep(チェック間隔)

                span = (Now - 処理前時間)
            Loop Until span.TotalSeconds > 最大時間

            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes the T040 rows keyed by L000, L001 and -1. Returns True only when at least one row
    ''' was removed, and False when none existed.
    ''' </summary>
    Public Function VB6MDB更新排他Delete(L000 As Integer, L001 As Integer) As Boolean
        Try
            Dim da = New DataSet_SekkeisyoTableAdapters.T040TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            Return (da.Delete(L000, L001, -1) > 0)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Deletes from T031 first, then from T040, each through its own adapter. Both deletes always
    ''' run, and True requires both counts to be above zero.
    ''' </summary>
    Public Function VB6MDB更新排他Delete_GY(L000 As Integer, L001 As Integer) As Boolean
        Try
            Dim da2 = New DataSet_SekkeisyoTableAdapters.T031TableAdapter
            da2.Connection.ConnectionString = _strConnectionString
            ' If the T040 delete then throws, this T031 delete stays in effect, because no
            ' transaction spans the two calls.
            Dim cnt2 = da2.Delete(L000, -1)

            Dim da = New DataSet_SekkeisyoTableAdapters.T040TableAdapter
            da.Connection.ConnectionString = _strConnectionString
            Dim cnt = da.Delete(L000, L001, -1)
            ' Here And acts as a logical And on two Boolean comparisons that are already computed,
            ' so it only decides the result.
            Return (cnt2 > 0 And cnt > 0)
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Saves the tables in the fixed order T000 through T043. Each step returns True or throws, so
    ''' the Return False branches act only as guards. When a step throws, the tables written before
    ''' it stay written.
    ''' </summary>
    Public Function Update(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try
            If Not T000_Update(ds_Sekkeisyo) Then Return False
            If Not T010_Update(ds_Sekkeisyo) Then Return False
            If Not T014_Update(ds_Sekkeisyo) Then Return False
            If Not T020_Update(ds_Sekkeisyo) Then Return False
            If Not T024_Update(ds_Sekkeisyo) Then Return False
            If Not T030_Update(ds_Sekkeisyo) Then Return False
            If Not T031_Update(ds_Sekkeisyo) Then Return False
            If Not T040_Update(ds_Sekkeisyo) Then Return False
            If Not T041_Update(ds_Sekkeisyo) Then Return False
            If Not T042_Update(ds_Sekkeisyo) Then Return False
            If Not T043_Update(ds_Sekkeisyo) Then Return False
            Return True
        Catch ex As Exception
            ' The inner steps already raise ApplicationException, so this wraps the error once
            ' more with the same message.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes the pending inserts, updates and deletes of T000 through the adapter's Update. The
    ''' T010, T014, T020 and T024 methods below follow the same pattern.
    ''' </summary>
    Public Function T000_Update(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try
            Dim ta As New DataSet_SekkeisyoTableAdapters.T000TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ta.Update(ds_Sekkeisyo.T000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T010_Update(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try
            Dim ta As New DataSet_SekkeisyoTableAdapters.T010TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ta.Update(ds_Sekkeisyo.T010)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T014_Update(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try
            Dim ta As New DataSet_SekkeisyoTableAdapters.T014TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ta.Update(ds_Sekkeisyo.T014)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T020_Update(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try
            Dim ta As New DataSet_SekkeisyoTableAdapters.T020TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ta.Update(ds_Sekkeisyo.T020)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T024_Update(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try
            Dim ta As New DataSet_SekkeisyoTableAdapters.T024TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ta.Update(ds_Sekkeisyo.T024)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T030_Update(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try
            Dim da = New DataSet_SekkeisyoTableAdapters.T030TableAdapter
            da.Connection.ConnectionString = _strConnectionString


            Dim ds2 = New DataSet
            ' GetChanges looks at the whole DataSet, not only T030. So T030 is saved whenever any
            ' table has pending changes, and skipped when no table has.
            Dim changes = ds_Sekkeisyo.GetChanges
            If changes IsNot Nothing Then
                da.Update(ds_Sekkeisyo.T030)
            End If
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

#Region "T010_作業手順書（選択リスト）（設計No,通No毎"


    ''' <summary>
    ''' Searches only the rows already in T010 for the design number and ID. On a match it stores
    ''' the first row in dr_T010 and returns True; otherwise it returns False and leaves dr_T010 as
    ''' passed in.
    ''' </summary>
    Public Function GetRow_T010_L000_A000(ds_Sekkeisyo As DataSet_Sekkeisyo, ByRef dr_T010 As DataSet_Sekkeisyo.T010Row, L000 As Integer, A000 As String) As Boolean
        Try
            If ds_Sekkeisyo.T010 Is Nothing Then Return False
            ' The query is lazy, so Count and FirstOrDefault each enumerate the table again.
            ' Reading a typed column that holds DBNull throws, and that error ends up as an
            ' ApplicationException.
            Dim drs = ds_Sekkeisyo.T010.Where(Function(r) r.L000_設計書No = L000 AndAlso r.A000_基礎単価カウントID = A000)
            If drs.Count > 0 Then
                dr_T010 = drs.FirstOrDefault
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T014_作業手順書（選択リスト）（設計No,通No,回数毎"


    ''' <summary>
    ''' Same lookup for T014, matching on design number and the A000 ID.
    ''' </summary>
    Public Function GetRow_T014_L000_A000(ds_Sekkeisyo As DataSet_Sekkeisyo, ByRef dr_T014 As DataSet_Sekkeisyo.T014Row, L000 As Integer, A000 As String) As Boolean
        Try
            If ds_Sekkeisyo.T014 Is Nothing Then Return False
            Dim drs = ds_Sekkeisyo.T014.Where(Function(r) r.L000_設計書No = L000 AndAlso r.A000_基礎単価カウントID = A000)
            If drs.Count > 0 Then
                dr_T014 = drs.FirstOrDefault
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T020_作業手順書（選択リスト）"


    ''' <summary>
    ''' Same lookup on T020, except that A000 is matched against the 損料単価カウントID column rather than
    ''' 基礎単価カウントID.
    ''' </summary>
    Public Function GetRow_T020_L000_A000(ds_Sekkeisyo As DataSet_Sekkeisyo, ByRef dr_T020 As DataSet_Sekkeisyo.T020Row, L000 As Integer, A000 As String) As Boolean
        Try
            If ds_Sekkeisyo.T020 Is Nothing Then Return False
            Dim drs = ds_Sekkeisyo.T020.Where(Function(r) r.L000_設計書No = L000 AndAlso r.A000_損料単価カウントID = A000)
            If drs.Count > 0 Then
                dr_T020 = drs.FirstOrDefault
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T024_作業手順書（選択リスト）"


    ''' <summary>
    ''' Same lookup for T024, matching the same column as the T020 lookup.
    ''' </summary>
    Public Function GetRow_T024_L000_A000(ds_Sekkeisyo As DataSet_Sekkeisyo, ByRef dr_T024 As DataSet_Sekkeisyo.T024Row, L000 As Integer, A000 As String) As Boolean
        Try
            If ds_Sekkeisyo.T024 Is Nothing Then Return False
            Dim drs = ds_Sekkeisyo.T024.Where(Function(r) r.L000_設計書No = L000 AndAlso r.A000_損料単価カウントID = A000)
            If drs.Count > 0 Then
                dr_T024 = drs.FirstOrDefault
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T030_更新管理"


    ''' <summary>
    ''' Matches on design number only, so when one L000 has several T030 rows, the first in table
    ''' order is returned.
    ''' </summary>
    Public Function GetRow_T030_L000(ds_Sekkeisyo As DataSet_Sekkeisyo, ByRef dr_T030 As DataSet_Sekkeisyo.T030Row, L000 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T030 Is Nothing Then Return False
            Dim drs = ds_Sekkeisyo.T030.Where(Function(r) r.L000_設計書No = L000)
            If drs.Count > 0 Then
                dr_T030 = drs.FirstOrDefault
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T031_変種管理（図面毎）"


    ''' <summary>
    ''' Matches T031 on design number and L001, and returns the first matching loaded row through
    ''' dr_T031.
    ''' </summary>
    Public Function GetRow_T031_L000_L001(ds_Sekkeisyo As DataSet_Sekkeisyo, ByRef dr_T031 As DataSet_Sekkeisyo.T031Row, L000 As Integer, L001 As Integer) As Boolean
        Try
            If ds_Sekkeisyo.T031 Is Nothing Then Return False
            Dim drs = ds_Sekkeisyo.T031.Where(Function(r) r.L000_設計書No = L000 AndAlso r.L001_積算No = L001)
            If drs.Count > 0 Then
                dr_T031 = drs.FirstOrDefault
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

End Class
