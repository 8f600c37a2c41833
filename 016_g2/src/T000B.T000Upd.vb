' Copies every row that belongs to one tool-and-user key into the same tables under a new
' tool-and-user key, and returns True only if no step fails. The calling form picks the database
' connection by its name and picks the group of tables through its intData value. For each table,
' one recordset is opened on the whole table to receive new rows. A second, read-only recordset is
' opened on the rows that match the old key. Each matching row is added to the first recordset
' with every field copied and the key fields replaced. For the t_1010 table, the vch010 value also
' gets a numeric suffix so that it is unique under the target tool.
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Data.OleDb
Imports FenleTra
Imports ADODB

Partial Module T000B

#Region "Update"

    ''' <summary>
    ''' Update the tool with new uid and nid
    ''' </summary>
    ''' <param name="frm">Form</param>
    ''' <param name="bytFromID">Original tool ID</param>
    ''' <param name="bytToID">New tool ID</param>
    ''' <param name="lngUID">Original user ID from table t1xx/t2xx</param>
    ''' <param name="lngNID">New user ID from table t1xx/t2xx</param>
    ''' <returns>All table result after updating</returns>
    Public Function T000Upd(ByVal frm As Object, _
                            ByRef bytFromID As Byte, _
                            ByRef bytToID As Byte, _
                            ByRef lngUID As Integer, _
                            ByRef lngNID As Integer) As Boolean

        ' The connection is chosen by the calling form's name. "T000F" uses ADODB_ConnectionClass
        ' and "T200F" uses ADODB_ConnectionClass_Other. Any other form name leaves cnTmp as
        ' Nothing, and that value is still passed to every rs.Open call below.
        Dim cnTmp As ADODB.Connection = Nothing
        Select Case frm.Name
            Case "T000F"
                cnTmp = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                cnTmp = My.Settings.ADODB_ConnectionClass_Other
        End Select

        ' i is the loop counter and usually the table number itself. k holds the table number
        ' picked by Choose for the 40-60 group. m is the numeric suffix counter used to make
        ' vch010 unique in the t_1010 case.
        Dim i As Short, k As Short, m As Integer
        Dim strSQL As String
        Dim strTable As String
        ' Every open, move, add, update and close goes through this wrapper. Its methods report
        ' success as a Boolean, and its Exception member holds the error text that is passed to
        ' Log when a call returns False.
        Dim rs As New ADODB_Processing.Recordset

        'Record set array
        Dim rsA(2) As ADODB.Recordset

        'Field
        Dim fld As ADODB.Field
        'Field value
        Dim fldV As String = ""

        'Error handling
        Dim ex As Exception

        ' intData selects the table family: 0 works on the t_00xx and t_01xx tables, and 1 works
        ' on t_1010 to t_1013. Any other value matches no Case, so nothing is copied and the
        ' function falls through to Return True.
        Select Case frm.intData
            'Personal
            Case 0
                ' Each table number is padded to four digits for the table name. For example, i =
                ' 10 gives Format(10, "0000") = "0010", so the table is "t_0010". The loop covers
                ' t_0010 to t_0013.
                For i = 10 To 13
                    strTable = "t_" & VB6.Format(i, "0000")
                    ' This query has no WHERE clause, so rsA(0) is opened on the whole table. It
                    ' is used only as the target for AddNew and Update, and is opened with the
                    ' wrapper's default cursor and lock settings.
                    strSQL = SQL_SELECT_FROM(strTable)
                    ' If this open fails, the function returns before entering the Try block. The
                    ' Finally that closes rsA(0) therefore never runs, because nothing was opened.
                    If Not rs.Open(cnTmp, rsA(0), strSQL) Then
                        Log(6, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                    Try

                        ' In Visual Basic, + binds tighter than &, so the tool key is added
                        ' numerically before it is concatenated. For example, intTool = 100 and
                        ' bytFromID = 2 give "WHERE tin000 = 102 AND int000 = " followed by
                        ' lngUID. Both values are numeric, so no quoting is needed.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(i, "0000")) & _
                                 " WHERE tin000 = " & frm.intTool + bytFromID & _
                                 " AND int000 = " & lngUID

                        ' The source rows are only read once, from front to back, so a
                        ' forward-only, read-only cursor is enough. It is a separate recordset
                        ' from the insert target rsA(0), even though both are on the same table.
                        If rs.Open(cnTmp, rsA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                            Try
                                ' When MoveFirst reports False, the While loop is skipped. The
                                ' table contributes no rows, and the outer For moves on to the
                                ' next table without treating this as an error.
                                If rs.MoveFirst(rsA(1)) Then

                                    'Loop to add all applications
                                    While Not rsA(1).EOF

                                        ' One new target row is started for each source row, so n
                                        ' matching rows produce n inserted rows.
                                        If rs.AddNew(rsA(0)) Then

                                            'Loop to copy all the fields
                                            For Each fld In rsA(1).Fields
                                                ' Fields are matched by name. Both queries come from
                                                ' SQL_SELECT_FROM on the same table and differ only
                                                ' in the appended WHERE clause, so every source
                                                ' field name also exists in rsA(0).
                                                rsA(0).Fields(fld.Name).Value = rsA(1).Fields(fld.Name).Value
                                            Next

                                            'Change with new key
                                            rsA(0).Fields("tin000").Value = frm.intTool + bytToID
                                            ' The key fields are overwritten only after the full
                                            ' copy. Reversing the order would let the copy loop
                                            ' restore the old tin000 and int000 values. All other
                                            ' columns keep the source row's values.
                                            rsA(0).Fields("int000").Value = lngNID

                                            ' Update writes the pending row. On failure,
                                            ' CancelUpdate discards the half-built row before the
                                            ' function returns False. Rows already written for
                                            ' earlier source rows or earlier tables stay in the
                                            ' database, because nothing here removes them.
                                            If rs.Update(rsA(0)) Then
                                                'Do nothing
                                            Else
                                                Log(1, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(rsA(0))
                                                Return False
                                            End If
                                        Else
                                            ' Log ids 1 to 6 belong to this first table group.
                                            ' Each failure point has its own id, so the log entry
                                            ' shows exactly which step stopped the copy.
                                            Log(2, rs.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        ' Advancing the source cursor is what ends the While loop
                                        ' at EOF. Without it, the same source row would be
                                        ' inserted again and again.
                                        rsA(1).MoveNext()

                                    End While
                                End If
                            Catch ex
                                Log(3, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ' This Finally runs even when a Return False inside the inner Try
                                ' exits the function, so the source recordset is closed on every
                                ' path once it has been opened.
                                rs.Close(rsA(1))
                            End Try
                        Else
                            Log(4, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                    Catch ex
                        Log(5, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' This closes the target recordset after the table's inner work ends,
                        ' whether it ended normally, by Return False or by an exception. The next
                        ' iteration can then reopen rsA(0) on another table.
                        rs.Close(rsA(0))
                    End Try

                Next
                '=======================================================================
                i = 20
                ' The same copy procedure as above, run once for the single table t_0020 (i = 20
                ' gives "0020"). Its failures are logged with ids 7 to 12.
                strTable = "t_" & VB6.Format(i, "0000")
                strSQL = SQL_SELECT_FROM(strTable)
                If Not rs.Open(cnTmp, rsA(0), strSQL) Then
                    Log(12, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                Try

                    ' The tool and user keys are filtered the same way as for the first group, so
                    ' only rows of the old tool-and-user pair are copied into t_0020.
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(i, "0000")) & _
                             " WHERE tin000 = " & frm.intTool + bytFromID & _
                             " AND int000 = " & lngUID

                    If rs.Open(cnTmp, rsA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                        Try
                            If rs.MoveFirst(rsA(1)) Then

                                'Loop to add all applications
                                While Not rsA(1).EOF

                                    If rs.AddNew(rsA(0)) Then

                                        'Loop to copy all the fields
                                        For Each fld In rsA(1).Fields
                                            rsA(0).Fields(fld.Name).Value = rsA(1).Fields(fld.Name).Value
                                        Next

                                        'Change with new key
                                        rsA(0).Fields("tin000").Value = frm.intTool + bytToID
                                        rsA(0).Fields("int000").Value = lngNID

                                        If rs.Update(rsA(0)) Then
                                            'Do nothing
                                        Else
                                            Log(7, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(rsA(0))
                                            Return False
                                        End If
                                    Else
                                        Log(8, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    rsA(1).MoveNext()

                                End While
                            End If
                        Catch ex
                            Log(9, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rsA(1))
                        End Try
                    Else
                        Log(10, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                Catch ex
                    Log(11, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rsA(0))
                End Try
                '====================================================================================================================================================

                For i = 30 To 38
                    ' The same copy procedure for tables t_0030 to t_0038, nine tables in all,
                    ' with failures logged as ids 13 to 18.
                    strTable = "t_" & VB6.Format(i, "0000")
                    strSQL = SQL_SELECT_FROM(strTable)
                    If Not rs.Open(cnTmp, rsA(0), strSQL) Then
                        Log(18, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                    Try

                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(i, "0000")) & _
                                 " WHERE tin000 = " & frm.intTool + bytFromID & _
                                 " AND int000 = " & lngUID

                        If rs.Open(cnTmp, rsA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                            Try
                                If rs.MoveFirst(rsA(1)) Then

                                    'Loop to add all applications
                                    While Not rsA(1).EOF

                                        If rs.AddNew(rsA(0)) Then

                                            'Loop to copy all the fields
                                            For Each fld In rsA(1).Fields
                                                rsA(0).Fields(fld.Name).Value = rsA(1).Fields(fld.Name).Value
                                            Next

                                            'Change with new key
                                            rsA(0).Fields("tin000").Value = frm.intTool + bytToID
                                            rsA(0).Fields("int000").Value = lngNID

                                            If rs.Update(rsA(0)) Then
                                                'Do nothing
                                            Else
                                                Log(13, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(rsA(0))
                                                Return False
                                            End If
                                        Else
                                            Log(14, rs.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        rsA(1).MoveNext()

                                    End While
                                End If
                            Catch ex
                                Log(15, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rs.Close(rsA(1))
                            End Try
                        Else
                            Log(16, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                    Catch ex
                        Log(17, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(rsA(0))
                    End Try
                Next
                '====================================================================================================================================================

                For i = 1 To 6
                    ' Choose picks the i-th value from its list, because these table numbers are
                    ' not consecutive. For example, i = 1 gives 40, i = 4 gives 51 and i = 6 gives
                    ' 60, so the tables are t_0040, t_0045, t_0050, t_0051, t_0055 and t_0060. Log
                    ' ids 19 to 24 apply here.
                    k = CShort(Choose(i, 40, 45, 50, 51, 55, 60))
                    strTable = "t_" & VB6.Format(k, "0000")
                    strSQL = SQL_SELECT_FROM(strTable)
                    If Not rs.Open(cnTmp, rsA(0), strSQL) Then
                        Log(24, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                    Try

                        ' k, not i, names the table in this group, so both the target query and
                        ' the filtered source query must use k to point at the same table.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(k, "0000")) & _
                                 " WHERE tin000 = " & frm.intTool + bytFromID & _
                                 " AND int000 = " & lngUID

                        If rs.Open(cnTmp, rsA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                            Try
                                If rs.MoveFirst(rsA(1)) Then

                                    'Loop to add all applications
                                    While Not rsA(1).EOF

                                        If rs.AddNew(rsA(0)) Then

                                            'Loop to copy all the fields
                                            For Each fld In rsA(1).Fields
                                                rsA(0).Fields(fld.Name).Value = rsA(1).Fields(fld.Name).Value
                                            Next

                                            'Change with new key
                                            rsA(0).Fields("tin000").Value = frm.intTool + bytToID
                                            rsA(0).Fields("int000").Value = lngNID

                                            If rs.Update(rsA(0)) Then
                                                'Do nothing
                                            Else
                                                Log(19, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(rsA(0))
                                                Return False
                                            End If
                                        Else
                                            Log(20, rs.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        rsA(1).MoveNext()

                                    End While
                                End If
                            Catch ex
                                Log(21, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rs.Close(rsA(1))
                            End Try
                        Else
                            Log(22, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                    Catch ex
                        Log(23, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(rsA(0))
                    End Try
                Next
                '====================================================================================================================================================
                For i = 100 To 105
                    ' The same procedure for tables t_0100 to t_0105. The Format pattern pads to
                    ' four digits, so i = 100 gives "t_0100". Log ids 25 to 30 apply.
                    strTable = "t_" & VB6.Format(i, "0000")
                    strSQL = SQL_SELECT_FROM(strTable)

                    If Not rs.Open(cnTmp, rsA(0), strSQL) Then
                        Log(30, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If

                    Try

                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(i, "0000")) & _
                                 " WHERE tin000 = " & frm.intTool + bytFromID & _
                                 " AND int000 = " & lngUID

                        If rs.Open(cnTmp, rsA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                            Try
                                If rs.MoveFirst(rsA(1)) Then

                                    'Loop to add all applications
                                    While Not rsA(1).EOF

                                        If rs.AddNew(rsA(0)) Then

                                            'Loop to copy all the fields
                                            For Each fld In rsA(1).Fields
                                                rsA(0).Fields(fld.Name).Value = rsA(1).Fields(fld.Name).Value
                                            Next

                                            'Change with new key
                                            rsA(0).Fields("tin000").Value = frm.intTool + bytToID
                                            rsA(0).Fields("int000").Value = lngNID

                                            If rs.Update(rsA(0)) Then
                                                'Do nothing
                                            Else
                                                Log(25, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(rsA(0))
                                                Return False
                                            End If
                                        Else
                                            Log(26, rs.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        rsA(1).MoveNext()

                                    End While
                                End If
                            Catch ex
                                Log(27, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rs.Close(rsA(1))
                            End Try
                        Else
                            Log(28, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                    Catch ex
                        Log(29, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(rsA(0))
                    End Try
                Next

            ' For intData = 1, 1000 is added to the loop value to reach a separate table set. For
            ' example, i = 10 gives Format(1010, "0000") = "1010", so the table is "t_1010". The
            ' loop covers t_1010 to t_1013.
            Case 1
                For i = 10 To 13
                    strTable = "t_" & VB6.Format((i + 1000), "0000")
                    strSQL = SQL_SELECT_FROM(strTable)
                    ' Unlike the intData = 0 branch, a failed open here is handled in the Else at
                    ' the end of the loop body. It is logged with id 40 and returns False.
                    If rs.Open(cnTmp, rsA(0), strSQL) Then
                        Try

                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((i + 1000), "0000")) & _
                                     " WHERE tin000 = " & frm.intTool + bytFromID & _
                                     " AND int000 = " & lngUID

                            If rs.Open(cnTmp, rsA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                                Try
                                    If rs.MoveFirst(rsA(1)) Then

                                        'Loop to add all applications
                                        While Not rsA(1).EOF

                                            ' Only t_1010 (i = 10) needs its vch010 value changed
                                            ' so that it does not clash under the target tool. The
                                            ' other three tables take the plain copy in Case Else.
                                            Select Case i
                                                Case 10
                                                    ' The search for a free name starts from the source
                                                    ' row's vch010 value. The final name is this value
                                                    ' followed by the first number that is not already
                                                    ' used.
                                                    fldV = rsA(1).Fields("vch010").Value
                                                    m = 1
                                                    ' m counts candidate suffixes starting at 1. Setting
                                                    ' m to -1 is how the loop signals that a free name
                                                    ' was found and ends.
                                                    While m > 0
                                                        ' The probe filters only by the target tool key, not
                                                        ' by int000, so the name must be unused by every
                                                        ' user of that tool. Single quotes in fldV are
                                                        ' doubled to keep the SQL literal intact, and the
                                                        ' numeric suffix is appended after this escaping.
                                                        strSQL = "SELECT vch010 FROM t_" & VB6.Format((i + 1000), "0000") & _
                                                                 " WHERE tin000 = " & frm.intTool + bytToID & _
                                                                 " AND vch010 = '" & Replace(fldV, "'", "''") & m & "'"


                                                        ' A probe recordset is opened for each candidate. A
                                                        ' failed open is logged with id 32 and ends the
                                                        ' whole function with False.
                                                        If rs.Open(cnTmp, rsA(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                                                            Try
                                                                ' A recordset that is neither BOF nor EOF means the
                                                                ' candidate name already exists. For example, if the
                                                                ' source value is "Main" and "Main1" and "Main2" are
                                                                ' taken, the probes for 1 and 2 find rows, the probe
                                                                ' for 3 finds none, and fldV becomes "Main3". A
                                                                ' suffix is always added, even when the bare name is
                                                                ' free.
                                                                If Not rsA(2).BOF And Not rsA(2).EOF Then
                                                                    m = m + 1
                                                                Else
                                                                    fldV = fldV & m
                                                                    m = -1
                                                                End If

                                                            Catch ex
                                                                Log(31, ex.Message, EventLogEntryType.Error)
                                                            Finally
                                                                ' The probe is closed after every candidate, because
                                                                ' the next pass reopens rsA(2) with a new name.
                                                                rs.Close(rsA(2))
                                                            End Try
                                                        Else
                                                            Log(32, rs.Exception, EventLogEntryType.Warning)
                                                            Return False
                                                        End If
                                                    End While

                                                    ' The insert happens only after the name search
                                                    ' ends, so fldV already holds the suffixed value
                                                    ' when it is written.
                                                    If rs.AddNew(rsA(0)) Then

                                                        'Loop to copy all the fields
                                                        For Each fld In rsA(1).Fields
                                                            rsA(0).Fields(fld.Name).Value = rsA(1).Fields(fld.Name).Value
                                                        Next

                                                        'Change with new key
                                                        rsA(0).Fields("tin000").Value = frm.intTool + bytToID
                                                        rsA(0).Fields("int000").Value = lngNID
                                                        ' vch010 is set after the field copy loop has put
                                                        ' the source name into place. The order matters,
                                                        ' because the loop would otherwise overwrite the new
                                                        ' name.
                                                        rsA(0).Fields("vch010").Value = fldV

                                                        If rs.Update(rsA(0)) Then
                                                            'Do nothing
                                                        Else
                                                            Log(33, rs.Exception, EventLogEntryType.Warning)
                                                            rs.CancelUpdate(rsA(0))
                                                            Return False
                                                        End If
                                                    Else
                                                        Log(34, rs.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                ' t_1011 to t_1013 follow the same copy-and-rekey
                                                ' steps as the intData = 0 tables, with failures
                                                ' logged as ids 35 and 36.
                                                Case Else
                                                    If rs.AddNew(rsA(0)) Then

                                                        'Loop to copy all the fields
                                                        For Each fld In rsA(1).Fields
                                                            rsA(0).Fields(fld.Name).Value = rsA(1).Fields(fld.Name).Value
                                                        Next

                                                        'Change with new key
                                                        rsA(0).Fields("tin000").Value = frm.intTool + bytToID
                                                        rsA(0).Fields("int000").Value = lngNID

                                                        If rs.Update(rsA(0)) Then
                                                            'Do nothing
                                                        Else
                                                            Log(35, rs.Exception, EventLogEntryType.Warning)
                                                            rs.CancelUpdate(rsA(0))
                                                            Return False
                                                        End If
                                                    Else
                                                        Log(36, rs.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                            End Select

                                            ' This advances the source rows for both Case
                                            ' branches, so each source row of t_1010 gets its own
                                            ' name search.
                                            rsA(1).MoveNext()

                                        End While
                                    End If
                                Catch ex
                                    Log(37, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rs.Close(rsA(1))
                                End Try
                            Else
                                Log(38, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                        Catch ex
                            ' This catches exceptions that the inner Try does not handle, such as
                            ' a failed SQL_SELECT_FROM call. The Finally below still closes the
                            ' target recordset.
                            Log(39, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rsA(0))
                        End Try

                    Else
                        Log(40, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next

        End Select

        ' This is reached only when every open, AddNew and Update in the chosen branch succeeded,
        ' or when intData matched neither case.
        Return True

    End Function

#End Region

End Module
