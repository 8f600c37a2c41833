' Copies, deletes and counts rows in numbered tables named like t_0012, and refreshes a form's
' grid after saving. Rows are grouped by a key tin000 (a base bytKub plus an ID) and a record
' number int000. M000GetDat and M000PutDat open the whole table for writing and a filtered
' read-only set, then clone each source row under a new tin000. M000GetDat and M000GetCou also
' raise frm.t_2000_int001_Count to the highest int001 seen. Every function logs each failure with
' a distinct first argument to Log and returns False rather than throwing.
Imports Microsoft.VisualBasic.Compatibility

Partial Module M000B
   Public Function M000DelDat( _
      ByVal frm As Object, _
      ByRef bytToID As Byte, _
      ByRef bytKub As Byte, _
      ByRef lngTbl As Integer, _
      ByRef lngRec As Integer _
      ) As Boolean

      ' Deletes all rows for one key pair. With lngTbl = 12, bytKub = 10 and bytToID = 3 the text
      ' is "DELETE FROM t_0012 WHERE tin000 = 13 AND int000 = lngRec".
      Dim cms As New ADODB_Processing.Command
      cms.CommandType = ADODB.CommandTypeEnum.adCmdText
      With cms
         ' The Byte sum is converted with CByte, so a total above 255 raises an overflow exception
         ' here, outside any handler, instead of returning False.
         .CommandText = _
            "DELETE FROM t_" & VB6.Format(lngTbl, "0000") & _
            " WHERE tin000 = " & CStr(CByte(bytKub + bytToID)) & _
            " AND int000 = " & CStr(lngRec)
      End With
      With cms
         ' Execute reports success as a Boolean, and the wrapper's Exception value is what gets
         ' logged on failure.
         If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
         Else
            Log(1, .Exception, EventLogEntryType.Warning)
            M000DelDat = False
            Exit Function
         End If
      End With
      M000DelDat = True
   End Function

   Public Function M000GetDat( _
      ByVal frm As Object, _
      ByRef bytFromID As Byte, _
      ByRef bytToID As Byte, _
      ByRef bytKub As Byte, _
      ByRef lngTbl As Integer, _
      ByRef lngRec As Integer _
      ) As Boolean

      Dim rsdCmnT As New ADODB_Processing.Recordset
      Dim lngRecNo As Integer
      Dim rstBuf(1) As ADODB.Recordset
      Dim fldAI As ADODB.Field
      Dim strSQL As String

      lngRecNo = 0
      With N100F
         ' frm is late-bound, so these members are resolved at run time. In mode 2 the count
         ' starts at frm.lngUser, otherwise at 0, and the copy below can only raise it.
         If .intMode = 2 Then frm.t_2000_int001_Count = frm.lngUser Else frm.t_2000_int001_Count = 0
      End With
      ' The unfiltered table is opened dynamic and optimistic so that rstBuf(0) can take AddNew
      ' and Update calls for the copied rows.
      strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
      With rsdCmnT
         If .Open(My.Settings.ADODB_ConnectionClass, rstBuf(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
               ' Ordering by int001 leaves the last copied row holding the largest int001, which
               ' is why lngRecNo is simply overwritten on each pass.
               strSQL = _
                  SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                  " WHERE tin000 = " & CStr(CByte(bytKub + bytFromID)) & _
                  " AND int000 = " & CStr(lngRec) & _
                  " ORDER BY int001"
               If .Open(My.Settings.ADODB_ConnectionClass, rstBuf(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                  Try
                     If .MoveFirst(rstBuf(1)) Then
                        ' No rows means no copies, lngRecNo stays 0 and the function still returns
                        ' True.
                        Do While Not rstBuf(1).EOF
                           If .AddNew(rstBuf(0)) Then
                              ' Copies every column by name, so both recordsets must share the
                              ' same column names. They always do here because both read the same
                              ' table.
                              For Each fldAI In rstBuf(1).Fields
                                 rstBuf(0).Fields(fldAI.Name).Value = rstBuf(1).Fields(fldAI.Name).Value
                              Next fldAI
                              ' Only the key changes. A source row with tin000 = kub + from is
                              ' written again with tin000 = kub + to, and int000 and int001 are
                              ' kept.
                              rstBuf(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                              lngRecNo = CInt(rstBuf(1).Fields("int001").Value)
                              If .Update(rstBuf(0)) Then
                              Else
                                 Log(1, .Exception, EventLogEntryType.Warning)
                                 ' Cancels the pending AddNew before leaving so the half-built row
                                 ' is not left on rstBuf(0). Finally blocks still close both
                                 ' recordsets.
                                 .CancelUpdate(rstBuf(0))
                                 M000GetDat = False
                                 Exit Function
                              End If
                           Else
                              Log(2, .Exception, EventLogEntryType.Warning)
                              M000GetDat = False
                              Exit Function
                           End If
                           rstBuf(1).MoveNext()
                        Loop
                     End If
                     ' Only raises the count. With a starting value of 5 and copied rows ending at
                     ' int001 = 3, it stays 5.
                     If lngRecNo > frm.t_2000_int001_Count Then
                        frm.t_2000_int001_Count = lngRecNo
                     End If
                  Catch ex As Exception
                     Log(3, ex.Message, EventLogEntryType.Error)
                     M000GetDat = False
                     Exit Function
                  Finally
                     .Close(rstBuf(1))
                  End Try
               Else
                  Log(4, .Exception, EventLogEntryType.Warning)
                  M000GetDat = False
                  Exit Function
               End If
            Catch ex As Exception
               Log(5, ex.Message, EventLogEntryType.Error)
               M000GetDat = False
               Exit Function
            Finally
               ' This Finally runs on every exit path, including the Exit Function calls inside
               ' the inner blocks, so rstBuf(0) is always closed.
               .Close(rstBuf(0))
            End Try
         Else
            Log(6, .Exception, EventLogEntryType.Warning)
            M000GetDat = False
            Exit Function
         End If
      End With
      M000GetDat = True
   End Function

   Public Function M000GetCou( _
      ByVal frm As Object, _
      ByRef bytID As Byte, _
      ByRef bytKub As Byte, _
      ByRef lngTbl As Integer, _
      ByRef lngRec As Integer _
      ) As Boolean

      Dim rsdCmnT As New ADODB_Processing.Recordset
      Dim lngRecNo As Integer
      Dim rstBuf(1) As ADODB.Recordset
      Dim strSQL As String

      lngRecNo = 0
      With N100F
         ' Same starting rule as M000GetDat: frm.lngUser in mode 2, otherwise 0.
         If .intMode = 2 Then frm.t_2000_int001_Count = frm.lngUser Else frm.t_2000_int001_Count = 0
      End With
      strSQL = _
         SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
         " WHERE tin000 = " & CStr(CByte(bytKub + bytID)) & _
         " AND int000 = " & CStr(lngRec) & _
         " ORDER BY int001"
      With rsdCmnT
         If .Open(My.Settings.ADODB_ConnectionClass, rstBuf(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
               ' Because of ORDER BY int001, the last row carries the highest int001. If MoveLast
               ' reports failure, lngRecNo stays 0 and the count keeps its starting value.
               If .MoveLast(rstBuf(1)) Then
                  lngRecNo = CInt(rstBuf(1).Fields("int001").Value)
               End If
               If lngRecNo > frm.t_2000_int001_Count Then
                  frm.t_2000_int001_Count = lngRecNo
               End If
            Catch ex As Exception
               Log(1, ex.Message, EventLogEntryType.Error)
               M000GetCou = False
               Exit Function
            Finally
               .Close(rstBuf(1))
            End Try
         Else
            Log(2, .Exception, EventLogEntryType.Warning)
            M000GetCou = False
            Exit Function
         End If
      End With
      M000GetCou = True
   End Function

   Public Function M000PutDat( _
      ByVal frm As Object, _
      ByRef bytFromID As Byte, _
      ByRef bytToID As Byte, _
      ByRef bytKub As Byte, _
      ByRef lngTbl As Integer, _
      ByRef lngRec As Integer _
      ) As Boolean

      Dim rsdCmnT As New ADODB_Processing.Recordset
      Dim rstBuf(1) As ADODB.Recordset
      Dim fldAI As ADODB.Field
      Dim strSQL As String

      ' Same two-recordset copy as M000GetDat but without ORDER BY and without updating
      ' frm.t_2000_int001_Count.
      strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
      With rsdCmnT
         If .Open(My.Settings.ADODB_ConnectionClass, rstBuf(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
               strSQL = _
                  SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                  " WHERE tin000 = " & CStr(CByte(bytKub + bytFromID)) & _
                  " AND int000 = " & CStr(lngRec)
               If .Open(My.Settings.ADODB_ConnectionClass, rstBuf(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                  Try
                     If .MoveFirst(rstBuf(1)) Then
                        Do While Not rstBuf(1).EOF
                           If .AddNew(rstBuf(0)) Then
                              For Each fldAI In rstBuf(1).Fields
                                 rstBuf(0).Fields(fldAI.Name).Value = rstBuf(1).Fields(fldAI.Name).Value
                              Next fldAI
                              ' Each copied row is rekeyed to bytKub + bytToID while every other
                              ' column keeps the source values.
                              rstBuf(0).Fields("tin000").Value = CByte(bytKub + bytToID)
                              If .Update(rstBuf(0)) Then
                              Else
                                 Log(1, .Exception, EventLogEntryType.Warning)
                                 .CancelUpdate(rstBuf(0))
                                 M000PutDat = False
                                 Exit Function
                              End If
                           Else
                              Log(2, .Exception, EventLogEntryType.Warning)
                              M000PutDat = False
                              Exit Function
                           End If
                           rstBuf(1).MoveNext()
                        Loop
                     End If
                  Catch ex As Exception
                     Log(3, ex.Message, EventLogEntryType.Error)
                     M000PutDat = False
                     Exit Function
                  Finally
                     .Close(rstBuf(1))
                  End Try
               Else
                  Log(4, .Exception, EventLogEntryType.Warning)
                  M000PutDat = False
                  Exit Function
               End If
            Catch ex As Exception
               Log(5, ex.Message, EventLogEntryType.Error)
               M000PutDat = False
               Exit Function
            Finally
               .Close(rstBuf(0))
            End Try
         Else
            Log(6, .Exception, EventLogEntryType.Warning)
            M000PutDat = False
            Exit Function
         End If
      End With
      M000PutDat = True
   End Function

   Public Function M000Mei( _
      ByVal frm As M000F, _
      ByRef intInd As Short, _
      ByRef bytID As Byte, _
      ByRef bytKub As Byte, _
      ByRef lngTbl As Integer, _
      ByRef lngRec As Integer _
      ) As Boolean

      Dim intCol As Integer
      Dim intRow As Integer
      Dim j As Integer
      Dim nst As New FarPoint.Win.Spread.NamedStyle

      nst.BackColor = System.Drawing.Color.LightYellow
      ' The active cell is captured before the refill so it can be restored afterwards.
      intCol = frm._TDBGrid_0.Sheets(0).ActiveColumnIndex
      intRow = frm._TDBGrid_0.Sheets(0).ActiveRowIndex
      ' Pending grid edits are written back and accepted before FillBy replaces the table
      ' contents, so they are not lost by the reload.
      frm.T_2000_TableAdapter.Update(frm.T_2000_DataSet.t_2000)
      frm.T_2000_DataSet.t_2000.AcceptChanges()
      ' Reloads only the rows whose tin000 equals bytKub + bytID and whose record matches lngRec,
      ' under the same CByte overflow rule as the other functions.
      frm.T_2000_TableAdapter.FillBy(frm.T_2000_DataSet.t_2000, CByte(bytKub + bytID), lngRec)
      If frm.intLoc = -1 Then
         ' When intLoc is -1, an extra unbound row marked "*" is appended after the data rows.
         frm._TDBGrid_0.Sheets(0).AddUnboundRows(frm._TDBGrid_0.Sheets(0).RowCount, 1)
         frm._TDBGrid_0.Sheets(0).SetRowLabel(frm._TDBGrid_0.Sheets(0).RowCount - 1, 0, "*")
      End If
      ' The old position is restored only if that row still exists after the reload. Otherwise the
      ' active cell is left as the refill set it.
      If intRow < frm._TDBGrid_0.Sheets(0).RowCount Then
         frm._TDBGrid_0.Sheets(0).SetActiveCell(intRow, intCol)
      End If
      If frm.intLoc = -1 Then
         ' Stops at RowCount - 2 so the appended "*" row gets no highlight.
         For j = 0 To frm._TDBGrid_0.Sheets(0).RowCount - 2
            ' Highlights a row from column 2 onward in light yellow when its column C value is
            ' below frm.lngUser. For j = 0 and lngUser = 5 the condition is "C1 < 5", since
            ' formula rows count from 1.
            frm._TDBGrid_0.Sheets(0).SetConditionalFormat(j, 2, 1, frm._TDBGrid_0.Sheets(0).ColumnCount, nst, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (j + 1).ToString & " < " & frm.lngUser.ToString)
         Next j
      Else
         ' With no appended row, every row gets the condition.
         For j = 0 To frm._TDBGrid_0.Sheets(0).RowCount - 1
            frm._TDBGrid_0.Sheets(0).SetConditionalFormat(j, 2, 1, frm._TDBGrid_0.Sheets(0).ColumnCount, nst, FarPoint.Win.Spread.ComparisonOperator.IsTrue, "C" & (j + 1).ToString & " < " & frm.lngUser.ToString)
         Next j
      End If
      M000Mei = True
   End Function

   Public Function M000Upd(ByRef frm As Object) As Boolean
      ' The three steps are chained so that S000Cls runs only after a successful
      ' TableAdapter_Update and S000Opn only after S000Cls. The first failure stops the chain, and
      ' True needs all three.
      If frm.TableAdapter_Update = True Then
         If S000Cls() = True Then
            If S000Opn(Nothing) = True Then
               M000Upd = True
            Else
               M000Upd = False
            End If
         Else
            M000Upd = False
         End If
      Else
         M000Upd = False
      End If
   End Function
End Module
