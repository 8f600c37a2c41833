' Copies rows of the tables t_0011 to t_0013 from one key to another. E000MeiSub duplicates rows
' within each table under a new key. E000MeiUpd copies chosen columns from those tables into the
' matching t_1011 to t_1013 tables. Both routines follow the same steps for each table: delete the
' rows already under the destination key, open the destination table for adding, read the source
' rows forward-only, then add and save one destination row per source row. A failed step is logged
' and the work moves on, so an error in one table or row does not stop the others.
Imports Microsoft.VisualBasic.Compatibility

Partial Module E000B

    ''' <summary>
    ''' Copies every column of each matching source row in tables 11 to 13, then rewrites the three
    ''' key columns. The source key is (intTool + Work_ID, lngPID, lngMID) and the destination key
    ''' is (intTool + 10, lngUID, lngNID).
    ''' </summary>
    Public Sub E000MeiSub(ByRef frm As E000F, ByRef intTool As Short, ByRef lngPID As Integer, ByRef lngUID As Integer, ByRef lngMID As Integer, ByRef lngNID As Integer)

        Dim cmd As New ADODB_Processing.Command
        Dim rec As New ADODB_Processing.Recordset
        ' Only slot 2 (the destination table) and slot 3 (the filtered source rows) are used. Both
        ' are reopened for each table.
        Dim recTarget() As ADODB.Recordset = New ADODB.Recordset(4) {}
        Dim strSQL As String

        ' VB6.Format pads the counter, so 11 becomes "0011" and the table names run from t_0011 to
        ' t_0013.
        For intI As Short = 11 To 13

            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' The addition binds tighter than &, so intTool = 3 writes "tin000 = 13". Clearing the
            ' destination key first stops a repeated copy from doubling the rows. The delete runs
            ' even when the source later proves empty or cannot be opened.
            cmd.CommandText = "DELETE FROM t_" & VB6.Format(intI, "0000") & " WHERE tin000 = " & intTool + 10 & " AND int000 = " & lngUID & " AND int001 = " & lngNID
            If Not cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                Log(1, cmd.Exception, EventLogEntryType.Warning)
            End If

            ' The destination is opened on the whole table with a dynamic, optimistic cursor only
            ' so that AddNew and Update can write to it.
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
            If Not rec.Open(My.Settings.ADODB_ConnectionClass, recTarget(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Log(7, rec.Exception, EventLogEntryType.Warning)
            Else

                Try

                    ' The source is filtered to the key being copied. It is read once from start
                    ' to end, so a forward-only, read-only cursor is enough.
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000")) & " WHERE tin000 = " & intTool + My.Settings.Work_ID & " AND int000 = " & lngPID & " AND int001 = " & lngMID
                    If Not rec.Open(My.Settings.ADODB_ConnectionClass, recTarget(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Log(5, rec.Exception, EventLogEntryType.Warning)
                    Else

                        Try

                            ' The loop runs only when MoveFirst reports success. Otherwise no rows
                            ' are added for this table.
                            If rec.MoveFirst(recTarget(3)) Then
                                Do While Not recTarget(3).EOF
                                    If rec.AddNew(recTarget(2)) Then

                                        ' Columns are matched by name. Because source and
                                        ' destination are the same table, every source column
                                        ' exists in the new row.
                                        For Each Fld As ADODB.Field In recTarget(3).Fields
                                            recTarget(2).Fields(Fld.Name).Value = recTarget(3).Fields(Fld.Name).Value
                                        Next

                                        ' These three assignments overwrite the copied key so the
                                        ' new row belongs to the destination key and not to the
                                        ' source.
                                        recTarget(2).Fields("tin000").Value = intTool + 10
                                        recTarget(2).Fields("int000").Value = lngUID
                                        recTarget(2).Fields("int001").Value = lngNID

                                        If rec.Update(recTarget(2)) Then
                                        Else
                                            Log(2, rec.Exception, EventLogEntryType.Warning)
                                            ' Cancelling discards the failed pending row so the
                                            ' next AddNew starts from a clean buffer.
                                            rec.CancelUpdate(recTarget(2))
                                        End If
                                    Else
                                        Log(3, rec.Exception, EventLogEntryType.Warning)
                                    End If

                                    ' The cursor advances even after an AddNew or Update failure,
                                    ' so one bad row skips only itself.
                                    recTarget(3).MoveNext()
                                Loop
                            End If

                        Catch ex As Exception

                            Log(4, ex.Message, EventLogEntryType.Error)

                        Finally

                            ' The source is closed here whether the loop finished or threw. Any
                            ' exception is logged and the next table is still processed.
                            rec.Close(recTarget(3))

                        End Try

                    End If

                Catch ex As Exception

                    Log(6, ex.Message, EventLogEntryType.Error)

                Finally

                    ' The destination is closed before the next table reuses slot 2.
                    rec.Close(recTarget(2))

                End Try

            End If

        Next intI

        ' E000GetDat runs once, after all three tables have been processed, whatever the outcome
        ' of each.
        E000GetDat(frm, 0, 10)

    End Sub

    ''' <summary>
    ''' Copies selected columns of rows keyed by (intTool + bytFromID, lngUID, lngMID) in t_0011 to
    ''' t_0013 into t_1011 to t_1013. Each new row is stored under (byt000, lng000).
    ''' </summary>
    Public Sub E000MeiUpd(ByRef frm As E000F, ByRef bytFromID As Byte, ByRef intTool As Short, ByRef lngUID As Integer, ByRef lngMID As Integer, ByRef byt000 As Byte, ByRef lng000 As Integer)

        Dim cmd As New ADODB_Processing.Command
        Dim rec As New ADODB_Processing.Recordset
        Dim recTarget() As ADODB.Recordset = New ADODB.Recordset(4) {}
        Dim strSQL As String

        For intI As Integer = 11 To 13

            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' Adding 1000 before formatting names the destination tables, so 11 gives t_1011. Only
            ' the two-column key (byt000, lng000) is cleared.
            cmd.CommandText = "DELETE FROM t_" & VB6.Format(intI + 1000, "0000") & " WHERE tin000 = " & byt000 & " AND int000 = " & lng000
            If Not cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                Log(1, cmd.Exception, EventLogEntryType.Warning)
            End If

            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI + 1000, "0000"))
            If Not rec.Open(My.Settings.ADODB_ConnectionClass, recTarget(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Log(7, rec.Exception, EventLogEntryType.Warning)
            Else

                Try

                    ' The source keeps the unshifted table number (t_0011 to t_0013). Its key adds
                    ' bytFromID to intTool, so intTool = 2 and bytFromID = 10 select tin000 = 12.
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000")) & " WHERE tin000 = " & intTool + bytFromID & " AND int000 = " & lngUID & " AND int001 = " & lngMID
                    If Not rec.Open(My.Settings.ADODB_ConnectionClass, recTarget(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Log(5, rec.Exception, EventLogEntryType.Warning)
                    Else

                        Try
                            If rec.MoveFirst(recTarget(3)) Then
                                Do While Not recTarget(3).EOF
                                    If rec.AddNew(recTarget(2)) Then

                                        ' Every destination row gets the new two-column key. The
                                        ' remaining columns depend on which table is being filled.
                                        recTarget(2).Fields("tin000").Value = byt000
                                        recTarget(2).Fields("int000").Value = lng000

                                        Select Case intI
                                            Case 11
                                                recTarget(2).Fields("sin010").Value = recTarget(3).Fields("sin010").Value
                                                recTarget(2).Fields("ima010").Value = recTarget(3).Fields("ima010").Value
                                            Case 12
                                                ' The source's int002 moves into the destination's
                                                ' int001, shifting it down one position. int005 is
                                                ' stored as database null rather than copied.
                                                recTarget(2).Fields("int001").Value = recTarget(3).Fields("int002").Value
                                                recTarget(2).Fields("int005").Value = DBNull.Value
                                                recTarget(2).Fields("sin000").Value = recTarget(3).Fields("sin000").Value
                                                recTarget(2).Fields("tin010").Value = recTarget(3).Fields("tin010").Value
                                                recTarget(2).Fields("int010").Value = recTarget(3).Fields("int010").Value
                                                recTarget(2).Fields("int011").Value = recTarget(3).Fields("int011").Value
                                                recTarget(2).Fields("int012").Value = recTarget(3).Fields("int012").Value
                                                recTarget(2).Fields("int013").Value = recTarget(3).Fields("int013").Value
                                                recTarget(2).Fields("vch010").Value = recTarget(3).Fields("vch010").Value
                                                recTarget(2).Fields("sin010").Value = recTarget(3).Fields("sin010").Value
                                                recTarget(2).Fields("sin011").Value = recTarget(3).Fields("sin011").Value
                                                recTarget(2).Fields("tin020").Value = recTarget(3).Fields("tin020").Value
                                                recTarget(2).Fields("sin020").Value = recTarget(3).Fields("sin020").Value
                                                recTarget(2).Fields("sin021").Value = recTarget(3).Fields("sin021").Value
                                                recTarget(2).Fields("vch022").Value = recTarget(3).Fields("vch022").Value
                                                recTarget(2).Fields("sin023").Value = recTarget(3).Fields("sin023").Value
                                                recTarget(2).Fields("int020").Value = recTarget(3).Fields("int020").Value
                                                recTarget(2).Fields("int021").Value = recTarget(3).Fields("int021").Value
                                                recTarget(2).Fields("int022").Value = recTarget(3).Fields("int022").Value
                                                recTarget(2).Fields("int023").Value = recTarget(3).Fields("int023").Value
                                            Case 13
                                                ' Table 13 shifts int002 and int003 down by one
                                                ' position into int001 and int002. int010 keeps its
                                                ' name.
                                                recTarget(2).Fields("int001").Value = recTarget(3).Fields("int002").Value
                                                recTarget(2).Fields("int002").Value = recTarget(3).Fields("int003").Value
                                                recTarget(2).Fields("int010").Value = recTarget(3).Fields("int010").Value
                                        End Select

                                        If rec.Update(recTarget(2)) Then
                                        Else
                                            ' The failed pending row is cancelled so the next
                                            ' AddNew is not blocked.
                                            Log(2, rec.Exception, EventLogEntryType.Warning)
                                            rec.CancelUpdate(recTarget(2))
                                        End If
                                    Else
                                        Log(3, rec.Exception, EventLogEntryType.Warning)
                                    End If
                                    recTarget(3).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Log(4, ex.Message, EventLogEntryType.Error)
                        Finally
                            ' As in E000MeiSub, each recordset is closed in a Finally block so the
                            ' next table can reopen it. No refresh call follows the loop.
                            rec.Close(recTarget(3))
                        End Try

                    End If

                Catch ex As Exception
                    Log(6, ex.Message, EventLogEntryType.Error)
                Finally
                    rec.Close(recTarget(2))
                End Try

            End If

        Next intI

    End Sub

End Module
