' Reads the per-rank unit price columns of a user price row (T231) or a standard price row (T131)
' by a zero-based position, so callers can fill rank-indexed slots without naming each column.
' Each of the four lookup functions maps the position i to one column of a fixed series and hands
' back the value as a String. Basic prices run across twenty ranks and loss-fee prices across ten.
' A null column, a position outside the function's range and a failed read all come back as an
' empty string, so the result alone cannot tell these cases apart. Failures go to both log
' objects, which the constructor picks up from the application-wide property bag, so construction
' has to happen after those entries are stored.
Imports System.Data.SqlClient
Imports System.Windows
Imports FenleTra.Common.SkLog
Imports DalvoNor.SystemService
Imports DalvoNor.Model
Imports DalvoNor.Infrastructure
Imports FenleTra.Common
Imports GrapeCity.Windows.SpreadGrid

Public Class ViewModel_単価詳細設定
    '========================================================================================
    'ログオブジェクト
    '========================================================================================
    Protected myEventlog As SKEventLog
    Protected myFilelog As SKFileLog
    ''' <summary>
    ''' Pulls the logging objects out of Application.Current.Properties under the keys "eventlog"
    ''' and "filelog"; TryCast leaves a field as Nothing instead of throwing when the key is absent
    ''' or holds another type.
    ''' </summary>
    Public Sub New()
        'ログオブジェクトの取得
        myEventlog = TryCast(Application.Current.Properties("eventlog"), SKEventLog)
        myFilelog = TryCast(Application.Current.Properties("filelog"), SKFileLog)
    End Sub
#Region "単価詳細設定ウィンドウのロード"
    '===============================================================================
    ' ユーザー単価の損料単価の取得（未設定時は空文字）
    '===============================================================================
    Public Function TankaSyousaiSettei_User_SonryouTanka_IsNull(ByVal i As Integer,
                                          ByVal dr_T231 As DataSet_User.T231Row) As String
        ' Position i is zero-based and selects rank i+1, so i = 3 reads M153_損料単価04位, the
        ' fourth-rank loss-fee price; only 0 through 9 are mapped.
        Try
            Dim IsNulltemp As String = ""

            ' The column number is 150 plus i throughout this Select, so each Case can be checked
            ' against that rule when editing.
            Select Case i
                Case 0
                    ' The IsNull check comes first because a typed DataRow property raises an
                    ' exception for a null column instead of returning a value; checking first
                    ' keeps an unset price out of the Catch block and its logging.
                    If Not dr_T231.IsM150_損料単価01位Null Then
                        IsNulltemp = dr_T231.M150_損料単価01位
                    End If
                Case 1
                    If Not dr_T231.IsM151_損料単価02位Null Then
                        IsNulltemp = dr_T231.M151_損料単価02位
                    End If
                Case 2
                    If Not dr_T231.IsM152_損料単価03位Null Then
                        IsNulltemp = dr_T231.M152_損料単価03位
                    End If
                Case 3
                    If Not dr_T231.IsM153_損料単価04位Null Then
                        IsNulltemp = dr_T231.M153_損料単価04位
                    End If
                Case 4
                    If Not dr_T231.IsM154_損料単価05位Null Then
                        IsNulltemp = dr_T231.M154_損料単価05位
                    End If
                Case 5
                    If Not dr_T231.IsM155_損料単価06位Null Then
                        IsNulltemp = dr_T231.M155_損料単価06位
                    End If
                Case 6
                    If Not dr_T231.IsM156_損料単価07位Null Then
                        IsNulltemp = dr_T231.M156_損料単価07位
                    End If
                Case 7
                    If Not dr_T231.IsM157_損料単価08位Null Then
                        IsNulltemp = dr_T231.M157_損料単価08位
                    End If
                Case 8
                    If Not dr_T231.IsM158_損料単価09位Null Then
                        IsNulltemp = dr_T231.M158_損料単価09位
                    End If
                Case 9
                    If Not dr_T231.IsM159_損料単価10位Null Then
                        IsNulltemp = dr_T231.M159_損料単価10位
                    End If
            End Select
            ' Still holds the empty initial value when the column was null or when i matched no
            ' Case, for example i = 10 or i = -1.
            Return IsNulltemp
        Catch ex As Exception
            ' Only the message text is logged, at Warning level with event ID 1; the same pair of
            ' calls appears in each of the four lookups.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            ' The exception stops here and never reaches the caller, whose result then looks the
            ' same as an unset price.
            Return String.Empty
        End Try
    End Function
    '===============================================================================
    ' 標準単価の基礎単価の取得（未設定時は空文字）
    '===============================================================================
    Public Function TankaSyousaiSettei_Hyoujyun_KisoTanka_IsNull(ByVal i As Integer,
                                          ByVal dr_T131 As DataSet_Hyoujyun.T131Row) As String
        ' Same mapping as the user loss-fee lookup, but over T131 basic prices and a wider range:
        ' i from 0 to 19 reads columns M100 through M119, so i = 12 gives M112_基礎単価13位.
        Try
            Dim IsNulltemp As String = ""

            Select Case i
                Case 0
                    If Not dr_T131.IsM100_基礎単価01位Null Then
                        IsNulltemp = dr_T131.M100_基礎単価01位
                    End If
                Case 1
                    If Not dr_T131.IsM101_基礎単価02位Null Then
                        IsNulltemp = dr_T131.M101_基礎単価02位
                    End If
                Case 2
                    If Not dr_T131.IsM102_基礎単価03位Null Then
                        IsNulltemp = dr_T131.M102_基礎単価03位
                    End If
                Case 3
                    If Not dr_T131.IsM103_基礎単価04位Null Then
                        IsNulltemp = dr_T131.M103_基礎単価04位
                    End If
                Case 4
                    If Not dr_T131.IsM104_基礎単価05位Null Then
                        IsNulltemp = dr_T131.M104_基礎単価05位
                    End If
                Case 5
                    If Not dr_T131.IsM105_基礎単価06位Null Then
                        IsNulltemp = dr_T131.M105_基礎単価06位
                    End If
                Case 6
                    If Not dr_T131.IsM106_基礎単価07位Null Then
                        IsNulltemp = dr_T131.M106_基礎単価07位
                    End If
                Case 7
                    If Not dr_T131.IsM107_基礎単価08位Null Then
                        IsNulltemp = dr_T131.M107_基礎単価08位
                    End If
                Case 8
                    If Not dr_T131.IsM108_基礎単価09位Null Then
                        IsNulltemp = dr_T131.M108_基礎単価09位
                    End If
                Case 9
                    If Not dr_T131.IsM109_基礎単価10位Null Then
                        IsNulltemp = dr_T131.M109_基礎単価10位
                    End If
                ' Cases 10 to 19 exist only in the basic-price lookups. The loss-fee lookups stop
                ' at Case 9, so the same index can be valid for one series and come back empty for
                ' the other.
                Case 10
                    If Not dr_T131.IsM110_基礎単価11位Null Then
                        IsNulltemp = dr_T131.M110_基礎単価11位
                    End If
                Case 11
                    If Not dr_T131.IsM111_基礎単価12位Null Then
                        IsNulltemp = dr_T131.M111_基礎単価12位
                    End If
                Case 12
                    If Not dr_T131.IsM112_基礎単価13位Null Then
                        IsNulltemp = dr_T131.M112_基礎単価13位
                    End If
                Case 13
                    If Not dr_T131.IsM113_基礎単価14位Null Then
                        IsNulltemp = dr_T131.M113_基礎単価14位
                    End If
                Case 14
                    If Not dr_T131.IsM114_基礎単価15位Null Then
                        IsNulltemp = dr_T131.M114_基礎単価15位
                    End If
                Case 15
                    If Not dr_T131.IsM115_基礎単価16位Null Then
                        IsNulltemp = dr_T131.M115_基礎単価16位
                    End If
                Case 16
                    If Not dr_T131.IsM116_基礎単価17位Null Then
                        IsNulltemp = dr_T131.M116_基礎単価17位
                    End If
                Case 17
                    If Not dr_T131.IsM117_基礎単価18位Null Then
                        IsNulltemp = dr_T131.M117_基礎単価18位
                    End If
                Case 18
                    If Not dr_T131.IsM118_基礎単価19位Null Then
                        IsNulltemp = dr_T131.M118_基礎単価19位
                    End If
                Case 19
                    If Not dr_T131.IsM119_基礎単価20位Null Then
                        IsNulltemp = dr_T131.M119_基礎単価20位
                    End If
            End Select
            ' Any i above 19 or below 0 falls through the Select and returns the empty initial
            ' value.
            Return IsNulltemp
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            ' A failed read gives the same result as a null column, so only the logs show that
            ' something went wrong.
            Return String.Empty
        End Try
    End Function
    '===============================================================================
    ' 標準単価の損料単価の取得（未設定時は空文字）
    '===============================================================================
    Public Function TankaSyousaiSettei_Hyoujyun_SonryouTanka_IsNull(ByVal i As Integer,
                                          ByVal dr_T131 As DataSet_Hyoujyun.T131Row) As String
        ' Mirror of the user loss-fee lookup, reading the standard row T131 instead of T231. The
        ' ten columns M150 through M159 and their Case numbers match exactly, so i = 9 reads
        ' M159_損料単価10位 in both.
        Try
            Dim IsNulltemp As String = ""

            ' The ranks and column names must stay in step with the user loss-fee Select; changing
            ' one without the other would make the same index read different ranks from the two
            ' tables.
            Select Case i
                Case 0
                    If Not dr_T131.IsM150_損料単価01位Null Then
                        IsNulltemp = dr_T131.M150_損料単価01位
                    End If
                Case 1
                    If Not dr_T131.IsM151_損料単価02位Null Then
                        IsNulltemp = dr_T131.M151_損料単価02位
                    End If
                Case 2
                    If Not dr_T131.IsM152_損料単価03位Null Then
                        IsNulltemp = dr_T131.M152_損料単価03位
                    End If
                Case 3
                    If Not dr_T131.IsM153_損料単価04位Null Then
                        IsNulltemp = dr_T131.M153_損料単価04位
                    End If
                Case 4
                    If Not dr_T131.IsM154_損料単価05位Null Then
                        IsNulltemp = dr_T131.M154_損料単価05位
                    End If
                Case 5
                    If Not dr_T131.IsM155_損料単価06位Null Then
                        IsNulltemp = dr_T131.M155_損料単価06位
                    End If
                Case 6
                    If Not dr_T131.IsM156_損料単価07位Null Then
                        IsNulltemp = dr_T131.M156_損料単価07位
                    End If
                Case 7
                    If Not dr_T131.IsM157_損料単価08位Null Then
                        IsNulltemp = dr_T131.M157_損料単価08位
                    End If
                Case 8
                    If Not dr_T131.IsM158_損料単価09位Null Then
                        IsNulltemp = dr_T131.M158_損料単価09位
                    End If
                Case 9
                    If Not dr_T131.IsM159_損料単価10位Null Then
                        IsNulltemp = dr_T131.M159_損料単価10位
                    End If
            End Select
            ' An empty string here covers both an unset column and an index past 9.
            Return IsNulltemp
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            Return String.Empty
        End Try
    End Function
    '===============================================================================
    ' ユーザー単価の基礎単価の取得（未設定時は空文字）
    '===============================================================================
    Public Function TankaSyousaiSettei_User_KisoTanka_IsNull(ByVal i As Integer,
                                          ByVal dr_T231 As DataSet_User.T231Row) As String
        ' Counterpart of the standard basic-price lookup for the user row T231, with the same
        ' twenty columns M100 to M119 and the same zero-based index. Keeping the four functions'
        ' Case lists aligned is what lets one index select the same rank in either table.
        Try
            Dim IsNulltemp As String = ""

            ' No check on i comes before the Select; an out-of-range index is not an error and
            ' simply leaves the result empty.
            Select Case i
                Case 0
                    If Not dr_T231.IsM100_基礎単価01位Null Then
                        IsNulltemp = dr_T231.M100_基礎単価01位
                    End If
                Case 1
                    If Not dr_T231.IsM101_基礎単価02位Null Then
                        IsNulltemp = dr_T231.M101_基礎単価02位
                    End If
                Case 2
                    If Not dr_T231.IsM102_基礎単価03位Null Then
                        IsNulltemp = dr_T231.M102_基礎単価03位
                    End If
                Case 3
                    If Not dr_T231.IsM103_基礎単価04位Null Then
                        IsNulltemp = dr_T231.M103_基礎単価04位
                    End If
                Case 4
                    If Not dr_T231.IsM104_基礎単価05位Null Then
                        IsNulltemp = dr_T231.M104_基礎単価05位
                    End If
                Case 5
                    If Not dr_T231.IsM105_基礎単価06位Null Then
                        IsNulltemp = dr_T231.M105_基礎単価06位
                    End If
                Case 6
                    If Not dr_T231.IsM106_基礎単価07位Null Then
                        IsNulltemp = dr_T231.M106_基礎単価07位
                    End If
                Case 7
                    If Not dr_T231.IsM107_基礎単価08位Null Then
                        IsNulltemp = dr_T231.M107_基礎単価08位
                    End If
                Case 8
                    If Not dr_T231.IsM108_基礎単価09位Null Then
                        IsNulltemp = dr_T231.M108_基礎単価09位
                    End If
                Case 9
                    If Not dr_T231.IsM109_基礎単価10位Null Then
                        IsNulltemp = dr_T231.M109_基礎単価10位
                    End If
                ' The column number is always 100 plus i and the rank suffix is i plus 1, so here
                ' i = 10 gives M110 and rank 11.
                Case 10
                    If Not dr_T231.IsM110_基礎単価11位Null Then
                        IsNulltemp = dr_T231.M110_基礎単価11位
                    End If
                Case 11
                    If Not dr_T231.IsM111_基礎単価12位Null Then
                        IsNulltemp = dr_T231.M111_基礎単価12位
                    End If
                Case 12
                    If Not dr_T231.IsM112_基礎単価13位Null Then
                        IsNulltemp = dr_T231.M112_基礎単価13位
                    End If
                Case 13
                    If Not dr_T231.IsM113_基礎単価14位Null Then
                        IsNulltemp = dr_T231.M113_基礎単価14位
                    End If
                Case 14
                    If Not dr_T231.IsM114_基礎単価15位Null Then
                        IsNulltemp = dr_T231.M114_基礎単価15位
                    End If
                Case 15
                    If Not dr_T231.IsM115_基礎単価16位Null Then
                        IsNulltemp = dr_T231.M115_基礎単価16位
                    End If
                Case 16
                    If Not dr_T231.IsM116_基礎単価17位Null Then
                        IsNulltemp = dr_T231.M116_基礎単価17位
                    End If
                Case 17
                    If Not dr_T231.IsM117_基礎単価18位Null Then
                        IsNulltemp = dr_T231.M117_基礎単価18位
                    End If
                Case 18
                    If Not dr_T231.IsM118_基礎単価19位Null Then
                        IsNulltemp = dr_T231.M118_基礎単価19位
                    End If
                Case 19
                    If Not dr_T231.IsM119_基礎単価20位Null Then
                        IsNulltemp = dr_T231.M119_基礎単価20位
                    End If
            End Select
            ' Returns the column's value converted to String for any of the twenty mapped
            ' positions, and the empty initial value otherwise.
            Return IsNulltemp
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)

            ' As in the other lookups, the value returned after a logged failure equals the value
            ' for a null column or an unmapped index.
            Return String.Empty
        End Try
    End Function
#End Region
End Class
