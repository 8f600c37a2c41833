' Builds Row_KeihikubunMaster entries from the standard and user datasets shared through
' Application.Current.Properties. The constructor picks up those shared objects and loads T164,
' T166, T264 and T266 when they are empty, so it must run before any lookup. Entries come either
' from a T131 or T231 row, whose spare fields carry the hierarchy position and rule, or from T164
' joined to its hierarchy row in T166. Name_Kikaku fills name and specification, preferring a T264
' user row over T164. Failures inside the methods are caught rather than thrown.
Imports System.Windows
Imports DalvoNor.Model
Public Class ViewModel_Keihikubun

    ''' <summary>
    ''' Reference date from the constructor, used to filter T164 through D000 and D001.
    ''' </summary>
    Private _歩掛年月日 As DateTime
    Private Global_Variable As DalvoNor.Model.Global_Variable
    Friend _dsHyoujyun As DataSet_Hyoujyun
    Protected _ds_User As DataSet_User
    Protected _dm_Hyoujyun As DataManager_Hyoujyun
    Protected _dm_User As DataManager_User
    Protected myEventlog As FenleTra.Common.SkLog.SKEventLog
    Protected myFilelog As FenleTra.Common.SkLog.SKFileLog

    Public Sub New(ByVal 歩掛年月日 As DateTime)
        ' The datasets and logs are shared application-wide objects, so rows filled here remain in
        ' them for later instances.
        Global_Variable = TryCast(Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)
        _dsHyoujyun = TryCast(Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
        _ds_User = CType(Application.Current.Properties("dataset_user"), DataSet_User)
        _dm_Hyoujyun = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
        _dm_User = New DataManager_User(Global_Variable.CS_User)
        myEventlog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
        myFilelog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
        Dim dmHyoujyun As New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
        _歩掛年月日 = 歩掛年月日
        Try
            ' Each table is filled only when it has no rows, so repeated construction reads each
            ' table once. An exception in one fill is logged and skips the remaining fills.
            If _ds_User.T264.Rows.Count < 1 Then
                _dm_User.T264_Fill(_ds_User)
            End If
            If _ds_User.T266.Rows.Count < 1 Then
                _dm_User.T266_Fill(_ds_User)
            End If
            If _dsHyoujyun.T164.Rows.Count < 1 Then
                _dm_Hyoujyun.T164_Fill(_dsHyoujyun)
            End If
            If _dsHyoujyun.T166.Rows.Count < 1 Then
                _dm_Hyoujyun.T166_Fill(_dsHyoujyun)
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Call myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
        End Try
    End Sub

    Public Function getRow_KeihikubunMaster_From_HaccyusyaMaster_標準(ByRef row_Keihikubun As Row_KeihikubunMaster, ByVal dr_T131 As DataSet_Hyoujyun.T131Row) As Boolean
        Try
            ' The character at index 1 of 予備11 becomes Kaisou_HyoujyunUser, and the text from
            ' index 3 is parsed as the ID. For example, x0x007 gives 0 and 7, and a non-numeric
            ' tail gives -1. Values shorter than four characters leave both unchanged.
            If Not dr_T131.IsA044_A_予備11Null() AndAlso dr_T131.A044_A_予備11.Length >= 4 Then
                Dim strYobi As String = dr_T131.A044_A_予備11
                row_Keihikubun.Kaisou_HyoujyunUser = strYobi.Substring(1, 1)
                Dim intKaisouID As Integer
                If Integer.TryParse(strYobi.Substring(3), intKaisouID) Then
                    row_Keihikubun.Kaisou_ID = CStr(intKaisouID)
                Else
                    row_Keihikubun.Kaisou_ID = CStr(-1)
                End If
            End If
            If Not dr_T131.IsA006_経費区分区分Null() Then
                ' PadRight(1) turns an empty string into one space and leaves longer values
                ' unchanged.
                row_Keihikubun.Kubun = dr_T131.A006_経費区分区分.PadRight(1)
            End If
            If Not dr_T131.IsA007_経費区分標準ユーザーNull() Then
                row_Keihikubun.HyoujyunUser = dr_T131.A007_経費区分標準ユーザー.PadRight(1)
            End If
            If Not dr_T131.IsA008_経費区分TypeNull() Then
                row_Keihikubun.Type = dr_T131.A008_経費区分Type.PadRight(1)
            End If
            If Not dr_T131.IsA001_経費区分IDNull() Then
                row_Keihikubun.ID = dr_T131.A001_経費区分ID
                ' Name and Kikaku are looked up from T164 by this ID; if no T164 row has it, they
                ' keep their previous values.
                Name_Kikaku(row_Keihikubun, dr_T131.A001_経費区分ID)
            End If
            If Not dr_T131.IsA045_A_予備12Null() Then
                row_Keihikubun.Rule = dr_T131.A045_A_予備12
            End If
            ' Comments is reset on every call. Other fields are overwritten only where the source
            ' value is not null.
            row_Keihikubun.Comments = ""
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Call myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
        Return True
    End Function

    Public Function getRow_KeihikubunMaster_From_KeihikubunMaster_標準(ByRef lstMeisai As List(Of Row_Select_Base)) As Boolean
        Try
            ' Each selected T164 row yields at most one entry. It is skipped if no T166 row has
            ' the same ID, and only the first T166 row is used if several do.
            For Each dr_T164 In _dsHyoujyun.T164.Where(Function(a) a.D000_運用開始年月 >= _歩掛年月日 And a.D001_有効終了年月 <= _歩掛年月日)
                Dim dr_T166 As DataSet_Hyoujyun.T166Row = _dsHyoujyun.T166.Where(Function(c) c.A010_経費区分ID = dr_T164.A004_経費区分標準ID).FirstOrDefault()
                If dr_T166 IsNot Nothing Then
                    Dim row_Keihikubun As New Row_KeihikubunMaster()
                    row_Keihikubun.Kaisou_HyoujyunUser = "0"
                    row_Keihikubun.Kaisou_ID = CStr(dr_T166.L001_カウントNo)
                    row_Keihikubun.Kaisou_ParentID = CStr(dr_T166.L002_親No)
                    row_Keihikubun.Kaisou_Order = dr_T166.L003_行
                    ' Null codes become a single space, like the PadRight(1) values built from
                    ' T131 and T231 rows.
                    If dr_T166.IsA006_区分Null() Then
                        row_Keihikubun.Kubun = " "
                    Else
                        row_Keihikubun.Kubun = dr_T166.A006_区分
                    End If
                    If dr_T166.IsA007_標準ユーザーNull() Then
                        row_Keihikubun.HyoujyunUser = " "
                    Else
                        row_Keihikubun.HyoujyunUser = dr_T166.A007_標準ユーザー
                    End If
                    If dr_T166.IsA008_TypeNull() Then
                        row_Keihikubun.Type = " "
                    Else
                        row_Keihikubun.Type = dr_T166.A008_Type
                    End If
                    row_Keihikubun.ID = dr_T164.A004_経費区分標準ID.ToString()
                    Name_Kikaku(row_Keihikubun, dr_T164.A004_経費区分標準ID)
                    If dr_T164.IsA015_キーワードNull() Then
                        row_Keihikubun.KeyWord = ""
                    Else
                        row_Keihikubun.KeyWord = dr_T164.A015_キーワード
                    End If
                    ' The caller's list is appended to, not cleared, and rows added before an
                    ' exception stay in it.
                    lstMeisai.Add(row_Keihikubun)
                End If
            Next
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Call myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
        End Try
    End Function

    Private Function Name_Kikaku(ByRef row_Keihikubun As Row_KeihikubunMaster, ByVal 経費区分ID As String) As Boolean
        Try
            ' Only the first T164 row with this ID is used. T264 is joined through the count ID
            ' rather than the category ID.
            Dim dr_T164 As DataSet_Hyoujyun.T164Row = _dsHyoujyun.T164.Where(Function(c) c.A004_経費区分標準ID = 経費区分ID).FirstOrDefault()
            If dr_T164 IsNot Nothing Then
                Dim dr_T264 As DataSet_User.T264Row = _ds_User.T264.Where(Function(c) c.A000_経費区分カウントID = dr_T164.A000_経費区分カウントID).FirstOrDefault()
                ' A user row replaces both standard values entirely; a null user value gives an
                ' empty string rather than the T164 text.
                If dr_T264 IsNot Nothing Then
                    If dr_T264.IsA011_名称Null() Then
                        row_Keihikubun.Name = ""
                    Else
                        row_Keihikubun.Name = dr_T264.A011_名称
                    End If
                    If dr_T264.IsA012_規格Null() Then
                        row_Keihikubun.Kikaku = ""
                    Else
                        row_Keihikubun.Kikaku = dr_T264.A012_規格
                    End If
                Else
                    If dr_T164.IsA011_名称Null() Then
                        row_Keihikubun.Name = ""
                    Else
                        row_Keihikubun.Name = dr_T164.A011_名称
                    End If
                    If dr_T164.IsA012_規格Null() Then
                        row_Keihikubun.Kikaku = ""
                    Else
                        row_Keihikubun.Kikaku = dr_T164.A012_規格
                    End If
                End If
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Call myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
        End Try
    End Function

    Public Function getRow_KeihikubunMaster_From_HaccyusyaMaster_ユーザー(ByRef row_Keihikubun As Row_KeihikubunMaster, ByVal dr_T231 As DataSet_User.T231Row) As Boolean
        Try
            Try
                ' Same mapping as the T131 version, but Name_Kikaku is not called, so Name and
                ' Kikaku are left as they were.
                If Not dr_T231.IsA044_A_予備11Null() AndAlso dr_T231.A044_A_予備11.Length >= 4 Then
                    Dim strYobi As String = dr_T231.A044_A_予備11
                    row_Keihikubun.Kaisou_HyoujyunUser = strYobi.Substring(1, 1)
                    Dim intKaisouID As Integer
                    If Integer.TryParse(strYobi.Substring(3), intKaisouID) Then
                        row_Keihikubun.Kaisou_ID = CStr(intKaisouID)
                    Else
                        row_Keihikubun.Kaisou_ID = CStr(-1)
                    End If
                End If
                If Not dr_T231.IsA001_経費区分IDNull() Then
                    row_Keihikubun.ID = dr_T231.A001_経費区分ID
                End If
                If Not dr_T231.IsA006_経費区分区分Null() Then
                    row_Keihikubun.Kubun = dr_T231.A006_経費区分区分.PadRight(1)
                End If
                If Not dr_T231.IsA007_経費区分標準ユーザーNull() Then
                    row_Keihikubun.HyoujyunUser = dr_T231.A007_経費区分標準ユーザー.PadRight(1)
                End If
                If Not dr_T231.IsA008_経費区分TypeNull() Then
                    row_Keihikubun.Type = dr_T231.A008_経費区分Type.PadRight(1)
                End If
                If Not dr_T231.IsA045_A_予備12Null() Then
                    row_Keihikubun.Rule = dr_T231.A045_A_予備12
                End If
                row_Keihikubun.Comments = ""
            Catch ex As Exception
                ' An exception in the mapping returns False here without being written to either
                ' log.
                Return False
            End Try
            Return True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Call myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
        End Try
    End Function

End Class
