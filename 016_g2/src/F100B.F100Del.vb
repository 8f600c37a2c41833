Partial Module F100B
    Public Function F100Grf(ByRef frm As F100F) As Boolean

        Dim cADO As New ADODB_Processing.Recordset()
        Dim rsA(0) As ADODB.Recordset

        Dim iT0100 As Short
        Dim iT0100No As Int32
        Dim sSQL As String
        Dim intSyu As Byte

        ' The tool number is stored as a Short, but every query adds 20 to it. Because + binds
        ' tighter than &, the sum is built before concatenation: intTool 3 gives "tin000 = 23".
        iT0100 = frm.intTool
        iT0100No = frm.lngUID

        ' The table is cleared before filling so rows from an earlier call do not pile up. If the
        ' open below fails, the grid is left empty.
        frm.SpreadDT5.Clear()
        ' A SelectedIndex of -1 makes CByte throw an OverflowException. This line sits outside any
        ' Try, so that exception reaches the caller.
        intSyu = CByte(frm.frmE900.ComboBox1.SelectedIndex)

        ' Rows reach the grid in dat000 order.
        sSQL = ModuB.SQL_SELECT_FROM("t_0105") & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
             & " AND tin001 = " & intSyu _
             & " ORDER BY dat000"

        If cADO.Open(My.Settings.ADODB_ConnectionClass,
                 rsA(0), sSQL) = True Then

            Try

                ' A False result here means the recordset is empty; the grid stays empty and the
                ' function still returns True.
                If cADO.MoveFirst(rsA(0)) = True Then

                    Do Until rsA(0).BOF Or rsA(0).EOF
                        Dim workRow As System.Data.DataRow = frm.SpreadDT5.NewRow()

                        ' Each column's DataField is used both as the DataTable column name and as
                        ' the recordset field name. A column whose field is missing from t_0105
                        ' throws, which the Catch turns into False, leaving already-added rows in
                        ' the grid.
                        For Each c As FarPoint.Win.Spread.Column In frm.FpSpread5.Sheets(0).Columns
                            workRow(c.DataField) = rsA(0).Fields(c.DataField).Value
                        Next

                        frm.SpreadDT5.Rows.Add(workRow)
                        rsA(0).MoveNext()
                    Loop

                End If

            Catch ex As Exception
                Log(1, ex.Message)
                Return False

            Finally
                ' Finally runs even after the Return in Catch, so the recordset is closed on every
                ' path that reached the Try.
                cADO.Close(rsA(0))

            End Try

        Else
            Log(2, cADO.Exception, EventLogEntryType.Warning)
            Return False

        End If

        Return True

    End Function

    Public Function F100Del(ByRef frm As F100F) As Boolean

        ' One Command object is reused for every DELETE below, so CommandType and CommandText are
        ' set again before each Execute.
        Dim cCmd As New ADODB_Processing.Command()
        Dim cADO As New ADODB_Processing.Recordset()
        Dim rsA(1) As ADODB.Recordset

        Dim iT0100 As Short
        Dim iT0100No As Int32
        Dim intKouNo As Int32
        Dim intDouNo As Int32
        Dim sSQL As String
        Dim intSyu As Byte
        Dim intSeq As Int32
        Dim intLinNo As Int32

        iT0100 = frm.intTool
        iT0100No = frm.lngUID
        intKouNo = frm.lngMID

        ' Any intInd other than -1, 1, 2 or 4 skips all deletes. The tail still runs: intChange is
        ' reset, Change_End and F100SyuFlg are called, and True is returned.
        Select Case frm.intInd

            Case -1, 1

                ' A False result from F100DelSub stops the method before anything in this branch
                ' touches the database.
                If F100DelSub(frm, iT0100, iT0100No, intKouNo) = False Then Return False

                '工程の明細を取得
                sSQL = ModuB.SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                     & " AND int001 = " & intKouNo

                ' The row's int002 and int003 are read before the DELETE below, because the
                ' renumbering step needs them after the row is gone.
                If cADO.Open(My.Settings.ADODB_ConnectionClass,
                         rsA(0), sSQL) = True Then

                    Try

                        ' If no t_0100 row matches, intDouNo stays 0. The whole
                        ' renumber-and-cleanup block is then skipped, and only the DELETE below
                        ' runs.
                        If Not rsA(0).BOF And Not rsA(0).EOF Then

                            ' A DBNull in int002 or int003 cannot be assigned to Int32. It throws,
                            ' and the Catch below turns that into False.
                            intDouNo = rsA(0).Fields("int002").Value
                            intSeq = rsA(0).Fields("int003").Value

                        End If

                    Catch ex As Exception
                        Log(1, ex.Message)
                        Return False

                    Finally
                        cADO.Close(rsA(0))

                    End Try

                Else
                    Log(2, cADO.Exception, EventLogEntryType.Warning)
                    Return False

                End If

                '工程チェックリストを削除
                cCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                cCmd.CommandText = "DELETE FROM t_0100" _
                                 & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                 & " AND int001 = " & intKouNo

                If cCmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                Else
                    Log(3, cCmd.Exception, EventLogEntryType.Warning)
                    Return False

                End If

                '工程が途中抜けの場合、連番を詰める
                If intDouNo > 0 Then

                    ' The query closes the gap left by the deleted row. Example: the deleted row
                    ' had int002 5 and int003 3, and the group held 1, 2, 4 and 5. The rows 4 and
                    ' 5 are selected and become 3 and 4.
                    sSQL = ModuB.SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                   & " AND int002 = " & intDouNo _
                                   & " AND int003 >= " & intSeq _
                                   & " ORDER BY int003"

                    ' The dynamic, optimistic cursor lets each row be edited and written back in
                    ' place while walking the ordered set.
                    If cADO.Open(My.Settings.ADODB_ConnectionClass,
                             rsA(0), sSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then

                        Try

                            If cADO.MoveFirst(rsA(0)) = True Then

                                Do Until rsA(0).BOF Or rsA(0).EOF

                                    ' int003 values are lowered one at a time in ascending order,
                                    ' each saved by Update before moving on.
                                    rsA(0).Fields("int003").Value = rsA(0).Fields("int003").Value - 1

                                    If cADO.Update(rsA(0)) = True Then
                                    Else
                                        Log(4, cADO.Exception, EventLogEntryType.Warning)
                                        ' Only the pending change is discarded. Rows updated
                                        ' earlier in this loop keep their lowered int003.
                                        cADO.CancelUpdate(rsA(0))
                                        Return False

                                    End If

                                    rsA(0).MoveNext()

                                Loop

                            End If

                        Catch ex As Exception
                            Log(5, ex.Message)
                            Return False

                        Finally
                            cADO.Close(rsA(0))

                        End Try

                    Else
                        Log(6, cADO.Exception, EventLogEntryType.Warning)
                        Return False

                    End If

                    'イベントチェックリストを確認
                    Dim intKmk As Byte

                    ' The cleanup repeats for tin001 = 0, 1 and 2, each with the same delete
                    ' sequence for intKouNo.
                    For intKmk = 0 To 2

                        'イベントを削除
                        cCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                        cCmd.CommandText = "DELETE FROM t_0101" _
                                         & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                         & " AND tin001 = " & intKmk _
                                         & " AND int001 = " & intKouNo

                        If cCmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                        Else
                            Log(7, cCmd.Exception, EventLogEntryType.Warning)
                            Return False

                        End If

                        '該当の工程が存在する場合は該当欄を表より削除

                        sSQL = ModuB.SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                               & " AND tin001 = " & intKmk _
                               & " AND int002 = " & intKouNo

                        ' The matching t_0102 rows are read first so that their int001 values can
                        ' drive the t_0104 deletes. Those rows are deleted only afterward, further
                        ' down.
                        If cADO.Open(My.Settings.ADODB_ConnectionClass,
                                 rsA(0), sSQL) = True Then

                            Try

                                If cADO.MoveFirst(rsA(0)) = True Then

                                    Do Until rsA(0).BOF Or rsA(0).EOF

                                        ' Each t_0102 row's int001 removes every t_0104 row that
                                        ' has it as int002 and every row that has it as int003.
                                        intLinNo = rsA(0).Fields("int001").Value

                                        '頭のラインを削除
                                        cCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cCmd.CommandText = "DELETE FROM t_0104" _
                                                           & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                                           & " AND tin001 = " & intKmk _
                                                           & " AND int002 = " & intLinNo

                                        If cCmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                                        Else
                                            Log(8, cCmd.Exception, EventLogEntryType.Warning)
                                            Return False

                                        End If

                                        '終端のラインを削除
                                        cCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cCmd.CommandText = "DELETE FROM t_0104" _
                                                           & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                                           & " AND tin001 = " & intKmk _
                                                           & " AND int003 = " & intLinNo

                                        If cCmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                                        Else
                                            Log(9, cCmd.Exception, EventLogEntryType.Warning)
                                            Return False

                                        End If

                                        rsA(0).MoveNext()

                                    Loop

                                End If

                            Catch ex As Exception
                                Log(10, ex.Message)
                                Return False

                            Finally
                                cADO.Close(rsA(0))

                            End Try

                        Else
                            Log(11, cADO.Exception, EventLogEntryType.Warning)
                            Return False

                        End If

                        '同じ項目コードの同じ工程は確認チェックして一旦削除
                        '削除してからまとめて登録

                        cCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                        ' This runs after the read loop above, so the select could still find
                        ' these rows.
                        cCmd.CommandText = "DELETE FROM t_0102" _
                                           & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                           & " AND tin001 = " & intKmk _
                                           & " AND int002 = " & intKouNo

                        If cCmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                        Else
                            Log(12, cCmd.Exception, EventLogEntryType.Warning)
                            Return False

                        End If

                        cCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                        ' t_0103 rows for the same tin001 and intKouNo are removed in the same
                        ' pass as their t_0102 rows.
                        cCmd.CommandText = "DELETE FROM t_0103" _
                                      & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                      & " AND tin001 = " & intKmk _
                                      & " AND int002 = " & intKouNo

                        If cCmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                        Else
                            Log(13, cCmd.Exception, EventLogEntryType.Warning)
                            Return False

                        End If

                    Next intKmk

                    'Grid項目チェック
                    F100KouChk(frm, intDouNo)

                    '文書管理項目チェック
                    If Not intKouNo = 10 And Not intKouNo = 20 And Not intKouNo = 30 Then
                        ' Because And does not short-circuit, all three comparisons are evaluated.
                        ' F100SumEdi is skipped only when intKouNo is 10, 20 or 30, while
                        ' F100KouChk always runs in this block. The results of both calls are
                        ' ignored.
                        F100SumEdi(frm, intDouNo)
                    End If

                End If

            ' This branch matches t_0102 on int001 = intKouNo, whereas the branch above matched
            ' int002.
            Case 2, 4

                intSyu = CByte(frm.frmE900.ComboBox1.SelectedIndex)

                '該当の工程が存在する場合は該当欄を表より削除
                sSQL = ModuB.SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                       & " AND tin001 = " & intSyu _
                       & " AND int001 = " & intKouNo

                ' Only the first matching row's int002 is kept as intDouNo. If nothing matches,
                ' intDouNo stays 0.
                If cADO.Open(My.Settings.ADODB_ConnectionClass,
                         rsA(0), sSQL) = True Then

                    Try

                        If cADO.MoveFirst(rsA(0)) = True Then

                            intDouNo = rsA(0).Fields("int002").Value

                        End If

                    Catch ex As Exception
                        Log(14, ex.Message)
                        Return False

                    Finally
                        cADO.Close(rsA(0))

                    End Try

                Else
                    Log(15, cADO.Exception, EventLogEntryType.Warning)
                    Return False

                End If

                '該当の親項目が存在する場合は削除
                cCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                ' This delete runs whether or not the select above found a row, and deleting
                ' nothing is not treated as failure.
                cCmd.CommandText = "DELETE FROM t_0102" _
                                   & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                   & " AND tin001 = " & intSyu _
                                   & " AND int001 = " & intKouNo

                If cCmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                Else
                    Log(16, cCmd.Exception, EventLogEntryType.Warning)
                    Return False

                End If

                '該当の頭のラインを削除
                cCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                ' Rows are removed both where intKouNo appears as int002 (here) and where it
                ' appears as int003 (next).
                cCmd.CommandText = "DELETE FROM t_0104" _
                                 & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                 & " AND tin001 = " & intSyu _
                                 & " AND int002 = " & intKouNo

                If cCmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                Else
                    Log(17, cCmd.Exception, EventLogEntryType.Warning)
                    Return False

                End If


                '終端のラインも削除
                cCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                cCmd.CommandText = "DELETE FROM t_0104" _
                                 & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                                 & " AND tin001 = " & intSyu _
                                 & " AND int003 = " & intKouNo

                If cCmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
                Else
                    Log(18, cCmd.Exception, EventLogEntryType.Warning)
                    Return False

                End If


                '文書管理項目チェック
                If Not intDouNo = 10 And Not intDouNo = 20 And Not intDouNo = 30 Then

                    '工程の明細を取得
                    sSQL = ModuB.SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & iT0100 + 20 & " AND int000 = " & iT0100No _
                         & " AND int001 = " & intDouNo _
                         & " ORDER BY int003"

                    ' An intDouNo of 0 also passes the check above, so the query runs with int001
                    ' = 0. Example: intDouNo 7 selects the t_0100 rows with int001 7 in int003
                    ' order, and the first row's int002, say 2, is passed on as F100SumEdi(frm,
                    ' 2).
                    If cADO.Open(My.Settings.ADODB_ConnectionClass, rsA(0), sSQL) = True Then

                        Try

                            ' With no matching row, F100SumEdi is not called, and the branch still
                            ' succeeds.
                            If Not rsA(0).BOF And Not rsA(0).EOF Then

                                intDouNo = rsA(0).Fields("int002").Value

                                F100SumEdi(frm, intDouNo)

                            End If

                        Catch ex As Exception
                            Log(19, ex.Message)
                            Return False

                        Finally
                            cADO.Close(rsA(0))

                        End Try

                    Else
                        Log(20, cADO.Exception, EventLogEntryType.Warning)
                        Return False

                    End If


                End If

        End Select

        ' intChange is reset before Change_End and F100SyuFlg run.
        frm.intChange = -1

        ' The result of Change_End is ignored. A False here does not change the method's return
        ' value.
        If Change_End(frm, frm.intTool, frm.lngUID, 0) = True Then

        End If

        F100SyuFlg(frm, 1, 0)

        ' True is returned once every executed step has succeeded, including the case where no
        ' branch matched.
        Return True

    End Function

End Module
