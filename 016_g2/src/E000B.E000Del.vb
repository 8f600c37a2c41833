Imports ADODB
Imports Microsoft.VisualBasic.Compatibility

Partial Module E000B

    ''' <summary>
    ''' Returns True only when the chosen path finishes. The result starts as False, so an intMode
    ''' outside 0 to 3, or a bytToID other than 0, 10 or 20 in modes 1 and 3, returns False without
    ''' touching the database. bytFromID only matters on the range path, where it selects the source
    ''' rows.
    ''' </summary>
    Public Function E000Del(ByRef frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        ' ----------------------------------------------------------------------
        ' Procedimiento : E000Del
        ' Creado el     : 17/10/2006
        ' Descripción   : Proceso de borrado de E000
        ' Revisiones    :
        ' V1.0.7 22/05/2010 Incluidas tablas de control de deducciones
        '               del libro E000 Activos.
        ' ----------------------------------------------------------------------
        Dim rstData As New ADODB_Processing.Recordset
        ' One command object is reused for every DELETE; CommandType and CommandText are set again
        ' before each Execute, so the previous statement never carries over into the next.
        Dim Cmd As New ADODB_Processing.Command

        Dim sSQL As String, st As Short, comm As Short
        ' Slot 0 holds the outer recordset of each loop and slot 1 the per-row source lookup
        ' inside the t_0010 loop; rstData.Open fills the slot it is given and rstData.Close
        ' releases it.
        Dim arrRecordsets(2) As ADODB.Recordset

        ' frm is late bound, so intMode, intTool and lngUID are resolved at run time and must
        ' exist on whatever object the caller passes.
        Select Case frm.intMode

            ' Borrado de un solo elemento
            Case 0, 2

                ' Modes 0 and 2 delete a single element, passing only the destination ID;
                ' bytFromID is ignored here.
                If E000DelSub(frm, bytToID) Then

                    E000Del = True

                End If

            Case 1, 3

                Select Case bytToID

                    Case 10, 20

                        ' Proceso de borrado del plan
                        If E000DelSub(frm, bytToID) Then

                            E000Del = True

                        End If

                    ' Range path. In every SQL string below, + binds tighter than &, so
                    ' frm.intTool + bytToID or + bytFromID is summed before being appended. For
                    ' example, with intTool 100 and bytFromID 10, the source rows use tin000 = 110
                    ' and the destination rows tin000 = 100, since bytToID is 0 here.
                    Case 0

                        ' Borrado de un rango de planes
                        sSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " ORDER BY int001"

                        ' A forward-only, read-only cursor is enough because the rows are read
                        ' once in int001 order and changed only through separate DELETE
                        ' statements.
                        If rstData.Open(My.Settings.ADODB_ConnectionClass, arrRecordsets(0), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then

                            Try
                                ' When MoveFirst returns False, the loop and the t_0010 delete
                                ' below are both skipped, and execution goes on to the child
                                ' tables.
                                If rstData.MoveFirst(arrRecordsets(0)) Then

                                    ' Borrado de tablas origen hasta destino
                                    Do While arrRecordsets(0).EOF = False

                                        ' Looks up the source row with the same int001 as the
                                        ' current destination row; int001 is the key that pairs
                                        ' source and destination entries.
                                        sSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & arrRecordsets(0).Fields("int001").Value

                                        If rstData.Open(My.Settings.ADODB_ConnectionClass, arrRecordsets(1), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then

                                            Try
                                                ' BOF and EOF both False means the lookup returned
                                                ' at least one row; only the first one is compared.
                                                If arrRecordsets(1).BOF = False And arrRecordsets(1).EOF = False Then

                                                    ' El concepto existe, comprobar si se puede borrar
                                                    If arrRecordsets(1).Fields("tin010").Value = arrRecordsets(0).Fields("tin010").Value And arrRecordsets(1).Fields("int010").Value = arrRecordsets(0).Fields("int010").Value Then


                                                        ' Source and destination agree on tin010 and int010,
                                                        ' so the relation rows are kept. Only when the
                                                        ' source sin002 is -1 are the destination's t_0012
                                                        ' rows for this int001 deleted; any other sin002
                                                        ' value deletes nothing for this row.
                                                        If arrRecordsets(1).Fields("sin002").Value = -1 Then

                                                            ' Borrado del asiento secundario por atributo temporal de deducción
                                                            sSQL = "DELETE FROM t_0012 WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " AND int001 = " & arrRecordsets(0).Fields("int001").Value

                                                            Cmd.CommandType = CommandTypeEnum.adCmdText
                                                            Cmd.CommandText = sSQL

                                                            If Cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then

                                                                ' Each failure point passes its own code to Log, 1
                                                                ' to 17 in this function. Warning is used when a
                                                                ' wrapper or command reports failure and Error for a
                                                                ' caught exception, so a log entry identifies the
                                                                ' exact step.
                                                                Log(1, Cmd.Exception, EventLogEntryType.Warning)

                                                                E000Del = False
                                                                Exit Function

                                                            End If

                                                        End If

                                                    Else

                                                        ' Borrado de las tablas de relaciones
                                                        For st = 11 To 13

                                                            ' The source differs in tin010 or int010, so all
                                                            ' three relation tables t_0011, t_0012 and t_0013
                                                            ' lose their destination rows for this int001.
                                                            ' VB6.Format pads st to four digits, so 11 becomes
                                                            ' t_0011.
                                                            sSQL = "DELETE FROM t_" & VB6.Format(st, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " AND int001 = " & arrRecordsets(0).Fields("int001").Value

                                                            Cmd.CommandType = CommandTypeEnum.adCmdText
                                                            Cmd.CommandText = sSQL

                                                            If Cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then

                                                                Log(2, Cmd.Exception, EventLogEntryType.Warning)

                                                                E000Del = False
                                                                Exit Function

                                                            End If

                                                        Next

                                                    End If
                                                Else
                                                    ' Si no se tiene tabla destino se borra tablas relación
                                                    For st = 11 To 13

                                                        ' No source row with this int001 exists, so the
                                                        ' destination's relation rows are removed the same
                                                        ' way as for a mismatch, under their own log code.
                                                        sSQL = "DELETE FROM t_" & VB6.Format(st, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " AND int001 = " & arrRecordsets(0).Fields("int001").Value

                                                        Cmd.CommandType = CommandTypeEnum.adCmdText
                                                        Cmd.CommandText = sSQL

                                                        If Cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then

                                                            Log(3, Cmd.Exception, EventLogEntryType.Warning)

                                                            E000Del = False
                                                            Exit Function

                                                        End If

                                                    Next
                                                End If

                                            Catch ex As Exception

                                                ' Exit Function inside Try still runs Finally, so
                                                ' the lookup recordset in slot 1 is closed before
                                                ' returning False.
                                                Log(4, ex.Message, EventLogEntryType.Error)

                                                E000Del = False
                                                Exit Function

                                            Finally

                                                ' Slot 1 is closed before the outer recordset
                                                ' advances, so the same slot can be reopened for the
                                                ' next destination row.
                                                rstData.Close(arrRecordsets(1))

                                            End Try

                                        Else

                                            Log(5, rstData.Exception, EventLogEntryType.Warning)

                                            E000Del = False
                                            Exit Function

                                        End If

                                        arrRecordsets(0).MoveNext()

                                    Loop

                                    ' Si se han borrado todas las tablas relacionadas se borra el programa
                                    sSQL = "DELETE FROM t_0010 WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID
                                    ' Runs once, after every destination row has been processed,
                                    ' and deletes all t_0010 rows for the destination ID and user
                                    ' in one statement, without an int001 filter.
                                    Cmd.CommandType = CommandTypeEnum.adCmdText
                                    Cmd.CommandText = sSQL

                                    If Cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then

                                        Log(6, Cmd.Exception, EventLogEntryType.Warning)

                                        E000Del = False
                                        Exit Function

                                    End If

                                End If

                            Catch ex As Exception

                                Log(7, ex.Message, EventLogEntryType.Error)

                                E000Del = False
                                Exit Function

                            Finally

                                ' The outer recordset is closed on every exit from the Try,
                                ' including the early returns inside the loop, so slot 0 can be
                                ' reused by the child-table loops below.
                                rstData.Close(arrRecordsets(0))

                            End Try

                        Else

                            Log(8, rstData.Exception, EventLogEntryType.Warning)

                            E000Del = False
                            Exit Function

                        End If

                        ' Borrado de tablas hijo del primer nivel
                        For st = 30 To 38

                            ' For the first-level children t_0030 to t_0038, each table is read
                            ' under the source ID. For each int001 found, the destination rows
                            ' with the same int001 are deleted, so destination rows with no source
                            ' counterpart remain. A table with no source rows is skipped once
                            ' MoveFirst returns False.
                            sSQL = "SELECT int001 FROM t_" & VB6.Format(st, "0000") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " ORDER BY int001"

                            If rstData.Open(My.Settings.ADODB_ConnectionClass, arrRecordsets(0), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then

                                Try
                                    If rstData.MoveFirst(arrRecordsets(0)) Then

                                        Do While arrRecordsets(0).EOF = False

                                            sSQL = "DELETE FROM t_" & VB6.Format(st, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " AND int001 = " & arrRecordsets(0).Fields("int001").Value

                                            Cmd.CommandType = CommandTypeEnum.adCmdText
                                            Cmd.CommandText = sSQL

                                            If Cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then

                                                Log(9, Cmd.Exception, EventLogEntryType.Warning)

                                                E000Del = False
                                                Exit Function

                                            End If

                                            arrRecordsets(0).MoveNext()

                                        Loop

                                    End If

                                Catch ex As Exception

                                    Log(10, ex.Message, EventLogEntryType.Error)

                                    E000Del = False
                                    Exit Function

                                Finally

                                    rstData.Close(arrRecordsets(0))

                                End Try

                            Else

                                Log(11, rstData.Exception, EventLogEntryType.Warning)

                                E000Del = False
                                Exit Function

                            End If

                        Next

                        ' Borrado de tablas hijo del segundo nivel
                        For comm = 1 To 6

                            ' Choose picks the comm-th value, so comm 1 to 6 give t_0040, t_0045,
                            ' t_0050, t_0051, t_0055 and t_0060; for example, comm = 4 gives 51.
                            ' The returned Object is converted with CShort so st can be formatted
                            ' as before.
                            st = CShort(Choose(comm, 40, 45, 50, 51, 55, 60))

                            sSQL = "SELECT int001 FROM t_" & VB6.Format(st, "0000") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " ORDER BY int001"

                            If rstData.Open(My.Settings.ADODB_ConnectionClass, arrRecordsets(0), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then

                                Try
                                    If rstData.MoveFirst(arrRecordsets(0)) Then

                                        Do While arrRecordsets(0).EOF = False

                                            ' Same pairing by int001 as the first level. A failure
                                            ' here returns at once, so the second-level tables
                                            ' after the current one are not touched.
                                            sSQL = "DELETE FROM t_" & VB6.Format(st, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " AND int001 = " & arrRecordsets(0).Fields("int001").Value

                                            Cmd.CommandType = CommandTypeEnum.adCmdText
                                            Cmd.CommandText = sSQL

                                            If Cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then

                                                Log(12, Cmd.Exception, EventLogEntryType.Warning)

                                                E000Del = False
                                                Exit Function

                                            End If

                                            arrRecordsets(0).MoveNext()

                                        Loop

                                    End If

                                Catch ex As Exception

                                    Log(13, ex.Message, EventLogEntryType.Error)

                                    E000Del = False
                                    Exit Function

                                Finally

                                    rstData.Close(arrRecordsets(0))

                                End Try

                            Else

                                Log(14, rstData.Exception, EventLogEntryType.Warning)

                                E000Del = False
                                Exit Function

                            End If
                        Next

                        ' Borrado de tablas A100
                        sSQL = "SELECT int000 FROM t_0100 WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & -1 & " AND int002 = " & -1

                        ' The source must hold a t_0100 row for this user with int001 and int002
                        ' both -1. Only its presence is tested; no field is read.
                        If rstData.Open(My.Settings.ADODB_ConnectionClass, arrRecordsets(0), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then

                            Try
                                If arrRecordsets(0).BOF = False And arrRecordsets(0).EOF = False Then

                                    ' When that row exists, t_0100 to t_0105 lose every
                                    ' destination row for the user, with no int001 filter;
                                    ' otherwise these six tables are left as they are.
                                    For st = 100 To 105

                                        sSQL = "DELETE FROM t_" & VB6.Format(st, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID

                                        Cmd.CommandType = CommandTypeEnum.adCmdText
                                        Cmd.CommandText = sSQL

                                        If Cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then

                                            Log(15, Cmd.Exception, EventLogEntryType.Warning)

                                            E000Del = False
                                            Exit Function

                                        End If

                                    Next

                                End If

                            Catch ex As Exception

                                Log(16, ex.Message, EventLogEntryType.Error)

                                E000Del = False
                                Exit Function

                            Finally

                                rstData.Close(arrRecordsets(0))

                            End Try

                        Else

                            Log(17, rstData.Exception, EventLogEntryType.Warning)

                            E000Del = False
                            Exit Function

                        End If

                        ' Reached only when no step above returned early, so True means every
                        ' deletion that applied on the range path has run.
                        E000Del = True

                End Select

        End Select

    End Function

End Module
