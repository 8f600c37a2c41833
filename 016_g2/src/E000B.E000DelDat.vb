' Deletes the rows of a target tool slot that match the references listed in t_0012 for a source
' slot, then deletes the target slot's t_0010 to t_0013 rows. E000DelDat reads t_0012 forward-only
' and handles one row at a time. For each referenced table (int010) it runs DELETE statements
' against t_NNNN tables, keyed by the target tin000 value, frm.lngUID, the tin001 group and the
' int001 record. The module-level LoadArray works as a set of (bytKub, table, record, field) keys
' already handled, so a repeated reference triggers no second delete. Each failed query or delete
' logs its own numbered entry and returns False at once, and this code does not undo deletes
' already executed.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E000B
    ''' <summary>
    ''' frm is typed Object, so lngMID, intTool, lngUID and intChk are bound at run time. A missing
    ''' member raises an error only when it is reached, and in the first Select Case that error is
    ''' outside any Try and goes to the caller. Rows are read with tin000 = frm.intTool + bytFromID
    ''' and deleted with tin000 = frm.intTool + bytToID. The result is True only when every query
    ''' and delete succeeded.
    ''' </summary>
    Public Function E000DelDat(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        ' One Recordset wrapper and one Command are reused for every query and delete. rs opens
        ' both rsTree_0012(0) for the outer t_0012 walk and rsTree_0012(1) for the inner s_0001
        ' walk, and each is closed in its own Finally.
        Dim rs As New ADODB_Processing.Recordset
        Dim cmd As New ADODB_Processing.Command

        Dim bytKub As Byte
        Dim intTbl As Integer
        Dim lngRec As Integer
        Dim intFie As Integer

        ' Index 0 holds the t_0012 rows being walked. Index 1 holds the s_0001 rows, which are
        ' opened per row while index 0 is still open.
        Dim rsTree_0012(1) As ADODB.Recordset
        Dim strSQLinCase As String

        'Select Case Operative Level
        Select Case frm.lngMID
            ' lngMID -1 and -2 select fixed source rows. tin000 is frm.intTool without the
            ' bytFromID offset, int000 is 0 instead of frm.lngUID, and int001 is 1 or 2.
            Case -1
                strSQLinCase = ModuB.SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & CStr(frm.intTool) & " AND int000 = 0 AND int001 = 1"
            Case -2
                strSQLinCase = ModuB.SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & CStr(frm.intTool) & " AND int000 = 0 AND int001 = 2"
            ' Any other lngMID reads this user's rows in the source slot. For example, intTool 10,
            ' bytFromID 1, lngUID 7 and lngMID 42 give WHERE tin000 = 11 AND int000 = 7 AND int001
            ' = 42.
            Case Else
                strSQLinCase = ModuB.SQL_SELECT_FROM("t_0012") & _
                    " WHERE tin000 = " & CStr(frm.intTool + bytFromID) & _
                    " AND int000 = " & CStr(frm.lngUID) & _
                    " AND int001 = " & CStr(frm.lngMID)
        End Select

        ' If the t_0012 query cannot be opened, the Else branch logs code 17 and returns before
        ' any delete runs.
        If rs.Open(My.Settings.ADODB_ConnectionClass, rsTree_0012(0), strSQLinCase, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' When MoveFirst returns False the loop is skipped. An empty t_0012 result
                ' therefore deletes nothing here, but still reaches the t_0010 to t_0013 deletes
                ' further down.
                If rs.MoveFirst(rsTree_0012(0)) Then
                    Do Until rsTree_0012(0).EOF
                        ' Each row names one reference: tin010 is the group written as tin001 in
                        ' the deletes, int010 the table number, int011 the record and int012 the
                        ' field. CByte and CInt throw on null or out-of-range values, which the
                        ' outer Catch logs as code 16 before returning False.
                        bytKub = CByte(rsTree_0012(0).Fields("tin010").Value)
                        intTbl = CInt(rsTree_0012(0).Fields("int010").Value)
                        lngRec = CInt(rsTree_0012(0).Fields("int011").Value)
                        intFie = CInt(rsTree_0012(0).Fields("int012").Value)

                        ' The table number sets the scope of the delete. Tables 30 to 38 and 60
                        ' lose one record, 40/45 and 50/51/55 lose record blocks in grouped
                        ' tables, and 100 to 105 trigger whole-user deletes. Any other table
                        ' number, including 10, is passed over.
                        Select Case intTbl ' [int010]

                            ' Table 10 references cause no delete in the walk.
                            Case 10

                            ' The key here keeps the field number, so references to different
                            ' fields of one record are separate keys. The DELETE ignores the
                            ' field, so each further key for that record repeats the same DELETE.
                            Case 30 To 38, 60

                                Dim U1 As ModuB.Load_Parameter
                                U1.bytKub = bytKub
                                U1.lngTbl = intTbl
                                U1.lngRec = lngRec
                                U1.lngFie = intFie
                                ' Array.IndexOf compares the structure by value, so -1 means this
                                ' exact key is not in LoadArray yet. That includes keys added by
                                ' earlier calls, because nothing in this function clears the
                                ' array. LoadArray must already be an array; a Nothing array makes
                                ' IndexOf throw, which is caught and logged as code 16.
                                If Array.IndexOf(LoadArray, U1) = -1 Then
                                    ' The key is appended before the delete runs. If the delete
                                    ' fails, the key stays in LoadArray and a later call skips
                                    ' this record.
                                    ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                    LoadArray(UBound(LoadArray)).bytKub = bytKub
                                    LoadArray(UBound(LoadArray)).lngTbl = intTbl
                                    LoadArray(UBound(LoadArray)).lngRec = lngRec
                                    LoadArray(UBound(LoadArray)).lngFie = intFie

                                    ' VB6.Format pads the table number to four digits, so 35 gives
                                    ' t_0035. The delete targets the bytToID slot, while the row
                                    ' was read from the bytFromID slot.
                                    strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                        " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                        " AND int000 = " & CStr(frm.lngUID) & _
                                        " AND tin001 = " & CStr(bytKub) & _
                                        " AND int001 = " & CStr(lngRec)

                                    cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                    cmd.CommandText = strSQLinCase
                                    ' Success falls through the empty Then branch. A failed
                                    ' Execute logs its own code and returns False, so later t_0012
                                    ' rows are not processed.
                                    If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                    Else
                                        Call Log(1, cmd.Exception, EventLogEntryType.Warning) : Return False
                                    End If
                                End If

                            ' Tables 40 and 45 are handled as a pair. Keys are always stored under
                            ' table 40, and both t_0040 and t_0045 are deleted for the record,
                            ' whichever of the two the reference named.
                            Case 40, 45
                                ' A record that is not a multiple of 100000 stands for one block
                                ' of 1000. A multiple of 100000, including 0, stands for a range
                                ' of blocks looked up in s_0001.
                                If lngRec Mod 100000 <> 0 Then
                                    ' This rounds down to the block start. For 123456, Mod 100000
                                    ' gives 23456 and Mod 1000 gives 456, so lngRec becomes 123000
                                    ' and the key is (bytKub, 40, 123000, 0). A negative record
                                    ' gives a Mod 1000 result of 0 or less and is left unchanged.
                                    If lngRec Mod 1000 > 0 Then lngRec = (lngRec \ 1000) * 1000
                                    Dim U1 As ModuB.Load_Parameter
                                    U1.bytKub = bytKub
                                    U1.lngTbl = 40
                                    U1.lngRec = lngRec
                                    U1.lngFie = 0
                                    If Array.IndexOf(LoadArray, U1) = -1 Then
                                        ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                        LoadArray(UBound(LoadArray)).bytKub = bytKub
                                        LoadArray(UBound(LoadArray)).lngTbl = 40
                                        LoadArray(UBound(LoadArray)).lngRec = lngRec
                                        LoadArray(UBound(LoadArray)).lngFie = 0
                                        intTbl = 40

                                        ' intTbl is set to 40 just above, so this statement
                                        ' targets t_0040 with the rounded block start.
                                        strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                            " AND int000 = " & CStr(frm.lngUID) & _
                                            " AND tin001 = " & CStr(bytKub) & _
                                            " AND int001 = " & CStr(lngRec)

                                        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cmd.CommandText = strSQLinCase
                                        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                        Else
                                            Call Log(2, cmd.Exception, EventLogEntryType.Warning) : Return False
                                        End If

                                        ' The same block is then removed from t_0045 with the same
                                        ' slot, user, group and record.
                                        intTbl = 45
                                        strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                            " AND int000 = " & CStr(frm.lngUID) & _
                                            " AND tin001 = " & CStr(bytKub) & _
                                            " AND int001 = " & CStr(lngRec)

                                        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cmd.CommandText = strSQLinCase
                                        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                        Else
                                            Call Log(3, cmd.Exception, EventLogEntryType.Warning) : Return False
                                        End If
                                    End If
                                Else
                                    ' intTbl still holds the source table (40 or 45) here. For a
                                    ' record of 200000 the lookup takes s_0001 entries of this
                                    ' group and table with int001 from 201000 to 299000 and int002
                                    ' = -1. For 0 the range is 1000 to 99000.
                                    strSQLinCase = ModuB.SQL_SELECT_FROM("s_0001") & _
                                        " WHERE tin000 = " & CStr(bytKub) & _
                                        " AND int000 = " & CStr(intTbl) & _
                                        " AND int001 >= " & CStr(lngRec + 1000) & _
                                        " AND int001 <= " & CStr(lngRec + 99000) & _
                                        " AND int002 = -1"
                                    ' rs opens this second recordset while rsTree_0012(0) stays
                                    ' open. It is reopened for each such t_0012 row and closed in
                                    ' the Finally below, including on Return False.
                                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsTree_0012(1), strSQLinCase, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                        Try
                                            If rs.MoveFirst(rsTree_0012(1)) Then
                                                Do Until rsTree_0012(1).EOF
                                                    ' Each s_0001 row supplies a block start that is
                                                    ' used as read, without the Mod 1000 rounding of the
                                                    ' other branch.
                                                    lngRec = CInt(rsTree_0012(1).Fields("int001").Value)
                                                    Dim U1 As ModuB.Load_Parameter
                                                    U1.bytKub = bytKub
                                                    U1.lngTbl = 40
                                                    U1.lngRec = lngRec
                                                    U1.lngFie = 0
                                                    ' Blocks already recorded under table 40, whether by
                                                    ' the direct branch or an earlier range, are skipped
                                                    ' here.
                                                    If Array.IndexOf(LoadArray, U1) = -1 Then
                                                        ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                                        LoadArray(UBound(LoadArray)).bytKub = bytKub
                                                        LoadArray(UBound(LoadArray)).lngTbl = 40
                                                        LoadArray(UBound(LoadArray)).lngRec = lngRec
                                                        LoadArray(UBound(LoadArray)).lngFie = 0
                                                        intTbl = 40

                                                        strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                                            " AND int000 = " & CStr(frm.lngUID) & _
                                                            " AND tin001 = " & CStr(bytKub) & _
                                                            " AND int001 = " & CStr(lngRec)

                                                        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                        cmd.CommandText = strSQLinCase
                                                        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                        Else
                                                            Call Log(4, cmd.Exception, EventLogEntryType.Warning) : Return False
                                                        End If

                                                        intTbl = 45
                                                        strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                                            " AND int000 = " & CStr(frm.lngUID) & _
                                                            " AND tin001 = " & CStr(bytKub) & _
                                                            " AND int001 = " & CStr(lngRec)

                                                        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                        cmd.CommandText = strSQLinCase
                                                        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                        Else
                                                            Call Log(5, cmd.Exception, EventLogEntryType.Warning) : Return False
                                                        End If
                                                    End If
                                                    ' MoveNext sits outside the key check, so rows whose
                                                    ' key is already recorded are still stepped over.
                                                    rsTree_0012(1).MoveNext()
                                                Loop
                                            End If
                                        Catch exc As Exception
                                            ' A read or conversion error inside the s_0001 walk is
                                            ' logged as code 6 and returns False. This Finally
                                            ' closes rsTree_0012(1) and the outer Finally closes
                                            ' rsTree_0012(0).
                                            Log(6, exc.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rs.Close(rsTree_0012(1))
                                        End Try
                                    Else
                                        Call Log(7, rs.Exception, EventLogEntryType.Warning) : Return False
                                    End If
                                End If

                            ' Tables 50, 51 and 55 form a group handled like 40/45. Keys are
                            ' stored under table 50, and each block is deleted from t_0050, t_0051
                            ' and t_0055.
                            Case 50, 51, 55

                                ' The block rule is the same as for 40/45. For example, 50730
                                ' becomes 50000, while multiples of 100000 expand through s_0001.
                                If lngRec Mod 100000 <> 0 Then
                                    If lngRec Mod 1000 > 0 Then lngRec = (lngRec \ 1000) * 1000
                                    Dim U1 As ModuB.Load_Parameter
                                    U1.bytKub = bytKub
                                    U1.lngTbl = 50
                                    U1.lngRec = lngRec
                                    U1.lngFie = 0
                                    If Array.IndexOf(LoadArray, U1) = -1 Then
                                        ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                        LoadArray(UBound(LoadArray)).bytKub = bytKub
                                        LoadArray(UBound(LoadArray)).lngTbl = 50
                                        LoadArray(UBound(LoadArray)).lngRec = lngRec
                                        LoadArray(UBound(LoadArray)).lngFie = 0

                                        ' The For loop reuses intTbl, so after it intTbl no longer
                                        ' holds the table read from t_0012. That is why 55 is
                                        ' assigned explicitly afterwards.
                                        For intTbl = 50 To 51
                                            strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                                " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                                " AND int000 = " & CStr(frm.lngUID) & _
                                                " AND tin001 = " & CStr(bytKub) & _
                                                " AND int001 = " & CStr(lngRec)

                                            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            cmd.CommandText = strSQLinCase
                                            If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                            Else
                                                Call Log(8, cmd.Exception, EventLogEntryType.Warning) : Return False
                                            End If
                                        Next

                                        intTbl = 55
                                        strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                            " AND int000 = " & CStr(frm.lngUID) & _
                                            " AND tin001 = " & CStr(bytKub) & _
                                            " AND int001 = " & CStr(lngRec)

                                        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cmd.CommandText = strSQLinCase
                                        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                        Else
                                            Call Log(9, cmd.Exception, EventLogEntryType.Warning) : Return False
                                        End If
                                    End If
                                Else
                                    ' intTbl still holds the source table (50, 51 or 55) here. The
                                    ' s_0001 lookup uses the table the reference came from, while
                                    ' keys and deletes use 50.
                                    strSQLinCase = ModuB.SQL_SELECT_FROM("s_0001") & _
                                        " WHERE tin000 = " & CStr(bytKub) & _
                                        " AND int000 = " & CStr(intTbl) & _
                                        " AND int001 >= " & CStr(lngRec + 1000) & _
                                        " AND int001 <= " & CStr(lngRec + 99000) & _
                                        " AND int002 = -1"
                                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsTree_0012(1), strSQLinCase, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                        Try
                                            If rs.MoveFirst(rsTree_0012(1)) Then
                                                Do Until rsTree_0012(1).EOF
                                                    ' As in the 40/45 range walk, int001 from s_0001
                                                    ' replaces lngRec and is taken without rounding.
                                                    lngRec = CInt(rsTree_0012(1).Fields("int001").Value)
                                                    Dim U1 As ModuB.Load_Parameter
                                                    U1.bytKub = bytKub
                                                    U1.lngTbl = 50
                                                    U1.lngRec = lngRec
                                                    U1.lngFie = 0
                                                    If Array.IndexOf(LoadArray, U1) = -1 Then
                                                        ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                                        LoadArray(UBound(LoadArray)).bytKub = bytKub
                                                        LoadArray(UBound(LoadArray)).lngTbl = 50
                                                        LoadArray(UBound(LoadArray)).lngRec = lngRec
                                                        LoadArray(UBound(LoadArray)).lngFie = 0

                                                        ' Deletes from t_0050 and t_0051 for this s_0001
                                                        ' block before t_0055 below.
                                                        For intTbl = 50 To 51
                                                            strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                                                " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                                                " AND int000 = " & CStr(frm.lngUID) & _
                                                                " AND tin001 = " & CStr(bytKub) & _
                                                                " AND int001 = " & CStr(lngRec)

                                                            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                            cmd.CommandText = strSQLinCase
                                                            If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                            Else
                                                                Call Log(10, cmd.Exception, EventLogEntryType.Warning) : Return False
                                                            End If
                                                        Next

                                                        ' The third table of the group gets the same block
                                                        ' delete.
                                                        intTbl = 55
                                                        strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                                            " AND int000 = " & CStr(frm.lngUID) & _
                                                            " AND tin001 = " & CStr(bytKub) & _
                                                            " AND int001 = " & CStr(lngRec)
                                                        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                        cmd.CommandText = strSQLinCase
                                                        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                        Else
                                                            Call Log(11, cmd.Exception, EventLogEntryType.Warning) : Return False
                                                        End If
                                                    End If
                                                    rsTree_0012(1).MoveNext()
                                                Loop
                                            End If
                                        Catch exc As Exception
                                            Log(12, exc.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            ' Closes the inner recordset on every exit from this
                                            ' Try, so the next range lookup can reopen
                                            ' rsTree_0012(1).
                                            rs.Close(rsTree_0012(1))
                                        End Try
                                    Else
                                        Call Log(13, rs.Exception, EventLogEntryType.Warning) : Return False
                                    End If
                                End If

                            ' Any reference into tables 100 to 105 triggers one whole-user
                            ' cleanup. It is guarded by the single key (0, 100, 0, 0), so it runs
                            ' at most once while that key stays in LoadArray.
                            Case 100 To 105

                                Dim U1 As ModuB.Load_Parameter
                                U1.bytKub = 0
                                U1.lngTbl = 100
                                U1.lngRec = 0
                                U1.lngFie = 0
                                ' The key ignores the row's group, record and field, so every
                                ' later reference into tables 100 to 105 is skipped.
                                If Array.IndexOf(LoadArray, U1) = -1 Then
                                    ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                    LoadArray(UBound(LoadArray)).bytKub = 0
                                    LoadArray(UBound(LoadArray)).lngTbl = 100
                                    LoadArray(UBound(LoadArray)).lngRec = 0
                                    LoadArray(UBound(LoadArray)).lngFie = 0

                                    ' bytKub, intTbl and lngRec are overwritten for the fixed
                                    ' table 32 deletes. The next t_0012 row reads fresh values, so
                                    ' later rows are not affected.
                                    bytKub = 0
                                    intTbl = 32
                                    intFie = 2010
                                    ' Records 2 and 3 of table 32 in group 0 are removed, each
                                    ' under its own key with field 0. A record whose key with
                                    ' field 0 is already recorded is not deleted again.
                                    For lngRec = 2 To 3
                                        Dim U2 As ModuB.Load_Parameter
                                        U2.bytKub = bytKub
                                        U2.lngTbl = intTbl
                                        U2.lngRec = lngRec
                                        U2.lngFie = 0
                                        If Array.IndexOf(LoadArray, U2) = -1 Then
                                            ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                            LoadArray(UBound(LoadArray)).bytKub = bytKub
                                            LoadArray(UBound(LoadArray)).lngTbl = intTbl
                                            LoadArray(UBound(LoadArray)).lngRec = lngRec
                                            LoadArray(UBound(LoadArray)).lngFie = 0

                                            strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                                " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                                " AND int000 = " & CStr(frm.lngUID) & _
                                                " AND tin001 = " & CStr(bytKub) & _
                                                " AND int001 = " & CStr(lngRec)

                                            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            cmd.CommandText = strSQLinCase
                                            If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                            Else
                                                Call Log(14, cmd.Exception, EventLogEntryType.Warning) : Return False
                                            End If
                                        End If
                                    Next

                                    ' These deletes have no tin001 or int001 condition, so all of
                                    ' this user's rows in the target slot are removed from t_0100
                                    ' to t_0105.
                                    For intTbl = 100 To 105
                                        strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                                            " AND int000 = " & CStr(frm.lngUID)
                                        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cmd.CommandText = strSQLinCase
                                        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                        Else
                                            Call Log(15, cmd.Exception, EventLogEntryType.Warning) : Return False
                                        End If
                                    Next
                                End If
                        End Select

                        ' MoveNext is reached after every table case, including the ignored ones,
                        ' so the walk covers all t_0012 rows unless a case returns early.
                        rsTree_0012(0).MoveNext()
                    Loop
                End If
            Catch exc As Exception
                ' Errors thrown anywhere in the outer walk, including those from LoadArray
                ' handling, are logged as code 16.
                Log(16, exc.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Closes the outer recordset on every exit from the Try, including each Return
                ' False inside it.
                rs.Close(rsTree_0012(0))
            End Try
        Else
            Call Log(17, rs.Exception, EventLogEntryType.Warning) : Return False
        End If

        ' After the reference walk, the target slot's t_0010 to t_0013 rows are deleted by user
        ' and frm.lngMID. When intChk is 2 this happens only for bytToID = 20; any other bytToID
        ' reaches Return True without touching these tables.
        Select Case frm.intChk
            Case 2
                ' For example, intTool 10 and bytToID 20 give tin000 = 30 in all four deletes.
                If bytToID = 20 Then
                    For intTbl = 10 To 13
                        strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                            " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                            " AND int000 = " & CStr(frm.lngUID) & _
                            " AND int001 = " & CStr(frm.lngMID)
                        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                        cmd.CommandText = strSQLinCase
                        If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                        Else
                            Call Log(18, cmd.Exception, EventLogEntryType.Warning) : Return False
                        End If
                    Next
                End If
            ' Any intChk other than 2 deletes these rows whatever bytToID is. int001 is frm.lngMID
            ' as given, so lngMID -1 or -2 gives int001 = -1 or -2 with int000 = frm.lngUID, not
            ' the fixed values used to read t_0012.
            Case Else
                For intTbl = 10 To 13
                    strSQLinCase = "DELETE FROM t_" & VB6.Format(intTbl, "0000") & _
                        " WHERE tin000 = " & CStr(frm.intTool + bytToID) & _
                        " AND int000 = " & CStr(frm.lngUID) & _
                        " AND int001 = " & CStr(frm.lngMID)
                    cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                    cmd.CommandText = strSQLinCase
                    If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                    Else
                        Call Log(19, cmd.Exception, EventLogEntryType.Warning) : Return False
                    End If
                Next
        End Select

        ' Reached only when the t_0012 read, any s_0001 reads and every delete above succeeded.
        Return True
    End Function

End Module
