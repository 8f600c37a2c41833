Imports FenleTra

''' <summary>
''' Fills the name, spec, note, unit and keyword of a T040 breakdown row from the user master
''' T244 or the standard master T144.
''' </summary>
Public Class ViewModel_Uchiwake

    Inherits FenleTra.ViewModel.ViewModel_Base


    Protected _Global_Variable As DalvoNor.Model.Global_Variable


    Protected _intDataSet_Sekkeisyo_No As Integer

    Protected _strDataSet_Connection_Sekkeisyo As String

    Public _dsSekkeisyo As DalvoNor.Model.DataSet_Sekkeisyo
    Public _dsHyoujyun As DalvoNor.Model.DataSet_Hyoujyun
    Public _dsUser As DalvoNor.Model.DataSet_User
    Public _dmHyoujyun As DalvoNor.Model.DataManager_Hyoujyun
    Public _dmUser As DalvoNor.Model.DataManager_User
    ''' <summary>
    ''' Each master dataset and the global settings are read from Application.Current.Properties by
    ''' key. TryCast yields Nothing when a key is absent or holds another type. The data managers
    ''' below read their connection strings from _Global_Variable, so it has to be assigned first.
    ''' _dsSekkeisyo is not assigned here.
    ''' </summary>
    Public Sub New()
        _Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)

        _dsHyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DalvoNor.Model.DataSet_Hyoujyun)
        _dsUser = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DalvoNor.Model.DataSet_User)

        ' The data managers are built from the connection strings held in _Global_Variable. They
        ' work on the datasets passed to each call, so lookups and fills go into the shared
        ' _dsHyoujyun and _dsUser instances taken from the application properties.
        _dmHyoujyun = New DalvoNor.Model.DataManager_Hyoujyun(_Global_Variable.CS_Hyoujyun)
        _dmUser = New DalvoNor.Model.DataManager_User(_Global_Variable.CS_User)
    End Sub

    ''' <summary>
    ''' Returns False only when an exception was logged and shown. blnData tells whether any
    ''' master row was found; True with blnData False means nothing was applied.
    ''' </summary>
    Public Function Get_Uchiwake_Meisyou(intL000 As Integer, strA001 As String, dtmNendo As Date,
                                         ByRef recT040 As DalvoNor.Model.DataSet_Sekkeisyo.T040Row, ByRef blnData As Boolean) As Boolean
        ' The lookup runs in one of two orders. If a user T244 row matches strA001 and the date,
        ' it is applied first. Otherwise a standard T144 row is applied, and then the user row
        ' with the same count ID. In both orders, every user row whose count ID starts with the
        ' found ID is then layered on top. A set error, a lookup error or a short count ID all
        ' reach the single catch below.
        Try
            ' Both date bounds are the same date, so the lookups match rows for that single
            ' date.
            Dim dtmSdate As Date = dtmNendo
            Dim dtmEdate As Date = dtmNendo

            Dim strUchiwake As String = ""
            ' blnData is ByRef, so it is reset here. An earlier True passed in by the caller
            ' therefore cannot mark this call as found.
            blnData = False

            If _strDataSet_Connection_Sekkeisyo <> Nothing Then
                Dim dmSekkei As New DalvoNor.Model.DataManager_Sekkeisyo(_strDataSet_Connection_Sekkeisyo)
            End If
            ' blnData was just set to False, so this block runs on every call.
            If blnData = False Then

                'ユーザー取得・消費税改訂対応含む  
                Dim recT244 As DalvoNor.Model.DataSet_User.T244Row = Nothing
                ' Each lookup first tries the rows already in the dataset. On a miss, the
                ' table is filled for the same criteria and the lookup retried.
                If _dmUser.GetRow_T244_L000_D000_ORVER_D001_UNDER_A004(_dsUser, recT244, 0,
                                                                   dtmSdate, dtmEdate, strA001) = True Then
                    ' The count ID is kept for the standard lookup and the prefix search further
                    ' down. A later branch reads it again, so it is assigned in each place a row
                    ' is found.
                    strUchiwake = recT244.A000_内訳表カウントID
                    Dim intA004 As Integer = recT244.A004_内訳表標準ID
                    ' Set_Uchiwake_Meisyou_User catches its own exceptions and reports them by
                    ' returning False.
                    If Set_Uchiwake_Meisyou_User(recT040, recT244) = False Then
                        ' Throwing sends the failure through the shared catch so the caller
                        ' gets False.
                        Throw New ApplicationException("内訳ユーザー名称を取得できませんでした。")
                    End If
                    blnData = True
                ElseIf _dmUser.T244_FillBy_L000_D000_OVER_D001_UNDER_A004(_dsUser, 0, dtmSdate, dtmEdate, strA001, False) = True Then
                    If _dmUser.GetRow_T244_L000_D000_ORVER_D001_UNDER_A004(_dsUser, recT244, 0,
                                                                               dtmSdate, dtmEdate, strA001) = True Then
                        strUchiwake = recT244.A000_内訳表カウントID
                        Dim intA004 As Integer = recT244.A004_内訳表標準ID
                        If Set_Uchiwake_Meisyou_User(recT040, recT244) = False Then
                            Throw New ApplicationException("内訳ユーザー名称を取得できませんでした。")
                        End If
                        blnData = True
                    End If
                End If

                '標準取得・消費税改訂対応します
                Dim recT144 As DalvoNor.Model.DataSet_Hyoujyun.T144Row = Nothing
                ' The branch depends on whether a user row was found by date. If it was, only the
                ' third character of its count ID is checked. If not, the standard master is
                ' searched by date and then overridden by the user master.
                If blnData = True Then
                    ' Substring throws when the count ID is shorter than 3 characters, and the
                    ' method then returns False. In this branch, the standard row is only
                    ' fetched and its values are not applied.
                    If strUchiwake.Substring(2, 1) = "0" Then
                        '需要増設だった場合、標準取得
                        If _dmHyoujyun.GetRow_T144_L000_A000(_dsHyoujyun, recT144, 0, strUchiwake) = True Then
                            Dim intA004 As Integer = recT144.A004_内訳表標準ID
                        ElseIf _dmHyoujyun.T144_FillBy_L000_A000(_dsHyoujyun, 0, strUchiwake, False) = True Then
                            If _dmHyoujyun.GetRow_T144_L000_A000(_dsHyoujyun, recT144, 0, strUchiwake) = True Then
                                Dim intA004 As Integer = recT144.A004_内訳表標準ID
                            End If
                        End If
                    End If
                Else
                    '内訳表標準取得
                    If _dmHyoujyun.GetRow_T144_L000_D000_ORVER_D001_UNDER_A004(_dsHyoujyun, recT144, 0,
                                                                           dtmSdate, dtmEdate, strA001) = True Then
                        strUchiwake = recT144.A000_内訳表カウントID
                        Dim intA004 As Integer = recT144.A004_内訳表標準ID
                        If Set_Uchiwake_Meisyou_Hyoujyun(recT040, recT144) = False Then
                            Throw New ApplicationException("内訳標準名称を取得できませんでした。")
                        End If
                        blnData = True
                    ElseIf _dmHyoujyun.T144_FillBy_L000_D000_OVER_D001_UNDER_A004(_dsHyoujyun, 0,
                                                                                  dtmSdate, dtmEdate, strA001, False) = True Then
                        If _dmHyoujyun.GetRow_T144_L000_D000_ORVER_D001_UNDER_A004(_dsHyoujyun, recT144, 0,
                                                                                               dtmSdate, dtmEdate, strA001) = True Then
                            strUchiwake = recT144.A000_内訳表カウントID
                            Dim intA004 As Integer = recT144.A004_内訳表標準ID
                            If Set_Uchiwake_Meisyou_Hyoujyun(recT040, recT144) = False Then
                                Throw New ApplicationException("内訳標準名称を取得できませんでした。")
                            End If
                            blnData = True
                        End If
                    End If
                    ' The user master is searched by the exact count ID taken from the standard
                    ' row, not by date. When no user row exists, the standard values from the step
                    ' above remain.
                    If blnData = True Then
                        If _dmUser.GetRow_T244_L000_A000(_dsUser, recT244, 0, strUchiwake) = True Then
                            Dim intA004 As Integer = recT244.A004_内訳表標準ID
                            If Set_Uchiwake_Meisyou_User(recT040, recT244) = False Then
                                Throw New ApplicationException("内訳ユーザー名称を取得できませんでした。")
                            End If
                        ElseIf _dmUser.T244_FillBy_L000_A000(_dsUser, 0, strUchiwake, False) = True Then
                            If _dmUser.GetRow_T244_L000_A000(_dsUser, recT244, 0, strUchiwake) = True Then
                                Dim intA004 As Integer = recT244.A004_内訳表標準ID
                                If Set_Uchiwake_Meisyou_User(recT040, recT244) = False Then
                                    Throw New ApplicationException("内訳ユーザー名称を取得できませんでした。")
                                End If
                            End If
                        End If
                    End If
                End If

                ' Every user row whose count ID starts with the found ID is applied in list
                ' order. The last row wins for each non-null column.
                If blnData = True Then
                    ' The list is created fresh on each call, so it holds only the rows returned
                    ' by the lookup below.
                    Dim recT244List As New List(Of DalvoNor.Model.DataSet_User.T244Row)
                    ' The pattern adds "%" to the count ID. For example, "AB0123" becomes
                    ' "AB0123%", which matches "AB0123" itself and longer IDs such as "AB012301".
                    If _dmUser.GetList_T244_L000_A000_LIKE(_dsUser, recT244List, 0, strUchiwake & "%") = True Then
                        For Each tmp As DalvoNor.Model.DataSet_User.T244Row In recT244List
                            ' The ID is copied from every row in turn, so the last row's ID
                            ' remains. Only name, spec, note and unit are layered here. The kana
                            ' name and keyword stay as the Set_ methods left them.
                            recT040.A004_ユーザーID = tmp.A004_内訳表標準ID
                            If Not tmp.IsA011_名称Null Then
                                recT040.A011_名称 = tmp.A011_名称
                            End If
                            If Not tmp.IsA012_規格Null Then
                                recT040.A012_規格 = tmp.A012_規格
                            End If
                            If Not tmp.IsA013_備考Null Then
                                recT040.A013_備考 = tmp.A013_備考
                            End If
                            If Not tmp.IsA014_単位Null Then
                                recT040.A014_単位 = tmp.A014_単位
                            End If
                        Next
                    ElseIf _dmUser.T244_FillBy_L000_A000_LIKE(_dsUser, 0, strUchiwake & "%", False) = True Then
                        If _dmUser.GetList_T244_L000_A000_LIKE(_dsUser, recT244List, 0, strUchiwake & "%") = True Then
                            For Each tmp As DalvoNor.Model.DataSet_User.T244Row In recT244List
                                recT040.A004_ユーザーID = tmp.A004_内訳表標準ID
                                If Not tmp.IsA011_名称Null Then
                                    recT040.A011_名称 = tmp.A011_名称
                                End If
                                If Not tmp.IsA012_規格Null Then
                                    recT040.A012_規格 = tmp.A012_規格
                                End If
                                If Not tmp.IsA013_備考Null Then
                                    recT040.A013_備考 = tmp.A013_備考
                                End If
                                If Not tmp.IsA014_単位Null Then
                                    recT040.A014_単位 = tmp.A014_単位
                                End If
                            Next
                        End If
                    End If
                End If

            End If

            Return True
        Catch ex As Exception
            ' The message is written to the event log, appended to the file log and shown to the
            ' user, each as a Warning with ID 1, before False is returned.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

            Return False
        End Try
    End Function


    ''' <summary>
    ''' Marks the row as standard ("0") with category "D". Null master columns are skipped, so
    ''' the row keeps its earlier values for them.
    ''' </summary>
    Public Function Set_Uchiwake_Meisyou_Hyoujyun(ByRef recT040 As DalvoNor.Model.DataSet_Sekkeisyo.T040Row,
                                                  recT144 As DalvoNor.Model.DataSet_Hyoujyun.T144Row) As Boolean
        Try


            ' Both the user/standard flag and the standard-user flag get "0". A later
            ' Set_Uchiwake_Meisyou_User call on the same row overwrites both with "Z".
            recT040.A003_ユーザー_標準ユーザー = "0"
            If recT144.IsA004_内訳表標準IDNull = False Then
                recT040.A004_ユーザーID = recT144.A004_内訳表標準ID
            End If
            ' The category is fixed to "D" whichever master supplied the row.
            recT040.A006_区分 = "D"
            recT040.A007_標準ユーザー = "0"

            If recT144.IsA010_カナ名Null = False Then
                recT040.A010_カナ名 = recT144.A010_カナ名
            End If

            If recT144.IsA011_名称Null = False Then
                recT040.A011_名称 = recT144.A011_名称
            End If
            If recT144.IsA012_規格Null = False Then
                recT040.A012_規格 = recT144.A012_規格
            End If
            If recT144.IsA013_備考Null = False Then
                recT040.A013_備考 = recT144.A013_備考
            End If
            If recT144.IsA014_単位Null = False Then
                recT040.A014_単位 = recT144.A014_単位
            End If
            ' The master keyword column is copied into the T040 column that holds the keyword.
            If recT144.IsA015_キーワードNull = False Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT144.A015_キーワード
            End If

            Return True
        Catch ex As Exception
            ' Errors are logged and shown in this method, so callers only see False.
            ' Get_Uchiwake_Meisyou turns that False into its own exception.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same as the standard version, but marks the row as user ("Z").
    ''' </summary>
    Public Function Set_Uchiwake_Meisyou_User(ByRef recT040 As DalvoNor.Model.DataSet_Sekkeisyo.T040Row,
                                               recT244 As DalvoNor.Model.DataSet_User.T244Row) As Boolean
        Try


            ' "Z" in both flag columns marks the row as user-sourced. Otherwise the column mapping
            ' and the null skipping match the standard version.
            recT040.A003_ユーザー_標準ユーザー = "Z"
            If recT244.IsA004_内訳表標準IDNull = False Then
                recT040.A004_ユーザーID = recT244.A004_内訳表標準ID
            End If
            recT040.A006_区分 = "D"
            recT040.A007_標準ユーザー = "Z"

            If recT244.IsA010_カナ名Null = False Then
                recT040.A010_カナ名 = recT244.A010_カナ名
            End If

            If recT244.IsA011_名称Null = False Then
                recT040.A011_名称 = recT244.A011_名称
            End If
            If recT244.IsA012_規格Null = False Then
                recT040.A012_規格 = recT244.A012_規格
            End If
            If recT244.IsA013_備考Null = False Then
                recT040.A013_備考 = recT244.A013_備考
            End If
            If recT244.IsA014_単位Null = False Then
                recT040.A014_単位 = recT244.A014_単位
            End If
            If recT244.IsA015_キーワードNull = False Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT244.A015_キーワード
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

            Return False
        End Try
    End Function


End Class
