' Checks two consecutively numbered tables for records matching a key before a transfer, and
' leaves the outcome in My.Settings.Q000F_Action for the caller. Both functions query table t_NNNN
' and, only if it has no matching rows, table t_NNNN+1. The queries use read-only, forward-only
' recordsets that are opened and closed through ADODB_Processing.Recordset. T200SetMasKaiTo asks
' the user whether to overwrite when a match exists, while T200SetMasKaiFrom flags the case where
' neither table has data. Failures are logged through GlobB.Log with codes 1 to 4 and make the
' function return False, so True only means the checks ran.
Option Strict Off
Option Explicit On

Imports g2.ADODB_Processing
Imports FarPoint.Win.Spread
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module T200B

    ''' <summary>
    ''' Returns True when the lookups complete. If the user was asked, the overwrite choice is left
    ''' in Q000F_Action; when neither table has a match, that setting stays unchanged.
    ''' </summary>
    Public Function T200SetMasKaiTo(ByRef ADODBT_ConnectionClass As ADODB.Connection, ByRef bytWork As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim objADODB As New ADODB_Processing.Recordset
        Dim ADODBT_Recordset(3) As ADODB.Recordset
        Dim strSQL As String 'SQL文

        Dim strMssage As String
        Dim funcRtn As Integer

        ' Byte addition binds before string concatenation, so bytKub 10 and bytWork 2 give tin000
        ' = 12. An lngTbl of 5 selects t_0005, with t_0006 as the fallback below. Rows whose
        ' tin001 equals 2 are ignored.
        strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & bytKub + bytWork & " AND int000 = " & lngRec & " AND int002 = 0 AND (tin001 Is Null OR tin001 <> 2)"
        'レコードセットオブジェクトのセット
        If objADODB.Open(ADODBT_ConnectionClass, ADODBT_Recordset(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

            Try
                'レコードの存在チェック =
                If ADODBT_Recordset(0).BOF = False And ADODBT_Recordset(0).EOF = False Then
                    '既にデータあり
                    Beep()
                    ' Stores the DialogResult of the Yes/No/Cancel prompt; per the message text,
                    ' Yes means overwrite and No means append.
                    My.Settings.Q000F_Action = MessageBox.Show("既にデータが存在します。上書きしますか。いいえの場合、追加されます。", _
                        "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Else
                    'レコードセットオブジェクトのセット
                    strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + 1, "0000")) & " WHERE tin000 = " & bytKub + bytWork & " AND int000 = " & lngRec & " AND int002 = 0 AND (tin001 Is Null OR tin001 <> 2)"
                    'レコードセットオブジェクトのセット
                    If objADODB.Open(ADODBT_ConnectionClass, ADODBT_Recordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            'レコードの存在チェック =
                            If ADODBT_Recordset(1).BOF = False And ADODBT_Recordset(1).EOF = False Then
                                '既にデータあり
                                Beep()
                                My.Settings.Q000F_Action = MessageBox.Show("既にデータが存在します。上書きしますか。いいえの場合、追加されます。", _
                                    "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                            End If
                        Catch ex As Exception
                            ' Code 1 marks an exception while reading the second table and 2 a
                            ' failed open of it; 3 marks an exception on the first table and 4 a
                            ' failed open of the first.
                            funcRtn = 1
                            strMssage = ex.Message
                            Call GlobB.Log(funcRtn, strMssage, EventLogEntryType.Error)
                            ' Returning here still runs both Finally blocks, so both recordsets
                            ' are closed.
                            Return False
                        Finally
                            objADODB.Close(ADODBT_Recordset(1))
                        End Try

                    Else
                        funcRtn = 2
                        strMssage = objADODB.Exception
                        Call GlobB.Log(funcRtn, strMssage, EventLogEntryType.Warning)
                        Return False
                    End If

                End If

            Catch ex As Exception
                funcRtn = 3
                strMssage = ex.Message
                Call GlobB.Log(funcRtn, strMssage, EventLogEntryType.Error)
                Return False
            Finally
                ' Runs on every exit from the Try, including the early returns, so the first
                ' recordset is always closed.
                objADODB.Close(ADODBT_Recordset(0))
            End Try

        Else
            funcRtn = 4
            strMssage = objADODB.Exception
            Call GlobB.Log(funcRtn, strMssage, EventLogEntryType.Warning)
            Return False
        End If

        ' Reached after either prompt, or when no rows were found in either table.
        Return True

    End Function

    ''' <summary>
    ''' Mirrors T200SetMasKaiTo for the source side: instead of prompting on existing data, it sets
    ''' Q000F_Action to 2 when both tables lack matching rows. intMode 0 or 1 means export, 10 or 11
    ''' means import, and 2 suppresses the message.
    ''' </summary>
    Public Function T200SetMasKaiFrom(ByRef intMode As Short, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef bytWork As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim objADODB As New ADODB_Processing.Recordset
        Dim ADODBF_Recordset(3) As ADODB.Recordset
        Dim strSQL As String 'SQL文

        Dim strMssage As String
        Dim funcRtn As Integer

        ' Unlike the target check, rows are not filtered on tin001.
        strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & bytKub + bytWork & " AND int000 = " & lngRec & " AND int002 = 0"
        'レコードセットオブジェクトのセット
        If objADODB.Open(ADODBF_ConnectionClass, ADODBF_Recordset(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

            Try
                'レコードの存在チェック =
                If ADODBF_Recordset(0).BOF = False And ADODBF_Recordset(0).EOF = False Then
                Else
                    'レコードセットオブジェクトのセット
                    strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + 1, "0000")) & " WHERE tin000 = " & bytKub + bytWork & " AND int000 = " & lngRec & " AND int002 = 0"
                    'レコードセットオブジェクトのセット
                    If objADODB.Open(ADODBF_ConnectionClass, ADODBF_Recordset(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            'レコードの存在チェック =
                            If ADODBF_Recordset(2).BOF = False And ADODBF_Recordset(2).EOF = False Then
                                '既にデータあり
                            Else
                                ' Mode 2 records the no-data result without beeping or showing a
                                ' message.
                                If intMode = 2 Then
                                    My.Settings.Q000F_Action = 2
                                Else
                                    Beep()
                                    ' Modes other than 0, 1, 10 and 11 beep but show no message.
                                    Select Case intMode
                                        Case 0, 1
                                            MessageBox.Show("エクスポートするデータがありません。", _
                                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        Case 10, 11
                                            MessageBox.Show("インポートするデータがありません。", _
                                                "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End Select
                                    ' 2 is the value of DialogResult.Cancel, so the setting holds
                                    ' what a Cancel answer to a prompt would.
                                    My.Settings.Q000F_Action = 2
                                End If
                            End If
                        Catch ex As Exception
                            funcRtn = 1
                            strMssage = ex.Message
                            Call GlobB.Log(funcRtn, strMssage, EventLogEntryType.Error)
                            Return False
                        Finally
                            objADODB.Close(ADODBF_Recordset(2))
                        End Try

                    Else
                        funcRtn = 2
                        strMssage = objADODB.Exception
                        Call GlobB.Log(funcRtn, strMssage, EventLogEntryType.Warning)
                        Return False
                    End If

                End If

            Catch ex As Exception
                funcRtn = 3
                strMssage = ex.Message
                Call GlobB.Log(funcRtn, strMssage, EventLogEntryType.Error)
                Return False
            Finally
                objADODB.Close(ADODBF_Recordset(0))
            End Try

        Else
            funcRtn = 4
            strMssage = objADODB.Exception
            Call GlobB.Log(funcRtn, strMssage, EventLogEntryType.Warning)
            Return False
        End If

        ' A True result says nothing about whether data exists. Q000F_Action carries that, and it
        ' is only written in the no-data case.
        Return True

    End Function


End Module
