' Duplicates one t_0010 record into a new record with the next id. The record is chosen by the
' form's tool, user and current id. Its dependent rows in t_0011 to t_0013 are then copied to that
' new id. The caller's counters lngNID and intPag are advanced ByRef, so repeated calls hand out
' consecutive ids and page numbers. The header row is written first; then, for each child table,
' rows already holding the new id are deleted before the source rows are copied. Recordsets are
' closed in Finally blocks, and an open, update, delete or exception failure logs under its own
' code and returns False.
Imports ADODB
Imports g2.ADODB_Processing
Imports g2.GlobB
Imports g2.ModuB
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.VisualBasic.FirstDayOfWeek
Imports Microsoft.VisualBasic.FirstWeekOfYear

Partial Module E000B

    ''' <summary>
    ''' frm is late bound and must expose intTool, lngUID and lngMID; lngMID is written back. intTab
    ''' and strTxt go into the copied header. lngNID and intPag hold the last used id and page and
    ''' are incremented here before use. When no source row matches, nothing is written and the
    ''' result is still True.
    ''' </summary>
    Public Function E000Mnu060(ByVal frm As Object, ByRef intTab As Short, ByRef strTxt As String, ByRef lngNID As Integer, ByRef intPag As Short) As Boolean
        Dim cmd As New ADODB_Processing.Command
        Dim rst As New ADODB_Processing.Recordset
        Dim contTpl As Byte
        Dim intInputPoint As Integer
        Dim intShape As Integer
        Dim lngMID As Integer
        Dim rs(4) As ADODB.Recordset
        Dim sql As String
        Dim varField As Object
        Dim intTab_ As Integer
        sql = SQL_SELECT_FROM("t_0010")
        ' rs(0) holds the whole table with a dynamic, optimistic cursor only so AddNew/Update can
        ' append to it; the filtered read is done on rs(1).
        If Not rst.Open(My.Settings.ADODB_ConnectionClass, rs(0), sql, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
            Log(15, rst.Exception, EventLogEntryType.Warning)
            Return False
        Else
            Try
                ' Rows are keyed by tool (stored as frm.intTool + 10, so tool 3 gives tin000 =
                ' 13), user and id. The values are concatenated straight into the SQL text, so
                ' they must be numeric.
                sql = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.intTool + 10 _
                    & " AND int000 = " & frm.lngUID _
                    & " AND int001 = " & frm.lngMID
                If Not rst.Open(My.Settings.ADODB_ConnectionClass, rs(1), sql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                    Log(13, rst.Exception, EventLogEntryType.Warning)
                    Return False
                Else
                    Try
                        ' Only the first matching row is used; both flags False means the filter
                        ' found something.
                        If rs(1).BOF = False And rs(1).EOF = False Then
                            If rst.AddNew(rs(0)) Then
                                ' The copy goes by column name, so rs(1) must carry every column
                                ' of rs(0), which holds because both come from t_0010. Key and
                                ' display columns are overwritten just after.
                                For Each varField In rs(0).Fields
                                    rs(0).Fields(varField.Name).Value = rs(1).Fields(varField.Name).Value
                                Next
                                ' Example: lngNID = 41 and intPag = 4 on entry give a new row with
                                ' int001 = 42 and sin020 = 5, and the caller sees 42 and 5
                                ' afterwards.
                                lngNID = lngNID + 1
                                rs(0).Fields("int001").Value = lngNID
                                rs(0).Fields("sin002").Value = intTab
                                rs(0).Fields("vch012").Value = strTxt
                                rs(0).Fields("sin010").Value = 2
                                intPag = intPag + 1
                                rs(0).Fields("sin020").Value = intPag
                                If rst.Update(rs(0)) Then
                                Else
                                    Log(1, rst.Exception, EventLogEntryType.Warning)
                                    ' CancelUpdate discards the pending new row so rs(0) is not
                                    ' closed while still in edit mode.
                                    rst.CancelUpdate(rs(0))
                                    Return False
                                End If
                                ' These values come from the source row rather than the copy, and
                                ' lngMID equals the frm.lngMID used in the filter above.
                                lngMID = rs(1).Fields("int001").Value
                                contTpl = rs(1).Fields("tin010").Value
                                intInputPoint = rs(1).Fields("int010").Value
                                intShape = rs(1).Fields("int011").Value
                                frm.lngMID = lngMID
                                sql = SQL_SELECT_FROM("t_0011") & " WHERE tin000 = " & frm.intTool + 10 _
                                    & " AND int000 = " & frm.lngUID _
                                    & " AND int001 = " & lngMID
                                ' rs(4) is only used to test whether the source record already has
                                ' t_0011 rows.
                                If Not rst.Open(My.Settings.ADODB_ConnectionClass, rs(4), sql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                    Log(11, rst.Exception, EventLogEntryType.Warning)
                                    Return False
                                Else
                                    Try
                                        If rs(4).BOF = False And rs(4).EOF = False Then
                                        Else
                                            ' With no t_0011 rows for the source, E000GetSub is
                                            ' asked to produce them from the template count, tab
                                            ' and input point. Its result is not checked, and the
                                            ' copy loop below runs either way.
                                            If E000GetSub(frm, 0, 10, intTab, contTpl, intInputPoint) Then
                                            End If
                                        End If

                                        ' Child tables are handled in order; Format with "0000"
                                        ' turns 11 into the table name t_0011.
                                        For intTab_ = 11 To 13
                                            cmd.CommandType = 1
                                            ' Removing rows that already carry the new id first
                                            ' keeps the copy below from adding to leftovers for
                                            ' lngNID.
                                            cmd.CommandText = "DELETE FROM " & "t_" & Support.Format(intTab_, "0000") _
                                                & " WHERE tin000 = " & frm.intTool + 10 _
                                                & " AND int000 = " & frm.lngUID _
                                                & " AND int001 = " & lngNID
                                            If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                            Else
                                                Log(2, cmd.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                            sql = SQL_SELECT_FROM("t_" & Support.Format(intTab_, "0000"))
                                            ' rs(2) is the whole child table opened for appending
                                            ' and rs(3) the source rows; both are reopened for
                                            ' each table and closed by their own Finally blocks.
                                            If rst.Open(My.Settings.ADODB_ConnectionClass, rs(2), sql, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                                                Try
                                                    sql = SQL_SELECT_FROM("t_" & Support.Format(intTab_, "0000")) & " WHERE tin000 = " & frm.intTool + 10 _
                                                        & " AND int000 = " & frm.lngUID _
                                                        & " AND int001 = " & lngMID
                                                    If Not rst.Open(My.Settings.ADODB_ConnectionClass, rs(3), sql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                                        Log(7, rst.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    Else
                                                        Try
                                                            ' When MoveFirst returns False, no rows are copied
                                                            ' for this table and the loop moves on to the next
                                                            ' table.
                                                            If rst.MoveFirst(rs(3)) Then
                                                                While rs(3).EOF = False
                                                                    If rst.AddNew(rs(2)) Then
                                                                        For Each varField In rs(3).Fields
                                                                            rs(2).Fields(varField.Name).Value = rs(3).Fields(varField.Name).Value
                                                                        Next
                                                                        ' Re-keying each copied child row to lngNID ties it
                                                                        ' to the new header instead of the source record.
                                                                        rs(2).Fields("int001").Value = lngNID
                                                                        If rst.Update(rs(2)) Then
                                                                        Else
                                                                            Log(3, rst.Exception, EventLogEntryType.Warning)
                                                                            rst.CancelUpdate(rs(2))
                                                                            Return False
                                                                        End If
                                                                    Else
                                                                        Log(4, rst.Exception, EventLogEntryType.Warning)
                                                                        Return False
                                                                    End If
                                                                    ' Advancing rs(3) is what ends the While loop at
                                                                    ' EOF.
                                                                    rs(3).MoveNext()
                                                                End While
                                                            End If
                                                        Catch exc As Exception
                                                            Log(6, exc.Message, EventLogEntryType.Error)
                                                            Return False
                                                        Finally
                                                            rst.Close(rs(3))
                                                        End Try
                                                    End If
                                                Catch exc As Exception
                                                    Log(8, exc.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    rst.Close(rs(2))
                                                End Try
                                            Else
                                                Log(9, rst.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        Next
                                    Catch exc As Exception
                                        Log(10, exc.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        ' rs(4) stays open across all three child tables and is
                                        ' closed only after the loop.
                                        rst.Close(rs(4))
                                    End Try
                                End If
                            End If
                        End If
                    Catch exc As Exception
                        Log(12, exc.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rst.Close(rs(1))
                    End Try
                End If
            Catch exc As Exception
                Log(14, exc.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' A Return inside the nested Try blocks still runs every enclosing Finally, so the
                ' recordsets opened so far are closed from the innermost outward.
                rst.Close(rs(0))
            End Try
        End If
        ' Reached after a full copy, and also when the filter found no source row or the header
        ' AddNew returned False.
        Return True
    End Function

End Module
