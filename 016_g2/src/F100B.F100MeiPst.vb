' Pastes the step records held in the work set of table t_0100 (tin000 = intTool + Work_ID) into
' the live set (tin000 = intTool + 20) under one parent step. Their t_0101, t_0102 and t_0103
' child rows come with them, and so do their recipe rows through F100MeiPstSub. F100MeiPst first
' derives the parent step and the insertion position from the active tab and the grid selection.
' It then walks the work rows in int001 order, shifting existing details down and inserting each
' copy. New keys come from counters on the form: lng1001 for steps, and lng1020–lng1022 and
' lng1030–lng1032 for the children by record kind, each advanced in place on frm. After each work
' row it calls F100KouChk, F100BarDel and F100SumEdi for the parent step.
Partial Module F100B

    ''' <summary>
    ''' Returns True when the paste finishes, and also when there is nothing to paste: no parent
    ''' step found, a non-pasteable row selected, or another tab active. Every database failure logs
    ''' its own code through GlobB.Log and returns False at once. Nothing here undoes rows already
    ''' written by earlier Update calls in the same run.
    ''' </summary>
    Public Function F100MeiPst(ByRef frm As F100F) As Boolean

        'EXCELデータの貼り付け処理
        Dim oRecordset As New ADODB_Processing.Recordset
        Dim oFpSpread As FarPoint.Win.Spread.FpSpread
        Dim intTool As Short
        Dim lngUID As Integer
        Dim lngM01Rows As Integer
        Dim bytRecKbn As Byte
        Dim Sql As String
        ' Four recordsets with fixed roles: slot 0 walks the work rows, slot 1 first checks a
        ' row's parent and then holds the live t_0100 rows being renumbered, slot 2 reads a source
        ' step's children, and slot 3 is the append target for the copied children.
        Dim oAdoCMD(3) As ADODB.Recordset
        Dim oAdoFLD As ADODB.Field
        Dim lngBefUID As Integer
        Dim lngKoteiNo As Integer
        Dim lngNewMeiNo As Integer
        Dim lngNewTmpNo As Integer

        ' Tool number and UID scope every query: live rows use intTool + 20 and work rows use
        ' intTool + My.Settings.Work_ID.
        intTool = frm.intTool
        lngUID = frm.lngUID
        ' The combo index is the record kind (0, 1 or 2). It is written to tin001 of every copied
        ' child and picks which per-kind child counters advance.
        bytRecKbn = frm.frmE900.ComboBox1.SelectedIndex
        '▼貼付中
        ModuB.PBar(-1, 4, "貼り付け 実行中")
        ModuB.PBar(4, 0, "")
        ModuB.PBar(4, 0, "")
        oFpSpread = frm.FpSpread1
        Dim intROW As Integer 'Vバックホールド
        Dim intCOL As Integer 'Vバックホールド
        ' The active cell is read before the tab switch; it decides the insertion point whenever
        ' the grid is not in ExtendedSelect mode.
        intROW = oFpSpread.Sheets(0).ActiveRowIndex
        intCOL = oFpSpread.Sheets(0).ActiveColumnIndex
        'EXCELデータの貼り付け処理
        Select Case frm.TabControl3.SelectedIndex
            Case 0 '手順一覧表を選択中時
                ' On the step list tab the parent step is the node selected in TreeView(0), read
                ' from the text after the first character of its name. For example, a name whose
                ' text after the first character is 12 gives 12. This conversion runs outside any
                ' Try, so a missing node or a non-numeric name throws to the caller.
                lngBefUID = CInt(Mid(frm.TreeView(0).SelectedNode.Name, 2))
                If oFpSpread.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
                    ' In ExtendedSelect mode only the first selected range counts, because the
                    ' loop exits after one pass; with no selection at all lngNewMeiNo stays 0.
                    Dim oSel() As FarPoint.Win.Spread.Model.CellRange = oFpSpread.Sheets(0).GetSelections()
                    Dim oSelCell As FarPoint.Win.Spread.Model.CellRange
                    For Each oSelCell In oSel
                        ' Row indexes are zero-based, so selected row r gives position r + 1. For
                        ' the last row RowCount also equals r + 1, so both branches give the same
                        ' number there. Example: with 10 rows and row 4 selected, the paste goes
                        ' in at 5.
                        If oSelCell.Row < oFpSpread.Sheets(0).RowCount - 1 Then
                            lngNewMeiNo = oSelCell.Row + 1
                        Else
                            lngNewMeiNo = oFpSpread.Sheets(0).RowCount
                        End If
                        Exit For
                    Next
                Else
                    ' Same rule for the active cell: row 4 of 10 gives 5, and the last row (9)
                    ' gives 10.
                    If intROW < oFpSpread.Sheets(0).RowCount - 1 Then
                        '実行
                        lngNewMeiNo = intROW + 1 '---挿入工程番号の特定
                    Else
                        lngNewMeiNo = oFpSpread.Sheets(0).RowCount
                    End If
                End If
            ' On the detail tab, column 3 of the grid holds the live step number of the chosen
            ' row, and the last grid row yields 0, which is then rejected.
            Case 1
                If oFpSpread.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
                    Dim oSel() As FarPoint.Win.Spread.Model.CellRange = oFpSpread.Sheets(0).GetSelections()
                    Dim oSelCell As FarPoint.Win.Spread.Model.CellRange
                    For Each oSelCell In oSel
                        If oSelCell.Row < oFpSpread.Sheets(0).RowCount - 1 Then
                            lngM01Rows = oFpSpread.Sheets(0).GetValue(oSelCell.Row, 3)
                        Else
                            lngM01Rows = 0
                        End If
                        Exit For
                    Next
                Else
                    ' CInt throws here if column 3 holds non-numeric text.
                    If intROW < oFpSpread.Sheets(0).RowCount - 1 Then
                        lngM01Rows = CInt(oFpSpread.Sheets(0).GetValue(intROW, 3))
                    Else
                        lngM01Rows = 0
                    End If
                End If

                ' Only numbers of 10000 or more are accepted as pasteable details. The live t_0100
                ' row with that int001 supplies the parent step (int002) and the insertion
                ' position (int003), so the pasted rows take that detail's position and push it
                ' down. Example: a detail with int001 10005, int002 7 and int003 3 pastes under
                ' step 7 starting at position 3.
                If lngM01Rows >= 10000 Then
                    '選択行にTMPを明細貼り付け
                    Sql = ModuB.SQL_SELECT_FROM("t_0100") & _
                          " WHERE tin000 = " & intTool + 20 & _
                          " AND int000 = " & lngUID & _
                          " AND int001 = " & lngM01Rows
                    ' If no live row matches, lngBefUID stays 0 and the function returns True
                    ' without pasting anything.
                    If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(0), Sql) = True Then
                        Try
                            With oAdoCMD(0)
                                If .BOF = False And .EOF = False Then
                                    lngBefUID = CInt(.Fields.Item("int002").Value)
                                    lngNewMeiNo = CInt(.Fields.Item("int003").Value)
                                End If
                            End With
                        Catch ex As Exception
                            Call GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                            F100MeiPst = False
                            Exit Function
                        Finally
                            oRecordset.Close(oAdoCMD(0))
                        End Try
                    Else
                        Call GlobB.Log(2, oRecordset.Exception, EventLogEntryType.Warning)
                        F100MeiPst = False
                        Exit Function
                    End If
                Else
                    ' After this message lngBefUID is still 0, so the paste block below is skipped
                    ' and the function still returns True.
                    Beep()
                    MessageBox.Show("貼り付けできない明細が選択されています。" & Chr(13) & _
                                    "実行できません。", _
                                    "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
        End Select
        ModuB.PBar(4, 0, "")
        ' Zero means no parent step was found or chosen, so nothing is written.
        If lngBefUID > 0 Then
            '貼り付け元工程⇒選択工程
            lngM01Rows = 0
            ' Reads every work row for this tool and UID in int001 order; that order fixes the
            ' order of the pasted details.
            Sql = ModuB.SQL_SELECT_FROM("t_0100") & _
                  " WHERE tin000 = " & intTool + My.Settings.Work_ID & _
                  " AND int000 = " & lngUID & _
                  " ORDER BY int001"
            If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(0), Sql) = True Then
                Try
                    ' With no work rows nothing is pasted and the function returns True.
                    If oRecordset.MoveFirst(oAdoCMD(0)) = True Then
                        Do Until oAdoCMD(0).EOF
                            ' The int002 of a work row names its parent step inside the work set;
                            ' the lookup below decides whether that parent was copied too.
                            lngM01Rows = oAdoCMD(0).Fields.Item("int002").Value '---貼り付け元の工程番号

                            Sql = ModuB.SQL_SELECT_FROM("t_0100") & _
                                  " WHERE tin000 = " & intTool + My.Settings.Work_ID & _
                                  " AND int000 = " & lngUID & _
                                  " AND int001 = " & lngM01Rows
                            ' If a work row with int001 equal to that parent exists, lngM01Rows is
                            ' cleared and this row is skipped. Only rows whose parent lies outside
                            ' the copied set are inserted directly under lngBefUID. A row whose
                            ' int002 is 0 is skipped either way.
                            If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(1), Sql) = True Then
                                Try
                                    With oAdoCMD(1)
                                        If .BOF = False And .EOF = False Then
                                            lngM01Rows = 0
                                        End If
                                    End With
                                Catch ex As Exception
                                    Call GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                    F100MeiPst = False
                                    Exit Function
                                Finally
                                    oRecordset.Close(oAdoCMD(1))
                                End Try
                            Else
                                Call GlobB.Log(4, oRecordset.Exception, EventLogEntryType.Warning)
                                F100MeiPst = False
                                Exit Function
                            End If

                            ' Everything from here copies this one work row. lngM01Rows still
                            ' holds its parent number, but it serves only as the skip flag.
                            If lngM01Rows > 0 Then

                                '貼り付け元Common処理
                                Sql = ModuB.SQL_SELECT_FROM("t_0100") & _
                                      " WHERE tin000 = " & intTool + 20 & _
                                      " AND int000 = " & lngUID & _
                                      " AND int002 = " & lngBefUID & _
                                      " ORDER BY int003"
                                ' Opens the live details of the target parent as updatable and
                                ' ordered by position, first to make room and then as the target
                                ' for the new row.
                                If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(1), Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If oRecordset.MoveFirst(oAdoCMD(1)) = True Then
                                            Do Until oAdoCMD(1).EOF
                                                ' Every detail at or after the insertion point moves
                                                ' down one. Example: positions 1, 2, 3 with
                                                ' lngNewMeiNo 2 become 1, 3, 4, leaving 2 free for
                                                ' the copy.
                                                If oAdoCMD(1).Fields.Item("int003").Value >= lngNewMeiNo Then
                                                    oAdoCMD(1).Fields.Item("int003").Value += 1
                                                    If oRecordset.Update(oAdoCMD(1)) = False Then
                                                        Call GlobB.Log(5, oRecordset.Exception, EventLogEntryType.Warning)
                                                        Call oRecordset.CancelUpdate(oAdoCMD(1))
                                                        F100MeiPst = False
                                                        Exit Function
                                                    End If
                                                End If
                                                oAdoCMD(1).MoveNext()
                                            Loop
                                        End If
                                        ' The source row's own step number, kept to find its
                                        ' t_0101, t_0102 and t_0103 children below.
                                        lngKoteiNo = oAdoCMD(0).Fields.Item("int001").Value

                                        ' All columns are copied from the work row first and the
                                        ' key columns are overwritten afterwards. The copy keeps
                                        ' the source's data but belongs to the live set, this UID
                                        ' and the target parent.
                                        If oRecordset.AddNew(oAdoCMD(1)) Then
                                            For Each oAdoFLD In oAdoCMD(0).Fields
                                                oAdoCMD(1).Fields.Item(oAdoFLD.Name).Value = oAdoCMD(0).Fields.Item(oAdoFLD.Name).Value
                                            Next
                                            oAdoCMD(1).Fields.Item("tin000").Value = intTool + 20
                                            oAdoCMD(1).Fields.Item("int000").Value = lngUID
                                            ' lng1001 is advanced on the form before use, so each
                                            ' pasted step gets a fresh number. The child copies
                                            ' below link to it by reading the same value.
                                            frm.lng1001 = frm.lng1001 + 1
                                            oAdoCMD(1).Fields.Item("int001").Value = frm.lng1001
                                            oAdoCMD(1).Fields.Item("int002").Value = lngBefUID
                                            oAdoCMD(1).Fields.Item("int003").Value = lngNewMeiNo
                                            ' Advancing the position keeps several pasted rows in
                                            ' work-set order: the next pass shifts again from the
                                            ' new value, so after the first copy took 2 the second
                                            ' lands at 3.
                                            lngNewMeiNo = lngNewMeiNo + 1

                                            If oRecordset.Update(oAdoCMD(1)) Then
                                                '確定
                                            Else
                                                Call GlobB.Log(6, oRecordset.Exception, EventLogEntryType.Warning)
                                                ' CancelUpdate discards the pending new row before
                                                ' the False return; the same pattern follows every
                                                ' failed Update below.
                                                Call oRecordset.CancelUpdate(oAdoCMD(1))
                                                F100MeiPst = False
                                                Exit Function
                                            End If
                                        Else
                                            Call GlobB.Log(7, oRecordset.Exception, EventLogEntryType.Warning)
                                            F100MeiPst = False
                                            Exit Function
                                        End If

                                    Catch ex As Exception
                                        Call GlobB.Log(8, ex.Message, EventLogEntryType.Error)
                                        F100MeiPst = False
                                        Exit Function
                                    Finally
                                        oRecordset.Close(oAdoCMD(1))
                                    End Try
                                Else
                                    Call GlobB.Log(9, oRecordset.Exception, EventLogEntryType.Warning)
                                    F100MeiPst = False
                                    Exit Function
                                End If

                                '貼り付け元Block処理
                                Sql = ModuB.SQL_SELECT_FROM("t_0101")
                                ' The whole t_0101 table is opened as updatable only to serve as
                                ' an append target; its existing rows are never read.
                                If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(3), Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        Sql = ModuB.SQL_SELECT_FROM("t_0101") & _
                                              " WHERE tin000 = " & intTool + My.Settings.Work_ID & _
                                              " AND int000 = " & lngUID & _
                                              " AND int001 = " & lngKoteiNo
                                        ' At most one block row is copied per step, because only
                                        ' the first row of the result is taken and there is no
                                        ' loop over further matches.
                                        If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(2), Sql) = True Then
                                            Try
                                                With oAdoCMD(2)
                                                    If .BOF = False And .EOF = False Then
                                                        If oRecordset.AddNew(oAdoCMD(3)) Then
                                                            For Each oAdoFLD In oAdoCMD(2).Fields
                                                                oAdoCMD(3).Fields.Item(oAdoFLD.Name).Value = oAdoCMD(2).Fields.Item(oAdoFLD.Name).Value
                                                            Next
                                                            oAdoCMD(3).Fields.Item("tin000").Value = intTool + 20
                                                            oAdoCMD(3).Fields.Item("int000").Value = lngUID
                                                            ' Besides the key columns, tin001 gets the record
                                                            ' kind and int001 gets the new step number from
                                                            ' lng1001.
                                                            oAdoCMD(3).Fields.Item("tin001").Value = bytRecKbn
                                                            oAdoCMD(3).Fields.Item("int001").Value = frm.lng1001
                                                            ' Kinds 1 and 2 set sin020 to True on the copied
                                                            ' block; kind 0 keeps the value copied from the
                                                            ' source.
                                                            Select Case bytRecKbn
                                                                Case 0
                                                                    '作業工程
                                                                Case 1, 2
                                                                    'tmp工程
                                                                    oAdoCMD(3).Fields.Item("sin020").Value = True
                                                            End Select
                                                            If oRecordset.Update(oAdoCMD(3)) Then
                                                                '確定
                                                            Else
                                                                Call GlobB.Log(10, oRecordset.Exception, EventLogEntryType.Warning)
                                                                Call oRecordset.CancelUpdate(oAdoCMD(3))
                                                                F100MeiPst = False
                                                                Exit Function
                                                            End If
                                                        Else
                                                            Call GlobB.Log(11, oRecordset.Exception, EventLogEntryType.Warning)
                                                            F100MeiPst = False
                                                            Exit Function
                                                        End If
                                                    End If
                                                End With
                                                '----------------------------------------------2012.03.07
                                            Catch ex As Exception
                                                Call GlobB.Log(12, ex.Message, EventLogEntryType.Error)
                                                F100MeiPst = False
                                                Exit Function
                                            Finally
                                                oRecordset.Close(oAdoCMD(2))
                                            End Try
                                        Else
                                            Call GlobB.Log(13, oRecordset.Exception, EventLogEntryType.Warning)
                                            F100MeiPst = False
                                            Exit Function
                                        End If

                                    Catch ex As Exception
                                        Call GlobB.Log(14, ex.Message, EventLogEntryType.Error)
                                        F100MeiPst = False
                                        Exit Function
                                    Finally
                                        oRecordset.Close(oAdoCMD(3))
                                    End Try
                                Else
                                    Call GlobB.Log(15, oRecordset.Exception, EventLogEntryType.Warning)
                                    F100MeiPst = False
                                    Exit Function
                                End If
                                Sql = ModuB.SQL_SELECT_FROM("t_0102")
                                If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(3), Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try

                                        ' t_0102 rows link to their step through int002, unlike
                                        ' t_0101, which uses int001.
                                        Sql = ModuB.SQL_SELECT_FROM("t_0102") & _
                                              " WHERE tin000 = " & intTool + My.Settings.Work_ID & _
                                              " AND int000 = " & lngUID & _
                                              " AND int002 = " & lngKoteiNo
                                        If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(2), Sql) = True Then
                                            Try
                                                If oRecordset.MoveFirst(oAdoCMD(2)) = True Then
                                                    Do Until oAdoCMD(2).EOF
                                                        If oRecordset.AddNew(oAdoCMD(3)) Then
                                                            For Each oAdoFLD In oAdoCMD(2).Fields
                                                                oAdoCMD(3).Fields.Item(oAdoFLD.Name).Value = oAdoCMD(2).Fields.Item(oAdoFLD.Name).Value
                                                            Next
                                                            oAdoCMD(3).Fields.Item("tin000").Value = intTool + 20
                                                            oAdoCMD(3).Fields.Item("int000").Value = lngUID

                                                            ' Each record kind has its own t_0102 counter on the
                                                            ' form that supplies the new int001; a kind outside
                                                            ' 0 to 2 would keep the int001 copied from the
                                                            ' source.
                                                            Select Case bytRecKbn
                                                                Case 0
                                                                    frm.lng1020 = frm.lng1020 + 1
                                                                    oAdoCMD(3).Fields.Item("int001").Value = frm.lng1020
                                                                Case 1
                                                                    frm.lng1021 = frm.lng1021 + 1
                                                                    oAdoCMD(3).Fields.Item("int001").Value = frm.lng1021
                                                                Case 2
                                                                    frm.lng1022 = frm.lng1022 + 1
                                                                    oAdoCMD(3).Fields.Item("int001").Value = frm.lng1022
                                                            End Select

                                                            oAdoCMD(3).Fields.Item("tin001").Value = bytRecKbn
                                                            ' int002 links the copy to the step just created
                                                            ' under lng1001.
                                                            oAdoCMD(3).Fields.Item("int002").Value = frm.lng1001
                                                            ' int010 and int011 are derived from the new number
                                                            ' as 2n − 1 and 2n; for example int001 7 gives 13
                                                            ' and 14.
                                                            oAdoCMD(3).Fields.Item("int010").Value = (oAdoCMD(3).Fields.Item("int001").Value * 2) - 1
                                                            oAdoCMD(3).Fields.Item("int011").Value = oAdoCMD(3).Fields.Item("int001").Value * 2

                                                            If oRecordset.Update(oAdoCMD(3)) Then
                                                                '確定
                                                            Else
                                                                Call GlobB.Log(16, oRecordset.Exception, EventLogEntryType.Warning)
                                                                Call oRecordset.CancelUpdate(oAdoCMD(3))
                                                                F100MeiPst = False
                                                                Exit Function
                                                            End If
                                                        Else
                                                            Call GlobB.Log(17, oRecordset.Exception, EventLogEntryType.Warning)
                                                            F100MeiPst = False
                                                            Exit Function
                                                        End If
                                                        ' Slot 2 advances only after its current row has
                                                        ' been copied, so every matching child is copied
                                                        ' once in result order.
                                                        oAdoCMD(2).MoveNext()
                                                    Loop
                                                End If
                                            Catch ex As Exception
                                                Call GlobB.Log(18, ex.Message, EventLogEntryType.Error)
                                                F100MeiPst = False
                                                Exit Function
                                            Finally
                                                oRecordset.Close(oAdoCMD(2))
                                            End Try
                                        Else
                                            Call GlobB.Log(19, oRecordset.Exception, EventLogEntryType.Warning)
                                            F100MeiPst = False
                                            Exit Function
                                        End If

                                    Catch ex As Exception
                                        Call GlobB.Log(20, ex.Message, EventLogEntryType.Error)
                                        F100MeiPst = False
                                        Exit Function
                                    Finally
                                        oRecordset.Close(oAdoCMD(3))
                                    End Try
                                Else
                                    Call GlobB.Log(21, oRecordset.Exception, EventLogEntryType.Warning)
                                    F100MeiPst = False
                                    Exit Function
                                End If
                                '----------------------------------------------2012.03.07

                                '貼り付け元Image処理
                                Sql = ModuB.SQL_SELECT_FROM("t_0103")
                                If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(3), Sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        ' t_0103 children follow the t_0102 pattern: each row
                                        ' linked through int002 is copied, renumbered from its own
                                        ' per-kind counter (lng1030 to lng1032), and relinked to
                                        ' the new step, without the int010/int011 pair.
                                        Sql = ModuB.SQL_SELECT_FROM("t_0103") & _
                                              " WHERE tin000 = " & intTool + My.Settings.Work_ID & _
                                              " AND int000 = " & lngUID & _
                                              " AND int002 = " & lngKoteiNo
                                        If oRecordset.Open(My.Settings.ADODB_ConnectionClass, oAdoCMD(2), Sql) = True Then
                                            Try
                                                If oRecordset.MoveFirst(oAdoCMD(2)) = True Then
                                                    Do Until oAdoCMD(2).EOF
                                                        If oRecordset.AddNew(oAdoCMD(3)) Then
                                                            For Each oAdoFLD In oAdoCMD(2).Fields
                                                                oAdoCMD(3).Fields.Item(oAdoFLD.Name).Value = oAdoCMD(2).Fields.Item(oAdoFLD.Name).Value
                                                            Next
                                                            oAdoCMD(3).Fields.Item("tin000").Value = intTool + 20
                                                            oAdoCMD(3).Fields.Item("int000").Value = lngUID
                                                            Select Case bytRecKbn
                                                                Case 0
                                                                    frm.lng1030 = frm.lng1030 + 1
                                                                    oAdoCMD(3).Fields.Item("int001").Value = frm.lng1030
                                                                Case 1
                                                                    frm.lng1031 = frm.lng1031 + 1
                                                                    oAdoCMD(3).Fields.Item("int001").Value = frm.lng1031
                                                                Case 2
                                                                    frm.lng1032 = frm.lng1032 + 1
                                                                    oAdoCMD(3).Fields.Item("int001").Value = frm.lng1032
                                                            End Select
                                                            oAdoCMD(3).Fields.Item("tin001").Value = bytRecKbn
                                                            oAdoCMD(3).Fields.Item("int002").Value = frm.lng1001
                                                            If oRecordset.Update(oAdoCMD(3)) Then
                                                                '確定
                                                            Else
                                                                Call GlobB.Log(22, oRecordset.Exception, EventLogEntryType.Warning)
                                                                Call oRecordset.CancelUpdate(oAdoCMD(3))
                                                                F100MeiPst = False
                                                                Exit Function
                                                            End If
                                                        Else
                                                            Call GlobB.Log(23, oRecordset.Exception, EventLogEntryType.Warning)
                                                            F100MeiPst = False
                                                            Exit Function
                                                        End If
                                                        oAdoCMD(2).MoveNext()
                                                    Loop
                                                End If
                                            Catch ex As Exception
                                                Call GlobB.Log(24, ex.Message, EventLogEntryType.Error)
                                                F100MeiPst = False
                                                Exit Function
                                            Finally
                                                oRecordset.Close(oAdoCMD(2))
                                            End Try
                                        Else
                                            Call GlobB.Log(25, oRecordset.Exception, EventLogEntryType.Warning)
                                            F100MeiPst = False
                                            Exit Function
                                        End If

                                    Catch ex As Exception
                                        Call GlobB.Log(26, ex.Message, EventLogEntryType.Error)
                                        F100MeiPst = False
                                        Exit Function
                                    Finally
                                        oRecordset.Close(oAdoCMD(3))
                                    End Try
                                Else
                                    Call GlobB.Log(27, oRecordset.Exception, EventLogEntryType.Warning)
                                    F100MeiPst = False
                                    Exit Function
                                End If

                                ' Recipe rows are handled by F100MeiPstSub, which receives the
                                ' source step number and the new one; a False from it ends the
                                ' paste with False.
                                lngNewTmpNo = frm.lng1001
                                '貼り付け元Recipe処理
                                If F100MeiPstSub(frm, intTool, _
                                                 lngUID, bytRecKbn, _
                                                 lngKoteiNo, lngNewTmpNo) = False Then
                                    F100MeiPst = False
                                    Exit Function
                                End If
                            End If
                            '工程と明細の整合性チェック
                            F100KouChk(frm, lngBefUID)

                            ' These calls run for every work row, skipped or not, with the parent
                            ' step lngBefUID. lngM01Rows is reloaded from the next work row at the
                            ' top of the loop, so overwriting it here does not affect the skip
                            ' test.
                            lngM01Rows = lngBefUID
                            Call F100BarDel(frm, -1, bytRecKbn, lngM01Rows)
                            Call F100SumEdi(frm, lngBefUID)

                            ' Slot 0 advances only after all the copying for this row, because its
                            ' current row supplies both lngKoteiNo and the copied field values.
                            oAdoCMD(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    Call GlobB.Log(28, ex.Message, EventLogEntryType.Error)
                    F100MeiPst = False
                    Exit Function
                Finally
                    oRecordset.Close(oAdoCMD(0))
                End Try
            Else
                Call GlobB.Log(29, oRecordset.Exception, EventLogEntryType.Warning)
                F100MeiPst = False
                Exit Function
            End If
        End If

        '-----↓----↓----↓----
        ModuB.PBar(4, 0, "")
        '-----↑----↑------
        '▼貼付中
        ModuB.PBar(1, 0, "")
        ' Reached on success and on every path that pasted nothing.
        Return True
    End Function
End Module
