' Finds the M010_計算式 value for a code built from the inputs, first in the user table T228 and then
' in the standard table T128. For each table, a period row is found by date, and its D000/D001
' then narrow a second search by code, K003 and K004. When the period search fails, the table is
' filled once and the search is retried. Results return through ByRef parameters, and blnData
' tells whether a row matched, so user rows take precedence over standard ones.
Imports DalvoNor
Imports DalvoNor.Model

Public Class Cyokkou_ViewModel_SonryouTanka
    Inherits DalvoNor.ViewModel.ViewModel_SonryouTanka

    ''' <summary>
    ''' Only stores the number in the inherited field; exceptions are logged and shown, not
    ''' rethrown.
    ''' </summary>
    Sub New(intDataSet_Sekkeisyo_No As Integer)
        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No

        Catch ex As Exception
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub
#Region "Delegate.BeginInvoke用関数定義"
    ''' <summary>
    ''' Takes its arguments but returns True without using them.
    ''' </summary>
    Public Overloads Function Update_SonryouTanka(intL000 As Integer,
                                         intL001 As Integer,
                                         intL002 As Integer,
                                         intL003 As Integer,
                                         intL004 As Integer,
                                         intL005 As Integer,
                                         strA001 As String,
                                         strA006 As String,
                                         strA007 As String,
                                         strA008 As String,
                                         dtmNendo As Date,
                                         intK003 As Integer,
                                         intK004 As Integer) As Boolean

        Try
            Return True

        Catch ex As Exception
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Returns False only for unsupported inputs or an exception; True means the search ran.
    ''' intK000, intK003 and intK004 are ByVal, so the adjustments below stay local.
    ''' </summary>
    Public Overloads Function Get_SonryouTanka_KeisanShiki(intL000 As Integer,
                                           strA008 As String,
                                           intK000 As Integer,
                                           intK003 As Integer,
                                           intK004 As Integer,
                                           shtI017 As Short,
                                           dtmNendo As Date,
                                           ByRef strA010 As String,
                                           ByRef strM010 As String,
                                           ByRef blnData As Boolean) As Boolean
        Try
            Dim dtmStart As Date = dtmNendo
            Dim dtmEnd As Date = dtmNendo
            Dim strA000 As String = "S"
            Dim strA000_str As String
            Dim strSQL As String

            ' Cleared first so an early False return also reports no data; strA010 and strM010 are
            ' written only for a matched row with a non-null M010.
            blnData = False

            ' A K003 of -1 or 0 means K003/K004 are derived from strA008 and K000 is forced to 3.
            ' Any other K003 keeps K004, whose range picks the code letter: 0 to 999 gives 0, 1000
            ' to 1999 gives Z, and anything else returns False.
            Select Case intK003
                Case -1, 0
                    intK000 = 3
                    Select Case strA008
                        Case "K"
                            intK003 = 1
                            intK004 = shtI017
                        Case "N"
                            intK003 = 1
                            intK004 = 0
                        Case "U"
                            intK003 = 2
                            intK004 = 0
                        Case Else
                            Return False
                    End Select
                    strA000_str = "0"
                Case Else
                    If intK000 = 0 Then
                        intK000 = 2
                    End If
                    Select Case intK004
                        Case 0 To 999
                            strA000_str = "0"
                        Case 1000 To 1999
                            strA000_str = "Z"
                        Case Else
                            Return False
                    End Select
            End Select

            ' Code is S, the letter, strA008 and intK000 padded to 10 digits. Example: K003 0 with
            ' strA008 N gives K000 3 and S0N0000000003; K003 1, K000 0, K004 1500, strA008 K gives
            ' SZK0000000002.
            strSQL = strA000 & strA000_str & strA008 & intK000.ToString(New String("0"c, 10))
            Dim dr As DataSet_User.T228Row = Nothing

            ' dr receives the period row first and is then replaced by the matching code row. The
            ' hard-coded 0 is passed in place of intL000.
            If _dmUser.GetRow_T228_L000_UNDER_D000_ORVER_D001(_dsUser, dr,
                                0, dtmStart, dtmEnd) Then
                dtmStart = dr.D000_運用開始年月
                dtmEnd = dr.D001_有効終了年月
                If _dmUser.GetRow_T228_L000_D000_D001_A000_L003_L004(_dsUser, dr,
                        0, dtmStart, dtmEnd, strSQL, intK003, intK004) Then
                    ' A row with a null M010 still counts as found but leaves strM010 and strA010
                    ' as the caller passed them.
                    If dr.IsM010_計算式Null = True Then
                    Else
                        strM010 = dr.M010_計算式
                        strA010 = ""
                    End If
                    blnData = True
                End If
            Else    'KHTUKAに生データがなければ読み込んで再試行
                ' A refill follows only a failed period search; a period hit with no matching code
                ' row is not retried.
                If _dmUser.T228_Fill(_dsUser, True) = True Then
                    If _dmUser.GetRow_T228_L000_UNDER_D000_ORVER_D001(_dsUser, dr,
                                0, dtmStart, dtmEnd) Then
                        dtmStart = dr.D000_運用開始年月
                        dtmEnd = dr.D001_有効終了年月
                        If _dmUser.GetRow_T228_L000_D000_D001_A000_L003_L004(_dsUser, dr,
                        0, dtmStart, dtmEnd, strSQL, intK003, intK004) Then
                            If dr.IsM010_計算式Null = True Then
                            Else
                                strM010 = dr.M010_計算式
                                strA010 = ""
                            End If
                            blnData = True
                        End If
                    End If
                End If
            End If
            ' The standard table is consulted only when the user table gave nothing, so user rows
            ' take precedence. dtmStart/dtmEnd are reset to dtmNendo before the standard lookup.
            If blnData = False Then
                Dim dr2 As DataSet_Hyoujyun.T128Row = Nothing
                dtmStart = dtmNendo
                dtmEnd = dtmNendo

                If _dmHyoujyun.GetRow_T128_L000_UNDER_D000_ORVER_D001(_dsHyoujyun, dr2,
                                0, dtmStart, dtmEnd) Then
                    dtmStart = dr2.D000_運用開始年月
                    dtmEnd = dr2.D001_有効終了年月
                    If _dmHyoujyun.GetRow_T128_L000_D000_D001_A000_L003_L004(_dsHyoujyun, dr2,
                        0, dtmStart, dtmEnd, strSQL, intK003, intK004) Then
                        If dr2.IsM010_計算式Null = True Then
                        Else
                            strM010 = dr2.M010_計算式
                            strA010 = ""
                        End If
                        blnData = True
                    End If
                Else    'HYOUJUNに生データがなければ読み込んで再試行
                    ' Same refill and retry as for T228. If this also fails, blnData stays False
                    ' and both strings keep the caller's values.
                    If _dmHyoujyun.T128_Fill(_dsHyoujyun, True) = True Then
                        If _dmHyoujyun.GetRow_T128_L000_UNDER_D000_ORVER_D001(_dsHyoujyun, dr2,
                                0, dtmStart, dtmEnd) Then
                            dtmStart = dr2.D000_運用開始年月
                            dtmEnd = dr2.D001_有効終了年月
                            If _dmHyoujyun.GetRow_T128_L000_D000_D001_A000_L003_L004(_dsHyoujyun, dr2,
                        0, dtmStart, dtmEnd, strSQL, intK003, intK004) Then
                                If dr2.IsM010_計算式Null = True Then
                                Else
                                    strM010 = dr2.M010_計算式
                                    strA010 = ""
                                End If
                                blnData = True
                            End If
                        End If
                    End If


                End If

            End If

            ' True even when nothing matched; callers must check blnData.
            Return True

        Catch ex As Exception
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function
#End Region
End Class
