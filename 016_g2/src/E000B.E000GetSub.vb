' Copies the t_0010 row and the dependent t_0011, t_0012 and t_0013 rows stored under the key
' frm.intTool + bytFromID, frm.lngUID, frm.lngMID so they reappear under frm.intTool + bytToID.
' When the source does not qualify, it builds those rows from the t_1010 to t_1013 templates
' selected by byt010 and lng010 instead. The function settles the t_0010 row first, and while
' doing so sets intSucc to decide whether the other three tables are copied from the source key or
' built from the templates. Every database step goes through the shared rs wrapper and the
' four-slot objRecordset array: slot 0 is always the writable target table and slots 1 to 3 are
' read-only lookups, each closed in a Finally. A failed open, add or update, or an exception, is
' logged with a number that locates it and ends the function with False; reaching the end returns
' True.
Partial Module E000B
    ''' <summary>
    ''' frm is late-bound, so it must expose intTool, lngUID and lngMID at run time. bytFromID and
    ''' bytToID are offsets added to frm.intTool to form the tin000 value read from and written to.
    ''' intTab is written only into rows built from the t_1010 template. byt010 and lng010 select
    ''' the template rows and are compared against the source row. None of the ByRef arguments is
    ''' assigned here, so callers get them back unchanged.
    ''' </summary>
    Public Function E000GetSub(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte, ByRef intTab As Short, ByRef byt010 As Byte, ByRef lng010 As Integer) As Boolean
        ' One wrapper instance serves every open in the function. It is handed an array slot to
        ' open into, and later the same slot to add to, update, cancel or close. Its Boolean
        ' results drive every branch, and on failure rs.Exception supplies the text that is passed
        ' to Log.
        Dim rs As New ADODB_Processing.Recordset
        ' The declaration gives indices 0 to 3. Slot 0 holds the whole target table opened for
        ' inserts. Slot 1 holds the source or template rows. Slot 2 holds the t_0011 existence
        ' check or the intTool + 10 fallback row. Slot 3 holds the t_1010 template row.
        Dim objRecordset(3) As ADODB.Recordset
        ' Reused by every For Each loop that copies all columns by name from a lookup row into a
        ' new target row.
        Dim objField As ADODB.Field
        Dim strSQL As String
        ' Stays 0 unless the source t_0010 row matches the template and t_0011 already has rows
        ' for the source key. Assigning True to a Short stores -1. The comparison with True at
        ' phase two also converts True to -1, so the test succeeds only when the flag was set.
        Dim intSucc As Short

        'T000000 - Records
        strSQL = SQL_SELECT_FROM("t_0010")

        ' The full t_0010 table is opened dynamic with optimistic locking because new rows are
        ' appended to it with AddNew. It stays open through every lookup of this first phase and
        ' is closed only in the outermost Finally.
        If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            ' An Exit Function inside any nested Catch or Else still runs every enclosing Finally.
            ' That means the lookup slots and slot 0 are closed on each early return, innermost
            ' first.
            Try
                'Get Records
                strSQL = SQL_SELECT_FROM("t_0010") & _
                         " WHERE tin000 = " & frm.intTool + bytFromID & _
                         " AND int000 = " & frm.lngUID & _
                         " AND int001 = " & frm.lngMID

                ' In this query the + is evaluated before the & concatenation, so the key sum is
                ' appended to the SQL text. For example, intTool 100 with bytFromID 0 reads tin000
                ' = 100.
                If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' A non-empty result means a source row exists for this key. Only its
                        ' current (first) row is used below.
                        If Not objRecordset(1).BOF And Not objRecordset(1).EOF Then
                            ' Rows built from the template store the template's own key in tin010
                            ' and int010. Equality here therefore means the source row came from
                            ' the same template the caller passes in. Only then is t_0011 checked
                            ' to decide how the other tables are filled.
                            If objRecordset(1).Fields("tin010").Value = byt010 And objRecordset(1).Fields("int010").Value = lng010 Then
                                ' Only the existence of at least one t_0011 row for the source key
                                ' matters, so a single column is selected.
                                strSQL = "SELECT int000 FROM t_0011 WHERE tin000 = " & frm.intTool + bytFromID & _
                                         " AND int000 = " & frm.lngUID & _
                                         " AND int001 = " & frm.lngMID

                                ' Slot 2 is opened here and must be closed in the Finally below
                                ' before the same slot is reopened for the intTool + 10 lookup.
                                If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                    Try
                                        If Not objRecordset(2).BOF And Not objRecordset(2).EOF Then
                                            ' This is the only place the flag is set. With it,
                                            ' phase two copies t_0011, t_0012 and t_0013 rows from
                                            ' the source key instead of building them from t_1011
                                            ' to t_1013.
                                            intSucc = True
                                        End If
                                    Catch ex As Exception
                                        ' Exceptions are logged at Error level with ex.Message,
                                        ' while failures reported by the wrapper are logged at
                                        ' Warning level with rs.Exception. The same split runs
                                        ' through the whole function.
                                        Call Log(1, ex.Message, EventLogEntryType.Error)
                                        E000GetSub = False
                                        Exit Function
                                    Finally
                                        ' This runs on the normal path and on every early return
                                        ' from the Catch, so slot 2 is free again for the next
                                        ' lookup.
                                        rs.Close(objRecordset(2))
                                    End Try
                                Else
                                    ' Returning here still triggers the Finally blocks that close
                                    ' slots 1 and 0. Nothing has been written to t_0010 yet at
                                    ' this point.
                                    Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                    E000GetSub = False
                                    Exit Function
                                End If
                            End If

                            ' This routing runs whether or not the template check above matched.
                            ' From 0 to 10 adds nothing. From 0 to 20 or 30 prefers a copy of the
                            ' row at intTool + 10. Every other pair copies the source row itself.
                            If bytFromID = 0 And bytToID = 10 Then
                                'Do nothing
                            ElseIf bytFromID = 0 And (bytToID = 20 Or bytToID = 30) Then
                                ' With intTool 100 and bytToID 20, this reads the row at tin000 =
                                ' 110, and its copy is written at 120.
                                strSQL = SQL_SELECT_FROM("t_0010") & _
                                         " WHERE tin000 = " & frm.intTool + 10 & _
                                         " AND int000 = " & frm.lngUID & _
                                         " AND int001 = " & frm.lngMID

                                ' The row at intTool + 10 takes priority over the source row. The
                                ' source row in slot 1 is used only if this lookup comes back
                                ' empty.
                                If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                    Try
                                        If Not objRecordset(2).BOF And Not objRecordset(2).EOF Then
                                            ' AddNew puts a pending row in slot 0. Every column of
                                            ' the slot 2 row is copied by name, which works
                                            ' because both recordsets come from t_0010. tin000 is
                                            ' then overwritten so the copy lands at the target key
                                            ' instead of duplicating the intTool + 10 key.
                                            If rs.AddNew(objRecordset(0)) Then
                                                For Each objField In objRecordset(2).Fields
                                                    objRecordset(0).Fields(objField.Name).Value = objRecordset(2).Fields(objField.Name).Value
                                                Next objField
                                                objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID

                                                ' Success needs no action. On failure the pending
                                                ' new row is cancelled so slot 0 is not closed
                                                ' holding a half-filled insert.
                                                If rs.Update(objRecordset(0)) Then

                                                Else
                                                    Call Log(3, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(objRecordset(0))
                                                    E000GetSub = False
                                                    Exit Function
                                                End If

                                            Else
                                                Call Log(4, rs.Exception, EventLogEntryType.Warning)
                                                E000GetSub = False
                                                Exit Function
                                            End If

                                        Else
                                            ' No row exists at intTool + 10, so the source row
                                            ' from slot 1 is copied instead, again with only
                                            ' tin000 changed.
                                            If rs.AddNew(objRecordset(0)) Then
                                                For Each objField In objRecordset(1).Fields
                                                    objRecordset(0).Fields(objField.Name).Value = objRecordset(1).Fields(objField.Name).Value
                                                Next objField
                                                objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID

                                                If rs.Update(objRecordset(0)) Then

                                                Else
                                                    Call Log(5, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(objRecordset(0))
                                                    E000GetSub = False
                                                    Exit Function
                                                End If

                                            Else
                                                Call Log(6, rs.Exception, EventLogEntryType.Warning)
                                                E000GetSub = False
                                                Exit Function
                                            End If

                                        End If
                                    Catch ex As Exception
                                        ' Any exception while copying from slot 2 ends the
                                        ' function. Rows already appended by earlier steps stay in
                                        ' place, because nothing in this function removes them.
                                        Call Log(7, ex.Message, EventLogEntryType.Error)
                                        E000GetSub = False
                                        Exit Function
                                    Finally
                                        ' Closes the intTool + 10 lookup whether the copy
                                        ' succeeded, failed or threw.
                                        rs.Close(objRecordset(2))
                                    End Try
                                Else
                                    Call Log(8, rs.Exception, EventLogEntryType.Warning)
                                    E000GetSub = False
                                    Exit Function
                                End If
                            Else
                                ' This covers every from/to pair other than 0→10 and 0→20/30. For
                                ' example, from 10 to 20 with intTool 100 copies the row at 110 to
                                ' a new row at 120.
                                If rs.AddNew(objRecordset(0)) Then
                                    ' Because only tin000 is overwritten afterwards, every other
                                    ' column, including tin010 and int010, keeps the source
                                    ' values.
                                    For Each objField In objRecordset(1).Fields
                                        objRecordset(0).Fields(objField.Name).Value = objRecordset(1).Fields(objField.Name).Value
                                    Next objField
                                    objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID

                                    ' On failure the pending insert is cancelled before the
                                    ' function returns False.
                                    If rs.Update(objRecordset(0)) Then

                                    Else
                                        Call Log(9, rs.Exception, EventLogEntryType.Warning)
                                        rs.CancelUpdate(objRecordset(0))
                                        E000GetSub = False
                                        Exit Function
                                    End If

                                Else
                                    Call Log(10, rs.Exception, EventLogEntryType.Warning)
                                    E000GetSub = False
                                    Exit Function
                                End If

                            End If


                        Else
                            ' No source row exists. The same from/to routing applies, but the
                            ' fallback is now a row built from the t_1010 template instead of a
                            ' copy of the source.
                            If bytFromID = 0 And bytToID = 10 Then
                                'Do nothing
                            ElseIf bytFromID = 0 And (bytToID = 20 Or bytToID = 30) Then
                                ' As in the branch above, the row at intTool + 10 is checked first
                                ' for 0→20 and 0→30.
                                strSQL = SQL_SELECT_FROM("t_0010") & _
                                         " WHERE tin000 = " & frm.intTool + 10 & _
                                         " AND int000 = " & frm.lngUID & _
                                         " AND int001 = " & frm.lngMID

                                If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(2), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                    Try
                                        If Not objRecordset(2).BOF And Not objRecordset(2).EOF Then
                                            ' Copies the intTool + 10 row column by column and
                                            ' moves it to the target key. This is the same
                                            ' procedure used when a source row exists.
                                            If rs.AddNew(objRecordset(0)) Then
                                                For Each objField In objRecordset(2).Fields
                                                    objRecordset(0).Fields(objField.Name).Value = objRecordset(2).Fields(objField.Name).Value
                                                Next objField
                                                objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID

                                                If rs.Update(objRecordset(0)) Then

                                                Else
                                                    Call Log(11, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(objRecordset(0))
                                                    E000GetSub = False
                                                    Exit Function
                                                End If

                                            Else
                                                Call Log(12, rs.Exception, EventLogEntryType.Warning)
                                                E000GetSub = False
                                                Exit Function
                                            End If
                                        Else
                                            ' Neither a source row nor an intTool + 10 row exists,
                                            ' so the row is assembled from the t_1010 template
                                            ' whose tin000 and int000 equal byt010 and lng010.
                                            strSQL = SQL_SELECT_FROM("t_1010") & _
                                                     " WHERE tin000 = " & byt010 & _
                                                     " AND int000 = " & lng010

                                            If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                Try
                                                    ' If the template row is missing, nothing is added
                                                    ' and no failure is logged; the function carries on
                                                    ' to phase two.
                                                    If Not objRecordset(3).BOF And Not objRecordset(3).EOF Then
                                                        ' Unlike the copy paths, this path sets each column
                                                        ' explicitly. The key comes from frm and bytToID,
                                                        ' and the descriptive columns come from the
                                                        ' template.
                                                        If rs.AddNew(objRecordset(0)) Then
                                                            objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID
                                                            objRecordset(0).Fields("int000").Value = frm.lngUID
                                                            objRecordset(0).Fields("int001").Value = frm.lngMID
                                                            ' sin000, vch000 and sin001 are carried over under
                                                            ' the same names from the template.
                                                            objRecordset(0).Fields("sin000").Value = objRecordset(3).Fields("sin000").Value
                                                            objRecordset(0).Fields("vch000").Value = objRecordset(3).Fields("vch000").Value
                                                            objRecordset(0).Fields("sin001").Value = objRecordset(3).Fields("sin001").Value
                                                            ' The caller's intTab is stored in sin002. Only rows
                                                            ' built here get it; copied rows keep whatever
                                                            ' sin002 their source had.
                                                            objRecordset(0).Fields("sin002").Value = intTab
                                                            ' sin003 and sin004 receive fixed Boolean values
                                                            ' rather than template values.
                                                            objRecordset(0).Fields("sin003").Value = False
                                                            objRecordset(0).Fields("sin004").Value = True
                                                            '201901
                                                            objRecordset(0).Fields("sin010").Value = False
                                                            objRecordset(0).Fields("sin011").Value = 0

                                                            ' tin010 and int010 receive the template's own key,
                                                            ' tin000 and int000. These are the values the
                                                            ' template check compares against byt010 and lng010
                                                            ' on a later call.
                                                            objRecordset(0).Fields("tin010").Value = objRecordset(3).Fields("tin000").Value
                                                            objRecordset(0).Fields("int010").Value = objRecordset(3).Fields("int000").Value
                                                            ' The names shift here: the template's int010 goes
                                                            ' into int011, because int010 of the new row already
                                                            ' holds the template key. int012 is set to 0 rather
                                                            ' than copied.
                                                            objRecordset(0).Fields("int011").Value = objRecordset(3).Fields("int010").Value
                                                            objRecordset(0).Fields("int012").Value = 0
                                                            objRecordset(0).Fields("vch010").Value = objRecordset(3).Fields("vch010").Value
                                                            objRecordset(0).Fields("vch011").Value = objRecordset(3).Fields("vch011").Value
                                                            objRecordset(0).Fields("vch012").Value = objRecordset(3).Fields("vch012").Value
                                                            objRecordset(0).Fields("tex010").Value = objRecordset(3).Fields("tex010").Value
                                                            objRecordset(0).Fields("tex011").Value = objRecordset(3).Fields("tex011").Value
                                                            ' dat010 is copied from the template, while dat020
                                                            ' is written as a database null.
                                                            objRecordset(0).Fields("dat010").Value = objRecordset(3).Fields("dat010").Value
                                                            objRecordset(0).Fields("dat020").Value = System.DBNull.Value


                                                            '201902
                                                            objRecordset(0).Fields("sin020").Value = 0
                                                            ' The columns from here on get fixed values, not
                                                            ' template values.
                                                            objRecordset(0).Fields("sin021").Value = 1
                                                            objRecordset(0).Fields("sin022").Value = 0
                                                            objRecordset(0).Fields("vch021").Value = " - "

                                                            ' On failure the pending insert is cancelled so slot
                                                            ' 0 is closed without a partial row.
                                                            If rs.Update(objRecordset(0)) Then

                                                            Else
                                                                Call Log(13, rs.Exception, EventLogEntryType.Warning)
                                                                rs.CancelUpdate(objRecordset(0))
                                                                E000GetSub = False
                                                                Exit Function
                                                            End If

                                                        Else
                                                            Call Log(14, rs.Exception, EventLogEntryType.Warning)
                                                            E000GetSub = False
                                                            Exit Function
                                                        End If

                                                    End If
                                                Catch ex As Exception
                                                    Call Log(15, ex.Message, EventLogEntryType.Error)
                                                    E000GetSub = False
                                                    Exit Function
                                                Finally
                                                    rs.Close(objRecordset(3))
                                                End Try
                                            Else
                                                Call Log(16, rs.Exception, EventLogEntryType.Warning)
                                                E000GetSub = False
                                                Exit Function
                                            End If

                                        End If
                                    Catch ex As Exception
                                        Call Log(17, ex.Message, EventLogEntryType.Error)
                                        E000GetSub = False
                                        Exit Function
                                    Finally
                                        rs.Close(objRecordset(2))
                                    End Try
                                Else
                                    Call Log(18, rs.Exception, EventLogEntryType.Warning)
                                    E000GetSub = False
                                    Exit Function
                                End If
                            Else
                                ' This field-by-field construction repeats the one above for the
                                ' case where no intTool + 10 lookup applies. A change to the
                                ' column list must be made in both places to keep the two paths
                                ' producing the same row.
                                strSQL = SQL_SELECT_FROM("t_1010") & _
                                         " WHERE tin000 = " & byt010 & _
                                         " AND int000 = " & lng010

                                ' Slot 3 is used only for the template lookup, so it does not
                                ' clash with slot 2, which may still be open in the other branch.
                                If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                    Try
                                        ' An empty template result adds nothing and is not treated
                                        ' as a failure.
                                        If Not objRecordset(3).BOF And Not objRecordset(3).EOF Then
                                            If rs.AddNew(objRecordset(0)) Then
                                                ' The key columns come from frm and bytToID here as
                                                ' well. For example, intTool 100 and bytToID 30
                                                ' gives tin000 = 130.
                                                objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID
                                                objRecordset(0).Fields("int000").Value = frm.lngUID
                                                objRecordset(0).Fields("int001").Value = frm.lngMID
                                                objRecordset(0).Fields("sin000").Value = objRecordset(3).Fields("sin000").Value
                                                objRecordset(0).Fields("vch000").Value = objRecordset(3).Fields("vch000").Value
                                                objRecordset(0).Fields("sin001").Value = objRecordset(3).Fields("sin001").Value
                                                objRecordset(0).Fields("sin002").Value = intTab
                                                objRecordset(0).Fields("sin003").Value = False
                                                objRecordset(0).Fields("sin004").Value = True
                                                '201901
                                                objRecordset(0).Fields("sin010").Value = False
                                                objRecordset(0).Fields("sin011").Value = 0

                                                ' As in the other construction path, the template
                                                ' key is stored in tin010 and int010 so a later call
                                                ' can recognise this row as template-built.
                                                objRecordset(0).Fields("tin010").Value = objRecordset(3).Fields("tin000").Value
                                                objRecordset(0).Fields("int010").Value = objRecordset(3).Fields("int000").Value
                                                objRecordset(0).Fields("int011").Value = objRecordset(3).Fields("int010").Value
                                                objRecordset(0).Fields("int012").Value = 0
                                                objRecordset(0).Fields("vch010").Value = objRecordset(3).Fields("vch010").Value
                                                objRecordset(0).Fields("vch011").Value = objRecordset(3).Fields("vch011").Value
                                                objRecordset(0).Fields("vch012").Value = objRecordset(3).Fields("vch012").Value
                                                objRecordset(0).Fields("tex010").Value = objRecordset(3).Fields("tex010").Value
                                                objRecordset(0).Fields("tex011").Value = objRecordset(3).Fields("tex011").Value
                                                objRecordset(0).Fields("dat010").Value = objRecordset(3).Fields("dat010").Value
                                                objRecordset(0).Fields("dat020").Value = System.DBNull.Value


                                                '201902
                                                objRecordset(0).Fields("sin020").Value = 0
                                                objRecordset(0).Fields("sin021").Value = 1
                                                objRecordset(0).Fields("sin022").Value = 0
                                                objRecordset(0).Fields("vch021").Value = " - "

                                                ' On failure the pending insert is cancelled before
                                                ' returning False.
                                                If rs.Update(objRecordset(0)) Then

                                                Else
                                                    Call Log(19, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(objRecordset(0))
                                                    E000GetSub = False
                                                    Exit Function
                                                End If

                                            Else
                                                Call Log(20, rs.Exception, EventLogEntryType.Warning)
                                                E000GetSub = False
                                                Exit Function
                                            End If

                                        End If
                                    Catch ex As Exception
                                        Call Log(21, ex.Message, EventLogEntryType.Error)
                                        E000GetSub = False
                                        Exit Function
                                    Finally
                                        rs.Close(objRecordset(3))
                                    End Try
                                Else
                                    Call Log(22, rs.Exception, EventLogEntryType.Warning)
                                    E000GetSub = False
                                    Exit Function
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        ' This catches exceptions from anywhere in the source-row handling that no
                        ' inner Catch handled.
                        Call Log(23, ex.Message, EventLogEntryType.Error)
                        E000GetSub = False
                        Exit Function
                    Finally
                        ' Slot 1 is closed after the inner Finally blocks have closed slots 2 and
                        ' 3.
                        rs.Close(objRecordset(1))
                    End Try
                Else
                    Call Log(24, rs.Exception, EventLogEntryType.Warning)
                    E000GetSub = False
                    Exit Function
                End If

            Catch ex As Exception
                ' Exceptions raised outside the slot 1 block, including while building the source
                ' query, end up here.
                Call Log(25, ex.Message, EventLogEntryType.Error)
                E000GetSub = False
                Exit Function
            Finally
                ' Slot 0 must be closed here because phase two reopens the same slot on t_0011,
                ' t_0012 and t_0013 in turn.
                rs.Close(objRecordset(0))
            End Try
        Else
            Call Log(26, rs.Exception, EventLogEntryType.Warning)
            E000GetSub = False
            Exit Function
        End If

        ' Phase two. If the source row matched the template and t_0011 already has rows, the three
        ' tables are copied from the source key. Otherwise they are built from t_1011, t_1012 and
        ' t_1013.
        If intSucc = True Then
            'T001100 - Personnel
            strSQL = SQL_SELECT_FROM("t_0011")

            ' t_0011 is opened whole for inserts, following the same target-in-slot-0 pattern as
            ' the first phase.
            If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try

                    'Append Rights from Tool+Module (Variabel)
                    strSQL = SQL_SELECT_FROM("t_0011") & _
                             " WHERE tin000 = " & frm.intTool + bytFromID & _
                             " AND int000 = " & frm.lngUID & _
                             " AND int001 = " & frm.lngMID

                    ' The source t_0011 rows are read with the same key that the existence check
                    ' used.
                    If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            ' This normally finds rows, because the existence check just saw them.
                            ' If it is empty anyway, the function fails below instead of skipping.
                            If Not objRecordset(1).BOF And Not objRecordset(1).EOF Then
                                ' Only the current (first) t_0011 row is copied here, since there
                                ' is no loop. t_0012 and t_0013 below copy every matching row.
                                If rs.AddNew(objRecordset(0)) Then
                                    For Each objField In objRecordset(1).Fields
                                        objRecordset(0).Fields(objField.Name).Value = objRecordset(1).Fields(objField.Name).Value
                                    Next objField
                                    ' Moving only tin000 keeps every other t_0011 column identical
                                    ' to the source.
                                    objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID

                                    If rs.Update(objRecordset(0)) Then

                                    Else

                                        Call Log(27, rs.Exception, EventLogEntryType.Warning)
                                        rs.CancelUpdate(objRecordset(0))
                                        E000GetSub = False
                                        Exit Function
                                    End If

                                Else
                                    Call Log(28, rs.Exception, EventLogEntryType.Warning)
                                    E000GetSub = False
                                    Exit Function
                                End If
                            Else

                                'After E000 / Screen "Set Sector" / Person has insufficient Rights
                                '0 Rows after Append Module 0011
                                'rs.AddNew(objRecordset(0)) leads to General Error Exception
                                'Solution: bytFromID - bytToID adjust to Person in t_0010
                                Call Log(29, "", EventLogEntryType.Warning)
                                ' An empty source result is a failure here, unlike the template
                                ' path, where an empty t_1011 result simply adds nothing.
                                E000GetSub = False
                                Exit Function

                            End If
                        Catch ex As Exception
                            Call Log(30, ex.Message, EventLogEntryType.Error)
                            E000GetSub = False
                            Exit Function
                        Finally
                            rs.Close(objRecordset(1))
                        End Try


                    Else
                        Call Log(31, rs.Exception, EventLogEntryType.Warning)
                        E000GetSub = False
                        Exit Function
                    End If

                Catch ex As Exception
                    ' This covers exceptions in the t_0011 copy that arise outside the slot 1
                    ' block.
                    Call Log(31, ex.Message, EventLogEntryType.Error)
                    E000GetSub = False
                    Exit Function
                Finally
                    rs.Close(objRecordset(0))
                End Try
            Else
                Call Log(32, rs.Exception, EventLogEntryType.Warning)
                E000GetSub = False
                Exit Function
            End If

            'T0012 - Select Module to personnel
            strSQL = SQL_SELECT_FROM("t_0012")

            ' t_0012 is processed only after t_0011 succeeded, because any earlier failure has
            ' already returned False.
            If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try

                    'Append Rights from Samurai
                    strSQL = SQL_SELECT_FROM("t_0012") & _
                             " WHERE tin000 = " & frm.intTool + bytFromID & _
                             " AND int000 = " & frm.lngUID & _
                             " AND int001 = " & frm.lngMID

                    ' Every t_0012 row for the source key is read so that all of them can be
                    ' duplicated.
                    If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            ' The loop runs only when rs.MoveFirst reports success. Otherwise no
                            ' rows are copied, and the function still continues to t_0013.
                            If rs.MoveFirst(objRecordset(1)) Then
                                ' Each source row becomes one AddNew and one Update. A failure
                                ' partway through leaves the rows already appended in place.
                                Do While Not objRecordset(1).EOF
                                    If rs.AddNew(objRecordset(0)) Then
                                        For Each objField In objRecordset(1).Fields
                                            objRecordset(0).Fields(objField.Name).Value = objRecordset(1).Fields(objField.Name).Value
                                        Next objField
                                        ' Only tin000 changes, so each copy keeps its own int002
                                        ' and other columns from the source row.
                                        objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID

                                        If rs.Update(objRecordset(0)) Then

                                        Else
                                            Call Log(33, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(objRecordset(0))
                                            E000GetSub = False
                                            Exit Function
                                        End If

                                    Else
                                        Call Log(34, rs.Exception, EventLogEntryType.Warning)
                                        E000GetSub = False
                                        Exit Function
                                    End If
                                    ' Advancing after the update is what lets the loop reach EOF.
                                    ' Without it, the same row would be copied repeatedly.
                                    objRecordset(1).MoveNext()
                                Loop

                            End If
                        Catch ex As Exception
                            Call Log(35, ex.Message, EventLogEntryType.Error)
                            E000GetSub = False
                            Exit Function
                        Finally
                            rs.Close(objRecordset(1))
                        End Try
                    Else
                        Call Log(36, rs.Exception, EventLogEntryType.Warning)
                        E000GetSub = False
                        Exit Function
                    End If

                Catch ex As Exception
                    Call Log(37, ex.Message, EventLogEntryType.Error)
                    E000GetSub = False
                    Exit Function
                Finally
                    rs.Close(objRecordset(0))
                End Try
            Else
                Call Log(38, rs.Exception, EventLogEntryType.Warning)
                E000GetSub = False
                Exit Function
            End If

            'T0013 - Select Submodule to personnel
            strSQL = SQL_SELECT_FROM("t_0013")

            ' t_0013 follows the t_0012 pattern exactly, duplicating every row for the source key
            ' under the target key.
            If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try

                    'Append Rights from Samurai
                    strSQL = SQL_SELECT_FROM("t_0013") & _
                             " WHERE tin000 = " & frm.intTool + bytFromID & _
                             " AND int000 = " & frm.lngUID & _
                             " AND int001 = " & frm.lngMID

                    If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            ' If rs.MoveFirst fails, no t_0013 rows are copied and the function
                            ' can still return True.
                            If rs.MoveFirst(objRecordset(1)) Then
                                Do While Not objRecordset(1).EOF
                                    If rs.AddNew(objRecordset(0)) Then
                                        For Each objField In objRecordset(1).Fields
                                            objRecordset(0).Fields(objField.Name).Value = objRecordset(1).Fields(objField.Name).Value
                                        Next objField
                                        ' Every column is copied by name first, then tin000 is
                                        ' moved to the target key.
                                        objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID

                                        If rs.Update(objRecordset(0)) Then

                                        Else
                                            Call Log(39, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(objRecordset(0))
                                            E000GetSub = False
                                            Exit Function
                                        End If

                                    Else
                                        Call Log(40, rs.Exception, EventLogEntryType.Warning)
                                        E000GetSub = False
                                        Exit Function
                                    End If
                                    ' Advances to the next source row so the loop terminates at
                                    ' EOF.
                                    objRecordset(1).MoveNext()
                                Loop

                            End If
                        Catch ex As Exception
                            Call Log(41, ex.Message, EventLogEntryType.Error)
                            E000GetSub = False
                            Exit Function
                        Finally
                            rs.Close(objRecordset(1))
                        End Try
                    Else
                        Call Log(42, rs.Exception, EventLogEntryType.Warning)
                        E000GetSub = False
                        Exit Function
                    End If

                Catch ex As Exception
                    Call Log(43, ex.Message, EventLogEntryType.Error)
                    E000GetSub = False
                    Exit Function
                Finally
                    rs.Close(objRecordset(0))
                End Try
            Else
                Call Log(44, rs.Exception, EventLogEntryType.Warning)
                E000GetSub = False
                Exit Function
            End If

        Else
            'T001101 - Personnel
            strSQL = SQL_SELECT_FROM("t_0011")

            ' Template path for t_0011. This path is taken when intSucc was never set: there was
            ' no source row, its template key did not match, or t_0011 had no rows for it.
            If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    ' The t_1011 template is selected by the caller's byt010 and lng010, not by
                    ' the frm key.
                    strSQL = SQL_SELECT_FROM("t_1011") & _
                             " WHERE tin000 = " & byt010 & _
                             " AND int000 = " & lng010

                    If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            ' An empty template result adds no t_0011 row and is not treated as a
                            ' failure.
                            If Not objRecordset(1).BOF And Not objRecordset(1).EOF Then
                                If rs.AddNew(objRecordset(0)) Then
                                    ' Only five columns are set on the new row. Any other t_0011
                                    ' column is not written by this code.
                                    objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID
                                    objRecordset(0).Fields("int000").Value = frm.lngUID
                                    objRecordset(0).Fields("int001").Value = frm.lngMID
                                    ' sin010 gets a fixed False, while ima010 is the only column
                                    ' taken from the template.
                                    objRecordset(0).Fields("sin010").Value = False
                                    objRecordset(0).Fields("ima010").Value = objRecordset(1).Fields("ima010").Value

                                    ' On failure the pending insert is cancelled before returning
                                    ' False.
                                    If rs.Update(objRecordset(0)) Then

                                    Else
                                        Call Log(45, rs.Exception, EventLogEntryType.Warning)
                                        rs.CancelUpdate(objRecordset(0))
                                        E000GetSub = False
                                        Exit Function
                                    End If

                                Else
                                    Call Log(46, rs.Exception, EventLogEntryType.Warning)
                                    E000GetSub = False
                                    Exit Function
                                End If

                            End If
                        Catch ex As Exception
                            Call Log(47, ex.Message, EventLogEntryType.Error)
                            E000GetSub = False
                            Exit Function
                        Finally
                            rs.Close(objRecordset(1))
                        End Try
                    Else
                        Call Log(48, rs.Exception, EventLogEntryType.Warning)
                        E000GetSub = False
                        Exit Function
                    End If

                Catch ex As Exception
                    Call Log(49, ex.Message, EventLogEntryType.Error)
                    E000GetSub = False
                    Exit Function
                Finally
                    rs.Close(objRecordset(0))
                End Try
            Else
                Call Log(50, rs.Exception, EventLogEntryType.Warning)
                E000GetSub = False
                Exit Function
            End If

            'T0012 - Select Module to personnel
            strSQL = SQL_SELECT_FROM("t_0012")

            If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    ' Sorting by int001 makes the template rows get appended in ascending order of
                    ' the value that becomes int002 in the new rows.
                    strSQL = SQL_SELECT_FROM("t_1012") & _
                             " WHERE tin000 = " & byt010 & _
                             " AND int000 = " & lng010 & _
                             " ORDER BY int001"

                    If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            ' If rs.MoveFirst fails, no t_0012 rows are added and no failure is
                            ' logged.
                            If rs.MoveFirst(objRecordset(1)) Then
                                Do While Not objRecordset(1).EOF
                                    If rs.AddNew(objRecordset(0)) Then
                                        ' Every new row shares the target key. Rows are told apart
                                        ' by the template values copied below.
                                        objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID
                                        objRecordset(0).Fields("int000").Value = frm.lngUID
                                        objRecordset(0).Fields("int001").Value = frm.lngMID
                                        ' The template's int001 goes into int002 because int001 of
                                        ' the new row holds frm.lngMID. For example, a template
                                        ' row with int001 = 3 yields a row with int001 = lngMID
                                        ' and int002 = 3.
                                        objRecordset(0).Fields("int002").Value = objRecordset(1).Fields("int001").Value
                                        ' int005 is written as a database null rather than copied.
                                        objRecordset(0).Fields("int005").Value = System.DBNull.Value
                                        ' The remaining columns are copied under the same names,
                                        ' one by one. Columns not listed here are not written.
                                        objRecordset(0).Fields("sin000").Value = objRecordset(1).Fields("sin000").Value
                                        objRecordset(0).Fields("tin010").Value = objRecordset(1).Fields("tin010").Value
                                        objRecordset(0).Fields("int010").Value = objRecordset(1).Fields("int010").Value
                                        objRecordset(0).Fields("int011").Value = objRecordset(1).Fields("int011").Value
                                        objRecordset(0).Fields("int012").Value = objRecordset(1).Fields("int012").Value
                                        objRecordset(0).Fields("int013").Value = objRecordset(1).Fields("int013").Value
                                        objRecordset(0).Fields("vch010").Value = objRecordset(1).Fields("vch010").Value
                                        objRecordset(0).Fields("sin010").Value = objRecordset(1).Fields("sin010").Value
                                        objRecordset(0).Fields("sin011").Value = objRecordset(1).Fields("sin011").Value

                                        objRecordset(0).Fields("tin020").Value = objRecordset(1).Fields("tin020").Value
                                        objRecordset(0).Fields("sin020").Value = objRecordset(1).Fields("sin020").Value
                                        objRecordset(0).Fields("sin021").Value = objRecordset(1).Fields("sin021").Value
                                        objRecordset(0).Fields("vch022").Value = objRecordset(1).Fields("vch022").Value
                                        objRecordset(0).Fields("sin023").Value = objRecordset(1).Fields("sin023").Value
                                        objRecordset(0).Fields("int020").Value = objRecordset(1).Fields("int020").Value
                                        objRecordset(0).Fields("int021").Value = objRecordset(1).Fields("int021").Value
                                        objRecordset(0).Fields("int022").Value = objRecordset(1).Fields("int022").Value
                                        objRecordset(0).Fields("int023").Value = objRecordset(1).Fields("int023").Value

                                        ' On failure the pending insert is cancelled before
                                        ' returning False.
                                        If rs.Update(objRecordset(0)) Then

                                        Else
                                            Call Log(51, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(objRecordset(0))
                                            E000GetSub = False
                                            Exit Function
                                        End If

                                    Else
                                        Call Log(52, rs.Exception, EventLogEntryType.Warning)
                                        E000GetSub = False
                                        Exit Function
                                    End If
                                    objRecordset(1).MoveNext()
                                Loop

                            End If
                        Catch ex As Exception
                            Call Log(53, ex.Message, EventLogEntryType.Error)
                            E000GetSub = False
                            Exit Function
                        Finally
                            rs.Close(objRecordset(1))
                        End Try
                    Else
                        Call Log(54, rs.Exception, EventLogEntryType.Warning)
                        E000GetSub = False
                        Exit Function
                    End If

                Catch ex As Exception
                    Call Log(55, ex.Message, EventLogEntryType.Error)
                    E000GetSub = False
                    Exit Function
                Finally
                    rs.Close(objRecordset(0))
                End Try
            Else
                Call Log(56, rs.Exception, EventLogEntryType.Warning)
                E000GetSub = False
                Exit Function
            End If

            'T0013 - Select Module to personnel
            strSQL = SQL_SELECT_FROM("t_0013")

            ' t_0013 is built from its template only after t_0011 and t_0012 have both completed
            ' without failure.
            If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    ' As with t_1012, the order by int001 fixes the append order of the new rows.
                    strSQL = SQL_SELECT_FROM("t_1013") & _
                             " WHERE tin000 = " & byt010 & _
                             " AND int000 = " & lng010 & _
                             " ORDER BY int001"

                    If rs.Open(My.Settings.ADODB_ConnectionClass, objRecordset(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            ' If rs.MoveFirst fails, no t_0013 rows are added and the function
                            ' still returns True.
                            If rs.MoveFirst(objRecordset(1)) Then
                                Do While Not objRecordset(1).EOF
                                    If rs.AddNew(objRecordset(0)) Then
                                        objRecordset(0).Fields("tin000").Value = frm.intTool + bytToID
                                        objRecordset(0).Fields("int000").Value = frm.lngUID
                                        objRecordset(0).Fields("int001").Value = frm.lngMID
                                        ' The template's int001 and int002 move up one column,
                                        ' into int002 and int003, because int001 of the new row
                                        ' holds frm.lngMID.
                                        objRecordset(0).Fields("int002").Value = objRecordset(1).Fields("int001").Value
                                        objRecordset(0).Fields("int003").Value = objRecordset(1).Fields("int002").Value

                                        ' int010 is the only other template column carried over.
                                        objRecordset(0).Fields("int010").Value = objRecordset(1).Fields("int010").Value

                                        ' On failure the pending insert is cancelled before
                                        ' returning False.
                                        If rs.Update(objRecordset(0)) Then

                                        Else
                                            Call Log(57, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(objRecordset(0))
                                            E000GetSub = False
                                            Exit Function
                                        End If

                                    Else
                                        Call Log(58, rs.Exception, EventLogEntryType.Warning)
                                        E000GetSub = False
                                        Exit Function
                                    End If
                                    objRecordset(1).MoveNext()
                                Loop

                            End If
                        Catch ex As Exception
                            Call Log(59, ex.Message, EventLogEntryType.Error)
                            E000GetSub = False
                            Exit Function
                        Finally
                            rs.Close(objRecordset(1))
                        End Try
                    Else
                        Call Log(60, rs.Exception, EventLogEntryType.Warning)
                        E000GetSub = False
                        Exit Function
                    End If

                Catch ex As Exception
                    Call Log(61, ex.Message, EventLogEntryType.Error)
                    E000GetSub = False
                    Exit Function
                Finally
                    rs.Close(objRecordset(0))
                End Try
            Else
                Call Log(62, rs.Exception, EventLogEntryType.Warning)
                E000GetSub = False
                Exit Function
            End If
        End If

        ' Reached only when every step of the chosen path completed without a logged failure. This
        ' includes cases where a template lookup was empty and so nothing was added for that
        ' table.
        E000GetSub = True
    End Function

End Module
