' Loads DataSet_User_SonryouTanka and pulls rows back out of it. The Data table comes through its
' generated adapter, pointed at the connection string passed to the constructor. T220 comes
' through SQL text assembled from the table's column list and run by the inherited SelectCommand.
' Get_DATA and GetRow_T220_L000_A000 search only rows already in memory, so a fill method has to
' run before them. Errors are rethrown as ApplicationException with just the original message
' text.
Imports FenleTra
Imports FenleTra.Common
Public Class DataManager_User_SonryouTanka
    Inherits DataManager_Base

    ''' <summary>
    ''' DATA_Fill uses this value, while the T220 methods never read it directly.
    ''' </summary>
    Public Sub New(ByVal strConnectionString As String)
        _strConnectionString = strConnectionString
    End Sub


    ''' <summary>
    ''' Only the Data table is loaded here, so T220 needs one of its own fill methods.
    ''' </summary>
    Public Function Fill(ByVal ds_User_SonryouTanka As DataSet_User_SonryouTanka) As Boolean
        Try
            DATA_Fill(ds_User_SonryouTanka)

            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    Public Function DATA_Fill(ByVal ds_User_SonryouTanka As DataSet_User_SonryouTanka) As Boolean
        Try
            Dim pWork_DataTableAdapter As New DataSet_User_SonryouTankaTableAdapters.DataTableAdapter
            pWork_DataTableAdapter.Connection.ConnectionString = _strConnectionString
            ' Rows go into the dataset's Data table, and the adapter opens and closes the
            ' connection itself when it finds it closed.
            pWork_DataTableAdapter.Fill(ds_User_SonryouTanka.Data)
            Return True
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T220_Fill(ByVal ds_User_SonryouTanka As DataSet_User_SonryouTanka, Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim highCol As String = Nothing
            ' Columns are listed in the order of the typed table, using only the four-character
            ' prefix of each name, such as A000 from A000_損料単価カウントID.
            For Each col As DataColumn In ds_User_SonryouTanka.T220.Columns
                If highCol Is Nothing Then
                    highCol = col.ColumnName.Substring(0, 4)
                Else
                    highCol = highCol & ", " & col.ColumnName.Substring(0, 4)
                End If
            Next
            Dim getSQL As String = "SELECT " _
                & highCol _
                & " FROM " & ds_User_SonryouTanka.T220.TableName

            Return SelectCommand(ds_User_SonryouTanka.T220, getSQL, ClearBeforeFill)
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function


    Public Function T220_FillBy_L000_A000(ByVal ds_User_SonryouTanka As DataSet_User_SonryouTanka,
                                       ByVal L000 As Integer, ByVal A000 As String,
                                                      Optional ByVal ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim highCol As String = Nothing
            For Each col As DataColumn In ds_User_SonryouTanka.T220.Columns
                If highCol Is Nothing Then
                    highCol = col.ColumnName.Substring(0, 4)
                Else
                    highCol = highCol & ", " & col.ColumnName.Substring(0, 4)
                End If
            Next
            Dim getSQL As String = "SELECT " _
                & highCol _
                & " FROM " & ds_User_SonryouTanka.T220.TableName _
                & " WHERE L000=" & L000.ToString _
                & " AND A000='" & Replace(A000, "'", "''") & "'"


            Return SelectCommand(ds_User_SonryouTanka.T220, getSQL, ClearBeforeFill)
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function



    Public Function Get_DATA(ByVal ds_User_SonryouTanka As DataSet_User_SonryouTanka, ByRef dr_DATA As List(Of Row_Data)) As Boolean
        Try
            If (ds_User_SonryouTanka.Data Is Nothing) Then
                Return False
            End If
            Dim dt As DataSet_User_SonryouTanka.DataDataTable
            dt = ds_User_SonryouTanka.Data

            ' One Row_Data is added per row, in table order. An empty table returns False and
            ' leaves the list unchanged.
            If (dt.Count > 0) Then
                For Each dr As DataSet_User_SonryouTanka.DataRow In dt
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


    Public Function GetRow_T220_L000_A000(ByVal ds_User_SonryouTanka As DataSet_User_SonryouTanka, ByRef dr_T220 As DataSet_User_SonryouTanka.T220Row, ByVal L000 As Integer, ByVal A000 As String) As Boolean
        Try
            If (ds_User_SonryouTanka.T220 Is Nothing) Then
                Return False
            End If
            Dim drwList As EnumerableRowCollection(Of DataSet_User_SonryouTanka.T220Row)

            drwList = From tbl As DataSet_User_SonryouTanka.T220Row In ds_User_SonryouTanka.T220
                      Where tbl.L000_設計書No = L000 And
                        tbl.A000_損料単価カウントID = A000


            ' The result is True only when at least one row matches both keys, and the first match
            ' is written to dr_T220. When nothing matches, the earlier value in dr_T220 stays in
            ' place.
            If (drwList.Count > 0) Then
                dr_T220 = drwList.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As System.Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Function


End Class
