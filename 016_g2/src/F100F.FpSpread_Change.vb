' Writes in-place edits from four spread grids back to database tables, choosing the table and
' behaviour by the sender's Tag. Editing the last row labelled "*" inserts new records. The
' inserted keys come from shared counters, the logged-in user and the selected tree node. Editing
' any other row reopens the matching record by its composite key, writes the edited cell into the
' field mapped from the grid column, and updates the record. Grid 3 writes no database row; it
' recalculates per-row and running totals in SpreadDT3. After each change the code calls helper
' routines to refresh the tree, the detail grids or the update button.
Imports g2
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class F100F
    Inherits System.Windows.Forms.Form

#Region "FpSpread_Change : ユーザーが値を変更したときのイベント"
    ''' <summary>
    ''' One handler serves FpSpread1, 2, 3 and 5; any Tag value other than 1, 2, 3 or 5 falls
    ''' through the Select and does nothing.
    ''' </summary>
    Private Sub FpSpread_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles FpSpread1.Change, FpSpread2.Change, FpSpread3.Change, FpSpread5.Change
        Dim RecADO_Irai As New ADODB_Processing.Recordset
        Dim strSQL As String
        Dim Ret(1) As ADODB.Recordset
        ' The sender's Tag, read late-bound, chooses the branch below, not which control raised
        ' the event.
        Dim intTag As Integer = sender.tag
        Dim GridArray As New ModuB.GridColumn_Parameter
        ' Receives the database field name built from the edited column, such as "mon010".
        Dim SakuFie As String = ""
        Dim strNodTxt As String = ""
        Dim strNodKey As String
        Dim bytSyu As Byte
        Dim lngMatID As Integer
        Dim lngNo As Integer
        Dim nodTreS As System.Windows.Forms.TreeNode = Nothing
        Dim decKin As Decimal
        Dim sngSuu As Single
        Dim sngRit As Single
        Dim decSum As Decimal
        Dim sngRui As Single
        Dim sngZai As Single
        Dim intCnt As Integer
        Select Case intTag
            Case 1
                ' A change in the last row counts as a new entry only when its row label is "*";
                ' if the last row has any other label, neither an insert nor an update happens.
                If e.Row = sender.ActiveSheet.RowCount - 1 Then
                    If sender.ActiveSheet.GetRowLabel(e.Row, 0) = "*" Then
                        ' The kind code comes from the combo box index and must be 0 or more,
                        ' because -1 cannot be stored in a Byte and this conversion sits outside
                        ' any Try.
                        bytSyu = frmE900.ComboBox1.SelectedIndex
                        '品名マスタ
                        strSQL = ModuB.SQL_SELECT_FROM("t_0100")
                        ' Ret(0) holds the t_0100 record and stays open until the outer Finally,
                        ' while Ret(1) is opened and closed inside it for t_0101.
                        If RecADO_Irai.Open(My.Settings.ADODB_ConnectionClass, Ret(0), strSQL) Then
                            Try
                                If RecADO_Irai.AddNew(Ret(0)) Then
                                    ' Every field gets a default from the first three letters of
                                    ' its name: numeric and flag prefixes get 0, date and image
                                    ' fields get DBNull, and text fields get an empty string, so
                                    ' no column is left unset on insert.
                                    For Each FldRec As ADODB.Field In Ret(0).Fields
                                        Select Case FldRec.Name.Substring(0, 3)
                                            Case "tin", "mon", "sin", "int", "rea"
                                                Ret(0).Fields(FldRec.Name).Value = 0
                                            Case "dat"
                                                Ret(0).Fields(FldRec.Name).Value = System.DBNull.Value
                                            Case "ima"
                                                Ret(0).Fields(FldRec.Name).Value = System.DBNull.Value
                                            Case "vch", "tex"
                                                Ret(0).Fields(FldRec.Name).Value = ""
                                        End Select
                                    Next

                                    ' The key of the new row combines the tool code plus 20, the
                                    ' user ID and a fresh number from the shared counter lng1001;
                                    ' t_0101 reuses the same lng1001 value below to link its
                                    ' detail row.
                                    Ret(0).Fields("tin000").Value = intTool + 20
                                    Ret(0).Fields("int000").Value = lngUID
                                    lng1001 += 1
                                    Ret(0).Fields("int001").Value = lng1001
                                    ' The selected tree node's name is one letter followed by a
                                    ' number; Mid(…, 2) drops the letter, so a name like "K12"
                                    ' gives 12.
                                    Ret(0).Fields("int002").Value = CInt(Mid(TreeView(0).SelectedNode.Name, 2))
                                    ' lng1003 is incremented before it is stored, so the first
                                    ' insert made with the counter at 0 stores 1.
                                    lng1003 += 1
                                    Ret(0).Fields("int003").Value = lng1003
                                    '更新
                                    If RecADO_Irai.Update(Ret(0)) = False Then
                                        '失敗の時

                                        Call GlobB.Log(1, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                        ' A failed Update is rolled back on the recordset so the
                                        ' pending AddNew is not left half-written before Close.
                                        RecADO_Irai.CancelUpdate(Ret(0))
                                    End If
                                Else
                                    Call GlobB.Log(2, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                End If

                                '材料詳細
                                strSQL = ModuB.SQL_SELECT_FROM("t_0101")
                                ' The detail insert runs after the t_0100 branch whether or not
                                ' that AddNew or Update succeeded.
                                If RecADO_Irai.Open(My.Settings.ADODB_ConnectionClass, Ret(1), strSQL) Then
                                    Try
                                        If RecADO_Irai.AddNew(Ret(1)) Then
                                            For Each FldRec As ADODB.Field In Ret(1).Fields
                                                Select Case FldRec.Name.Substring(0, 3)
                                                    Case "tin", "mon", "sin", "int", "rea"
                                                        Ret(1).Fields(FldRec.Name).Value = 0
                                                    Case "dat"
                                                        Ret(1).Fields(FldRec.Name).Value = System.DBNull.Value
                                                    Case "ima"
                                                        Ret(1).Fields(FldRec.Name).Value = System.DBNull.Value
                                                    Case "vch", "tex"
                                                        Ret(1).Fields(FldRec.Name).Value = ""
                                                End Select
                                            Next

                                            Ret(1).Fields("tin000").Value = intTool + 20
                                            Ret(1).Fields("int000").Value = lngUID
                                            ' The detail row carries the kind code from the combo
                                            ' box and the same lng1001 number written to t_0100
                                            ' above.
                                            Ret(1).Fields("tin001").Value = bytSyu
                                            Ret(1).Fields("int001").Value = lng1001
                                            Ret(1).Fields("sin010").Value = True
                                            ' Kinds 1 and 2 also set sin020; kind 0 keeps the
                                            ' default 0 set by the loop above.
                                            Select Case bytSyu
                                                Case 1, 2
                                                    Ret(1).Fields("sin020").Value = True
                                            End Select

                                            ' GridArray_Get maps the column to an encoded field
                                            ' number. Division by 1000 picks the 1-based prefix
                                            ' for Choose, and Mod 1000 gives the 3-digit suffix:
                                            ' 1010 gives 1+1=2, which is "mon", and "010", so the
                                            ' field is "mon010"; 4005 gives "int005".
                                            Call GridArray_Get(intTag, e.Column, GridArray)
                                            SakuFie = Choose(GridArray.lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(GridArray.lngFie Mod 1000, "000")
                                            ' Only the single cell the user edited is written;
                                            ' every other field keeps its default.
                                            Ret(1).Fields(SakuFie).Value = sender.ActiveSheet.GetValue(e.Row, e.Column)

                                            ' Changing either factor recalculates the product in
                                            ' mon012, e.g. mon010 = 3 and mon011 = 250 give 750.
                                            Select Case SakuFie
                                                Case "mon010", "mon011"
                                                    '金額　材料費
                                                    Ret(1).Fields("mon012").Value = Ret(1).Fields("mon011").Value * Ret(1).Fields("mon010").Value
                                            End Select

                                            '更新
                                            If RecADO_Irai.Update(Ret(1)) = False Then
                                                '失敗の時
                                                Call GlobB.Log(3, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                                RecADO_Irai.CancelUpdate(Ret(1))
                                            End If
                                        Else
                                            Call GlobB.Log(4, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                        End If
                                    Catch ex As Exception
                                        Call GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        ' Closing Ret(1) in its own Finally frees the detail
                                        ' recordset even when its insert throws, before the outer
                                        ' Finally closes Ret(0).
                                        RecADO_Irai.Close(Ret(1))
                                    End Try
                                Else
                                    Call GlobB.Log(6, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                End If
                            Catch ex As Exception
                                Call GlobB.Log(7, ex.Message, EventLogEntryType.Error)
                            Finally
                                RecADO_Irai.Close(Ret(0))
                            End Try
                        Else
                            Call GlobB.Log(8, RecADO_Irai.Exception, EventLogEntryType.Warning)
                        End If

                        ' Both refresh calls use the selected node's name and run even if the
                        ' inserts above failed.
                        Call F100Tre(Me, 2, TreeView(0).SelectedNode.Name)
                        Call F100Mei(Me, 1, TreeView(0).SelectedNode.Name)
                        ' The process-order check runs only when lng1003 equals 1 after this
                        ' insert, using the same number parsed from the node name.
                        If lng1003 = 1 Then
                            '工順チェック
                            Call F100KouChk(Me, CInt(Mid(TreeView(0).SelectedNode.Name, 2)))
                        End If
                    End If
                Else
                    ' Columns 2 and 3 of the edited row hold the kind code and the material number
                    ' that identify the existing t_0101 record.
                    bytSyu = sender.ActiveSheet.GetValue(e.Row, 2)
                    lngMatID = sender.ActiveSheet.GetValue(e.Row, 3)
                    ' The WHERE clause matches all four key fields, so at most the record for this
                    ' user, tool, kind and number is touched.
                    strSQL = ModuB.SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytSyu & " AND int001 = " & lngMatID
                    If RecADO_Irai.Open(My.Settings.ADODB_ConnectionClass, Ret(0), strSQL) Then
                        Try
                            ' When no record matches, the edit is neither written nor logged, and
                            ' the grid keeps the new value.
                            If Not Ret(0).EOF And Not Ret(0).BOF Then
                                Call GridArray_Get(intTag, e.Column, GridArray)
                                SakuFie = Choose(GridArray.lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(GridArray.lngFie Mod 1000, "000")
                                Ret(0).Fields(SakuFie).Value = sender.ActiveSheet.GetValue(e.Row, e.Column)
                                ' The node text is read after the edited value is assigned, so an
                                ' edit to vch010 or vch011 already appears in it.
                                strNodTxt = Ret(0).Fields("vch010").Value & Ret(0).Fields("vch011").Value
                                Select Case SakuFie
                                    Case "mon010", "mon011"
                                        '金額　材料費
                                        Ret(0).Fields("mon012").Value = Ret(0).Fields("mon011").Value * Ret(0).Fields("mon010").Value
                                        ' Column 11 of the grid shows the recalculated mon012
                                        ' right away, without a reload.
                                        sender.ActiveSheet.SetValue(e.Row, 11, Ret(0).Fields("mon012").Value)
                                End Select
                                '更新
                                If RecADO_Irai.Update(Ret(0)) = False Then
                                    '失敗の時
                                    Call GlobB.Log(9, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                    RecADO_Irai.CancelUpdate(Ret(0))
                                End If
                            End If

                        Catch ex As Exception
                            Call GlobB.Log(10, ex.Message, EventLogEntryType.Error)
                        Finally
                            RecADO_Irai.Close(Ret(0))
                        End Try
                    Else
                        Call GlobB.Log(11, RecADO_Irai.Exception, EventLogEntryType.Warning)
                    End If
                    '品名マスタの表示変更
                    strNodKey = "T" & lngMatID.ToString
                    If F100TreSub(strNodKey, strNodKey, Me.TreeView(0).Nodes, nodTreS) Then
                        If IsNothing(nodTreS) = False Then
                            nodTreS.Text = strNodTxt
                        End If
                    End If
                    '更新ボタン変更
                    Call F100SyuFlg(Me, 1, 0)
                End If

            Case 2
                If e.Row = sender.ActiveSheet.RowCount - 1 Then
                    If sender.ActiveSheet.GetRowLabel(e.Row, 0) = "*" Then
                        bytSyu = frmE900.ComboBox1.SelectedIndex
                        ' A new row in grid 2 belongs to the material in the active row of grid 1,
                        ' read from its column 3.
                        lngMatID = FpSpread1.ActiveSheet.GetValue(FpSpread1.Sheets(0).ActiveRowIndex, 3)
                        strSQL = ModuB.SQL_SELECT_FROM("t_0102")
                        If RecADO_Irai.Open(My.Settings.ADODB_ConnectionClass, Ret(1), strSQL) Then
                            Try
                                If RecADO_Irai.AddNew(Ret(1)) Then
                                    For Each FldRec As ADODB.Field In Ret(1).Fields
                                        Select Case FldRec.Name.Substring(0, 3)
                                            Case "tin", "mon", "sin", "int", "rea"
                                                Ret(1).Fields(FldRec.Name).Value = 0
                                            Case "dat"
                                                Ret(1).Fields(FldRec.Name).Value = System.DBNull.Value
                                            Case "ima"
                                                Ret(1).Fields(FldRec.Name).Value = System.DBNull.Value
                                            Case "vch", "tex"
                                                Ret(1).Fields(FldRec.Name).Value = ""
                                        End Select
                                    Next

                                    Ret(1).Fields("tin000").Value = intTool + 20
                                    Ret(1).Fields("int000").Value = lngUID
                                    Ret(1).Fields("tin001").Value = bytSyu
                                    ' Each kind 0, 1 and 2 has its own counter, lng1020 to
                                    ' lng1022, so numbers restart per kind; any other kind leaves
                                    ' lngNo at 0.
                                    Select Case bytSyu
                                        Case 0
                                            lng1020 += 1
                                            lngNo = lng1020
                                        Case 1
                                            lng1021 += 1
                                            lngNo = lng1021
                                        Case 2
                                            lng1022 += 1
                                            lngNo = lng1022
                                    End Select
                                    Ret(1).Fields("int001").Value = lngNo
                                    Ret(1).Fields("int002").Value = lngMatID

                                    ' Each number gets a pair of consecutive values: lngNo = 3
                                    ' stores 5 in int010 and 6 in int011.
                                    Ret(1).Fields("int010").Value = lngNo * 2 - 1
                                    Ret(1).Fields("int011").Value = lngNo * 2

                                    Call GridArray_Get(intTag, e.Column, GridArray)
                                    SakuFie = Choose(GridArray.lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(GridArray.lngFie Mod 1000, "000")
                                    Ret(1).Fields(SakuFie).Value = sender.ActiveSheet.GetValue(e.Row, e.Column)
                                    ' The two dates are kept equal on insert: editing one copies
                                    ' it into the other, and editing any other column sets both to
                                    ' datSta.
                                    Select Case SakuFie
                                        Case "dat010"
                                            Ret(1).Fields("dat011").Value = Ret(1).Fields("dat010").Value
                                        Case "dat011"
                                            Ret(1).Fields("dat010").Value = Ret(1).Fields("dat011").Value
                                        Case Else
                                            Ret(1).Fields("dat010").Value = datSta
                                            Ret(1).Fields("dat011").Value = datSta
                                    End Select
                                    '更新
                                    If RecADO_Irai.Update(Ret(1)) = False Then
                                        '失敗の時
                                        Call GlobB.Log(12, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                        RecADO_Irai.CancelUpdate(Ret(1))
                                    End If
                                Else
                                    Call GlobB.Log(13, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                End If
                            Catch ex As Exception
                                Call GlobB.Log(14, ex.Message, EventLogEntryType.Error)
                            Finally
                                RecADO_Irai.Close(Ret(1))
                            End Try
                        Else
                            Call GlobB.Log(15, RecADO_Irai.Exception, EventLogEntryType.Warning)
                        End If
                        '工程
                        Call F100ProGet(Me, FpSpread1.Sheets(0).ActiveRowIndex)


                    End If
                Else
                    bytSyu = sender.ActiveSheet.GetValue(e.Row, 2)
                    lngMatID = sender.ActiveSheet.GetValue(e.Row, 3)
                    ' Here column 3 is compared with int001, the per-kind number that new rows of
                    ' this table receive, not with int002.
                    strSQL = ModuB.SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytSyu & " AND int001 = " & lngMatID
                    If RecADO_Irai.Open(My.Settings.ADODB_ConnectionClass, Ret(0), strSQL) Then
                        Try
                            If Not Ret(0).EOF And Not Ret(0).BOF Then
                                Call GridArray_Get(intTag, e.Column, GridArray)
                                SakuFie = Choose(GridArray.lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(GridArray.lngFie Mod 1000, "000")
                                Ret(0).Fields(SakuFie).Value = sender.ActiveSheet.GetValue(e.Row, e.Column)
                                If RecADO_Irai.Update(Ret(0)) = False Then
                                    '失敗の時
                                    Call GlobB.Log(16, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                    RecADO_Irai.CancelUpdate(Ret(0))
                                End If
                            End If
                        Catch ex As Exception
                            Call GlobB.Log(17, ex.Message, EventLogEntryType.Error)
                        Finally
                            RecADO_Irai.Close(Ret(0))
                        End Try
                    Else
                        Call GlobB.Log(18, RecADO_Irai.Exception, EventLogEntryType.Warning)
                    End If
                    '更新ボタン変更
                    Call F100SyuFlg(Me, 1, 0)
                End If


            Case 3
                ' lngMID, the amount decKin (column 8) and the quantity sngSuu (column 12) all
                ' come from grid 1's active row, the parent of the rows in SpreadDT3.
                lngMID = FpSpread1.ActiveSheet.GetValue(FpSpread1.Sheets(0).ActiveRowIndex, 3)
                decKin = FpSpread1.ActiveSheet.GetValue(FpSpread1.Sheets(0).ActiveRowIndex, 8)
                sngSuu = FpSpread1.ActiveSheet.GetValue(FpSpread1.Sheets(0).ActiveRowIndex, 12)
                ' Column 7 of the edited row becomes quantity × (column 6 / decKin), rounded half
                ' up to 2 decimals. With column 6 = 1, decKin = 3 and sngSuu = 5, the result is 5
                ' × 0.3333 × 100 + 0.5 = 167.17, Int gives 167, and 167 / 100 gives 1.67. A null
                ' or non-positive value, or a decKin of 0 or less, gives 0, which also avoids
                ' dividing by zero.
                If decKin > 0 Then
                    If IsDBNull(SpreadDT3.Rows(e.Row)(6)) Then
                        SpreadDT3.Rows(e.Row)(7) = 0
                    ElseIf CDbl(SpreadDT3.Rows(e.Row)(6)) > 0 Then
                        sngRit = CDbl(SpreadDT3.Rows(e.Row)(6)) / decKin
                        SpreadDT3.Rows(e.Row)(7) = Int(sngSuu * sngRit * 100 + 0.5F) / 100
                    Else
                        SpreadDT3.Rows(e.Row)(7) = 0
                    End If
                Else
                    SpreadDT3.Rows(e.Row)(7) = 0
                End If
                ' Running totals are rebuilt from row 0 on every edit. For column 6 values 100,
                ' null, 50 with decKin = 200, column 8 gets 100, 100, 150 and column 9 gets 0.5,
                ' 0.5, 0.75; null rows carry the previous total forward.
                For intCnt = 0 To SpreadDT3.Rows.Count - 1
                    If Not IsDBNull(SpreadDT3.Rows(intCnt)(6)) Then
                        decSum = decSum + CDbl(SpreadDT3.Rows(intCnt)(6))
                    End If
                    SpreadDT3.Rows(intCnt)(8) = decSum
                    If decKin > 0 Then
                        If Not IsDBNull(SpreadDT3.Rows(intCnt)(6)) Then
                            If CDbl(SpreadDT3.Rows(intCnt)(6)) > 0 Then
                                sngRui = sngRui + Int(CDbl(SpreadDT3.Rows(intCnt)(6)) / decKin * 100 + 0.5) / 100
                            End If
                        End If
                    End If
                    SpreadDT3.Rows(intCnt)(9) = sngRui
                    ' CDbl needs a value in column 7 of every row, because DBNull cannot convert
                    ' and would raise into the caller.
                    sngZai = sngZai + CDbl(SpreadDT3.Rows(intCnt)(7))
                    SpreadDT3.Rows(intCnt)(10) = sngZai
                Next

                ' The recalculated rows are passed on through F100ProPut before the update button
                ' state is changed.
                Call F100ProPut(Me, 1)
                Call F100SyuFlg(Me, 1, 0)
            Case 5
                bytSyu = sender.ActiveSheet.GetValue(e.Row, 2)
                Dim datSTD As DateTime
                datSTD = sender.ActiveSheet.GetValue(e.Row, 3)
                ' The date is embedded as a #…# literal with date-only precision, so the match
                ' ignores any time part. The "/" in the format string is replaced by the current
                ' culture's date separator.
                strSQL = ModuB.SQL_SELECT_FROM("t_0105") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytSyu & " AND dat000 = #" & datSTD.ToString("yyyy/MM/dd") & "#"
                If RecADO_Irai.Open(My.Settings.ADODB_ConnectionClass, Ret(0), strSQL) Then
                    Try
                        ' As in the other update branches, an unmatched key leaves the database
                        ' unchanged and writes no log entry.
                        If Not Ret(0).EOF And Not Ret(0).BOF Then
                            Call GridArray_Get(intTag, e.Column, GridArray)
                            SakuFie = Choose(GridArray.lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(GridArray.lngFie Mod 1000, "000")
                            Ret(0).Fields(SakuFie).Value = sender.ActiveSheet.GetValue(e.Row, e.Column)
                            If RecADO_Irai.Update(Ret(0)) = False Then
                                '失敗の時
                                Call GlobB.Log(19, RecADO_Irai.Exception, EventLogEntryType.Warning)
                                RecADO_Irai.CancelUpdate(Ret(0))
                            End If
                        End If
                    Catch ex As Exception
                        Call GlobB.Log(20, ex.Message, EventLogEntryType.Error)
                    Finally
                        RecADO_Irai.Close(Ret(0))
                    End Try
                Else
                    Call GlobB.Log(21, RecADO_Irai.Exception, EventLogEntryType.Warning)
                End If

        End Select
    End Sub
#End Region
End Class
