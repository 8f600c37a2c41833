' Shows the output-settings dialog and moves its two option values between the form and the t_0020
' row whose tin000 is intTool + 10 and whose int000 is lngUID. P000Sho copies the tool and ID from
' the calling E000F, loads the values through P000Get, advances the progress bar and then shows
' the form modally. P000Fun handles closing: on accept with changes it writes sin000 and sin001
' back, and on cancel with changes it asks for confirmation. It returns True when the write cannot
' be done or the user declines to discard, and False otherwise.
Option Strict Off
Option Explicit On
Imports g2.ADODB_Processing
Module P000B
    Public Sub P000Sho(ByRef P000F As P000F, ByRef frm As E000F)
        Call PBar(-1, 3, "出力設定 起動中")

        Call PBar(4, 0, "")

        ' The form is centred only when no location has been saved.
        If My.Settings.P000F_Location = Nothing Then
            P000F.StartPosition = FormStartPosition.CenterScreen
        End If

        P000F.Icon = My.Resources.ico1001
        Call Font_Size(P000F)

        Call PBar(4, 0, "")

        ' The tool and ID must be set before P000Get runs, because its query is built from them.
        P000F.intTool = frm.intTool
        P000F.lngUID = frm.lngUID

        ' The result is ignored; if no row is found, the option controls keep their defaults.
        Call P000Get(P000F)

        Call PBar(4, 0, "")

        Call PBar(1, 0, "")


        P000F.ShowDialog()

    End Sub
    Public Function P000Fun(ByRef frm As P000F) As Boolean
        '終了処理
        If frm.intCancel = 0 Then
            ' キャッシュ変更処理
            If frm.intChange = -1 Then
                ' The row key is offset by 10: for example, intTool 1 (the value DataSelect uses)
                ' gives tin000 = 11.
                Dim SQL As String = "SELECT sin000, sin001 FROM t_0020 WHERE tin000 = " & frm.intTool + 10 & " AND int000 = " & frm.lngUID
                Dim rs = New Recordset
                Dim rec(0) As ADODB.Recordset
                ' A dynamic, optimistic cursor is opened so that the fetched row can be edited and
                ' updated.
                If rs.Open(My.Settings.ADODB_ConnectionClass, rec(0), SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        If Not rec(0).BOF And Not rec(0).EOF Then
                            With frm
                                rec(0).Fields("sin000").Value = Option_Value_Get(.Option0)
                                rec(0).Fields("sin001").Value = Option_Value_Get(.Option1)
                                If rs.Update(rec(0)) Then

                                Else
                                    Log(1, rs.Exception, EventLogEntryType.Warning)
                                    ' After a failed update the pending edit is cancelled; the
                                    ' Finally block closes the recordset on every exit.
                                    rs.CancelUpdate(rec(0))
                                    Return True
                                End If
                            End With
                        Else
                            Return True
                        End If
                    Catch ex As Exception
                        Log(2, ex.Message, EventLogEntryType.Error)
                        Return True
                    Finally
                        rs.Close(rec(0))
                    End Try
                Else
                    Log(3, rs.Exception, EventLogEntryType.Warning)
                    Return True
                End If
            End If
            ' The form's values are refreshed from the controls after a successful save, or when
            ' nothing was changed.
            frm.PrintOut = Option_Value_Get(frm.Option0)
            frm.PrintMode = Option_Value_Get(frm.Option1)
        Else
            If frm.intChange = -1 Then
                ' The answer is stored in settings; Yes falls through to return False, and No
                ' returns True.
                My.Settings.Q000F_Action = CShort(MessageBox.Show("ｷｬﾝｾﾙすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                Select Case My.Settings.Q000F_Action
                    Case vbYes
                    Case vbNo
                        Return True
                End Select
            End If
        End If
        Return False
    End Function

    Public Function P000Get(ByRef frm As P000F) As Boolean
        Dim SQL As String = "SELECT sin000, sin001 FROM t_0020 WHERE tin000 = " & frm.intTool + 10 & " AND int000 = " & frm.lngUID
        Dim rs = New Recordset
        Dim rec(0) As ADODB.Recordset
        ' A forward-only, read-only cursor is enough here because the row is only read.
        If rs.Open(My.Settings.ADODB_ConnectionClass, rec(0), SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If Not rec(0).BOF And Not rec(0).EOF Then
                    ' Each value read from the row is also pushed into its option control.
                    frm.PrintOut = rec(0).Fields("sin000").Value
                    Option_Value_Set(frm.Option0, frm.PrintOut)
                    frm.PrintMode = rec(0).Fields("sin001").Value
                    Option_Value_Set(frm.Option1, frm.PrintMode)
                Else
                    Return False
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(rec(0))
            End Try
        Else
            Log(2, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
End Module
