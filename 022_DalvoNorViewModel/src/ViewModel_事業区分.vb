''' <summary>
''' 事業区分メソッド集。
''' </summary>
''' <remarks></remarks>
Public Class ViewModel_事業区分
    Private myEventlog As FenleTra.Common.SkLog.SKEventLog
    Private myFilelog As FenleTra.Common.SkLog.SKFileLog

    Protected Global_Variable As DalvoNor.Model.Global_Variable
    Private _dm_Hyoujyun As DalvoNor.Model.DataManager_Hyoujyun
    ''' <summary>
    ''' _ds_Hyoujyun and _ds_User are filled only by get事業区分レベル1. get事業区分レベル2 reads them without
    ''' refilling, so level 1 must be called first on the same instance or level 2 returns just the
    ''' blank entry.
    ''' </summary>
    Private _ds_Hyoujyun As DalvoNor.Model.DataSet_Hyoujyun
    Private _dm_User As DalvoNor.Model.DataManager_User
    Private _ds_User As DalvoNor.Model.DataSet_User

    ''' ********************************************************************************************************************
    ''' <summary>
    ''' 初期設定
    ''' </summary>
    ''' ********************************************************************************************************************
    Public Sub New()
        ' The eventlog, filelog and variable application properties must be set before
        ' construction. TryCast gives Nothing when one is missing, and a missing variable makes
        ' the read of CS_Hyoujyun below throw NullReferenceException.
        myEventlog = TryCast(System.Windows.Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
        myFilelog = TryCast(System.Windows.Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)

        Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)

        ' Each data manager is built from its own connection string: CS_Hyoujyun for standard data
        ' and CS_User for user data.
        _dm_Hyoujyun = New DalvoNor.Model.DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
        _ds_Hyoujyun = New DalvoNor.Model.DataSet_Hyoujyun

        _dm_User = New DalvoNor.Model.DataManager_User(Global_Variable.CS_User)
        _ds_User = New DalvoNor.Model.DataSet_User


    End Sub

    ''' <summary>
    ''' 事業区分レベル1を渡す。
    ''' </summary>
    ''' <remarks></remarks>
    Public Function get事業区分レベル1() As List(Of String)
        ' The list is created outside the Try, so callers always get a list and never Nothing.
        Dim returnList As New List(Of String)

        Try

            ' The leading empty string gives the level-1 choice list a blank first item.
            returnList.Add("")

            Dim lst子のL001 As New List(Of String)

            '========================
            '標準。
            '========================
            If _dm_Hyoujyun.T176_FillBy_L000_OVER_L001_AND_UNDER_L001_AND_M010_NOTNULL(
                    _ds_Hyoujyun, L000_OVER:=0, L001_UNDER:=7, M010_NOTNULL:=999999) Then

                ' Only rows whose parent No is 7 become level-1 entries, and each name is prefixed
                ' with "0" to mark it as standard.
                Dim lst7 = From c In _ds_Hyoujyun.T176
                           Where c.L002_親No = 7

                For Each T176row In lst7.ToList
                    '階層
                    If Not T176row.IsM010_階層名Null Then
                        returnList.Add("0" & T176row.M010_階層名)
                        ' Standard names are remembered so that a user row with the same name is
                        ' skipped below; e.g. a standard row and a user row both named A yield
                        ' only "0A".
                        lst子のL001.Add(T176row.M010_階層名)
                    End If
                Next

            End If

            '========================
            'ユーザー
            '========================
            If _dm_User.T276_FillBy_L000_OVER_L001_AND_UNDER_L001_AND_M010_NOTNULL(
                    _ds_User, L000_OVER:=0, L001_UNDER:=7, M010_NOTNULL:=999999) Then

                Dim lst7 = From c In _ds_User.T276
                           Where c.L002_親No = 7 AndAlso
                                 Not lst子のL001.Contains(c.M010_階層名)

                For Each T276row In lst7.ToList
                    '階層
                    If Not T276row.IsM010_階層名Null Then
                        ' User entries get the "Z" prefix, which get事業区分レベル2 reads to choose the
                        ' user table.
                        returnList.Add("Z" & T276row.M010_階層名)
                    End If
                Next

            End If

        Catch ex As Exception
            ' On an exception the entries collected so far are still returned.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try


        Return returnList

    End Function

    ''' <summary>
    ''' 事業区分レベル2を渡す。
    ''' </summary>
    ''' <param name="selectedレベル1事業区分">ここで選択されている事業区分レベル1で絞り込む。</param>
    ''' <remarks></remarks>
    Public Function get事業区分レベル2(ByVal selectedレベル1事業区分 As String) As List(Of String)
        Dim returnList As New List(Of String)

        Try
            returnList.Add("")

            ' After trimming, an empty string or a bare prefix character (length 0 or 1) yields
            ' the list "", "".
            selectedレベル1事業区分 = Trim(selectedレベル1事業区分)

            Select Case selectedレベル1事業区分.Length

                Case Is <= 1
                    returnList.Add("")

                Case Else
                    ' The first character picks the table: "0" searches T176 and "Z" searches
                    ' T276, while any other prefix leaves only the blank entry.
                    Select Case selectedレベル1事業区分.Substring(0, 1)

                        Case "0"
                            '========================
                            '標準。
                            '========================
                            Dim d1s = From c In Me._ds_Hyoujyun.T176
                                      Where c.L002_親No = 7 AndAlso
                                            c.M010_階層名 = selectedレベル1事業区分.Substring(1)
                            ' Exit Select leaves only the inner Select, so a missing match returns
                            ' the list with just its blank entry.
                            If d1s.Count <= 0 Then Exit Select

                            '標準/0 7 **** *** *** *** のカウントNo（10000～999999999）
                            Dim hyouParentNo_0_7 = d1s.First.L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999

                            '上記の子を取得（標準は全員採用）
                            Dim d2s = From c In Me._ds_Hyoujyun.T176
                                      Where c.L002_親No <> 7 AndAlso
                                            c.L002_親No = hyouParentNo_0_7
                            ' Only the first child is followed. If the level-1 node has children
                            ' with count Nos 200 and 300, level 2 lists just the children of 200.
                            ' Rows whose parent No is 7 are excluded at each step.
                            If d2s.Count <= 0 Then Exit Select

                            Dim d3s = From c In Me._ds_Hyoujyun.T176
                                      Where c.L002_親No <> 7 AndAlso
                                            c.L002_親No = d2s.First.L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999
                            If d3s.Count <= 0 Then Exit Select

                            For Each r In d3s.ToList
                                returnList.Add("0" & r.M010_階層名)
                            Next


                        Case "Z"
                            '========================
                            'ユーザー。
                            'このカウントNo以下はすべて素通し。
                            '========================
                            Dim d1s = From c In Me._ds_User.T276
                                      Where c.L002_親No = 7 AndAlso
                                            c.M010_階層名 = selectedレベル1事業区分.Substring(1)
                            ' The user branch repeats the same three-step walk on T276, using the
                            ' name after the "Z" prefix, and adds its results with the "Z" prefix.
                            If d1s.Count <= 0 Then Exit Select

                            '標準/0 7 **** *** *** *** のカウントNo（10000～999999999）
                            Dim hyouParentNo_0_7 = d1s.First.L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999
                            Dim d2s = From c In Me._ds_User.T276
                                      Where c.L002_親No <> 7 AndAlso
                                            c.L002_親No = hyouParentNo_0_7
                            If d2s.Count <= 0 Then Exit Select

                            Dim d3s = From c In Me._ds_User.T276
                                      Where c.L002_親No <> 7 AndAlso
                                            c.L002_親No = d2s.First.L001_カウントNo_標準_10000_999999999_ユーザ_1000000000_1999999999
                            If d3s.Count <= 0 Then Exit Select

                            For Each r In d3s.ToList
                                returnList.Add("Z" & r.M010_階層名)
                            Next

                    End Select

            End Select

        Catch ex As Exception
            ' Errors are logged and the partial list is returned.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try

        Return returnList

    End Function

End Class
