' Loads the DataSet_User_KisoTanka tables from the database and reads rows back out of them. The
' Data table is filled through its generated table adapter using the connection string given to
' the constructor. T210 is filled by SQL text built from the table's own columns and handed to the
' inherited SelectCommand. Get_DATA and GetRow_T210_L000_A000 only read rows already loaded, so
' the matching fill must run first. Each method rethrows a failure as an ApplicationException
' carrying only the original message, so the inner exception and its stack trace are not kept.
Imports FenleTra
Imports FenleTra.Common
Public Class DataManager_User_KisoTanka
    Inherits DataManager_Base

    ''' <summary>
    ''' The string is kept in the inherited field and applied to each adapter that DATA_Fill
    ''' creates.
    ''' </summary>
    Public Sub New(ByVal strConnectionString As String)
        _strConnectionString = strConnectionString
    End Sub

    ''' <summary>
    ''' The result is always True, because a failure in DATA_Fill arrives as an exception and is
    ''' wrapped a second time here.
    ''' </summary>
    Public Function Fill(ByVal ds_User_KisoTanka As DataSet_User_KisoTanka) As Boolean
        Try
            DATA_Fill(ds_User_KisoTanka)

            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    Public Function DATA_Fill(ByVal ds_User_KisoTanka As DataSet_User_KisoTanka) As Boolean
        Try
            Dim pWork_DataTableAdapter As New DataSet_User_KisoTankaTableAdapters.DataTableAdapter
            ' The generated adapter's own connection string is overwritten so that the caller's
            ' database is read.
            pWork_DataTableAdapter.Connection.ConnectionString = _strConnectionString
            pWork_DataTableAdapter.Fill(ds_User_KisoTanka.Data)
            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T210_Fill(ByVal ds_User_KisoTanka As DataSet_User_KisoTanka, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim highCol As String = Nothing
            ' Each column adds only the first four characters of its name, so L000_設計書No is
            ' selected as L000. A name shorter than four characters makes Substring throw.
            For Each col As DataColumn In ds_User_KisoTanka.T210.Columns
                If highCol Is Nothing Then
                    highCol = col.ColumnName.Substring(0, 4)
                Else
                    highCol = highCol & ", " & col.ColumnName.Substring(0, 4)
                End If
            Next
            Dim getSQL As String = "SELECT " _
                & highCol _
                & " FROM " & ds_User_KisoTanka.T210.TableName

            ' ClearBeforeFill is passed through unchanged, and SelectCommand decides what to do
            ' with it.
            Return SelectCommand(ds_User_KisoTanka.T210, getSQL, ClearBeforeFill)
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function


    Public Function T210_FillBy_L000_A000(ByVal ds_User_KisoTanka As DataSet_User_KisoTanka,
                                       ByVal L000 As Integer, ByVal A000 As String,
                                                      Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim highCol As String = Nothing
            For Each col As DataColumn In ds_User_KisoTanka.T210.Columns
                If highCol Is Nothing Then
                    highCol = col.ColumnName.Substring(0, 4)
                Else
                    highCol = highCol & ", " & col.ColumnName.Substring(0, 4)
                End If
            Next
            Dim getSQL As String = "SELECT " _
                & highCol _
                & " FROM " & ds_User_KisoTanka.T210.TableName _
                & " WHERE L000=" & L000.ToString _
                & " AND A000='" & Replace(A000, "'", "''") & "'"

            Return SelectCommand(ds_User_KisoTanka.T210, getSQL, ClearBeforeFill)
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function


    Public Function Get_DATA(ByVal ds_User_KisoTanka As DataSet_User_KisoTanka, ByRef dr_DATA As List(Of Row_Data)) As Boolean
        Try
            If (ds_User_KisoTanka.Data Is Nothing) Then
                Return False
            End If
            Dim dt As DataSet_User_KisoTanka.DataDataTable
            dt = ds_User_KisoTanka.Data

            ' False means the Data table is empty. Rows are appended to the caller's list, which
            ' must already exist and is not cleared first.
            If (dt.Count > 0) Then
                For Each dr As DataSet_User_KisoTanka.DataRow In dt
                    dr_DATA.Add(New Row_Data(dr))
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    Public Function GetRow_T210_L000_A000(ByVal ds_User_KisoTanka As DataSet_User_KisoTanka, ByRef dr_T210 As DataSet_User_KisoTanka.T210Row, ByVal L000 As Integer, ByVal A000 As String) As Boolean
        Try
            If (ds_User_KisoTanka.T210 Is Nothing) Then
                Return False
            End If
            Dim drwList As EnumerableRowCollection(Of DataSet_User_KisoTanka.T210Row)

            drwList = From tbl As DataSet_User_KisoTanka.T210Row In ds_User_KisoTanka.T210
                      Where tbl.L000_設計書No = L000 And
                        tbl.A000_基礎単価標準ID = A000


            ' Count runs the query over the whole table, then FirstOrDefault runs it again and
            ' takes the first match in table order. When nothing matches, dr_T210 keeps whatever
            ' value it had.
            If (drwList.Count > 0) Then
                dr_T210 = drwList.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function


End Class
