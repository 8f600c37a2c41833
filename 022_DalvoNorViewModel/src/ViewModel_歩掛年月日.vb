' Maintains and serves the list of 歩掛年月日 (estimate-standard dates) that a design document's 積算 can
' pick from. Update歩掛年月日バージョンリスト rebuilds the shared T131 date rows (L000 = -1) when the version
' text stored in T154 no longer matches the current table versions. getItemsSource labels each
' T131 date with a 歩掛年度 and 表示区分 and caches them in lst歩掛年月日全て and the grouped lst歩掛年度のみ. The
' rule-driven selectors then filter those cached lists by date window and label. The 工種別 helpers
' rely on the same cache and on BukakariNedoItemSouce, so getItemsSource and that property must be
' filled before selection.
Imports System.Windows
Imports DalvoNor.Model

Public Class ViewModel_歩掛年月日
    Implements IDisposable

#Region "フィールド"
    ''' <summary>
    ''' Shared services are read from Application.Current.Properties by key; TryCast leaves a field
    ''' Nothing when the key is missing or holds another type. Every Catch block below writes to
    ''' myEventlog and myFilelog directly, so the "eventlog" and "filelog" properties must be set
    ''' before any method here runs.
    ''' </summary>
    Dim myEventlog As FenleTra.Common.SkLog.SKEventLog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
    Dim myFilelog As FenleTra.Common.SkLog.SKFileLog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
    Dim Gloval_Protect As SkProtection.SkProtection.SkProtection_GI = TryCast(Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)
    ''' <summary>
    ''' Global_Variable supplies DataAccess, which picks the branch in several methods ("SQL" uses
    ''' the SqlClient managers, any other value the dataset and OleDb path). It also supplies the
    ''' two connection strings and the IsGr flag that getItemsSource uses to keep future dates.
    ''' </summary>
    Dim Global_Variable As DalvoNor.Model.Global_Variable = TryCast(Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)
    Dim Global_CultureInfo As System.Globalization.CultureInfo = TryCast(Application.Current.Properties("ci"), System.Globalization.CultureInfo)

    ''' <summary>
    ''' CType rather than TryCast, so construction throws if the "dataset_hyoujyun" property holds
    ''' another type. Its T130 and T131 tables are read by most methods here, and the non-SQL update
    ''' path writes new T131 rows into it.
    ''' </summary>
    Dim _ds_Hyoujyun As DalvoNor.Model.DataSet_Hyoujyun = CType(Application.Current.Properties("dataset_hyoujyun"), DalvoNor.Model.DataSet_Hyoujyun)

    ''' <summary>
    ''' Field initializers run in declaration order, so Global_Variable above is already assigned
    ''' when these constructors read CS_Hyoujyun and CS_User; if the "variable" property is missing,
    ''' constructing this class throws a NullReferenceException here.
    ''' </summary>
    Dim _dm_Hyoujyun As New DalvoNor.Model.DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun) 'データマネージャ
    ''' <summary>
    ''' The SQL managers are used only when DataAccess is "SQL"; the data managers on the
    ''' neighbouring lines serve the other path, and each method repeats the same branch.
    ''' </summary>
    Dim _SQLdm_Hyoujyun As New DalvoNor.Model.SQLServerManager_Hyoujyun 'データマネージャ
    Dim _dm_User As New DalvoNor.Model.DataManager_User(Global_Variable.CS_User) 'データマネージャ
    Dim _SQLdm_User As New DalvoNor.Model.SQLServerManager_User 'データマネージャ
    ''' <summary>
    ''' Assigned from outside. When it is Nothing, getItemsSource neither adds the design's own 積算
    ''' dates nor reads the selection history.
    ''' </summary>
    Public _viewModel_T030_設計書 As ViewModel_T030_設計書

    ''' <summary>
    ''' Every labeled date row, newest first, built once by getItemsSource. The rule selectors
    ''' filter this list by date window and set 年度内最新 directly on its row objects, so the flag
    ''' changes what other holders of these rows see.
    ''' </summary>
    Public lst歩掛年月日全て As New List(Of Model.Row_歩掛年月日)
    ''' <summary>
    ''' One row per distinct 歩掛年度, carrying that group's latest date; ルールによる歩掛年月日の取得 checks a
    ''' requested 歩掛年度 against this list to choose its path.
    ''' </summary>
    Public lst歩掛年度のみ As New List(Of Model.Row_歩掛年月日)
    ''' <summary>
    ''' Deserialized history of earlier selections for the active 積算; getlst歩掛年度と履歴 merges in the
    ''' entries whose dates are not already offered.
    ''' </summary>
    Public lst歩掛年度_履歴 As New List(Of Model.Row_歩掛年月日)

#End Region

    'standardテーブルの歩掛年月日が最新バージョンに更新されているか確認して、未更新であればアップデートをかけ、ユーザーテーブルのバージョンを最新に合わせる
    Public Function Update歩掛年月日バージョンリスト() As Boolean

        ' Returns True when no update was needed or the update completed, and False after any
        ' exception, which is logged as a warning. The steps run in a fixed order: check the
        ' stored version, delete the T131 rows with L000 = -1, collect dates from the standard and
        ' user databases, insert the dates still missing, then write the new version into T154 so
        ' the next check sees them as current.
        Try

            ' Filled ByRef by the check with the current M900 text of the T154 control row, then
            ' handed to ADO_Update_T154 as the value before the update.
            Dim M900更新前文字 As String = ""
            If check歩掛年月日バージョンリストを更新するか否か(M900更新前文字) = True Then

                ' Both branches perform the same delete, collect, insert and version-stamp
                ' sequence; only the data access differs.
                Select Case Global_Variable.DataAccess
                    Case "SQL"
                        ' The delete, the inserts and the T154 update share one transaction, so a
                        ' failure at any step rolls back to the previous T131 rows and version.
                        _SQLdm_Hyoujyun.BeginTransaction()
                        Try

                            '一旦T131を削除
                            _SQLdm_Hyoujyun.ADO_Delete_T131_L000(-1)

                            '標準、ユーザーテーブルのT150＆T264から最新の歩掛年月日を抽出してT131へ追加
                            Dim temp_lstDateTime_2 As New List(Of DateTime)
                            ' Both managers append to the same list, so a date present in both the
                            ' standard and the user data appears twice; the HashSet below keeps
                            ' the second copy from being inserted.
                            _SQLdm_Hyoujyun.ADO_T歩掛年月日_Fill(temp_lstDateTime_2)
                            _SQLdm_User.ADO_T歩掛年月日_Fill(temp_lstDateTime_2)

                            'T131への接続開始
                            Dim myCommand_SQL_T131 As SqlClient.SqlCommand
                            ' A single command is reused: first as a COUNT probe for each date,
                            ' then as one batch holding all the INSERT statements and their
                            ' numbered parameters.
                            myCommand_SQL_T131 = _SQLdm_Hyoujyun.CreateCommand

                            Dim strValue As String = ""
                            Dim intInsertNo As Integer = 0
                            myCommand_SQL_T131.Parameters.Add("@L001", SqlDbType.Int)
                            ' Keys already queued in this batch. The COUNT probe only sees rows
                            ' already in T131, not the pending batch, so without this set a date
                            ' supplied by both databases would be inserted twice.
                            Dim queuedL001 As New HashSet(Of Integer)
                            For Each tempDat In temp_lstDateTime_2
                                Dim L001 As DateTime = tempDat
                                myCommand_SQL_T131.CommandText =
                                    " SELECT COUNT(*) FROM T131 WHERE L000=-1 AND L001=@L001"
                                ' The key is the date written as an integer yyyyMMdd, for example
                                ' 2024-03-15 becomes 20240315; the same conversion is used for the
                                ' insert parameter below and on the dataset path.
                                myCommand_SQL_T131.Parameters("@L001").Value = CInt(L001.ToString("yyyyMMdd"))
                                Dim intCnt As Integer = CType(myCommand_SQL_T131.ExecuteScalar, Integer)

                                '標準、ユーザーテーブルのT150＆T264の最新の歩掛年月日をT131へ追加
                                If intCnt <= 0 AndAlso queuedL001.Add(CInt(L001.ToString("yyyyMMdd"))) Then

                                    ' Each queued row gets its own numbered parameters (@L001_0
                                    ' and @D000_0, then @L001_1 and @D000_1, and so on) so the
                                    ' whole batch can run in one ExecuteNonQuery.
                                    strValue &=
                                        "INSERT INTO T131 (L000,L001,D000) VALUES (-1,@L001_" & intInsertNo & ",@D000_" & intInsertNo & ");"
                                    myCommand_SQL_T131.Parameters.AddWithValue("@L001_" & intInsertNo, CInt(tempDat.ToString("yyyyMMdd")))
                                    myCommand_SQL_T131.Parameters.AddWithValue("@D000_" & intInsertNo, tempDat)
                                    intInsertNo += 1
                                End If

                            Next

                            ' When every date already existed, the batch text stays empty and
                            ' nothing is executed.
                            If String.IsNullOrWhiteSpace(strValue) = False Then
                                myCommand_SQL_T131.CommandText = strValue
                                myCommand_SQL_T131.ExecuteNonQuery()
                            End If

                            myCommand_SQL_T131.Dispose()

                            'ユーザーテーブルの最新バージョンに合わせる
                            _SQLdm_User.getSqlConnection()

                            ' Records the new version from the old M900 text and the user data's
                            ' latest T264 D010 value; the commit runs only after this call
                            ' succeeds.
                            _SQLdm_Hyoujyun.ADO_Update_T154_歩掛年月日バージョン(M900更新前文字, _SQLdm_User.ADO_T264_D010_最新)
                            _SQLdm_Hyoujyun.Commit()

                        Catch ex As Exception
                            ' A failed rollback is wrapped in an ApplicationException carrying its
                            ' full text, which replaces the original error; otherwise the original
                            ' exception is rethrown to the outer Catch, which logs it and returns
                            ' False.
                            Try
                                _SQLdm_Hyoujyun.Rollback()
                            Catch ex2 As Exception
                                Throw New ApplicationException(ex2.ToString)
                            End Try
                            Throw

                        End Try

                    ' The non-SQL branch works through the typed dataset and opens no explicit
                    ' transaction, so a failure partway through can leave the delete applied
                    ' without the new rows.
                    Case Else

                        '一旦T131を削除
                        _dm_Hyoujyun.ADO_Delete_T131_L000(-1)
                        ' Reloads T131 into the dataset after the delete, so the LINQ count below
                        ' is made against the table without the removed -1 rows.
                        _dm_Hyoujyun.T131_Fill(_ds_Hyoujyun)

                        '標準、ユーザーテーブルのT150＆T264から最新の歩掛年月日を抽出してT131へ追加
                        Dim lstT131_DateTime As New List(Of DateTime)
                        ' As on the SQL branch, both sources append to one list and a date can
                        ' appear twice.
                        _dm_Hyoujyun.ADO_T歩掛年月日_Fill(lstT131_DateTime)
                        _dm_User.ADO_T歩掛年月日_Fill(lstT131_DateTime)


                        ' Each date is looked up in the in-memory T131 table using the same
                        ' yyyyMMdd integer key as the SQL branch.
                        For Each tempDat2 In lstT131_DateTime

                            '配列をLINQで処理方法
                            Dim intCnt As Integer =
                                _ds_Hyoujyun.T131.Where(Function(l) l.L000_設計書No = -1 And l.L001_積算No = CType(tempDat2.ToString("yyyyMMdd"), Integer)).Count

                            '標準、ユーザーテーブルのT150＆T264の最新の歩掛年月日をT131へ追加
                            If intCnt <= 0 Then

                                ' The new row takes L000 = -1, the marker that both branches
                                ' delete and count, and its key and date come from the same
                                ' DateTime value.
                                Dim newrow As DataSet_Hyoujyun.T131Row
                                newrow = _ds_Hyoujyun.T131.NewT131Row
                                newrow.L000_設計書No = -1
                                newrow.L001_積算No = CType(tempDat2.ToString("yyyyMMdd"), Integer)
                                newrow.D000_対象年月日 = tempDat2
                                _dm_Hyoujyun.AddRow_T131(_ds_Hyoujyun, newrow)

                            End If
                        Next

                        'T131へ反映
                        _dm_Hyoujyun.T130_T131_Update(_ds_Hyoujyun)

                        'ユーザーテーブルの最新バージョンに合わせる
                        _dm_Hyoujyun.ADO_Update_T154_歩掛年月日バージョン(M900更新前文字, _dm_User.ADO_T264_D010_最新)

                End Select

            End If

            ' Also reached when the check reports that no update is needed.
            Return True

        Catch ex As Exception
            ' The exception text goes to both the event log and the file log, and False tells the
            ' caller the update did not complete.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

            Return False

        End Try

    End Function

    '標準データの歩掛年月日の最新バージョンがUserデータの最新バージョンと合致しているか確認
    Private Function check歩掛年月日バージョンリストを更新するか否か(ByRef M900更新前文字 As String) As Boolean

        ' Returns True (update needed) when M900 is empty, when its 歩掛年月日 entry is empty, when
        ' that entry does not split into exactly five comma-separated parts, when any part is not
        ' an integer, or when any part differs from its current value. Returns False only when all
        ' five parts match, when the control row is missing, or on an exception. Parts 0 to 3 are
        ' compared with the table versions of T114, T128, T154 and T164; part 4 is compared with
        ' the user data's latest T264 D010.
        Try
            ' On the SQL branch the connection belongs to the manager and stays open; the OleDb
            ' connection is created here and closed again below.
            Dim myConnection As System.Data.Common.DbConnection
            Dim myCommand As System.Data.Common.DbCommand
            Select Case Global_Variable.DataAccess
                Case "SQL"
                    _SQLdm_Hyoujyun.getSqlConnection()
                    myConnection = _SQLdm_Hyoujyun.sqlConnection
                    myCommand = myConnection.CreateCommand
                Case Else
                    myConnection = New System.Data.OleDb.OleDbConnection
                    myConnection.ConnectionString = Global_Variable.CS_Hyoujyun
                    myCommand = New System.Data.OleDb.OleDbCommand
                    myCommand.Connection = myConnection
                    myConnection.Open()
            End Select
            ' Reads the single control row picked out by L000 = 0 and the fixed A000 key.
            myCommand.CommandText = " SELECT M900 FROM T154" &
                " WHERE L000=0 AND A000='C0 00000000000000000000'"

            Dim myReader As System.Data.Common.DbDataReader = myCommand.ExecuteReader
            Dim intCnt As Integer = 0
            ' Only the first row is read. intCnt becomes 1 even when M900 is NULL, in which case
            ' M900更新前文字 stays "" and the method returns True.
            While myReader.Read
                intCnt += 1
                If IsDBNull(myReader("M900")) Then Exit While
                M900更新前文字 = myReader("M900")
                Exit While
            End While
            myReader.Close()
            myCommand.Dispose()

            ' Only the OleDb connection opened in this method is closed; the SQL manager's
            ' connection is left open.
            If Global_Variable.DataAccess <> "SQL" Then
                myConnection.Close()
                myConnection.Dispose()
            End If

            Dim temp歩掛年月日 As String = ""
            ' A missing control row shows an error box and returns False, so no update runs.
            If intCnt > 0 Then
                If M900更新前文字 = "" Then
                    Return True
                Else
                    ' PrmGet reads the entry named "歩掛年月日" out of the M900 text, and the result is
                    ' trimmed before use.
                    Dim ss As New FenleTra.Common.ObraNex.DalviLin
                    temp歩掛年月日 = Trim(ss.PrmGet(M900更新前文字, "歩掛年月日"))
                End If
            Else
                MessageBox.Show("ct標準.mdbの歩掛年月日確認用のデータが見つかりません。", "システムエラー", MessageBoxButton.OK)
                Return False
            End If

            If temp歩掛年月日 = "" Then Return True

            ' For example, if the stored entry is "5,2,9,1,7" and T128 now reports version 3, the
            ' second comparison fails and the method returns True.
            Dim strSplit() As String = temp歩掛年月日.Split(",")
            If strSplit.Length = 5 Then

                Dim int歩掛年月日VerNo As String = strSplit(0)  'バージョンを取得
                Dim int2SyubetuNo As String = strSplit(1)  'バージョンを取得
                Dim int3Syubetu_Main As String = strSplit(2)
                Dim int3Syubetu_Sub As String = strSplit(3)
                Dim int4DATUserNendo As String = strSplit(4)
                Dim int歩掛年月日VerNo2 As Integer
                ' Each block returns True as soon as it finds a mismatch or an unparsable part, so
                ' the later comparisons run only while every earlier one has matched.
                If Integer.TryParse(int歩掛年月日VerNo, int歩掛年月日VerNo2) = True Then

                    Dim str歩掛年月日VerNo As String
                    If Global_Variable.DataAccess = "SQL" Then
                        str歩掛年月日VerNo = _SQLdm_Hyoujyun.get_テーブルバージョン番号("T114")
                    Else
                        str歩掛年月日VerNo = _dm_Hyoujyun.get_テーブルバージョン番号("T114")
                    End If

                    ' CType throws if the table reports a non-numeric version; the Catch logs it
                    ' and returns False, so no update is made.
                    If int歩掛年月日VerNo2 = CType(str歩掛年月日VerNo, Integer) Then
                        '更新不要
                    Else
                        Return True

                    End If
                Else
                    Return True

                End If


                Dim int歩掛年度ランクVerNo2 As Integer
                ' Part 1 is compared with the version reported for T128.
                If Integer.TryParse(int2SyubetuNo, int歩掛年度ランクVerNo2) = True Then

                    Dim str歩掛年度ランクVerNo As String
                    If Global_Variable.DataAccess = "SQL" Then
                        str歩掛年度ランクVerNo = _SQLdm_Hyoujyun.get_テーブルバージョン番号("T128")
                    Else
                        str歩掛年度ランクVerNo = _dm_Hyoujyun.get_テーブルバージョン番号("T128")
                    End If

                    If int歩掛年度ランクVerNo2 = CType(str歩掛年度ランクVerNo, Integer) Then
                        '更新不要
                    Else
                        Return True

                    End If
                Else
                    Return True

                End If


                Dim int歩掛年月ランクVerNo2 As Integer
                ' Part 2 is compared with the version reported for T154.
                If Integer.TryParse(int3Syubetu_Main, int歩掛年月ランクVerNo2) = True Then

                    Dim str歩掛年月ランクVerNo As String
                    If Global_Variable.DataAccess = "SQL" Then
                        str歩掛年月ランクVerNo = _SQLdm_Hyoujyun.get_テーブルバージョン番号("T154")
                    Else
                        str歩掛年月ランクVerNo = _dm_Hyoujyun.get_テーブルバージョン番号("T154")
                    End If

                    If int歩掛年月ランクVerNo2 = CType(str歩掛年月ランクVerNo, Integer) Then
                        '更新不要
                    Else
                        Return True

                    End If
                Else
                    Return True

                End If


                Dim int3Syubetu_Sub2 As Integer
                ' Part 3 is compared with the version reported for T164.
                If Integer.TryParse(int3Syubetu_Sub, int3Syubetu_Sub2) = True Then

                    Dim str3Syubetu_Sub As String
                    If Global_Variable.DataAccess = "SQL" Then
                        str3Syubetu_Sub = _SQLdm_Hyoujyun.get_テーブルバージョン番号("T164")
                    Else
                        str3Syubetu_Sub = _dm_Hyoujyun.get_テーブルバージョン番号("T164")
                    End If

                    If int3Syubetu_Sub2 = CType(str3Syubetu_Sub, Integer) Then
                        '更新不要
                    Else
                        Return True

                    End If
                Else
                    Return True

                End If

                Dim int4DATUserNendo2 As Integer
                ' Part 4 is compared with the latest D010 value in the user data's T264 rather
                ' than with a table version.
                If Integer.TryParse(int4DATUserNendo, int4DATUserNendo2) = True Then

                    Dim str4DATUserNendo As String
                    If Global_Variable.DataAccess = "SQL" Then
                        str4DATUserNendo = _SQLdm_User.ADO_T264_D010_最新
                    Else
                        str4DATUserNendo = _dm_User.ADO_T264_D010_最新
                    End If

                    ' This is the only path that reports the data as up to date.
                    If int4DATUserNendo2 = CType(str4DATUserNendo, Integer) Then
                        Return False

                    Else
                        Return True

                    End If
                Else
                    Return True

                End If

            Else
                Return True

            End If

        Catch ex As Exception
            ' Errors here return False, so the caller skips the update rather than retrying.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

            Return False
        End Try

    End Function


    ''' <summary>
    ''' Builds two ByRef lists from the protection object's BukaNen entries, which are six-digit
    ''' numeric strings made of a four-digit year and a two-digit day. For each new year it adds the
    ''' year once and three candidate rows for March 15, 25 and 31, with 権限 False. It then sets 権限
    ''' True on the candidate that matches the entry's day. For example, "202425" adds year 2024
    ''' with three rows and flags the March 25 row.
    ''' </summary>
    Private Function getCTP_DAT(ByRef lstCTP_DATの年のみ As List(Of Integer), ByRef lstCTP_DATの3月のみ As List(Of Model.Row_歩掛年月日)) As Boolean

        Try

            For Each tempStr In Gloval_Protect.BukaNen

                ' Entries that are not numeric or not exactly six characters are skipped.
                If IsNumeric(tempStr) AndAlso tempStr.Length = 6 Then

                    Dim intYear As Integer = tempStr.Substring(0, 4)
                    ' Only the first entry for a year adds the three candidate rows; later entries
                    ' for the same year just flag another candidate.
                    If lstCTP_DATの年のみ.IndexOf(intYear) = -1 Then
                        lstCTP_DATの年のみ.Add(intYear)
                        lstCTP_DATの3月のみ.Add(New Model.Row_歩掛年月日((intYear & "/03/15"), False))
                        lstCTP_DATの3月のみ.Add(New Model.Row_歩掛年月日((intYear & "/03/25"), False))
                        lstCTP_DATの3月のみ.Add(New Model.Row_歩掛年月日((intYear & "/03/31"), False))

                    End If
                    Dim aux As String = ""
                    ' A day of 31 maps to March 31 only from year 2014 on; earlier years map it to
                    ' March 15. Any other day leaves aux empty and flags nothing.
                    If tempStr.EndsWith("15") Then
                        aux = intYear & "/03/15"
                    ElseIf tempStr.EndsWith("25") Then
                        aux = intYear & "/03/25"
                    ElseIf tempStr.EndsWith("31") Then
                        '2013/12/04豊岡市対応
                        If intYear >= 2014 Then
                            aux = intYear & "/03/31"
                        Else
                            aux = intYear & "/03/15"
                        End If
                    End If
                    If aux <> "" Then
                        ' Flags the first candidate row whose 歩掛年月日 equals aux; the candidates for
                        ' this year were added above, so a match is expected.
                        Dim query = lstCTP_DATの3月のみ.Where(Function(a) a.歩掛年月日 = aux)
                        If query.Count > 0 Then
                            query.First.権限 = True
                        End If
                    End If

                End If

            Next
            ' Reached even when BukaNen has no usable entries, in which case both lists stay
            ' empty.
            Return True

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

            Return False

        End Try
    End Function


#Region "委託対応"
    ''' <summary>
    ''' Builds the cached lists once, from T131 rows selected by the protection object's years and
    ''' March candidates, plus dates already used by this design's 積算. Each date gets a 歩掛年度 label
    ''' and a 表示区分 from a chain of date rules, then the rows are grouped by label. Errors are logged
    ''' and leave the lists partly filled.
    ''' </summary>
    Public Function getItemsSource() As Boolean
        Try
            ' A ja-JP culture set to the Gregorian calendar, so "yyyy/MM/dd" formatting gives
            ' Western years with slashes whatever the user's regional settings.
            Dim ci As New System.Globalization.CultureInfo("ja-JP", False)
            ci.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar

            ' Work happens only while lst歩掛年月日全て is empty. To rebuild, clear both lst歩掛年月日全て and
            ' lst歩掛年度のみ; clearing only the first would append a second copy of the groups.
            If lst歩掛年月日全て.Count < 1 Then
                Dim strTemp As String

                Dim listT131 As New List(Of DataSet_Hyoujyun.T131Row)
                Dim lstCTP_DATの年のみ As New List(Of Integer)
                Dim lstCTP_DATの3月のみ As New List(Of Model.Row_歩掛年月日)
                ' The year list and flagged March candidates feed GetList_T131_歩掛年月日, which fills
                ' listT131 with the rows to offer.
                getCTP_DAT(lstCTP_DATの年のみ, lstCTP_DATの3月のみ)
                _dm_Hyoujyun.GetList_T131_歩掛年月日(_ds_Hyoujyun, listT131, lstCTP_DATの年のみ, lstCTP_DATの3月のみ)

                Dim lstT131_DateTime As New List(Of DateTime)

                For Each tempDat In listT131
                    ' Dates after the current moment are kept only when Global_Variable.IsGr is
                    ' True.
                    If Now >= tempDat.D000_対象年月日 Then
                        lstT131_DateTime.Add(tempDat.D000_対象年月日)
                    ElseIf Global_Variable.IsGr Then
                        lstT131_DateTime.Add(tempDat.D000_対象年月日)
                    End If
                Next

                ' Each date already set on this design's 積算 rows is added when not already
                ' present, even if it is in the future, so an existing selection can still be
                ' shown; CDate(Nothing) is DateTime.MinValue, so unset dates are skipped.
                If _viewModel_T030_設計書 IsNot Nothing Then
                    For Each tempDat As Model.Row_T031_設計書_積算 In _viewModel_T030_設計書.childViewModel_T031_設計書_積算.lstT031_設計書_積算
                        If tempDat.T031_D000_歩掛年月日 > CDate(Nothing) Then
                            If lstT131_DateTime.Where(Function(d) CType(d, DateTime).Date = tempDat.T031_D000_歩掛年月日).Count <= 0 Then
                                lstT131_DateTime.Add(tempDat.T031_D000_歩掛年月日)
                            End If
                        End If
                    Next
                End If

                Dim ss As New FenleTra.Common.ObraNex.ObraNex

                ' Dates are processed newest first, and in the ElseIf chain below the first
                ' matching branch decides the label; reordering branches changes which label a
                ' date gets.
                For Each tempDat4 As DateTime In (From a In lstT131_DateTime Order By a.Date Descending)

                    '1つの歩掛年度プルダウンにつき、1つの日付配列を格納
                    Dim newBukanendo As New Model.Row_歩掛年月日
                    ' strTemp is the date text passed to ss.Date_Time("四月始和暦年度", ...), whose
                    ' result becomes the base of the 歩掛年度 label.
                    strTemp = tempDat4.ToString("yyyy/MM/dd", ci)
                    ' From 2014 on, dates from March 25 to 31 are labeled from the date one year
                    ' later and marked 国交省暫定版; for example 2024-03-28 is labeled from
                    ' "2025/03/28".
                    If #3/25/2014# <= tempDat4 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day >= 25 AndAlso tempDat4.Day <= 31 Then
                        strTemp = tempDat4.AddYears(1).ToString("yyyy/MM/dd", ci)
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " 国交省暫定版"
                        newBukanendo.表示区分 = "国交省"
                    ElseIf tempDat4.Year = 2019 AndAlso tempDat4.Month = 10 AndAlso tempDat4.Day = 15 Then
                        '2019/09/01 追加
                        newBukanendo.歩掛年度 = "令和元年度 (令和元年10月15日適用以降)"
                        ' This exact date gets a fixed label instead of one from Date_Time.
                        newBukanendo.表示区分 = "広島県農林"
                    ElseIf tempDat4.Year = 2018 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 19 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (平成30年5月改訂)"
                        newBukanendo.表示区分 = "全て,岡山"
                    ElseIf tempDat4.Year = 2018 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 24 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (平成30年5月改訂)"
                        newBukanendo.表示区分 = "全て,広島県,広島市"
                    ElseIf tempDat4.Year = 2020 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 24 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (令和02年5月改訂)"
                        newBukanendo.表示区分 = "全て,広島県,広島市"
                    ElseIf tempDat4.Year >= 2023 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 24 Then
                        Dim 和暦Culture = New System.Globalization.CultureInfo("ja-JP", True)
                        和暦Culture.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
                        Dim 和暦 As String = tempDat4.ToString("ggyy年", 和暦Culture)
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (" & 和暦 & "5月改訂)"
                        '2024/02/01 追加
                        newBukanendo.表示区分 = "広島市令和04年度 (令和05年5月改訂)"
                    ElseIf tempDat4.Year <= 2023 AndAlso
                            Not (tempDat4.Year = 2017 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 23) AndAlso
                            ((tempDat4.Month = 1 AndAlso tempDat4.Day = 15) Or
                             (tempDat4.Month = 3 AndAlso tempDat4.Day = 23)) Then
                        '2023/12/20
                        '2023/9/15改訂廃止...国からの要望
                        Dim 和暦Culture = New System.Globalization.CultureInfo("ja-JP", True)
                        和暦Culture.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
                        ' Reached for January 15 and March 23 dates up to 2023, except March 23,
                        ' 2017, which the condition excludes so a later branch labels it. These
                        ' get "1月改訂" and 表示区分 "広島市委託".
                        Dim 和暦 As String = tempDat4.ToString("ggyy年", 和暦Culture)
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (" & 和暦 & "1月改訂)"
                        newBukanendo.表示区分 = "広島市委託"
                    ElseIf tempDat4.Year = 2018 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 22 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (平成30年4月改訂)"
                        newBukanendo.表示区分 = "全て,広島県,広島市"
                    ElseIf #10/1/2015# <= tempDat4 And tempDat4 <= #3/19/2016# Or
                        #10/1/2016# <= tempDat4 And tempDat4 <= #3/20/2017# Or
                        #10/1/2017# <= tempDat4 And tempDat4 <= #3/24/2018# Or
                        #10/1/2018# <= tempDat4 And tempDat4 <= #3/24/2019# Or
                        #10/1/2019# <= tempDat4 And tempDat4 <= #3/24/2020# Or
                        #10/1/2020# <= tempDat4 And tempDat4 <= #3/24/2021# Or
                        #10/1/2021# <= tempDat4 And tempDat4 <= #3/24/2022# Or
                        #10/1/2022# <= tempDat4 And tempDat4 <= #3/24/2023# Or
                        #10/1/2023# <= tempDat4 And tempDat4 <= #3/24/2024# Or
                        #10/1/2024# <= tempDat4 And tempDat4 <= #3/24/2025# Or
                        #10/1/2025# <= tempDat4 And tempDat4 <= #3/24/2026# Then

                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " 10月版"
                        ' Dates from October 1 through the following March 24 in each listed span
                        ' get the 10月版 suffix, unless an earlier branch already matched. A March
                        ' 24 date in 2024 or 2025 is caught by the 2023-or-later branch above, and
                        ' dates beyond the last span fall through to the default label.
                        newBukanendo.表示区分 = "全て,国交省,広島県,岡山"

                    ElseIf tempDat4.Year = 2017 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 23 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (平成29年5月改訂)"
                        newBukanendo.表示区分 = "全て,広島県,広島市"
                    ElseIf tempDat4.Year = 2017 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 22 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (平成29年4月改訂)"
                        newBukanendo.表示区分 = "全て,広島県,広島市"
                    ElseIf tempDat4.Year = 2018 AndAlso tempDat4.Month = 7 AndAlso tempDat4.Day = 7 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & "土木+平成29年度水道"
                        newBukanendo.表示区分 = "広島市水道"
                    ElseIf tempDat4.Year = 2017 AndAlso tempDat4.Month = 8 AndAlso tempDat4.Day = 8 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & "土木(経費)+平成28年度水道"
                        newBukanendo.表示区分 = "広島市水道"
                    ElseIf tempDat4.Year = 2017 AndAlso tempDat4.Month = 7 AndAlso tempDat4.Day = 7 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & "土木+平成28年度水道"
                        newBukanendo.表示区分 = "広島市水道"

                    ElseIf tempDat4.Year = 2016 AndAlso tempDat4.Month = 8 AndAlso tempDat4.Day = 8 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & "土木(経費)+平成27年度水道"
                        newBukanendo.表示区分 = "広島市水道"
                    ElseIf tempDat4.Year = 2016 AndAlso tempDat4.Month = 7 AndAlso tempDat4.Day = 7 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & "土木+平成27年度水道"
                        newBukanendo.表示区分 = "広島市水道"

                    ElseIf tempDat4.Year = 2016 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 20 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (平成28年上水早着版)"
                        newBukanendo.表示区分 = "上水早着版"
                    ElseIf tempDat4.Year = 2016 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 22 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (平成28年4月改訂)"
                        newBukanendo.表示区分 = "全て,広島県,広島市"

                    ElseIf tempDat4.Year = 2015 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 21 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (平成27年8月改訂)"
                        newBukanendo.表示区分 = "広島市"
                    ElseIf tempDat4.Year = 2015 AndAlso tempDat4.Month = 3 AndAlso tempDat4.Day = 20 Then
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp) & " (平成27年4月改訂)"
                        newBukanendo.表示区分 = "広島市"
                    Else
                        ' The default label is just the fiscal-year text, with 表示区分 "全て".
                        newBukanendo.歩掛年度 = ss.Date_Time("四月始和暦年度", strTemp)
                        newBukanendo.表示区分 = "全て"
                    End If

                    ' DispLabel shows the plain date, while 歩掛年度 holds the label computed above.
                    newBukanendo.歩掛年月日 = tempDat4
                    newBukanendo.DispLabel = tempDat4.ToString("yyyy/MM/dd", ci)

                    '広島市委託の場合は日付によって歩掛年度が異なるので、該当があれば、歩掛年度、表示区分を置き換え
                    If tempDat4.Year > 2023 Then
                        ' For years after 2023 the cached dictionary can replace the label. When
                        ' 選択区分 is True, a clone relabeled with the dictionary's 年度 and "広島市委託" is
                        ' added ahead of the normal row, so both appear. When it is False, the row
                        ' itself is relabeled and only that version is added.
                        Dim dic As Dictionary(Of DateTime, (年度 As String, 選択区分 As Boolean)) = Get広島市委託歩掛年度表示Dictionary()
                        If dic.ContainsKey(newBukanendo.歩掛年月日) Then
                            Dim item = dic(newBukanendo.歩掛年月日)
                            '選択区分がTrue(通常)ならなもの_lst歩掛年月日全てに追加
                            If item.選択区分 = True Then
                                Dim add_row As Model.Row_歩掛年月日 = newBukanendo.Clone
                                add_row.歩掛年度 = item.年度
                                add_row.表示区分 = "広島市委託"
                                lst歩掛年月日全て.Add(add_row)
                            Else
                                'コンボにはbukanendoの年度を表示
                                newBukanendo.歩掛年度 = item.年度
                                newBukanendo.表示区分 = "広島市委託"
                            End If
                        End If
                    End If

                    '歩掛年月日を全て追加
                    lst歩掛年月日全て.Add(newBukanendo)

                Next

                ' Groups by 歩掛年度; each group takes the latest date and the largest 表示区分 string.
                ' The two maxima are taken separately, so the 表示区分 can come from a different row
                ' than the date.
                Dim groupDatas = From p In lst歩掛年月日全て
                                 Group By p.歩掛年度 Into g = Group
                                 Select 歩掛年度,
                                        歩掛年月日 = g.Max(Function(p) p.歩掛年月日),
                                        表示区分 = g.Max(Function(p) p.表示区分)
                                 Order By 歩掛年月日 Descending

                '歩掛年月日が登録されている物を格納
                If groupDatas.Count > 0 Then
                    ' Used only to read the serialized history; the empty constructor arguments
                    ' are passed as they stand.
                    Dim auxDatas As New FenleTra.Common.Xml.SkXmlSerializer("", "", "")
                    ' History is read only when a design view model is attached and Read reports
                    ' success; the active 積算 must then be set, or the exception is caught and
                    ' logged by the outer Catch.
                    If _viewModel_T030_設計書 IsNot Nothing _
                            AndAlso auxDatas.Read(Of Model.Row_歩掛年月日)(
                                _viewModel_T030_設計書.childViewModel_T031_設計書_積算.activeT031_設計書_積算.T031_M025_歩掛年月日_履歴,
                                lst歩掛年度_履歴) Then
                        For Each 履歴 As Model.Row_歩掛年月日 In lst歩掛年度_履歴
                            ' Each history entry's label joins the fiscal-year text, "Ver" plus
                            ' the date as yyMMdd (2024-03-15 gives "Ver240315") and the 設定変更日.
                            Dim 歩掛年度 As String = ss.Date_Time("四月始和暦年度", 履歴.歩掛年月日.ToString)
                            履歴.DispLabel = 歩掛年度 & "  Ver" & 履歴.歩掛年月日.ToString("yyMMdd", ci) & "  設定変更日:" & 履歴.設定変更日.ToString("yyyy/MM/dd", ci)
                        Next
                    End If
                    ' Group rows use the 歩掛年度 itself as DispLabel, so the picker shows one entry
                    ' per label.
                    For Each tempBukeKBn In groupDatas
                        Dim newBukanendo2 As New Model.Row_歩掛年月日
                        newBukanendo2.歩掛年度 = tempBukeKBn.歩掛年度
                        newBukanendo2.歩掛年月日 = tempBukeKBn.歩掛年月日
                        newBukanendo2.表示区分 = tempBukeKBn.表示区分
                        newBukanendo2.DispLabel = tempBukeKBn.歩掛年度
                        lst歩掛年度のみ.Add(newBukanendo2)
                    Next
                End If

            End If

        Catch ex As Exception
            ' Lists filled before the error are kept, and because the Count check above then
            ' fails, later calls do not rebuild them.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

        End Try

    End Function
#End Region

#Region "Model選択"
    ''' <summary>
    ''' 歩掛年月日Model取得、選択
    ''' </summary>
    ''' <returns></returns>
    Public Function getlst歩掛年度と履歴() As Dictionary(Of Date, String)
        ' Returns a date-to-label map for a picker: one entry per 歩掛年度 group plus history dates
        ' not already covered, added newest first. On any error the entries added so far are
        ' returned.
        Dim dict As New Dictionary(Of Date, String)

        Try

            ' Fills the cached lists on the first call; later calls reuse them without reloading.
            getItemsSource()

            Dim lstAll As New List(Of Model.Row_歩掛年月日)
            For Each tempBukeKBn2 In lst歩掛年度のみ
                lstAll.Add(tempBukeKBn2)
            Next
            ' A history entry whose date matches no group row gets a new row labeled with its 歩掛年度
            ' and "Ver" plus yyMMdd.
            For Each 履歴 As Model.Row_歩掛年月日 In lst歩掛年度_履歴
                Dim checkValue = (From c In lstAll Where c.歩掛年月日 = 履歴.歩掛年月日)
                If checkValue.Count < 1 Then
                    Dim series As New Model.Row_歩掛年月日
                    series.歩掛年月日 = 履歴.歩掛年月日
                    series.DispLabel = 履歴.歩掛年度 & "  Ver" & 履歴.歩掛年月日.ToString("yyMMdd")
                    lstAll.Add(series)
                End If
            Next

            ' The order is newest first across groups and history, so where two entries share a
            ' date, the one added first to lstAll wins in the check below.
            Dim lst = (From c In lstAll Order By c.歩掛年月日 Descending)

            For Each tempBuka3 In lst.ToList
                ' A repeated date keeps the first entry for that date.
                If Not dict.ContainsKey(tempBuka3.歩掛年月日) Then
                    dict.Add(tempBuka3.歩掛年月日, tempBuka3.DispLabel)
                End If
            Next

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try

        Return dict

    End Function

    Public Function ルールによる歩掛年月日の取得(ByRef arg歩掛年月日 As Model.Row_歩掛年月日, ByVal 歩掛年度ガチガチ As String, ByVal 歩掛年度ルール As String, ByVal 歩掛年月ルール As String, ByVal int単価適用年月 As Integer, ByVal 表示設定ルール As String, ByVal bln手入力による変更 As Boolean, ByVal 発注者ID As String) As Boolean
        ' Shorthand overload that passes an empty 工種別 string and an empty 発注者名.
        Return ルールによる歩掛年月日の取得(arg歩掛年月日, 歩掛年度ガチガチ, 歩掛年度ルール, 歩掛年月ルール, int単価適用年月, 表示設定ルール, bln手入力による変更, 発注者ID, "", "")
    End Function
    Public Function ルールによる歩掛年月日の取得(ByRef arg歩掛年月日 As Model.Row_歩掛年月日, ByVal 歩掛年度ガチガチ As String, ByVal 歩掛年度ルール As String, ByVal 歩掛年月ルール As String, ByVal int単価適用年月 As Integer, ByVal 表示設定ルール As String, ByVal bln手入力による変更 As Boolean, ByVal 発注者ID As String, ByRef arg工種別歩掛年月日 As String, ByVal 発注図書_発注者名 As String) As Boolean
        ' Returns True with arg歩掛年月日 set when a row is chosen, and False with an empty row and a
        ' Nothing 工種別 string otherwise. If 歩掛年度ガチガチ names an existing group, the date is derived
        ' from that label and 単価適用年月. Otherwise a rule with a switch month chooses by month. With
        ' "画面指定", or a rule whose switch month is 0, arg歩掛年月日 is left as passed, so a non-Nothing
        ' input is returned unchanged with True.
        Try
            ' Seeds KosyubetuBukakariNendo from the caller's string, or clears the 工種別 state; the
            ' selectors read and update it, and the result is copied back into arg工種別歩掛年月日.
            If String.IsNullOrWhiteSpace(arg工種別歩掛年月日) = True Then
                ResetKosyuBetuBukakari()
            Else
                KosyubetuBukakariNendo = arg工種別歩掛年月日
            End If

            ' Clears 年度内最新 on every cached row; the selector sets it again only on the row it
            ' picks as the newest in its window.
            For Each tempbukanendo2 In lst歩掛年月日全て
                tempbukanendo2.年度内最新 = False
            Next

            Dim bukanendowork = (From c In lst歩掛年度のみ Where c.歩掛年度 = 歩掛年度ガチガチ)
            ' The requested label exists as a group, so the label and 単価適用年月 together determine
            ' the date.
            If bukanendowork.Count > 0 Then
                Dim intSettingChangeMonth = get切り替え月(歩掛年度ルール, int単価適用年月, 発注者ID)
                arg歩掛年月日 = 歩掛年度と単価適用日から歩掛年月日を取得(歩掛年度ガチガチ, int単価適用年月, intSettingChangeMonth, 歩掛年度ルール, 歩掛年月ルール, 表示設定ルール, bln手入力による変更, 発注図書_発注者名)
                arg工種別歩掛年月日 = KosyubetuBukakariNendo
            Else
                If String.IsNullOrEmpty(歩掛年度ルール) = False Then
                    Select Case 歩掛年度ルール
                        Case ""
                        Case "画面指定"
                        Case Else
                            Dim intSettingChangeMonth = get切り替え月(歩掛年度ルール, int単価適用年月, 発注者ID)
                            ' 0 means get切り替え月 did not recognize the rule, or could not use the
                            ' date, so no date is chosen on this path.
                            If intSettingChangeMonth > 0 Then
                                Dim bln国交省 As Boolean
                                ' The 国交省 flag only suppresses the "not found" message box in the
                                ' selector.
                                If 歩掛年度ルール = "国交省" Then
                                    bln国交省 = True
                                Else
                                    bln国交省 = False
                                End If

                                '単価適用日が4月以降の場合は前年度、4月より前の場合は前々年度
                                If 歩掛年度ルール = "[単価適用日]が4月以降の場合は前年度、4月より前の場合は前々年度" Then
                                    ' Moves 単価適用年月 back one year, for example 202105 becomes
                                    ' 202005, so the ordinary same-year/previous-year rule then
                                    ' yields the previous or the year before that.
                                    int単価適用年月 = int単価適用年月 - 100
                                ElseIf 歩掛年度ルール = "[単価適用日]が4月以降の場合は前年度、4月より前の場合は前々年度_建築_小田原市" Then
                                    ' This variant moves 201904 to 202003 back two years (201910
                                    ' becomes 201710) and every other value back one year.
                                    Select Case int単価適用年月
                                        Case 201904 To 202003
                                            int単価適用年月 = int単価適用年月 - 200
                                        Case Else
                                            int単価適用年月 = int単価適用年月 - 100
                                    End Select
                                End If

                                arg歩掛年月日 = 単価適用日がアスタ月以降の場合は同年度_アスタ月より前の場合は前年度(int単価適用年月, intSettingChangeMonth, 歩掛年度ルール, 歩掛年月ルール, bln国交省, 表示設定ルール, 発注図書_発注者名)
                                arg工種別歩掛年月日 = KosyubetuBukakariNendo
                            End If
                    End Select
                End If
            End If

            ' A Nothing result is replaced with an empty row, so the caller never receives Nothing
            ' but must check the return value.
            If arg歩掛年月日 Is Nothing Then
                arg歩掛年月日 = New Model.Row_歩掛年月日
                arg工種別歩掛年月日 = Nothing
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            ' Any error returns False and leaves arg歩掛年月日 as it was when the exception occurred.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

            Return False
        End Try
    End Function


    ''' <summary>
    ''' 歩掛年度ルールによって切り替え月を設定する
    ''' </summary>
    ''' <param name="歩掛年度ルール"></param>
    ''' <param name="int単価適用日">年月</param>
    ''' <param name="発注者ID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function get切り替え月(歩掛年度ルール As String, int単価適用日 As Integer, 発注者ID As String) As Integer

        ' Maps a rule string to the month from which 単価適用年月 (yyyyMM) belongs to the same 歩掛 year;
        ' earlier months belong to the year before. Unknown rules return 0. The date-based rules
        ' return 0 for inputs of 200001 or lower, and the 小田原市水道 rule returns 30 from fiscal 2016,
        ' a value that callers treat as outside 1 to 12.
        Dim ci As New System.Globalization.CultureInfo("ja-JP", False)
        ci.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar

        Select Case 歩掛年度ルール
            Case "[単価適用日]が4月以降の場合は同年度、4月より前の場合は前年度",
                 "[単価適用日]が4月以降の場合は前年度、4月より前の場合は前々年度",
                 "[単価適用日]が4月以降の場合は前年度、4月より前の場合は前々年度_建築_小田原市"
                Return 4
            Case "国交省"
                Return 4
            Case "[単価適用日]が6月以降の場合は同年度、6月より前の場合は前年度"
                Return 6
            Case "[単価適用日]が7月以降の場合は同年度、7月より前の場合は前年度",
                    "[単価適用日]が7月以降の場合は同年度、7月より前の場合は前年度_神奈川県"
                ' Returns 8 only when the second and third characters of 発注者ID are "14" and 単価適用年月
                ' falls from 202007 to 202103; for example such an ID with 202010 gives 8, and
                ' with 202104 gives 7.
                If 発注者ID.Length > 3 AndAlso
                        発注者ID.Substring(1, 2) = "14" AndAlso
                        (202007 <= int単価適用日 And int単価適用日 <= 202103) Then
                    Return 8
                Else
                    Return 7
                End If
            Case "広島市委託"
                '2019/05/15　変更　歩掛年月対応表テーブル適用後
                If int単価適用日 >= 201904 Then
                    Return 8
                Else
                    Return 7
                End If
            Case "呉市上下水道局"
                '2019/08/25 変更　歩掛年月対応表テーブル適用後
                If int単価適用日 >= 201904 Then
                    Return 8
                Else
                    Return 7
                End If
            Case "大阪府"
                Return 8
            Case "大阪府枚方市"
                Return 10
            Case "[単価適用日]が7月以降の場合は同年度、7月より前の場合は前年度_小田原市水道"
                If int単価適用日 > 200001 Then
                    ' Format turns 202105 into "2021/05/01", which is parsed with the Gregorian
                    ' ja-JP culture. April to December keep the year and January to March subtract
                    ' one, so 201602 belongs to fiscal 2015 and returns 7.
                    Dim tempDate As DateTime = DateTime.Parse(Format(int単価適用日, "0000/00/'01'"), ci)
                    Dim intYear As Integer
                    If tempDate.Month > 3 Then
                        intYear = tempDate.Year
                    Else
                        intYear = tempDate.Year - 1
                    End If
                    If intYear < 2016 Then
                        Return 7
                    Else
                        Return 30
                    End If
                Else
                    Return 0
                End If

            Case "[単価適用日]が8月以降の場合は同年度、8月より前の場合は前年度"
                Return 8
            Case "[単価適用日]が9月以降の場合は同年度、9月より前の場合は前年度"
                Return 9
            Case "[単価適用日]が10月以降の場合は同年度、10月より前の場合は前年度",
                 "[単価適用日]が10月以降の場合は同年度、10月より前の場合は前年度_2",
                 "[単価適用日]が10月以降の場合は同年度、10月より前の場合は前年度_東京都水道局"
                Return 10
            Case "[単価適用日]が11月以降の場合は同年度、11月より前の場合は前年度",
                 "[単価適用日]が11月以降の場合は同年度、11月より前の場合は前年度_2"
                Return 11
            Case "新年度適用月_2015年度以降6月_2014年以前8月", "新年度適用月_2015年度以降6月_2014年以前8月_呉市水道"
                If int単価適用日 > 200001 Then
                    ' Same fiscal-year derivation: fiscal 2014 or earlier gives 8, later years
                    ' give 6, so 201503 (fiscal 2014) gives 8 and 201504 gives 6.
                    Dim tempDate As DateTime = DateTime.Parse(Format(int単価適用日, "0000/00/'01'"), ci)
                    Dim intYear As Integer
                    If tempDate.Month > 3 Then
                        intYear = tempDate.Year
                    Else
                        intYear = tempDate.Year - 1
                    End If
                    If intYear <= 2014 Then
                        Return 8
                    Else
                        Return 6
                    End If
                Else
                    Return 0
                End If
            Case "新年度適用月_2016年以降10月_2015年度6月_2014年以前8月"
                If int単価適用日 > 200001 Then
                    ' Three tiers by fiscal year: 2014 or earlier gives 8, exactly 2015 gives 6,
                    ' and 2016 or later gives 10.
                    Dim tempDate As DateTime = DateTime.Parse(Format(int単価適用日, "0000/00/'01'"), ci)
                    Dim intYear As Integer
                    If tempDate.Month > 3 Then
                        intYear = tempDate.Year
                    Else
                        intYear = tempDate.Year - 1
                    End If
                    If intYear <= 2014 Then
                        Return 8
                    ElseIf intYear = 2015 Then
                        Return 6
                    Else
                        Return 10
                    End If
                Else
                    Return 0
                End If

            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' 単価適用日の適用対象を合わせて取得
    ''' </summary>
    ''' <param name="単価適用_年月"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function 単価適用日がアスタ月以降の場合は同年度_アスタ月より前の場合は前年度(単価適用_年月 As Integer, 歩掛年度の切れ目の単価適用月 As Integer, 歩掛年度ルール As String, 歩掛年月ルール As String, bln国交省 As Boolean, 表示設定ルール As String, 発注図書_発注者名 As String) As Model.Row_歩掛年月日
        ' Picks one row from lst歩掛年月日全て for 単価適用_年月 under a switch-month rule. It takes a date
        ' window from ViewModel_Haccyuusya's rule lookup, or derives one from the month and rule
        ' strings, and updates the 工種別 state on the way. The rows are then filtered by window,
        ' 表示区分 and label. A row on the month and day from the 歩掛年月対応表 is preferred; otherwise the
        ' newest row is returned and marked 年度内最新. Returns Nothing for invalid input, no match or
        ' an exception.
        Dim ci As System.Globalization.CultureInfo
        Dim 工種別歩掛ID As String = Nothing
        Dim int工種別歩掛ID As Integer = 0
        Dim lst工種別歩掛年月日 As List(Of Model.Row_工種別歩掛年月日)
        Dim 工種別歩掛年月日 As String = Nothing
        Dim 工種別歩掛単価適用年月 As Integer
        Dim 歩掛年度 As String = Nothing

        Try
            Dim 歩掛年月開始年月日 As Date
            Dim 歩掛年月終了年月日 As Date

            ' Values below 190001, including 0, are rejected before any parsing.
            If 単価適用_年月 < 190001 Then Return Nothing

            ci = New System.Globalization.CultureInfo("ja-JP", False)
            ci.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar
            Dim dt As DateTime
            ' Builds "yyyy/MM/01" from the digits, so 202105 becomes 2021-05-01; a month such as
            ' 13 fails TryParse and the method returns Nothing.
            If DateTime.TryParse(単価適用_年月.ToString.Substring(0, 4) & "/" & 単価適用_年月.ToString.Substring(4, 2) & "/01",
                                 ci, System.Globalization.DateTimeStyles.AssumeLocal, dt) = False Then Return Nothing

            歩掛年月開始年月日 = Date.MinValue
            歩掛年月終了年月日 = Date.MinValue

            Dim Haccyusa_歩掛年月日State As New ViewModel_Haccyuusya
            ' The lookup can fill the window bounds and a 工種別 ID with its own 単価 month. When it
            ' succeeds, blnルール取得 is True and the 表示区分 filters further down are skipped.
            Dim blnルール取得 As Boolean = Haccyusa_歩掛年月日State.Get歩掛年月日_開始日_終了日_Fromルール(歩掛年度ルール, 表示設定ルール, 発注図書_発注者名, 単価適用_年月, "", 歩掛年月開始年月日, 歩掛年月終了年月日, 工種別歩掛ID, 工種別歩掛単価適用年月)

            ' A numeric 工種別 ID builds the per-work-type list and stores it with its serialized
            ' string; a non-numeric one, or an empty list, clears the 工種別 state.
            If String.IsNullOrWhiteSpace(工種別歩掛ID) = False Then
                If Integer.TryParse(工種別歩掛ID, int工種別歩掛ID) Then
                    工種別歩掛年月日 = KosyubetuBukakariNendo
                    Dim julyData As Model.Row_歩掛年月日 = Nothing
                    If 歩掛年月開始年月日 <> Date.MinValue Then
                        julyData = GetEnableBukakari(歩掛年月開始年月日, 歩掛年月終了年月日, 表示設定ルール, 単価適用_年月)
                        If julyData IsNot Nothing Then
                            ' The 10月版 suffix is removed when the item source holds no 10月版 label,
                            ' so the label matches the item source's wording.
                            If julyData.歩掛年度.Contains("10月版") AndAlso _blnBukaContains10 = False Then
                                歩掛年度 = julyData.歩掛年度.Replace("10月版", "").Trim
                            Else
                                歩掛年度 = julyData.歩掛年度
                            End If
                        End If
                    End If

                    lst工種別歩掛年月日 = GetBukakariNenGetuListForKosyubetuForHacyusya(
                                                int工種別歩掛ID,
                                                工種別歩掛単価適用年月,
                                                0, 工種別歩掛年月日,
                                                歩掛年月開始年月日,
                                                歩掛年月終了年月日, 歩掛年度, 表示設定ルール, 単価適用_年月)
                    If lst工種別歩掛年月日 IsNot Nothing AndAlso lst工種別歩掛年月日.Count > 0 Then

                        ' julyData is computed only if it was not already obtained above.
                        If julyData Is Nothing AndAlso 歩掛年月開始年月日 <> Date.MinValue Then
                            julyData = GetEnableBukakari(歩掛年月開始年月日, 歩掛年月終了年月日, 表示設定ルール, 単価適用_年月)
                        End If

                        If julyData IsNot Nothing Then
                            工種別歩掛年月日 = GetKosyubetuBukakariData(lst工種別歩掛年月日, julyData.歩掛年月日)
                            ' KosyubetuBukakariNendo ends up holding only the rows whose dates
                            ' differ from julyData's date, and ListKosyubetuBukakari holds the
                            ' full list.
                            If String.IsNullOrWhiteSpace(KosyubetuBukakariNendo) = False AndAlso 工種別歩掛年月日 = KosyubetuBukakariNendo Then
                                ListKosyubetuBukakari = lst工種別歩掛年月日
                            Else
                                KosyubetuBukakariNendo = GetKosyubetuBukakariData(lst工種別歩掛年月日, julyData.歩掛年月日)
                                ListKosyubetuBukakari = lst工種別歩掛年月日
                            End If
                        Else
                            ResetKosyuBetuBukakari()
                        End If
                    Else
                        ResetKosyuBetuBukakari()
                    End If
                Else
                    ResetKosyuBetuBukakari()
                End If
            ElseIf IsKousyuBetuBukakari() Then
                工種別歩掛年月日 = KosyubetuBukakariNendo
                ' Here 工種別 is enabled with no ID from the rule, and 24000000 is passed as the ID,
                ' which gives the helper no T131 rows, so its rows come only from _dicKosyuID.
                If 歩掛年月開始年月日 <> Date.MinValue Then
                    Dim tempBukakari As Model.Row_歩掛年月日 = GetEnableBukakari(歩掛年月開始年月日, 歩掛年月終了年月日, 表示設定ルール, 単価適用_年月)
                    If tempBukakari IsNot Nothing Then
                        歩掛年度 = tempBukakari.歩掛年度
                    End If
                End If
                lst工種別歩掛年月日 = GetBukakariNenGetuListForKosyubetuForHacyusya(24000000, 単価適用_年月, 0, 工種別歩掛年月日,
                                                                              歩掛年月開始年月日, 歩掛年月終了年月日, 歩掛年度, 表示設定ルール, 単価適用_年月)
                If lst工種別歩掛年月日 IsNot Nothing AndAlso lst工種別歩掛年月日.Count > 0 Then
                    KosyubetuBukakariNendo = 工種別歩掛年月日
                    ListKosyubetuBukakari = lst工種別歩掛年月日
                Else
                    ResetKosyuBetuBukakari()
                End If
            Else
                ResetKosyuBetuBukakari()
            End If

            ' The window is derived here only when the rule lookup left a bound unset; a Date
            ' equal to Nothing is DateTime.MinValue.
            If 歩掛年月開始年月日 = Nothing Or 歩掛年月終了年月日 = Nothing Then
                ' For these display rules, from 2019 on, a 単価 month up to July raises the switch
                ' month to 8, so 201906 with switch month 6 lands in the April-to-July branch
                ' below.
                Select Case 表示設定ルール
                    Case "広島県2014/07以前63パッケージ版_2014/08以降209(207)パッケージ版",
                         "広島市2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版",
                         "広島市水道2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版",
                         "三原市_単価適用日_2016/04以降319パッケージ版"
                        If dt.Year >= 2019 And dt.Month <= 7 Then
                            歩掛年度の切れ目の単価適用月 = 8
                        End If
                End Select

                ' Months from April up to the month before the switch still belong to the previous
                ' 歩掛 year. For example, switch 7 and 202105 with no display rule gives the window
                ' 2020-04-01 to 2021-03-15. With switch 0 the range 4 To -1 is empty, so every
                ' month goes to Case Else; with 30 every month from April to December lands here.
                Select Case dt.Month
                    Case 4 To 歩掛年度の切れ目の単価適用月 - 1
                        If String.IsNullOrWhiteSpace(表示設定ルール) Then
                            歩掛年月開始年月日 = New DateTime(dt.Year - 1, 4, 1)
                            歩掛年月終了年月日 = New DateTime(dt.Year, 3, 15)
                        Else
                            歩掛年月開始年月日 = New DateTime(dt.Year, 3, 15)
                            If dt.Year >= 2019 And 表示設定ルール = "三原市_単価適用日_2016/04以降319パッケージ版" Then
                                歩掛年月終了年月日 = New DateTime(dt.Year, 3, 22)
                            ElseIf dt.Year >= 2016 And (表示設定ルール = "三原市_単価適用日_2016/04以降319パッケージ版" Or 表示設定ルール = "福山市_単価適用日_2016/04以降319パッケージ版") Then
                                歩掛年月終了年月日 = New DateTime(dt.Year, 3, 20)
                            ElseIf 歩掛年度ルール = "呉市上下水道局" Then
                                ' In this branch dt.Month is below the switch month, so the test
                                ' only matters when that month is above 7.
                                If dt.Year >= 2019 And dt.Month >= 7 Then
                                    歩掛年月終了年月日 = New DateTime(dt.Year, 3, 20)
                                Else
                                    歩掛年月終了年月日 = New DateTime(dt.Year, 3, 18)
                                End If
                            Else
                                Select Case 表示設定ルール
                                    Case "広島市2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版"
                                        If dt.Year = 2018 Then
                                            ' For this display rule, 2018 and 2019 have their own
                                            ' end days; other years end on March 22, 23 or 24
                                            ' depending on whether the 単価 month is April, May or
                                            ' later.
                                            Select Case dt.Month
                                                Case 4
                                                    歩掛年月終了年月日 = New DateTime(dt.Year, 3, 20)
                                                Case Else
                                                    歩掛年月終了年月日 = New DateTime(dt.Year, 3, 24)
                                            End Select
                                        ElseIf dt.Year = 2019 Then
                                            歩掛年月終了年月日 = New DateTime(dt.Year, 3, 22)
                                        Else
                                            Select Case dt.Month
                                                Case 4
                                                    歩掛年月終了年月日 = New DateTime(dt.Year, 3, 22)
                                                Case 5
                                                    歩掛年月終了年月日 = New DateTime(dt.Year, 3, 23)
                                                Case Else
                                                    歩掛年月終了年月日 = New DateTime(dt.Year, 3, 24)
                                            End Select
                                        End If
                                    Case "広島市水道2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版"
                                        If dt.Year = 2018 Then
                                            Select Case dt.Month
                                                Case 4
                                                    歩掛年月終了年月日 = New DateTime(dt.Year, 3, 18)
                                                Case Else
                                                    歩掛年月終了年月日 = New DateTime(dt.Year, 3, 24)
                                            End Select
                                        Else
                                            歩掛年月終了年月日 = New DateTime(dt.Year, 3, 22)
                                        End If
                                    Case "長崎県_207P版"
                                        Select Case dt.Month
                                            Case 4 To 5
                                                歩掛年月終了年月日 = New DateTime(dt.Year, 3, 18)
                                            Case Else
                                                歩掛年月終了年月日 = New DateTime(dt.Year, 3, 22)
                                        End Select
                                    Case "広島県2014/07以前63パッケージ版_2014/08以降209(207)パッケージ版"
                                        歩掛年月終了年月日 = New DateTime(dt.Year, 3, 22)
                                    Case "岡山歩掛25年度以前63パッケージ版_26年度以降209(207)パッケージ版"
                                        Select Case dt.Month
                                            Case 4
                                                歩掛年月終了年月日 = New DateTime(dt.Year, 3, 18)
                                            Case Else
                                                歩掛年月終了年月日 = New DateTime(dt.Year, 3, 19)
                                        End Select
                                    Case Else
                                        歩掛年月終了年月日 = New DateTime(dt.Year, 3, 18)
                                End Select
                            End If
                        End If
                    ' January to March give the previous April 1 through March 14 of this year.
                    ' Other months give April 1 of this year through March 14 of next year, except
                    ' for the rule-specific cases below.
                    Case Else
                        If dt.Month = 1 Or dt.Month = 2 Or dt.Month = 3 Then
                            歩掛年月開始年月日 = New DateTime(dt.AddYears(-1).Year, 4, 1)
                            歩掛年月終了年月日 = New DateTime(dt.Year, 3, 14)
                        Else
                            Select Case 表示設定ルール
                                Case "広島県2014/07以前63パッケージ版_2014/08以降209(207)パッケージ版"
                                    Select Case 歩掛年度ルール
                                        Case "呉市上下水道局"
                                            If dt.Year = 2019 Then
                                                If dt.Month = 8 Then
                                                    歩掛年月開始年月日 = New DateTime(dt.Year, 4, 1)
                                                    歩掛年月終了年月日 = New DateTime(dt.Year, 8, 31)
                                                Else
                                                    歩掛年月開始年月日 = New DateTime(dt.Year, 9, 1)
                                                    歩掛年月終了年月日 = New DateTime(dt.AddYears(1).Year, 3, 14)
                                                End If
                                            Else
                                                歩掛年月開始年月日 = New DateTime(dt.Year, 4, 1)
                                                歩掛年月終了年月日 = New DateTime(dt.AddYears(1).Year, 3, 14)
                                            End If
                                        Case Else
                                            ' For 2018 and June only, the window is March 15 to 22
                                            ' of that year instead of the full fiscal year.
                                            If dt.Year = 2018 And dt.Month = 6 Then
                                                歩掛年月開始年月日 = New DateTime(dt.Year, 3, 15)
                                                歩掛年月終了年月日 = New DateTime(dt.Year, 3, 22)
                                            Else
                                                歩掛年月開始年月日 = New DateTime(dt.Year, 4, 1)
                                                歩掛年月終了年月日 = New DateTime(dt.AddYears(1).Year, 3, 14)
                                            End If
                                    End Select
                                ' Start and end are both April 1, so only a row dated exactly
                                ' April 1 can pass the filter.
                                Case "単価適用日_4月1日固定"
                                    歩掛年月開始年月日 = New DateTime(dt.Year, 4, 1)
                                    歩掛年月終了年月日 = New DateTime(dt.Year, 4, 1)
                                Case Else
                                    歩掛年月開始年月日 = New DateTime(dt.Year, 4, 1)
                                    ' 広島市委託 stops at January 14, keeping the January 15 revisions
                                    ' out of the previous year's window.
                                    If 歩掛年度ルール = "広島市委託" Then
                                        歩掛年月終了年月日 = New DateTime(dt.AddYears(1).Year, 1, 14)
                                    Else
                                        歩掛年月終了年月日 = New DateTime(dt.AddYears(1).Year, 3, 14)
                                    End If
                            End Select
                        End If
                End Select
            End If

            ' Both bounds are inclusive. The query is lazy, so the filters below stack on it and
            ' all run when Count or First enumerates it.
            Dim lst歩掛年月日ルールでフィルター後 As IEnumerable(Of Model.Row_歩掛年月日) =
                lst歩掛年月日全て.Where(Function(l) 歩掛年月開始年月日 <= l.歩掛年月日 And l.歩掛年月日 <= 歩掛年月終了年月日)

            ' These filters apply only when the rule lookup gave no window. Named 広島市水道 months
            ' restrict to one exact 歩掛年度 label, the 三原市 and 福山市 rules accept 全て or 上水早着版, and
            ' every other rule accepts 全て or 国交省.
            If blnルール取得 = False Then
                If 表示設定ルール = "広島市水道2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版" And 単価適用_年月 = 201608 Then
                    lst歩掛年月日ルールでフィルター後 =
                        lst歩掛年月日ルールでフィルター後.Where(Function(a) a.歩掛年度 = "平成28年度土木(経費)+平成27年度水道")
                ElseIf 表示設定ルール = "広島市水道2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版" And 単価適用_年月 = 201607 Then
                    lst歩掛年月日ルールでフィルター後 =
                        lst歩掛年月日ルールでフィルター後.Where(Function(a) a.歩掛年度 = "平成28年度土木+平成27年度水道")
                ElseIf 表示設定ルール = "広島市水道2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版" And 単価適用_年月 = 999999 Then
                    lst歩掛年月日ルールでフィルター後 =
                        lst歩掛年月日ルールでフィルター後.Where(Function(a) a.歩掛年度 = "平成29年度土木(経費)+平成28年度水道")
                ElseIf 表示設定ルール = "広島市水道2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版" And (単価適用_年月 = 201707 Or 単価適用_年月 = 201708) Then
                    lst歩掛年月日ルールでフィルター後 =
                        lst歩掛年月日ルールでフィルター後.Where(Function(a) a.歩掛年度 = "平成29年度土木+平成28年度水道")
                ElseIf 表示設定ルール = "広島市水道2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版" And (単価適用_年月 = 201807 Or 単価適用_年月 = 201808) Then
                    lst歩掛年月日ルールでフィルター後 =
                        lst歩掛年月日ルールでフィルター後.Where(Function(a) a.歩掛年度 = "平成30年度土木+平成29年度水道")
                ElseIf 表示設定ルール = "三原市_単価適用日_2016/04以降319パッケージ版" Or 表示設定ルール = "福山市_単価適用日_2016/04以降319パッケージ版" Then
                    lst歩掛年月日ルールでフィルター後 =
                        lst歩掛年月日ルールでフィルター後.Where(Function(a) a.表示区分.Contains("全て") Or a.表示区分.Contains("上水早着版"))
                Else
                    lst歩掛年月日ルールでフィルター後 =
                        lst歩掛年月日ルールでフィルター後.Where(Function(a) a.表示区分.Contains("全て") Or a.表示区分.Contains("国交省"))
                End If

                ' And binds tighter than Or, so the 201707 limit applies only to the 広島市 prefix.
                ' For the matching rules, 単価 months from the switch month to September drop every
                ' 10月版 label.
                If 表示設定ルール.StartsWith("国交省") Or 表示設定ルール.StartsWith("広島県") Or 表示設定ルール.StartsWith("岡山") Or 表示設定ルール.StartsWith("広島市") And 単価適用_年月 >= 201707 Then
                    Select Case dt.Month
                        Case 歩掛年度の切れ目の単価適用月 To 9
                            lst歩掛年月日ルールでフィルター後 =
                                lst歩掛年月日ルールでフィルター後.Where(Function(a) Not a.歩掛年度.Contains("10月版"))
                    End Select
                End If
            End If

            ' A label taken from julyData narrows the result to rows with exactly that 歩掛年度.
            If String.IsNullOrWhiteSpace(歩掛年度) = False Then
                lst歩掛年月日ルールでフィルター後 =
                    lst歩掛年月日ルールでフィルター後.Where(Function(a) a.歩掛年度 = 歩掛年度)
            End If

            If lst歩掛年月日ルールでフィルター後.Count > 0 Then

                Dim int設定された歩掛年月の月 As Integer = -1
                Dim int設定された歩掛年月の日 As Integer = -1

                ' The month table is consulted only when the switch month is a real month from 1
                ' to 12; the 30 returned for 小田原市水道 skips it.
                Select Case 歩掛年度の切れ目の単価適用月
                    Case 1 To 12

                        ' 歩掛年月ルール selects which correspondence table is used; an empty table
                        ' leaves the month and day at -1.
                        Dim lst歩掛年月対応表 As List(Of Model.Global_Const_発注者マスター.歩掛年月対応表) = Haccyusa_歩掛年月日State.Get_lst歩掛年月対応表(歩掛年月ルール)

                        If lst歩掛年月対応表.Count > 0 Then '長崎県等、ctijoho.mdb のt130_発注者情報_0の［発注者歩掛年月ルール別対応表］に設定がある場合
                            ' Keys are compared numerically with 単価適用_年月, and the matching entry's
                            ' value supplies the month and day to look for.
                            Dim wecheckした結果 = lst歩掛年月対応表.Where(Function(a) CDbl(a.key) = 単価適用_年月).FirstOrDefault
                            If wecheckした結果 IsNot Nothing Then
                                int設定された歩掛年月の月 = wecheckした結果.value.Month
                                int設定された歩掛年月の日 = wecheckした結果.value.Day
                            End If
                        End If

                End Select

                If int設定された歩掛年月の月 > -1 And int設定された歩掛年月の日 > -1 Then
                    Dim mitubekaruBukakari As Model.Row_歩掛年月日 =
                        lst歩掛年月日ルールでフィルター後.
                            Where(Function(a) a.歩掛年月日.Month = int設定された歩掛年月の月 And a.歩掛年月日.Day = int設定された歩掛年月の日).
                            FirstOrDefault
                    ' If no filtered row falls on that month and day, the first filtered row is
                    ' returned without setting 年度内最新.
                    If mitubekaruBukakari Is Nothing Then
                        Return lst歩掛年月日ルールでフィルター後.First
                    Else
                        Return mitubekaruBukakari
                    End If

                End If
                ' The cache is ordered newest first, so First is the latest date in the window;
                ' the flag is set on the shared cached row.
                Dim get年度内最新 = lst歩掛年月日ルールでフィルター後.First
                get年度内最新.年度内最新 = True
                Return get年度内最新
            Else
                ' The message shows the rule's switch month and the window that produced no rows.
                If bln国交省 = False Then
                    MessageBox.Show("ルール：単価適用日が" & 歩掛年度の切れ目の単価適用月 & "月以降の場合は同年度_" & 歩掛年度の切れ目の単価適用月 & "月より前の場合は前年度" & vbCrLf &
                        歩掛年月開始年月日.ToString("yyyy/MM/dd", ci) & " ～ " & 歩掛年月終了年月日.ToString("yyyy/MM/dd", ci) & "　の範囲の歩掛年月日が設定されていないか、使用権限がありません。" & vbCrLf & vbCrLf &
                        "弊社サポート担当までお問い合わせください。")
                End If

                Return Nothing
            End If

        Catch ex As Exception
            ' After logging, the method returns Nothing, the default for a Function that ends
            ' without Return.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

        End Try

    End Function

    ''' <summary>
    ''' 歩掛年度と単価適用日から歩掛年月日を類推
    ''' 歩掛年度は入力されている想定
    ''' </summary>
    ''' <param name="単価適用_年月"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function 歩掛年度と単価適用日から歩掛年月日を取得(歩掛年度ガチガチ As String, 単価適用_年月 As Integer, 歩掛年度の切れ目の単価適用月 As Integer, 歩掛年度ルール As String, 歩掛年月ルール As String, 表示設定ルール As String, bln手入力による変更 As Boolean, 発注図書_発注者名 As String) As Model.Row_歩掛年月日
        ' Derives a date from an explicit 歩掛年度 label. The label's era year gives April 1 of its
        ' fiscal year. Specific revision labels are pinned to one exact date. Other labels take a
        ' window from the rule lookup or from a month comparison against 単価適用_年月. The cached rows
        ' are then filtered and picked as in the switch-month selector. Labels of four characters
        ' or fewer, invalid 単価 input, no match or an exception all return Nothing.
        Dim 工種別歩掛ID As String = Nothing
        Dim int工種別歩掛ID As Integer = 0
        Dim lst工種別歩掛年月日 As List(Of Model.Row_工種別歩掛年月日)
        Dim 工種別歩掛年月日 As String = Nothing
        Dim 工種別歩掛単価適用年月 As Integer
        Dim 年度初めの日 As DateTime
        Dim 歩掛年度 As String = Nothing

        Try
            Dim ci As New System.Globalization.CultureInfo("ja-JP", False)
            ci.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar

            ' Labels of four characters or fewer skip the whole block, and the method returns
            ' Nothing.
            If 歩掛年度ガチガチ.Length > 4 Then
                Dim 歩掛年月開始年月日 As Date
                Dim 歩掛年月終了年月日 As Date

                Dim ja_JP_Reki As New System.Globalization.CultureInfo("ja-JP")
                ja_JP_Reki.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar

                ' For "令和05年度" IndexOf gives 4, so "令和05年" plus "4月1日" is parsed with the
                ' JapaneseCalendar pattern "ggyy年M月d日" into 2023-04-01. If "年度" sits at position 2
                ' or earlier, 年度初めの日 stays DateTime.MinValue.
                Dim int年始月日の位置 As Integer = 歩掛年度ガチガチ.IndexOf("年度")

                If int年始月日の位置 > 2 Then
                    年度初めの日 = DateTime.ParseExact(歩掛年度ガチガチ.Substring(0, int年始月日の位置 + 1) & "4月1日", "ggyy年M月d日", ja_JP_Reki)
                End If

                If 単価適用_年月 < 190001 Then Return Nothing

                歩掛年月開始年月日 = Date.MinValue
                歩掛年月終了年月日 = Date.MinValue

                Dim 単価適用年月日 As DateTime
                ' This parse uses the current culture, unlike the Gregorian ja-JP culture used
                ' elsewhere.
                If DateTime.TryParse(単価適用_年月.ToString.Substring(0, 4) & "/" & 単価適用_年月.ToString.Substring(4, 2) & "/01",
                                     単価適用年月日) = False Then Return Nothing

                Dim HAcchuusya As New ViewModel_Haccyuusya
                ' Each named revision label fixes start and end to one date, so only a cached row
                ' on exactly that date passes the window filter.
                Select Case 歩掛年度ガチガチ
                    Case "令和元年度 (令和元年10月15日適用以降)"
                        歩掛年月開始年月日 = New DateTime(2019, 10, 15)
                        歩掛年月終了年月日 = New DateTime(2019, 10, 15)
                    Case "平成29年度 (平成30年5月改訂)"
                        ' The same label maps to March 19 under the 岡山 display rule and to March
                        ' 24 otherwise.
                        If 表示設定ルール = "岡山歩掛25年度以前63パッケージ版_26年度以降209(207)パッケージ版" Then
                            歩掛年月開始年月日 = New DateTime(2018, 3, 19)
                            歩掛年月終了年月日 = New DateTime(2018, 3, 19)
                        Else
                            歩掛年月開始年月日 = New DateTime(2018, 3, 24)
                            歩掛年月終了年月日 = New DateTime(2018, 3, 24)
                        End If
                    Case "令和04年度 (令和05年5月改訂)"
                        歩掛年月開始年月日 = New DateTime(2023, 3, 24)
                        歩掛年月終了年月日 = New DateTime(2023, 3, 24)
                    Case "令和元年度 (令和02年5月改訂)"
                        歩掛年月開始年月日 = New DateTime(2020, 3, 24)
                        歩掛年月終了年月日 = New DateTime(2020, 3, 24)
                    Case "平成29年度 (平成30年4月改訂)"
                        歩掛年月開始年月日 = New DateTime(2018, 3, 22)
                        歩掛年月終了年月日 = New DateTime(2018, 3, 22)
                    Case "平成30年度土木+平成29年度水道"
                        歩掛年月開始年月日 = New DateTime(2018, 7, 7)
                        歩掛年月終了年月日 = New DateTime(2018, 7, 7)
                    Case "平成29年度土木+平成28年度水道"
                        歩掛年月開始年月日 = New DateTime(2017, 7, 7)
                        歩掛年月終了年月日 = New DateTime(2017, 7, 7)
                    Case "平成29年度土木(経費)+平成28年度水道"
                        歩掛年月開始年月日 = New DateTime(2017, 8, 8)
                        歩掛年月終了年月日 = New DateTime(2017, 8, 8)
                    Case "平成28年度土木+平成27年度水道"
                        歩掛年月開始年月日 = New DateTime(2016, 7, 7)
                        歩掛年月終了年月日 = New DateTime(2016, 7, 7)
                    Case "平成28年度土木(経費)+平成27年度水道"
                        歩掛年月開始年月日 = New DateTime(2016, 8, 8)
                        歩掛年月終了年月日 = New DateTime(2016, 8, 8)
                    Case "平成27年度 (平成28年上水早着版)"
                        歩掛年月開始年月日 = New DateTime(2016, 3, 20)
                        歩掛年月終了年月日 = New DateTime(2016, 3, 20)
                    Case "平成28年度 (平成29年4月改訂)"
                        歩掛年月開始年月日 = New DateTime(2017, 3, 22)
                        歩掛年月終了年月日 = New DateTime(2017, 3, 22)
                    Case "平成28年度 (平成29年5月改訂)"
                        歩掛年月開始年月日 = New DateTime(2017, 3, 23)
                        歩掛年月終了年月日 = New DateTime(2017, 3, 23)
                    Case "平成27年度 (平成28年4月改訂)"
                        歩掛年月開始年月日 = New DateTime(2016, 3, 22)
                        歩掛年月終了年月日 = New DateTime(2016, 3, 22)
                    Case "平成26年度 (平成27年8月改訂)"
                        歩掛年月開始年月日 = New DateTime(2015, 3, 21)
                        歩掛年月終了年月日 = New DateTime(2015, 3, 21)
                    Case "平成26年度 (平成27年4月改訂)"
                        歩掛年月開始年月日 = New DateTime(2015, 3, 20)
                        歩掛年月終了年月日 = New DateTime(2015, 3, 20)
                    Case "平成29年度 (平成30年1月改訂)"
                        ' From 単価 201804 this label maps to March 23; earlier 単価 months map to
                        ' January 15.
                        If 単価適用_年月 >= 201804 Then
                            歩掛年月開始年月日 = New DateTime(2018, 3, 23)
                            歩掛年月終了年月日 = New DateTime(2018, 3, 23)
                        Else
                            歩掛年月開始年月日 = New DateTime(2018, 1, 15)
                            歩掛年月終了年月日 = New DateTime(2018, 1, 15)
                        End If
                    Case Else
                        ' Here the lookup receives only the label, with empty rule strings; the
                        ' 工種別 handling then mirrors the switch-month selector.
                        Dim blnルール取得 As Boolean = HAcchuusya.Get歩掛年月日_開始日_終了日_Fromルール("", "", "",
                                                                       単価適用_年月,
                                                                       歩掛年度ガチガチ,
                                                                       歩掛年月開始年月日,
                                                                       歩掛年月終了年月日, 工種別歩掛ID, 工種別歩掛単価適用年月)

                        If String.IsNullOrWhiteSpace(工種別歩掛ID) = False Then
                            If Integer.TryParse(工種別歩掛ID, int工種別歩掛ID) Then
                                工種別歩掛年月日 = KosyubetuBukakariNendo
                                If 歩掛年月開始年月日 <> Date.MinValue Then
                                    Dim julyData As Model.Row_歩掛年月日 = GetEnableBukakari(歩掛年月開始年月日, 歩掛年月終了年月日, 表示設定ルール, 単価適用_年月)
                                    If julyData IsNot Nothing Then
                                        歩掛年度 = julyData.歩掛年度
                                    End If
                                End If
                                lst工種別歩掛年月日 = GetBukakariNenGetuListForKosyubetuForHacyusya(int工種別歩掛ID, 工種別歩掛単価適用年月, 0, 工種別歩掛年月日,
                                                                                              歩掛年月開始年月日, 歩掛年月終了年月日, 歩掛年度, 表示設定ルール, 単価適用_年月)
                                If lst工種別歩掛年月日 IsNot Nothing AndAlso lst工種別歩掛年月日.Count > 0 Then
                                    KosyubetuBukakariNendo = 工種別歩掛年月日
                                    ListKosyubetuBukakari = lst工種別歩掛年月日
                                Else
                                    ResetKosyuBetuBukakari()
                                End If
                            Else
                                ResetKosyuBetuBukakari()
                            End If
                        ElseIf IsKousyuBetuBukakari() = True Then
                            工種別歩掛年月日 = KosyubetuBukakariNendo
                            If 歩掛年月開始年月日 <> Date.MinValue Then
                                Dim julyData As Model.Row_歩掛年月日 = GetEnableBukakari(歩掛年月開始年月日, 歩掛年月終了年月日, 表示設定ルール, 単価適用_年月)
                                If julyData IsNot Nothing Then
                                    歩掛年度 = julyData.歩掛年度
                                End If
                            End If
                            lst工種別歩掛年月日 = GetBukakariNenGetuListForKosyubetuForHacyusya(24000000, 単価適用_年月, 0, 工種別歩掛年月日,
                                                                                          歩掛年月開始年月日, 歩掛年月終了年月日, 歩掛年度, 表示設定ルール, 単価適用_年月)
                            If lst工種別歩掛年月日 IsNot Nothing AndAlso lst工種別歩掛年月日.Count > 0 Then
                                KosyubetuBukakariNendo = 工種別歩掛年月日
                                ListKosyubetuBukakari = lst工種別歩掛年月日
                            Else
                                ResetKosyuBetuBukakari()
                            End If
                        Else
                            ResetKosyuBetuBukakari()
                        End If

                        ' Only when the lookup gave no window does the label alone decide the
                        ' window.
                        If blnルール取得 = False Then

                            Dim bln一致しない月指定 As Boolean = True
                            ' A manual change made while a month table exists skips the month test
                            ' and falls through to the April 1 to March 18 window.
                            If bln手入力による変更 AndAlso HAcchuusya.Get_lst歩掛年月対応表(歩掛年月ルール).Count > 0 Then
                                bln一致しない月指定 = False
                            End If
                            If bln一致しない月指定 Then

                                Select Case 歩掛年度の切れ目の単価適用月
                                    ' With switch month 0, the label's fiscal year is compared
                                    ' with 単価's fiscal year. For example, a fiscal 2022 label with
                                    ' 単価 202306 gives 2022 < 2023, so the window becomes
                                    ' 2022-04-01 to 2023-03-18.
                                    Case 0
                                        Dim int単価適用年月の年 As Integer
                                        Select Case 年度初めの日.Month
                                            Case 1, 2, 3
                                                int単価適用年月の年 = 年度初めの日.Year - 1
                                            Case Else
                                                int単価適用年月の年 = 年度初めの日.Year
                                        End Select

                                        Dim int歩掛年月の年 As Integer
                                        Select Case 単価適用年月日.Month
                                            Case 1, 2, 3
                                                int歩掛年月の年 = 単価適用年月日.Year - 1
                                            Case Else
                                                int歩掛年月の年 = 単価適用年月日.Year
                                        End Select

                                        If int単価適用年月の年 < int歩掛年月の年 Then
                                            bln一致しない月指定 = False
                                        Else
                                            bln一致しない月指定 = True
                                        End If
                                    Case Else
                                        ' With a real switch month m, 単価 months 4 to m-1 select
                                        ' the April to March 18 window and all other months select
                                        ' the label's full-year window; with 30, every month from
                                        ' April to December selects the March 18 window.
                                        Select Case 単価適用年月日.Month
                                            Case 4 To 歩掛年度の切れ目の単価適用月 - 1
                                                bln一致しない月指定 = False
                                            Case Else
                                                bln一致しない月指定 = True
                                        End Select
                                End Select

                            End If

                            If bln一致しない月指定 Then
                                ' A 国交省暫定版 label takes March 25 to 31 of the year of 年度初めの日.
                                If 歩掛年度ガチガチ.Contains("国交省暫定版") Then
                                    歩掛年月開始年月日 = New DateTime(年度初めの日.Year, 3, 25)
                                    歩掛年月終了年月日 = New DateTime(年度初めの日.Year, 3, 31)
                                Else
                                    歩掛年月開始年月日 = New DateTime(年度初めの日.Year, 4, 1)

                                    ' A 広島市委託 10月版 label ends on January 14 of the next year,
                                    ' display rules starting with 福山市 end on March 20, and all
                                    ' others on March 14.
                                    If 歩掛年度ルール = "広島市委託" And 歩掛年度ガチガチ.EndsWith("10月版") Then
                                        歩掛年月終了年月日 = New DateTime(年度初めの日.Year + 1, 1, 14)
                                    Else

                                        If 表示設定ルール.StartsWith("福山市") Then
                                            歩掛年月終了年月日 = New DateTime(年度初めの日.Year + 1, 3, 20)
                                        Else

                                            歩掛年月終了年月日 = New DateTime(年度初めの日.Year + 1, 3, 14)
                                        End If

                                    End If
                                End If
                            Else
                                歩掛年月開始年月日 = New DateTime(年度初めの日.Year, 4, 1)
                                歩掛年月終了年月日 = New DateTime(年度初めの日.Year + 1, 3, 18)
                            End If
                        End If
                End Select

                Dim lst歩掛年月日ルールでフィルター後 As IEnumerable(Of Model.Row_歩掛年月日) =
                    lst歩掛年月日全て.Where(Function(l) 歩掛年月開始年月日 <= l.歩掛年月日 And l.歩掛年月日 <= 歩掛年月終了年月日)

                ' For these display rule prefixes the label must match exactly. For others, except
                ' 改訂) labels and 広島市 rules, a prefix match is enough, so "令和05年度" also accepts
                ' "令和05年度 10月版". As above, the 201707 limit binds only to the 広島市 prefix.
                If 表示設定ルール.StartsWith("国交省") Or 表示設定ルール.StartsWith("広島県") Or 表示設定ルール.StartsWith("岡山") Or 表示設定ルール.StartsWith("広島市") And 単価適用_年月 >= 201707 Then
                    lst歩掛年月日ルールでフィルター後 = lst歩掛年月日ルールでフィルター後.Where(Function(a) a.歩掛年度 = 歩掛年度ガチガチ)
                Else
                    If (歩掛年度ガチガチ.EndsWith("改訂)") Or 表示設定ルール.StartsWith("広島市")) = False Then

                        lst歩掛年月日ルールでフィルター後 = lst歩掛年月日ルールでフィルター後.Where(Function(a) a.歩掛年度.StartsWith(歩掛年度ガチガチ))

                    End If
                End If

                If String.IsNullOrWhiteSpace(歩掛年度) = False Then
                    lst歩掛年月日ルールでフィルター後 =
                        lst歩掛年月日ルールでフィルター後.Where(Function(a) a.歩掛年度 = 歩掛年度)
                End If

                If lst歩掛年月日ルールでフィルター後.Count > 0 Then

                    Dim int設定された歩掛年月の月 As Integer = -1
                    Dim int設定された歩掛年月の日 As Integer = -1

                    ' Same month-table preference as the switch-month selector: a row on the
                    ' table's month and day wins, otherwise the newest row in the window is
                    ' returned.
                    Dim lst歩掛年月対応表 As List(Of Model.Global_Const_発注者マスター.歩掛年月対応表) = HAcchuusya.Get_lst歩掛年月対応表(歩掛年月ルール)

                    If lst歩掛年月対応表.Count > 0 Then '長崎県等、ctijoho.mdb のt130_発注者情報_0の［発注者歩掛年月ルール別対応表］に設定がある場合
                        Dim wecheckした結果 = lst歩掛年月対応表.Where(Function(a) CDbl(a.key) = 単価適用_年月).FirstOrDefault
                        If wecheckした結果 IsNot Nothing Then
                            int設定された歩掛年月の月 = wecheckした結果.value.Month
                            int設定された歩掛年月の日 = wecheckした結果.value.Day
                        End If
                    End If

                    If int設定された歩掛年月の月 > -1 And int設定された歩掛年月の日 > -1 Then
                        Dim matchnedoGetu As Model.Row_歩掛年月日 =
                            lst歩掛年月日ルールでフィルター後.
                            Where(Function(a) a.歩掛年月日.Month = int設定された歩掛年月の月 And a.歩掛年月日.Day = int設定された歩掛年月の日).
                            FirstOrDefault
                        If matchnedoGetu Is Nothing Then
                            Return lst歩掛年月日ルールでフィルター後.First
                        Else
                            Return matchnedoGetu
                        End If

                    End If
                    ' First is the latest row in the window, and the flag is set on the shared
                    ' cached object.
                    Dim get年度内最新 = lst歩掛年月日ルールでフィルター後.First
                    get年度内最新.年度内最新 = True
                    Return get年度内最新
                Else
                    Return Nothing
                End If
            End If

        Catch ex As Exception
            ' After logging, the method returns Nothing.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

        End Try

    End Function

#Region "工種別歩掛対応"

    ''' <summary>
    ''' 工種別歩掛と工種別なしの歩掛が一緒にならないよう対応
    ''' </summary>
    Private _BukakariNedoItemSouce As List(Of Model.Row_歩掛年月日) = Nothing

    ''' <summary>
    ''' True when the current item source holds any label containing "10月版"; recalculated on every
    ''' assignment. When it is False, labels copied into 工種別 rows lose that suffix, and the
    ''' CheckBukanen and GetEnableBukakari queries also accept 10月版 rows containing the label.
    ''' </summary>
    Private _blnBukaContains10 As Boolean = False

    Public Property BukakariNedoItemSouce As List(Of Model.Row_歩掛年月日)
        Get
            ' Returns the stored list itself, so changes made through it also affect the lookups
            ' in this class.
            Return _BukakariNedoItemSouce
        End Get
        Set(value As List(Of Model.Row_歩掛年月日))
            Try
                Dim tempList As List(Of Model.Row_歩掛年月日)
                ' When a different list is assigned, the previous list is cleared in place, so
                ' anyone still holding it sees it empty; assigning the same instance keeps its
                ' contents.
                If Me._BukakariNedoItemSouce Is Nothing OrElse Me._BukakariNedoItemSouce IsNot value Then
                    tempList = Me._BukakariNedoItemSouce
                    Me._BukakariNedoItemSouce = value
                    If tempList IsNot Nothing Then
                        tempList.Clear()
                        tempList = Nothing
                    End If
                End If

                ' Recalculated even when the same instance is assigned again, so reassigning after
                ' editing the list refreshes the flag.
                Me._blnBukaContains10 = False
                If value IsNot Nothing Then
                    For Each nedo As Model.Row_歩掛年月日 In value
                        If nedo.歩掛年度 IsNot Nothing AndAlso nedo.歩掛年度.Contains("10月版") Then
                            _blnBukaContains10 = True
                            Exit For
                        End If
                    Next
                End If
            Catch ex As Exception
                ' Errors are logged to the file log only and are not rethrown, so an assignment
                ' never throws.
                If myFilelog IsNot Nothing Then myFilelog.Append(ex.ToString, EventLogEntryType.Error, 0)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' 単価適用日を基準とした歩掛年度を取得
    ''' </summary>
    ''' <param name="strBukakariRule">歩掛ルール</param>
    ''' <param name="intTekiyobi">単価適用日</param>
    ''' <returns>歩掛年度</returns>
    ''' <remarks></remarks>
    Public Function GetBukakariNenGetuForKosyubetu(strBukakariRule As String, strHyojiRule As String,
                                                    intTekiyobi As Integer, BukaNendo As Integer,
                                                    strKosyubetuData As String,
                                                    ByRef 開始日 As Nullable(Of Date),
                                                    ByRef 終了日 As Nullable(Of Date),
                                                    ByRef 歩掛年度 As String,
                                                    表示設定ルール As String,
                                                    単価適用_年月 As Integer) As String

        ' Returns the "|"-joined serialization of every row built for the rule, or String.Empty
        ' when no list results or anything throws; errors here are neither logged nor rethrown.
        Dim lst工種別歩掛年月日 As List(Of Model.Row_工種別歩掛年月日)
        Dim 基準歩掛年月 As String

        基準歩掛年月 = Nothing
        Try
            lst工種別歩掛年月日 = GetBukakariNenGetuListForKosyubetu(strBukakariRule, strHyojiRule, intTekiyobi, BukaNendo,
                                                                    strKosyubetuData,
                                                                    開始日, 終了日, 歩掛年度, 表示設定ルール, 単価適用_年月)
            If lst工種別歩掛年月日 IsNot Nothing AndAlso lst工種別歩掛年月日.Count <> 0 Then
                基準歩掛年月 = GetKosyubetuBukakariData(lst工種別歩掛年月日)
            End If

        Catch ex As Exception
            基準歩掛年月 = Nothing
        End Try
        If 基準歩掛年月 Is Nothing Then
            基準歩掛年月 = String.Empty
        End If
        Return 基準歩掛年月
    End Function

    ''' <summary>
    ''' 当該積算の工種別歩掛が有効かどうかを判断する。
    ''' 工種の入力を有効とするルール
    ''' 基本入力設定：工種別歩掛_単価適用年月_範囲
    ''' </summary>
    ''' <remarks></remarks>
    Private _IsKousyuBetuBukakari As Boolean = False
    ''' <summary>
    ''' The flag is set by CheckKosyuBetuBukakari and by the list builder, so it reflects the last
    ''' of those calls.
    ''' </summary>
    Public Function IsKousyuBetuBukakari() As Boolean
        Return _IsKousyuBetuBukakari
    End Function
    ''' <summary>
    ''' Clears the shared list in place rather than replacing it, so every holder of the same
    ''' reference sees it empty.
    ''' </summary>
    Public Sub ResetKosyuBetuBukakari()
        Me.KosyubetuBukakariNendo = ""
        If Me.ListKosyubetuBukakari IsNot Nothing Then
            Me.ListKosyubetuBukakari.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Decides whether 工種別 applies to intTankaTekiyobi (yyyyMM) from the "基本入力設定" /
    ''' "工種別歩掛_単価適用年月_範囲" entry of the parameter text. Ranges are separated by "|", and 工種別 is
    ''' enabled when any range that sets a bound contains the month. When enabled it loads the 工種
    ''' map; otherwise it clears the state. sb collects a trace of each step.
    ''' </summary>
    Public Sub CheckKosyuBetuBukakari(strパラメータセンタ As String, intTankaTekiyobi As Integer)

        Dim objParamCenter As New FenleTra.Common.ObraNex.DalviLin
        Try
            Dim strOneLine As String
            Dim intTempRangeKB As Integer
            Dim intTempRangeLM As Integer
            Dim strCmdParamName As String
            Dim strCmdParamValue As String
            Dim arrsetPrmName() As String
            Dim strSetParamValueArray() As String
            Dim strBukanaRangeArray() As String
            Dim sb As New System.Text.StringBuilder

            sb.Clear()
            If String.IsNullOrWhiteSpace(strパラメータセンタ) Then
                Me._IsKousyuBetuBukakari = False
                sb.Append("strパラメータセンタ がNULL")
                Exit Sub
            End If

            ' The first test uses floating division, so 199912 / 100 = 1999.12 is rejected; the
            ' other two tests reject month parts outside 1 to 12, such as 202113.
            If intTankaTekiyobi / 100 < 2000 OrElse
                intTankaTekiyobi Mod 100 < 1 OrElse
                intTankaTekiyobi Mod 100 > 12 Then
                Me._IsKousyuBetuBukakari = False
                ResetKosyuBetuBukakari()
                sb.Append("単価適用日が不正：" & CType(intTankaTekiyobi, String))
                Exit Sub
            End If

            strOneLine = objParamCenter.Get_dicserializeValue(strパラメータセンタ, "基本入力設定", "工種別歩掛_単価適用年月_範囲")
            sb.Append("工種別歩掛_単価適用年月_範囲=")
            sb.AppendLine(strOneLine)
            If String.IsNullOrWhiteSpace(strOneLine) Then
                Me._IsKousyuBetuBukakari = False
                ResetKosyuBetuBukakari()
                Exit Sub
            End If
            strBukanaRangeArray = strOneLine.Split("|")
            arrsetPrmName = objParamCenter.ParameterCenter属性名配列(strOneLine)
            sb.Append("項目名一覧=")
            sb.AppendLine(String.Join("|", arrsetPrmName))
            ' Starts disabled; only a containing range turns it on.
            Me._IsKousyuBetuBukakari = False
            For Each bukakariRange In strBukanaRangeArray
                strSetParamValueArray = objParamCenter.ParameterCenter値取出(bukakariRange, arrsetPrmName)

                ' 200004 and 210003 are the defaults that mark an unset bound. A range where both
                ' stay at the default is ignored, so a range must set at least one bound. For
                ' example, with only 開始年月 202004 set, the range is 202004 to 210003 and 202105
                ' falls inside it.
                intTempRangeKB = 200004
                intTempRangeLM = 210003
                For Each tempPrmValue In strSetParamValueArray
                    ' Each value is "name<Tab>number": the part before the tab is compared with
                    ' the field names and the part after it is parsed; values without a tab are
                    ' ignored.
                    If String.IsNullOrWhiteSpace(tempPrmValue) = False AndAlso tempPrmValue.Contains(vbTab) Then
                        strCmdParamValue = tempPrmValue.Split(vbTab)(0)
                        strCmdParamName = tempPrmValue.Split(vbTab)(1)
                    Else
                        strCmdParamValue = String.Empty
                        strCmdParamName = Nothing
                    End If
                    If strCmdParamName Is Nothing Then
                    ElseIf strCmdParamValue = "開始年月" Then
                        sb.Append("開始年月")
                        sb.Append(strCmdParamName)
                        ' A bound that does not parse as an integer falls back to its default.
                        If strCmdParamName Is Nothing OrElse
                        Integer.TryParse(strCmdParamName, intTempRangeKB) = False Then
                            intTempRangeKB = 200004
                        End If
                    ElseIf strCmdParamValue = "終了年月" Then
                        sb.Append("終了年月")
                        sb.AppendLine(strCmdParamName)
                        If strCmdParamName Is Nothing OrElse
                        Integer.TryParse(strCmdParamName, intTempRangeLM) = False Then
                            intTempRangeLM = 210003
                        End If
                    ElseIf strCmdParamValue = "備考" Then
                    Else
                    End If
                Next
                sb.Append("単価適用年月=")
                sb.Append(intTankaTekiyobi)
                sb.Append("開始年月=")
                sb.Append(intTempRangeKB)
                sb.Append(" /終了年月=")
                sb.AppendLine(CType(intTempRangeLM, String))

                ' Both bounds are inclusive; the first containing range enables 工種別 and ends the
                ' search.
                If intTempRangeKB <> 200004 OrElse intTempRangeLM <> 210003 Then
                    If intTempRangeKB <= intTankaTekiyobi AndAlso intTempRangeLM >= intTankaTekiyobi Then
                        Me._IsKousyuBetuBukakari = True
                        Exit For
                    End If
                End If
            Next
            sb.Append("工種別歩掛有効=")
            sb.AppendLine(Me._IsKousyuBetuBukakari.ToString)
            If Me._IsKousyuBetuBukakari = True Then
                ' Loading fills _dicKosyuID only once; later calls return early while the map has
                ' entries.
                LoadKosyubetuBukakariList()
            Else
                ResetKosyuBetuBukakari()
            End If
        Catch ex As Exception
            If myFilelog IsNot Nothing Then myFilelog.Append(ex.ToString, EventLogEntryType.Error, 0)
            Me._IsKousyuBetuBukakari = False
            ' The flag is reset before rethrowing, so a caller that catches the error sees 工種別
            ' disabled.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Maps 工種ID to its 工種 name, built from the T131 rows whose L000 is 24000000.
    ''' </summary>
    Private _dicKosyuID As Dictionary(Of String, String)
    Public Sub LoadKosyubetuBukakariList()
        ' Without the dataset or its T131 table nothing is loaded and the map stays as it was.
        If _ds_Hyoujyun Is Nothing OrElse _ds_Hyoujyun.T131 Is Nothing Then Exit Sub
        Dim ary_T131Row() As DataSet_Hyoujyun.T131Row = _ds_Hyoujyun.T131.Where(Function(a) a.L000_設計書No = 24000000).OrderBy(Function(b) b.L001_積算No).ToArray
        If ListKosyubetuBukakari Is Nothing Then
            ListKosyubetuBukakari = New List(Of Model.Row_工種別歩掛年月日)
            ListKosyubetuBukakari.Clear()
        End If
        ' A non-empty map means it was already loaded. Because the map is created before the
        ' empty-rows check, a dataset with no matching rows leaves an empty map, and the next call
        ' tries again.
        If _dicKosyuID Is Nothing Then
            _dicKosyuID = New Dictionary(Of String, String)
            _dicKosyuID.Clear()
        ElseIf _dicKosyuID.Count > 0 Then
            Exit Sub
        End If

        If ary_T131Row Is Nothing OrElse ary_T131Row.Length = 0 Then
            Me._IsKousyuBetuBukakari = False
            Exit Sub
        End If

        Dim strKosyuID As String
        Dim strKouiti As String
        For Each tempT131 In ary_T131Row
            ' Rows without A001 are skipped, and the name falls back to the ID when A010 is NULL.
            ' The rows are sorted by L001, so for a repeated ID the row with the lowest L001 wins.
            If tempT131.IsA001_経費区分IDNull = False Then
                strKosyuID = tempT131.A001_経費区分ID
                If tempT131.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null Then
                    strKouiti = strKosyuID
                Else
                    strKouiti = tempT131.A010_経費近接項目_子設計書基本情報_子設計書番号
                End If
                If _dicKosyuID.ContainsKey(strKosyuID) = False Then
                    _dicKosyuID.Add(strKosyuID, strKouiti)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds one 工種別 row per known 工種ID for a fixed design ID from 24000000 to 24999999 and a 単価
    ''' month from 202001 to 210001; anything outside returns Nothing. A manually entered date
    ''' validated by CheckBukanen takes priority. Otherwise the 工種's T131 row in the 単価 month
    ''' supplies its own window, and GetEnableBukakari picks the newest label in it. A second pass
    ''' adds T131 工種 missing from the map.
    ''' </summary>
    Public Function GetBukakariNenGetuListForKosyubetuForHacyusya(intBukakarisyosaiID As Integer, intTankaTekiyo As Integer, BukaNendo As Integer,
                                                                     strKosyubetuData As String,
                                                                  ByRef dtStart As Date, ByRef dtEnd As Date, ByRef str歩掛年度 As String, 表示設定ルール As String, 単価適用_年月 As Integer) As List(Of Model.Row_工種別歩掛年月日)
        '工種別歩掛ﾊﾟﾗﾒｰﾀを集約したデータが持っている工種ID、工種名をベースにして開始、終了年月を取得する。
        '工種別歩掛を行う積算の単価日付は積算全体に一つでなければならない。・・・必須！！！
        '工種別歩掛で開始、終了年月日は分ける。
        '工種別歩掛は単価適用日をベースに歩掛年度を選択する。

        If _ds_Hyoujyun Is Nothing OrElse _ds_Hyoujyun.T131 Is Nothing OrElse _ds_Hyoujyun.T131.Rows.Count <= 0 Then Return Nothing
        If intBukakarisyosaiID < 24000000 Then Return Nothing
        Dim ary_T131Row() As DataSet_Hyoujyun.T131Row
        Dim lstKosyuBukakari As List(Of Model.Row_工種別歩掛年月日) = Nothing
        Dim dicKosyu_KauitiInBukakari As Dictionary(Of String, String)
        Dim TempNedo As Nullable(Of DateTime)

        Dim ci As New System.Globalization.CultureInfo("ja-JP", False)
        ci.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar

        Try
            ' The lower bound 24000000 was checked before the Try; this is the upper bound.
            If intBukakarisyosaiID > 24999999 Then Return Nothing
            If intTankaTekiyo > 210001 OrElse intTankaTekiyo < 202001 Then Return Nothing
            If intBukakarisyosaiID = 24000000 Then
                ' ID 24000000 uses no T131 rows, so its 工種 take their window and name only from
                ' the map, and first-pass rows without a manual date end with an empty label.
                ary_T131Row = New DataSet_Hyoujyun.T131Row() {}
            Else
                ' For 202105 this gives 20210500 up to, but not including, 20210600, so every
                ' yyyyMMdd key in May 2021 is included.
                Dim int積算_年月日from As Integer = intTankaTekiyo * 100
                Dim int積算_年月日to As Integer = intTankaTekiyo * 100 + 100
                ary_T131Row = _ds_Hyoujyun.T131.Where(Function(a) a.L000_設計書No = intBukakarisyosaiID AndAlso
                                                      (a.L001_積算No >= int積算_年月日from AndAlso a.L001_積算No < int積算_年月日to)).OrderBy(Function(b) b.L001_積算No).ToArray
            End If

            ' Manual entries come from strKosyubetuData as a map from 工種ID to date text.
            dicKosyu_KauitiInBukakari = GetKosyubetuBukakari(strKosyubetuData)
            lstKosyuBukakari = New List(Of Model.Row_工種別歩掛年月日)
            lstKosyuBukakari.Clear()
            ' The map loads lazily; if it is still empty afterwards, 工種別 is disabled and an empty
            ' list is returned.
            If _dicKosyuID Is Nothing Then
                LoadKosyubetuBukakariList()
            End If
            If _dicKosyuID Is Nothing OrElse _dicKosyuID.Count = 0 Then
                Me._IsKousyuBetuBukakari = False
                Return lstKosyuBukakari
            End If

            For Each bukajokyo In _dicKosyuID
                Dim newKouiBukakari As New Model.Row_工種別歩掛年月日
                With newKouiBukakari
                    .工種ID = String.Copy(bukajokyo.Key)
                    If String.IsNullOrWhiteSpace(bukajokyo.Value) Then
                        .工種 = String.Empty
                    Else
                        .工種 = String.Copy(bukajokyo.Value)
                    End If
                    ' Every row starts with the caller's window, which the 工種's T131 row may
                    ' replace below.
                    .歩掛開始年月 = dtStart
                    .歩掛終了年月 = dtEnd
                    .主たる工種 = False
                    If dicKosyu_KauitiInBukakari.ContainsKey(.工種ID) = True Then
                        Dim nedotemp As DateTime
                        If DateTime.TryParse(dicKosyu_KauitiInBukakari.Item(.工種ID), ci, System.Globalization.DateTimeStyles.AssumeLocal, nedotemp) = True Then
                            TempNedo = nedotemp
                        Else
                            TempNedo = Nothing
                        End If
                    Else
                        TempNedo = Nothing
                    End If
                    Dim tempbukanendoData As Model.Row_歩掛年月日 = Nothing
                    If TempNedo.HasValue Then
                        ' A manual date counts only when CheckBukanen finds a cached row on that
                        ' date with a matching label; otherwise it is dropped.
                        If CheckBukanen(TempNedo, tempbukanendoData, 表示設定ルール, 単価適用_年月) = False Then
                            TempNedo = Nothing
                        End If
                    End If
                    If TempNedo.HasValue AndAlso tempbukanendoData IsNot Nothing Then
                        If tempbukanendoData.歩掛年度.Contains("10月版") AndAlso _blnBukaContains10 = False Then
                            CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度.Replace("10月版", "").Trim
                        Else
                            CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度
                        End If
                        CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年月日 = TempNedo
                    Else
                        ' Without a valid manual date, the 工種's own T131 row in the 単価 month
                        ' supplies its window and name. With no such row the 工種 gets an empty
                        ' label and DateTime.MinValue.
                        Dim tempT132Row As DataSet_Hyoujyun.T131Row = ary_T131Row.Where(Function(a) a.IsA001_経費区分IDNull = False AndAlso a.A001_経費区分ID = newKouiBukakari.工種ID).FirstOrDefault
                        If tempT132Row IsNot Nothing Then
                            If tempT132Row.IsD000_対象年月日Null Then
                                .歩掛開始年月 = dtStart
                            Else
                                .歩掛開始年月 = tempT132Row.D000_対象年月日
                            End If
                            If tempT132Row.IsD001_経費区分対象年月日Null Then
                                .歩掛終了年月 = dtEnd
                            Else
                                .歩掛終了年月 = tempT132Row.D001_経費区分対象年月日
                            End If
                            If tempT132Row.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null = False Then
                                If String.IsNullOrWhiteSpace(.工種) Then
                                    .工種 = tempT132Row.A010_経費近接項目_子設計書基本情報_子設計書番号
                                Else
                                    If tempT132Row.A010_経費近接項目_子設計書基本情報_子設計書番号 <> .工種 Then
                                        .工種 = tempT132Row.A010_経費近接項目_子設計書基本情報_子設計書番号
                                    End If
                                End If
                            End If
                            tempbukanendoData = GetEnableBukakari(.歩掛開始年月, .歩掛終了年月, 表示設定ルール, 単価適用_年月)
                        Else
                            tempbukanendoData = Nothing
                        End If
                        If tempbukanendoData IsNot Nothing Then
                            If tempbukanendoData.歩掛年度.Contains("10月版") AndAlso _blnBukaContains10 = False Then
                                CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度.Replace("10月版", "").Trim
                            Else
                                CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度
                            End If
                            CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年月日 = tempbukanendoData.歩掛年月日
                        Else
                            CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = ""
                            CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年月日 = CDate(Nothing)
                        End If
                    End If

                End With
                lstKosyuBukakari.Add(newKouiBukakari)
            Next
            ' Second pass: T131 rows in the 単価 month whose 工種ID is not in the map and whose name
            ' is not blank are added with the same precedence. The window lookup runs only when
            ' the start date is set.
            For Each tempT132 In ary_T131Row
                If tempT132.IsA001_経費区分IDNull = True Then Continue For
                If tempT132.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null = True Then Continue For
                If String.IsNullOrWhiteSpace(tempT132.A010_経費近接項目_子設計書基本情報_子設計書番号) = True Then Continue For
                If _dicKosyuID.ContainsKey(tempT132.A001_経費区分ID) = False Then
                    Dim newKouiBukakari As New Model.Row_工種別歩掛年月日
                    With newKouiBukakari
                        .工種 = tempT132.A010_経費近接項目_子設計書基本情報_子設計書番号
                        .工種ID = tempT132.A001_経費区分ID
                        If tempT132.IsD000_対象年月日Null = True Then
                            .歩掛開始年月 = dtStart
                        Else
                            .歩掛開始年月 = tempT132.D000_対象年月日
                        End If
                        If tempT132.IsD001_経費区分対象年月日Null = True Then
                            .歩掛終了年月 = dtEnd
                        Else
                            .歩掛終了年月 = tempT132.D001_経費区分対象年月日
                        End If
                        Dim TempNedo3 As Nullable(Of DateTime)
                        If dicKosyu_KauitiInBukakari.ContainsKey(.工種ID) = True Then
                            Dim tempNedo2 As DateTime
                            If DateTime.TryParse(dicKosyu_KauitiInBukakari.Item(.工種ID), ci, System.Globalization.DateTimeStyles.AssumeLocal, tempNedo2) = True Then
                                TempNedo3 = tempNedo2
                            Else
                                TempNedo3 = Nothing
                            End If
                        Else
                            TempNedo3 = Nothing
                        End If
                        Dim tempbukanendoData As Model.Row_歩掛年月日 = Nothing
                        If TempNedo3.HasValue Then
                            If CheckBukanen(TempNedo3, tempbukanendoData, 表示設定ルール, 単価適用_年月) = False Then
                                TempNedo3 = Nothing
                            End If
                        End If
                        If TempNedo3.HasValue AndAlso tempbukanendoData IsNot Nothing Then
                            If tempbukanendoData.歩掛年度.Contains("10月版") AndAlso _blnBukaContains10 = False Then
                                CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度.Replace("10月版", "").Trim
                            Else
                                CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度
                            End If
                            CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年月日 = TempNedo3
                        Else
                            If .歩掛開始年月 > CDate(Nothing) Then
                                tempbukanendoData = GetEnableBukakari(.歩掛開始年月, .歩掛終了年月, 表示設定ルール, 単価適用_年月)
                            End If
                            If tempbukanendoData IsNot Nothing Then
                                If tempbukanendoData.歩掛年度.Contains("10月版") AndAlso _blnBukaContains10 = False Then
                                    CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度.Replace("10月版", "").Trim
                                Else
                                    CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度
                                End If
                                CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年月日 = tempbukanendoData.歩掛年月日
                            Else
                                CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年度 = ""
                                CType(newKouiBukakari, Model.Row_歩掛年月日).歩掛年月日 = CDate(Nothing)
                            End If
                        End If
                    End With
                    lstKosyuBukakari.Add(newKouiBukakari)
                End If
            Next
        Catch ex As Exception
            If myFilelog IsNot Nothing Then myFilelog.Append(ex.ToString, EventLogEntryType.Error, 0)
            lstKosyuBukakari = Nothing
            Return Nothing
        Finally
            ' Finally runs on every exit, so any non-empty result, including a partial one before
            ' an error, marks 工種別 as enabled.
            If lstKosyuBukakari IsNot Nothing AndAlso lstKosyuBukakari.Count > 0 Then
                Me._IsKousyuBetuBukakari = True
            End If
        End Try
        Return lstKosyuBukakari
    End Function
    Private _ListKosyubetuBukakari As List(Of Model.Row_工種別歩掛年月日)
    ''' <summary>
    ''' 手入力された工種別歩掛の一覧
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ListKosyubetuBukakari As List(Of Model.Row_工種別歩掛年月日)
        Get
            Return _ListKosyubetuBukakari
        End Get
        Set(value As List(Of Model.Row_工種別歩掛年月日))
            ' The setter stores the reference as given, so ResetKosyuBetuBukakari later clears the
            ' caller's own list.
            _ListKosyubetuBukakari = value
        End Set
    End Property

    ''' <summary>
    ''' 手入力工種別歩掛の基準歩掛
    ''' </summary>
    ''' <remarks></remarks>
    Private _KosyubetuBukakariNendo As String
    Public Property KosyubetuBukakariNendo As String
        Get
            Return _KosyubetuBukakariNendo
        End Get
        Set(value As String)
            ' Holds the "|"-joined serialization of the 工種 rows whose dates differ from the base
            ' date; "" means every 工種 follows the base date.
            _KosyubetuBukakariNendo = value
        End Set
    End Property

    ''' <summary>
    ''' True when the display rule is Nothing or starts with none of 国交省, 広島県 or 岡山, with a 広島市 rule
    ''' counting only from 単価 201707.
    ''' </summary>
    Private Function CheckBukakariRule(表示設定ルール As String, 単価適用_年月 As Integer) As Boolean
        CheckBukakariRule = False
        If 表示設定ルール Is Nothing OrElse
            (表示設定ルール.StartsWith("国交省") = False AndAlso
                        表示設定ルール.StartsWith("広島県") = False AndAlso
                        表示設定ルール.StartsWith("岡山") = False AndAlso
                        (表示設定ルール.StartsWith("広島市") = False OrElse 単価適用_年月 < 201707)) Then
            CheckBukakariRule = True
        End If
    End Function
    ''' <summary>
    ''' Checks whether dtBukanen is offered under some item-source label. For each item-source entry
    ''' it looks for cached rows on exactly that date whose label matches, treating 平成31年 and 令和元年
    ''' as the same. When the source has no 10月版 labels, rows with the 10月版 suffix also match. A row
    ''' whose 表示区分 contains "全て", or the city named by the display rule, is accepted, and the ByRef
    ''' row is set and True returned.
    ''' </summary>
    Private Function CheckBukanen(dtBukanen As DateTime,
                    ByRef 歩掛年月 As Model.Row_歩掛年月日,
                      表示設定ルール As String,
                      単価適用_年月 As Integer) As Boolean

        Dim tempBukakarinen As String
        Dim temp全てに含まれる街 As String

        Dim strHitOneCity As Model.Row_歩掛年月日 = Nothing
        Dim tempCity As String = ""
        Dim bln全て最新 As Boolean = False
        If Me.BukakariNedoItemSouce Is Nothing Then
            Return False
        Else
            ' Same meaning as in GetEnableBukakari: True when the source holds no 10月版 label.
            bln全て最新 = Not _blnBukaContains10

            If myFilelog IsNot Nothing Then

            End If
            ' Only these two prefixes name a city; any other rule leaves tempCity empty, so only
            ' rows marked 全て can match.
            If 表示設定ルール.StartsWith("広島市") Then
                tempCity = "広島市"
            ElseIf 表示設定ルール.StartsWith("広島県") Then
                tempCity = "広島県"
            End If
            For Each tempBUkakariData In Me.BukakariNedoItemSouce
                tempBukakarinen = tempBUkakariData.歩掛年度
                ' For "平成31年度", temp全てに含まれる街 keeps "平成31年度" and tempBukakarinen becomes "令和元年度",
                ' so rows with either spelling can match.
                If tempBukakarinen.Contains("平成31年") Then
                    temp全てに含まれる街 = tempBukakarinen
                    tempBukakarinen = tempBukakarinen.Replace("平成31年", "令和元年")
                ElseIf tempBukakarinen.Contains("令和元年") Then
                    temp全てに含まれる街 = tempBukakarinen.Replace("令和元年", "平成31年")
                Else
                    temp全てに含まれる街 = ""
                End If

                Dim t As String = tempBUkakariData.表示区分
                If String.IsNullOrWhiteSpace(t) = False Then
                    '関連するルール
                    If t.Contains("全て") = False Then
                        If String.IsNullOrWhiteSpace(tempCity) = False Then
                            If t = tempCity Then
                            ElseIf t.Contains("," & tempCity & ",") Then
                            ElseIf t.EndsWith("," & tempCity) Then
                            ElseIf t.StartsWith(tempCity & ",") Then
                            Else
                            End If
                        End If
                    End If
                End If

                Dim ary() As Model.Row_歩掛年月日

                ' The lenient query applies when the source has no 10月版 labels; the strict one
                ' requires an exact label.
                If bln全て最新 Then
                    ary = lst歩掛年月日全て.Where(Function(v) v.歩掛年月日 = dtBukanen AndAlso
                                                      ((v.歩掛年度.Contains("平成31年") AndAlso
                                                        (v.歩掛年度 = temp全てに含まれる街 OrElse
                                                            (v.歩掛年度.Contains("10月版") AndAlso v.歩掛年度.Contains(temp全てに含まれる街)))) _
                                                        OrElse (v.歩掛年度 = tempBukakarinen OrElse
                                                            (v.歩掛年度.Contains("10月版") AndAlso v.歩掛年度.Contains(tempBukakarinen)))
                                                        )).OrderByDescending(Function(x) x.歩掛年月日).ToArray
                Else
                    ary = (From v In lst歩掛年月日全て
                           Where v.歩掛年月日 = dtBukanen AndAlso
                           ((v.歩掛年度.Contains("平成31年") AndAlso v.歩掛年度 = temp全てに含まれる街) OrElse
                            v.歩掛年度 = tempBukakarinen)
                           Order By v.歩掛年月日 Descending).ToArray
                End If

                If ary IsNot Nothing AndAlso ary.Length > 0 Then
                    For Each tempBukakari In ary
                        If tempBukakari.表示区分.Contains("全て") Then
                            strHitOneCity = tempBukakari
                            Exit For
                        Else
                            If String.IsNullOrWhiteSpace(tempCity) = False Then
                                If tempBukakari.表示区分.Contains(tempCity) Then
                                    strHitOneCity = tempBukakari
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                Else
                    If myFilelog IsNot Nothing Then

                    End If
                End If
                If strHitOneCity Is Nothing = False Then
                    If myFilelog IsNot Nothing Then
                    End If
                    ' The cached row is returned as is when its label matches either spelling. A
                    ' 10月版 match is cloned and relabeled, so the shared row keeps its original
                    ' label.
                    If strHitOneCity.歩掛年度 = tempBukakarinen OrElse strHitOneCity.歩掛年度 = temp全てに含まれる街 Then
                        歩掛年月 = strHitOneCity
                    Else
                        歩掛年月 = strHitOneCity.Clone
                        歩掛年月.歩掛年度 = tempBukakarinen
                    End If

                    Return True
                End If
            Next
        End If
        Return False
    End Function
    ''' <summary>
    ''' Simpler overload: the first item-source entry with a cached row on dtBukanen with the same
    ''' label and the same 表示区分 is returned itself; there is no era or 10月版 handling.
    ''' </summary>
    Private Function CheckBukanen(dtBukanen As DateTime,
                      ByRef 歩掛年月 As Model.Row_歩掛年月日) As Boolean

        Dim tempBukakarinen As String
        Dim temp表示区分 As String
        Dim tempCity As String = ""

        If Me.BukakariNedoItemSouce Is Nothing Then
            Return False
        Else
            For Each tempBUkakariData In Me.BukakariNedoItemSouce
                tempBukakarinen = tempBUkakariData.歩掛年度
                temp表示区分 = tempBUkakariData.表示区分
                If String.IsNullOrWhiteSpace(temp表示区分) = False Then
                    If temp表示区分.Contains("全て") = False Then
                        If String.IsNullOrWhiteSpace(tempCity) = False Then
                            If temp表示区分 = tempCity Then
                            ElseIf temp表示区分.Contains("," & tempCity & ",") Then
                            ElseIf temp表示区分.EndsWith("," & tempCity) Then
                            ElseIf temp表示区分.StartsWith(tempCity & ",") Then
                            Else
                            End If
                        End If
                    End If
                End If

                ' Both label and 表示区分 must match exactly, and a match returns the item-source
                ' entry rather than the cached row.
                If lst歩掛年月日全て.Where(Function(v) v.歩掛年月日 = dtBukanen AndAlso
                        v.歩掛年度 = tempBukakarinen AndAlso
                        v.表示区分 = temp表示区分).FirstOrDefault IsNot Nothing Then

                    歩掛年月 = tempBUkakariData
                    Return True
                End If

            Next
        End If
        Return False

    End Function

    ''' <summary>
    ''' 当該積算の開始年月日から終了年月日の期間内に該当する歩掛年度を取得する。
    ''' </summary>
    ''' <param name="BukakariStart">期間開始年月日</param>
    ''' <param name="BukakariEnd">期間終了年月日</param>
    ''' <returns>当該積算の開始年月日から終了年月日の期間内に該当する歩掛年度</returns>
    ''' <remarks></remarks>
    Private Function GetEnableBukakari(BukakariStart As Date,
                                       BukakariEnd As Date,
                                       表示設定ルール As String, 単価適用_年月 As Integer) As Model.Row_歩掛年月日

        ' For each item-source entry in order, takes the newest cached row inside the inclusive
        ' window whose label matches, with the same era and 10月版 leniency as CheckBukanen, and
        ' whose 表示区分 equals the entry's and contains "全て"; the first hit wins. If none is found,
        ' falls back to the newest item-source entry itself in the window. Errors are rethrown.
        Dim temp歩掛年度 As String
        Dim temp全てのときに含まれるまち As String
        Dim temp表示区分 As String
        Dim tempBukanendo As Model.Row_歩掛年月日 = Nothing
        Dim tempAllTrue As Model.Row_歩掛年月日
        Dim tempCity As String = ""
        Dim bln全て最新 As Boolean = False
        Try
            If Me.BukakariNedoItemSouce Is Nothing Then
                Return Nothing
            ElseIf BukakariStart = Date.MinValue AndAlso
                BukakariEnd = DateTime.MaxValue Then
                Return Nothing
            End If

            bln全て最新 = Not _blnBukaContains10

            For Each tempBUkakariData In Me.BukakariNedoItemSouce

                temp歩掛年度 = tempBUkakariData.歩掛年度

                If temp歩掛年度.Contains("平成31年") Then
                    temp全てのときに含まれるまち = temp歩掛年度
                    temp歩掛年度 = temp歩掛年度.Replace("平成31年", "令和元年")
                ElseIf temp歩掛年度.Contains("令和元年") Then
                    temp全てのときに含まれるまち = temp歩掛年度.Replace("令和元年", "平成31年")
                Else
                    temp全てのときに含まれるまち = ""
                End If

                temp表示区分 = tempBUkakariData.表示区分

                If String.IsNullOrWhiteSpace(temp表示区分) = False Then
                    '関連するルール
                    If temp表示区分.Contains("全て") = False Then
                        If String.IsNullOrWhiteSpace(tempCity) = False Then
                            If temp表示区分 = tempCity Then
                            ElseIf temp表示区分.Contains("," & tempCity & ",") Then
                            ElseIf temp表示区分.EndsWith("," & tempCity) Then
                            ElseIf temp表示区分.StartsWith(tempCity & ",") Then
                            Else
                            End If
                        End If
                    End If
                End If

                If bln全て最新 Then
                    tempAllTrue = lst歩掛年月日全て.Where(Function(v) v.歩掛年月日 >= BukakariStart AndAlso
                             v.歩掛年月日 <= BukakariEnd AndAlso
                             ((v.歩掛年度.Contains("平成31年") AndAlso
                                (v.歩掛年度 = temp全てのときに含まれるまち OrElse (v.歩掛年度.Contains("10月版") AndAlso v.歩掛年度.Contains(temp全てのときに含まれるまち)))) _
                            OrElse (v.歩掛年度 = temp歩掛年度 OrElse (v.歩掛年度.Contains("10月版") AndAlso v.歩掛年度.Contains(temp歩掛年度)))
                            ) AndAlso v.表示区分.Contains("全て") AndAlso v.表示区分 = temp表示区分).OrderByDescending(Function(x) x.歩掛年月日).FirstOrDefault
                Else
                    tempAllTrue = (From v In lst歩掛年月日全て
                                   Where v.歩掛年月日 >= BukakariStart AndAlso
                                   v.歩掛年月日 <= BukakariEnd AndAlso
                                   ((v.歩掛年度.Contains("平成31年") AndAlso v.歩掛年度 = temp全てのときに含まれるまち) OrElse
                                    v.歩掛年度 = temp歩掛年度) AndAlso
                                   v.表示区分.Contains("全て") AndAlso v.表示区分 = temp表示区分
                                   Order By v.歩掛年月日 Descending).FirstOrDefault
                End If

                If tempAllTrue IsNot Nothing Then
                    tempBukanendo = tempAllTrue
                    Exit For
                End If
            Next

            If tempBukanendo Is Nothing Then
                ' Not s.歩掛年月日 > BukakariEnd keeps the end bound inclusive, so this fallback
                ' matches the same window as the loop.
                Dim Linq_結果 As IEnumerable(Of Model.Row_歩掛年月日) =
                    BukakariNedoItemSouce.Where(Function(s) s.歩掛年月日 >= BukakariStart AndAlso Not s.歩掛年月日 > BukakariEnd).OrderByDescending(Function(x) x.歩掛年月日)
                tempBukanendo = Linq_結果.FirstOrDefault
            End If

        Catch ex As Exception
            Throw
        End Try

        Return tempBukanendo

    End Function
    ''' <summary>
    ''' Overload without era or 10月版 handling and without requiring "全て": label and 表示区分 must match
    ''' exactly, with the same fallback to the item source.
    ''' </summary>
    Private Function GetEnableBukakari(BukakariStart As Date, BukakariEnd As Date) As Model.Row_歩掛年月日

        Dim temp歩掛年度 As String
        Dim temp表示区分 As String
        Dim tempBukanendo As Model.Row_歩掛年月日 = Nothing
        Dim tempAllTrue As Model.Row_歩掛年月日
        Dim tempCity As String = ""

        Try
            If Me.BukakariNedoItemSouce Is Nothing Then
                Return Nothing
            End If

            For Each tempBUkakariData In Me.BukakariNedoItemSouce

                temp歩掛年度 = tempBUkakariData.歩掛年度
                temp表示区分 = tempBUkakariData.表示区分

                If String.IsNullOrWhiteSpace(temp表示区分) = False Then
                    '関連するルール
                    If temp表示区分.Contains("全て") = False Then
                        If String.IsNullOrWhiteSpace(tempCity) = False Then
                            If temp表示区分 = tempCity Then
                            ElseIf temp表示区分.Contains("," & tempCity & ",") Then
                            ElseIf temp表示区分.EndsWith("," & tempCity) Then
                            ElseIf temp表示区分.StartsWith(tempCity & ",") Then
                            Else
                            End If
                        End If
                    End If
                End If

                tempAllTrue = (From v In lst歩掛年月日全て
                               Where v.歩掛年月日 >= BukakariStart AndAlso
                               v.歩掛年月日 <= BukakariEnd AndAlso
                               v.歩掛年度 = temp歩掛年度 AndAlso v.表示区分 = temp表示区分
                               Order By v.歩掛年月日 Descending).FirstOrDefault

                If tempAllTrue IsNot Nothing Then
                    tempBukanendo = tempAllTrue
                    Exit For
                End If
            Next

            If tempBukanendo Is Nothing Then
                Dim Linq_結果 As IEnumerable(Of Model.Row_歩掛年月日) =
                    BukakariNedoItemSouce.Where(Function(s) s.歩掛年月日 >= BukakariStart AndAlso Not s.歩掛年月日 > BukakariEnd).OrderByDescending(Function(x) x.歩掛年月日)
                tempBukanendo = Linq_結果.FirstOrDefault
            End If

        Catch ex As Exception
            Throw
        End Try

        Return tempBukanendo

    End Function


    ''' <summary>
    ''' Parses entries separated by "|" and fields introduced by "[", for example
    ''' "key]A01[歩掛年月日]2021/03/15|key]B02[歩掛年月日]..." gives A01 mapped to "2021/03/15". Entries
    ''' lacking either field are skipped. A repeated key makes Dictionary.Add throw, and the
    ''' exception is rethrown after the map is cleared.
    ''' </summary>
    Private Function GetKosyubetuBukakari(strKosyubetuData As String) As Dictionary(Of String, String)
        Dim strKey As String
        Dim strNendo As String
        Dim strKomokuSeries() As String
        Dim outDictionary As Dictionary(Of String, String) = Nothing
        Try
            outDictionary = New Dictionary(Of String, String)
            outDictionary.Clear()

            If String.IsNullOrWhiteSpace(strKosyubetuData) = False Then

                Dim aryKosyuSeries() As String = strKosyubetuData.Split("|")
                For Each tempKosyu In aryKosyuSeries
                    strKomokuSeries = tempKosyu.Split("[")
                    strKey = Nothing
                    strNendo = Nothing
                    For Each tempKomoku In strKomokuSeries
                        Select Case True
                            Case tempKomoku.StartsWith("key]")
                                strKey = CType(tempKomoku.Substring("key]".Length), String)
                            Case tempKomoku.StartsWith("歩掛年月日]")
                                strNendo = CType(tempKomoku.Substring("歩掛年月日]".Length), String)
                        End Select
                    Next
                    If String.IsNullOrEmpty(strKey) = False AndAlso
                        String.IsNullOrWhiteSpace(strNendo) = False Then
                        outDictionary.Add(strKey, strNendo)
                    End If
                Next

            End If
        Catch ex As Exception
            If outDictionary IsNot Nothing Then outDictionary.Clear()

            Throw
        End Try

        Return outDictionary

    End Function
    ''' <summary>
    ''' Joins the ToStringBuilderData text of every row with "|"; Nothing or an empty list gives "".
    ''' </summary>
    Public Function GetKosyubetuBukakariData(lstKosyuBukakari As IEnumerable(Of Model.Row_工種別歩掛年月日)) As String
        Dim strBukakariData As String = String.Empty
        If lstKosyuBukakari Is Nothing = False Then
            For Each bukajokyo As Model.Row_工種別歩掛年月日 In lstKosyuBukakari
                If String.IsNullOrWhiteSpace(strBukakariData) = False Then
                    strBukakariData &= "|"
                End If
                strBukakariData &= bukajokyo.ToStringBuilderData
            Next
        End If
        Return strBukakariData
    End Function
    ''' <summary>
    ''' Serializes only rows that differ from the base date and are not DateTime.MinValue. For
    ''' example, with three rows of which two sit on the base date, the string holds one entry.
    ''' </summary>
    Public Function GetKosyubetuBukakariData(
                                        lstKosyuBukakari As IEnumerable(Of Model.Row_工種別歩掛年月日),
                                        KijunBukakari As Date
                                      ) As String
        Dim strBukakariData As String = String.Empty
        If lstKosyuBukakari Is Nothing = False Then
            For Each bukajokyo As Model.Row_工種別歩掛年月日 In lstKosyuBukakari
                'KijunBukakari へ指定された値に一致するか
                If CType(bukajokyo, Model.Row_歩掛年月日).歩掛年月日 = KijunBukakari Then

                ElseIf CType(bukajokyo, Model.Row_歩掛年月日).歩掛年月日 = CDate(Nothing) Then

                Else
                    If String.IsNullOrWhiteSpace(strBukakariData) = False Then
                        strBukakariData &= "|"
                    End If
                    strBukakariData &= bukajokyo.ToStringBuilderData
                End If
            Next
        End If
        Return strBukakariData
    End Function
    ''' <summary>
    ''' Refreshes each 工種 row from the manual entries and the base date. A manual date that does not
    ''' parse falls back to the base date. Rows without a manual entry that already sit on the base
    ''' date are left alone, and other rows move to the base date. The candidate date must pass
    ''' CheckBukanen; otherwise the row's own window is searched, and if that finds nothing the row
    ''' is left unchanged.
    ''' </summary>
    Public Sub SetBukakariNenGetuList(
                       strKosyubetuData As String,
                       ByRef lstKosyuBukakari As List(Of Model.Row_工種別歩掛年月日),
                       KijunBukakari As Date,
                       表示設定ルール As String,
                      単価適用_年月 As Integer)

        Dim dicKosyu_KauitiInBukakari As Dictionary(Of String, String)
        Dim TempNedo As Nullable(Of DateTime)
        Dim nendodt As DateTime

        Dim ci As New System.Globalization.CultureInfo("ja-JP", False)
        Dim dtf As System.Globalization.DateTimeFormatInfo = ci.DateTimeFormat
        Dim tempbukanendoData As Model.Row_歩掛年月日

        Dim bln全て最新 As Boolean = False
        Dim sb As System.Text.StringBuilder
        Try
            ' A Nothing list makes the method return without changes.
            If lstKosyuBukakari Is Nothing Then Return
            'strKosyubetuDataは分析済みの歩掛年度をグループにした文字列として、lstKosyuBukakariに格納

            dicKosyu_KauitiInBukakari = GetKosyubetuBukakari(strKosyubetuData)

            ' When the source has no 10月版 labels, labels copied into the rows lose that suffix.
            bln全て最新 = Not _blnBukaContains10

            ' sb is always Nothing at this point, so a new builder is created; it only collects a
            ' trace of each decision.
            If sb Is Nothing Then sb = New System.Text.StringBuilder
            sb.Clear()
            sb.Append("_blnBukaContains10=")
            sb.Append(_blnBukaContains10)
            sb.Append("/表示設定ルール=")
            sb.Append(表示設定ルール)
            sb.Append("/単価適用_年月=")
            sb.Append(単価適用_年月)
            sb.Append(" /基準歩掛年度=")
            sb.AppendLine(KijunBukakari.ToString("yyyy/MM/dd"))

            For Each kosyu As Model.Row_工種別歩掛年月日 In lstKosyuBukakari
                With CType(kosyu, Model.Row_工種別歩掛年月日)
                    If dicKosyu_KauitiInBukakari.ContainsKey(.工種ID) Then
                        '手入力された工種の歩掛年度

                        If DateTime.TryParse(dicKosyu_KauitiInBukakari.Item(.工種ID), ci, System.Globalization.DateTimeStyles.AssumeLocal, nendodt) Then
                            TempNedo = nendodt
                        Else
                            TempNedo = KijunBukakari
                        End If
                        sb.Append("newBukakari.歩掛年度5= ")
                        sb.Append(kosyu.工種)
                        sb.Append(" / ")
                        sb.Append(" / ")
                        sb.AppendLine(CType(TempNedo.Value, String))
                    Else
                        If kosyu.歩掛年月日 = KijunBukakari Then
                            sb.Append("newBukakari.歩掛年度4= ")
                            sb.Append(kosyu.工種)
                            sb.Append(" / ")
                            sb.Append(kosyu.歩掛年度)
                            sb.Append(" / ")
                            sb.AppendLine(CType(kosyu.歩掛年月日, String))
                            ' A row already on the base date with no manual entry is left exactly
                            ' as it is.
                            Continue For
                        End If
                        TempNedo = KijunBukakari
                    End If

                    If TempNedo.HasValue Then
                        If CheckBukanen(TempNedo.Value, tempbukanendoData, 表示設定ルール, 単価適用_年月) = False Then
                            TempNedo = Nothing
                        End If
                    End If
                    If TempNedo.HasValue AndAlso tempbukanendoData IsNot Nothing Then
                        If bln全て最新 AndAlso tempbukanendoData.歩掛年度.Contains("10月版") Then
                            CType(kosyu, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度.Replace("10月版", "").Trim
                        Else
                            CType(kosyu, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度
                        End If
                        CType(kosyu, Model.Row_歩掛年月日).歩掛年月日 = TempNedo.Value
                        sb.Append("newBukakari.歩掛年度1=")
                        sb.Append(tempbukanendoData.歩掛年度)
                        sb.Append(" / ")
                        sb.AppendLine(CType(tempbukanendoData.歩掛年月日, String))
                    Else
                        ' No valid date: the row's own window is searched with GetEnableBukakari.
                        tempbukanendoData = GetEnableBukakari(.歩掛開始年月, .歩掛終了年月, 表示設定ルール, 単価適用_年月)
                        If tempbukanendoData IsNot Nothing Then
                            If bln全て最新 AndAlso tempbukanendoData.歩掛年度.Contains("10月版") Then
                                CType(kosyu, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度.Replace("10月版", "").Trim
                            Else
                                CType(kosyu, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度
                            End If
                            CType(kosyu, Model.Row_歩掛年月日).歩掛年月日 = tempbukanendoData.歩掛年月日
                            sb.Append("newBukakari.歩掛年度2=")
                            sb.Append(tempbukanendoData.歩掛年度)
                            sb.Append(" / ")
                            sb.Append(CType(tempbukanendoData.歩掛年月日, String))
                            sb.Append(" / 歩掛開始年月= ")
                            sb.Append(CType(.歩掛開始年月, String))
                            sb.Append(" / 歩掛終了年月= ")
                            sb.AppendLine(CType(.歩掛終了年月, String))
                        Else
                            sb.AppendLine("newBukakari.歩掛年度3= / ")
                            sb.Append(kosyu.歩掛年度)
                            sb.Append(" / ")
                            sb.Append(CType(kosyu.歩掛年月日, String))
                        End If

                    End If
                End With
            Next
            If myFilelog IsNot Nothing Then

            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Overload without a base date: only rows that have a manual entry are changed. If the entry
    ''' does not validate and the window search finds nothing, the label becomes "" and the date
    ''' falls back to the row's 歩掛開始年月. Labels keep any 10月版 suffix, and a Nothing list throws.
    ''' </summary>
    Public Sub SetBukakariNenGetuList(
                            strKosyubetuData As String,
                            ByRef lstKosyuBukakari As List(Of Model.Row_工種別歩掛年月日), 表示設定ルール As String,
                            単価適用_年月 As Integer)

        Dim dicKosyu_KauitiInBukakari As Dictionary(Of String, String)
        Dim TempNedo As Nullable(Of DateTime)
        Dim nendodt As DateTime

        Dim ci As New System.Globalization.CultureInfo("ja-JP", False)
        Dim dtf As System.Globalization.DateTimeFormatInfo = ci.DateTimeFormat
        Dim tempbukanendoData As Model.Row_歩掛年月日

        Try

            'strKosyubetuDataは分析済みの歩掛年度をグループにした文字列として、lstKosyuBukakariに格納

            dicKosyu_KauitiInBukakari = GetKosyubetuBukakari(strKosyubetuData)
            For Each kosyu As Model.Row_工種別歩掛年月日 In lstKosyuBukakari
                If dicKosyu_KauitiInBukakari.ContainsKey(kosyu.工種ID) Then
                    '手入力された工種の歩掛年度

                    If DateTime.TryParse(dicKosyu_KauitiInBukakari.Item(kosyu.工種ID), ci, System.Globalization.DateTimeStyles.AssumeLocal, nendodt) Then
                        TempNedo = nendodt
                    Else
                        TempNedo = Nothing
                    End If

                    If TempNedo.HasValue Then
                        If CheckBukanen(TempNedo.Value, tempbukanendoData, 表示設定ルール, 単価適用_年月) = False Then
                            TempNedo = Nothing
                        End If
                    End If
                    If TempNedo.HasValue AndAlso tempbukanendoData IsNot Nothing Then
                        CType(kosyu, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度
                        CType(kosyu, Model.Row_歩掛年月日).歩掛年月日 = TempNedo.Value
                    Else
                        tempbukanendoData = GetEnableBukakari(kosyu.歩掛開始年月, kosyu.歩掛終了年月, 表示設定ルール, 単価適用_年月)
                        If tempbukanendoData IsNot Nothing Then
                            CType(kosyu, Model.Row_歩掛年月日).歩掛年度 = tempbukanendoData.歩掛年度
                            CType(kosyu, Model.Row_歩掛年月日).歩掛年月日 = tempbukanendoData.歩掛年月日
                        Else
                            CType(kosyu, Model.Row_歩掛年月日).歩掛年度 = ""
                            CType(kosyu, Model.Row_歩掛年月日).歩掛年月日 = kosyu.歩掛開始年月
                        End If
                    End If
                Else
                    TempNedo = Nothing
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 歩掛年度リストを取得する。
    ''' </summary>
    ''' <param name="strBukakariRule">単価適用日ルール</param>
    ''' <param name="intTekiyobi">単価適用日</param>
    ''' <param name="strKosyubetuData">工種別歩掛データ</param>
    ''' <returns>歩掛年度リスト</returns>
    ''' <remarks></remarks>
    Public Function GetBukakariNenGetuListForKosyubetu(strBukakariRule As String, strHyojiRule As String,
                                                       intTekiyobi As Integer,
                                                       BukaNendo As Integer,
                                                       strKosyubetuData As String,
                                                       ByRef 開始日 As Nullable(Of Date),
                                                       ByRef 終了日 As Nullable(Of Date),
                                                       ByRef 歩掛年度 As String,
                                                       表示設定ルール As String,
                                                       単価適用_年月 As Integer) As List(Of Model.Row_工種別歩掛年月日)

        ' Finds the 工種別 setting for a rule. It looks up the T130 row with L000 in 22000000 to
        ' 22999999, A008 not NULL, and A020 equal to the rule or A021 equal to the display rule.
        ' Then it looks for T131 rows of that design with L001 ≤ intTekiyobi ≤ L006. Exactly one
        ' row must match; its A010 is parsed as the design ID, and its L001 is passed on as the 単価
        ' month, so L001 must share intTekiyobi's units.
        Dim intT131积算No As Integer

        If _ds_Hyoujyun Is Nothing OrElse _ds_Hyoujyun.T131 Is Nothing Then Return Nothing
        If String.IsNullOrWhiteSpace(strBukakariRule) Then Return Nothing

        Dim intBukakarisyosaiID As Integer
        Dim intKoushuKouituNo As Integer
        Dim strKouiti As String = Nothing
        Dim ary_T131 As DataSet_Hyoujyun.T131Row()
        Try
            Dim tempT130Row As DataSet_Hyoujyun.T130Row
            tempT130Row = _ds_Hyoujyun.T130.Where(Function(a) a.L000_設計書No >= 22000000 AndAlso a.L000_設計書No < 22999999 AndAlso
                                                  a.IsA008_初期値名称Null = False AndAlso
                                                  (a.A020_事業名 = strBukakariRule OrElse a.A021_工事名1 = strHyojiRule)).FirstOrDefault
            If tempT130Row IsNot Nothing Then
                intBukakarisyosaiID = tempT130Row.L000_設計書No
                ary_T131 = _ds_Hyoujyun.T131.Where(Function(a) a.L000_設計書No = intBukakarisyosaiID AndAlso
                                                   a.L001_積算No <= intTekiyobi AndAlso
                                                   Not a.IsL006_経費合算設計書NoNull AndAlso
                                                   Not a.L006_経費合算設計書No < intTekiyobi).ToArray
            Else
                Return Nothing
            End If

            ' No row or several rows means the setting is ambiguous or absent, and Nothing is
            ' returned.
            If ary_T131 Is Nothing OrElse ary_T131.Length <> 1 Then Return Nothing

            If ary_T131(0).IsA010_経費近接項目_子設計書基本情報_子設計書番号Null Then
                strKouiti = Nothing
            Else
                strKouiti = ary_T131(0).A010_経費近接項目_子設計書基本情報_子設計書番号
                intT131积算No = ary_T131(0).L001_積算No
            End If
            If String.IsNullOrWhiteSpace(strKouiti) Then Return Nothing

            ' If the parse fails the ID stays 0, which the list builder rejects because it is
            ' below 24000000, so the result is Nothing.
            Integer.TryParse(strKouiti.Trim, intKoushuKouituNo)

            Return GetBukakariNenGetuListForKosyubetuForHacyusya(intKoushuKouituNo, intT131积算No, BukaNendo, strKosyubetuData, 開始日, 終了日, 歩掛年度, 表示設定ルール, 単価適用_年月)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' True when any row's date differs from the first row's; False for Nothing, an empty list, or
    ''' rows that all share one date.
    ''' </summary>
    Public Function CheckBukakariNenGetuListForKosyuBetsu(lstKosyuBetu As List(Of Model.Row_工種別歩掛年月日)) As Boolean
        Dim haniKosyubetuBukakari As Date
        Dim hitHaniGai As Boolean

        If lstKosyuBetu Is Nothing OrElse lstKosyuBetu.Count = 0 Then
            Return False
        End If
        haniKosyubetuBukakari = CType(lstKosyuBetu(0), Model.Row_歩掛年月日).歩掛年月日
        hitHaniGai = False
        For Each tempKosyubukakari As Model.Row_工種別歩掛年月日 In lstKosyuBetu
            If CType(tempKosyubukakari, Model.Row_歩掛年月日).歩掛年月日 <> haniKosyubetuBukakari Then
                '一致しない
                hitHaniGai = True
                Exit For
            End If
        Next
        Return hitHaniGai
    End Function
    ''' <summary>
    ''' The combo stays enabled while every 工種 shares one date or the list is empty.
    ''' </summary>
    Public Function IsBukakariComboEnable() As Boolean
        Return Not CheckBukakariNenGetuListForKosyuBetsu(Me.ListKosyubetuBukakari)
    End Function
    ''' <summary>
    ''' Sets every 工種 row to the given label and date. Since every row then equals dtBuka, the
    ''' serialized difference string is always "", so KosyubetuBukakariNendo ends up "".
    ''' </summary>
    Public Sub KosyuBetuAllupdate(strBukaNendo As String, dtBuka As DateTime)
        Dim tempKosyubetunendo As String

        If Me.ListKosyubetuBukakari Is Nothing OrElse Me.ListKosyubetuBukakari.Count = 0 Then Return

        Try
            For Each tempNen As Model.Row_工種別歩掛年月日 In Me.ListKosyubetuBukakari
                CType(tempNen, Model.Row_歩掛年月日).歩掛年度 = strBukaNendo
                CType(tempNen, Model.Row_歩掛年月日).歩掛年月日 = dtBuka
            Next
            tempKosyubetunendo = GetKosyubetuBukakariData(Me.ListKosyubetuBukakari, dtBuka)
            If tempKosyubetunendo <> Me.KosyubetuBukakariNendo Then
                Me.KosyubetuBukakariNendo = tempKosyubetunendo
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' 広島市委託の歩掛は日付によって年度が異なるため、歩掛年度表示Dictionaryを作成
    ''' </summary>
    Private _広島市委託歩掛年度表示Dictionary As Dictionary(Of DateTime, (年度 As String, 選択区分 As Boolean)) = Nothing

    ''' <summary>
    ''' 広島市委託歩掛年度表示Dictionaryを返す
    ''' </summary>
    ''' <returns></returns>
    Public Function Get広島市委託歩掛年度表示Dictionary() As Dictionary(Of DateTime, (年度 As String, 選択区分 As Boolean))
        ' Built on first use and cached for this instance, so T131 changes after that are not
        ' seen.
        If IsNothing(_広島市委託歩掛年度表示Dictionary) Then
            _広島市委託歩掛年度表示Dictionary = Create広島市委託歩掛年度表示Dictionary()
        End If
        Return _広島市委託歩掛年度表示Dictionary
    End Function

    ''' <summary>
    ''' 広島市委託歩掛年度Dictionaryを作成
    ''' key => 歩掛年月日。
    ''' value => (年度、選択区分):
    '''     選択区分がTrueのものは歩掛年度選択時にコンボに表示する。Falseのものは通常時の歩掛年月日現状を表示するだけ。
    ''' </summary>
    ''' <returns></returns>
    Private Function Create広島市委託歩掛年度表示Dictionary() As Dictionary(Of DateTime, (年度 As String, 選択区分 As Boolean))
        ' Reads T131 rows for the single L000 22134008, passed as both lower and upper bound. Each
        ' row's D000 date becomes a key whose value is A001 (or "") as 年度, with 選択区分 True when
        ' A010 equals "広島市委託以外あり". The first row for each date wins.
        Dim t131s As New List(Of DataSet_Hyoujyun.T131Row)
        Dim dic As New Dictionary(Of DateTime, (年度 As String, 選択区分 As Boolean))
        _dm_Hyoujyun.GetList_T131_AND_OVER_L000_UNDER_L000(_ds_Hyoujyun, t131s, 22134008, 22134008)

        For Each t131 As DataSet_Hyoujyun.T131Row In t131s

            Dim 歩掛年月日 As DateTime = t131.D000_対象年月日
            If Not IsNothing(歩掛年月日) AndAlso
                Not dic.ContainsKey(歩掛年月日) Then

                Dim 年度 As String = ""
                If Not t131.IsA001_経費区分IDNull() Then
                    年度 = t131.A001_経費区分ID
                End If
                Dim 選択区分 As Boolean = False
                If Not t131.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null AndAlso
                    t131.A010_経費近接項目_子設計書基本情報_子設計書番号 = "広島市委託以外あり" Then

                    選択区分 = True
                End If

                ' Later rows on the same date are skipped by the ContainsKey check above, so Add
                ' never sees a duplicate key.
                dic.Add(歩掛年月日, (年度, 選択区分))
            End If
        Next
        Return dic
    End Function

#End Region


#Region "IDisposable Support"
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then

        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        ' Called after Dispose(True), which matches the standard IDisposable pattern.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
