''' <summary>
''' 階層（T000/U000）と明細（T040/U040）を結合した一覧（Row_U000_U040）
''' </summary>
Partial Public Class DataManager_Sekkeisyo

    ''' <summary>
    ''' L000 の階層を行順に並べ、同じ積算No・階層IDの明細がある行を一覧にする。L001 = -1 は全積算
    ''' </summary>
    Public Function GetList_T000_T040_L000_L001(ByVal ds_Sekkeisyo As DataSet_Sekkeisyo, ByRef lstU000_U040 As List(Of Row_U000_U040),
                                                ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            ' The T000 hierarchy table and T040 detail table go to Row_U000_U040.GetList, which
            ' fills lstU000_U040 and supplies the returned flag.
            Return Row_U000_U040.GetList(ds_Sekkeisyo.T000, ds_Sekkeisyo.T040, lstU000_U040, L000, L001)
        Catch ex As Exception
            ' Callers get an ApplicationException carrying only the original message; the original
            ' exception is not attached.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class

Partial Public Class DataManager_Sagyo

    ''' <summary>
    ''' L000 の階層を行順に並べ、同じ積算No・階層IDの明細がある行を一覧にする。L001 = -1 は全積算
    ''' </summary>
    Public Function GetList_U000_U040_L000_L001(ByVal ds_Sagyo As DataSet_Sagyo, ByRef lstU000_U040 As List(Of Row_U000_U040),
                                                ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
        Try
            ' The same GetList builds this list from the U000 and U040 tables, so both classes
            ' share one list-building path.
            Return Row_U000_U040.GetList(ds_Sagyo.U000, ds_Sagyo.U040, lstU000_U040, L000, L001)
        Catch ex As Exception
            ' The wrapping matches the 設計書 version above.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
