' Marks or deletes rows in numbered tables t_NNNN and their companion tables, and copies or scans
' rows in them, through the ADODB_Processing wrappers with SQL text built from the passed numbers.
' M060KaiDelSub walks a tree of rows recursively, handling each child before its parent, then
' clears companion records that are no longer referenced. M060DelDat deletes one record from table
' lngTbl and table lngTbl + 5, M060GetDat copies a record from one tin000 value to another, and
' M060GetCou only reads. The copy and the scan both leave on the form the largest int001 found in
' the second table, never below a floor set by the N100F mode. Every function logs and returns
' False at its first failure and does not continue.
Imports Microsoft.VisualBasic.Compatibility

Partial Module M060B
    ''' <summary>
    ''' Works through every row of record lngRec, within tin000 = bytKub + 20, whose int002 equals
    ''' lng002, and through everything below them, deepest first. Each row is flagged or deleted
    ''' only after its own children are done. Returns True when nothing matched or every step
    ''' succeeded, and False at the first failed open, update, delete or nested call.
    ''' </summary>
    Public Function M060KaiDelSub(ByRef frm As M060F, ByRef lng002 As Integer) As Boolean
        Dim cmd As New ADODB_Processing.Command
        Dim rs As New ADODB_Processing.Recordset
        Dim bytKub As Byte = frm.bytKub
        Dim lngTbl As Integer = frm.lngTbl
        Dim lngRec As Integer = frm.lngRec
        Dim strSQL As String
        Dim rsM(1) As ADODB.Recordset
        Dim lng001 As Integer
        Dim lng004 As Integer
        Dim intCou As Short

        strSQL = "SELECT int001, int004, tin001 FROM t_" & VB6.Format(lngTbl, "0000") & _
            " WHERE tin000 = " & bytKub + 20 & _
            " AND int000 = " & lngRec & _
            " AND int002 = " & lng002 & _
            " ORDER BY int003"
        ' Opened dynamic and optimistic because the loop writes tin001 back through this same
        ' recordset.
        If rs.Open(My.Settings.ADODB_ConnectionClass, rsM(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                ' When MoveFirst finds no row, the loop is skipped and the call returns True,
                ' which is what ends the recursion at leaf rows.
                If rs.MoveFirst(rsM(0)) = True Then
                    Do Until rsM(0).EOF = True
                        lng001 = rsM(0).Fields("int001").Value
                        ' A null int004 is treated as 0, so the reference count below filters on
                        ' int004 = 0 and the companion step targets int001 = 0.
                        If IsDBNull(rsM(0).Fields("int004").Value) = False Then
                            lng004 = rsM(0).Fields("int004").Value
                        Else
                            lng004 = 0
                        End If

                        ' Rows whose int002 equals this row's int001 are its children, so they are
                        ' processed first. A False from any depth comes back through the Else
                        ' branch and stops the whole walk, and rows already handled stay as they
                        ' are.
                        If M060KaiDelSub(frm, lng001) = True Then
                            '子も消えた
                            If lng001 < frm.lngUser Then
                                rsM(0).Fields("tin001").Value = 2
                                If rs.Update(rsM(0)) = False Then
                                    GlobB.Log(1, rs.Exception, EventLogEntryType.Warning)
                                    rs.CancelUpdate(rsM(0))
                                    Return False
                                End If
                            Else
                                ' Deletes by key through a separate command rather than through
                                ' rsM(0), matching the same tin000 and record as the outer query.
                                strSQL = "DELETE FROM t_" & VB6.Format(lngTbl, "0000") & _
                                    " WHERE tin000 = " & bytKub + 20 & _
                                    " AND int000 = " & lngRec & _
                                    " AND int001 = " & lng001.ToString
                                cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                cmd.CommandText = strSQL
                                If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                                    GlobB.Log(2, cmd.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If

                            ' Reset for each outer row, because it counts only the rows that still
                            ' refer to this row's lng004.
                            intCou = 0

                            ' The filter on tin001 leaves out flagged rows, so the row just
                            ' handled is never counted, whether it was flagged or deleted.
                            strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                                        " WHERE tin000 = " & bytKub + 20 & _
                                        " AND int000 = " & lngRec & _
                                        " AND int004 = " & lng004 & _
                                        " AND (tin001 Is Null OR tin001 <> 2)"
                            ' Reuses rs to open rsM(1) while rsM(0) stays open; forward-only and
                            ' read-only are enough because the rows are only counted.
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rsM(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                '再び
                                Try
                                    If rs.MoveFirst(rsM(1)) = True Then
                                        Do Until rsM(1).EOF = True
                                            intCou = intCou + 1
                                            rsM(1).MoveNext()
                                        Loop
                                    End If
                                Catch ex As Exception
                                    GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rs.Close(rsM(1))
                                End Try
                            Else
                                GlobB.Log(4, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If

                            ' When no such row remains, the record lng004 in the
                            ' companion table is removed. It follows the same lngUser threshold:
                            ' below it the record is marked, otherwise it is deleted.
                            If intCou = 0 Then
                                If lng004 < frm.lngUser Then
                                    ' The companion table keeps the tens of lngTbl and sets the
                                    ' last digit to 5: lngTbl 2061 gives (2061 \ 10) * 10 + 5 =
                                    ' 2065.
                                    strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")) & _
                                        " WHERE tin000 = " & bytKub + 20 & _
                                        " AND int000 = " & lngRec & _
                                        " AND int001 = " & lng004.ToString
                                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsM(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                                        Try
                                            ' If the companion record is not found, nothing is
                                            ' written and the step still counts as a success.
                                            If rsM(1).BOF = False And rsM(1).EOF = False Then
                                                rsM(1).Fields("tin001").Value = 2
                                                If rs.Update(rsM(1)) = False Then
                                                    GlobB.Log(5, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(rsM(1))
                                                    Return False
                                                End If
                                            End If
                                        Catch ex As Exception
                                            GlobB.Log(6, ex.Message, EventLogEntryType.Error)
                                            Return False
                                        Finally
                                            rs.Close(rsM(1))
                                        End Try
                                    Else
                                        GlobB.Log(7, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                Else
                                    strSQL = "DELETE FROM t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000") & _
                                        " WHERE tin000 = " & bytKub + 20 & _
                                        " AND int000 = " & lngRec & _
                                        " AND int001 = " & lng004.ToString
                                    cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                    cmd.CommandText = strSQL
                                    If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                                        GlobB.Log(8, cmd.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End If
                            End If
                        Else
                            Return False
                        End If

                        ' Advances only after the row's children, the row itself and its companion
                        ' record have all been dealt with.
                        rsM(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                GlobB.Log(9, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(rsM(0))
            End Try
        Else
            GlobB.Log(10, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' Reached only when every row at this level and all nested calls succeeded.
        Return True
    End Function
    ''' <summary>
    ''' Deletes record lngRec under tin000 = bytKub + bytToID from two tables, stopping with False
    ''' at the first failed delete.
    ''' </summary>
    Public Function M060DelDat(ByVal frm As Object, ByRef bytToID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim cmd As New ADODB_Processing.Command
        Dim i As Integer
        Dim lng As Integer

        For i = 1 To 2
            ' Choose gives 0 on the first pass and 5 on the second, so lngTbl 2060 deletes from
            ' t_2060 and then t_2065. A failure on the first table returns before the second is
            ' tried.
            lng = Choose(i, 0, 5)

            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            cmd.CommandText = "DELETE FROM t_" & VB6.Format(lngTbl + lng, "0000") & _
                " WHERE tin000 = " & bytKub + bytToID & _
                " AND int000 = " & lngRec
            If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                GlobB.Log(1, cmd.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        Return True
    End Function
    ''' <summary>
    ''' Copies every row of record lngRec from tin000 = bytKub + bytFromID to tin000 = bytKub +
    ''' bytToID, first in table lngTbl and then in lngTbl + 5. It also raises
    ''' frm.t_2065_int001_Count to the largest int001 copied into the second table. frm is late
    ''' bound, so at run time it must expose lngUser and t_2065_int001_Count.
    ''' </summary>
    Public Function M060GetDat(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim i As Integer
        Dim lng As Integer
        Dim intCou As Integer
        Dim rsM(1) As ADODB.Recordset

        ' The floor is frm.lngUser when N100F is in mode 2, and 0 otherwise.
        If My.Forms.N100F.intMode = 2 Then
            frm.t_2065_int001_Count = frm.lngUser
        Else
            frm.t_2065_int001_Count = 0
        End If

        For i = 1 To 2
            intCou = 0

            lng = Choose(i, 0, 5)
            ' rsM(0) is the write target, opened on the whole table so that AddNew can append to
            ' it. rsM(1) below is the read-only source of the rows to copy.
            Dim strSQL As String = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + lng, "0000"))
            If rs.Open(My.Settings.ADODB_ConnectionClass, rsM(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
                Try
                    strSQL = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + lng, "0000")) & _
                            " WHERE tin000 = " & bytKub + bytFromID & _
                            " AND int000 = " & lngRec & _
                            " ORDER BY int001"
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsM(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                        Try
                            If rs.MoveFirst(rsM(1)) = True Then
                                Do Until rsM(1).EOF = True
                                    ' Each source row becomes one new target row. Fields are
                                    ' copied by name, so the target must have every column that
                                    ' the source query returns.
                                    If rs.AddNew(rsM(0)) = True Then
                                        For Each objFld As ADODB.Field In rsM(1).Fields
                                            rsM(0).Fields(objFld.Name).Value = rsM(1).Fields(objFld.Name).Value
                                        Next

                                        ' Only tin000 differs from the source row; int000, int001
                                        ' and the other columns are copied unchanged.
                                        rsM(0).Fields("tin000").Value = bytKub + bytToID
                                        ' The source is ordered by int001, so after the loop
                                        ' intCou holds the largest int001, or 0 when nothing was
                                        ' copied.
                                        intCou = rsM(1).Fields("int001").Value

                                        If rs.Update(rsM(0)) = False Then
                                            GlobB.Log(1, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(rsM(0))
                                            Return False
                                        End If
                                    Else
                                        GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    rsM(1).MoveNext()
                                Loop
                            End If

                            ' Only the second table (lng = 5) feeds the counter. With a floor of
                            ' 1000, a last int001 of 1200 gives 1200, while a last int001 of 800
                            ' leaves 1000.
                            Select Case lng
                                Case 0
                                Case 5
                                    If intCou > frm.t_2065_int001_Count Then frm.t_2065_int001_Count = intCou
                            End Select
                        Catch ex As Exception
                            GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(rsM(1))
                        End Try
                    Else
                        GlobB.Log(4, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rsM(0))
                End Try
            Else
                GlobB.Log(6, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        Return True
    End Function
    ''' <summary>
    ''' Computes the same counter as M060GetDat for the rows under tin000 = bytKub + bytID, reading
    ''' both tables without copying anything.
    ''' </summary>
    Public Function M060GetCou(ByVal frm As Object, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim i As Integer
        Dim lng As Integer
        Dim intCou As Integer
        Dim rsM(1) As ADODB.Recordset

        If My.Forms.N100F.intMode = 2 Then
            frm.t_2065_int001_Count = frm.lngUser
        Else
            frm.t_2065_int001_Count = 0
        End If

        For i = 1 To 2
            intCou = 0

            lng = Choose(i, 0, 5)
            Dim strSQL As String = ModuB.SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + lng, "0000")) & _
                    " WHERE tin000 = " & bytKub + bytID & _
                    " AND int000 = " & lngRec & _
                    " ORDER BY int001"
            If rs.Open(My.Settings.ADODB_ConnectionClass, rsM(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    ' The query is ordered by int001, so the last row holds the largest value.
                    ' With no rows, intCou stays 0 and cannot lower the floor.
                    If rs.MoveLast(rsM(1)) = True Then
                        intCou = rsM(1).Fields("int001").Value
                    End If

                    Select Case lng
                        Case 0
                        Case 5
                            If intCou > frm.t_2065_int001_Count Then frm.t_2065_int001_Count = intCou
                    End Select
                Catch ex As Exception
                    GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rsM(1))
                End Try
            Else
                GlobB.Log(4, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        Return True
    End Function
End Module
