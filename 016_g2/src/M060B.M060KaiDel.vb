' Deletes one hierarchy item of the record shown on an M060F form, in three stages. After refusing
' item 1 and letting M060KaiDelSub cancel, it flags or deletes the item's row in table t_NNNN.
' When the item's parent has no live children left, it also flags or deletes the parent's row in a
' companion table whose number ends in 5. It then walks up the tree view from the item's node, or
' from the selected node, and marks unflagged ancestors with 3. A failed database step is logged
' with its own code and returns False, so later stages run only after earlier ones succeed.
Imports Microsoft.VisualBasic.Compatibility

Partial Module M060B

    '機能：階層項目の削除を行う
    '引数：[I/ ]frm        ：フォーム
    '    ：[I/ ]lng001     ：削除する階層項目の数値
    '戻値：True            ：受理
    '    ：False           ：キャンセル
    '
    Public Function M060KaiDel( _
            ByRef frm As M060F, _
            ByRef lng001 As Integer _
            ) As Boolean

        ' ed(0) holds the item's row and later each ancestor's row. ed(1) is reused for the
        ' sibling count and then for the parent's row. Both are open at once, because ed(0) stays
        ' open until its outer Finally.
        Dim ed(1) As ADODB.Recordset
        Dim dt As TreeNode
        Dim ec As TreeNode
        Dim ed_Cmd As New ADODB_Processing.Command
        Dim ed_Rst As New ADODB_Processing.Recordset
        ' Holds the ancestor's tin001 value, with Null read as 0.
        Dim bytOyaFlg As Byte
        Dim bytKub As Byte
        ' Counts the live rows that still point at the same parent.
        Dim shtArr As Short
        Dim int000 As Integer
        ' Holds the item's parent number, taken from int004, or 0 when int004 is Null.
        Dim int001 As Integer
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim log_f_SQL As String
        Dim M060TreKey As String
        Dim wndTV001 As System.Windows.Forms.TreeView

        ' Every query filters on tin000 = bytKub + 20 and int000 = lngRec. For example, bytKub 1
        ' and lngRec 500 give "tin000 = 21 AND int000 = 500".
        bytKub = frm.bytKub
        lngTbl = frm.lngTbl      'テーブル
        lngRec = frm.lngRec      'レコード
        wndTV001 = frm.TreeView(0)

        ' Item number 1 is refused before any database access.
        If lng001 = 1 Then
            Beep()
            MessageBox.Show("この階層は削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' M060KaiDelSub gets the same form and item number. A False result cancels the delete
        ' before any row is touched.
        If M060KaiDelSub(frm, lng001) = False Then
            Return False
        End If

        '--- 共通 -------------------------------------------------------------------------
        '上位を取得
        log_f_SQL = "SELECT int000, int004, tin001" _
            & " FROM t_" & VB6.Format(lngTbl, "0000") _
            & " WHERE tin000 = " & CStr(bytKub + 20) _
            & " AND int000 = " & CStr(lngRec) _
            & " AND int001 = " & CStr(lng001)
        ' The table name is "t_" plus the table number padded to four digits, so 12 becomes
        ' t_0012. The dynamic, optimistic cursor lets the fetched row be edited in place.
        If ed_Rst.Open(My.Settings.ADODB_ConnectionClass, ed(0), log_f_SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                ' A missing item row ends the call with False, and the Finally still closes ed(0).
                If ed(0).BOF = False And ed(0).EOF = False Then
                    If IsDBNull(ed(0).Fields("int004").Value) = False Then
                        int001 = ed(0).Fields("int004").Value
                    Else
                        int001 = 0
                    End If
                    ' Items numbered below frm.lngUser are only flagged with tin001 = 2 and kept.
                    ' Items at or above it have their row deleted. For example, with lngUser 1000,
                    ' item 37 is flagged and item 1002 is deleted.
                    If lng001 < frm.lngUser Then
                        ed(0).Fields("tin001").Value = 2
                        If ed_Rst.Update(ed(0)) = True Then
                            ' intChange = -1 marks the form as changed. It is set only after the
                            ' item's own row has changed.
                            frm.intChange = -1
                        Else
                            Call Log(1, ed_Rst.Exception, EventLogEntryType.Warning)
                            ' After a failed update, the pending edit is cancelled before
                            ' returning, so the recordset is not left mid-edit.
                            Call ed_Rst.CancelUpdate(ed(0))
                            Return False
                        End If
                    Else
                        '定款であれば、レコードを削除する
                        log_f_SQL = "DELETE FROM t_" & VB6.Format(lngTbl, "0000") _
                            & " WHERE tin000 = " & CStr(bytKub + 20) _
                            & " AND int000 = " & CStr(lngRec) _
                            & " AND int001 = " & lng001.ToString

                        ed_Cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                        ed_Cmd.CommandText = log_f_SQL
                        If ed_Cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
                            frm.intChange = -1
                        Else
                            Call Log(2, ed_Cmd.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    End If

                    ' The counter starts at zero, so a parent with no matching rows leaves shtArr
                    ' at 0.
                    shtArr = 0

                    '配下の件数を確認
                    log_f_SQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                        & " WHERE tin000 = " & CStr(bytKub + 20) _
                        & " AND int000 = " & CStr(lngRec) _
                        & " AND int004 = " & CStr(int001) _
                        & " AND (tin001 Is Null OR tin001 <> 2)"
                    ' Counts rows in the same table that still name int001 as their parent and are
                    ' not flagged 2. The item just flagged or deleted therefore no longer counts.
                    ' A forward-only, read-only cursor is enough because the rows are only
                    ' counted.
                    If ed_Rst.Open(My.Settings.ADODB_ConnectionClass, ed(1), log_f_SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If ed_Rst.MoveFirst(ed(1)) = True Then
                                Do Until ed(1).EOF = True
                                    shtArr = shtArr + 1
                                    ed(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Call Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' ed(1) is closed here so it can be reopened for the parent's row
                            ' below.
                            Call ed_Rst.Close(ed(1))
                        End Try
                    Else
                        Call Log(4, ed_Rst.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                    ' The parent's record is kept while any child remains. With none left, it is
                    ' flagged or deleted by the same lngUser rule as the item.
                    If shtArr > 0 Then
                    ElseIf int001 < frm.lngUser Then
                        '部店
                        log_f_SQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")) _
                            & " WHERE tin000 = " & CStr(bytKub + 20) _
                            & " AND int000 = " & CStr(lngRec) _
                            & " AND int001 = " & int001.ToString
                        ' The parent's row lives in the companion table numbered (lngTbl \ 10) *
                        ' 10 + 5. For example, lngTbl 1231 and lngTbl 1230 both give t_1235.
                        If ed_Rst.Open(My.Settings.ADODB_ConnectionClass, ed(1), log_f_SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                            Try
                                ' A missing parent row is not an error: nothing is updated and the
                                ' call goes on.
                                If ed(1).BOF = False And ed(1).EOF = False Then
                                    ed(1).Fields("tin001").Value = 2
                                    If ed_Rst.Update(ed(1)) = True Then
                                        ' Exit Try still passes through Finally, which closes
                                        ' ed(1).
                                        Exit Try
                                    Else
                                        Call Log(5, ed_Rst.Exception, EventLogEntryType.Warning)
                                        Call ed_Rst.CancelUpdate(ed(1))
                                        Return False
                                    End If
                                End If
                            Catch ex As Exception
                                Call Log(6, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                Call ed_Rst.Close(ed(1))
                            End Try
                        Else
                            Call Log(7, ed_Rst.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Else
                        '定款
                        log_f_SQL = "DELETE FROM t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000") _
                            & " WHERE tin000 = " & CStr(bytKub + 20) _
                            & " AND int000 = " & CStr(lngRec) _
                            & " AND int001 = " & int001.ToString

                        ed_Cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                        ed_Cmd.CommandText = log_f_SQL
                        ' intChange is not set here, because it was already set when the item's
                        ' row changed.
                        If ed_Cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
                        Else
                            Call Log(8, ed_Cmd.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
            Catch ex As Exception
                Call Log(9, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Closing ed(0) waits until both the item step and the parent step have run, since
                ' both sit inside this Try.
                Call ed_Rst.Close(ed(0))
            End Try
        Else
            Call Log(10, ed_Rst.Exception, EventLogEntryType.Warning)
            Return False
        End If
        '----------------------------------------------------------------------------------

        If frm.CheckArray_Count() > 1 Then

            ' The item's node is located by the key "T" plus the item number, so item 15 gives
            ' "T15". The node itself is skipped, and only its ancestors are processed.
            M060TreKey = "T" & lng001.ToString
            ec = Nothing
            ' If M060TreSub reports failure or leaves ec as Nothing, no ancestors are marked and
            ' the call still returns True.
            If M060TreSub(M060TreKey, M060TreKey, wndTV001.Nodes, ec) = False Then
            ElseIf Not IsNothing(ec) Then
                dt = ec
                Do Until dt.Parent Is Nothing

                    '木のノードの上位を取得
                    dt = dt.Parent
                    ' Node names are one letter followed by the item number. Mid from position 2
                    ' drops the letter, so "T7" gives 7. This conversion sits outside any Try, so
                    ' a name whose remainder is not numeric raises an error to the caller.
                    int000 = Mid(dt.Name, 2)

                    ' Each ancestor's row is looked up in the item table itself, not in the
                    ' companion table.
                    log_f_SQL = "SELECT int000, tin001" _
                        & " FROM t_" & VB6.Format(lngTbl, "0000") _
                        & " WHERE tin000 = " & CStr(bytKub + 20) _
                        & " AND int000 = " & CStr(lngRec) _
                        & " AND int001 = " & CStr(int000)
                    If ed_Rst.Open(My.Settings.ADODB_ConnectionClass, ed(0), log_f_SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                        Try
                            If ed(0).BOF = False And ed(0).EOF = False Then
                                ' Only ancestors numbered below lngUser whose tin001 is Null or 0
                                ' are marked 3. Rows that already carry a flag, such as 2 or 3,
                                ' are left as they are. Ancestors at or above lngUser and
                                ' ancestors with no row are also left unchanged.
                                If int000 < frm.lngUser Then
                                    If IsDBNull(ed(0).Fields("tin001").Value) = True Then
                                        bytOyaFlg = 0
                                    Else
                                        bytOyaFlg = ed(0).Fields("tin001").Value
                                    End If
                                    If bytOyaFlg = 0 Then
                                        ed(0).Fields("tin001").Value = 3
                                        If ed_Rst.Update(ed(0)) = True Then
                                        Else
                                            Call Log(11, ed_Rst.Exception, EventLogEntryType.Warning)
                                            Call ed_Rst.CancelUpdate(ed(0))
                                            Return False
                                        End If
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                            Call Log(12, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            Call ed_Rst.Close(ed(0))
                        End Try
                    Else
                        Call Log(13, ed_Rst.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                Loop
            End If

        ElseIf Not wndTV001.SelectedNode.Parent Is Nothing Then

            '選択中のノードから上位を処理する
            dt = wndTV001.SelectedNode
            ' This is the same ancestor walk, starting from the selected node. It runs only when
            ' that node has a parent, so selecting a root node marks nothing.
            Do Until dt.Parent Is Nothing

                '木のノードの上位を取得
                dt = dt.Parent
                int000 = Mid(dt.Name, 2)

                log_f_SQL = "SELECT int000, tin001" _
                    & " FROM t_" & VB6.Format(lngTbl, "0000") _
                    & " WHERE tin000 = " & CStr(bytKub + 20) _
                    & " AND int000 = " & CStr(lngRec) _
                    & " AND int001 = " & CStr(int000)
                If ed_Rst.Open(My.Settings.ADODB_ConnectionClass, ed(0), log_f_SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                    Try
                        If ed(0).BOF = False And ed(0).EOF = False Then
                            If int000 < frm.lngUser Then
                                If IsDBNull(ed(0).Fields("tin001").Value) = True Then
                                    bytOyaFlg = 0
                                Else
                                    bytOyaFlg = ed(0).Fields("tin001").Value
                                End If
                                If bytOyaFlg = 0 Then
                                    ed(0).Fields("tin001").Value = 3
                                    If ed_Rst.Update(ed(0)) = True Then
                                    Else
                                        Call Log(14, ed_Rst.Exception, EventLogEntryType.Warning)
                                        Call ed_Rst.CancelUpdate(ed(0))
                                        Return False
                                    End If
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        Call Log(15, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Call ed_Rst.Close(ed(0))
                    End Try
                Else
                    Call Log(16, ed_Rst.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            Loop

        End If

        ' True is reached only when no database step failed. An unmarked or unfound ancestor still
        ' counts as success.
        Return True

    End Function

End Module
