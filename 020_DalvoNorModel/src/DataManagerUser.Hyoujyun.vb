' Loads table T130 of a DataSet_Hyoujyun through its generated table adapter, after pointing the
' adapter at the connection string given to the constructor; any failure surfaces as an
' ApplicationException carrying only the original message.
Imports FenleTra.Common
Imports System.IO.Compression

Public Class DataManager_HyoujyunUser
    Inherits DataManager_Base

    ''' <summary>
    ''' DataManager_HyoujyunUser クラスのインスタンスを生成します
    ''' </summary>
    Public Sub New(strConnectionString As String)
        _strConnectionString = strConnectionString
    End Sub

    Public Function T130_Fill(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim da_T130 As New DataSet_HyoujyunTableAdapters.T130TableAdapter
            da_T130.Connection.ConnectionString = _strConnectionString
            da_T130.Fill(ds_Hyoujyun.T130)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
