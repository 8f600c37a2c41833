' Adds a count to the int002 column of one row in a table derived from the grid column's table
' number, finding the row by the form's tool and UID, the column's kind and record, and lng002. It
' returns False only when the open, the update or the row handling fails.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E300B

   Public Function E300InsOle(ByRef frm As Object, ByRef intInd As Short, ByRef lng002 As Integer, ByRef lngCount As Integer) As Boolean
      Dim adotRR As New ADODB_Processing.Recordset
      Dim adot() As ADODB.Recordset = New ADODB.Recordset(5) {}
      Dim typGrid As ModuB.GridColumn_Parameter = Nothing
      Dim strSQL As String
      Dim errX As Exception

      With frm
         If ModuB.OLE_Set(.frm, intInd, frm) Then
            frm.Frm.GridArray_Get(intInd, 0, typGrid)

            ' The table number is rounded down to a multiple of ten plus five: lngTbl 1234 gives
            ' t_1235, and 42 gives t_0045.
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((typGrid.lngTbl \ 10) * 10 + 5, "0000")) & " " &
                     "WHERE tin000 = " & .intTool + 20 & " " &
                     "AND int000 = " & .lngUID & " " &
                     "AND tin001 = " & typGrid.bytKub & " " &
                     "AND int001 = " & typGrid.lngRec & " " &
                     "AND int002 = " & lng002.ToString

            If adotRR.Open(My.Settings.ADODB_ConnectionClass, adot(5), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
               Try
                  ' If no row matches, nothing changes and the result stays True.
                  If Not adot(5).BOF And Not adot(5).EOF Then
                     adot(5).Fields("int002").Value += lngCount
                     If Not adotRR.Update(adot(5)) Then
                        Log(1, adotRR.Exception, EventLogEntryType.Warning)
                        ' Discards the pending edit before the Finally block closes the recordset.
                        adotRR.CancelUpdate(adot(5))
                        Return False
                     End If
                  End If
               Catch errX
                  Log(2, errX.Message, EventLogEntryType.Error)
                  Return False
               Finally
                  adotRR.Close(adot(5))
               End Try
            Else
               Log(3, adotRR.Exception, EventLogEntryType.Warning)
               Return False
            End If
         End If
      End With
      ' This line is also reached when OLE_Set returns False and no query runs.
      Return True

   End Function

End Module
