' Copies the data kept for one slot of a record to another slot through ADODB recordsets. O000Upd
' inserts copies of the matching t_1011 row and of every matching t_1012 and t_1013 row.
' O000UpdKey overwrites an existing t_1010 row with the source row and then with values from the
' form's controls. Both methods find the source by tin000 = frm.intTool + bytFromID and int000 =
' frm.lngUID. The target key is frm.intTool + bytToID with the same int000, or, when the int000
' argument is not -1, tin000 + bytToID with that int000. Each method logs a numbered entry and
' returns False at the first failed open, insert or update, and returns True only when every step
' succeeded.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports g2.GlobB
Imports g2.GlobC
Imports g2.GlobE
Imports g2.GlobJ
Imports g2.O000B
Imports g2.O000BC
Imports g2.O000BJ
Imports g2.ADODB_Processing

Partial Module O000B
    ''' <summary>
    ''' Worked key: with frm.intTool = 10, bytFromID = 1 and bytToID = 2, rows with tin000 = 11 are
    ''' copied to tin000 = 12 under the same int000. Passing tin000 = 20 and int000 = 500 writes
    ''' tin000 = 22 and int000 = 500 instead. When int000 keeps its -1 default, tin000 is unused; as
    ''' Nothing for a Byte, it is 0.
    ''' </summary>
    Public Function O000Upd(ByRef frm As O000F, ByRef bytFromID As Byte, ByRef bytToID As Byte, Optional ByRef tin000 As Byte = Nothing, Optional ByRef int000 As Int32 = -1) As Boolean
        ' Index 0 holds the writable target recordset used for AddNew, and index 1 holds the
        ' forward-only, read-only source rows; each is closed in the Finally of its own Try.
        Dim rsT(1) As ADODB.Recordset
        Dim rs As New Recordset
        Dim intYy As Short
        Dim fld As ADODB.Field
        Dim strUnion As String

        ' The target is opened over the whole table with a dynamic, optimistic cursor so that new
        ' rows can be appended through it.
        strUnion = SQL_SELECT_FROM("t_1011")
        If Not rs.Open(My.Settings.ADODB_ConnectionClass, rsT(0), strUnion, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Log(6, rs.Exception, EventLogEntryType.Warning)
            Return False
        Else
            Try
                ' CShort raises OverflowException if the sum exceeds 32767; here that is caught
                ' below and logged with code 5.
                strUnion = SQL_SELECT_FROM("t_1011") & " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                                                   " AND int000 = " & frm.lngUID

                If Not rs.Open(My.Settings.ADODB_ConnectionClass, rsT(1), strUnion, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Log(4, rs.Exception, EventLogEntryType.Warning)
                    Return False
                Else
                    Try
                        ' The main record is added only when the source slot has a t_1011
                        ' row. Otherwise this step adds nothing and the detail tables are still
                        ' copied.
                        If Not rsT(1).BOF And Not rsT(1).EOF Then
                            If rs.AddNew(rsT(0)) Then
                                ' Every source column is copied by name, so the target must have a
                                ' column of each name; the key columns are then replaced below.
                                For Each fld In rsT(1).Fields
                                    rsT(0).Fields(fld.Name).Value = rsT(1).Fields(fld.Name).Value
                                Next

                                If int000 <> -1 Then
                                    rsT(0).Fields("tin000").Value = tin000 + bytToID
                                    rsT(0).Fields("int000").Value = int000
                                Else
                                    rsT(0).Fields("tin000").Value = frm.intTool + bytToID
                                End If

                                ' On a failed Update the pending new row is cancelled before
                                ' returning, so the recordset is not left holding an unsaved edit
                                ' when the Finally closes it.
                                If Not rs.Update(rsT(0)) Then
                                    Log(1, rs.Exception, EventLogEntryType.Warning)
                                    rs.CancelUpdate(rsT(0))
                                    ' Rows already written before a failure are not removed by
                                    ' this method, so a False result can leave part of the copy in
                                    ' place.
                                    Return False
                                End If
                            Else
                                Log(2, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                    Catch ex As Exception
                        Log(3, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Return statements inside the Try blocks still pass through these Finally
                        ' blocks, so both recordsets are closed on every exit path.
                        rs.Close(rsT(1))
                    End Try
                End If
            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(rsT(0))
            End Try
        End If

        ' VB6.Format pads to four digits, giving t_1012 and then t_1013; the same open, copy and
        ' close sequence runs for each table, and a failure in the first table returns before the
        ' second is touched.
        For intYy = 1012 To 1013
            strUnion = SQL_SELECT_FROM("t_" & VB6.Format(intYy, "0000"))

            If Not rs.Open(My.Settings.ADODB_ConnectionClass, rsT(0), strUnion, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Log(12, rs.Exception, EventLogEntryType.Warning)
                Return False
            Else
                Try
                    ' ORDER BY int001 makes the copies get inserted in the int001 order of the
                    ' source rows.
                    strUnion = SQL_SELECT_FROM("t_" & VB6.Format(intYy, "0000")) & " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                                                                                 " AND int000 = " & frm.lngUID & _
                                                                                 " ORDER BY int001"

                    If Not rs.Open(My.Settings.ADODB_ConnectionClass, rsT(1), strUnion, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Log(10, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    Else
                        Try
                            ' Rows are copied only when MoveFirst returns True; otherwise nothing
                            ' is inserted for this table and the loop goes on to the next one.
                            If rs.MoveFirst(rsT(1)) Then
                                Do While Not rsT(1).EOF
                                    If rs.AddNew(rsT(0)) Then
                                        For Each fld In rsT(1).Fields
                                            rsT(0).Fields(fld.Name).Value = rsT(1).Fields(fld.Name).Value
                                        Next

                                        If int000 <> -1 Then
                                            rsT(0).Fields("tin000").Value = tin000 + bytToID
                                            rsT(0).Fields("int000").Value = int000
                                        Else
                                            rsT(0).Fields("tin000").Value = frm.intTool + bytToID
                                        End If

                                        If Not rs.Update(rsT(0)) Then
                                            Log(7, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(rsT(0))
                                            Return False
                                        End If
                                    Else
                                        Log(8, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    ' Advancing after each insert is what lets the loop reach EOF;
                                    ' without it the same source row would be inserted repeatedly.
                                    rsT(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Log(9, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rsT(1))
                        End Try
                    End If
                Catch ex As Exception
                    Log(11, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rsT(0))
                End Try
            End If
        Next

        ' Reaching here means the main row, when one existed, and every detail row were inserted.
        Return True
    End Function

    ''' <summary>
    ''' Unlike O000Upd, this changes a t_1010 row that must already exist at the target key instead
    ''' of adding one.
    ''' </summary>
    Public Function O000UpdKey(ByRef frm As O000F, ByRef bytFromID As Byte, ByRef bytToID As Byte, Optional ByRef tin000 As Byte = Nothing, Optional ByRef int000 As Int32 = -1) As Boolean
        Dim rsT(1) As ADODB.Recordset
        Dim fld As ADODB.Field
        Dim strUnion As String
        Dim rs As New Recordset

        ' The target query uses the same key rule as O000Upd. CByte raises OverflowException when
        ' tin000 + bytToID exceeds 255; this line is outside any Try, so the exception reaches the
        ' caller.
        If int000 <> -1 Then strUnion = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & CByte(tin000 + bytToID) & _
                                                             " AND int000 = " & int000 _
                           Else strUnion = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & CShort(frm.intTool + bytToID) & _
                                                             " AND int000 = " & frm.lngUID

        If Not rs.Open(My.Settings.ADODB_ConnectionClass, rsT(0), strUnion, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Log(6, rs.Exception, EventLogEntryType.Warning)
            Return False
        Else
            Try
                ' A missing target row makes the method return False without a log entry; the
                ' source query is built only when the target exists.
                If Not rsT(0).BOF And Not rsT(0).EOF Then
                    strUnion = SQL_SELECT_FROM("t_1010") & " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                                                       " AND int000 = " & frm.lngUID

                    If Not rs.Open(My.Settings.ADODB_ConnectionClass, rsT(1), strUnion, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Log(4, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    Else
                        Try
                            If Not rsT(1).BOF And Not rsT(1).EOF Then
                                For Each fld In rsT(1).Fields
                                    rsT(0).Fields(fld.Name).Value = rsT(1).Fields(fld.Name).Value
                                Next

                                If int000 <> -1 Then
                                    rsT(0).Fields("tin000").Value = tin000 + bytToID
                                    rsT(0).Fields("int000").Value = int000
                                Else
                                    rsT(0).Fields("tin000").Value = frm.intTool + bytToID
                                End If
                                ' These assignments run after the column copy, so the target keeps
                                ' the source's other columns but takes these from the form's
                                ' controls and tags, replacing the copied values.
                                rsT(0).Fields("sin000").Value = frm.ImText(10).Tag
                                rsT(0).Fields("vch000").Value = frm.ImText(10).Text
                                rsT(0).Fields("sin001").Value = frm.ImText(11).Tag
                                rsT(0).Fields("vch010").Value = frm.ImText(0).Text
                                rsT(0).Fields("vch011").Value = frm.ImText(1).Text
                                rsT(0).Fields("tex010").Value = frm.ImText(2).Text
                                rsT(0).Fields("tex011").Value = frm.Label9.Tag
                                rsT(0).Fields("vch012").Value = frm.ImText(3).Text
                                ' In VB6 Format, mm between date parts means month, so the date is
                                ' stored as a four-digit year, two-digit month and two-digit day
                                ' separated by slashes.
                                rsT(0).Fields("dat010").Value = VB6.Format(frm._ImDate_0.Value, "yyyy/mm/dd")

                                If Not rs.Update(rsT(0)) Then
                                    Log(1, rs.Exception, EventLogEntryType.Warning)
                                    rs.CancelUpdate(rsT(0))
                                    Return False
                                End If
                            Else
                                ' A missing source row is logged with code 2, the same code
                                ' O000Upd uses for a failed AddNew.
                                Log(2, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        Catch ex As Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rsT(1))
                        End Try
                    End If
                Else
                    Return False
                End If
            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(rsT(0))
            End Try
        End If

        Return True
    End Function

End Module
