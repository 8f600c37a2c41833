' Provides the view-model for the orderer master screen, taking shared datasets, loggers and
' settings from the application's property bag in the constructor and building data managers from
' connection strings on the shared variable object. The level-lookup methods fill the cached
' standard and user level tables for design number 2 only when no such rows are loaded yet, so
' repeated calls reuse the cache. Change tracking on the orderer collection is switched on or off
' by attaching or detaching its two item and collection event handlers.
Imports System.IO
Imports System.Data.SqlTypes
Imports System.Windows


Imports FenleTra.Common
Imports FenleTra.WPF
Imports FenleTra.WPF.Controls
Imports FenleTra.WPF.Collections
Imports FenleTra.ViewModel

Imports DalvoNor.ViewModel.Utility
Imports DalvoNor.Model
Imports GrapeCity.Windows.SpreadGrid

Partial Public Class ViewModel_Haccyuusya

    Private Global_Protect As SkProtection.SkProtection.SkProtection_GI
    Protected Global_Variable As Global_Variable
    Private _dsHyoujyun As DataSet_Hyoujyun
    Private _dm_Hyoujyun As DataManager_Hyoujyun
    Protected _SQLdm_Hyoujyun As SQLServerManager_Hyoujyun
    Private _dsUser As DataSet_User
    Private _dm_User As DataManager_User
    Private _T130xmlStream As New IO.MemoryStream
    Private _T131xmlStream As New IO.MemoryStream
    Private _T230xmlStream As New IO.MemoryStream
    Private _T231xmlStream As New IO.MemoryStream

    Private myEventlog As FenleTra.Common.SkLog.SKEventLog
    Private myFilelog As FenleTra.Common.SkLog.SKFileLog

    Private Global_CultureInfo As System.Globalization.CultureInfo

    ''' <summary>
    ''' Item edits and finished collection changes on this list reach the view-model only while 変更機能
    ''' has attached the handlers.
    ''' </summary>
    Public WithEvents _clt発注者マスター As New ItemPropertyChangedObservableCollection(Of row_HaccyuusyaMaster)
    Private _clt発注者マスター_編集前 As ItemPropertyChangedObservableCollection(Of row_HaccyuusyaMaster)

    Public Sub New()
        ' TryCast leaves a field Nothing when the property is absent or of another type, whereas
        ' the CType for "dataset_user" throws instead.
        Me.Global_Protect = TryCast(Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)
        Me.Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)
        Me._dsHyoujyun = TryCast(Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
        ' Global_Variable must already be resolved here, because its connection strings are read
        ' immediately to build both data managers.
        Me._dm_Hyoujyun = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
        Me._SQLdm_Hyoujyun = New SQLServerManager_Hyoujyun
        Me._dsUser = CType(Application.Current.Properties("dataset_user"), DataSet_User)
        Me._dm_User = New DataManager_User(Global_Variable.CS_User)

        myEventlog = TryCast(Application.Current.Properties("eventlog"), SkLog.SKEventLog)
        myFilelog = TryCast(Application.Current.Properties("filelog"), SkLog.SKFileLog)

        Global_CultureInfo = TryCast(Application.Current.Properties("ci"), System.Globalization.CultureInfo)

    End Sub

    Protected blnデバッグ As Boolean = False

    Private _変更中 As Boolean = False


    Public Function 変更機能(ON_OFF As Boolean) As Boolean

        ' Removing each handler before adding it keeps exactly one subscription, so calling with
        ' True twice does not make every event run twice.
        If ON_OFF Then
            RemoveHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged
            AddHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged

            RemoveHandler _clt発注者マスター.CollectionChangedEnded, AddressOf _HaccyuusyaMaster_CollectionChangedEnded
            AddHandler _clt発注者マスター.CollectionChangedEnded, AddressOf _HaccyuusyaMaster_CollectionChangedEnded
        Else
            RemoveHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged
            RemoveHandler _clt発注者マスター.CollectionChangedEnded, AddressOf _HaccyuusyaMaster_CollectionChangedEnded
        End If

    End Function


    Public Function Fill_Kaisou() As Boolean

        ' Any T146 row already carrying design number 2 counts as loaded, and the fill is skipped
        ' with True.
        With _dsHyoujyun.T146.Where(Function(c) c.L000_設計書No = 2)
            If .Count < 1 Then
                ' The string "SQL" selects the SQL Server manager, and any other DataAccess value
                ' falls back to the standard data manager.
                If Global_Variable.DataAccess = "SQL" Then
                    Return _SQLdm_Hyoujyun.T146_Fill_L000(_dsHyoujyun, 2)
                Else
                    Return _dm_Hyoujyun.T146_Fill_L000(_dsHyoujyun, 2)
                End If
            Else
                Return True
            End If
        End With

    End Function

    Public Function Fill_UserKaisou() As Boolean

        With _dsUser.T246.Where(Function(c) c.L000_設計書No = 2)
            If .Count < 1 Then
                ' User levels are always filled through the user data manager, whatever the
                ' DataAccess setting.
                Return _dm_User.T246_Fill_L000(_dsUser, 2)
            Else
                Return True
            End If
        End With

    End Function


    Public Function get親階層名(階層ID As Integer) As String
        Try

            ' Takes the first T146 row whose parent number equals the given ID, read from the
            ' application-wide dataset rather than the field.
            Dim _T146row = (From c As DataSet_Hyoujyun.T146Row In CType(Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun).T146
                            Where c.L002_親No = 階層ID).FirstOrDefault

            If _T146row IsNot Nothing Then
                ' When that parent number is 7, the row's level name is the result; otherwise the
                ' lookup repeats with that parent number.
                If _T146row.L002_親No = 7 Then
                    Return _T146row.M010_階層名
                Else
                    Return get親階層名(_T146row.L002_親No)
                End If
            End If

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        ' An empty string is returned both when no row matches and after an exception has been
        ' written to the event and file logs.
        Return ""

    End Function

End Class
