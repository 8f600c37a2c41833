' Copies one record set, identified by a tool offset, a UID and an MID, into a new set under a
' different tool offset, working table by table through t_0010, t_0011, t_0012 and t_0013 in that
' order. For each table, the source rows are read through a forward-only, read-only recordset, and
' each copy is added through a second, dynamic and optimistic recordset opened on the whole table.
' When frm.intChk is 2, the copies are given a new MID position worked out once at the start and
' reused for all four tables. Any failure is logged with its own numeric code and ends the method
' with False, while the remaining tables are left untouched.
Partial Module E000B
    ''' <summary>
    ''' frm is late-bound and must expose intChk, intTool, lngUID, lngMID, Name and strNam, plus
    ''' TabPageArray_Count and TabPageArray_Get. Rows copied into earlier tables are not undone by
    ''' this method when a later table fails.
    ''' </summary>
    Public Function E000PutSub(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        Dim e As New ADODB_Processing.Recordset : Dim rs(1) As ADODB.Recordset : Dim fld As ADODB.Field : Dim strSQL As String : Dim objItem As Object : Dim tpp As New TabPage_Parameter : Dim intPos As Integer

        ' AndAlso means E000MID is called only when intChk is 2, and intPos is raised by one only
        ' if that call returns True.
        If frm.intChk = 2 AndAlso E000MID(frm, intPos) Then intPos += 1

        ' This recordset covers the whole table and is used only as the target for AddNew, which
        ' is why it is opened updatable.
        strSQL = SQL_SELECT_FROM("t_0010")
        If e.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                ' In VB, + binds tighter than &, so intTool + bytFromID is summed before it is
                ' joined into the text. For example, intTool 100 with bytFromID 1 selects tin000 =
                ' 101.
                strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID
                If e.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' When the source is empty, no row is copied into t_0010 and the method
                        ' moves on to t_0011 without logging.
                        If Not rs(1).BOF And Not rs(1).EOF Then
                            If e.AddNew(rs(0)) Then
                                ' Every column is copied by name, and this works because source
                                ' and target are the same table. Key columns are overwritten just
                                ' below.
                                For Each fld In rs(1).Fields : rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value : Next
                                ' Moves the copy to the target offset. For example, intTool 100
                                ' with bytToID 2 writes tin000 = 102.
                                rs(0).Fields("tin000").Value = frm.intTool + bytToID
                                ' For forms named E000F or T500F, sin010 keeps the value copied
                                ' from the source row.
                                Select Case frm.Name
                                    Case "E000F", "T500F"
                                    Case Else
                                        ' The loop stops at Count - 2, so the last tab page is
                                        ' never checked.
                                        For objItem = 0 To frm.TabPageArray_Count - 2
                                            frm.TabPageArray_Get(objItem, tpp)
                                            ' The first tab page matching tool, UID and MID
                                            ' supplies sin010. If none matches, the copied value
                                            ' stays.
                                            If tpp.intTool = frm.intTool And tpp.lngUID = frm.lngUID And tpp.lngMID = frm.lngMID Then
                                                rs(0).Fields("sin010").Value = tpp.intEnd
                                                Exit For
                                            End If
                                        Next
                                End Select

                                ' With intChk -1 only sin001 changes, and the copy keeps the
                                ' source MID.
                                If frm.intChk = -1 Then rs(0).Fields("sin001").Value = -2
                                ' With intChk 2 the copy is also moved to position intPos and
                                ' given the form's strNam. int000 stays the same.
                                If frm.intChk = 2 Then
                                    rs(0).Fields("sin001").Value = -2
                                    rs(0).Fields("int001").Value = intPos
                                    rs(0).Fields("vch010").Value = frm.strNam
                                End If
                                ' On a failed Update, the pending new row is cancelled before
                                ' returning, so the target recordset is not left mid-edit.
                                If e.Update(rs(0)) Then
                                Else
                                    Log(1, e.Exception, EventLogEntryType.Warning) : e.CancelUpdate(rs(0)) : Return False
                                End If
                            Else
                                Log(2, e.Exception, EventLogEntryType.Warning) : Return False
                            End If
                        End If
                    Catch ex As Exception
                        Log(3, ex.Message, EventLogEntryType.Error) : Return False
                    Finally
                        ' The inner Finally closes the source recordset, and the outer one closes
                        ' the target. Both run even on Return False.
                        e.Close(rs(1))
                    End Try
                Else
                    Log(4, e.Exception, EventLogEntryType.Warning) : Return False
                End If
            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error) : Return False
            Finally
                e.Close(rs(0))
            End Try
        Else
            Log(6, e.Exception, EventLogEntryType.Warning) : Return False
        End If

        ' t_0011 repeats the single-row copy of t_0010 without the sin010, sin001 and vch010
        ' changes, and only int001 is replaced when intChk is 2.
        strSQL = SQL_SELECT_FROM("t_0011")
        If e.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                strSQL = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID
                If e.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' Unlike t_0010, an empty source here is treated as an error: code 9 is
                        ' logged with no message and the method returns False.
                        If Not rs(1).BOF And Not rs(1).EOF Then
                            If e.AddNew(rs(0)) Then
                                For Each fld In rs(1).Fields : rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value : Next
                                rs(0).Fields("tin000").Value = frm.intTool + bytToID
                                If frm.intChk = 2 Then rs(0).Fields("int001").Value = intPos
                                If e.Update(rs(0)) Then
                                Else
                                    Log(7, e.Exception, EventLogEntryType.Warning) : e.CancelUpdate(rs(0)) : Return False
                                End If
                            Else
                                Log(8, e.Exception, EventLogEntryType.Warning) : Return False
                            End If
                        Else
                            Log(9, "", EventLogEntryType.Warning) : Return False
                        End If
                    Catch ex As Exception
                        Log(10, ex.Message, EventLogEntryType.Error) : Return False
                    Finally
                        e.Close(rs(1))
                    End Try
                Else
                    Log(11, e.Exception, EventLogEntryType.Warning) : Return False
                End If
            Catch ex As Exception
                Log(12, ex.Message, EventLogEntryType.Error) : Return False
            Finally
                e.Close(rs(0))
            End Try
        Else
            Log(13, e.Exception, EventLogEntryType.Warning) : Return False
        End If

        ' t_0012 can hold many rows per key, so each source row becomes its own new row under the
        ' target offset.
        strSQL = SQL_SELECT_FROM("t_0012")
        If e.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                strSQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID
                If e.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' The loop runs only when e.MoveFirst reports success. The body is skipped
                        ' when it returns False.
                        If e.MoveFirst(rs(1)) Then
                            While Not rs(1).EOF
                                If e.AddNew(rs(0)) Then
                                    For Each fld In rs(1).Fields : rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value : Next
                                    rs(0).Fields("tin000").Value = frm.intTool + bytToID
                                    If frm.intChk = 2 Then rs(0).Fields("int001").Value = intPos
                                    If e.Update(rs(0)) Then
                                    Else
                                        Log(14, e.Exception, EventLogEntryType.Warning) : e.CancelUpdate(rs(0)) : Return False
                                    End If
                                Else
                                    Log(15, e.Exception, EventLogEntryType.Warning) : Return False
                                End If
                                ' The source is advanced only after a successful Update, because
                                ' any failure above has already returned.
                                rs(1).MoveNext()
                            End While
                        End If
                    Catch ex As Exception
                        Log(16, ex.Message, EventLogEntryType.Error) : Return False
                    Finally
                        e.Close(rs(1))
                    End Try
                Else
                    Log(17, e.Exception, EventLogEntryType.Warning) : Return False
                End If
            Catch ex As Exception
                Log(18, ex.Message, EventLogEntryType.Error) : Return False
            Finally
                e.Close(rs(0))
            End Try
        Else
            Log(19, e.Exception, EventLogEntryType.Warning) : Return False
        End If

        ' t_0013 is copied in exactly the same row-by-row way as t_0012, using log codes 20 to 25.
        strSQL = SQL_SELECT_FROM("t_0013")
        If e.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                strSQL = SQL_SELECT_FROM("t_0013") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID
                If e.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If e.MoveFirst(rs(1)) Then
                            While Not rs(1).EOF
                                If e.AddNew(rs(0)) Then
                                    For Each fld In rs(1).Fields : rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value : Next
                                    rs(0).Fields("tin000").Value = frm.intTool + bytToID
                                    If frm.intChk = 2 Then rs(0).Fields("int001").Value = intPos
                                    If e.Update(rs(0)) Then
                                    Else
                                        Log(20, e.Exception, EventLogEntryType.Warning) : e.CancelUpdate(rs(0)) : Return False
                                    End If
                                Else
                                    Log(21, e.Exception, EventLogEntryType.Warning) : Return False
                                End If
                                rs(1).MoveNext()
                            End While
                        End If
                    Catch ex As Exception
                        Log(22, ex.Message, EventLogEntryType.Error) : Return False
                    Finally
                        e.Close(rs(1))
                    End Try
                Else
                    Log(23, e.Exception, EventLogEntryType.Warning) : Return False
                End If
            Catch ex As Exception
                Log(24, ex.Message, EventLogEntryType.Error) : Return False
            Finally
                e.Close(rs(0))
            End Try
        Else
            Log(25, e.Exception, EventLogEntryType.Warning) : Return False
        End If

        ' True is reached only when every table was opened and each source row found was written.
        Return True
    End Function
End Module
