' Loads crew usage coefficients for one work-rate date and exposes them as lookups keyed by crew
' type, working hours and coefficient rank. GetList_Row_T121_船舶船員供用係数 merges standard T121 rows
' and user T221 rows into one list, sorts it and fills three dictionaries that the Get methods and
' the 列 properties read. It then calls Load分類 to build the crew-type name table from T116. Both
' loads cache on the last date they used, so repeat calls for the same date do not query again.
' The Get methods expect the dictionaries to exist already, which happens only after the first
' GetList call.
Imports System.ComponentModel
Imports FenleTra
Imports DalvoNor.Model

Public Class ViewModel_T121_船舶船員供用係数
    ''' <summary>
    ''' TryCast leaves these fields Nothing when the application property is missing or has a
    ''' different type.
    ''' </summary>
    Protected myEventlog As FenleTra.Common.SkLog.SKEventLog = TryCast(System.Windows.Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
    Protected myFilelog As FenleTra.Common.SkLog.SKFileLog = TryCast(System.Windows.Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
    Protected Global_Variable As Model.Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Model.Global_Variable)

    Private _dsHyojun As Model.DataSet_Hyoujyun

    ''' <summary>
    ''' Shares the application-wide user dataset; GetList creates a private one only when this is
    ''' Nothing.
    ''' </summary>
    Private _dsUser As Model.DataSet_User = TryCast(System.Windows.Application.Current.Properties("dataset_user"), Model.DataSet_User)

    Private _lstRow_T121_船舶船員供用係数 As List(Of Model.Row_T121_船舶船員供用係数)

    Private _dm_Hyojun As DataManager_Hyoujyun
    Private _dm_User As DataManager_User

    'それぞれの条件で 最後に取得した物を控えておく
    Private _dt歩掛 As Date = New Date(1900, 1, 1)

    Private _dt歩掛_種類 As Date = New Date(1900, 1, 1)

    Private _dic供用係数 As Dictionary(Of String, Single?)
    Private _dic船員種類 As Dictionary(Of String, Integer)
    Private _dic就労時間 As Dictionary(Of String, Single)
    Private _lst船員種類 As List(Of Integer)
    Private _lst就労時間 As List(Of Single)
    Private _dic分類 As Dictionary(Of Integer, String)

    ''' <summary>
    ''' Counts the distinct crew-type/working-hours combinations found by the last load, or 0 before
    ''' any load.
    ''' </summary>
    Public ReadOnly Property 列Count As Integer
        Get
            If _dic船員種類 Is Nothing Then
                Return 0
            End If
            Return _dic船員種類.Count
        End Get
    End Property

    Public ReadOnly Property 列Keys As List(Of String)
        Get
            If _dic船員種類 Is Nothing Then
                Return New List(Of String)
            End If
            ' Each key has the form "種類{type}_就業時間{hours}" and is the strKey that Get供用係数 expects.
            Return _dic船員種類.Keys.ToList
        End Get
    End Property

    Public Function Get船員種類(strKey As String) As Integer
        If _dic船員種類.ContainsKey(strKey) Then
            Return _dic船員種類(strKey)
        Else
            ' -1 marks an unknown key, and Get就業時間 uses -2 for the same purpose.
            Return -1
        End If
    End Function

    Public Function Get船員種類名(int種類 As Integer) As String
        If _dic分類 Is Nothing Then
            ' With no name available, the number is converted to text, so 3 becomes "3".
            Return int種類
        Else
            If _dic分類.ContainsKey(int種類) Then
                Return _dic分類(int種類)
            Else
                Return int種類
            End If
        End If
    End Function

    Public Function Get就業時間(strKey As String) As Single
        If _dic就労時間.ContainsKey(strKey) Then
            Return _dic就労時間(strKey)
        Else
            Return -2
        End If
    End Function

    Public Function Get供用係数(ランク As Integer, strKey As String) As Single?
        ' Prefixes the rank to rebuild the GetList key: rank 2 with "種類3_就業時間8" looks up
        ' "ランク2_種類3_就業時間8".
        If _dic供用係数.ContainsKey("ランク" & ランク & "_" & strKey) Then
            Return _dic供用係数("ランク" & ランク & "_" & strKey)
        Else
            ' Returns a null Single? when the key is missing, which differs from a stored
            ' coefficient of zero.
            Return Nothing
        End If
    End Function

    Public ReadOnly Property LoadError As Boolean
        Get
            Return _LoadError
        End Get
    End Property
#Region "船員分類読込み"

    Public Function Load分類(dt歩掛 As Date) As Boolean

        Try
            If _dm_Hyojun Is Nothing Then
                _dm_Hyojun = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
            End If
            If _dsHyojun Is Nothing Then
                _dsHyojun = New DataSet_Hyoujyun
            End If
            If _dic分類 Is Nothing Then
                _dic分類 = New Dictionary(Of Integer, String)
            Else
                ' Returns early only when the table already exists and was built for the same
                ' date.
                If _dt歩掛_種類 = dt歩掛 Then
                    Return True
                End If
            End If
            ' Queries T116 when the dataset is empty or its first row has a nonzero L004;
            ' otherwise the rows already loaded are reused.
            If _dsHyojun.T116.Count <= 0 OrElse _dsHyojun.T116(0).L004_0階層1明細 <> 0 Then 'Ｌ４が０なら大 処理中 or 処理済み
                Dim bln成功 = _dm_Hyojun.T116_Fill_L000_L004_AND_UNDER_D000_AND_ORVER_D001(_dsHyojun, 0, 0, dt歩掛, dt歩掛)
                If bln成功 = False Then
                    Return False
                End If
            End If

            _dic分類.Clear()
            ' Key 0 is a fixed "not specified" entry ahead of the loaded names.
            _dic分類.Add(0, "指定しない")
            For Each row As DataSet_Hyoujyun.T116Row In _dsHyojun.T116
                If row.IsL002_親NoNull = False Then
                    ' Only children of parent number 8 become crew-type names, keyed by their
                    ' count number.
                    If row.L002_親No = 8 Then
                        If row.IsM010_階層名_機械運転明細50Byte以内Null = False Then
                            _dic分類.Add(row.L001_カウントNo, row.M010_階層名_機械運転明細50Byte以内)
                        End If
                    End If
                End If
            Next
            _dt歩掛_種類 = dt歩掛
            Return True

        Catch ex As Exception
            ' Rethrows, so the caller's handler logs the error.
            Throw
        End Try
    End Function
#End Region
    ''' <summary>
    ''' 船員供用係数を取得（並び変換）のみ
    ''' </summary>
    ''' <param name="dt歩掛"></param>
    ''' <returns></returns>
    Public Function GetList_Row_T121_船舶船員供用係数(dt歩掛 As Date) As Boolean

        Try

            ' Dates before 2000, such as the 1900 initial value, are replaced with 2013-04-01.
            If dt歩掛 < New Date(2000, 1, 1) Then
                dt歩掛 = New Date(2013, 4, 1)
            End If

            If _dic供用係数 Is Nothing Then
                _dic就労時間 = New Dictionary(Of String, Single)
                _dic船員種類 = New Dictionary(Of String, Integer)
                _dic供用係数 = New Dictionary(Of String, Single?)
                _lst船員種類 = New List(Of Integer)
                _lst就労時間 = New List(Of Single)
            Else
                ' An empty coefficient table is always reloaded, even when the date matches the
                ' last one.
                If _dic供用係数.Count <> 0 Then
                    If _dt歩掛 = dt歩掛 Then
                        Return True
                    Else
                        _dic供用係数.Clear()
                        _dic船員種類.Clear()
                        _dic就労時間.Clear()
                    End If
                End If
            End If

            If _lstRow_T121_船舶船員供用係数 Is Nothing Then
                _lstRow_T121_船舶船員供用係数 = New List(Of Row_T121_船舶船員供用係数)
            Else
                _lstRow_T121_船舶船員供用係数.Clear()
            End If

            If _dm_Hyojun Is Nothing Then
                _dm_Hyojun = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
            End If
            If _dsHyojun Is Nothing Then
                _dsHyojun = New DataSet_Hyoujyun
            End If

            _dm_Hyojun.T121_Fill_L000_AND_UNDER_D000_AND_OVER_D001(_dsHyojun, 0, dt歩掛, dt歩掛)
            For Each rowT121 As DataSet_Hyoujyun.T121Row In _dsHyojun.T121
                Dim row = New Row_T121_船舶船員供用係数(rowT121)
                _lstRow_T121_船舶船員供用係数.Add(row)
            Next

            If _dm_User Is Nothing Then
                _dm_User = New DataManager_User(Global_Variable.CS_User)
            End If
            If _dsUser Is Nothing Then
                _dsUser = New DataSet_User
            End If

            _dm_User.T221_Fill_L000_AND_UNDER_D000_AND_OVER_D001(_dsUser, 0, dt歩掛, dt歩掛)
            For Each rowT221 In _dsUser.T221
                Dim row = New Row_T121_船舶船員供用係数(rowT221)
                _lstRow_T121_船舶船員供用係数.Add(row)
            Next

            Dim str船員ランク歩掛 As String
            Dim str船員歩掛 As String
            ' The rows are ordered by working hours, then by crew type, so rows with 6 hours come
            ' before rows with 8. Standard rows were added before user rows, and LINQ sorting is
            ' stable, so that order holds within equal keys.
            For Each row In From aaa As Row_T121_船舶船員供用係数 In _lstRow_T121_船舶船員供用係数
                                  Order By aaa.S000_就業時間, aaa.L002_船員の種類
                str船員ランク歩掛 = String.Format("ランク{0}_種類{1}_就業時間{2}", row.L001_係数ランク, row.L002_船員の種類, row.S000_就業時間)
                str船員歩掛 = String.Format("種類{0}_就業時間{1}", row.L002_船員の種類, row.S000_就業時間)
                ' For a repeated rank/type/hours key, the first value stays unless a later row has
                ' HyoujyunUser "Z", which overwrites it.
                If _dic供用係数.ContainsKey(str船員ランク歩掛) Then
                    If row.HyoujyunUser = "Z" Then
                        _dic供用係数(str船員ランク歩掛) = row.S010_船舶_船員供用係数
                    End If
                Else
                    _dic供用係数.Add(str船員ランク歩掛, row.S010_船舶_船員供用係数)
                End If
                If _dic船員種類.ContainsKey(str船員歩掛) = False Then
                    _dic船員種類.Add(str船員歩掛, row.L002_船員の種類)

                End If
                If _dic就労時間.ContainsKey(str船員歩掛) = False Then
                    _dic就労時間.Add(str船員歩掛, row.S000_就業時間)
                End If

            Next

            ' Any exception from the name load reaches the Catch below.
            Load分類(dt歩掛)

            _dt歩掛 = dt歩掛

            ' An empty result still returns True and only sets LoadError, so callers must check
            ' both.
            If _dic供用係数.Count = 0 Then
                _LoadError = True
            Else
                _LoadError = False
            End If
            Return True
        Catch ex As Exception
            ' Errors go to both the event log and the file log, and then the method returns False.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Set after each successful GetList run and read through the LoadError property.
    ''' </summary>
    Protected _LoadError As Boolean

End Class
