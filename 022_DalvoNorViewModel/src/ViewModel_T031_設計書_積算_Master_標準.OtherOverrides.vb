Imports System.ComponentModel
Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算_Master_標準
    Inherits ViewModel_T031_設計書_積算
    Implements INotifyPropertyChanged

#Region "Properyの変更"
    ' Like A035/A036, these write to the T131 row made active by 積算DatasetChange.
    Protected Overrides Sub PropertyChange_T031_A037_単価適用日(単価適用日 As Integer)
        ' The integer date is stored as text in a spare column, so the value 7 becomes "7" and is
        ' saved without range checks.
        active_DatasetRow_T131.A037_A_予備4 = 単価適用日.ToString
    End Sub

    Protected Overrides Sub PropertyChange_T031_A039_単価地区(単価地区 As String)
        ' This has no null check, so a Set call or 積算DatasetChange must have made a T131 row
        ' active before any of these single-argument writes run.
        active_DatasetRow_T131.A039_A_予備6 = 単価地区
    End Sub

    Protected Overrides Sub PropertyChange_T031_D000_歩掛年月日(歩掛年月日 As Date)
        active_DatasetRow_T131.D000_対象年月日 = 歩掛年月日
    End Sub

    Protected Overrides Sub PropertyChange_T031_M025_歩掛年月日_履歴(歩掛年月日_履歴 As String)
        active_DatasetRow_T131.M025_M_予備5 = 歩掛年月日_履歴
    End Sub

    Protected Overrides Sub PropertyChange_T031_A044_経費区分マスター_階層(L001 As Integer, セットする文字 As String)
        ' The row is looked up by 積算No within this master, not taken from the active row; an
        ' unknown L001 makes the write a silent no-op.
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.A044_A_予備11 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A006_経費区分マスター_区分(L001 As Integer, 経費区分マスター_区分 As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.A006_経費区分区分 = 経費区分マスター_区分
    End Sub

    Protected Overrides Sub PropertyChange_T031_A007_経費区分マスター_標準ユーザー(L001 As Integer, 経費区分マスター_標準ユーザー As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.A007_経費区分標準ユーザー = 経費区分マスター_標準ユーザー
    End Sub

    Protected Overrides Sub PropertyChange_T031_A008_経費区分マスター_タイプ(L001 As Integer, 経費区分マスター_タイプ As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.A008_経費区分Type = 経費区分マスター_タイプ
    End Sub

    Protected Overrides Sub PropertyChange_T031_A001_経費区分マスター_ID(L001 As Integer, 経費区分マスター_ID As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.A001_経費区分ID = 経費区分マスター_ID
    End Sub

    ''' <summary>
    ''' Unlike the L001-based setters, the three 経費区分 date and number writes ignore L001 and always
    ''' target the active row.
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_D001_経費区分マスター_対象年月日(対象年月日 As Date)
        active_DatasetRow_T131.D001_経費区分対象年月日 = 対象年月日
    End Sub

    Protected Overrides Sub PropertyChange_T031_D010_経費区分マスター_更新日(更新日 As Date)
        active_DatasetRow_T131.D010_経費区分更新日 = 更新日
    End Sub

    Protected Overrides Sub PropertyChange_T031_I050_経費区分マスター_更新番号(更新番号 As Integer)
        active_DatasetRow_T131.I050_経費区分更新番号 = 更新番号
    End Sub

    ''' <summary>
    ''' The master keeps the parameter string in M900_M_予備9 (SetInstance_from_DataSet reads it
    ''' from there).
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_M900(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L000_L001(L001)
        If dr IsNot Nothing Then dr.M900_M_予備9 = セットする文字
    End Sub

    ''' <summary>
    ''' The Null check comes first because reading a DBNull column through the typed accessor
    ''' throws; a null value is reported as "".
    ''' </summary>
    Protected Overrides Function getM900() As String
        If active_DatasetRow_T131.IsM900_M_予備9Null Then Return ""
        Return active_DatasetRow_T131.M900_M_予備9
    End Function

    Protected Overrides Sub PropertyChange_T031_単価詳細設定_基礎01_20(単価詳細設定_基礎01_20 As Dictionary(Of Integer, String))
        For i = 1 To 20
            ' Column names are built from the index: i = 1 gives "M100_基礎単価01位", and i = 20 gives
            ' "M119_基礎単価20位". Missing keys clear the column to "", and keys outside 1 to 20 are
            ' ignored.
            active_DatasetRow_T131(String.Format("M{0}_基礎単価{1:00}位", 99 + i, i)) = If(単価詳細設定_基礎01_20.ContainsKey(i), 単価詳細設定_基礎01_20(i), "")
        Next
    End Sub

    Protected Overrides Sub PropertyChange_T031_単価詳細設定_損料01_10(単価詳細設定_損料01_10 As Dictionary(Of Integer, String))
        For i = 1 To 10
            ' Here i = 1 gives "M150_損料単価01位" and i = 10 gives "M159_損料単価10位", with the same rules
            ' for missing and out-of-range keys.
            active_DatasetRow_T131(String.Format("M{0}_損料単価{1:00}位", 149 + i, i)) = If(単価詳細設定_損料01_10.ContainsKey(i), 単価詳細設定_損料01_10(i), "")
        Next
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' Writes the standard calculation-settings master (T131), then the user one (T231) when a
    ''' user row was edited.
    ''' </summary>
    Public Overrides Function save_DataSet() As Boolean
        ' A failed standard-master update returns at once, so the user table is never written
        ' after a T131 failure.
        If Not _dm_Hyojun.T131_Update(_dsHyojun) Then Return False
        ' The user row is set only by SetT031_設計書_積算Fromユーザー計算設定マスタ; without it, saving T131 alone
        ' counts as success.
        If active_DatasetRow_U231 Is Nothing Then Return True
        ' The user dataset is shared through the application-wide Properties, and TryCast gives
        ' Nothing if the key holds another type.
        Dim dsUser = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DataSet_User)
        ' A fresh data manager is created for each save, and its T231 update result becomes the
        ' method's result.
        Return New DataManager_User(Global_Variable.CS_User).T231_Update(dsUser)
    End Function
#End Region

#Region "設計書だけのもの"
    ' A calculation-settings master has no lines (T000/T040-T043), no code replacements (T041)
    ' and no multi-document records: there is nothing to do, and nothing fails.
    Protected Overrides Function T041_コード置き換え_Check() As String
        ' A fixed marker string is returned here instead of a check result.
        Return "T041無し"
    End Function
    Protected Overrides Sub T041_コード置き換え_Delete()
    End Sub
    Protected Overrides Sub T041_コード置き換え_Insert(連番 As Integer, 置き換え元 As String, 置き換え先 As String, M900_計算設定マスター_ID As String, M900_計算設定マスター_更新日 As Date)
    End Sub
    ''' <summary>
    ''' These overrides do no work and report success, so base-class flows that test the Boolean
    ''' carry on for this master type.
    ''' </summary>
    Friend Overrides Function copy_積算_複数設計書レコード(コピー元積算No As Integer, コピー先積算No As Integer) As Boolean
        Return True
    End Function
    Friend Overrides Function delete_積算_複数設計書レコード(削除積算No As Integer) As Boolean
        Return True
    End Function
    Public Overrides Function insert_複数設計書レコード(追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Return True
    End Function
    Protected Overrides Function insert_複数設計書レコード_040(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Return True
    End Function
    Protected Overrides Function insert_複数設計書レコード_000(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Return True
    End Function
    Protected Overrides Function insert_複数設計書レコード_042(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Return True
    End Function
    Protected Overrides Function insert_複数設計書レコード_043(int追加対象L001 As Integer, 追加_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Return True
    End Function
    Public Overrides Function delete_複数設計書レコード(複数設計書No_以降削除 As Integer) As Boolean
        Return True
    End Function
    Public Overrides Function update_複数設計書レコード(更新_複数設計書No As Integer, row複数設計書 As Row_複数設計書) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' No recalculation flag is written here, yet the call still reports success.
    ''' </summary>
    Public Overrides Function Update_再計算フラグ(更新対象積算No As Integer) As Boolean
        Return True
    End Function
#End Region

End Class
