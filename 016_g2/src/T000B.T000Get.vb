' Copies rows from one numeric ID to another inside a fixed list of tables. For each table it
' reads the rows whose tin000 equals a tool value plus the source ID and whose int000 equals the
' given UID, then appends a copy of each row with tin000 set to a tool value plus the target ID.
' The caller's form object chooses the connection through its Name and the table list through its
' intData, and it supplies the tool value written into the new rows. Each table goes through the
' same steps: open the whole table for writing, open the filtered source rows, add and fill one
' new row per source row, update, then close the source and the destination. The first failing
' step logs a numbered code and returns False at once; True is returned only when no step fails.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module T000B

    ''' <summary>
    ''' frm is late bound under Option Strict Off, so Name, intData and intTool are resolved at run
    ''' time. A missing member read at the Select Case lines sits outside any Try and propagates to
    ''' the caller. The ByRef parameters are only read here and never assigned, so callers see them
    ''' unchanged.
    ''' </summary>
    Public Function T000Get(ByVal frm As Object, _
                            ByRef bytFromID As Byte, _
                            ByRef bytToID As Byte, _
                            ByRef intTool As Byte, _
                            ByRef lngUID As Integer) As Boolean
        ' Only the form names T000F and T200F choose a connection from settings. For any other
        ' name cnnComp stays Nothing and is still passed to every Open call below.
        Dim cnnComp As ADODB.Connection
        Select Case frm.Name
            Case "T000F"
                cnnComp = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                cnnComp = My.Settings.ADODB_ConnectionClass_Other
        End Select
        ' One wrapper instance handles every open, add, update and close. After one of its calls
        ' returns False, its Exception member supplies the text for the log entry.
        Dim objGenADODB_Processing As New ADODB_Processing.Recordset
        Dim shtTmp As Short
        ' The array has slots 0 to 2. Slot 0 holds the destination recordset on the unfiltered
        ' table and slot 1 holds the filtered source rows. Both slots are reused for every table
        ' in turn, which is why each is closed in a Finally before the next iteration opens it
        ' again.
        Dim athrRecordsets(2) As ADODB.Recordset
        Dim fldG As ADODB.Field
        ' intData 0 copies across five groups of tables: t_0010 to t_0013, t_0020, t_0030 to
        ' t_0038, six listed tables from t_0040 to t_0060, and t_0100 to t_0105. intData 1 copies
        ' only t_1010 to t_1013. Any other value copies nothing and falls through to return True.
        Select Case frm.intData
            Case 0
                With frm
                    ' Each group repeats the same body and differs only in its table names and log
                    ' codes. Within a group the codes run in blocks of six: base+1 update failed,
                    ' base+2 AddNew failed, base+3 exception in the copy loop, base+4 source open
                    ' failed, base+5 exception around the source open, base+6 destination open
                    ' failed. The base is 0 here, then 6, 12, 18 and 24 for the later intData 0
                    ' groups, and 30 for intData 1.
                    For shtTmp = 10 To 13
                        ' VB6.Format pads the number to four digits, so shtTmp 10 gives "0010" and
                        ' the table t_0010. strQuerySQL is declared inside the loop body, which
                        ' lets every group declare its own.
                        Dim strQuerySQL As String = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp, "0000"))
                        ' The destination is opened on the whole table with arguments 2 and 3,
                        ' unlike the 0 and 1 used for the source below. This open sits before the
                        ' Try, so the Finally blocks below do not run when it fails.
                        If objGenADODB_Processing.Open(cnnComp, athrRecordsets(0), strQuerySQL, 2, 3) = False Then
                            ' Failures the wrapper reports are logged at Warning level with its
                            ' Exception text. A failure abandons the whole copy rather than
                            ' skipping only this table.
                            L_Err_6: Call GlobB.Log(6, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                            T000Get = False
                            Exit Function
                        Else
                            Try
                                ' Concatenation binds looser than +, so intTool + bytFromID is
                                ' summed before it is appended. With intTool 3, bytFromID 1 and
                                ' lngUID 500 the condition reads WHERE tin000 = 4 AND int000 =
                                ' 500. Both operands are Byte, so with overflow checking on, a sum
                                ' past 255 throws inside this Try and is logged under code 5.
                                strQuerySQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp, "0000")) & _
                                                                " WHERE tin000 = " & intTool + bytFromID & _
                                                                " AND int000 = " & lngUID
                                ' The source rows are a filtered view of the same table the
                                ' destination was opened on, so the new rows are appended to the
                                ' table they are copied from.
                                If objGenADODB_Processing.Open(cnnComp, athrRecordsets(1), strQuerySQL, 0, 1) = False Then
                                    L_Err_4: Call GlobB.Log(4, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                    T000Get = False
                                    Exit Function
                                Else
                                    Try
                                        ' A False from MoveFirst is not treated as an error.
                                        ' Nothing is logged, no row is copied for this table, and
                                        ' processing continues with the next table.
                                        If objGenADODB_Processing.MoveFirst(athrRecordsets(1)) = False Then
                                        Else
                                            ' One destination row is added per source row until
                                            ' the source reaches EOF, so two identical source rows
                                            ' produce two identical copies.
                                            Do Until athrRecordsets(1).EOF = True
                                                ' A failed AddNew stops the whole run, but rows
                                                ' already updated in this table and in earlier
                                                ' tables are not undone by this function.
                                                If objGenADODB_Processing.AddNew(athrRecordsets(0)) = False Then
                                                    L_Err_2: Call GlobB.Log(2, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                    T000Get = False
                                                    Exit Function
                                                Else
                                                    ' Fields are matched by name. Both recordsets select
                                                    ' from the same table, so the names line up. A
                                                    ' source field missing from the destination would
                                                    ' throw into the inner Catch, logged as code 3 here.
                                                    For Each fldG In athrRecordsets(1).Fields
                                                        athrRecordsets(0).Fields(fldG.Name).Value = athrRecordsets(1).Fields(fldG.Name).Value
                                                    Next
                                                    ' The copied tin000 is replaced here, while int000
                                                    ' and every other column keep their source values.
                                                    ' The new value adds bytToID to the form's intTool
                                                    ' member rather than to the intTool argument used in
                                                    ' the filter. For example, a form intTool of 3 and a
                                                    ' bytToID of 2 store 5.
                                                    athrRecordsets(0).Fields("tin000").Value = frm.intTool + bytToID

                                                    ' Only Update commits the filled row. On failure,
                                                    ' CancelUpdate discards the pending new row before
                                                    ' the outer Finally closes the destination.
                                                    If objGenADODB_Processing.Update(athrRecordsets(0)) = False Then
                                                        L_Err_1: Call GlobB.Log(1, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                        objGenADODB_Processing.CancelUpdate(athrRecordsets(0))
                                                        T000Get = False
                                                        Exit Function
                                                    End If
                                                End If
                                                ' Advancing the source after the Update is what
                                                ' moves the loop toward EOF. Without this call the
                                                ' loop would keep adding copies of the first row.
                                                athrRecordsets(1).MoveNext()
                                            Loop
                                        End If
                                    Catch expG As Exception
                                        ' Exceptions raised in the copy loop, such as the
                                        ' late-bound frm.intTool read or a field assignment, are
                                        ' logged at Error level with the exception message. This
                                        ' differs from the Warning level used when the wrapper
                                        ' returns False.
                                        L_Err_3: Call GlobB.Log(3, expG.Message, EventLogEntryType.Error)
                                        T000Get = False
                                        Exit Function
                                    Finally
                                        ' This Finally also runs on the Exit Function paths above,
                                        ' so once the source has been opened it is closed on every
                                        ' way out of this block.
                                        objGenADODB_Processing.Close(athrRecordsets(1))
                                    End Try
                                End If
                            Catch expG As Exception
                                ' Exceptions from building the filtered query or opening the
                                ' source land here, after which the Finally below still closes the
                                ' destination.
                                L_Err_5: Call GlobB.Log(5, expG.Message, EventLogEntryType.Error)
                                T000Get = False
                                Exit Function
                            Finally
                                ' The destination is closed after the source, on normal and early
                                ' exits alike. This function does not roll back rows already
                                ' updated in this or earlier tables.
                                objGenADODB_Processing.Close(athrRecordsets(0))
                            End Try
                        End If
                    Next

                    ' This loop runs once, for t_0020 only. It uses log codes 7 to 12 and
                    ' otherwise repeats the first group's steps.
                    For shtTmp = 20 To 20
                        Dim strQuerySQL As String = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp, "0000"))
                        If objGenADODB_Processing.Open(cnnComp, athrRecordsets(0), strQuerySQL, 2, 3) = False Then
                            L_Err_12: Call GlobB.Log(12, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                            T000Get = False
                            Exit Function
                        Else
                            Try
                                strQuerySQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp, "0000")) & _
                                                                " WHERE tin000 = " & intTool + bytFromID & _
                                                                " AND int000 = " & lngUID
                                ' As in the first group, the source is a filtered view of the
                                ' table just opened as the destination, so copies land in the same
                                ' table.
                                If objGenADODB_Processing.Open(cnnComp, athrRecordsets(1), strQuerySQL, 0, 1) = False Then
                                    L_Err_10: Call GlobB.Log(10, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                    T000Get = False
                                    Exit Function
                                Else
                                    Try
                                        If objGenADODB_Processing.MoveFirst(athrRecordsets(1)) = False Then
                                        Else
                                            Do Until athrRecordsets(1).EOF = True
                                                If objGenADODB_Processing.AddNew(athrRecordsets(0)) = False Then
                                                    L_Err_8: Call GlobB.Log(8, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                    T000Get = False
                                                    Exit Function
                                                Else
                                                    For Each fldG In athrRecordsets(1).Fields
                                                        athrRecordsets(0).Fields(fldG.Name).Value = athrRecordsets(1).Fields(fldG.Name).Value
                                                    Next
                                                    athrRecordsets(0).Fields("tin000").Value = frm.intTool + bytToID

                                                    If objGenADODB_Processing.Update(athrRecordsets(0)) = False Then
                                                        L_Err_7: Call GlobB.Log(7, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                        objGenADODB_Processing.CancelUpdate(athrRecordsets(0))
                                                        T000Get = False
                                                        Exit Function
                                                    End If
                                                End If
                                                athrRecordsets(1).MoveNext()
                                            Loop
                                        End If
                                    Catch expG As Exception
                                        L_Err_9: Call GlobB.Log(9, expG.Message, EventLogEntryType.Error)
                                        T000Get = False
                                        Exit Function
                                    Finally
                                        objGenADODB_Processing.Close(athrRecordsets(1))
                                    End Try
                                End If
                            Catch expG As Exception
                                L_Err_11: Call GlobB.Log(11, expG.Message, EventLogEntryType.Error)
                                T000Get = False
                                Exit Function
                            Finally
                                objGenADODB_Processing.Close(athrRecordsets(0))
                            End Try
                        End If
                    Next

                    ' Covers the nine tables t_0030 through t_0038 with log codes 13 to 18.
                    For shtTmp = 30 To 38
                        Dim strQuerySQL As String = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp, "0000"))
                        If objGenADODB_Processing.Open(cnnComp, athrRecordsets(0), strQuerySQL, 2, 3) = False Then
                            L_Err_18: Call GlobB.Log(18, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                            T000Get = False
                            Exit Function
                        Else
                            Try
                                strQuerySQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp, "0000")) & _
                                                                " WHERE tin000 = " & intTool + bytFromID & _
                                                                " AND int000 = " & lngUID
                                If objGenADODB_Processing.Open(cnnComp, athrRecordsets(1), strQuerySQL, 0, 1) = False Then
                                    L_Err_16: Call GlobB.Log(16, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                    T000Get = False
                                    Exit Function
                                Else
                                    Try
                                        If objGenADODB_Processing.MoveFirst(athrRecordsets(1)) = False Then
                                        Else
                                            Do Until athrRecordsets(1).EOF = True
                                                If objGenADODB_Processing.AddNew(athrRecordsets(0)) = False Then
                                                    L_Err_14: Call GlobB.Log(14, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                    T000Get = False
                                                    Exit Function
                                                Else
                                                    For Each fldG In athrRecordsets(1).Fields
                                                        athrRecordsets(0).Fields(fldG.Name).Value = athrRecordsets(1).Fields(fldG.Name).Value
                                                    Next

                                                    athrRecordsets(0).Fields("tin000").Value = frm.intTool + bytToID

                                                    If objGenADODB_Processing.Update(athrRecordsets(0)) = False Then
                                                        L_Err_13: Call GlobB.Log(13, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                        objGenADODB_Processing.CancelUpdate(athrRecordsets(0))
                                                        T000Get = False
                                                        Exit Function
                                                    End If
                                                End If
                                                athrRecordsets(1).MoveNext()
                                            Loop
                                        End If
                                    Catch expG As Exception
                                        L_Err_15: Call GlobB.Log(15, expG.Message, EventLogEntryType.Error)
                                        T000Get = False
                                        Exit Function
                                    Finally
                                        objGenADODB_Processing.Close(athrRecordsets(1))
                                    End Try
                                End If
                            Catch expG As Exception
                                L_Err_17: Call GlobB.Log(17, expG.Message, EventLogEntryType.Error)
                                T000Get = False
                                Exit Function
                            Finally
                                objGenADODB_Processing.Close(athrRecordsets(0))
                            End Try
                        End If
                    Next

                    ' Here shtTmp is only a 1-based index into the list of table numbers below,
                    ' not a table number itself. This group logs codes 19 to 24.
                    For shtTmp = 1 To 6
                        ' Choose returns its shtTmp-th argument as an Object, hence the CShort.
                        ' For example, shtTmp 4 gives 51 and so the table t_0051.
                        Dim shorTmp As Short = CShort(Choose(shtTmp, 40, 45, 50, 51, 55, 60))
                        Dim strQuerySQL As String = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shorTmp, "0000"))
                        If objGenADODB_Processing.Open(cnnComp, athrRecordsets(0), strQuerySQL, 2, 3) = False Then
                            L_Err_24: Call GlobB.Log(24, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                            T000Get = False
                            Exit Function
                        Else
                            Try
                                ' The filtered query is built from shorTmp, the chosen table
                                ' number, so the source and destination name the same table.
                                strQuerySQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shorTmp, "0000")) & _
                                                                " WHERE tin000 = " & intTool + bytFromID & _
                                                                " AND int000 = " & lngUID
                                If objGenADODB_Processing.Open(cnnComp, athrRecordsets(1), strQuerySQL, 0, 1) = False Then
                                    L_Err_22: Call GlobB.Log(22, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                    T000Get = False
                                    Exit Function
                                Else
                                    Try
                                        If objGenADODB_Processing.MoveFirst(athrRecordsets(1)) = False Then
                                        Else
                                            Do Until athrRecordsets(1).EOF = True
                                                If objGenADODB_Processing.AddNew(athrRecordsets(0)) = False Then
                                                    L_Err_20: Call GlobB.Log(20, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                    T000Get = False
                                                    Exit Function
                                                Else
                                                    For Each fldG In athrRecordsets(1).Fields
                                                        athrRecordsets(0).Fields(fldG.Name).Value = athrRecordsets(1).Fields(fldG.Name).Value
                                                    Next
                                                    ' The rewritten tin000 follows the same rule as in
                                                    ' the earlier groups: the form's intTool plus
                                                    ' bytToID.
                                                    athrRecordsets(0).Fields("tin000").Value = frm.intTool + bytToID

                                                    If objGenADODB_Processing.Update(athrRecordsets(0)) = False Then
                                                        L_Err_19: Call GlobB.Log(19, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                        objGenADODB_Processing.CancelUpdate(athrRecordsets(0))
                                                        T000Get = False
                                                        Exit Function
                                                    End If
                                                End If
                                                athrRecordsets(1).MoveNext()
                                            Loop
                                        End If
                                    Catch expG As Exception
                                        L_Err_21: Call GlobB.Log(21, expG.Message, EventLogEntryType.Error)
                                        T000Get = False
                                        Exit Function
                                    Finally
                                        objGenADODB_Processing.Close(athrRecordsets(1))
                                    End Try
                                End If
                            Catch expG As Exception
                                L_Err_23: Call GlobB.Log(23, expG.Message, EventLogEntryType.Error)
                                T000Get = False
                                Exit Function
                            Finally
                                objGenADODB_Processing.Close(athrRecordsets(0))
                            End Try
                        End If
                    Next

                    ' Three-digit numbers are still padded to four, so 100 gives t_0100. This
                    ' group logs codes 25 to 30.
                    For shtTmp = 100 To 105
                        Dim strQuerySQL As String = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp, "0000"))
                        If objGenADODB_Processing.Open(cnnComp, athrRecordsets(0), strQuerySQL, 2, 3) = False Then
                            L_Err_30: Call GlobB.Log(30, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                            T000Get = False
                            Exit Function
                        Else
                            Try
                                strQuerySQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp, "0000")) & _
                                                                " WHERE tin000 = " & intTool + bytFromID & _
                                                                " AND int000 = " & lngUID
                                If objGenADODB_Processing.Open(cnnComp, athrRecordsets(1), strQuerySQL, 0, 1) = False Then
                                    L_Err_28: Call GlobB.Log(28, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                    T000Get = False
                                    Exit Function
                                Else
                                    Try
                                        If objGenADODB_Processing.MoveFirst(athrRecordsets(1)) = False Then
                                        Else
                                            Do Until athrRecordsets(1).EOF = True
                                                If objGenADODB_Processing.AddNew(athrRecordsets(0)) = False Then
                                                    L_Err_26: Call GlobB.Log(26, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                    T000Get = False
                                                    Exit Function
                                                Else
                                                    For Each fldG In athrRecordsets(1).Fields
                                                        athrRecordsets(0).Fields(fldG.Name).Value = athrRecordsets(1).Fields(fldG.Name).Value
                                                    Next
                                                    athrRecordsets(0).Fields("tin000").Value = frm.intTool + bytToID

                                                    If objGenADODB_Processing.Update(athrRecordsets(0)) = False Then
                                                        L_Err_25: Call GlobB.Log(25, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                        objGenADODB_Processing.CancelUpdate(athrRecordsets(0))
                                                        T000Get = False
                                                        Exit Function
                                                    End If
                                                End If
                                                athrRecordsets(1).MoveNext()
                                            Loop
                                        End If
                                    Catch expG As Exception
                                        L_Err_27: Call GlobB.Log(27, expG.Message, EventLogEntryType.Error)
                                        T000Get = False
                                        Exit Function
                                    Finally
                                        objGenADODB_Processing.Close(athrRecordsets(1))
                                    End Try
                                End If
                            Catch expG As Exception
                                L_Err_29: Call GlobB.Log(29, expG.Message, EventLogEntryType.Error)
                                T000Get = False
                                Exit Function
                            Finally
                                objGenADODB_Processing.Close(athrRecordsets(0))
                            End Try
                        End If
                    Next
                End With

            ' For intData 1 the same four positions are used but offset by 1000, giving the tables
            ' t_1010 to t_1013 with log codes 31 to 36.
            Case 1
                With frm
                    For shtTmp = 10 To 13
                        ' shtTmp + 1000 already has four digits, so the format adds no padding: 12
                        ' becomes "1012".
                        Dim strQuerySQL As String = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp + 1000, "0000"))
                        If objGenADODB_Processing.Open(cnnComp, athrRecordsets(0), strQuerySQL, 2, 3) = False Then
                            L_Err_36: Call GlobB.Log(36, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                            T000Get = False
                            Exit Function
                        Else
                            Try
                                strQuerySQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(shtTmp + 1000, "0000")) & _
                                                                " WHERE tin000 = " & intTool + bytFromID & _
                                                                " AND int000 = " & lngUID
                                If objGenADODB_Processing.Open(cnnComp, athrRecordsets(1), strQuerySQL, 0, 1) = False Then
                                    L_Err_34: Call GlobB.Log(34, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                    T000Get = False
                                    Exit Function
                                Else
                                    Try
                                        If objGenADODB_Processing.MoveFirst(athrRecordsets(1)) = False Then
                                        Else
                                            Do Until athrRecordsets(1).EOF = True
                                                If objGenADODB_Processing.AddNew(athrRecordsets(0)) = False Then
                                                    L_Err_32: Call GlobB.Log(32, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                    T000Get = False
                                                    Exit Function
                                                Else
                                                    For Each fldG In athrRecordsets(1).Fields
                                                        athrRecordsets(0).Fields(fldG.Name).Value = athrRecordsets(1).Fields(fldG.Name).Value
                                                    Next
                                                    ' The copies again take the form's intTool plus
                                                    ' bytToID as their tin000, with all other columns
                                                    ' copied unchanged.
                                                    athrRecordsets(0).Fields("tin000").Value = frm.intTool + bytToID

                                                    If objGenADODB_Processing.Update(athrRecordsets(0)) = False Then
                                                        L_Err_31: Call GlobB.Log(31, objGenADODB_Processing.Exception, EventLogEntryType.Warning)
                                                        objGenADODB_Processing.CancelUpdate(athrRecordsets(0))
                                                        T000Get = False
                                                        Exit Function
                                                    End If
                                                End If
                                                athrRecordsets(1).MoveNext()
                                            Loop
                                        End If
                                    Catch expG As Exception
                                        L_Err_33: Call GlobB.Log(33, expG.Message, EventLogEntryType.Error)
                                        T000Get = False
                                        Exit Function
                                    Finally
                                        objGenADODB_Processing.Close(athrRecordsets(1))
                                    End Try
                                End If
                            Catch expG As Exception
                                L_Err_35: Call GlobB.Log(35, expG.Message, EventLogEntryType.Error)
                                T000Get = False
                                Exit Function
                            Finally
                                objGenADODB_Processing.Close(athrRecordsets(0))
                            End Try
                        End If
                    Next
                End With
        End Select

        ' Reached only when no step above returned False. This includes the cases where intData is
        ' neither 0 nor 1 and where MoveFirst returned False for every table, so True does not
        ' mean any row was copied.
        T000Get = True

    End Function

End Module
