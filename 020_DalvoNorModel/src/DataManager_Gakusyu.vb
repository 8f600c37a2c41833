' Loads, edits and saves rows of tables T330 and T304 in a typed DataSet_Gakusyu through generated
' table adapters, each pointed at the connection string given to the constructor. Callers fill the
' dataset with the FillBy methods, change T330 rows in memory with the Add, Delete and GetRow
' helpers, then write pending changes back with the Update methods. One method deletes T304 rows
' straight in the database with an OLE DB command, leaving the dataset alone. Every failure is
' rethrown as an ApplicationException holding only the original message, so False comes only from
' the two T330 lookup helpers.
Imports System.Data.OleDb

Partial Public Class DataManager_Gakusyu
    Inherits DataManager_Base

    ''' <summary>
    ''' Every adapter and connection created later reads this string.
    ''' </summary>
    Public Sub New(strConnectionString As String)
        _strConnectionString = strConnectionString
    End Sub

    Public Function ADO_Delete_T304_L000_L001(L000 As Integer, L001 As Integer) As Boolean
        Dim conn As New OleDbConnection
        conn.ConnectionString = _strConnectionString
        Try
            Using cmd As New OleDbCommand
                cmd.Connection = conn
                ' The integers are concatenated into the SQL, so L000=3, L001=7 gives "DELETE FROM
                ' T304 WHERE L000=3 AND L001=7"; T304 rows already loaded into a dataset are not
                ' touched.
                cmd.CommandText = " DELETE FROM T304 WHERE L000=" & L000 & " AND L001=" & L001

                conn.Open()
                cmd.ExecuteNonQuery()
                conn.Close()
                Return True
            End Using
        Catch ex As Exception
            ' Callers get the message text only, not the original exception type.
            Throw New ApplicationException(ex.Message)
        Finally
            ' Runs even when Open or ExecuteNonQuery throws, where the Close above is skipped.
            conn.Dispose()
        End Try
    End Function


    Public Function T330_FillBy_A000(ds_Gakusyu As DataSet_Gakusyu, A000 As String) As Boolean
        Try
            Dim ta As New DataSet_GakusyuTableAdapters.T330TableAdapter
            ' Replaces the adapter's built-in connection string before the fill opens a
            ' connection.
            ta.Connection.ConnectionString = _strConnectionString
            ' No ClearBeforeFill is set here, so the adapter's own setting applies.
            ta.FillBy_A000(ds_Gakusyu.T330, A000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    Public Function T330_FillBy_L000_A000(ds_Gakusyu As DataSet_Gakusyu, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim ta As New DataSet_GakusyuTableAdapters.T330TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ' Passing False lets several calls accumulate rows for different L000/A000 pairs in
            ' T330 instead of replacing them.
            ta.ClearBeforeFill = ClearBeforeFill
            ta.FillBy_L000_A000(ds_Gakusyu.T330, L000, A000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T304_FillBy_L000_L001(ds_Gakusyu As DataSet_Gakusyu, L000 As Integer, L001 As Integer) As Boolean
        Try
            Dim ta As New DataSet_GakusyuTableAdapters.T304TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ta.FillBy_L000_L001(ds_Gakusyu.T304, L000, L001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T330_Update(ds_Gakusyu As DataSet_Gakusyu) As Boolean
        Try
            Dim ta As New DataSet_GakusyuTableAdapters.T330TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ' Sends the inserts, edits and deletions pending in T330 according to each row's
            ' RowState, including rows marked by Delete_T330_L000_A000_I000_A001.
            ta.Update(ds_Gakusyu.T330)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T304_Update(ds_Gakusyu As DataSet_Gakusyu) As Boolean
        Try
            Dim ta As New DataSet_GakusyuTableAdapters.T304TableAdapter
            ta.Connection.ConnectionString = _strConnectionString
            ta.Update(ds_Gakusyu.T304)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function Add_T330(ds_Gakusyu As DataSet_Gakusyu, dr_T330 As DataSet_Gakusyu.T330Row) As Boolean
        Try
            ' The row must come from this T330 table and not yet be added, or Rows.Add throws.
            ds_Gakusyu.T330.Rows.Add(dr_T330)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function Delete_T330_L000_A000_I000_A001(ds_Gakusyu As DataSet_Gakusyu, L000 As Integer, A000 As String, I000 As Short, A001 As String) As Boolean
        Try
            If ds_Gakusyu.T330 Is Nothing Then Return False
            ' Deleted rows are excluded because reading their columns throws; ToArray fixes the
            ' match list before Delete changes RowState or removes added rows from the table.
            Dim rows = (From a In ds_Gakusyu.T330 Where
                                                        Not a.RowState = DataRowState.Deleted AndAlso
                                                        a.L000_領域区分 = L000 AndAlso a.A000_Form = A000 AndAlso a.I000_Index = I000 AndAlso a.A001_KeyName = A001
                                                        ).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    ' A row loaded from the database is only marked Deleted until T330_Update; an
                    ' added row disappears at once.
                    If Not rows(i) Is Nothing Then rows(i).Delete()
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function GetRow_T330_L000_A000_I000_A001(ds_Gakusyu As DataSet_Gakusyu, ByRef dr_T330 As DataSet_Gakusyu.T330Row, L000 As Integer, A000 As String, I000 As Short, A001 As String) As Boolean
        Try
            If ds_Gakusyu.T330 Is Nothing Then Return False
            ' The query is deferred: Count runs it, then FirstOrDefault runs it again and returns
            ' only the first match.
            Dim rows = From a In ds_Gakusyu.T330 Where
                                                        Not a.RowState = DataRowState.Deleted AndAlso
                                                        a.L000_領域区分 = L000 AndAlso a.A000_Form = A000 AndAlso a.I000_Index = I000 AndAlso a.A001_KeyName = A001

            If rows.Count > 0 Then
                dr_T330 = rows.FirstOrDefault
                Return True
            Else
                ' dr_T330 is left as the caller passed it.
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
