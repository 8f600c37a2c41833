' Loads rows from the database into the caller's DataSet_Sagyo and writes pending row changes
' back, using one generated table adapter per table. Each method builds a new adapter and points
' it at the inherited _strConnectionString, so no adapter or connection is kept between calls.
' Fill methods add query results to the matching table of the passed dataset, and Update saves
' tables U000 through U043 one after another in a fixed order. A separate group polls U040, and
' U031 for the _GY variants, until a row keyed with -1 appears or a time limit passes, and paired
' delete methods remove such rows. Fill and Update methods rethrow errors as ApplicationException
' with only the message, while the polling and delete methods rethrow the original exception.
Option Explicit On

Imports FenleTra.Common
Imports FenleTra.Model

Partial Public Class DataManager_Sagyo
    Inherits DataManager_Base 
#Region "U041"
    ''' <summary>
    ''' Fills ds_Sagyo.U041 through the adapter's FillBy_L002_I000_A001_LIKE query; how A001 is
    ''' matched is decided by that query. With the default ClearBeforeFill True, rows already in
    ''' U041 are discarded first, while False adds the new rows to them, so several calls can build
    ''' up one table. The result is True whenever the method returns, because every failure throws
    ''' instead.
    ''' </summary>
    Public Function U041_FillBy_L002_I000_A001_LIKE(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L002 As Integer, ByVal I000 As Short, ByVal A001 As String, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U041TableAdapter
            da = New DataSet_SagyoTableAdapters.U041TableAdapter
            ' The connection string must be set before the fill, because the adapter opens its
            ' connection during the fill.
            da.Connection.ConnectionString = Me._strConnectionString
            da.ClearBeforeFill = ClearBeforeFill

            da.FillBy_L002_I000_A001_LIKE(ds_Sagyo.U041, L002, I000, A001)
            U041_FillBy_L002_I000_A001_LIKE = True
        Catch ex As Exception
            ' Only the message is carried over and no InnerException is attached, so callers see
            ' an ApplicationException rather than the original exception type and stack.
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same pattern as the LIKE query, filtered by L000, L002 and I000 into ds_Sagyo.U041.
    ''' </summary>
    Public Function U041_FillBy_L000_L002_I000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal L002 As Integer, ByVal I000 As Short, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U041TableAdapter
            da = New DataSet_SagyoTableAdapters.U041TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString
            da.ClearBeforeFill = ClearBeforeFill

            da.FillBy_L000_L002_I000(ds_Sagyo.U041, L000, L002, I000)
            U041_FillBy_L000_L002_I000 = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
#End Region

#Region "U042"
    ''' <summary>
    ''' This overload lets the caller choose whether existing U042 rows are cleared before the rows
    ''' for L000 are loaded.
    ''' </summary>
    Public Function U042_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal ClearBeforeFill As Boolean) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U042TableAdapter
            da = New DataSet_SagyoTableAdapters.U042TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString
            da.ClearBeforeFill = ClearBeforeFill

            da.FillBy_L000(ds_Sagyo.U042, L000)
            U042_FillBy_L000 = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' ClearBeforeFill is left unset here, so the adapter's own default applies, which for
    ''' generated adapters is to clear the table first.
    ''' </summary>
    Public Function U042_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U042TableAdapter
            da = New DataSet_SagyoTableAdapters.U042TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.FillBy_L000(ds_Sagyo.U042, L000)
            U042_FillBy_L000 = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads U042 rows matching all three keys, using the adapter's default clearing behaviour.
    ''' </summary>
    Public Function U042_FillBy_L000_L001_L002(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal L001 As Integer, ByVal L002 As Integer) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U042TableAdapter
            da = New DataSet_SagyoTableAdapters.U042TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.FillBy_L000_L001_L002(ds_Sagyo.U042, L000, L001, L002)
            U042_FillBy_L000_L001_L002 = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
#End Region

#Region "U043"
    ''' <summary>
    ''' Same two overloads as U042, applied to U043 and the L000 key.
    ''' </summary>
    Public Function U043_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer, ByVal ClearBeforeFill As Boolean) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U043TableAdapter
            da = New DataSet_SagyoTableAdapters.U043TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString
            da.ClearBeforeFill = ClearBeforeFill

            da.FillBy_L000(ds_Sagyo.U043, L000)
            U043_FillBy_L000 = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
    Public Function U043_FillBy_L000(ByVal ds_Sagyo As DataSet_Sagyo, ByVal L000 As Integer) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U043TableAdapter
            da = New DataSet_SagyoTableAdapters.U043TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.FillBy_L000(ds_Sagyo.U043, L000)
            U043_FillBy_L000 = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
#End Region

#Region "U180,U181,U182,U184"
    ''' <summary>
    ''' Plain Fill loads the whole table with no filter; the U18x and U28x methods below repeat this
    ''' for their own tables.
    ''' </summary>
    Public Function U180_Fill(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U180TableAdapter
            da = New DataSet_SagyoTableAdapters.U180TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Fill(ds_Sagyo.U180)
            U180_Fill = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function U181_Fill(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U181TableAdapter
            da = New DataSet_SagyoTableAdapters.U181TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Fill(ds_Sagyo.U181)
            U181_Fill = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function U182_Fill(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U182TableAdapter
            da = New DataSet_SagyoTableAdapters.U182TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Fill(ds_Sagyo.U182)
            U182_Fill = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function U184_Fill(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U184TableAdapter
            da = New DataSet_SagyoTableAdapters.U184TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Fill(ds_Sagyo.U184)
            U184_Fill = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "U280,U281,U282,U284"
    Public Function U280_Fill(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U280TableAdapter
            da = New DataSet_SagyoTableAdapters.U280TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Fill(ds_Sagyo.U280)
            U280_Fill = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function U281_Fill(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U281TableAdapter
            da = New DataSet_SagyoTableAdapters.U281TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Fill(ds_Sagyo.U281)
            U281_Fill = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function U282_Fill(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U282TableAdapter
            da = New DataSet_SagyoTableAdapters.U282TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Fill(ds_Sagyo.U282)
            U282_Fill = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function U284_Fill(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U284TableAdapter
            da = New DataSet_SagyoTableAdapters.U284TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Fill(ds_Sagyo.U284)
            U284_Fill = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "VB6MDB更新排他"
    ''' <summary>
    ''' Returns Object, so callers get a boxed Boolean from the full overload, which it runs with a
    ''' 500 ms interval and a 30 second limit.
    ''' </summary>
    Public Function VB6MDB更新排他Check(ByVal L000 As Integer, ByVal L001 As Integer) As Object

        Return Me.VB6MDB更新排他Check(L000, L001, 500, 30)

    End Function
    ''' <summary>
    ''' Repeats the U040 query until a row keyed by L000, L001 and -1 exists. チェック間隔 is the pause in
    ''' milliseconds, and 最大時間 is the limit in seconds. With 500 and 30, the method queries, sleeps
    ''' 0.5 s and checks the elapsed time, which gives about 60 tries before it returns False. The
    ''' elapsed time is checked only after a sleep, so at least one query always runs, and a limit
    ''' of 0 still waits one interval.
    ''' </summary>
    Public Function VB6MDB更新排他Check(ByVal L000 As Integer, ByVal L001 As Integer, ByVal チェック間隔 As Integer, ByVal 最大時間 As Integer) As Boolean

        Dim チェック間隔Millisecond As Integer = チェック間隔
        Dim stDate As Date
        Dim ts As TimeSpan
        Dim timeoutSecond As Double = 最大時間

        Try
            Dim da As DataSet_SagyoTableAdapters.U040TableAdapter
            da = New DataSet_SagyoTableAdapters.U040TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            Dim tbl As DataSet_Sagyo.U040DataTable

            'INSERT時エラーになった時に一定時間待つ
            stDate = Now
            Do
                ' The third key is fixed at -1, and only the existence of a row matters; its
                ' contents are not read.
                tbl = da.GetDataBy_L000_L001_L002(L000, L001, -1)
                ' A Nothing result or an empty table counts as not found, and the loop goes on.
                If tbl IsNot Nothing Then
                    If tbl.Rows.Count <> 0 Then
                        Return True
                    End If
                End If

                System.Threading.Thread.Sleep(チェック間隔Millisecond)

                ' Elapsed time is measured with Now, so it follows the system clock.
                ts = Now - stDate
                If ts.TotalSeconds > timeoutSecond Then
                    Return False
                End If
            Loop While True

        Catch ex As Exception
            ' A bare Throw keeps the original exception and its stack trace, unlike the
            ' ApplicationException wrapping used by the Fill methods.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Succeeds only when both tables have a matching row in the same pass. For U031 the row is
    ''' keyed by L000 and -1, and L001 is not used. For U040 the row is keyed by L000, L001 and -1.
    ''' Timing works as in VB6MDB更新排他Check: the pause is in milliseconds and the limit in seconds.
    ''' </summary>
    Public Function VB6MDB更新排他Check_GY(ByVal L000 As Integer, ByVal L001 As Integer, ByVal チェック間隔 As Integer, ByVal 最大時間 As Integer) As Boolean

        Dim チェック間隔Millisecond As Integer = チェック間隔
        Dim stDate As Date
        Dim ts As TimeSpan
        Dim timeoutSecond As Double = 最大時間

        Try
            'GY主
            Dim da As DataSet_SagyoTableAdapters.U031TableAdapter
            da = New DataSet_SagyoTableAdapters.U031TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString
            'VB6データ作業区分管理履歴
            Dim da_作業区分Rireki As DataSet_SagyoTableAdapters.U040TableAdapter
            da_作業区分Rireki = New DataSet_SagyoTableAdapters.U040TableAdapter
            da_作業区分Rireki.Connection.ConnectionString = Me._strConnectionString

            Dim tbl31 As DataSet_Sagyo.U031DataTable
            Dim tbl40 As DataSet_Sagyo.U040DataTable

            'INSERT時エラーになった時に一定時間待つ
            stDate = Now
            Do
                ' Both tables are queried again on every pass, so a row that shows up in one table
                ' after the other has already been seen still has to be present in both on the
                ' same pass.
                tbl31 = da.GetDataBy_L000_L001(L000, -1)
                tbl40 = da_作業区分Rireki.GetDataBy_L000_L001_L002(L000, L001, -1)
                ' AndAlso stops at the first failed test, so Rows.Count is never read on a Nothing
                ' table.
                If tbl31 IsNot Nothing AndAlso tbl31.Rows.Count <> 0 AndAlso _
                    tbl40 IsNot Nothing AndAlso tbl40.Rows.Count <> 0 Then
                    Return True
                End If

                System.Threading.Thread.Sleep(チェック間隔Millisecond)

                ts = Now - stDate
                If ts.TotalSeconds > timeoutSecond Then
                    Return False
                End If
            Loop While True

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Delete returns the number of rows removed. The result is True when at least one U040 row
    ''' keyed by L000, L001 and -1 was removed, and False when none matched.
    ''' </summary>
    Public Function VB6MDB更新排他Delete(ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            Dim da_作業区分Rireki As DataSet_SagyoTableAdapters.U040TableAdapter
            da_作業区分Rireki = New DataSet_SagyoTableAdapters.U040TableAdapter
            da_作業区分Rireki.Connection.ConnectionString = Me._strConnectionString

            Return da_作業区分Rireki.Delete(L000, L001, -1) > 0
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function VB6MDB更新排他Delete_GY(ByVal L000 As Integer, ByVal L001 As Integer) As Boolean

        Try
            'GY主
            Dim da As DataSet_SagyoTableAdapters.U031TableAdapter
            da = New DataSet_SagyoTableAdapters.U031TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString
            'VB6データ作業区分管理履歴
            Dim da_作業区分Rireki As DataSet_SagyoTableAdapters.U040TableAdapter
            da_作業区分Rireki = New DataSet_SagyoTableAdapters.U040TableAdapter
            da_作業区分Rireki.Connection.ConnectionString = Me._strConnectionString

            Dim c1, c2 As Integer
            ' Both deletes always run, one after the other, before the counts are compared.
            c1 = da.Delete(L000, -1)
            c2 = da_作業区分Rireki.Delete(L000, L001, -1)

            ' Returns True only when both tables lost at least one row. If U031 rows were removed
            ' but no U040 row matched, the result is False even though the U031 delete has already
            ' happened.
            Return c1 > 0 And c2 > 0
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Saves the tables in the order U000, U010, U014, U020, U024, U030, U031, U040, U041, U042,
    ''' U043. Each U0xx_Update shown here returns True or throws, so the early Return False branches
    ''' are only reached if a table method returns False. Tables saved before a failure stay saved,
    ''' and changing the order changes which tables are already written when a later one throws.
    ''' </summary>
    Public Function Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            If U000_Update(ds_Sagyo) = False Then Return False
            If U010_Update(ds_Sagyo) = False Then Return False
            If U014_Update(ds_Sagyo) = False Then Return False
            If U020_Update(ds_Sagyo) = False Then Return False
            If U024_Update(ds_Sagyo) = False Then Return False
            If U030_Update(ds_Sagyo) = False Then Return False
            If U031_Update(ds_Sagyo) = False Then Return False
            If U040_Update(ds_Sagyo) = False Then Return False
            If U041_Update(ds_Sagyo) = False Then Return False
            If U042_Update(ds_Sagyo) = False Then Return False
            If U043_Update(ds_Sagyo) = False Then Return False

            Return True
        Catch ex As Exception
            ' A failure from an inner method is already an ApplicationException; wrapping it again
            ' keeps the same message.
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Update sends the inserted, modified and deleted rows of ds_Sagyo.U000 through the adapter's
    ''' commands, and by default each successfully saved row is then accepted as unchanged.
    ''' </summary>
    Public Function U000_Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U000TableAdapter
            da = New DataSet_SagyoTableAdapters.U000TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Update(ds_Sagyo.U000)
            U000_Update = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same save pattern for U010; only rows with pending changes are sent.
    ''' </summary>
    Public Function U010_Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U010TableAdapter
            da = New DataSet_SagyoTableAdapters.U010TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Update(ds_Sagyo.U010)
            U010_Update = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same save pattern for U014.
    ''' </summary>
    Public Function U014_Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U014TableAdapter
            da = New DataSet_SagyoTableAdapters.U014TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Update(ds_Sagyo.U014)
            U014_Update = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same save pattern for U020.
    ''' </summary>
    Public Function U020_Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U020TableAdapter
            da = New DataSet_SagyoTableAdapters.U020TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Update(ds_Sagyo.U020)
            U020_Update = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same save pattern for U024.
    ''' </summary>
    Public Function U024_Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean
        Try

            Dim da As DataSet_SagyoTableAdapters.U024TableAdapter
            da = New DataSet_SagyoTableAdapters.U024TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString

            da.Update(ds_Sagyo.U024)
            U024_Update = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unlike the other saves, this one first checks whether the dataset has pending changes.
    ''' </summary>
    Public Function U030_Update(ByVal ds_Sagyo As DataSet_Sagyo) As Boolean

        Try

            Dim da As DataSet_SagyoTableAdapters.U030TableAdapter
            da = New DataSet_SagyoTableAdapters.U030TableAdapter
            da.Connection.ConnectionString = Me._strConnectionString
            Dim dsRtn As DataSet

            dsRtn = New DataSet
            Dim RowsAffected As Integer
            ' GetChanges looks at the whole dataset, not only U030. If only U010 has edits, the
            ' check is not Nothing and da.Update still runs on U030, which then writes nothing and
            ' returns 0. The adapter call is skipped only when no table in ds_Sagyo has changes.
            If ds_Sagyo.GetChanges Is Nothing Then
                RowsAffected = 0
            Else
                RowsAffected = da.Update(ds_Sagyo.U030)
            End If

            ' True is returned whether or not any rows were affected; errors surface only as
            ' exceptions.
            U030_Update = True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
