Partial Public Class DataManager_Hyoujyun
    Inherits DataManager_Base

    ''' <summary>
    ''' 部品表マスタ2
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <returns></returns>
    Public Function T154_Fill_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun,
                                                              L000 As Integer, A004 As String, D000 As Date, D001 As Date) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_L000_A004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T154, L000, A004, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 部品表マスタ2
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <returns></returns>
    Public Function T154_Update(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.Update(ds_Hyoujyun.T154)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 部品表外注先
    ''' </summary>
    ''' <returns></returns>
    Public Function T156_Fill(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T156TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.Fill(ds_Hyoujyun.T156)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 部品表外注先
    ''' </summary>
    Public Function T156_FillBy_L000_L004(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, L004 As Integer,
                                        ClearBeforeFill As Boolean) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T156TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.ClearBeforeFill = ClearBeforeFill
            dt.FillBy_L000_L004(ds_Hyoujyun.T156, L000, L004)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 部品表外注先
    ''' </summary >
    Public Function T156_FillBy_L000_L002_L004(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, L002 As Integer,
                                               L004 As Integer, ClearBeforeFill As Boolean) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T156TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.ClearBeforeFill = ClearBeforeFill
            dt.FillBy_L000_L002_L004(ds_Hyoujyun.T156, L000, L002, L004)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 部品表外注先
    ''' </summary >
    Public Function T156_FillBy_L000_L001_D000_D001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, L001 As Integer,
                                            D000 As Date, D001 As Date, ClearBeforeFill As Boolean) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T156TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.ClearBeforeFill = ClearBeforeFill
            dt.FillBy_L000_L001_D000_D001(ds_Hyoujyun.T156, L000, L001, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 部品表マスタ2
    ''' </summary >
    Public Function T154_FillBy_L000_A004(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.ClearBeforeFill = ClearBeforeFill
            dt.FillBy_L000_A004(ds_Hyoujyun.T154, L000, A004)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 部品表マスタ2
    ''' </summary>
    Public Function T154_FillBy_L000_D000_OVER_D001_UNDER_A004(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, D000 As Date, D001 As Date, A004 As String, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.ClearBeforeFill = ClearBeforeFill
            dt.FillBy_L000_D000_OVER_D001_UNDER_A004(ds_Hyoujyun.T154, L000, D000, D001, A004)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準部品表 マスタ1ー3
    ''' </summary>
    ''' <returns></returns>
    Public Function T164_Fill_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, D000 As Date, D001 As Date) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T164TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T164, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準部品表 マスタ1
    ''' </summary>
    ''' <returns></returns>
    Public Function T164_Fill(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T164TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.Fill(ds_Hyoujyun.T164)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準部品表伺い 商品マスタ4
    ''' </summary>
    ''' <returns></returns>
    Public Function T166_Fill(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T166TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.Fill(ds_Hyoujyun.T166)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準部品表 商品マスタ4
    ''' </summary>
    ''' <returns></returns>
    Public Function T166_Fill_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer,
                                                                      L004 As Integer, D000 As Date, D001 As Date) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T166TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T166, L000, L004, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 工順マスタ2
    ''' The parameter names are the callers': L000_OVER is the L000 looked for, L001_UNDER the lowest L001
    ''' and M010_NOTNULL the highest (rows with an M010 only).
    ''' </summary>
    ''' <returns></returns>
    Public Function T176_FillBy_L000_OVER_L001_AND_UNDER_L001_AND_M010_NOTNULL(ds_Hyoujyun As DataSet_Hyoujyun, L000_OVER As Integer, L001_UNDER As Integer, M010_NOTNULL As Integer) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T176TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_L000_OVER_L001_AND_UNDER_L001_AND_M010_NOTNULL(ds_Hyoujyun.T176, L000_OVER, L001_UNDER, M010_NOTNULL)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準工数マスタ
    ''' </summary >
    Public Function T180_FillBy_L000(ByRef ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T180TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_L000(ds_Hyoujyun.T180, L000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準工数マスタ
    ''' </summary >
    Public Function T180_FillBy_UNDER_L000_AND_ORVER_L000(ByRef ds_Hyoujyun As DataSet_Hyoujyun, UNDER_L000 As Integer, ORVER_L000 As Integer) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T180TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_UNDER_L000_AND_ORVER_L000(ds_Hyoujyun.T180, UNDER_L000, ORVER_L000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準工数マスタ
    ''' </summary>
    ''' <returns></returns>
    Public Function T180_Fill_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, D000 As Date, D001 As Date) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T180TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T180, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準工数[A093]マスタ
    ''' </summary>
    ''' <returns></returns>
    Public Function T181_Fill_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, D000 As Date, D001 As Date) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T181TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T181, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 作業区マスタ
    ''' </summary>
    ''' <returns></returns>
    Public Function T184_Fill_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, D000 As Date, D001 As Date) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T184TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_UNDER_D000_AND_ORVER_D001(ds_Hyoujyun.T184, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準人員配置伺いマスタ
    ''' </summary >
    Public Function T122_Fill_L000_AND_UNDER_DOOO_AND_OVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer,
                                           D000 As Date, D001 As Date) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T122TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_L000_AND_UNDER_D000_AND_OVER_D001(ds_Hyoujyun.T122, L000, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準人員配置伺いマスタ
    ''' </summary >
    Public Function T121_Fill_L000_AND_UNDER_D000_AND_OVER_D001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer,
                                    D000 As Date, D001 As Date) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T121TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_L000_AND_UNDER_D000_AND_OVER_D001(ds_Hyoujyun.T121, L000, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準工数（N) マスタ1
    ''' </summary>
    ''' <returns></returns>
    Public Function T182_Fill(ByRef ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T182TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.Fill(ds_Hyoujyun.T182)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準工数（N) マスタ1
    ''' </summary>
    ''' <returns></returns>
    Public Function T182_Fill_key(ByRef ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, A000 As String, I000 As Integer, A001 As String, L001 As Integer) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T182TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_Key(ds_Hyoujyun.T182, L000, A000, CShort(I000), A001, L001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準工数（N) マスタ1
    ''' </summary>
    ''' <returns></returns>
    Public Function T182_FillBy_L000(ByRef ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T182TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_L000(ds_Hyoujyun.T182, L000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 標準工数（N) マスタ1
    ''' </summary>
    ''' <returns></returns>
    Public Function T182_FillBy_UNDER_L000_AND_ORVER_L000(ByRef ds_Hyoujyun As DataSet_Hyoujyun,
                                               UNDER_L000 As Integer, ORVER_L000 As Integer) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T182TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_UNDER_L000_AND_ORVER_L000(ds_Hyoujyun.T182, UNDER_L000, ORVER_L000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 作業区マスタ
    ''' </summary>
    ''' <returns></returns>
    Public Function T184_Fill(ByRef ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T184TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.Fill(ds_Hyoujyun.T184)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 作業区マスタ
    ''' </summary>
    ''' <returns></returns>
    Public Function T184_Fill_Key(ByRef ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, A000 As String) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T184TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_Key(ds_Hyoujyun.T184, L000, A000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    '================================================================
    '標準部品表マスタ2
    '2014/？？/？？文字列変換係数対応
    '================================================================
    '標準部品表マスタ2
    ''' <summary>
    ''' 標準部品表マスタ2
    ''' </summary>
    ''' <param name="ds_Hyoujyun"></param>
    ''' <param name="L000"></param>
    ''' <param name="A004"></param>
    ''' <param name="M900_0"></param>
    ''' <returns></returns>
    Public Function T154_FillBy_L000_A004_LIKE_M900_LIKE_M900_LIKE_M900_LIKE_M900_LIKEOVER_L001_AND_UNDER_L001(ds_Hyoujyun As DataSet_Hyoujyun, L000 As Integer, A004 As String, M900_0 As String, M900_1 As String, M900_2 As String, M900_3 As String, M900_4 As String, D000 As Date, D001 As Date) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T154TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.FillBy_L000_A004_LIKE_M900_LIKE_M900_LIKE_M900_LIKE_M900_LIKE_OVER_L001_AND_UNDER_L001(ds_Hyoujyun.T154, L000, A004, M900_0, M900_1, M900_2, M900_3, M900_4, D000, D001)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 標準工順マスタ（自社）
    ''' </summary>
    ''' <returns></returns>
    Public Function T116_Update(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T116TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.Update(ds_Hyoujyun.T116)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 標準外製部品表 マスタ1-2
    ''' </summary>
    ''' <returns></returns>
    Public Function T146_Update(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T146TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.Update(ds_Hyoujyun.T146)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 部品表外注先
    ''' </summary>
    ''' <returns></returns>
    Public Function T156_Update(ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim dt As New DataSet_HyoujyunTableAdapters.T156TableAdapter
            dt.Connection.ConnectionString = _strConnectionString
            dt.Update(ds_Hyoujyun.T156)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
End Class
