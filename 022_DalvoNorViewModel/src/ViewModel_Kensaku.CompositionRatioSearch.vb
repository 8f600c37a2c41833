Option Strict Off
Option Explicit On

Imports DalvoNor.Model

Partial Public Class ViewModel_Kensaku

#Region "呼出トリガー_絞り込み_構成比　検索"
    ''' <summary>
    ''' Composition-ratio search: every B3K table of the package list (施工P_市場単価_一覧) whose
    ''' 施工パッケージ text has a row with the machine, labour, material and market-price ratios of
    ''' dic設定 (検索項目値1 to 4, compared as numbers) gets one entry in lst. A candidate code
    ''' (str候補) limits the search to that table. The T154 tables of 歩掛年月 (today when it is no
    ''' date) are read as 条件選択値検索 reads them. Returns False after logging any exception.
    ''' </summary>
    Public Function Yobidashi_Shiborikomi_構成比検索(ByRef dic設定 As Dictionary(Of String, Object),
                                              strM900 As String,
                                              lst As List(Of KensakuTaisyoMeisai_Model),
                                              str施工パッケージバージョン As String,
                                              str発注者 As String,
                                              str候補 As String) As Boolean
        Try
            Dim 構成比(3) As Decimal
            For i = 0 To 3
                If Not Decimal.TryParse(CStr(skDic.ValueGet(dic設定, "検索項目値" & (i + 1).ToString, "")), 構成比(i)) Then Return True
            Next
            Dim dateHokake As Date = DateTime.Now
            If IsDate(skDic.ValueGet(dic設定, "歩掛年月", "")) Then dateHokake = CDate(skDic.ValueGet(dic設定, "歩掛年月", ""))

            Dim dataManager_Hyoujyun = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
            Dim myDataset As DataSet_Hyoujyun = TryCast(Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
            dataManager_Hyoujyun.T154_FillBy_L000_D000_OVER_D001_UNDER_A004_OVER_A004_UNDER(myDataset, 0, dateHokake, dateHokake, "B3KZ", "B3K0", True)
            Dim dic標準単価 = 施工P_市場単価_一覧(str施工パッケージバージョン, str発注者, Nothing, dic設定)

            For Each dr_row As DataSet_Hyoujyun.T154Row In myDataset.T154
                If Not dr_row.A004_単価表標準ID.StartsWith("B3K") OrElse Not dic標準単価.ContainsKey(dr_row.A004_単価表標準ID) Then Continue For
                If Not String.IsNullOrEmpty(str候補) AndAlso dr_row.A004_単価表標準ID <> str候補 Then Continue For
                If dr_row.IsM900_M_予備1Null Then Continue For
                ' Rows are JyokenClass tab texts: machine ratio at column 35, labour 46, material
                ' 57 and market price 68.
                For Each str行 In Split(skData.PrmGet(dr_row.M900_M_予備1, "施工パッケージ"), vbCrLf)
                    Dim cols = Split(str行, vbTab)
                    If cols.Length <= 68 Then Continue For
                    Dim b一致 = True
                    Dim 列() As Integer = {35, 46, 57, 68}
                    For i = 0 To 3
                        Dim d As Decimal
                        If Not Decimal.TryParse(cols(列(i)).Replace("%", ""), d) OrElse d <> 構成比(i) Then
                            b一致 = False
                            Exit For
                        End If
                    Next
                    If b一致 Then
                        Dim obj As New KensakuTaisyoMeisai_Model
                        obj.L000 = CType(-1, String)
                        obj.L001 = CType(-1, String)
                        obj.L002 = CType(-1, String)
                        obj.ポイント = 1000
                        obj.歩掛年度 = dateHokake
                        obj.ユーザーID = dr_row.A004_単価表標準ID
                        obj.A001 = dr_row.A004_単価表標準ID
                        obj.予備2 = "構成比一致による"
                        lst.Add(obj)
                        Exit For
                    End If
                Next
            Next
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
#End Region

End Class
