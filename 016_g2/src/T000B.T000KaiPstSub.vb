' Copies a tree of master records and their detail lines under new numbers, and records
' per-machine state rows for a tool in hidden tables. T000KaiPstSub copies one master row and
' renumbers its detail lines through T000Upd. It then points those lines at the new master and
' recurses into the masters whose int001 refers to the original. The ByRef counters lngN00 and
' lngM00 are threaded through every level, so numbering continues across the whole tree.
' T000TreGak locks the tool on the source table, updates or inserts a row keyed by machine name,
' tool and a number parsed from strKey, and releases the lock in a Finally block. Both routines
' pick their connection from the form's Name and their tables from intData.
Option Strict Off
Option Explicit On
Partial Module T000B
	
	''' <summary>
	''' Copies the source master whose int000 is lngK01 and writes lngN01 into the copy's int001 as
	''' its parent. lngN00 and lngM00 are the last master and line numbers used; each is incremented
	''' before use and the caller sees the final values. Returns False at the first failure, after
	''' logging a code unique within this routine. Returns True once the subtree is copied, and also
	''' when no master with key lngK01 exists.
	''' </summary>
	Public Function T000KaiPstSub(ByRef frm As Object, ByRef intTool As Short, ByRef intData As Short, ByRef lngK01 As Integer, ByRef lngN01 As Integer, ByRef lngN00 As Integer, ByRef lngM00 As Integer) As Boolean
		
		' Stays Nothing when the form's Name is neither T000F nor T200F.
		Dim adoCon_Temp As ADODB.Connection = Nothing
		' Created per call, so each recursion level has its own wrapper, and also its own adoRst
		' array below.
		Dim adoRcd As New ADODB_Processing.Recordset
		
		Dim Int10 As Integer
		Dim Int00 As Integer
		Dim INTMSTR As Integer
        ' Only slots 0, 1, 4 and 5 are used; slot 4 first holds the line list and, once that is
        ' closed, the child-master list.
        Dim adoRst(5) As ADODB.Recordset
		Dim adoFld As ADODB.Field
		
		Dim strSqlStatement As String
		Dim strSourceTable As String = ""
		Dim strDestinationTable As String = ""

        With frm
            Select Case .Name
                Case "T000F"
                    adoCon_Temp = My.Settings.ADODB_ConnectionClass
                Case "T200F"
                    adoCon_Temp = My.Settings.ADODB_ConnectionClass_Other
            End Select
        End With

        ' Only the values 0 and 1 select a source table.
        Select Case intData
            Case 0
                strSourceTable = "t_0000"
            Case 1
                strSourceTable = "t_1000"
            Case Else
        End Select

        strSqlStatement = ModuB.SQL_SELECT_FROM(strSourceTable)
        ' The whole table is opened with a dynamic, optimistic cursor only to act as the target of
        ' AddNew; nothing is read from it.
        If adoRcd.Open(adoCon_Temp, adoRst(0), strSqlStatement, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                '   Copy the Master Record (HeaderInfo)
                strSqlStatement = ModuB.SQL_SELECT_FROM(strSourceTable) & " WHERE tin000 = " & intTool + My.Settings.Work_ID & " AND int000 = " & lngK01.ToString
                ' Source rows are looked up under intTool offset by My.Settings.Work_ID, while the
                ' copy below is written with frm.intTool.
                If adoRcd.Open(adoCon_Temp, adoRst(1), strSqlStatement, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' When no source master matches, everything is skipped and the function
                        ' falls through to Return True.
                        If Not adoRst(1).BOF And Not adoRst(1).EOF Then
                            If adoRcd.AddNew(adoRst(0)) Then
                                ' Every column is copied by name, so each source column must also
                                ' exist in the recordset of adoRst(0); the key columns are
                                ' overwritten afterwards.
                                For Each adoFld In adoRst(1).Fields
                                    adoRst(0).Fields(adoFld.Name).Value = adoRst(1).Fields(adoFld.Name).Value
                                Next

                                adoRst(0).Fields("tin000").Value = frm.intTool
                                ' Incremented before use: if lngN00 is 5 on entry, the copy gets
                                ' int000 = 6 and the caller then sees 6.
                                lngN00 += 1
                                adoRst(0).Fields("int000").Value = lngN00
                                adoRst(0).Fields("int001").Value = lngN01
                                ' On failure the pending AddNew is cancelled before returning, so
                                ' the Finally block closes a recordset with no edit in progress.
                                If adoRcd.Update(adoRst(0)) Then
                                Else
                                    Call Log(1, adoRcd.Exception, EventLogEntryType.Warning)
                                    Call adoRcd.CancelUpdate(adoRst(0))
                                    Return False
                                End If
                            Else
                                Call Log(2, adoRcd.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            ' The detail table is chosen only after the master copy has succeeded.
                            Select Case intData
                                Case 0
                                    strDestinationTable = "t_0020"
                                Case 1
                                    strDestinationTable = "t_1010"
                                Case Else
                            End Select

                            '   Get list of lines derived from this master
                            '   Use INT00 to relate between PDM Tool Data Master and PDM Tool Data
                            strSqlStatement = ModuB.SQL_SELECT_FROM(strDestinationTable) & " WHERE tin000 = " & intTool + My.Settings.Work_ID & " AND int000 > 0 AND int001 = " & lngK01 & " ORDER BY int000"
                            ' int000 > 0 leaves out rows numbered zero or below; ordering by
                            ' int000 makes the new line numbers follow the old order.
                            If adoRcd.Open(adoCon_Temp, adoRst(4), strSqlStatement, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    ' When MoveFirst reports False, the loop is skipped and the
                                    ' copy still counts as successful.
                                    If adoRcd.MoveFirst(adoRst(4)) Then
                                        Do While Not adoRst(4).EOF
                                            Int00 = adoRst(4).Fields("int000").Value
                                            ' With lngM00 = 10 on entry and two lines, the lines
                                            ' are given 11 and 12, and 12 is passed back to the
                                            ' caller.
                                            lngM00 += 1
                                            ' T000Upd receives Work_ID, zero, the old line number
                                            ' and the new one; its False aborts the whole copy.
                                            If T000Upd(frm, My.Settings.Work_ID, CShort(0), Int00, lngM00) Then
                                            Else
                                                Return False
                                            End If

                                            '      Copy the Detail info (lines below THIS master)
                                            strSqlStatement = ModuB.SQL_SELECT_FROM(strDestinationTable) & " WHERE tin000 = " & intTool & " AND int000 = " & lngM00.ToString
                                            ' Looks the line up under intTool without the Work_ID
                                            ' offset and under the new number lngM00; if no row
                                            ' matches, nothing is changed and the loop goes on.
                                            If adoRcd.Open(adoCon_Temp, adoRst(5), strSqlStatement, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                                Try
                                                    If Not adoRst(5).BOF And Not adoRst(5).EOF Then
                                                        ' Relinks the line to the new master's number
                                                        ' instead of the original lngK01.
                                                        adoRst(5).Fields("int001").Value = lngN00
                                                        If adoRcd.Update(adoRst(5)) Then
                                                        Else
                                                            Call Log(3, adoRcd.Exception, EventLogEntryType.Warning)
                                                            Call adoRcd.CancelUpdate(adoRst(5))
                                                            Return False
                                                        End If
                                                    End If
                                                Catch excpError As Exception
                                                    Call Log(4, excpError.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    ' Runs on every exit, including the Return False
                                                    ' paths inside Try.
                                                    Call adoRcd.Close(adoRst(5))
                                                End Try
                                            Else
                                                '   Error opening recordset
                                                Call Log(5, adoRcd.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If

                                            ' Every failure path returns before this point, so
                                            ' only successful lines advance the cursor.
                                            adoRst(4).MoveNext()
                                        Loop
                                    End If
                                Catch excpError As Exception
                                    Call Log(6, excpError.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    Call adoRcd.Close(adoRst(4))
                                End Try
                            Else
                                '   Error Opening recordset
                                Call Log(7, adoRcd.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            ' The new master's number is saved because each recursive call below
                            ' increments lngN00. For example, with new master 6, the first child
                            ' becomes 7 and its own child 8. The second child must still get
                            ' parent 6, which lngN00 (now 8) would no longer give.
                            Int10 = lngN00

                            '   Get list of masters derived from this master
                            strSqlStatement = ModuB.SQL_SELECT_FROM(strSourceTable) & " WHERE tin000 = " & intTool + My.Settings.Work_ID & " AND int001 = " & lngK01.ToString & " ORDER BY int002"
                            ' adoRst(4) is reused here; it was closed in the Finally block of the
                            ' line loop.
                            If adoRcd.Open(adoCon_Temp, adoRst(4), strSqlStatement, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    If adoRcd.MoveFirst(adoRst(4)) Then
                                        Do While Not adoRst(4).EOF
                                            INTMSTR = adoRst(4).Fields("int000").Value
                                            ' The child's int000 becomes the new lngK01 and Int10
                                            ' its parent. The shared counters carry on across the
                                            ' subtree, and a False from any depth propagates
                                            ' straight up.
                                            If T000KaiPstSub(frm, intTool, intData, INTMSTR, Int10, lngN00, lngM00) Then
                                            Else
                                                Return False
                                            End If

                                            adoRst(4).MoveNext()
                                        Loop
                                    End If
                                Catch excpError As Exception
                                    Call Log(8, excpError.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    Call adoRcd.Close(adoRst(4))
                                End Try
                            Else
                                '   Error Opening recordset
                                Call Log(9, adoRcd.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                    Catch excpError As Exception
                        Call Log(10, excpError.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Closes the source-master recordset whether the copy succeeded or not.
                        Call adoRcd.Close(adoRst(1))
                    End Try
                Else
                    '   Error Opening recordset
                    Call Log(11, adoRcd.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch excpError As Exception
                Call Log(12, excpError.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Closed last, after all nested recordsets of this level.
                Call adoRcd.Close(adoRst(0))
            End Try
        Else
            '   Error Opening recordset
            Call Log(13, adoRcd.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' Also reached when the requested master did not exist.
        Return True

    End Function


    ''' <summary>
    ''' sin010 selects the action: 0 updates an existing row, 1 updates or inserts it, and 2 writes
    ''' the per-tool row with int000 = -1. Failures are only logged; the caller gets no result. From
    ''' the third character on, strKey is parsed as an integer; when intData is 1, its second
    ''' character gives the tool.
    ''' </summary>
    Public Sub T000TreGak(ByRef frm As Object, ByRef strKey As String, ByRef sin010 As Short)
        Dim udtTool As New Common.Tool
        Dim adoCon_Temp As ADODB.Connection = Nothing
        Dim adoRcd As New ADODB_Processing.Recordset
        Dim intData As Short
        Dim intTool As Short
        Dim strSourceTable As String = ""
        Dim strDestinationTable As String = ""
        Dim strSqlStatement As String
        Dim adoRst(1) As ADODB.Recordset

        ' Both values come from the form; the local intTool may be replaced later, so frm.intTool
        ' remains the value used to unlock.
        intData = frm.intData
        intTool = frm.intTool
        Select Case intData
            Case 0
                strSourceTable = "t_0000"
                strDestinationTable = "t_0009"
            Case 1
                strSourceTable = "t_1000"
                strDestinationTable = "t_1009"
            Case Else
        End Select

        With frm
            Select Case .Name
                Case "T000F"
                    adoCon_Temp = My.Settings.ADODB_ConnectionClass
                Case "T200F"
                    adoCon_Temp = My.Settings.ADODB_ConnectionClass_Other
            End Select
        End With

        ' If the lock cannot be taken, all work is skipped and code 16 is logged.
        If udtTool.Lock(adoCon_Temp, strSourceTable, intTool) Then
            Try
                ' A sin010 outside 0 to 2 does nothing, but the Finally block still unlocks.
                Select Case sin010

                    '------------------------------------------------------------------------
                    Case 0
                        Select Case intData
                            Case 0
                            Case 1
                                ' With intData 1 and a key such as "K2457", the tool becomes 2; a
                                ' non-digit there makes CShort throw, which is caught at the outer
                                ' Catch.
                                intTool = CShort(Mid(strKey, 2, 1))
                        End Select

                        '   Update record in GAK hidden table, where strKey has timestamp
                        strSqlStatement = ModuB.SQL_SELECT_FROM(strDestinationTable) & " WHERE vch000 = '" & Replace(System.Environment.MachineName, "'", "''") & "' AND tin000 = " & intTool & " AND int000 = " & CInt(Mid(strKey, 3))
                        If adoRcd.Open(adoCon_Temp, adoRst(1), strSqlStatement, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                ' In case 0 a missing row is not created.
                                If Not adoRst(1).BOF And Not adoRst(1).EOF Then
                                    adoRst(1).Fields("sin010").Value = sin010
                                    If adoRcd.Update(adoRst(1)) Then
                                    Else
                                        Call Log(1, adoRcd.Exception, EventLogEntryType.Warning)
                                        Call adoRcd.CancelUpdate(adoRst(1))
                                    End If
                                End If
                            Catch excpError As Exception
                                Call Log(2, excpError.Message, EventLogEntryType.Error)
                            Finally
                                Call adoRcd.Close(adoRst(1))
                            End Try
                        Else
                            '   Error Opening recordset
                            Call Log(3, adoRcd.Exception, EventLogEntryType.Warning)
                        End If

                        '------------------------------------------------------------------------
                    Case 1
                        Select Case intData
                            Case 0
                            Case 1
                                intTool = CShort(Mid(strKey, 2, 1))
                        End Select

                        '   Update record in GAK hidden table, where strKey has timestamp
                        strSqlStatement = ModuB.SQL_SELECT_FROM(strDestinationTable) & " WHERE vch000 = '" & Replace(System.Environment.MachineName, "'", "''") & "' AND tin000 = " & intTool & " AND int000 = " & CInt(Mid(strKey, 3))
                        If adoRcd.Open(adoCon_Temp, adoRst(1), strSqlStatement, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                If Not adoRst(1).BOF And Not adoRst(1).EOF Then
                                    adoRst(1).Fields("sin010").Value = sin010
                                    '---------------------------------------------------------------
                                    If adoRcd.Update(adoRst(1)) Then
                                    Else
                                        Call Log(4, adoRcd.Exception, EventLogEntryType.Warning)
                                        Call adoRcd.CancelUpdate(adoRst(1))
                                    End If
                                Else
                                    ' In case 1 a missing row is inserted with the same key values
                                    ' used in the query; the machine name is stored as a field
                                    ' value, so it is not escaped here.
                                    If adoRcd.AddNew(adoRst(1)) Then
                                        adoRst(1).Fields("vch000").Value = System.Environment.MachineName
                                        adoRst(1).Fields("tin000").Value = intTool
                                        adoRst(1).Fields("int000").Value = CInt(Mid(strKey, 3))  'timestamp value
                                        adoRst(1).Fields("sin010").Value = sin010
                                        '---------------------------------------------------------------
                                        If adoRcd.Update(adoRst(1)) Then
                                        Else
                                            Call Log(5, adoRcd.Exception, EventLogEntryType.Warning)
                                            Call adoRcd.CancelUpdate(adoRst(1))
                                        End If
                                    Else
                                        Call Log(6, adoRcd.Exception, EventLogEntryType.Warning)
                                    End If
                                End If
                            Catch excpError As Exception
                                Call Log(7, excpError.Message, EventLogEntryType.Error)
                            Finally
                                Call adoRcd.Close(adoRst(1))
                            End Try
                        Else
                            '   Error Opening recordset
                            Call Log(8, adoRcd.Exception, EventLogEntryType.Warning)
                        End If

                        '------------------------------------------------------------------------
                    Case 2
                        Select Case intData
                            Case 0
                            Case 1
                            Case Else
                        End Select

                        ' Case 2 keeps one row per machine and tool at int000 = -1, keyed by the
                        ' form's tool even when intData is 1.
                        strSqlStatement = ModuB.SQL_SELECT_FROM(strDestinationTable) & " WHERE vch000 = '" & Replace(System.Environment.MachineName, "'", "''") & "' AND tin000 = " & intTool & " AND int000 = -1"
                        If adoRcd.Open(adoCon_Temp, adoRst(1), strSqlStatement, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                If Not adoRst(1).BOF And Not adoRst(1).EOF Then
                                    ' sin010 stores a tool number here rather than the action
                                    ' code. With intData 1 and key "K2457", sin010 becomes 2 and
                                    ' int010 becomes 457.
                                    Select Case intData
                                        Case 0
                                            adoRst(1).Fields("sin010").Value = intTool
                                        Case 1
                                            adoRst(1).Fields("sin010").Value = CShort(Mid(strKey, 2, 1))
                                    End Select
                                    adoRst(1).Fields("int010").Value = CInt(Mid(strKey, 3))
                                    If adoRcd.Update(adoRst(1)) Then
                                    Else
                                        Call Log(9, adoRcd.Exception, EventLogEntryType.Warning)
                                        Call adoRcd.CancelUpdate(adoRst(1))
                                    End If
                                Else
                                    ' Inserts the -1 row on first use, filled with the same values
                                    ' as the update branch.
                                    If adoRcd.AddNew(adoRst(1)) Then
                                        adoRst(1).Fields("vch000").Value = System.Environment.MachineName
                                        adoRst(1).Fields("tin000").Value = intTool
                                        adoRst(1).Fields("int000").Value = -1
                                        Select Case intData
                                            Case 0
                                                adoRst(1).Fields("sin010").Value = intTool
                                            Case 1
                                                adoRst(1).Fields("sin010").Value = CShort(Mid(strKey, 2, 1))
                                        End Select
                                        adoRst(1).Fields("int010").Value = CInt(Mid(strKey, 3))
                                        If adoRcd.Update(adoRst(1)) Then
                                        Else
                                            Call Log(10, adoRcd.Exception, EventLogEntryType.Warning)
                                            Call adoRcd.CancelUpdate(adoRst(1))
                                        End If
                                    Else
                                        Call Log(11, adoRcd.Exception, EventLogEntryType.Warning)
                                    End If
                                End If
                            Catch excpError As Exception
                                Call Log(12, excpError.Message, EventLogEntryType.Error)
                            Finally
                                Call adoRcd.Close(adoRst(1))
                            End Try
                        Else
                            '   Error Opening recordset
                            Call Log(13, adoRcd.Exception, EventLogEntryType.Warning)
                        End If

                End Select

            Catch excpError As Exception
                ' Conversion failures from a malformed strKey end up here and are only logged.
                Call Log(14, excpError.Message, EventLogEntryType.Error)
            Finally
                ' frm.intTool is used because cases 0 and 1 may have replaced the local intTool
                ' with the key's digit, while the lock was taken with the form's value.
                If udtTool.UnLock(adoCon_Temp, strSourceTable, CShort(frm.intTool)) Then
                Else
                    Call Log(15, udtTool.Exception, EventLogEntryType.Warning)
                End If
            End Try
        Else
            Call Log(16, udtTool.Exception, EventLogEntryType.Warning)
        End If


    End Sub

End Module
