' Copies one tool's rows to another tool number across tables t_0010 to t_0013 for the form's
' current lngUID and lngMID. The source and target tool numbers are frm.intTool plus bytFromID and
' frm.intTool plus bytToID. Each table is opened whole as an editable target, and its matching
' rows are read forward-only and appended with tin000 rewritten. Table t_0011 is checked first and
' may reset bytFromID to zero, which changes the source for that table, the tables after it and
' the caller. Any open, insert or update failure is logged with its own code and returns False.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E000B
  Public Function E000MnuSub(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
    Dim Rec As New ADODB_Processing.Recordset, rs(1) As ADODB.Recordset, objField As ADODB.Field
    Dim strSQL As String
    
    ' Formatting with "0000" gives the table names t_0010, t_0011, t_0012 and t_0013.
    For intI As Integer = 10 To 13
      If intI = 11 Then

        ' Because + binds tighter than &, the tool number and offset are summed before
        ' concatenation, so intTool 3 with bytFromID 2 filters on tin000 = 5.
        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000")) & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID

        If Rec.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
          Try
            If Not rs(0).BOF And Not rs(0).EOF Then


            Else
              ' No rows exist under the offset tool number, so the code looks for rows under the
              ' bare tool number instead.
              strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000")) & " WHERE tin000 = " & frm.intTool & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID

              If Rec.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                Try
                  If Not rs(1).BOF And Not rs(1).EOF Then
                    ' bytFromID is ByRef, so this zero stays in effect for tables t_0011 to t_0013
                    ' and is passed back to the caller.
                    bytFromID = 0

                  End If


                Catch ex As Exception
                  Log(8, ex.Message, EventLogEntryType.Error)
                Finally
                  Rec.Close(rs(1))
                End Try
              Else
                Log(9, Rec.Exception, EventLogEntryType.Warning)
              End If

            End If


          Catch ex As Exception
            Log(8, ex.Message, EventLogEntryType.Error)
          Finally
            Rec.Close(rs(0))
          End Try
        Else
          Log(9, Rec.Exception, EventLogEntryType.Warning)
        End If

      End If


      strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000"))

      ' A dynamic, optimistic cursor on the unfiltered table is needed so that new rows can be
      ' added through AddNew.
      If Rec.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
        Try


          strSQL = SQL_SELECT_FROM("t_" & VB6.Format(intI, "0000")) & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID

          If Rec.Open(My.Settings.ADODB_ConnectionClass, rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
              ' When MoveFirst fails, nothing is copied for this table, and the loop still moves
              ' on to the next table.
              If Rec.MoveFirst(rs(1)) Then
                Do Until rs(1).EOF
                  If Rec.AddNew(rs(0)) Then
                    For Each objField In rs(1).Fields
                      ' Fields are matched by name, so the target recordset must hold every column
                      ' that the source row has.
                      rs(0).Fields(objField.Name).Value = rs(1).Fields(objField.Name).Value
                    Next
                    ' This overwrites the copied tool number, so with intTool 3 and bytToID 1 the
                    ' new row gets tin000 = 4.
                    rs(0).Fields("tin000").Value = frm.intTool + bytToID

                    ' A failed update cancels the pending new row and stops the run, so the tables
                    ' after this one are not processed.
                    If Not Rec.Update(rs(0)) Then
                      Log(1, Rec.Exception, EventLogEntryType.Warning)
                      Rec.CancelUpdate(rs(0))
                      Return False
                    End If
                  Else
                    Log(2, Rec.Exception, EventLogEntryType.Warning)
                    Return False
                  End If
                  rs(1).MoveNext()
                Loop
              End If
            Catch ex As Exception
              Log(3, ex.Message, EventLogEntryType.Error)
              Return False
            Finally
              Rec.Close(rs(1))
            End Try
          Else
            Log(4, Rec.Exception, EventLogEntryType.Warning)
            Return False
          End If
        Catch ex As Exception
          Log(5, ex.Message, EventLogEntryType.Error)
          Return False
        Finally
          Rec.Close(rs(0))
        End Try
      Else
        Log(6, Rec.Exception, EventLogEntryType.Warning)
        Return False
      End If
    Next

    ' This is reached only after all four tables have been processed without a logged failure.
    Return True

  End Function

End Module
