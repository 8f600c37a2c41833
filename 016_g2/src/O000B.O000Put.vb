' Copies the stored records of one tool slot to another slot for the form that is passed in. First
' it copies the single main row from t_0011 or t_1011, then the ordered detail rows of two more
' tables. The form's name picks the table family, and the form supplies intTool, lngUID, lngMID
' and strFile; bytFromID and bytToID are added to intTool to give the source and target tin000
' values. For each table it opens an updatable target recordset and a read-only source recordset,
' then adds copies field by field. Any failure logs a numbered event and returns False, and rows
' already written are not undone here.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Module O000B
    Public Function O000Put( _
        ByRef frm As Object, _
        ByRef bytFromID As Byte, _
        ByRef bytToID As Byte) _
    As Boolean

        ' Rs wraps open, add, update and close, returning Boolean results and exposing the last
        ' error text through Exception for logging.
        Dim Rs As New ADODB_Processing.Recordset 'database recordset
        Dim sSQL As String = ""

        ' D(0) is the writable target and D(1) the read-only source; both slots are reused for
        ' every table pass.
        Dim D(1) As ADODB.Recordset
        Dim E As ADODB.Field 'recordset field

        ' If frm.Name matches neither case, sSQL stays empty when the open is attempted.
        Select Case frm.Name
            Case "J000F" : sSQL = SQL_SELECT_FROM("t_0011")
            Case "O000F" : sSQL = SQL_SELECT_FROM("t_1011")
        End Select

        ' A dynamic, optimistic cursor on the unfiltered table is what lets AddNew and Update
        ' insert rows.
        If Rs.Open(My.Settings.ADODB_ConnectionClass, D(0), sSQL, _
            ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then


            Try

                Select Case frm.Name
                    Case "J000F"
                        ' The source key is intTool + bytFromID: with intTool 10 and bytFromID 2
                        ' it selects tin000 = 12. J000F also filters by lngMID.
                        sSQL = SQL_SELECT_FROM("t_0011") & _
                            " WHERE tin000 = " & (frm.intTool + bytFromID) & _
                            " AND int000 = " & frm.lngUID & _
                            " AND int001 = " & frm.lngMID
                    Case "O000F"
                        sSQL = SQL_SELECT_FROM("t_1011") & _
                            " WHERE tin000 = " & (frm.intTool + bytFromID) & _
                            " AND int000 = " & frm.lngUID
                End Select

                If Rs.Open(My.Settings.ADODB_ConnectionClass, D(1), sSQL, _
                    ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then


                    Try

                        ' An empty source copies nothing but is not an error, so the detail tables
                        ' are still processed.
                        If Not D(1).BOF And Not D(1).EOF Then
                            If Rs.AddNew(D(0)) Then

                                ' Columns are matched by name, so every source column must exist
                                ' in the target table.
                                For Each E In D(1).Fields
                                D(0).Fields(E.Name).Value = D(1).Fields(E.Name).Value
                                Next

                                ' The copied key is overwritten so the new row belongs to the
                                ' target slot: intTool 10 with bytToID 3 gives tin000 = 13.
                                D(0).Fields("tin000").Value = frm.intTool + bytToID

                                Dim S As New ADODB.Stream
                                Try
                                    S.Type = ADODB.StreamTypeEnum.adTypeBinary
                                    S.Open()
                                    ' ima010 is replaced with the bytes of strFile, read from the
                                    ' temp folder under the manufacturer and product name. A
                                    ' missing file throws and is logged as event 3.
                                    S.LoadFromFile(IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                    D(0).Fields("ima010").Value = S.Read()
                                Finally
                                    ' The stream is closed only if it reached the open state,
                                    ' since it may not have.
                                    If S.State = ADODB.ObjectStateEnum.adStateOpen Then S.Close()
                                    S = Nothing
                                End Try

                                ' The pending new row is cancelled before returning, so D(0) is
                                ' not left mid-edit when it is closed.
                                If Not Rs.Update(D(0)) Then
                                    Log(1, Rs.Exception, EventLogEntryType.Warning)
                                    Rs.CancelUpdate(D(0))
                                    Return False
                                End If
                            Else
                                Log(2, Rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If

                    Catch ex As Exception
                        Log(3, ex.Message, EventLogEntryType.Error)
                        Return False

                    Finally
                        ' Finally blocks close each recordset even when a Return above exits
                        ' early.
                        Rs.Close(D(1))
                    End Try

                Else
                    Log(4, Rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)
                Return False

            Finally
                Rs.Close(D(0))
            End Try

        Else
            Log(6, Rs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' The "0000" format pads i, giving t_0012 and t_0013 for J000F, or t_1012 and t_1013 for
        ' O000F.
        For i As Int16 = 12 To 13

            Select Case frm.Name
                Case "J000F" : sSQL = SQL_SELECT_FROM("t_" & Support.Format(i, "0000"))
                Case "O000F" : sSQL = SQL_SELECT_FROM("t_" & Support.Format(i + 1000, "0000"))
            End Select

            If Rs.Open(My.Settings.ADODB_ConnectionClass, D(0), sSQL, _
                ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then


                Try

                    Select Case frm.Name
                        Case "J000F"
                            ' Ordering by the sequence column inserts the detail rows in their
                            ' original order.
                            sSQL = SQL_SELECT_FROM("t_" & Support.Format(i, "0000")) & _
                                " WHERE tin000 = " & (frm.intTool + bytFromID) & _
                                " AND int000 = " & frm.lngUID & _
                                " AND int001 = " & frm.lngMID & _
                                " ORDER BY int002"
                        Case "O000F"
                            sSQL = SQL_SELECT_FROM("t_" & Support.Format(i + 1000, "0000")) & _
                                " WHERE tin000 = " & (frm.intTool + bytFromID) & _
                                " AND int000 = " & frm.lngUID & _
                                " ORDER BY int001"
                    End Select

                    If Rs.Open(My.Settings.ADODB_ConnectionClass, D(1), sSQL, _
                        ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then


                        Try

                            ' If MoveFirst returns False, this table is skipped and the loop goes
                            ' on with nothing logged.
                            If Rs.MoveFirst(D(1)) Then
                                While Not D(1).EOF
                                    If Rs.AddNew(D(0)) Then

                                        For Each E In D(1).Fields
                                            D(0).Fields(E.Name).Value = D(1).Fields(E.Name).Value
                                        Next
                                        ' Detail rows keep every source value except the slot key;
                                        ' no image is replaced here.
                                        D(0).Fields("tin000").Value = frm.intTool + bytToID

                                        If Not Rs.Update(D(0)) Then
                                            Log(7, Rs.Exception, EventLogEntryType.Warning)
                                            Rs.CancelUpdate(D(0))
                                            Return False
                                        End If
                                    Else
                                        Log(8, Rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    D(1).MoveNext()
                                End While
                            End If

                        Catch ex As Exception
                            Log(9, ex.Message, EventLogEntryType.Error)
                            Return False

                        Finally
                            Rs.Close(D(1))
                        End Try

                    Else
                        Log(10, Rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                Catch ex As Exception
                    Log(11, ex.Message, EventLogEntryType.Error)
                    Return False

                Finally
                    Rs.Close(D(0))
                End Try

            Else
                Log(12, Rs.Exception, EventLogEntryType.Warning)
                Return False
            End If

        Next

        ' True is reached only after the main row and both detail tables have been copied without
        ' a failure.
        Return True

    End Function

End Module
