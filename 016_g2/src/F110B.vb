' Drives the F110F settings dialog. F110Sho fills it from one t_0101 row and from user settings,
' then shows it modally. F110Fun decides whether a close attempt should be blocked. On a confirmed
' close with changes it saves through F110Put, and on any other close with changes it asks the
' user first. F110Put writes the combo choice back to the same row and copies the check boxes into
' settings. The tool and user ids copied onto the form in F110Sho are what let F110Put find that
' row again.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Module F110B

    Public Sub F110Sho(ByRef F110F As F110F, ByRef frm As F100F)

        Dim rs As New ADODB_Processing.Recordset

        '進捗パラメータ

        PBar(-1, 4, "工程表 換算率の小数位桁設定 読込中")
        PBar(4, 0, "")

        ' A default Point (0, 0) counts as no saved location, so in that case the dialog is
        ' centred on screen.
        If My.MySettings.Default.F110F_Location = Nothing Then
            F110F.StartPosition = FormStartPosition.CenterScreen
        End If

        F110F.Icon = My.Resources.ico1001
        Font_Size(F110F)

        PBar(4, 0, "")
        ' The ids are copied onto the form so F110Put can rebuild the same query after the dialog
        ' closes.
        F110F.intTool = frm.intTool
        F110F.lngUID = frm.lngUID

        Dim intTool As Short = frm.intTool
        Dim lngUID As Integer = frm.lngUID

        PBar(4, 0, "")

        Dim strSQL As String
        ' The row key is the tool number plus 20 together with the user id. For example, intTool 1
        ' and lngUID 5 give tin000 = 21 and int000 = 5.
        strSQL _
            = SQL_SELECT_FROM("t_0101") _
            & " WHERE tin000 = " & intTool + 20 _
            & " AND int000 = " & lngUID _
            & " AND tin001 = 0 AND int001 = -1"

        Dim RS_T_0101() As ADODB.Recordset = New ADODB.Recordset() {Nothing}

        If rs.Open(My.MySettings.Default.ADODB_ConnectionClass, RS_T_0101(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then

            Try
                ' If no row matches, the combo keeps its designer selection and the change flag is
                ' left alone.
                If Not RS_T_0101(0).BOF And Not RS_T_0101(0).EOF Then
                    ' sin020 is stored one higher than the combo index, so a value of 3 selects
                    ' index 2. A stored 0 also selects index 2 and marks the form changed, so
                    ' confirming writes 3 back through F110Put.
                    If RS_T_0101(0).Fields("sin020").Value = 0 Then
                        F110F.Combo(0).SelectedIndex = 2
                        F110F.intChange = True
                    Else
                        F110F.Combo(0).SelectedIndex = RS_T_0101(0).Fields("sin020").Value - 1
                    End If
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                ' Finally closes the recordset whether the read succeeded or threw.
                rs.Close(RS_T_0101(0))
            End Try

        Else
            Log(2, rs.Exception, EventLogEntryType.Warning)
        End If


        ' These four boxes mirror user settings, not database fields.
        F110F.Check(0).Checked = My.MySettings.Default.F100F_Ritu_ShowForm
        F110F.Check(1).Checked = My.MySettings.Default.F100F_Shincyoku_Calc_1
        F110F.Check(2).Checked = My.MySettings.Default.F100F_Shincyoku_Calc_2
        F110F.Check(3).Checked = My.MySettings.Default.F100F_Shincyoku_Calc_3

        PBar(4, 0, "")
        PBar(1, 0, "")
        F110F.ShowDialog()


    End Sub

    ''' <summary>
    ''' The result is used as the close-cancel flag, where True keeps the dialog open. It stays at
    ''' the default False when the change flag is not set.
    ''' </summary>
    Public Function F110Fun(ByRef frm As F110F) As Boolean


        If frm.intCancel = 0 Then
            If frm.intChange = True Then

                PBar(-1, 2, frm.Text & " 保存中")
                PBar(4, 0, "")

                ' A failed save returns True, which keeps the dialog open so the user can retry or
                ' cancel.
                F110Fun = Not F110Put(frm)

                PBar(4, 0, "")
                PBar(1, 0, "")

            End If
        Else
            If frm.intChange = True Then

                ' The second button, No, is the default. The answer is kept in the Q000F_Action
                ' setting. Yes discards the changes and lets the dialog close, while No keeps it
                ' open.
                My.MySettings.Default.Q000F_Action = MessageBox.Show("キャンセルすると変更内容は保存されません。よろしいですか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                Select Case My.MySettings.Default.Q000F_Action
                    Case MsgBoxResult.Yes
                        F110Fun = False
                    Case MsgBoxResult.No
                        F110Fun = True
                    Case Else
                        F110Fun = False
                End Select


            End If

        End If

    End Function

    Public Function F110Put(ByRef frm As F110F) As Boolean


        Dim rs As New ADODB_Processing.Recordset

        Dim intTool As Short = frm.intTool
        Dim lngUID As Integer = frm.lngUID

        Dim strSQL As String
        ' This query is the same as the one in F110Sho, so the row that was displayed is the one
        ' updated.
        strSQL _
            = SQL_SELECT_FROM("t_0101") _
            & " WHERE tin000 = " & intTool + 20 _
            & " AND int000 = " & lngUID _
            & " AND tin001 = 0 AND int001 = -1"

        Dim RS_T_0101() As ADODB.Recordset = New ADODB.Recordset() {Nothing}

        If rs.Open(My.MySettings.Default.ADODB_ConnectionClass, RS_T_0101(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                If Not RS_T_0101(0).BOF And Not RS_T_0101(0).EOF Then
                    ' This reverses the read mapping, so combo index 2 is stored as sin020 = 3.
                    RS_T_0101(0).Fields("sin020").Value = frm.Combo(0).SelectedIndex + 1
                    If rs.Update(RS_T_0101(0)) Then
                    Else
                        ' A failed update drops the pending field change before returning False.
                        rs.CancelUpdate(RS_T_0101(0))
                        Return False
                    End If
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(RS_T_0101(0))
            End Try
        Else
            Log(2, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If


        ' The settings are reached only after the row was saved or when no row matched. They are
        ' assigned in memory here, with no Save call.
        My.MySettings.Default.F100F_Ritu_ShowForm = frm.Check(0).Checked
        My.MySettings.Default.F100F_Shincyoku_Calc_1 = frm.Check(1).Checked
        My.MySettings.Default.F100F_Shincyoku_Calc_2 = frm.Check(2).Checked
        My.MySettings.Default.F100F_Shincyoku_Calc_3 = frm.Check(3).Checked

        ' True is returned even when no row matched, since nothing needed writing.
        Return True

    End Function


End Module
