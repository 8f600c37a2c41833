Imports DalvoNor.Model.DataSet_HyoujyunTableAdapters

Partial Public Class DataManager_Hyoujyun

    Public Function T130_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim taT130 As New T130TableAdapter
            taT130.Connection.ConnectionString = _strConnectionString
            ' Sends only T130's pending inserts, updates and deletes; other tables in the dataset
            ' keep their changes.
            taT130.Update(ds_Hyoujyun.T130)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T130 を保存してから T131 を保存する（T131_Update）
    ''' </summary>
    Public Function T130_T131_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        ' T130_Update returns True or throws, so T131_Update is skipped only by an exception, and
        ' nothing here undoes T130 rows already saved.
        Return T130_Update(ds_Hyoujyun) AndAlso T131_Update(ds_Hyoujyun)
    End Function

End Class
