' Writes edited 設計書 tables back to the database through typed table adapters. T040 is handled row
' by row. Only rows that appear in the dataset's change set get an update of four columns, all
' inside one OleDb transaction that is rolled back on the first failure. T041, T042, T043 and T090
' are each pushed with a single adapter Update call and no explicit transaction. The update
' methods return True on success and turn any error into an ApplicationException rather than
' returning False.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports FenleTra.Common
Imports System.Linq
Imports FenleTra.Model

Partial Public Class DataManager_Sekkeisyo
    Inherits DataManager_Base

    ''' <summary>
    ''' T040 のアップデート
    ''' </summary>
    ''' <param name="ds_Sekkeisyo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function T040_Update_A001_A004_A015_M900(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try

            Dim daT040 As New DataSet_SekkeisyoTableAdapters.T040TableAdapter
            daT040.Connection.ConnectionString = _strConnectionString

            Dim ds As New DataSet_Sekkeisyo

            ' GetChanges returns Nothing when no row is added, modified or deleted, so the method
            ' then returns True without ever opening a connection.
            ds = CType(ds_Sekkeisyo.GetChanges(), DataSet_Sekkeisyo)

            If ds Is Nothing Then
                Return True
            End If

            ' 全レコード取得
            daT040.GetDataBy_L000_L001_L002(-1, -1, -1)

            ' DBに接続
            Dim cn As System.Data.OleDb.OleDbConnection = daT040.Connection
            ' The connection is opened by hand so that the transaction and every per-row command
            ' share it; both the commit path and the rollback path close it again.
            cn.Open()

            ' トランザクションを開始
            Dim tn As System.Data.OleDb.OleDbTransaction = cn.BeginTransaction

            Try
                ' トランザクション設定
                daT040.Transaction = tn
                ' データ更新
                Dim cmd As System.Data.OleDb.OleDbCommand = GetUpdateCommand(daT040.Adapter)

                Dim intCou As Integer = 0

                ' The loop walks the caller's full table, not the change copy. Deleted rows are
                ' skipped because their current column values cannot be read.
                For Each dr As DataRow In ds_Sekkeisyo.T040.Rows
                    If dr.RowState = DataRowState.Deleted Then Continue For
                    intCou += 1
                    If intCou Mod 1000 = 0 Then
                        ' The percentage is taken against the whole row count, deleted rows
                        ' included. For example, with 3000 rows and none deleted, events fire at
                        ' 1000, 2000 and 3000 with 33, 67 and 100.
                        RaiseEvent Update_ProgressChanged(CInt(intCou / ds_Sekkeisyo.T040.Count * 100))
                    End If
                    Dim row As DataSet_Sekkeisyo.T040Row = CType(dr, DataSet_Sekkeisyo.T040Row)

                    Dim keys(2) As Object
                    keys(0) = row.L000_設計書No
                    keys(1) = row.L001_積算No
                    keys(2) = row.L002_階層ID
                    ' Find uses the change copy's primary key in the order L000, L001, L002.
                    ' Unchanged rows return Nothing and are skipped, so only added or modified
                    ' rows are written.
                    If CType(ds.Tables("T040").Rows.Find(keys), DataSet_Sekkeisyo.T040Row) IsNot Nothing Then

                        ' Nulls are replaced with "" in the caller's own row, so the command text
                        ' always gets strings, and the caller's dataset is changed as a side
                        ' effect.
                        If row.IsA001_明細IDNull Then row.A001_明細ID = ""
                        If row.IsA004_ユーザーIDNull Then row.A004_ユーザーID = ""
                        If row.IsA015_キーワード_経費明細_最低制限価格_調整変数Null Then row.A015_キーワード_経費明細_最低制限価格_調整変数 = ""
                        If row.IsM900_M_予備2Null Then row.M900_M_予備2 = ""

                        Dim ds_Sagyo As New DataManager_Sagyo("")
                        cmd.CommandText = ds_Sagyo.GetKeihiT040Update_A001_A004_A015_M900_CommandText("T040", row.L000_設計書No, row.L001_積算No, row.L002_階層ID,
                                     row.A001_明細ID, row.A004_ユーザーID, row.A015_キーワード_経費明細_最低制限価格_調整変数, row.M900_M_予備2)

                        ' トランザクション設定
                        cmd.Transaction = tn
                        ' データ更新
                        If cmd.ExecuteNonQuery <= 0 Then
                            ' An update that affects no row counts as a failure. Throwing here
                            ' lands in the inner Catch, which rolls back every row already written
                            ' in this call.
                            Throw New System.ApplicationException("データの書き込みができませんでした。" & vbCrLf _
                                & String.Format("テーブル名={0} ,設計書ID={1} ,積算No={2} ,明細ID={3} ,調整項目明細名={4}",
                                                  "T040", row.L000_設計書No, row.L001_積算No, row.L002_階層ID, row.A011_名称))
                        End If
                    End If
                Next

                ' トランザクションをコミット
                tn.Commit()

                ' DBを切断
                cn.Close()

            Catch ex As Exception
                ' トランザクションをロールバック
                tn.Rollback()
                ' DBを切断
                cn.Close()
                ' The original exception is kept as the inner exception, and the outer Catch wraps
                ' it once more.
                Throw New System.ApplicationException(ex.Message, ex)
            End Try

            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' T041 のアップデート
    ''' </summary>
    ''' <param name="ds_Sekkeisyo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function T041_Update(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try

            Dim daT041 As New DataSet_SekkeisyoTableAdapters.T041TableAdapter
            daT041.Connection.ConnectionString = _strConnectionString

            ' Update sends an insert, update or delete for each row according to its RowState,
            ' using the commands the adapter defines.
            daT041.Update(ds_Sekkeisyo.T041)

            Return True
        Catch ex As Exception
            ' Only the message is carried over into the new exception.
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T042 のアップデート
    ''' </summary>
    ''' <param name="ds_Sekkeisyo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function T042_Update(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try

            Dim daT042 As New DataSet_SekkeisyoTableAdapters.T042TableAdapter
            daT042.Connection.ConnectionString = _strConnectionString

            daT042.Update(ds_Sekkeisyo.T042)

            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T043 のアップデート
    ''' </summary>
    ''' <param name="ds_Sekkeisyo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function T043_Update(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try

            Dim daT043 As New DataSet_SekkeisyoTableAdapters.T043TableAdapter
            daT043.Connection.ConnectionString = _strConnectionString

            daT043.Update(ds_Sekkeisyo.T043)

            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' T090 のアップデート（内訳書）
    ''' </summary>
    ''' <param name="ds_Sekkeisyo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function T090_Update(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        Try

            Dim daT090 As New DataSet_SekkeisyoTableAdapters.T090TableAdapter
            daT090.Connection.ConnectionString = _strConnectionString

            daT090.Update(ds_Sekkeisyo.T090)

            Return True
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 階層ID=0の見積書リストを取得
    ''' </summary>
    ''' <param name="ds_Sekkeisyo"></param>
    ''' <param name="lstU000_U040"></param>
    ''' <param name="L000"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetList_T000_T040_L000(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, ByRef lstU000_U040 As List(Of DalvoNor.Model.Row_U000_U040),
                                       ByVal L000 As Integer) As Boolean

        Try
            ' Delegates to the L000/L001 overload with L001 fixed at -1 and returns that method's
            ' result unchanged.
            Return GetList_T000_T040_L000_L001(ds_Sekkeisyo, lstU000_U040, L000, -1)
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Function

End Class
