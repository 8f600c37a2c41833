' Loads the Data and T120 tables of a DataSet_Hyoujyun_SonryouTanka and picks rows out of them.
' Data is filled by a generated adapter through Fill and DATA_Fill; T120 by SELECT text built from
' its column names and run by the base class's SelectCommand. The Get methods read only what an
' earlier load left in the dataset, and all load and lookup methods rewrap failures as
' ApplicationException with only the message.
Imports FenleTra.Common

Public Class DataManager_Hyoujyun_SonryouTanka
    Inherits DataManager_Base

    ''' <summary>
    ''' DataManager_Hyoujyun_SonryouTanka クラスのインスタンスを生成します
    ''' </summary>
    Public Sub New(strConnectionString As String)
        ' Every adapter built in this class copies this value into its connection before filling.
        _strConnectionString = strConnectionString
    End Sub

    ''' <summary>
    ''' Hyoujyun_SonryouTanka テーブルデータセットにＳＱＬ　Hyoujyun_SonryouTanka テーブルのレコードをセットします
    ''' </summary>
    Public Function Fill(ds_Hyoujyun_SonryouTanka As DataSet_Hyoujyun_SonryouTanka) As Boolean
        Try
            ' True is returned only if DATA_Fill did not throw; a failure there is wrapped a
            ' second time, keeping the same message.
            DATA_Fill(ds_Hyoujyun_SonryouTanka)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    Public Function DATA_Fill(ds_Hyoujyun_SonryouTanka As DataSet_Hyoujyun_SonryouTanka) As Boolean
        Try
            Dim da_Hyoujyun_SonryouTanka As New DataSet_Hyoujyun_SonryouTankaTableAdapters.DataTableAdapter
            da_Hyoujyun_SonryouTanka.Connection.ConnectionString = _strConnectionString
            da_Hyoujyun_SonryouTanka.Fill(ds_Hyoujyun_SonryouTanka.Data)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T120_Fill(ds_Hyoujyun_SonryouTanka As DataSet_Hyoujyun_SonryouTanka, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim strColumns As String = Nothing
            ' Only the leading four characters of each T120 column name go into the list, e.g.
            ' L000_設計書No and A000_損料単価カウントID give "L000, A000", so each dataset column must begin
            ' with the four-character name used in the query.
            For Each column As DataColumn In ds_Hyoujyun_SonryouTanka.T120.Columns
                If strColumns Is Nothing Then
                    strColumns = column.ColumnName.Substring(0, 4)
                Else
                    strColumns += ", " + column.ColumnName.Substring(0, 4)
                End If
            Next
            Dim strSQL As String = "SELECT " + strColumns + " FROM " + ds_Hyoujyun_SonryouTanka.T120.TableName
            ' ClearBeforeFill and the built SQL go to the base class's SelectCommand, and its
            ' result is returned unchanged.
            Return SelectCommand(ds_Hyoujyun_SonryouTanka.T120, strSQL, ClearBeforeFill)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    Public Function T120_FillBy_L000_A000(ds_Hyoujyun_SonryouTanka As DataSet_Hyoujyun_SonryouTanka _
            , L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim strColumns As String = Nothing
            For Each column As DataColumn In ds_Hyoujyun_SonryouTanka.T120.Columns
                If strColumns Is Nothing Then
                    strColumns = column.ColumnName.Substring(0, 4)
                Else
                    strColumns += ", " + column.ColumnName.Substring(0, 4)
                End If
            Next
            ' Doubling each ' keeps A000 inside its quotes: A000 = AB'1 with L000 = 12 produces
            ' WHERE L000=12 AND A000='AB''1'.
            Dim strSQL As String = "SELECT " + strColumns + " FROM " + ds_Hyoujyun_SonryouTanka.T120.TableName _
                    + " WHERE L000=" + L000.ToString + " AND A000='" + Replace(A000, "'", "''") + "'"
            Return SelectCommand(ds_Hyoujyun_SonryouTanka.T120, strSQL, ClearBeforeFill)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function Get_DATA_A000(ds_Hyoujyun_SonryouTanka As DataSet_Hyoujyun_SonryouTanka _
            , ByRef dr_DATA As Row_Data, A000 As String) As Boolean
        Try
            If ds_Hyoujyun_SonryouTanka.Data Is Nothing Then
                Return False
            End If
            ' Evaluated lazily: Count runs the filter and rows(0) runs it again to fetch the first
            ' row whose A000_Data equals A000; later duplicates are ignored.
            Dim rows = From r In ds_Hyoujyun_SonryouTanka.Data _
                Where r.A000_Data = A000
            If rows.Count > 0 Then
                dr_DATA = New Row_Data(rows(0))
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function Get_DATA(ds_Hyoujyun_SonryouTanka As DataSet_Hyoujyun_SonryouTanka _
            , ByRef dr_DATA As List(Of Row_Data)) As Boolean
        Try
            If ds_Hyoujyun_SonryouTanka.Data Is Nothing Then
                Return False
            End If
            ' dr_DATA must be a list the caller already created; rows are added after its existing
            ' items, and False with no change means the table was empty.
            With ds_Hyoujyun_SonryouTanka.Data
                If .Count > 0 Then
                    For Each row As DataSet_Hyoujyun_SonryouTanka.DataRow In .Rows
                        dr_DATA.Add(New Row_Data(row))
                    Next
                    Return True
                Else
                    Return False
                End If
            End With
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function GetRow_T120_L000_A000(ds_Hyoujyun_SonryouTanka As DataSet_Hyoujyun_SonryouTanka _
            , ByRef dr_T120 As DataSet_Hyoujyun_SonryouTanka.T120Row, L000 As Integer _
            , A000 As String) As Boolean
        Try
            ' With no T120 table there is nothing to search, so the lookup reports False and
            ' leaves dr_T120 as passed.
            If ds_Hyoujyun_SonryouTanka.T120 Is Nothing Then
                Return False
            End If
            ' Matches on both L000 and A000; the row handed back is the one stored in T120, so
            ' changing it changes the dataset.
            Dim rows = From r In ds_Hyoujyun_SonryouTanka.T120 _
                Where r.L000_設計書No = L000 _
                    And r.A000_損料単価カウントID = A000
            If rows.Count > 0 Then
                dr_T120 = rows(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
