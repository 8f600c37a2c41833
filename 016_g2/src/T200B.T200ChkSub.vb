' Makes sure a fixed set of tables in an Access database file each hold at least one row, adding a
' blank row to any table that turns out to be empty. T200ChkSub opens a connection to the file
' named by strMdb and passes the connection string to S000Ver; it goes on only if that returns
' True, and then picks a list of tables by intData. Each table is read through SQL_SELECT_FROM
' into a dynamic, optimistic recordset. An empty table gets AddNew followed by Update, and the
' recordset is closed in a Finally before the next table is opened. A failed open or an exception
' stops the run with False and marks the connection for closing, while a failed AddNew or Update
' is only logged as a warning and the run goes on.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Module T200B
	
    ''' <summary>
    ''' Returns True when the chosen group has been processed, and also when intData matches no
    ''' Case. Returns False when the file cannot be opened, S000Ver rejects it, a recordset cannot
    ''' be opened or an exception is raised. intData chooses the group: 0, 1, 1000, or 2 together
    ''' with any value from 2000 to 2060, which share one list. Both parameters are ByRef but
    ''' neither is assigned here. This function does not undo rows already added to earlier tables
    ''' when a later step fails.
    ''' </summary>
    Function T200ChkSub(ByRef intData As Short, ByRef strMdb As String) As Boolean
        ' db and rs report the success of Open, Close, AddNew, Update and CancelUpdate as a
        ' Boolean and expose an Exception member that is passed to Log, as their use below shows;
        ' the same rs object serves every table in turn.
        Dim db As New ADODB_Processing.Connection
        Dim rs As New ADODB_Processing.Recordset
        ' blnClose is the only signal read by the outer Finally. It is set to True just before
        ' each failing Return False inside the Try, and while it stays False the connection is not
        ' closed by this function.
        Dim blnClose As Boolean
        Dim strSQL As String
        Dim intI As Short
        ' fld(0) is the single slot handed to every Open, AddNew, Update, CancelUpdate and Close
        ' call on rs, and its BOF and EOF are read right after Open, so each Open has to leave
        ' that table's recordset in this slot.
        Dim fld(0) As ADODB.Recordset
        ' intRow holds a table number taken from the fixed list 40, 45, 50, 51, 55 and 60 in the
        ' loop further down.
        Dim intRow As Short
        blnClose = False

        ' The path in strMdb becomes the Data Source of an ACE OLE DB 12.0 connection string, and
        ' the password is read from My.Settings rather than passed in, so every file checked
        ' through this function is opened with that same password.
        db.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strMdb & ";Jet OLEDB:Database Password=" & My.Settings.database_password

        ' If the connection cannot be opened, the function logs 99 and returns False before
        ' entering the Try, so neither blnClose nor db.Close plays any part on that path.
        If db.Open(My.Settings.ADODB_ConnectionClass_Other) = True Then
            ' This Try wraps the whole check, so that an exception not handled per table still
            ' reaches the Catch below and the connection gets closed. Such exceptions include ones
            ' from S000Ver, SQL_SELECT_FROM or any rs.Open call, which all sit outside the inner
            ' Try blocks.
            Try
                ' S000Ver receives the full connection string, password included, together with
                ' the arguments 1 and 0. A False result ends the run with False and closes the
                ' connection, and this function writes no log entry for it.
                If S000Ver(1, 0, db.ConnectionString) = True Then
                    ' A value of intData matched by no Case skips every table and still reaches
                    ' Return True. For example, 3 or 1500 opens and verifies the file but touches
                    ' no table.
                    Select Case intData
                        ' Group 0 checks 32 tables in this order: t_0000, t_0009, t_0010 to
                        ' t_0013, t_0020, t_0030 to t_0038, t_0040, t_0045, t_0050, t_0051,
                        ' t_0055, t_0060, t_0100 to t_0105, t_0200 to t_0202 and t_0205.
                        Case 0
                            ' SQL_SELECT_FROM turns the table name into the query text given to
                            ' Open; here the name is written out in full, while the loops below
                            ' build it from a number.
                            strSQL = SQL_SELECT_FROM("t_0000")
                            ' A dynamic cursor with optimistic locking lets ADO add and save a row
                            ' through this recordset; with a read-only lock type the AddNew and
                            ' Update steps below could not succeed.
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    ' When a recordset has rows, neither BOF nor EOF is set, so
                                    ' the empty Then branch leaves a filled table alone. ADO sets
                                    ' both flags on an empty recordset, and only then does the
                                    ' Else branch add a row.
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        ' AddNew followed at once by Update stores a row with no
                                        ' field assigned, so each column gets whatever the table
                                        ' supplies by default; a table that demands a value in
                                        ' some column makes Update return False.
                                        If rs.AddNew(fld(0)) = True Then
                                            ' The empty Then branch means a successful save needs
                                            ' no further step before the Finally closes the
                                            ' recordset.
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                ' A failed Update is only a warning: it is logged as
                                                ' 1, the pending new row is cancelled before the
                                                ' Finally closes the recordset, and the run moves
                                                ' on, so the function can still return True.
                                                Log(1, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            ' A failed AddNew is logged as 2 and the run
                                            ' continues; no CancelUpdate is called on this path.
                                            Log(2, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' Any exception while testing or seeding t_0000 counts as an
                                    ' error, not a warning. The message is logged, blnClose is set
                                    ' so the outer Finally closes the connection, and False is
                                    ' returned, skipping every later table.
                                    Log(3, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    ' This Finally runs on every path, including the Return False
                                    ' in the Catch, and it runs before the outer Finally, so the
                                    ' recordset is closed before the connection is.
                                    rs.Close(fld(0))
                                End Try
                            Else
                                ' A failed Open, unlike a failed AddNew or Update, ends the run.
                                ' It is logged as a warning, the connection is marked for closing
                                ' and False is returned.
                                Log(4, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If

                            ' t_0009 repeats the t_0000 steps with log numbers 5 to 8. Every Log
                            ' call in this function passes its own number, from 1 to 99 with no
                            ' repeats.
                            strSQL = SQL_SELECT_FROM("t_0009")
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    ' A t_0009 that already has a row is left untouched; an empty
                                    ' one receives one blank row.
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(5, rs.Exception, EventLogEntryType.Warning)
                                                ' The cancelled row is not kept, and t_0009 stays
                                                ' empty until a later run succeeds.
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(6, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' An exception here logs 7 and returns False, so none of the
                                    ' tables from t_0010 onward are checked in this run.
                                    Log(7, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                ' Failing to open t_0009 logs 8 and stops the run, even though
                                ' t_0000 may already have been seeded.
                                Log(8, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If

                            ' VB6.Format pads the counter to four digits, so 10 becomes 0010 and
                            ' the table name t_0010; the loop runs to t_0013.
                            For intI = 10 To 13
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                ' Each pass reuses rs and fld(0). The Finally below closes the
                                ' recordset before the next pass opens another table, so only one
                                ' table is open at a time.
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    ' Update failures on any of the four tables share
                                                    ' log number 9; the table name is not part of the
                                                    ' logged text passed here.
                                                    Log(9, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(10, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' Return False leaves the loop as well as the function, so
                                        ' an exception on t_0011, for example, leaves t_0012,
                                        ' t_0013 and the rest of group 0 unchecked.
                                        Log(11, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    ' An Open failure inside the loop ends the run in the same
                                    ' way, logging 12.
                                    Log(12, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next

                            ' t_0020 stands alone between the two loops, so it has its own block,
                            ' logging 13 to 16.
                            strSQL = SQL_SELECT_FROM("t_0020")
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    ' As with the earlier tables, only an empty t_0020 is given a
                                    ' blank row.
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(13, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(14, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' Exceptions on t_0020 are logged as 15 and make the whole
                                    ' function return False.
                                    Log(15, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(16, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If

                            ' This loop covers nine tables, t_0030 to t_0038, padded with leading
                            ' zeros as before; intI is a Short, and every number used in this
                            ' function fits in it.
                            For intI = 30 To 38
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                ' Same open mode as the earlier tables, so the same seeding rules
                                ' apply to each table in this range.
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    Log(17, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(18, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' An exception on one of t_0030 to t_0038 logs 19 and
                                        ' stops before t_0040.
                                        Log(19, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    Log(20, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next

                            ' Here the counter only indexes a fixed list of unevenly spaced table
                            ' numbers: intI 1 to 6 give 40, 45, 50, 51, 55 and 60, so intI 4, for
                            ' example, selects t_0051.
                            For intI = 1 To 6
                                Select Case intI
                                    Case 1
                                        intRow = 40
                                    Case 2
                                        intRow = 45
                                    Case 3
                                        intRow = 50
                                    Case 4
                                        intRow = 51
                                    Case 5
                                        intRow = 55
                                    Case 6
                                        intRow = 60
                                End Select
                                ' The name is built from intRow, not intI, so the counter value 1
                                ' to 6 never appears in the query; formatting 45 gives t_0045.
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intRow, "0000"))
                                ' Each of the six tables is opened with the same cursor and lock
                                ' settings as the rest of group 0.
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    ' Update failures on all six tables share log number
                                                    ' 21.
                                                    Log(21, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(22, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' An exception on any of the six tables ends group 0 early
                                        ' with False and log 23.
                                        Log(23, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    Log(24, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next
                            ' Six tables, t_0100 to t_0105; 100 is padded to 0100.
                            For intI = 100 To 105
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                ' The recordset from the previous loop has already been closed by
                                ' its Finally, so this Open starts on a released slot.
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    Log(25, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(26, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' An exception here is logged as 27 and leaves t_0200
                                        ' onward unchecked.
                                        Log(27, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    Log(28, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next

                            ' Three tables, t_0200 to t_0202, with log numbers 29 to 32.
                            For intI = 200 To 202
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    Log(29, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(30, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' An exception on these tables logs 31 and returns False
                                        ' before t_0205.
                                        Log(31, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    Log(32, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next
                            ' intI is reused as a plain variable for the single table t_0205, the
                            ' last one in group 0; after this block the Select ends and Return
                            ' True follows.
                            intI = 205
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(33, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(34, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' An exception on t_0205 still returns False, even though all
                                    ' the other tables of group 0 have already been handled.
                                    Log(35, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(36, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                        ' Group 1 checks t_1000, t_1009 and t_1010 to t_1013, the same number
                        ' pattern as the start of group 0 with 1000 added.
                        Case 1
                            ' The name is written out in full; log numbers 37 to 40 belong to
                            ' t_1000.
                            strSQL = SQL_SELECT_FROM("t_1000")
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    ' An empty t_1000 gets one blank row; a filled one is left as
                                    ' it is.
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(37, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(38, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' An exception on t_1000 logs 39 and returns False before
                                    ' t_1009 is reached.
                                    Log(39, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(40, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                            ' t_1009 follows with log numbers 41 to 44.
                            strSQL = SQL_SELECT_FROM("t_1009")
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(41, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(42, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' An exception here logs 43 and skips t_1010 to t_1013.
                                    Log(43, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(44, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If

                            ' The counter already has four digits, so the format adds no padding:
                            ' 1010 gives t_1010.
                            For intI = 1010 To 1013
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    Log(45, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(46, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' An exception inside this loop logs 47 and leaves group 1
                                        ' with False.
                                        Log(47, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    Log(48, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next
                        ' Group 1000 holds only t_1020 and t_1021. It is a separate Case, so
                        ' intData 1000 does not also run group 1.
                        Case 1000
                            For intI = 1020 To 1021
                                ' 1020 formats to itself, giving t_1020 and then t_1021.
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    Log(49, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(50, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' An exception on either table logs 51 and returns False.
                                        Log(51, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    Log(52, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next
                        ' Case 2 and every value from 2000 to 2060 inclusive run the same list, so
                        ' intData 2033, for example, checks exactly what 2 checks. The list is
                        ' t_2000, t_2010 to t_2013, t_2020, t_2021, t_2025, t_2030, t_2040 to
                        ' t_2042, t_2045, t_2050, t_2055, t_2060 and t_2065, 17 tables in all.
                        Case 2000 To 2060, 2
                            ' intI is set first, so the name is built the same way as in the
                            ' loops; 2000 gives t_2000.
                            intI = 2000
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(53, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(54, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' An exception on t_2000 logs 55 and stops the whole list.
                                    Log(55, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(56, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                            ' t_2010 to t_2013, with log numbers 57 to 60 shared by all four
                            ' tables.
                            For intI = 2010 To 2013
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    Log(57, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(58, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' Return False leaves the loop at once, so the later
                                        ' tables, from t_2020 on, are not checked.
                                        Log(59, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    Log(60, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next
                            ' t_2020 and t_2021, with log numbers 61 to 64.
                            For intI = 2020 To 2021
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    Log(61, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(62, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        Log(63, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    Log(64, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next
                            ' t_2025 is a single table between the loops and is handled on its own
                            ' with log numbers 65 to 68.
                            intI = 2025
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(65, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(66, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    Log(67, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(68, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                            ' t_2030 follows with log numbers 69 to 72.
                            intI = 2030
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(69, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(70, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' An exception on t_2030 logs 71 and skips t_2040 onward.
                                    Log(71, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(72, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                            ' Three tables, t_2040 to t_2042, sharing log numbers 73 to 76.
                            For intI = 2040 To 2042
                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                                If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                    Try
                                        If fld(0).BOF = False And fld(0).EOF = False Then
                                        Else
                                            If rs.AddNew(fld(0)) = True Then
                                                If rs.Update(fld(0)) = True Then
                                                Else
                                                    Log(73, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(fld(0))
                                                End If
                                            Else
                                                Log(74, rs.Exception, EventLogEntryType.Warning)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        Log(75, ex.Message, EventLogEntryType.Error)
                                        blnClose = True
                                        Return False
                                    Finally
                                        rs.Close(fld(0))
                                    End Try
                                Else
                                    Log(76, rs.Exception, EventLogEntryType.Warning)
                                    blnClose = True
                                    Return False
                                End If
                            Next
                            ' t_2045, log numbers 77 to 80.
                            intI = 2045
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(77, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(78, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    Log(79, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(80, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                            ' t_2050, log numbers 81 to 84.
                            intI = 2050
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(81, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(82, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    Log(83, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(84, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                            ' t_2055, log numbers 85 to 88.
                            intI = 2055
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(85, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(86, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    Log(87, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(88, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                            ' t_2060, log numbers 89 to 92.
                            intI = 2060
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(89, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(90, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    Log(91, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                Log(92, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                            ' t_2065 is checked even though the Case range stops at 2060: the
                            ' range decides which intData values reach this list, not which tables
                            ' the list holds.
                            intI = 2065
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))
                            If rs.Open(My.Settings.ADODB_ConnectionClass_Other, fld(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                Try
                                    If fld(0).BOF = False And fld(0).EOF = False Then
                                    Else
                                        If rs.AddNew(fld(0)) = True Then
                                            If rs.Update(fld(0)) = True Then
                                            Else
                                                Log(93, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(fld(0))
                                            End If
                                        Else
                                            Log(94, rs.Exception, EventLogEntryType.Warning)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' An exception on the last table of the list still returns
                                    ' False and closes the connection.
                                    Log(95, ex.Message, EventLogEntryType.Error)
                                    blnClose = True
                                    Return False
                                Finally
                                    rs.Close(fld(0))
                                End Try
                            Else
                                ' An Open failure here logs 96, the last per-table log number.
                                Log(96, rs.Exception, EventLogEntryType.Warning)
                                blnClose = True
                                Return False
                            End If
                    End Select

                    ' Reached after the chosen group finishes, or when intData matched no Case.
                    ' blnClose is still False at this point, so the Finally leaves the connection
                    ' open.
                    Return True
                Else
                    ' When S000Ver rejects the file, the connection is marked for closing and
                    ' False is returned; this path writes no log entry.
                    blnClose = True
                    Return False
                End If
            Catch ex As Exception
                ' Exceptions that escape the per-table handlers, for example from S000Ver,
                ' SQL_SELECT_FROM or an rs.Open call, are logged as 97 and end the run with False.
                Log(97, ex.Message, EventLogEntryType.Error)
                blnClose = True
                Return False
            Finally
                ' Only the failure paths set blnClose, so this close runs after a False result and
                ' never after Return True.
                If blnClose = True Then
                    ' A failed close is only logged as 98; it does not change the value the Return
                    ' has already chosen.
                    If db.Close(My.Settings.ADODB_ConnectionClass_Other) = True Then
                    Else
                        Log(98, db.Exception, EventLogEntryType.Warning)
                    End If
                End If
            End Try
        Else
            ' No Try has been entered yet on this path, so only the failed open is logged before
            ' returning False.
            Log(99, db.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True

    End Function

End Module
