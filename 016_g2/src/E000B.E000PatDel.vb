' Clears and rebuilds rows tied to one composite key of tin000 (intTool + bytToID), int000
' (lngUID) and int001 (lngMID). E000PatDel deletes that key's rows from tables t_0010 through
' t_0013. E000PatSub deletes the key's rows from t_0011, t_0012 and t_0013 one table at a time,
' and refills each from t_1011, t_1012 or t_1013, whose rows are picked by byt000 and lng000;
' every copied row is stamped with the target key. Both functions stop at the first failure, log a
' number unique to that step and return False. Nothing here rolls back deletes or inserts that
' already ran.
Imports System.Data.SqlClient
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports g2.GlobB

Partial Module E000B

#Region "Others"

#Region "Pat"
    ''' <summary>
    ''' Returns True only when all four deletes succeed. Nothing is copied back afterwards, so the
    ''' key ends up with no rows in t_0010 to t_0013.
    ''' </summary>
    Public Function E000PatDel(ByRef intTool As Short, ByRef bytToID As Byte, ByRef lngUID As Integer, ByRef lngMID As Integer) As Boolean

        Dim cmdPRO As New ADODB_Processing.Command
        Dim strSQL As String


        ' i runs 10, 11, 12, 13, and Format(i, "0000") pads it to four digits, so i = 10 builds
        ' the table name t_0010.
        For i As Short = 10 To 13
            cmdPRO.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' intTool + bytToID is computed as a Short, so intTool = 100 and bytToID = 3 give
            ' tin000 = 103. The key values are written straight into the SQL text.
            cmdPRO.CommandText = "DELETE FROM t_" & VB6.Format(i, "0000") & " WHERE tin000 = " & CType((intTool + bytToID), Short) & " AND int000 = " & lngUID & " AND int001 = " & lngMID
            ' The empty Then branch is the success path. A failure stops the loop, so tables
            ' deleted on earlier passes stay emptied.
            If cmdPRO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
            Else
                Log(1, cmdPRO.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        Return True

    End Function
    ''' <summary>
    ''' byt000 and lng000 select the source rows in the t_1xxx tables, and intTool, bytToID, lngUID
    ''' and lngMID give the key written into the t_0xxx copies.
    ''' </summary>
    Public Function E000PatSub(ByRef intTool As Short, ByRef bytToID As Byte, ByRef lngUID As Integer, ByRef lngMID As Integer, ByRef byt000 As Byte, ByRef lng000 As Integer) As Boolean

        Dim rst As New ADODB_Processing.Recordset
        Dim cmdPRO As New ADODB_Processing.Command
        Dim strSQL As String
        ' Slot 0 holds the writable target recordset and slot 1 the read-only source; both slots
        ' are reused for each of the three tables.
        Dim rstA(1) As ADODB.Recordset

        ' The old rows are deleted first so the copy does not add to them. If a later step fails,
        ' the deleted rows stay gone.
        strSQL = "DELETE FROM t_0011 WHERE tin000 = " & CType((intTool + bytToID), Short) & " AND int000 = " & lngUID & " AND int001 = " & lngMID
        cmdPRO.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmdPRO.CommandText = strSQL
        If cmdPRO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
        Else
            Log(1, cmdPRO.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' The whole target table is opened with a dynamic, optimistic cursor only so that AddNew
        ' and Update can append rows through it.
        strSQL = SQL_SELECT_FROM("t_0011")
        If rst.Open(My.Settings.ADODB_ConnectionClass, rstA(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                strSQL = SQL_SELECT_FROM("t_1011") _
                       & " WHERE tin000 = " & byt000 _
                       & " AND int000 = " & lng000
                ' A forward-only, read-only cursor is enough because the source is read once from
                ' start to end.
                If rst.Open(My.Settings.ADODB_ConnectionClass, rstA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' For t_0011 at most one row is copied, the first one the query returns.
                        ' An empty source adds nothing, and the function still goes on to t_0012.
                        If Not rstA(1).BOF And Not rstA(1).EOF Then
                            If rst.AddNew(rstA(0)) Then
                                rstA(0).Fields("tin000").Value = CType((intTool + bytToID), Short)
                                rstA(0).Fields("int000").Value = lngUID
                                rstA(0).Fields("int001").Value = lngMID
                                ' sin010 is always set to False on the new row; it is not copied
                                ' from the source.
                                rstA(0).Fields("sin010").Value = False
                                rstA(0).Fields("ima010").Value = rstA(1).Fields("ima010").Value
                                If rst.Update(rstA(0)) Then
                                Else
                                    Log(2, rst.Exception, EventLogEntryType.Warning)
                                    ' CancelUpdate discards the half-built new row before
                                    ' returning, so it is not left pending on the target
                                    ' recordset.
                                    rst.CancelUpdate(rstA(0))
                                    Return False
                                End If
                            Else
                                Log(3, rst.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                    Catch exc As Exception
                        Log(4, exc.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' The Finally blocks close each recordset on every path, including the
                        ' early Return False exits. The source closes before the outer Finally
                        ' closes the target.
                        rst.Close(rstA(1))
                    End Try
                Else
                    Log(5, rst.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch exc As Exception
                Log(6, exc.Message, EventLogEntryType.Error)
                Return False
            Finally
                rst.Close(rstA(0))
            End Try
        Else
            Log(7, rst.Exception, EventLogEntryType.Warning)
            Return False
        End If


        ' Same delete-then-copy pattern for t_0012, but this time every matching source row is
        ' copied.
        strSQL = "DELETE FROM t_0012 WHERE tin000 = " & CType((intTool + bytToID), Short) & " AND int000 = " & lngUID & " AND int001 = " & lngMID
        cmdPRO.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmdPRO.CommandText = strSQL
        If cmdPRO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
        Else
            Log(8, cmdPRO.Exception, EventLogEntryType.Warning)
            Return False
        End If

        strSQL = SQL_SELECT_FROM("t_0012")
        If rst.Open(My.Settings.ADODB_ConnectionClass, rstA(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                ' ORDER BY int001 makes rows go in following the source's int001 order.
                strSQL = SQL_SELECT_FROM("t_1012") _
                       & " WHERE tin000 = " & byt000 _
                       & " AND int000 = " & lng000 _
                       & " ORDER BY int001"
                If rst.Open(My.Settings.ADODB_ConnectionClass, rstA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' If MoveFirst fails, for example on an empty result, the loop is skipped
                        ' without logging and the function carries on as if it had succeeded.
                        If rst.MoveFirst(rstA(1)) Then
                            Do Until rstA(1).EOF
                                If rst.AddNew(rstA(0)) Then
                                    rstA(0).Fields("tin000").Value = CType((intTool + bytToID), Short)
                                    rstA(0).Fields("int000").Value = lngUID
                                    rstA(0).Fields("int001").Value = lngMID
                                    ' The target's int001 already holds lngMID, so the source's
                                    ' int001 moves to int002. A source row with int001 = 4
                                    ' therefore becomes int001 = lngMID, int002 = 4.
                                    rstA(0).Fields("int002").Value = rstA(1).Fields("int001").Value
                                    ' int005 is always set to null on copies, whatever the source
                                    ' holds.
                                    rstA(0).Fields("int005").Value = System.DBNull.Value
                                    rstA(0).Fields("sin000").Value = rstA(1).Fields("sin000").Value
                                    rstA(0).Fields("tin010").Value = rstA(1).Fields("tin010").Value
                                    rstA(0).Fields("int010").Value = rstA(1).Fields("int010").Value
                                    rstA(0).Fields("int011").Value = rstA(1).Fields("int011").Value
                                    rstA(0).Fields("int012").Value = rstA(1).Fields("int012").Value
                                    rstA(0).Fields("int013").Value = rstA(1).Fields("int013").Value
                                    rstA(0).Fields("vch010").Value = rstA(1).Fields("vch010").Value
                                    rstA(0).Fields("sin010").Value = rstA(1).Fields("sin010").Value
                                    rstA(0).Fields("sin011").Value = rstA(1).Fields("sin011").Value
                                    rstA(0).Fields("tin020").Value = rstA(1).Fields("tin020").Value
                                    rstA(0).Fields("sin020").Value = rstA(1).Fields("sin020").Value
                                    rstA(0).Fields("sin021").Value = rstA(1).Fields("sin021").Value
                                    rstA(0).Fields("vch022").Value = rstA(1).Fields("vch022").Value
                                    rstA(0).Fields("sin023").Value = rstA(1).Fields("sin023").Value
                                    rstA(0).Fields("int020").Value = rstA(1).Fields("int020").Value
                                    rstA(0).Fields("int021").Value = rstA(1).Fields("int021").Value
                                    rstA(0).Fields("int022").Value = rstA(1).Fields("int022").Value
                                    rstA(0).Fields("int023").Value = rstA(1).Fields("int023").Value
                                    ' Each row is saved on its own, so a failure partway leaves
                                    ' the rows already added in place.
                                    If rst.Update(rstA(0)) Then
                                    Else
                                        Log(9, rst.Exception, EventLogEntryType.Warning)
                                        rst.CancelUpdate(rstA(0))
                                        Return False
                                    End If
                                Else
                                    Log(10, rst.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                                ' Without MoveNext the loop would never reach EOF and would keep
                                ' adding copies of the same row.
                                rstA(1).MoveNext()
                            Loop
                        End If
                    Catch exc As Exception
                        Log(11, exc.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rst.Close(rstA(1))
                    End Try
                Else
                    Log(12, rst.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch exc As Exception
                Log(13, exc.Message, EventLogEntryType.Error)
                Return False
            Finally
                rst.Close(rstA(0))
            End Try
        Else
            Log(14, rst.Exception, EventLogEntryType.Warning)
            Return False
        End If


        ' Same pattern for t_0013, which copies only the key columns plus int010.
        strSQL = "DELETE FROM t_0013 WHERE tin000 = " & CType((intTool + bytToID), Short) & " AND int000 = " & lngUID & " AND int001 = " & lngMID
        cmdPRO.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmdPRO.CommandText = strSQL
        If cmdPRO.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
        Else
            Log(15, cmdPRO.Exception, EventLogEntryType.Warning)
            Return False
        End If

        strSQL = SQL_SELECT_FROM("t_0013")
        If rst.Open(My.Settings.ADODB_ConnectionClass, rstA(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                strSQL = SQL_SELECT_FROM("t_1013") _
                       & " WHERE tin000 = " & byt000 _
                       & " AND int000 = " & lng000 _
                       & " ORDER BY int001"
                If rst.Open(My.Settings.ADODB_ConnectionClass, rstA(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If rst.MoveFirst(rstA(1)) Then
                            Do Until rstA(1).EOF
                                If rst.AddNew(rstA(0)) Then
                                    rstA(0).Fields("tin000").Value = CType((intTool + bytToID), Short)
                                    rstA(0).Fields("int000").Value = lngUID
                                    rstA(0).Fields("int001").Value = lngMID
                                    ' The source's int001 and int002 shift one column right, to
                                    ' int002 and int003, making room for lngMID in int001.
                                    rstA(0).Fields("int002").Value = rstA(1).Fields("int001").Value
                                    rstA(0).Fields("int003").Value = rstA(1).Fields("int002").Value
                                    rstA(0).Fields("int010").Value = rstA(1).Fields("int010").Value
                                    If rst.Update(rstA(0)) Then
                                    Else
                                        Log(16, rst.Exception, EventLogEntryType.Warning)
                                        rst.CancelUpdate(rstA(0))
                                        Return False
                                    End If
                                Else
                                    Log(17, rst.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                                rstA(1).MoveNext()
                            Loop
                        End If
                    Catch exc As Exception
                        Log(18, exc.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rst.Close(rstA(1))
                    End Try
                Else
                    Log(19, rst.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch exc As Exception
                Log(20, exc.Message, EventLogEntryType.Error)
                Return False
            Finally
                rst.Close(rstA(0))
            End Try
        Else
            Log(21, rst.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' True is reached only after all three tables have been cleared and refilled without a
        ' logged failure, or with empty sources for t_0012 and t_0013 skipped.
        Return True

    End Function

#End Region

#End Region

End Module
