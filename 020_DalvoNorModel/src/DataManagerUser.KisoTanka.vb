' Loads the Data and T110 tables of a DataSet_Hyoujyun_KisoTanka and finds rows in them. Fill runs
' DATA_Fill's generated adapter, while the T110 loaders build SELECT text from the table's column
' names for the base class's SelectCommand. Lookups search only rows already in the dataset, so
' the matching load must run first. The load and lookup methods rethrow failures as an
' ApplicationException carrying only the original message.
Imports FenleTra.Common

Public Class DataManager_Hyoujyun_KisoTanka
    Inherits DataManager_Base

    ''' <summary>
    ''' DataManager_Hyoujyun_KisoTanka クラスのインスタンスを生成します
    ''' </summary>
    Public Sub New(strConnectionString As String)
        ' Kept in the base class field; each adapter created below is pointed at it before it
        ' fills.
        _strConnectionString = strConnectionString
    End Sub

    ''' <summary>
    ''' Hyoujyun_KisoTanka テーブルデータセットにＳＱＬ　Hyoujyun_KisoTanka テーブルのレコードをセットします
    ''' </summary>
    Public Function Fill(ds_Hyoujyun_KisoTanka As DataSet_Hyoujyun_KisoTanka) As Boolean
        Try
            ' DATA_Fill either returns True or throws, so its result is not checked; its
            ' ApplicationException is wrapped once more with the same message.
            DATA_Fill(ds_Hyoujyun_KisoTanka)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    Public Function DATA_Fill(ByRef ds_Hyoujyun_KisoTanka As DataSet_Hyoujyun_KisoTanka) As Boolean
        Try
            Dim da_Hyoujyun_KisoTanka As New DataSet_Hyoujyun_KisoTankaTableAdapters.DataTableAdapter
            ' Overwrites the adapter's connection string so the load goes to this instance's
            ' database, not the one the adapter was created with.
            da_Hyoujyun_KisoTanka.Connection.ConnectionString = _strConnectionString
            da_Hyoujyun_KisoTanka.Fill(ds_Hyoujyun_KisoTanka.Data)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T110_Fill(ds_Hyoujyun_KisoTanka As DataSet_Hyoujyun_KisoTanka, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim strColumns As String = Nothing
            ' Each T110 column name is cut to its first four characters, so L000_設計書No and
            ' A000_基礎単価標準ID give SELECT L000, A000 FROM T110 when TableName is T110; a shorter
            ' name makes Substring throw.
            For Each column As DataColumn In ds_Hyoujyun_KisoTanka.T110.Columns
                If strColumns Is Nothing Then
                    strColumns = column.ColumnName.Substring(0, 4)
                Else
                    strColumns += ", " + column.ColumnName.Substring(0, 4)
                End If
            Next
            Dim strSQL As String = "SELECT " + strColumns + " FROM " + ds_Hyoujyun_KisoTanka.T110.TableName
            Return SelectCommand(ds_Hyoujyun_KisoTanka.T110, strSQL, ClearBeforeFill)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    Public Function T110_FillBy_L000_A000(ds_Hyoujyun_KisoTanka As DataSet_Hyoujyun_KisoTanka _
            , L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim strColumns As String = Nothing
            For Each column As DataColumn In ds_Hyoujyun_KisoTanka.T110.Columns
                If strColumns Is Nothing Then
                    strColumns = column.ColumnName.Substring(0, 4)
                Else
                    strColumns += ", " + column.ColumnName.Substring(0, 4)
                End If
            Next
            ' L000 is written as a bare number and A000 as a quoted literal with each ' doubled,
            ' so L000 = 5 and A000 = O'K give WHERE L000=5 AND A000='O''K'.
            Dim strSQL As String = "SELECT " + strColumns + " FROM " + ds_Hyoujyun_KisoTanka.T110.TableName _
                    + " WHERE L000=" + L000.ToString + " AND A000='" + Replace(A000, "'", "''") + "'"
            Return SelectCommand(ds_Hyoujyun_KisoTanka.T110, strSQL, ClearBeforeFill)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function Get_DATA_A000(ds_Hyoujyun_KisoTanka As DataSet_Hyoujyun_KisoTanka _
            , ByRef dr_DATA As Row_Data, A000 As String) As Boolean
        Try
            If ds_Hyoujyun_KisoTanka.Data Is Nothing Then
                Return False
            End If
            ' The query runs when Count is read and again for rows(0); only the first row whose
            ' A000_Data equals A000 is wrapped, and on False dr_DATA keeps what the caller passed.
            Dim rows = From r In ds_Hyoujyun_KisoTanka.Data _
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

    Public Function Get_DATA(ds_Hyoujyun_KisoTanka As DataSet_Hyoujyun_KisoTanka _
            , ByRef dr_DATA As List(Of Row_Data)) As Boolean
        Try
            If ds_Hyoujyun_KisoTanka.Data Is Nothing Then
                Return False
            End If
            ' Rows are appended to the caller's list, which must already exist; entries already in
            ' it stay, and an empty table returns False with the list untouched.
            With ds_Hyoujyun_KisoTanka.Data
                If .Count > 0 Then
                    For Each row As DataSet_Hyoujyun_KisoTanka.DataRow In .Rows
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

    Public Function GetRow_T110_L000_A000(ds_Hyoujyun_KisoTanka As DataSet_Hyoujyun_KisoTanka _
            , ByRef dr_T110 As DataSet_Hyoujyun_KisoTanka.T110Row, L000 As Integer _
            , A000 As String) As Boolean
        Try
            If ds_Hyoujyun_KisoTanka.T110 Is Nothing Then
                Return Nothing
            End If
            ' Both L000 and A000 must match; dr_T110 receives the dataset's own row, so edits
            ' through it change the table.
            Dim rows = From r In ds_Hyoujyun_KisoTanka.T110 _
                Where r.L000_設計書No = L000 _
                    And r.A000_基礎単価標準ID = A000
            If rows.Count > 0 Then
                dr_T110 = rows(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Function deCompression_TankaFile(strPath As String, strTable As String) As Boolean
        Try
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
