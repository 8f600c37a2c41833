' Closes an edit form and copies work rows in the shared table t_0020. E000Fun decides between
' discarding, saving or cancelling, either from the flag Data_Update_100 or from a Yes/No/Cancel
' prompt. It then runs the E000PutKey, E000DelKey, E000Del and E000Put helpers with the form's
' tool number and UID, releases the row lock on t_0020 and steps the progress bar through PBar.
' E000GetKey copies the t_0020 row keyed by tool + bytFromID into a new row keyed by tool +
' bytToID, and shows its tin010 value on the form. Failures go to Log with a different numeric
' code at each call site.
Partial Module E000B
    ''' <summary>
    ''' Returns True on Cancel, when the save chain stops early, or when Yes meets an intMode other
    ''' than 0 to 3. Returns False when nothing changed, on No, or when every save step succeeds; in
    ''' that last case it also sets frm.intCancel to 0.
    ''' </summary>
    Public Function E000Fun(ByRef frm As E000F) As Boolean
        Dim conData As New Common.Data
        Dim QueryCls As T000F
        Dim blnCancel As Boolean

        If frm.intChange = True Then
            ' A nonzero Data_Update_100 skips the prompt and takes the Yes path. The choice is
            ' kept in My.Settings.Q000F_Action either way.
            If Data_Update_100 <> 0 Then
                My.Settings.Q000F_Action = DialogResult.Yes
            Else
                My.Settings.Q000F_Action = MessageBox.Show(frm.Text + " を 保存しますか。", "確認", _
                MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
            End If

            Select Case My.Settings.Q000F_Action
                Case DialogResult.No
                    '******************************
                    '*  保存しないで閉じる
                    '******************************
                    PBar(-1, 4, frm.Text + " 終了中")
                    ' The colon-joined statements run in order and their results are ignored, so
                    ' discarding continues even if a helper fails.
                    PBar(4, 0, "") : E000DelKey(frm, 10, 0, True) _
                    : PBar(4, 0, "") : E000Del(frm, 0, 10)
                    ' An unlock failure is only logged as code 3; closing still goes on.
                    If conData.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", frm.intTool, frm.lngUID) = True Then
                    Else
                        Log(3, conData.Exception, EventLogEntryType.Warning)
                    End If
                    PBar(4, 0, "")

                    ' Mode 0 or 2 makes one more E000DelKey call with (0, 0). Mode 3, and any
                    ' other mode, adds nothing here.
                    Select Case frm.intMode
                        Case 0, 2
                            E000DelKey(frm, 0, 0, True)
                        Case 3
                            Exit Select
                    End Select

                    PBar(4, 0, "")
                    PBar(1, 0, "")

                Case DialogResult.Yes
                    Select Case frm.intMode
                        Case 0, 2
                            '******************************
                            '*  保存＆閉じる
                            '******************************
                            PBar(-1, 9, frm.Text + " 保存中")
                            PBar(4, 0, "")

                            QueryCls = New T000F
                            ' T000Sho fills QueryCls. If it reports intCancel other than 0,
                            ' nothing is saved, the lock is not released, and blnCancel stays
                            ' False, so the function returns True.
                            T000Sho(QueryCls, 1, 0, frm.intTool, frm.lngUID, Nothing)
                            If QueryCls.intCancel = 0 Then
                                ' Each helper runs only if the one before returned True, so
                                ' blnCancel becomes True only when all five succeed. Only a failed
                                ' E000PutKey shows a message; later failures just leave blnCancel
                                ' False.
                                If E000PutKey(frm, 10, 0) Then
                                    If E000DelKey(frm, 10, 0, True) Then
                                        PBar(4, 0, "")
                                        If E000Del(frm, 10, 0) Then
                                            PBar(4, 0, "")
                                            If E000Put(frm, 10, 0) Then
                                                If E000Del(frm, 0, 10) Then
                                                    blnCancel = True
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    Beep()
                                    MessageBox.Show("書類を保存できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If

                                ' The lock is released once T000Sho allowed the save, whether or
                                ' not the chain succeeded.
                                If conData.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", frm.intTool, frm.lngUID) = True Then
                                Else
                                    Log(1, conData.Exception, EventLogEntryType.Warning)
                                End If
                            End If
                            QueryCls = Nothing

                            PBar(4, 0, "")
                            PBar(1, 0, "")

                        Case 1, 3
                            '******************************
                            '* 保存＆新規入力用にクリア
                            '******************************
                            PBar(-1, 4, frm.Text + " 保存中")
                            PBar(4, 0, "")

                            ' Same five-step chain as modes 0 and 2, but with no T000Sho check, so
                            ' the unlock below always runs.
                            If E000PutKey(frm, 10, 0) Then
                                If E000DelKey(frm, 10, 0, True) Then
                                    PBar(4, 0, "")
                                    If E000Del(frm, 10, 0) Then
                                        PBar(4, 0, "")
                                        If E000Put(frm, 10, 0) Then
                                            If E000Del(frm, 0, 10) Then
                                                blnCancel = True
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                Beep()
                                MessageBox.Show("書類を保存できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If

                            If conData.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", frm.intTool, frm.lngUID) = True Then
                            Else
                                Log(2, conData.Exception, EventLogEntryType.Warning)
                            End If


                            PBar(4, 0, "")
                            PBar(1, 0, "")

                    End Select

                    If blnCancel = True Then
                        frm.intCancel = 0
                    Else
                        E000Fun = True
                    End If

                Case DialogResult.Cancel
                    '******************************
                    '*  キャンセル＆復帰
                    '******************************
                    E000Fun = True

            End Select

        Else
            '******************************
            '*  保存不要なら閉じる
            '******************************
            PBar(-1, 4, frm.Text + " 終了中")
            PBar(4, 0, "") : E000DelKey(frm, 10, 0, True) _
            : PBar(4, 0, "") : E000Del(frm, 0, 10)
            If conData.UnLock(My.Settings.ADODB_ConnectionClass, "t_0020", frm.intTool, frm.lngUID) = True Then
            Else
                Log(4, conData.Exception, EventLogEntryType.Warning)
            End If
            PBar(4, 0, "")

            Select Case frm.intMode
                Case 0, 2
                    E000DelKey(frm, 0, 0, True)
                Case 3
                    Exit Select
            End Select

            PBar(4, 0, "")
            PBar(1, 0, "")

        End If

    End Function
    ''' <summary>
    ''' frm is late-bound, so intTool, lngUID, intDisp, Name and ComboBox1 are resolved at run time.
    ''' Returns True only after the copied row is written.
    ''' </summary>
    Public Function E000GetKey(ByRef frm As Object, _
      ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean

        Dim cADO As New ADODB_Processing.Recordset
        Dim rs(1) As ADODB.Recordset
        Dim fld As ADODB.Field
        Dim strSQL As String

        strSQL = SQL_SELECT_FROM("t_0020")
        ' rs(0) opens the whole table as an updatable recordset, used only to add the new row. If
        ' this open fails, nothing is open, so it returns before the Try.
        If cADO.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, _
          ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
        Else
            Log(7, cADO.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Try
            ' Example: intTool 20 and bytFromID 10 select the row with tin000 = 30 for this UID.
            strSQL = SQL_SELECT_FROM("t_0020") _
            + " WHERE tin000 = " + CStr(frm.intTool + bytFromID) _
            + " AND int000 = " + CStr(frm.lngUID)

            If cADO.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, _
              ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
            Else
                Log(5, cADO.Exception, EventLogEntryType.Warning)
                Return False
            End If

            Try
                ' An empty result is logged as code 3 and returns False without adding a row. Only
                ' the first matching row is copied.
                If rs(1).BOF = False And rs(1).EOF = False Then
                    If cADO.AddNew(rs(0)) = True Then
                        For Each fld In rs(1).Fields
                            ' Every field is copied by name, so the new row starts with the
                            ' source's key fields too.
                            rs(0).Fields(CStr(fld.Name)).Value = rs(1).Fields(CStr(fld.Name)).Value
                        Next

                        ' The key fields are overwritten after the copy. Example: intTool 20 and
                        ' bytToID 0 give tin000 = 20.
                        rs(0).Fields("tin000").Value = frm.intTool + bytToID
                        rs(0).Fields("int000").Value = frm.lngUID

                        ' A null tin010 becomes 0 before it is shown.
                        If IsDBNull(rs(1).Fields("tin010").Value) = False Then
                            frm.intDisp = rs(1).Fields("tin010").Value
                        Else
                            frm.intDisp = 0
                        End If

                        ' A form named T500F shows the value as ComboBox1's selected index; any
                        ' other form gets it through E000Aba.
                        If frm.Name = "T500F" Then
                            frm.ComboBox1.SelectedIndex = frm.intDisp
                        Else
                            E000Aba(frm)
                        End If

                        If cADO.Update(rs(0)) = True Then
                        Else
                            Log(1, cADO.Exception, EventLogEntryType.Warning)
                            ' The pending add is cancelled so rs(0) is not left in add mode before
                            ' it is closed.
                            cADO.CancelUpdate(rs(0))
                            Return False
                        End If

                    Else
                        Log(2, cADO.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                Else
                    Log(3, cADO.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Log(4, ex.Message, EventLogEntryType.Error)
                ' A pending add is cancelled only if the exception came after AddNew.
                If rs(0).EditMode = ADODB.EditModeEnum.adEditAdd Then
                    cADO.CancelUpdate(rs(0))
                End If
                Return False
            Finally
                ' Runs on every exit from the inner Try, returns included.
                cADO.Close(rs(1))
            End Try

        Catch ex As Exception
            Log(6, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' Runs on every exit after rs(0) was opened, including when rs(1) fails to open.
            cADO.Close(rs(0))
        End Try

        Return True

    End Function
End Module
