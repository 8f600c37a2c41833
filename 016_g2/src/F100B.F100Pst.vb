' Switches the form between kinds and loads the detail rows for the selected line. F100Pst
' compares the kind picked in frm.frmE900.ComboBox1 with the form's current kind frm.intKub. It
' may ask through an F104F dialog whether to copy. If confirmed, it deletes the target kind's rows
' in t_0101 to t_0104, re-inserts copies of the current kind's rows, carries the form's counters
' across and calls Change_End. F100ProGet reads the selected FpSpread1 row into frm.lngMID, which
' F100Han and F100Suu then use, and enables or disables FpSpread2 and FpSpread3. F100Han refills
' SpreadDT2 from t_0102 for the kind in the combo box and that id.
Option Strict Off
Option Explicit On

Imports ADODB
Imports g2.ADODB_Processing
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.Compatibility
Partial Module F100B
    ''' <summary>
    ''' Returns True when the kind is unchanged or the switch completes, and False after any logged
    ''' open, delete, insert or update failure. The user's decision is held in
    ''' My.Settings.Q000F_Action: 6 runs the copy and 7 only records the new kind.
    ''' </summary>
    Public Function F100Pst(ByRef frm As F100F) As Boolean

        Dim cmd As New ADODB_Processing.Command
        Dim rs As New ADODB_Processing.Recordset
        Dim tmpRs() As ADODB.Recordset = New ADODB.Recordset(1) {}
        Dim strSQL As String
        Dim Field As ADODB.Field
        Dim lngKT As Integer
        Dim strKT2 As String = ""
        Dim i As Short
        Dim UCM01010 As Short
        Dim Code As Byte

        UCM01010 = frm.intTool
        lngKT = frm.lngUID
        ' Code is the target kind. frm.intKub is the kind now shown, and it is the source of any
        ' copy.
        Code = frm.frmE900.ComboBox1.SelectedIndex

        ' Nothing is done and True is returned when the combo box still matches the current kind.
        If frm.intKub <> Code Then
            Select Case Code
                Case 0
                    My.Settings.Q000F_Action = 7
                Case 1, 2
                    ' Checks whether the target kind already has t_0101 rows with int001 of at
                    ' least 1000. tin000 is matched against intTool plus 20, as in every query in
                    ' this module.
                    strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & UCM01010 + 20 & " AND int000 = " & lngKT & " AND tin001 = " & Code & " AND int001 >= 1000"

                    If rs.Open(My.Settings.ADODB_ConnectionClass, tmpRs(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then

                        Try
                            ' BOF and EOF both False means at least one row came back. If rows
                            ' exist and CheckBox3 is checked, the user is asked about overwriting.
                            ' If rows exist and it is unchecked, no question is asked and the kind
                            ' switches without a copy. If no rows exist, a question is built
                            ' either way, worded by the checkbox.
                            If tmpRs(0).BOF = False And tmpRs(0).EOF = False Then
                                If frm.frmE900.CheckBox3.Checked = True Then
                                    ' Choose is 1-based, so the 0 to 2 values of Code and intKub
                                    ' are shifted by one; for example, Code 2 selects the third
                                    ' label.
                                    strKT2 = Choose((Code + 1), "", "変更", "実施") & "のデータは既に明細が存在します。" & vbCr & Choose((frm.intKub + 1), "当初", "変更", "実施") & "より上書きして読み込みますか。"
                                End If
                            Else
                                If frm.frmE900.CheckBox3.Checked = True Then
                                    strKT2 = Choose((frm.intKub + 1), "当初", "変更", "実施") & "より読み込みますか。"
                                ElseIf frm.frmE900.CheckBox3.Checked = False Then
                                    strKT2 = Choose((Code + 1), "", "変更", "実施") & "のデータはありません。" & vbCr & Choose((frm.intKub + 1), "当初", "変更", "実施") & "より複写して読み込みますか。"
                                End If
                            End If
                        Catch ex As Exception
                            Call Log(1, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' Finally closes the recordset on every path, including the Return in
                            ' the Catch.
                            rs.Close(tmpRs(0))
                        End Try

                    Else
                        Call Log(2, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                    ' An empty prompt means nothing was asked, so action 7 is set and no copy
                    ' happens.
                    If strKT2.Length > 0 Then
                        Dim frm_F104 As New F104F
                        F104Sho(frm_F104, frm, strKT2, Code)
                        ' An intCancel of 0 from the F104F dialog confirms the question and
                        ' selects the copy branch.
                        If frm_F104.intCancel = 0 Then My.Settings.Q000F_Action = 6 Else My.Settings.Q000F_Action = 7

                        frm_F104 = Nothing
                    Else
                        My.Settings.Q000F_Action = 7
                    End If
            End Select

            Dim blnLoop As Boolean
            Select Case My.Settings.Q000F_Action
                Case 6
                    ' Loops over t_0101 to t_0104; Format pads 101 to "0101" to build each table
                    ' name.
                    For i = 101 To 104
                        With cmd
                            .CommandType = CommandTypeEnum.adCmdText
                            ' The target kind's rows are deleted in all four tables, including
                            ' t_0102 and t_0103 when their copy flag is off, so those tables end
                            ' up empty for the target kind.
                            .CommandText = "DELETE FROM t_" & VB6.Format(i, "0000") & " WHERE tin000 = " & UCM01010 + 20 & " AND int000 = " & lngKT & " AND tin001 = " & Code
                            If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
                            Else
                                Call Log(3, cmd.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                            ' blnCopVer and blnCopSuu decide whether t_0102 and t_0103 get copies;
                            ' t_0101 and t_0104 are always copied.
                            Select Case i
                                Case 102
                                    blnLoop = frm.blnCopVer
                                Case 103
                                    blnLoop = frm.blnCopSuu
                                Case Else
                                    blnLoop = True
                            End Select
                            If blnLoop = True Then
                                ' This unfiltered recordset, opened dynamic and optimistic on the
                                ' same table, serves only as the AddNew target. The read-only
                                ' recordset opened next supplies the source rows.
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(i, "0000"))
                                If rs.Open(My.Settings.ADODB_ConnectionClass, tmpRs(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then

                                    Try
                                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(i, "0000")) & " WHERE tin000 = " & UCM01010 + 20 & " AND int000 = " & lngKT & " AND tin001 = " & frm.intKub
                                        If rs.Open(My.Settings.ADODB_ConnectionClass, tmpRs(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                                            Try
                                                If rs.MoveFirst(tmpRs(1)) = True Then
                                                    Do Until tmpRs(1).EOF = True
                                                        If rs.AddNew(tmpRs(0)) = True Then
                                                            ' Copies each field by name, which works because
                                                            ' both recordsets come from the same table. tin001
                                                            ' is then overwritten so the copy belongs to the
                                                            ' target kind; for example, kind 0 rows become kind
                                                            ' 2 rows.
                                                            For Each Field In tmpRs(1).Fields
                                                                tmpRs(0).Fields(Field.Name).Value = tmpRs(1).Fields(Field.Name).Value
                                                            Next
                                                            tmpRs(0).Fields("tin001").Value = Code
                                                            If rs.Update(tmpRs(0)) = True Then
                                                            Else
                                                                Call Log(4, rs.Exception, EventLogEntryType.Warning)
                                                                ' Discards the pending new row before giving up.
                                                                Call rs.CancelUpdate(tmpRs(0))
                                                                Return False
                                                            End If
                                                        Else
                                                            Call Log(5, rs.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                        tmpRs(1).MoveNext()
                                                    Loop
                                                End If

                                            Catch ex As Exception
                                                Call Log(6, ex.Message, EventLogEntryType.Error)
                                                Return False
                                            Finally
                                                ' The source recordset is closed here, and the
                                                ' target recordset is closed afterwards by the outer
                                                ' Finally.
                                                rs.Close(tmpRs(1))
                                            End Try
                                        Else
                                            Call Log(7, rs.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                    Catch ex As Exception
                                        Call Log(8, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        rs.Close(tmpRs(0))
                                    End Try
                                Else
                                    Call Log(9, rs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        End With
                    Next i
                    ' Clearing CheckBox3 means a later switch to a kind that already has data
                    ' skips the question unless the box is checked again.
                    frm.frmE900.CheckBox3.Checked = False
                    ' Copies the counters from source to target; in these assignments the last
                    ' digit of lng102x, lng103x and lng104x follows the kind index. For example,
                    ' Code 2 from intKub 1 with blnCopVer True and blnCopSuu False gives lng1022 =
                    ' lng1021, lng1032 = 0 and lng1042 = lng1041. A counter is set to 0 when its
                    ' table was not copied.
                    Select Case Code
                        Case 1
                            Select Case frm.intKub
                                Case 0
                                    If frm.blnCopVer = True Then
                                        frm.lng1021 = frm.lng1020
                                    Else
                                        frm.lng1021 = 0
                                    End If
                                    If frm.blnCopSuu = True Then
                                        frm.lng1031 = frm.lng1030
                                    Else
                                        frm.lng1031 = 0
                                    End If
                                    frm.lng1041 = frm.lng1040
                                ' The outer test keeps intKub different from Code, so this empty
                                ' case does nothing.
                                Case 1
                                Case 2
                                    If frm.blnCopVer = True Then
                                        frm.lng1021 = frm.lng1022
                                    Else
                                        frm.lng1021 = 0
                                    End If
                                    If frm.blnCopSuu = True Then
                                        frm.lng1031 = frm.lng1032
                                    Else
                                        frm.lng1031 = 0
                                    End If
                                    frm.lng1041 = frm.lng1042
                            End Select
                        Case 2
                            Select Case frm.intKub
                                Case 0
                                    If frm.blnCopVer = True Then
                                        frm.lng1022 = frm.lng1020
                                    Else
                                        frm.lng1022 = 0
                                    End If
                                    If frm.blnCopSuu = True Then
                                        frm.lng1032 = frm.lng1030
                                    Else
                                        frm.lng1032 = 0
                                    End If
                                    frm.lng1042 = frm.lng1040
                                Case 1
                                    If frm.blnCopVer = True Then
                                        frm.lng1022 = frm.lng1021
                                    Else
                                        frm.lng1022 = 0
                                    End If
                                    If frm.blnCopSuu = True Then
                                        frm.lng1032 = frm.lng1031
                                    Else
                                        frm.lng1032 = 0
                                    End If
                                    frm.lng1042 = frm.lng1041
                                Case 2
                            End Select
                    End Select
                    ' Marks the form as changed, then calls Change_End with 0; its result does not
                    ' affect the return value.
                    frm.intChange = -1
                    If Change_End(frm, frm.intTool, frm.lngUID, 0) = True Then
                    End If
                Case 7
            End Select
            ' Recorded for both action 6 and action 7, so the next call compares against the newly
            ' chosen kind.
            frm.intKub = Code
        End If
        Return True

    End Function

    ''' <summary>
    ''' lngRow indexes FpSpread1 sheet 0, and -1 means no row is selected.
    ''' </summary>
    Public Function F100ProGet(ByRef frm As F100F, ByRef lngRow As Integer) As Boolean

        ' Column 3 holds the row's id. lngMID becomes -1 when there is no row, the index is past
        ' the last row, or the cell is empty.
        If lngRow = -1 Then
            frm.lngMID = -1
        ElseIf lngRow < frm.FpSpread1.Sheets(0).RowCount Then
            If frm.FpSpread1.Sheets(0).Cells(lngRow, 3).Value = Nothing Then
                frm.lngMID = -1
            Else
                frm.lngMID = frm.FpSpread1.Sheets(0).Cells(lngRow, 3).Value
            End If
        Else
            frm.lngMID = -1
        End If

        ' Both reloads read frm.lngMID, so it must be set before they run.
        Call F100Han(frm)
        Call F100Suu(frm)

        If lngRow = -1 Then
            frm.FpSpread2.Enabled = False
            frm.FpSpread3.Enabled = False
        ElseIf lngRow < frm.FpSpread1.Sheets(0).RowCount Then
            If frm.FpSpread1.Sheets(0).Cells(lngRow, 4).Value = Nothing Then
                frm.FpSpread2.Enabled = False
                frm.FpSpread3.Enabled = False
            ElseIf frm.FpSpread1.Sheets(0).Cells(lngRow, 4).Value = -1 Then
                frm.FpSpread2.Enabled = True
                frm.FpSpread3.Enabled = True
            Else
                frm.FpSpread2.Enabled = False
                frm.FpSpread3.Enabled = False
            End If
        Else
            frm.FpSpread2.Enabled = False
            frm.FpSpread3.Enabled = False
        End If

    End Function

    ''' <summary>
    ''' Rebuilds SpreadDT2, the data behind FpSpread2. Returns True on success, or False after
    ''' logging a query or copy error.
    ''' </summary>
    Public Function F100Han(ByRef frm As F100F) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim tmpRs() As ADODB.Recordset = New ADODB.Recordset(0) {}
        Dim strSQL As String
        Dim UCM01010 As Short
        Dim lngKT As Integer
        Dim lngCol As Integer
        Dim lngRow As Integer
        Dim lngMID As Integer
        Dim Code As Byte
        Dim dr As DataRow
        Dim col As FarPoint.Win.Spread.Column

        UCM01010 = frm.intTool
        lngKT = frm.lngUID

        ' Saves the active cell before clearing so the cursor can be put back after the reload.
        lngCol = frm.FpSpread2.Sheets(0).ActiveColumnIndex
        lngRow = frm.FpSpread2.Sheets(0).ActiveRowIndex

        frm.SpreadDT2.Clear()

        lngMID = frm.lngMID
        Code = frm.frmE900.ComboBox1.SelectedIndex

        ' Filters by the combo box kind, not by intKub, and by frm.lngMID, ordered by int001. When
        ' lngMID is -1 the query asks for int002 = -1.
        strSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & UCM01010 + 20 & " AND int000 = " & lngKT & " AND tin001 = " & Code & " AND int002 = " & lngMID & " ORDER BY int001"
        If rs.Open(My.Settings.ADODB_ConnectionClass, tmpRs(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
            Try
                If rs.MoveFirst(tmpRs(0)) = True Then
                    Do Until tmpRs(0).EOF
                        dr = frm.SpreadDT2.NewRow
                        ' Each column's DataField must name both a SpreadDT2 column and a
                        ' recordset field; otherwise the exception is logged and False is
                        ' returned.
                        For Each col In frm.FpSpread2.Sheets(0).Columns
                            dr.Item(col.DataField) = tmpRs(0).Fields(col.DataField).Value
                        Next
                        frm.SpreadDT2.Rows.Add(dr)
                        tmpRs(0).MoveNext()
                    Loop
                End If

            Catch ex As Exception
                Call Log(1, ex.Message, EventLogEntryType.Error)
                Return False

            Finally
                rs.Close(tmpRs(0))
            End Try
        Else
            Call Log(2, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' Appends one unbound row after the loaded rows and labels it "*". The failure paths above
        ' return before this row is added.
        frm.FpSpread2.Sheets(0).AddUnboundRows(frm.FpSpread2.Sheets(0).RowCount, 1)
        frm.FpSpread2.Sheets(0).SetRowLabel((frm.FpSpread2.Sheets(0).RowCount - 1), 0, "*")

        ' Restores the active cell only when the saved row is still in range. For example, saved
        ' row 5 with three loaded rows plus the extra row gives a count of 4, so the active cell
        ' is left where the reload put it.
        If lngRow < frm.FpSpread2.Sheets(0).RowCount Then
            frm.FpSpread2.Sheets(0).SetActiveCell(lngRow, lngCol)
        End If
        Return True
    End Function
End Module
