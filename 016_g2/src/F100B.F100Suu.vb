' Builds and saves the month-by-month rows of one item over a contract period, and deletes items
' from a grid. F100Suu reads the contract start and end months from t_0032. It then walks the
' stored t_0103 records in date order and fills frm.SpreadDT3 with one row per record. It also
' adds a zero row for each month in the period that has no record, and carries running totals
' forward. F100ProPut in mode 1 replaces the stored t_0103 rows for the current key with the
' SpreadDT3 rows whose column 6 is non-zero, then stores on the form the highest int001 for each
' tin001 value 0 to 2, which F100Suu uses to seed new sequence numbers. F100ProDel removes the
' selected FpSpread2 rows one at a time through F100Del, then calls Change_End and F100SyuFlg, and
' all three methods take their key from frm.intTool, frm.lngUID and the ComboBox1 index on
' frm.frmE900.
Option Strict Off
Option Explicit On

Imports ADODB
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Runtime.InteropServices
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module F100B
    ''' <summary>
    ''' Returns False after logging when a query fails to open or a step throws. A failure after the
    ''' Clear below leaves SpreadDT3 empty or partly filled, and the cursor is put back only on the
    ''' success path.
    ''' </summary>
    Public Function F100Suu(ByRef frm As F100F) As Boolean
        Dim dtmDatsde As Date
        Dim dtmDatsds As Date
        Dim dtmYMD As Date
        Dim dtmDat010 As Date
        Dim decMonth As Decimal
        Dim i As Integer
        Dim intCol As Integer
        Dim intRow As Integer
        Dim varVal As Object
        Dim dc As DataColumn
        Dim dr As DataRow
        Dim decInout As Decimal
        ' Sequence counters for tin001 values 0, 1 and 2, seeded from frm.lng1030 to lng1032; each
        ' filler row takes the next number of the counter matching intMonth. They are locals, so
        ' the form fields themselves are not advanced here.
        Dim lngOSD0 As Integer
        Dim lngOSD1 As Integer
        Dim lngOSD2 As Integer
        Dim rs0 As New ADODB_Processing.Recordset
        Dim rs1() As Recordset = {Nothing}
        Dim strSQL As String
        Dim intMonth As Byte
        Dim intTool As Short
        Dim lngUID As Integer
        Dim lngMID As Integer
        Dim intTable As Integer
        Dim intField As Integer
        Dim strField As String
        Dim intActRow As Integer

        ' Running totals carried into every later row: sngMon010 sums per-record ratios of mon010
        ' to the active FpSpread1 row's column 8, and sngRea112 sums rea010, while decMonth above
        ' sums mon010.
        Dim sngMon010 As Single
        Dim sngRea112 As Single
        '======================================================================================
        'Keyデータセット
        '======================================================================================
        intTool = frm.intTool
        lngUID = frm.lngUID
        lngOSD0 = frm.lng1030
        lngOSD1 = frm.lng1031
        lngOSD2 = frm.lng1032
        Try

            intMonth = 0
            ' Table 32 and field code 2010 select column dat010 of t_0032 (decoded below). k = 2
            ' reads the contract start row and k = 3 the end row, both under tin001 = 0.
            intTable = 32
            intField = 2010
            For k As Integer = 2 To 3
                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intTable, "0000")) & _
                    " WHERE tin000 = " & (intTool + 20) & _
                    " AND int000 = " & lngUID & _
                    " AND tin001 = " & intMonth & _
                    " AND int001 = " & k
                If rs0.Open(My.Settings.ADODB_ConnectionClass, rs1(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If Not rs1(0).BOF And Not rs1(0).EOF Then
                            ' The thousands digit picks the column prefix and the remainder its
                            ' number: 2010 \ 1000 + 1 = 3 selects "dat", and 2010 Mod 1000 = 10
                            ' formats as "010", so strField becomes "dat010".
                            strField = Choose(intField \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intField Mod 1000, "000")
                            If Not IsDBNull(rs1(0).Fields(strField).Value) Then
                                Select Case k
                                    Case 2
                                        ' The start is moved to the first day of its month; when
                                        ' no row exists or the value is null, dtmDatsde keeps the
                                        ' default Date value.
                                        dtmDatsde = DateSerial(Year(rs1(0).Fields(strField).Value), Month(rs1(0).Fields(strField).Value), 1)
                                    Case 3
                                        ' Day 0 of the following month is turned by DateSerial
                                        ' into the last day of the stored month, so the whole end
                                        ' month lies inside the period.
                                        dtmDatsds = DateSerial(Year(rs1(0).Fields(strField).Value), Month(rs1(0).Fields(strField).Value) + 1, 0)
                                End Select
                            End If
                        End If
                    Catch ex As Exception
                        Log(1, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs0.Close(rs1(0))
                    End Try
                Else
                    Log(2, rs0.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Next

            ' From here dtmYMD marks the first day of the next month that still has no row in
            ' SpreadDT3.
            dtmYMD = dtmDatsde   'dtmYMD(操作月)変数にデフォルトの契約開始日を代入する。

            ' intRow receives the active column and intCol the active row; they go back in that
            ' order to SetActiveCell (row, column) at the end, so the cursor returns to the same
            ' cell after the data is rebuilt.
            intRow = frm.FpSpread3.Sheets(0).ActiveColumnIndex
            intCol = frm.FpSpread3.Sheets(0).ActiveRowIndex

            frm.SpreadDT3.Clear()

            lngMID = frm.lngMID
            'int001(大分類)を記録
            intMonth = frm.frmE900.ComboBox1.SelectedIndex

            ' ORDER BY dat010 is required because the gap filling below compares each record's
            ' date with the month reached so far and never goes back.
            strSQL = SQL_SELECT_FROM("t_0103") & _
                " WHERE tin000 = " & (intTool + 20) & _
                " AND int000 = " & lngUID & _
                " AND tin001 = " & intMonth & _
                " AND int002 = " & lngMID & _
                " ORDER BY dat010"

            '(4)月次を設定する。
            '      ※契約開始年月日付(dtmDatsde)と契約満了年月日付(dtmDatsds)内にある場合は、
            '        SELECT文で取得した契約開始月、累計消化額(mon010)と消化率(rea010)を設定する。

            If rs0.Open(My.Settings.ADODB_ConnectionClass, rs1(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                    If rs0.MoveFirst(rs1(0)) Then
                        Do Until rs1(0).EOF

                            dtmDat010 = CDate(rs1(0).Fields("dat010").Value)

                            Select Case dtmDat010.Date
                                ' Records dated before the contract start add no filler rows, but
                                ' they are still appended below and still add to the totals.
                                Case Is < dtmDatsde.Date
                                ' The first record after the contract end fills every remaining
                                ' month through the end month; later records past the end find
                                ' dtmYMD already beyond it and add no more filler rows.
                                Case Is > dtmDatsds.Date
                                    Do Until dtmYMD.Date >= DateSerial(Year(dtmDatsds), Month(dtmDatsds) + 1, 1)
                                        ' Filler rows carry zeros in columns 6 and 7 and the
                                        ' totals reached so far; F100ProPut skips rows whose
                                        ' column 6 is 0, so these rows are shown but not saved.
                                        dr = frm.SpreadDT3.NewRow
                                        dr.Item(0) = (intTool + 20)
                                        dr.Item(1) = lngUID
                                        'int001(項目分類)を記録
                                        dr.Item(2) = intMonth
                                        ' An intMonth outside 0 to 2 leaves column 3 of the row
                                        ' unset.
                                        Select Case intMonth
                                            Case 0
                                                lngOSD0 = lngOSD0 + 1
                                                dr.Item(3) = lngOSD0
                                            Case 1
                                                lngOSD1 = lngOSD1 + 1
                                                dr.Item(3) = lngOSD1
                                            Case 2
                                                lngOSD2 = lngOSD2 + 1
                                                dr.Item(3) = lngOSD2
                                        End Select
                                        dr.Item(4) = lngMID
                                        dr.Item(5) = dtmYMD
                                        dr.Item(6) = 0
                                        dr.Item(7) = 0
                                        dr.Item(8) = decMonth
                                        dr.Item(9) = sngMon010
                                        dr.Item(10) = sngRea112
                                        frm.SpreadDT3.Rows.Add(dr)

                                        dtmYMD = DateSerial(Year(dtmYMD), Month(dtmYMD) + 1, 1)
                                    Loop
                                Case Else
                                    ' Example: with dtmYMD at the first of month 4 and a record in
                                    ' month 7, filler rows for months 4, 5 and 6 are added, then
                                    ' dtmYMD moves to the first of month 8. A second record in
                                    ' month 7 adds no filler row.
                                    Do Until dtmYMD.Date >= DateSerial(Year(dtmDat010), Month(dtmDat010), 1)
                                        dr = frm.SpreadDT3.NewRow
                                        dr.Item(0) = (intTool + 20)
                                        dr.Item(1) = lngUID
                                        'int001(項目分類)を記録
                                        dr.Item(2) = intMonth
                                        Select Case intMonth
                                            Case 0
                                                lngOSD0 = lngOSD0 + 1
                                                dr.Item(3) = lngOSD0
                                            Case 1
                                                lngOSD1 = lngOSD1 + 1
                                                dr.Item(3) = lngOSD1
                                            Case 2
                                                lngOSD2 = lngOSD2 + 1
                                                dr.Item(3) = lngOSD2
                                        End Select
                                        dr.Item(4) = lngMID
                                        dr.Item(5) = dtmYMD
                                        dr.Item(6) = 0
                                        dr.Item(7) = 0
                                        ' These totals do not yet include the current record,
                                        ' whose amounts are added only after the filling.
                                        dr.Item(8) = decMonth
                                        dr.Item(9) = sngMon010
                                        dr.Item(10) = sngRea112
                                        frm.SpreadDT3.Rows.Add(dr)

                                        dtmYMD = DateSerial(Year(dtmYMD), Month(dtmYMD) + 1, 1)
                                    Loop
                                    dtmYMD = DateSerial(Year(dtmDat010), Month(dtmDat010) + 1, 1)
                            End Select

                            ' decInout is the column 8 value of the active FpSpread1 row, or 0
                            ' when there is no active row, the index is past the last row or the
                            ' cell is empty.
                            intActRow = frm.FpSpread1.Sheets(0).ActiveRowIndex
                            If intActRow = -1 Then
                                decInout = 0
                            ElseIf intActRow < frm.FpSpread1.Sheets(0).RowCount Then
                                If frm.FpSpread1.Sheets(0).Cells(intActRow, 8).Value = Nothing Then
                                    decInout = 0
                                Else
                                    decInout = CDec(frm.FpSpread1.Sheets(0).Cells(intActRow, 8).Value)
                                End If
                            Else
                                decInout = 0
                            End If
                            ' Each positive mon010 adds its ratio to decInout rounded to two
                            ' places: mon010 = 1234 and decInout = 1000 give Int(123.4 + 0.5) /
                            ' 100 = 1.23. When decInout is 0 no ratio is added, so no division by
                            ' zero happens.
                            If decInout > 0 Then
                                If IsDBNull(rs1(0).Fields("mon010").Value) = True Then
                                ElseIf rs1(0).Fields("mon010").Value > 0 Then
                                    sngMon010 = sngMon010 + Int((rs1(0).Fields("mon010").Value / decInout) * 100F + 0.5F) / 100F
                                End If
                            End If

                            ' decMonth sums every non-null mon010, including zero and negative
                            ' values, which the ratio above leaves out.
                            If IsDBNull(rs1(0).Fields("mon010").Value) = False Then
                                decMonth = decMonth + rs1(0).Fields("mon010").Value
                            End If

                            sngRea112 = sngRea112 + rs1(0).Fields("rea010").Value

                            ' Each SpreadDT3 column takes the record field of the same name,
                            ' except mon110, rea110 and rea112, which take decMonth, sngMon010 and
                            ' sngRea112. Every other column name must exist in the t_0103 result,
                            ' or Fields throws and the Catch logs 3.
                            dr = frm.SpreadDT3.NewRow
                            For i = 0 To dr.Table.Columns.Count - 1
                                dc = dr.Table.Columns(i)
                                Select Case dc.ColumnName
                                    Case "mon110"
                                        varVal = decMonth
                                    Case "rea110"
                                        varVal = sngMon010
                                    Case "rea112"
                                        varVal = sngRea112
                                    Case Else
                                        varVal = rs1(0).Fields(dc.ColumnName).Value
                                End Select
                                dr.Item(i) = varVal
                            Next
                            frm.SpreadDT3.Rows.Add(dr)

                            rs1(0).MoveNext()
                        Loop
                    End If
                Catch ex As Exception
                    Log(3, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs0.Close(rs1(0))
                End Try
            Else
                Log(4, rs0.Exception, EventLogEntryType.Warning)
                Return False
            End If

            '(5)契約満了年月を連続的に出軸設定する。
            Do Until dtmYMD >= DateSerial(Year(dtmDatsds), Month(dtmDatsds) + 1, 1)
                ' After the last record, filler rows continue up to and including the contract end
                ' month, so with no records at all every month from start to end gets a zero row;
                ' if a record lay past the end, dtmYMD is already beyond it and nothing is added.
                dr = frm.SpreadDT3.NewRow
                dr.Item(0) = (intTool + 20)
                dr.Item(1) = lngUID
                'int001(項目分類)を記録
                dr.Item(2) = intMonth
                Select Case intMonth
                    Case 0
                        lngOSD0 = lngOSD0 + 1
                        dr.Item(3) = lngOSD0
                    Case 1
                        lngOSD1 = lngOSD1 + 1
                        dr.Item(3) = lngOSD1
                    Case 2
                        lngOSD2 = lngOSD2 + 1
                        dr.Item(3) = lngOSD2
                End Select
                dr.Item(4) = lngMID
                dr.Item(5) = dtmYMD
                dr.Item(6) = 0
                dr.Item(7) = 0
                dr.Item(8) = decMonth
                dr.Item(9) = sngMon010
                dr.Item(10) = sngRea112
                frm.SpreadDT3.Rows.Add(dr)

                dtmYMD = DateSerial(Year(dtmYMD), Month(dtmYMD) + 1, 1)
            Loop

            '----- カーソル復帰 -----
            If intCol < frm.FpSpread3.Sheets(0).RowCount Then
                ' The cursor is set back only while the saved row index is still inside the
                ' rebuilt grid.
                frm.FpSpread3.Sheets(0).SetActiveCell(intCol, intRow)
            End If

        Catch ex As Exception
            Log(5, ex.Message, EventLogEntryType.Error)
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Mode 0 does nothing and returns True; mode 1 rewrites the stored rows of the current item.
    ''' Any logged failure returns False at once without reaching the later steps.
    ''' </summary>
    Public Function F100ProPut(ByRef frm As F100F, ByRef intMode As Short) As Boolean
        Dim cmd As New ADODB_Processing.Command
        Dim rs As New ADODB_Processing.Recordset
        Dim dc As DataColumn
        Dim i As Integer
        Dim strSQL As String
        Dim varVal As Object

        Dim intTool As Short
        Dim lngUID As Integer
        Dim lngMID As Integer
        Dim intMonth As Byte
        Dim intCount As Short
        Dim j As Integer
        Dim rs1() As Recordset = {Nothing}

        intTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID
        'int001(大分類)を記録
        intMonth = frm.frmE900.ComboBox1.SelectedIndex

        Select Case intMode
            Case 0
            Case 1  'DELETE文(UPDATE文の前に発行)
                cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                ' The DELETE uses the same key as the F100Suu query, so the inserts below replace
                ' the item's stored rows rather than adding to them.
                cmd.CommandText = "DELETE FROM t_0103" & _
                                  " WHERE tin000 = " & (intTool + 20) & _
                                  " AND int000 = " & lngUID & _
                                  " AND tin001 = " & intMonth & _
                                  " AND int002 = " & lngMID
                If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) Then
                Else
                    Log(1, cmd.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                ' The whole table is opened with a dynamic optimistic cursor only so that AddNew
                ' can append through it; no rows are read from it.
                strSQL = SQL_SELECT_FROM("t_0103")
                If rs.Open(My.Settings.ADODB_ConnectionClass, rs1(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        For j = 0 To frm.SpreadDT3.Rows.Count - 1
                            ' Rows whose column 6 is 0 are not written, and that includes every
                            ' filler row that F100Suu built.
                            If frm.SpreadDT3.Rows(j).Item(6) = 0 Then
                            Else
                                If rs.AddNew(rs1(0)) Then
                                    For i = 0 To frm.SpreadDT3.Columns.Count - 1
                                        dc = frm.SpreadDT3.Columns(i)
                                        Select Case dc.ColumnName
                                            ' The three running-total columns are rebuilt by
                                            ' F100Suu when loading and are not copied into the
                                            ' table.
                                            Case "mon110", "rea110", "rea112"
                                            Case Else
                                                varVal = frm.SpreadDT3.Rows(j).Item(i)
                                                rs1(0).Fields(dc.ColumnName).Value = varVal
                                        End Select
                                    Next
                                    If rs.Update(rs1(0)) = True Then
                                    Else
                                        Log(2, rs.Exception, EventLogEntryType.Warning)
                                        ' CancelUpdate discards the pending AddNew before
                                        ' returning, so the recordset is not left in edit mode
                                        ' when the Finally closes it.
                                        rs.CancelUpdate(rs1(0))
                                        Return False
                                    End If
                                Else
                                    Log(3, rs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Next
                    Catch ex As Exception
                        Log(4, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(rs1(0))
                    End Try
                Else
                    Log(5, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                ' The counters are reset before re-reading so that a tin001 value with no stored
                ' rows leaves its counter at 0.
                frm.lng1030 = 0
                frm.lng1031 = 0
                frm.lng1032 = 0

                For intCount = 0 To 2
                    ' There is no int002 filter, so each counter gets the highest int001 across
                    ' all items with that tin001: ORDER BY int001 plus MoveLast yields that
                    ' maximum, and F100Suu continues its filler numbering from it.
                    strSQL = SQL_SELECT_FROM("t_0103") & _
                        " WHERE tin000 = " & (intTool + 20) & _
                        " AND int000 = " & lngUID & _
                        " AND tin001 = " & intCount & _
                        " ORDER BY int001"
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rs1(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If rs.MoveLast(rs1(0)) Then
                                Select Case intCount
                                    Case 0
                                        frm.lng1030 = rs1(0).Fields("int001").Value
                                    Case 1
                                        frm.lng1031 = rs1(0).Fields("int001").Value
                                    Case 2
                                        frm.lng1032 = rs1(0).Fields("int001").Value
                                End Select
                            End If
                        Catch ex As Exception
                            Log(6, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rs1(0))
                        End Try
                    Else
                        Log(7, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next

        End Select

        Return True

    End Function

    ''' <summary>
    ''' Deletes the chosen FpSpread2 rows, each through F100Del with frm.lngMID set from column 3.
    ''' It returns False if any F100Del call failed; rows whose call succeeded are still removed.
    ''' </summary>
    Public Function F100ProDel(ByRef frm As F100F) As Boolean
        Dim intMonth As Byte

        Dim i As Integer
        Dim intTool As Short
        Dim lngUID As Integer
        Dim sp As FpSpread
        Dim intRow As Integer
        Dim intCol As Integer
        Dim range As FarPoint.Win.Spread.Model.CellRange
        Dim selections() As FarPoint.Win.Spread.Model.CellRange
        Dim intDel As Integer
        Dim blnOK As Boolean = True

        intTool = frm.intTool
        lngUID = frm.lngUID

        'int001(大分類)を記録
        intMonth = frm.frmE900.ComboBox1.SelectedIndex

        sp = frm.FpSpread2
        intRow = sp.Sheets(0).ActiveRowIndex
        intCol = sp.Sheets(0).ActiveColumnIndex
        'SpreadのoperationModeがExtendedSelectの場合
        If sp.Sheets(0).OperationMode = OperationMode.ExtendedSelect Then
            selections = sp.Sheets(0).GetSelections()
            ' Ranges are handled from the lowest one upward so that removing rows does not shift
            ' rows still to be handled.
            Array.Sort(selections, New Comparison(Of FarPoint.Win.Spread.Model.CellRange)(Function(a, b) b.Row.CompareTo(a.Row)))
            For i = 0 To selections.Length - 1
                range = selections(i)
                ' The grid's last row is never deleted, checked both for a range's first row and
                ' for each row in it; the check is repeated per row because RowCount drops with
                ' every removal.
                If range.Row < sp.Sheets(0).RowCount - 1 Then
                    ' Inside a range rows go from bottom to top, so removing one does not move the
                    ' rows above it that are still to be handled.
                    For intDel = range.Row + range.RowCount - 1 To range.Row Step -1
                        If intDel < sp.Sheets(0).RowCount - 1 Then
                            ' frm.lngMID is overwritten for each row and keeps the last handled
                            ' row's value after this method ends.
                            frm.lngMID = sp.Sheets(0).GetValue(intDel, 3)
                            ' A grid row is removed only when F100Del succeeds.
                            If F100Del(frm) Then
                                sp.Sheets(0).RemoveRows(intDel, 1)
                            Else
                                blnOK = False
                            End If
                        End If
                    Next
                End If
            Next
        Else
            ' Without extended selection only the active row is handled, under the same rule that
            ' the last grid row stays.
            If intRow < sp.Sheets(0).RowCount - 1 Then
                frm.lngMID = sp.Sheets(0).GetValue(intRow, 3)
                If F100Del(frm) Then
                    sp.Sheets(0).RemoveRows(intRow, 1)
                Else
                    blnOK = False
                End If
            End If
        End If

        '------ 変更終了が呼ばれていない場合の処理　----------------------------------------------------------
        frm.intChange = -1
        ' intChange is set to -1 before Change_End, whose result is ignored; F100SyuFlg then runs
        ' whether or not any deletion failed.
        If Change_End(frm, frm.intTool, frm.lngUID, 0) Then
        End If
        '-----------------------------------------------------------------------------------------------------

        Call F100SyuFlg(frm, 1, 0)

        Return blnOK

    End Function

End Module
