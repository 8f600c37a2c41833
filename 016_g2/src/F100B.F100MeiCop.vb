' Copies one or more detail records chosen in the grid of an F100F form, with their related rows,
' from the four tables t_0100 to t_0103 into new rows under a different tool number. F100MeiCop
' works out which grid rows are chosen, reads each row's detail number from column 3 into
' frm.lngMID and passes it to F100MeiCopSub, stopping at the first failure. F100MeiCopSub reads
' source rows keyed by tin000 = tool + 20, writes copies keyed by tool + My.Settings.Work_ID, and
' then calls F100MeiCopUpd. Each function returns False after the first logged failure and True
' otherwise, and the ADODB_Processing helper opens, saves and closes every recordset.
Imports ADODB

Partial Friend Module F100B
    Public Function F100MeiCop(ByRef frm As F100F) As Boolean
        ' The tool number is passed on unchanged; F100MeiCopSub adds 20 to it to find the source
        ' rows.
        Dim intTool As Short = frm.intTool     'ツール (0:見積,1〜10:工事,11:済見積,21〜30:済工事)
        Dim lngUID As Integer = frm.lngUID      'UID
        Dim col As Integer
        Dim row As Integer
        ' When nothing is selected in the combo box, SelectedIndex is -1 and CByte raises an
        ' OverflowException before any copying starts.
        Dim bytKub As Byte = CByte(frm.frmE900.ComboBox1.SelectedIndex) '区分
        Dim c_FarPoint As FarPoint.Win.Spread.FpSpread

        PBar(-1, 3, "コピー 実行中")
        PBar(4, 0, "") '集計プログレスバー消去
        PBar(4, 0, "") '主キープログレスバー消去
        c_FarPoint = frm.FpSpread1
        '0行目("見出し行")はコピー対象外
        '選択範囲対応
        row = c_FarPoint.Sheets(0).ActiveRowIndex
        col = c_FarPoint.Sheets(0).ActiveColumnIndex

        ' In ExtendedSelect mode the user may pick several ranges, and each range is handled in
        ' turn; in any other mode only the active cell's row is used.
        If c_FarPoint.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then
            Dim c1 As FarPoint.Win.Spread.Model.CellRange
            For Each c1 In c_FarPoint.Sheets(0).GetSelections()
                ' The last grid row (RowCount - 1) is never copied. Only c1.Row, the top row of
                ' each range, is read, so a range that spans several rows yields one detail
                ' number.
                If c1.Row < c_FarPoint.Sheets(0).RowCount - 1 Then
                    ' An empty cell in column 3 comes back as Nothing, and CInt turns it into 0,
                    ' so the check below refuses it.
                    frm.lngMID = CInt(c_FarPoint.Sheets(0).GetValue(c1.Row, 3))

                    ' Detail numbers from 0 to 99 are refused with a beep and a message, and the
                    ' loop goes on to the next range. For example, 150 is copied and 42 is
                    ' refused.
                    If frm.lngMID > 99 Then '仮にlngMID =100〜をチェック対象とする
                        If F100MeiCopSub(frm, intTool, lngUID, bytKub, frm.lngMID) = True Then
                        Else
                            ' The first failed copy ends the function with False, so the ranges
                            ' after it are not processed and the progress-bar clearing at the end
                            ' is skipped.
                            F100MeiCop = False
                            Exit Function
                        End If
                    Else
                        Beep()
                        MessageBox.Show("コピーできない明細が選択されています。" & vbCr & "実行できません。", "確認",
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Next
        Else
            ' This single-row path applies the same last-row rule and the same rule of 100 and
            ' above as the range loop.
            If row < c_FarPoint.Sheets(0).RowCount - 1 Then
                frm.lngMID = CInt(c_FarPoint.Sheets(0).GetValue(row, 3))
                If frm.lngMID > 99 Then '仮にlngMID =100〜をチェック対象とする
                    If F100MeiCopSub(frm, intTool, lngUID, bytKub, frm.lngMID) = True Then
                    Else
                        F100MeiCop = False
                        Exit Function
                    End If
                Else
                    Beep()
                    MessageBox.Show("コピーできない明細が選択されています。" & vbCr & "実行できません。", "確認",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
        ' This point is reached only when no copy failed. Refused rows do not change the result,
        ' so the function returns True even if every chosen row was refused.
        PBar(4, 0, "") '集計プログレスバー消去
        PBar(1, 0, "") '進捗状況
        Return True
    End Function

    ''' <summary>
    ''' Copies in a fixed order: the t_0100 header row, then the t_0101 row, then every t_0102 row,
    ''' then every t_0103 row, and finally runs F100MeiCopUpd. Every query filters on int000 =
    ''' lngUID, and the three child tables also filter on tin001 = bytKub. Within this method, a
    ''' failure returns False and leaves in place any rows already saved by earlier steps.
    ''' </summary>
    Public Function F100MeiCopSub(ByRef frm As F100F, ByRef intTool As Short, ByRef lngUID As Integer,
                                  ByRef bytKub As Byte, ByRef lng001 As Integer) As Boolean
        ' rsAy(0) is the t_0100 write target and rsAy(1) the t_0100 source. rsAy(2) and rsAy(3)
        ' are the write target and source for each child table in turn, reopened for every table.
        Dim rs As New ADODB_Processing.Recordset
        Dim rsAy(3) As ADODB.Recordset
        Dim rsTbl As ADODB.Field
        Dim strSql As String
        Dim ErrEx1 As Exception
        Dim ErrEx2 As Exception
        Dim ErrEx3 As Exception
        Dim ErrEx8 As Exception
        Dim ErrEx_1 As Exception
        Dim ErrEx_2 As Exception
        Dim ErrEx_3 As Exception
        Dim ErrEx_4 As Exception

        ' The whole t_0100 table is opened with a dynamic, optimistic cursor only so that new rows
        ' can be added through it; the rows to copy are read separately.
        strSql = SQL_SELECT_FROM("t_0100")
        If rs.Open(My.Settings.ADODB_ConnectionClass, rsAy(0), strSql, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
            Dim sql() As String
            Try
                ReDim sql(6)
                sql(0) = SQL_SELECT_FROM("t_0100")
                sql(1) = " WHERE tin000 = "
                ' Worked example: with intTool = 3 the source rows are those with tin000 = 23, and
                ' the copies are written with tin000 = 3 + Work_ID.
                sql(2) = CStr(intTool + 20)
                sql(3) = " AND int000 = "
                sql(4) = CStr(lngUID)
                sql(5) = " AND int001 = "
                sql(6) = CStr(lng001)
                strSql = String.Concat(sql)
                If rs.Open(My.Settings.ADODB_ConnectionClass, rsAy(1), strSql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                    Try

                        ' When no header row matches, the whole body is skipped: no child table is
                        ' touched, F100MeiCopUpd is not called, and the method still returns True.
                        If Not rsAy(1).BOF And Not rsAy(1).EOF Then
                            If rs.AddNew(rsAy(0)) = True Then
                                ' Fields are matched by name, so the target recordset must have a
                                ' column for every source column. Only the first matching header
                                ' row is copied, because there is no MoveNext here.
                                For Each rsTbl In rsAy(1).Fields
                                    rsAy(0).Fields(rsTbl.Name).Value = rsAy(1).Fields(rsTbl.Name).Value
                                Next
                                ' The key is rewritten after the field-by-field copy, which
                                ' overwrote it with the source value. The copy therefore lands
                                ' under the new tool number while int000 and int001 keep their
                                ' source values.
                                rsAy(0).Fields("tin000").Value = intTool + My.Settings.Work_ID
                                If rs.Update(rsAy(0)) = True Then
                                Else
                                    GlobB.Log(1, rs.Exception, EventLogEntryType.Warning)
                                    ' CancelUpdate discards the pending new row before returning.
                                    ' The enclosing Finally blocks still close rsAy(1) and
                                    ' rsAy(0).
                                    rs.CancelUpdate(rsAy(0))
                                    Return False
                                End If
                            Else
                                GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            strSql = SQL_SELECT_FROM("t_0101")
                            ' rsAy(2) is reused for t_0101, t_0102 and t_0103. Each Finally closes
                            ' it before the next table reopens it, so the order of these blocks
                            ' must stay as it is.
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rsAy(2), strSql, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    ReDim sql(8)
                                    sql(0) = SQL_SELECT_FROM("t_0101")
                                    sql(1) = " WHERE tin000 = "
                                    sql(2) = CStr(intTool + 20)
                                    sql(3) = " AND int000 = "
                                    sql(4) = CStr(lngUID)
                                    ' Unlike the header query, the child-table queries also
                                    ' restrict rows to the class picked in the combo box (bytKub).
                                    sql(5) = " AND tin001 = "
                                    sql(6) = CStr(bytKub)
                                    sql(7) = " AND int001 = "
                                    sql(8) = CStr(lng001)
                                    strSql = String.Concat(sql)
                                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsAy(3), strSql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                                        Try
                                            ' When no t_0101 row matches, nothing is written for
                                            ' that table and the copy goes on to t_0102 without
                                            ' failing.
                                            If Not rsAy(3).BOF And Not rsAy(3).EOF Then
                                                If rs.AddNew(rsAy(2)) = True Then
                                                    For Each rsTbl In rsAy(3).Fields
                                                        rsAy(2).Fields(rsTbl.Name).Value = rsAy(3).Fields(rsTbl.Name).Value
                                                    Next
                                                    rsAy(2).Fields("tin000").Value = intTool + My.Settings.Work_ID
                                                    If rs.Update(rsAy(2)) = True Then
                                                    Else
                                                        GlobB.Log(3, rs.Exception, EventLogEntryType.Warning)
                                                        rs.CancelUpdate(rsAy(2))
                                                        Return False
                                                    End If
                                                Else
                                                    GlobB.Log(4, rs.Exception, EventLogEntryType.Warning)
                                                    Return False
                                                End If
                                            End If
                                        Catch ErrEx1
                                            GlobB.Log(5, ErrEx1.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rs.Close(rsAy(3))
                                        End Try
                                    Else
                                        GlobB.Log(6, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                Catch ErrEx2
                                    GlobB.Log(7, ErrEx2.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rs.Close(rsAy(2))
                                End Try
                            Else
                                GlobB.Log(8, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            strSql = SQL_SELECT_FROM("t_0102")
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rsAy(2), strSql, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    ReDim sql(8)
                                    sql(0) = SQL_SELECT_FROM("t_0102")
                                    sql(1) = " WHERE tin000 = "
                                    sql(2) = CStr(intTool + 20)
                                    sql(3) = " AND int000 = "
                                    sql(4) = CStr(lngUID)
                                    sql(5) = " AND tin001 = "
                                    sql(6) = CStr(bytKub)
                                    ' t_0102 rows are linked to the detail through int002, not
                                    ' int001, so every row whose int002 equals the detail number
                                    ' is copied.
                                    sql(7) = " AND int002 = "
                                    sql(8) = CStr(lng001) '構成明細行番号
                                    strSql = String.Concat(sql)
                                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsAy(3), strSql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                                        Try
                                            ' The loop runs only when MoveFirst reports True. Each
                                            ' matching row becomes one new row with the same
                                            ' rewritten tin000.
                                            If rs.MoveFirst(rsAy(3)) = True Then
                                                While rsAy(3).EOF = False
                                                    If rs.AddNew(rsAy(2)) = True Then
                                                        For Each rsTbl In rsAy(3).Fields
                                                            rsAy(2).Fields(rsTbl.Name).Value = rsAy(3).Fields(rsTbl.Name).Value
                                                        Next
                                                        rsAy(2).Fields("tin000").Value = intTool + My.Settings.Work_ID
                                                        If rs.Update(rsAy(2)) = True Then
                                                        Else
                                                            GlobB.Log(9, rs.Exception, EventLogEntryType.Warning)
                                                            rs.CancelUpdate(rsAy(2))
                                                            Return False
                                                        End If
                                                    Else
                                                        GlobB.Log(10, rs.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                    ' Advancing after each save is what ends the loop;
                                                    ' without it the same source row would be added
                                                    ' again and again.
                                                    rsAy(3).MoveNext()
                                                End While
                                            End If
                                        Catch ErrEx3
                                            GlobB.Log(11, ErrEx3.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rs.Close(rsAy(3))
                                        End Try
                                    Else
                                        GlobB.Log(12, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                Catch ErrEx8
                                    GlobB.Log(13, ErrEx8.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rs.Close(rsAy(2))
                                End Try
                            Else
                                GlobB.Log(14, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                            ' t_0103 is copied the same way as t_0102, selecting child rows by
                            ' int002 equal to the detail number.
                            strSql = SQL_SELECT_FROM("t_0103")
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rsAy(2), strSql, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) = True Then
                                Try
                                    ReDim sql(8)
                                    sql(0) = SQL_SELECT_FROM("t_0103")
                                    sql(1) = " WHERE tin000 = "
                                    sql(2) = CStr(intTool + 20)
                                    sql(3) = " AND int000 = "
                                    sql(4) = CStr(lngUID)
                                    sql(5) = " AND tin001 = "
                                    sql(6) = CStr(bytKub)
                                    sql(7) = " AND int002 = "
                                    sql(8) = CStr(lng001) '構成明細行番号は親ItemMID
                                    strSql = String.Concat(sql)
                                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsAy(3), strSql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) = True Then
                                        Try
                                            If rs.MoveFirst(rsAy(3)) = True Then
                                                While rsAy(3).EOF = False
                                                    If rs.AddNew(rsAy(2)) = True Then
                                                        For Each rsTbl In rsAy(3).Fields
                                                            rsAy(2).Fields(rsTbl.Name).Value = rsAy(3).Fields(rsTbl.Name).Value
                                                        Next
                                                        rsAy(2).Fields("tin000").Value = intTool + My.Settings.Work_ID
                                                        If rs.Update(rsAy(2)) = True Then
                                                        Else
                                                            ' Log codes 1 to 24 are each used at exactly one
                                                            ' failure point, so the code in the event log shows
                                                            ' which table and which step failed.
                                                            GlobB.Log(15, rs.Exception, EventLogEntryType.Warning)
                                                            rs.CancelUpdate(rsAy(2))
                                                            Return False
                                                        End If
                                                    Else
                                                        GlobB.Log(16, rs.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                    rsAy(3).MoveNext()
                                                End While
                                            End If
                                        Catch ErrEx_1
                                            GlobB.Log(17, ErrEx_1.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rs.Close(rsAy(3))
                                        End Try
                                    Else
                                        GlobB.Log(18, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                Catch ErrEx_2
                                    GlobB.Log(19, ErrEx_2.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rs.Close(rsAy(2))
                                End Try
                            Else
                                GlobB.Log(20, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                            ' F100MeiCopUpd runs only after all four tables have been copied and
                            ' gets the same arguments. If it returns False, this method returns
                            ' False too.
                            If F100MeiCopUpd(frm, intTool, lngUID, bytKub, lng001) = False Then
                                Return False
                            End If
                        End If
                    Catch ErrEx_3
                        GlobB.Log(21, ErrEx_3.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' The header source stays open until the child copies and F100MeiCopUpd
                        ' have finished, and it is closed on every exit path from the inner Try.
                        rs.Close(rsAy(1))
                    End Try
                Else
                    GlobB.Log(22, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            Catch ErrEx_4
                GlobB.Log(23, ErrEx_4.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' The outermost Finally closes the t_0100 write target on every path taken after
                ' it opened, including each Return False inside the nested blocks.
                rs.Close(rsAy(0))
            End Try
        Else
            GlobB.Log(24, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' This line is also reached when the header row was not found, so True means "no failure",
        ' not "a record was copied".
        Return True
    End Function

End Module
