' Builds the list of 積算 rows for one 設計書 from the shared Hyoujyun dataset, and reacts to edits on
' the row that is currently active. SetInstance_from_DataSet asks DataManager_Hyoujyun for the
' T131 rows of the 設計書 number. It turns each row whose L001_積算No is zero or negative into a
' Row_T031_設計書_積算 and adds it to the inherited lstT031_設計書_積算. The SetT031_設計書_積算From計算設定マスタ
' override records the active master and row and subscribes to that row's PropertyChanged.
' T031_PropertChanged then uses that stored state to pick the T031 or T231 check routine.
Option Explicit On
Imports System.ComponentModel
Imports DalvoNor.Model
Imports FenleTra.WPF
Imports FenleTra.Common


Partial Public Class ViewModel_T031_設計書_積算_Master_標準
    Inherits ViewModel_T031_設計書_積算

    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Built when the object is constructed, from the connection setting held in
    ''' Global_Variable.CS_Hyoujyun; SetInstance_from_DataSet uses it for the T131 query.
    ''' </summary>
    Dim _dm_Hyojun As New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
    ''' <summary>
    ''' Read from the WPF application's Properties bag under the key "dataset_hyoujyun", so a
    ''' running WPF Application is needed at construction. TryCast yields Nothing if the entry is
    ''' missing or holds another type.
    ''' </summary>
    Dim _dsHyojun As DataSet_Hyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
    ''' <summary>
    ''' Set only by the SetT031_設計書_積算From計算設定マスタ override; while it is Nothing, T031_PropertChanged
    ''' does nothing.
    ''' </summary>
    Protected _active計算設定マスタ As Row_KeisanSetteiMaster
    Private active_DatasetRow_T131 As DataSet_Hyoujyun.T131Row
    Private active_DatasetRow_U231 As DataSet_User.T231Row

    ''' <summary>
    ''' The number is stored as a string and parsed back in SetInstance_from_DataSet, e.g. New(1234)
    ''' stores "1234", which later parses to 1234.
    ''' </summary>
    Public Sub New(arg設計書No As Integer)

        設計書No = CStr(arg設計書No)

    End Sub

    ''' <summary>
    ''' Raised through OnPropertyChanged to meet INotifyPropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub OnPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    ''' <summary>
    ''' Returns True without loading anything; the rows are read from _dsHyojun in
    ''' SetInstance_from_DataSet instead.
    ''' </summary>
    Protected Overrides Function Fill_DataSet() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Returns True when lstT031_設計書_積算 holds at least one row after loading. The count includes
    ''' any entries already in the inherited list, so existing content also yields True.
    ''' </summary>
    Protected Overrides Function SetInstance_from_DataSet() As Boolean
        Dim lstt131 As New List(Of DataSet_Hyoujyun.T131Row)
        Dim int設計書No As Integer

        ' A 設計書No that is not an integer ends the load at once with False, before any query.
        If Integer.TryParse(Me.設計書No, int設計書No) = False Then
            Return False
        End If

        ' If GetList_T131_L000 returns False, no rows are built and the result depends only on the
        ' current list count.
        If _dm_Hyojun.GetList_T131_L000(_dsHyojun, lstt131, int設計書No) = True Then
            For Each rowT131 In lstt131

                Dim rowT031_設計書_積算 As Row_T031_設計書_積算
                Dim sData As ObraNex.DalviLin


                ' Only rows whose L001_積算No is zero or negative are converted; all others are
                ' skipped silently.
                If rowT131.L001_積算No <= 0 Then    'Ａ層の項目
                    Try
                        rowT031_設計書_積算 = New Row_T031_設計書_積算

                        ' The source 積算 number becomes the row's T031 積算ID unchanged.
                        rowT031_設計書_積算.T031_L001_積算ID = rowT131.L001_積算No
                        '階層発注者マスタ
                        If Not rowT131.IsA035_A_予備2Null AndAlso rowT131.A035_A_予備2.Length > 3 Then
                            rowT031_設計書_積算.T031_A035_発注者マスター_階層標準ユーザー = rowT131.A035_A_予備2.Substring(1, 1)
                            rowT031_設計書_積算.T031_A035_発注者マスター_階層ID = rowT131.A035_A_予備2.Substring(3)
                        End If
                        '発注者マスタ
                        If Not rowT131.IsA036_A_予備3Null AndAlso rowT131.A036_A_予備3.Length > 3 Then
                            rowT031_設計書_積算.T031_A036_発注者マスター_標準ユーザー = rowT131.A036_A_予備3.Substring(1, 1)
                            rowT031_設計書_積算.T031_A036_発注者マスター_ID = rowT131.A036_A_予備3.Substring(3)
                        End If
                        '計算設定マスタ
                        If Not rowT131.IsA042_A_予備9Null AndAlso rowT131.A042_A_予備9.Length > 3 Then
                            rowT031_設計書_積算.T031_A042_計算設定マスター_標準ユーザー = rowT131.A042_A_予備9.Substring(1, 1)
                            rowT031_設計書_積算.T031_A042_計算設定マスター_ID = rowT131.A042_A_予備9.Substring(3)
                        End If
                        ' Copied as is, with no length check.
                        If Not rowT131.IsA043_A_予備10Null Then
                            rowT031_設計書_積算.T031_A043_計算設定マスター_キーワード = rowT131.A043_A_予備10
                        End If
                        'データセット名：M900_計算設定標準マスタ
                        If Not rowT131.IsM900_M_予備9Null Then
                            ' A new DalviLin is made for each row. PrmGet is then called with the
                            ' raw M900 text and a key name to pull out individual settings.
                            sData = New ObraNex.DalviLin
                            rowT031_設計書_積算.T031_M900_施工パッケージ設定 = sData.PrmGet(rowT131.M900_M_予備9, "施工パッケージ設定")
                            rowT031_設計書_積算.T031_M900_週休補正区分 = sData.PrmGet(rowT131.M900_M_予備9, "週休補正区分")

                            ' Receives the whole M900 text rather than a single extracted value.
                            rowT031_設計書_積算.Set週休補正係数(rowT131.M900_M_予備9)
                            ' Only a PrmGet result equal to "True" sets the flag; any other result
                            ' sets it to False.
                            If sData.PrmGet(rowT131.M900_M_予備9, "単価詳細設定_手動更新") = "True" Then
                                rowT031_設計書_積算.T031_M900_単価詳細設定_手動更新 = True
                            Else
                                rowT031_設計書_積算.T031_M900_単価詳細設定_手動更新 = False
                            End If
                        End If
                        '単価適用日
                        Dim int単価適用日 As Integer
                        ' A non-numeric A037 value leaves T031_A037_単価適用日 unchanged instead of
                        ' failing the row.
                        If Not rowT131.IsA037_A_予備4Null AndAlso Integer.TryParse(rowT131.A037_A_予備4, int単価適用日) Then
                            rowT031_設計書_積算.T031_A037_単価適用日 = int単価適用日
                        End If
                        '単価地区
                        If Not rowT131.IsA039_A_予備6Null Then
                            rowT031_設計書_積算.T031_A039_単価地区 = rowT131.A039_A_予備6
                        End If

                        '対象年月日
                        If Not rowT131.IsD000_対象年月日Null Then
                            rowT031_設計書_積算.T031_D000_歩掛年月日 = rowT131.D000_対象年月日
                        End If
                        If Not rowT131.IsM025_M_予備5Null Then
                            rowT031_設計書_積算.T031_M025_歩掛年月日_履歴 = rowT131.M025_M_予備5
                        End If
                        '経費区分マスタ-階層ID = A044_A_予備11
                        If Not rowT131.IsA044_A_予備11Null AndAlso rowT131.A044_A_予備11.Length > 3 Then
                            rowT031_設計書_積算.T031_A044_経費区分マスター_階層標準ユーザー = rowT131.A044_A_予備11.Substring(1, 1)
                            rowT031_設計書_積算.T031_A044_経費区分マスター_階層ID = rowT131.A044_A_予備11.Substring(3)
                        End If
                        '経費区分マスタ-標準ユーザー = A007_経費区分標準ユーザー
                        If Not rowT131.IsA007_経費区分標準ユーザーNull Then
                            rowT031_設計書_積算.T031_A007_経費区分マスター_標準ユーザー = rowT131.A007_経費区分標準ユーザー
                        End If
                        '経費区分マスタ-ID = A001_経費区分ID
                        If Not rowT131.IsA001_経費区分IDNull Then
                            rowT031_設計書_積算.T031_A001_経費区分マスター_ID = rowT131.A001_経費区分ID
                        End If
                        '経費区分マスタ-区分 = A006_経費区分区分
                        If Not rowT131.IsA006_経費区分区分Null Then
                            rowT031_設計書_積算.T031_A006_経費区分マスター_区分 = rowT131.A006_経費区分区分
                        End If
                        '経費区分マスタ-タイプ = A008_経費区分Type
                        If Not rowT131.IsA008_経費区分TypeNull Then
                            rowT031_設計書_積算.T031_A008_経費区分マスター_タイプ = rowT131.A008_経費区分Type
                        End If
                        '経費区分マスタ-名称 = A011_経費区分名称
                        If Not rowT131.IsA011_経費区分名称_子設計書基本情報_事業名称タイトルNull Then
                            rowT031_設計書_積算.T031_A011_経費区分マスター_名称 = rowT131.A011_経費区分名称_子設計書基本情報_事業名称タイトル
                        End If
                        '経費区分マスタ-規格 = A012_経費区分規格
                        If Not rowT131.IsA012_経費区分規格_子設計書基本情報_工事名称タイトルNull Then
                            rowT031_設計書_積算.T031_A012_経費区分マスター_規格 = rowT131.A012_経費区分規格_子設計書基本情報_工事名称タイトル
                        End If
                        '経費区分マスタ-対象年月日 = D001_経費区分対象年月日
                        If Not rowT131.IsD001_経費区分対象年月日Null Then
                            rowT031_設計書_積算.T031_D001_経費区分マスター_対象年月日 = rowT131.D001_経費区分対象年月日
                        End If
                        ' Each non-null 基礎単価 column, 01 through 20, is added under its position
                        ' number 1 to 20. A null column leaves its number absent from
                        ' T031_単価詳細設定_基礎01_20.
                        If Not rowT131.IsM100_基礎単価01位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(1, rowT131.M100_基礎単価01位)
                        End If
                        If Not rowT131.IsM101_基礎単価02位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(2, rowT131.M101_基礎単価02位)
                        End If
                        If Not rowT131.IsM102_基礎単価03位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(3, rowT131.M102_基礎単価03位)
                        End If
                        If Not rowT131.IsM103_基礎単価04位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(4, rowT131.M103_基礎単価04位)
                        End If
                        If Not rowT131.IsM104_基礎単価05位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(5, rowT131.M104_基礎単価05位)
                        End If
                        If Not rowT131.IsM105_基礎単価06位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(6, rowT131.M105_基礎単価06位)
                        End If
                        If Not rowT131.IsM106_基礎単価07位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(7, rowT131.M106_基礎単価07位)
                        End If
                        If Not rowT131.IsM107_基礎単価08位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(8, rowT131.M107_基礎単価08位)
                        End If
                        If Not rowT131.IsM108_基礎単価09位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(9, rowT131.M108_基礎単価09位)
                        End If
                        If Not rowT131.IsM109_基礎単価10位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(10, rowT131.M109_基礎単価10位)
                        End If
                        If Not rowT131.IsM110_基礎単価11位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(11, rowT131.M110_基礎単価11位)
                        End If
                        If Not rowT131.IsM111_基礎単価12位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(12, rowT131.M111_基礎単価12位)
                        End If
                        If Not rowT131.IsM112_基礎単価13位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(13, rowT131.M112_基礎単価13位)
                        End If
                        If Not rowT131.IsM113_基礎単価14位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(14, rowT131.M113_基礎単価14位)
                        End If
                        If Not rowT131.IsM114_基礎単価15位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(15, rowT131.M114_基礎単価15位)
                        End If
                        If Not rowT131.IsM115_基礎単価16位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(16, rowT131.M115_基礎単価16位)
                        End If
                        If Not rowT131.IsM116_基礎単価17位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(17, rowT131.M116_基礎単価17位)
                        End If
                        If Not rowT131.IsM117_基礎単価18位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(18, rowT131.M117_基礎単価18位)
                        End If
                        If Not rowT131.IsM118_基礎単価19位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(19, rowT131.M118_基礎単価19位)
                        End If
                        If Not rowT131.IsM119_基礎単価20位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_基礎01_20.Add(20, rowT131.M119_基礎単価20位)
                        End If
                        ' Same pattern for 損料単価 01 to 10, keyed 1 to 10 in T031_単価詳細設定_損料01_10.
                        If Not rowT131.IsM150_損料単価01位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(1, rowT131.M150_損料単価01位)
                        End If
                        If Not rowT131.IsM151_損料単価02位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(2, rowT131.M151_損料単価02位)
                        End If
                        If Not rowT131.IsM152_損料単価03位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(3, rowT131.M152_損料単価03位)
                        End If
                        If Not rowT131.IsM153_損料単価04位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(4, rowT131.M153_損料単価04位)
                        End If
                        If Not rowT131.IsM154_損料単価05位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(5, rowT131.M154_損料単価05位)
                        End If
                        If Not rowT131.IsM155_損料単価06位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(6, rowT131.M155_損料単価06位)
                        End If
                        If Not rowT131.IsM156_損料単価07位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(7, rowT131.M156_損料単価07位)
                        End If
                        If Not rowT131.IsM157_損料単価08位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(8, rowT131.M157_損料単価08位)
                        End If
                        If Not rowT131.IsM158_損料単価09位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(9, rowT131.M158_損料単価09位)
                        End If
                        If Not rowT131.IsM159_損料単価10位Null Then
                            rowT031_設計書_積算.T031_単価詳細設定_損料01_10.Add(10, rowT131.M159_損料単価10位)
                        End If

                        ' Runs after all direct copies, so anything it sets takes the place of the
                        ' values copied above.
                        Me.SetT031_設計書_積算From標準計算設定マスタ(rowT131, rowT031_設計書_積算)
                        ' A row is listed only if every step above succeeded; an exception before
                        ' this line leaves it out.
                        lstT031_設計書_積算.Add(rowT031_設計書_積算)
                    Catch ex As Exception
                        ' The error is written to both the event log and the file log as a
                        ' warning. The row is dropped and the loop goes on with the next T131 row.
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
                    End Try
                End If
            Next
        End If

        If Me.lstT031_設計書_積算.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The base class fills the row first. This override then hooks the row's change events and
    ''' makes it, with its master, the active pair used by T031_PropertChanged.
    ''' </summary>
    Public Overrides Sub SetT031_設計書_積算From計算設定マスタ(計算設定マスタ As Row_KeisanSetteiMaster, ByRef rowT031_設計書_積算 As Row_T031_設計書_積算)

        MyBase.SetT031_設計書_積算From計算設定マスタ(計算設定マスタ, rowT031_設計書_積算)

        ' Removing before adding keeps a single subscription when the same row passes through here
        ' more than once, so the handler is not run twice per change.
        RemoveHandler rowT031_設計書_積算.PropertyChanged, AddressOf T031_PropertChanged
        AddHandler rowT031_設計書_積算.PropertyChanged, AddressOf T031_PropertChanged

        ' Each call replaces the previous active master and row; only the latest pair is used in
        ' later change handling.
        _active計算設定マスタ = 計算設定マスタ
        activeT031_設計書_積算 = rowT031_設計書_積算

    End Sub

    ''' <summary>
    ''' Acts on activeT031_設計書_積算 and ignores sender. A change raised by a row that is no longer
    ''' active is therefore checked against the current active row.
    ''' </summary>
    Private Sub T031_PropertChanged(sender As Object, e As PropertyChangedEventArgs)

        Select Case e.PropertyName
            ' Only a change to T031_M035_M_予備7 is handled; every other property name passes
            ' through with no effect.
            Case "T031_M035_M_予備7"

                If _active計算設定マスタ IsNot Nothing Then
                    ' A HyoujyunUser of "0" selects the T031 check; any other value, including an
                    ' empty string, selects the T231 check.
                    If _active計算設定マスタ.HyoujyunUser = "0" Then
                        PropertyChange_T031_M035_予備WithCheck(activeT031_設計書_積算)
                    Else
                        PropertyChange_T231_M035_予備WithCheck(activeT031_設計書_積算)
                    End If
                End If

        End Select

    End Sub


End Class
