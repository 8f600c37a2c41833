' Keeps the task hierarchy in tables t_0100 to t_0104 for one tool key (intTool + 20) and one
' lngUID. F100DelSub recursively removes everything below a node, and F100Lin, with its helper
' F100LinChk, adds or removes a predecessor link between two tasks. F100Ver only passes a refresh
' on to F100Mei or F100All, chosen by the active tab. Every query is built by joining numeric keys
' into text and is run through the ADODB_Processing wrappers; a False result from a wrapper means
' a numbered log entry and a False return. F100Lin takes its keys and the requested action from
' the form, then resets strLin and calls Change_End.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Partial Module F100B

    ''' <summary>
    ''' Deletes, depth first, every t_0100 row whose parent key int002 equals lng002, along with its
    ''' descendants and the per-layer data attached to them; the row whose int001 equals lng002 is
    ''' not deleted here. Returns True only when the whole subtree was walked with no failed open,
    ''' delete or exception. The first failure logs its own code and stops, and rows already deleted
    ''' stay deleted.
    ''' </summary>
    Public Function F100DelSub(ByRef frm As F100F, ByRef intTool As Short, ByRef lngUID As Integer, ByRef lng002 As Integer) As Boolean
        ' These are created on each call, so each level of recursion has its own command and
        ' recordset wrapper, and a nested call does not disturb the caller's open rs(0).
        Dim cm0102 As New ADODB_Processing.Command
        Dim rs0102 As New ADODB_Processing.Recordset
        F100DelSub = False

        Dim strSelect As String
        Dim rs(2) As ADODB.Recordset
        Dim lng003 As Integer
        Dim byt101 As Byte
        Dim lng004 As Integer

        ' Selects the children of lng002, ordered by int003. A node with no children gives an
        ' empty set, so the loop is skipped and the call returns True; this is what ends the
        ' recursion.
        strSelect = SQL_SELECT_FROM("t_0100") _
            & " WHERE tin000 = " & intTool + 20 _
            & " AND int000 = " & lngUID _
            & " AND int002 = " & lng002 _
            & " ORDER BY int003"
        If rs0102.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSelect) Then
            Try
                If rs0102.MoveFirst(rs(0)) = True Then 'レコードがあるか
                    Do While Not rs(0).BOF And Not rs(0).EOF

                        ' int001 is the child's own id. It is the parent key for the next level
                        ' down and the key for every delete below.
                        lng003 = rs(0).Fields("int001").Value

                        ' Recursing first means grandchildren are removed before their parent. If
                        ' any deeper level fails, this level returns False without deleting the
                        ' child.
                        If F100DelSub(frm, intTool, lngUID, lng003) = True Then 'F100DelSubの戻り値がTrueの場合
                            cm0102.CommandType = ADODB.CommandTypeEnum.adCmdText
                            cm0102.CommandText = "DELETE FROM t_0100" _
                                & " WHERE tin000 = " & intTool + 20 _
                                & " AND int000 = " & lngUID _
                                & " AND int001 = " & lng003
                            If cm0102.Execute(My.Settings.ADODB_ConnectionClass) Then 'SQL文の実行
                            Else
                                Call Log(1, cm0102.Exception, EventLogEntryType.Warning)
                                F100DelSub = False : Exit Function
                            End If

                            ' Runs the same clean-up for each of the three layers 0, 1 and 2 in
                            ' tin001; F100Lin takes its layer from the combo as one of these
                            ' values.
                            For byt101 = 0 To 2

                                cm0102.CommandType = ADODB.CommandTypeEnum.adCmdText '階層３
                                cm0102.CommandText = "DELETE FROM t_0101" _
                                    & " WHERE tin000 = " & intTool + 20 _
                                    & " AND int000 = " & lngUID _
                                    & " AND tin001 = " & byt101 _
                                    & " AND int001 = " & lng003
                                If cm0102.Execute(My.Settings.ADODB_ConnectionClass) Then 'SQL文の実行
                                Else
                                    Call Log(2, cm0102.Exception, EventLogEntryType.Warning)
                                    F100DelSub = False : Exit Function
                                End If

                                ' Reads the t_0102 rows under the child before they are deleted
                                ' further down, because their int001 values are needed to find the
                                ' matching t_0104 links.
                                strSelect = SQL_SELECT_FROM("t_0102") _
                                    & " WHERE tin000 = " & intTool + 20 _
                                    & " AND int000 = " & lngUID _
                                    & " AND tin001 = " & byt101 _
                                    & " AND int002 = " & lng003
                                If rs0102.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSelect) Then
                                    Try
                                        If rs0102.MoveFirst(rs(1)) = True Then
                                            Do Until rs(1).EOF

                                                lng004 = rs(1).Fields("int001").Value

                                                ' Links are removed from both ends: first the rows
                                                ' where lng004 is on the int002 side, then the rows
                                                ' where it is on the int003 side. This way no link
                                                ' still refers to a removed row, whichever way round
                                                ' it was stored.
                                                cm0102.CommandType = ADODB.CommandTypeEnum.adCmdText '階層5（入力者）を削除
                                                cm0102.CommandText = "DELETE FROM t_0104" _
                                                    & " WHERE tin000 = " & intTool + 20 _
                                                    & " AND int000 = " & lngUID _
                                                    & " AND tin001 = " & byt101 _
                                                    & " AND int002 = " & lng004
                                                If cm0102.Execute(My.Settings.ADODB_ConnectionClass) Then 'SQL文の実行
                                                Else
                                                    Call Log(3, cm0102.Exception, EventLogEntryType.Warning)
                                                    F100DelSub = False : Exit Function
                                                End If

                                                cm0102.CommandType = ADODB.CommandTypeEnum.adCmdText '階層5（レコードのみ）を削除
                                                cm0102.CommandText = "DELETE FROM t_0104" _
                                                    & " WHERE tin000 = " & intTool + 20 _
                                                    & " AND int000 = " & lngUID _
                                                    & " AND tin001 = " & byt101 _
                                                    & " AND int003 = " & lng004
                                                If cm0102.Execute(My.Settings.ADODB_ConnectionClass) Then 'SQL文の実行
                                                Else
                                                    Call Log(4, cm0102.Exception, EventLogEntryType.Warning)
                                                    F100DelSub = False : Exit Function
                                                End If

                                                ' Advances to the next layer row only after both
                                                ' link deletes have succeeded; each failure above
                                                ' has already returned.
                                                rs(1).MoveNext() '次の例の取得


                                            Loop
                                        End If
                                    Catch ex As Exception
                                        Call Log(5, ex.Message, EventLogEntryType.Error)
                                        F100DelSub = False : Exit Function
                                    Finally
                                        ' The Finally block runs even after Exit Function inside
                                        ' Catch, so rs(1) is closed on every path, and the outer
                                        ' Finally then closes rs(0).
                                        rs0102.Close(rs(1))
                                    End Try
                                Else
                                    Call Log(6, rs0102.Exception, EventLogEntryType.Warning)
                                    F100DelSub = False : Exit Function
                                End If

                                ' Only once the links are gone are the layer rows under the child
                                ' and the matching t_0103 rows removed, both matched on int002 =
                                ' lng003.
                                cm0102.CommandType = ADODB.CommandTypeEnum.adCmdText '階層4
                                cm0102.CommandText = "DELETE FROM t_0102" _
                                    & " WHERE tin000 = " & intTool + 20 _
                                    & " AND int000 = " & lngUID _
                                    & " AND tin001 = " & byt101 _
                                    & " AND int002 = " & lng003
                                If cm0102.Execute(My.Settings.ADODB_ConnectionClass) Then 'SQL文の実行
                                Else
                                    Call Log(7, cm0102.Exception, EventLogEntryType.Warning)
                                    F100DelSub = False : Exit Function
                                End If

                                cm0102.CommandType = ADODB.CommandTypeEnum.adCmdText '階層4（Min,Max）を消去
                                cm0102.CommandText = "DELETE FROM t_0103" _
                                    & " WHERE tin000 = " & intTool + 20 _
                                    & " AND int000 = " & lngUID _
                                    & " AND tin001 = " & byt101 _
                                    & " AND int002 = " & lng003
                                If cm0102.Execute(My.Settings.ADODB_ConnectionClass) Then 'SQL文の実行
                                Else
                                    Call Log(8, cm0102.Exception, EventLogEntryType.Warning)
                                    F100DelSub = False : Exit Function
                                End If

                            Next
                            ' Advances only after the full clean-up for this child has succeeded.
                            rs(0).MoveNext() '次の例の取得
                        Else
                            F100DelSub = False : Exit Function
                        End If
                    Loop
                End If

            Catch ex As Exception
                Call Log(9, ex.Message, EventLogEntryType.Error)
                F100DelSub = False : Exit Function
            Finally
                rs0102.Close(rs(0))
            End Try
        Else
            Call Log(10, rs0102.Exception, EventLogEntryType.Warning)
            F100DelSub = False : Exit Function
        End If

        ' Reached only when the select opened and every child was processed.
        F100DelSub = True
    End Function

    ''' <summary>
    ''' Chooses by the selected tab of TabControl3. Tab 0 passes the name of the selected node in
    ''' the first TreeView to F100Mei, tab 1 calls F100All, and any other index does nothing.
    ''' </summary>
    Public Function F100Ver(ByRef frm As F100F, ByRef intMode As Short) As Boolean
        Select Case frm.TabControl3.SelectedIndex
            Case 0
                Call F100Mei(frm, intMode, frm.TreeView(0).SelectedNode.Name)

            Case 1
                Call F100All(frm, intMode)
        End Select
    End Function

    ''' <summary>
    ''' Adds or removes the predecessor link between the form's current task lngMID and lngPID in
    ''' t_0104, for the layer selected in frmE900.ComboBox1; frm.strLin "+" asks to add and "-" asks
    ''' to remove. Only the two cases that change data touch the table, and the other cases just
    ''' show a message. Reaching the Change label returns True, including after those messages,
    ''' while database failures return False before it.
    ''' </summary>
    Function F100Lin(ByRef frm As F100F, ByRef lngPID As Integer) As Boolean
        Dim rs0102 As New ADODB_Processing.Recordset
        F100Lin = False

        Dim intTool As Short : intTool = frm.intTool
        Dim lngUID As Integer : lngUID = frm.lngUID
        Dim lngMID As Integer : lngMID = frm.lngMID
        Dim byt101 As Byte : byt101 = frm.frmE900.ComboBox1.SelectedIndex
        Dim strSelect As String
        Dim rs(1) As ADODB.Recordset

        ' A task cannot be its own predecessor. The jump skips all database work but still resets
        ' the edit state.
        If lngMID = lngPID Then
            Beep()
            MessageBox.Show("同じタスクは設定できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            GoTo Change
        End If

        ' Looks for the one link with this layer, task and predecessor. The recordset is opened
        ' dynamic and optimistic so that the same handle can Delete it or AddNew a row.
        strSelect = SQL_SELECT_FROM("t_0104") _
            & " WHERE tin000 = " & intTool + 20 _
            & " AND int000 = " & lngUID _
            & " AND tin001 = " & byt101 _
            & " AND int002 = " & lngMID _
            & " AND int003 = " & lngPID
        If rs0102.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSelect, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
            Try
                ' A row was found, so the link already exists: "+" only reports that, and "-"
                ' deletes it.
                If rs(0).BOF = False And rs(0).EOF = False Then
                    Select Case frm.strLin
                        Case "+"
                            Beep()
                            MessageBox.Show("既に設定済みです。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case "-"
                            If rs0102.Delete(rs(0)) Then
                                Beep()
                                MessageBox.Show("設定を解除しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                Call Log(1, rs0102.Exception, EventLogEntryType.Warning)
                                F100Lin = False : Exit Function
                            End If
                    End Select
                Else
                    Select Case frm.strLin
                        Case "+"
                            ' Adds the link only when F100LinChk confirms that the current task
                            ' starts strictly after the predecessor finishes.
                            If F100LinChk(frm, lngMID, lngPID) = True Then
                                If rs0102.AddNew(rs(0)) Then
                                    rs(0).Fields("tin000").Value = intTool + 20
                                    rs(0).Fields("int000").Value = lngUID
                                    rs(0).Fields("tin001").Value = byt101
                                    ' The new int001 comes from a per-layer counter on the form,
                                    ' which is raised first. For example, in layer 1 with lng1041
                                    ' = 7 the row gets 8, and the counter stays at 8.
                                    Select Case byt101
                                        Case 0
                                            frm.lng1040 += 1
                                            rs(0).Fields("int001").Value = frm.lng1040 'F100B2へ続く
                                        Case 1
                                            frm.lng1041 += 1
                                            rs(0).Fields("int001").Value = frm.lng1041 'F100B2へ続く
                                        Case 2
                                            frm.lng1042 += 1
                                            rs(0).Fields("int001").Value = frm.lng1042 'F100B2へ続く
                                    End Select
                                    rs(0).Fields("int002").Value = lngMID
                                    rs(0).Fields("int003").Value = lngPID

                                    ' The remaining numeric fields start at zero and vch010 starts
                                    ' empty.
                                    rs(0).Fields("int020").Value = 0
                                    rs(0).Fields("int021").Value = 0
                                    rs(0).Fields("int022").Value = 0
                                    rs(0).Fields("int023").Value = 0
                                    rs(0).Fields("int024").Value = 0
                                    rs(0).Fields("int025").Value = 0
                                    rs(0).Fields("int026").Value = 0
                                    rs(0).Fields("int027").Value = 0
                                    rs(0).Fields("sin020").Value = 0
                                    rs(0).Fields("sin021").Value = 0
                                    rs(0).Fields("vch010").Value = ""

                                    If rs0102.Update(rs(0)) Then
                                        Beep()
                                        MessageBox.Show("先行タスクを設定しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Else
                                        Call Log(2, rs0102.Exception, EventLogEntryType.Warning)
                                        ' CancelUpdate drops the pending new row before Finally
                                        ' closes the recordset.
                                        rs0102.CancelUpdate(rs(0))
                                        F100Lin = False : Exit Function
                                    End If
                                Else
                                    Call Log(3, rs0102.Exception, EventLogEntryType.Warning)
                                    F100Lin = False : Exit Function
                                End If
                            Else
                                Beep()
                                MessageBox.Show("この作業は、先行作業が終了するより先に開始されいます。" & vbCr & _
                                                "先行タスクの指定は出来ません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If

                        Case "-"
                            Beep()
                            MessageBox.Show("既に解除済みです。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                End If

            Catch ex As Exception
                Call Log(4, ex.Message, EventLogEntryType.Error)
                F100Lin = False : Exit Function
            Finally
                rs0102.Close(rs(0))
            End Try
        Else
            Call Log(5, rs0102.Exception, EventLogEntryType.Warning)
            F100Lin = False : Exit Function
        End If

' Reached from the normal paths and from the same-task jump; error paths returned earlier and
' leave strLin and intChange as they were. This clears the pending action and sets intChange to -1
' to mark the form as edited before Change_End runs. The result of Change_End is not used.
Change:
        frm.strLin = ""
        '編集状態に切り替え
        frm.intChange = -1
        If Change_End(frm, frm.intTool, frm.lngUID, 0) Then
        End If

        F100Lin = True
    End Function

    ''' <summary>
    ''' Checks timing within layer byt101. It reads the finish dat011 of the predecessor (int001 =
    ''' lng003) and the start dat010 of the current task (int001 = lng002) from t_0102. It returns
    ''' True only when the start is later than the finish, so equal times fail; for example, a
    ''' finish at 17:00 and a start at 17:00 on the same day returns False. A failed open or an
    ''' exception returns False.
    ''' </summary>
    Function F100LinChk(ByRef frm As F100F, ByRef lng002 As Integer, ByRef lng003 As Integer)

        Dim rs0102 As New ADODB_Processing.Recordset
        Dim rs(1) As ADODB.Recordset
        Dim start As Date
        Dim fin As Date
        Dim strSelect As String
        Dim intTool As Short : intTool = frm.intTool
        Dim lngUID As Integer : lngUID = frm.lngUID
        Dim byt101 As Byte : byt101 = frm.frmE900.ComboBox1.SelectedIndex

        strSelect = SQL_SELECT_FROM("t_0102") _
            & " WHERE tin000 = " & intTool + 20 _
            & " AND int000 = " & lngUID _
            & " AND tin001 = " & byt101 _
            & " AND int001 = " & lng003
        If rs0102.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSelect) Then
            Try
                ' If the predecessor's row is missing, fin keeps the default Date value, so any
                ' current task whose row exists passes the check.
                If rs(0).BOF = False And rs(0).EOF = False Then
                    'レコードが見つかった場合
                    fin = rs(0).Fields("dat011").Value
                End If
            Catch ex As Exception
                Call Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs0102.Close(rs(0))
            End Try
        Else
            Call Log(2, rs0102.Exception, EventLogEntryType.Warning)
            Return False
        End If

        strSelect = SQL_SELECT_FROM("t_0102") _
            & " WHERE tin000 = " & intTool + 20 _
            & " AND int000 = " & lngUID _
            & " AND tin001 = " & byt101 _
            & " AND int001 = " & lng002
        If rs0102.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSelect) Then
            Try
                ' If the current task's row is missing, start keeps the default Date value. That
                ' value is never later than fin, so the check fails, and this includes the case
                ' where both rows are missing.
                If rs(0).BOF = False And rs(0).EOF = False Then
                    'レコードが見つかった場合
                    start = rs(0).Fields("dat010").Value
                End If
            Catch ex As Exception
                Call Log(3, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs0102.Close(rs(0))
            End Try
        Else
            Call Log(4, rs0102.Exception, EventLogEntryType.Warning)
            Return False
        End If

        '現在の作業の開始日時が先行作業の終了日時以前の場合は設定できない。
        If start <= fin Then
            Return False
        Else
            Return True
        End If
    End Function

End Module
