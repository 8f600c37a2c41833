' Copies the rows of one record from one category value to another in two numbered tables. For
' each table it opens the whole table for writing and a read-only query for the source rows. Each
' source row is added back as a new row with every field copied and only tin000 changed. Any open,
' add or update failure writes a numbered log entry and returns False at once. Rows already saved
' stay saved, including those in the first table.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Module M060B

    Public Function M060PutDat(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte, ByRef bytKub As Byte, _
                               ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean

        Dim rs As New ADODB_Processing.Recordset
        Dim i As Integer
        Dim intTbl As Integer
        Dim arr(1) As ADODB.Recordset
        Dim fld As ADODB.Field
        Dim strSQLr As String
        Dim e As Exception

        For i = 1 To 2 'From-Toを作成
            ' Choose gives offset 0 and then 5, so with lngTbl 12 the tables are t_0012 and then
            ' t_0017.
            intTbl = Choose(i, 0, 5)
            strSQLr = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + intTbl, "0000"))
            ' arr(0) is opened on the whole table with a dynamic, optimistic cursor so that new
            ' rows can be added to it.
            If rs.Open(My.Settings.ADODB_ConnectionClass, arr(0), strSQLr, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    'For- 2.From-Toを作成
                    strSQLr = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl + intTbl, "0000")) _
                                          & " WHERE tin000 = " & bytKub + bytFromID _
                                          & " AND int000 = " & lngRec
                    If rs.Open(My.Settings.ADODB_ConnectionClass, arr(1), strSQLr, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then '読取専用
                        Try
                            If rs.MoveFirst(arr(1)) Then
                                Do Until arr(1).EOF
                                    '   複写元のレコードを読込む
                                    'データＤＢへのレコードを作る
                                    If rs.AddNew(arr(0)) Then
                                        For Each fld In arr(1).Fields
                                            ' Fields are matched by name in the same table, so
                                            ' every source column exists in the target.
                                            arr(0).Fields(fld.Name).Value = arr(1).Fields(fld.Name).Value
                                        Next
                                        ' Only the key changes. With bytKub 10 and bytToID 2, the
                                        ' new row gets tin000 = 12.
                                        arr(0).Fields("tin000").Value = bytKub + bytToID
                                        If rs.Update(arr(0)) Then
                                        Else
                                            Log(1, rs.Exception, EventLogEntryType.Warning)
                                            ' The pending new row is cancelled before returning,
                                            ' so it is not saved with the recordset.
                                            rs.CancelUpdate(arr(0))
                                            Return False
                                        End If
                                    Else
                                        Log(2, rs.Exception, EventLogEntryType.Warning)
                                        M060PutDat = False : Exit Function
                                    End If
                                    arr(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' The Finally block closes the source query on every exit, including
                            ' the Return inside the loop.
                            rs.Close(arr(1))
                        End Try
                    Else
                        Log(4, rs.Exception, EventLogEntryType.Warning)
                        M060PutDat = False : Exit Function
                    End If
                Catch e
                    Log(5, e.Message, EventLogEntryType.Error)
                    M060PutDat = False : Exit Function
                Finally
                    rs.Close(arr(0))
                End Try
            Else
                Log(6, rs.Exception, EventLogEntryType.Warning)
                M060PutDat = False : Exit Function
            End If
        Next
        ' This is reached only after both tables have been copied without any failure.
        M060PutDat = True

    End Function

End Module
