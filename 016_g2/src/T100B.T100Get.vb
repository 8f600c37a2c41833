' Copies the rows of one tool to another tool inside the same pair of period tables, for either of
' two form types. For each table number, 12 and then 13, it opens the whole table as an updatable
' destination. It then opens a filtered read-only query on that same table for the source tool and
' adds a copy of each matching row, with only the tool column rewritten. The form object is read
' late bound and supplies the base tool number, the user and, for one form, a second key. Any
' failed open, add or update, or any exception, logs a numbered entry and returns False at once,
' so the later table is skipped.
Imports Microsoft.VisualBasic.Compatibility

Partial Module T100B
    '
    'T100B.vb - Procedures for copying rows of period tables from one tool to another
    '

    Public Function T100Get(ByRef frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        'Copy rows of the source tool to the target tool
        Dim oDB As New ADODB_Processing.Recordset
        Dim intMonth As Short
        ' Index 0 holds the destination recordset over the whole table and index 1 holds the
        ' filtered source rows; oDB.Open fills each slot.
        Dim varData(1) As ADODB.Recordset
        Dim enumField As ADODB.Field
        ' The string is rebuilt twice per table: first as the unfiltered select that opens the
        ' destination, then as the filtered select for the source rows.
        Dim strSQL As String = ""

        '14100
        For intMonth = 12 To 13
            'UPGRADE_WARNING: Couldn't resolve default property of object frm.Name. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Select Case frm.Name
                ' The table number is zero-padded to four digits: month 12 gives "t_0012" for this
                ' form, while 12 + 1000 gives "t_1012" for the other form, so the two forms use
                ' separate tables.
                Case "J000F"
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intMonth, "0000"))
                Case "O000F"
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intMonth + 1000, "0000"))
            End Select

            'Open destination recordset
            If oDB.Open(My.Settings.ADODB_ConnectionClass, varData(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                '
                Try
                    'UPGRADE_WARNING: Couldn't resolve default property of object frm.Name. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    Select Case frm.Name
                        Case "J000F"
                            ' The source rows are those whose tool column equals the form's base
                            ' tool plus the source offset, so intTool 5 and bytFromID 1 select
                            ' tin000 = 6; they are further limited to the form's user and second
                            ' key and read in int002 order, which is the order the copies are
                            ' added in.
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intMonth, "0000")) & _
                            " WHERE tin000 = " & frm.intTool + bytFromID & _
                            " AND int000 = " & frm.lngUID & _
                            " AND int001 = " & frm.lngMID & _
                            " ORDER BY int002"
                        Case "O000F"
                            ' This is the same filter without the second key, ordered by int001
                            ' instead.
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intMonth + 1000, "0000")) & _
                            " WHERE tin000 = " & frm.intTool + bytFromID & _
                            " AND int000 = " & frm.lngUID & _
                            " ORDER BY int001"
                    End Select

                    'Select rows from source table
                    If oDB.Open(My.Settings.ADODB_ConnectionClass, varData(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        ' The inner Try closes the source recordset on every exit, including the
                        ' GoTo jumps below, because leaving a Try by GoTo still runs its Finally
                        ' block.
                        Try
                            ' If this returns False, the table is treated as having no rows to
                            ' copy; the loop is skipped and work goes on to the next table without
                            ' marking a failure.
                            If oDB.MoveFirst(varData(1)) Then
                                Do While Not varData(1).EOF
                                    If oDB.AddNew(varData(0)) Then
                                        ' Fields are matched by name, so every source column must
                                        ' also exist in the destination; both recordsets select
                                        ' from the same table here.
                                        For Each enumField In varData(1).Fields
                                            varData(0).Fields(enumField.Name).Value = varData(1).Fields(enumField.Name).Value
                                        Next

                                        'Change tool (and store it to target table)
                                        varData(0).Fields("tin000").Value = frm.intTool + bytToID
                                        ' Each new row is saved by its own Update call, after the
                                        ' tool column was overwritten (intTool 5 with bytToID 2
                                        ' stores 7); the empty Then branch means success.
                                        If oDB.Update(varData(0)) Then
                                        Else
                                            Log(1, oDB.Exception, EventLogEntryType.Warning)
                                            ' The pending new row is cancelled before the
                                            ' recordset is closed; rows saved in earlier passes
                                            ' are not undone here.
                                            oDB.CancelUpdate(varData(0)) : T100Get = False : GoTo PropExit
                                        End If
                                    Else
                                        Log(2, oDB.Exception, EventLogEntryType.Warning) : T100Get = False : GoTo PropExit
                                    End If
                                    '
                                    varData(1).MoveNext()
                                Loop
                            End If

                        Catch ex As Exception
                            ' Exceptions raised while copying, for example from a field name
                            ' missing in the destination, are logged with their message and end
                            ' the function with False.
                            Log(3, ex.Message, EventLogEntryType.Error) : T100Get = False : GoTo PropExit
                        Finally
                            oDB.Close(varData(1))

                        End Try
                    Else
                        Log(4, oDB.Exception, EventLogEntryType.Warning) : T100Get = False : GoTo PropExit
                    End If

                Catch ex As Exception
                    ' The outer handler covers building and opening the source query, where the
                    ' late-bound form properties are read.
                    Log(5, ex.Message, EventLogEntryType.Error) : T100Get = False : GoTo PropExit
                Finally
                    ' The destination is closed on every path, including after inner failures,
                    ' because the inner GoTo also passes through this Finally block.
                    oDB.Close(varData(0))

                End Try
            Else
                ' The destination could not be opened, so neither this table nor any later one is
                ' copied.
                Log(6, oDB.Exception, EventLogEntryType.Warning) : T100Get = False : GoTo PropExit
            End If
        Next
        ' This is reached only after both table numbers finished without a failure.
        T100Get = True

' Every failing path jumps here with the result already set to False.
PropExit:
    End Function

    ''' <summary>
    ''' This function repeats T100Get step for step, with the same tables, filters and field
    ''' copying; only its log codes, 7 to 12, differ, so a change to one function must be matched in
    ''' the other.
    ''' </summary>
    Public Function T100Put(ByRef frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        'Copy rows of the source tool to the target tool
        Dim oDB As New ADODB_Processing.Recordset
        Dim intMonth As Short
        Dim varData(1) As ADODB.Recordset
        Dim enumField As ADODB.Field
        Dim strSQL As String = ""

        '14100
        For intMonth = 12 To 13
            'UPGRADE_WARNING: Couldn't resolve default property of object frm.Name. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Select Case frm.Name
                Case "J000F"
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intMonth, "0000"))
                Case "O000F"
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intMonth + 1000, "0000"))
            End Select

            'Open destination recordset
            If oDB.Open(My.Settings.ADODB_ConnectionClass, varData(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                '
                Try
                    'UPGRADE_WARNING: Couldn't resolve default property of object frm.Name. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    Select Case frm.Name
                        Case "J000F"
                            ' As in T100Get, bytFromID is added to the form's base tool to pick
                            ' the source rows, and bytToID later sets the tool on the copies.
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intMonth, "0000")) & _
                           " WHERE tin000 = " & frm.intTool + bytFromID & _
                           " AND int000 = " & frm.lngUID & _
                           " AND int001 = " & frm.lngMID & _
                           " ORDER BY int002"
                        Case "O000F"
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intMonth + 1000, "0000")) & _
                            " WHERE tin000 = " & frm.intTool + bytFromID & _
                            " AND int000 = " & frm.lngUID & _
                            " ORDER BY int001"
                    End Select

                    'Select rows from source table
                    If oDB.Open(My.Settings.ADODB_ConnectionClass, varData(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If oDB.MoveFirst(varData(1)) Then
                                Do While Not varData(1).EOF
                                    ' A failed AddNew stops the whole copy with False; no further
                                    ' rows or tables are tried.
                                    If oDB.AddNew(varData(0)) Then
                                        'UPGRADE_WARNING: Couldn't resolve default property of object enumField. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                        For Each enumField In varData(1).Fields
                                            'UPGRADE_WARNING: Couldn't resolve default property of object varData(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                            varData(0).Fields(enumField.Name).Value = varData(1).Fields(enumField.Name).Value
                                        Next

                                        'Change tool (and store it to target table)
                                        varData(0).Fields("tin000").Value = frm.intTool + bytToID
                                        If oDB.Update(varData(0)) Then
                                        Else
                                            Log(7, oDB.Exception, EventLogEntryType.Warning)
                                            ' Cancelling leaves the destination out of add mode
                                            ' before the outer Finally closes it.
                                            oDB.CancelUpdate(varData(0)) : T100Put = False : GoTo PropExit
                                        End If
                                    Else
                                        Log(8, oDB.Exception, EventLogEntryType.Warning) : T100Put = False : GoTo PropExit
                                    End If
                                    '
                                    varData(1).MoveNext()
                                Loop
                            End If

                        Catch ex As Exception
                            ' Exceptions inside the loop are logged and the function returns
                            ' False; the Finally blocks still close both recordsets.
                            Log(9, ex.Message, EventLogEntryType.Error) : T100Put = False : GoTo PropExit
                        Finally
                            oDB.Close(varData(1))

                        End Try
                    Else
                        Log(10, oDB.Exception, EventLogEntryType.Warning) : T100Put = False : GoTo PropExit
                    End If

                Catch ex As Exception
                    Log(11, ex.Message, EventLogEntryType.Error) : T100Put = False : GoTo PropExit
                Finally
                    ' This Finally closes the destination on success, on failure and on each GoTo
                    ' that leaves the inner block.
                    oDB.Close(varData(0))

                End Try
            Else
                Log(12, oDB.Exception, EventLogEntryType.Warning) : T100Put = False : GoTo PropExit
            End If
        Next
        ' True is returned only when both tables 12 and 13 were copied without a failure.
        T100Put = True

PropExit:
    End Function

End Module
