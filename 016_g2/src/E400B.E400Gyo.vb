' Writes values held in s_0001 rows into fields of child records in a table named from GCP.lngTbl.
' Each qualifying s_0001 row is taken in turn. Its int002 key gives the typed column name, and its
' "row" property gives the child record number. The function then opens that child record and
' either updates the column or inserts a new record built from the t_0051 dataset defaults and the
' key values. The form's t_0051_int002_Count supplies the base record number and is raised when an
' insert goes past it. Any failed open, add or update ends the function with False.
Partial Module E400B
    Function E400Gyo(ByVal frmE410 As E410F, ByRef intInd As Short, ByRef intTool As Short, ByRef lngUID As Integer, ByRef lng003 As Integer, ByRef GCP As GridColumn_Parameter) As Boolean
        Dim O_ADODB_Processing As New ADODB_Processing.Recordset
        Dim RecA(1) As ADODB.Recordset
        Dim intKubRec As Integer
        Dim fld As ADODB.Field
        Dim Value As String
        Dim FieldName As String
        Dim strTxt As String
        Dim FieldType As String
        Dim Txt As String
        Dim strSQL As String
        Dim intKey2 As Integer

        intKubRec = frmE410.t_0051_int002_Count
AfterRecCount:
        'rsT42
        strSQL = SQL_SELECT_FROM("s_0001") _
               & " WHERE tin000 = " & GCP.bytKub _
               & " AND int000 = " & GCP.lngTbl _
               & " AND int001 = " & GCP.lngRec _
               & " AND int002 > 10000"
        ' If the open fails, the function returns before the Try, so no Close is attempted on this
        ' recordset.
        If O_ADODB_Processing.Open(My.Settings.ADODB_ConnectionClass, RecA(0), strSQL) Then
        Else
            Log(6, O_ADODB_Processing.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Try
                ' An empty result skips the loop and the function returns True without touching
                ' the child table.
                If O_ADODB_Processing.MoveFirst(RecA(0)) Then
                    While RecA(0).EOF = False
                        intKey2 = RecA(0).Fields("int002").Value
                        Value = RecA(0).Fields("vch010").Value
                        FieldName = RecA(0).Fields("vch020").Value
                        strTxt = RecA(0).Fields("tex010").Value
                        'Pruefen ob eine Zeile (row) angegeben ist
                        Txt = PropertyGet(strTxt, "row")
                        'Wenn nicht get row next
                        If Len(Txt) > 0 Then
                        Else
                            ' Rows without a "row" property are skipped, and no child record is
                            ' opened for them.
                            GoTo GetNextRow
                        End If
                        intKey2 = intKey2 \ 1000
                        ' With int002 = 4005123, intKey2 becomes 4005, 4005 \ 1000 + 1 = 5 picks
                        ' "int", and 4005 Mod 1000 = 5 is padded to "005", giving the column name
                        ' "int005".
                        FieldType = Choose(intKey2 \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & Microsoft.VisualBasic.Compatibility.VB6.Format(intKey2 Mod 1000, "000")
                        'rsT51(Child Table)
                        strSQL = SQL_SELECT_FROM("t_" & Microsoft.VisualBasic.Compatibility.VB6.Format(GCP.lngTbl, "0000")) _
                               & " WHERE tin000 = " & intTool + 20 _
                               & " AND int000 = " & lngUID _
                               & " AND tin001 = " & GCP.bytKub _
                               & " AND int001 = " & GCP.lngRec _
                               & " AND int002 = " & intKubRec + CInt(Txt)
                        ' The table name is "t_" plus lngTbl padded to four digits, so 51 gives
                        ' t_0051. The record number is the base plus the row, so base 12 and row
                        ' "3" give 15. A dynamic, optimistic cursor is used so the record can be
                        ' edited or added.
                        If O_ADODB_Processing.Open(My.Settings.ADODB_ConnectionClass, RecA(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                        Else
                            Log(4, O_ADODB_Processing.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                        Try
                            'UpDate Child Table
                            If RecA(1).BOF = False And RecA(1).EOF = False Then
                                'Item existiert
                                If Len(Value) Then
                                    Select Case Left(FieldType, 3)
                                        Case "int" : RecA(1).Fields(FieldType).Value = CInt(Value)
                                        Case "sin" : RecA(1).Fields(FieldType).Value = CShort(Value)
                                        Case "mon" : RecA(1).Fields(FieldType).Value = CDec(Value)
                                        Case "rea" : RecA(1).Fields(FieldType).Value = CSng(Value)
                                        Case "tin" : RecA(1).Fields(FieldType).Value = CByte(Value)
                                        Case "vch", "tex" : RecA(1).Fields(FieldType).Value = Value
                                        Case "dat" : RecA(1).Fields(FieldType).Value = CDate(Value)
                                        Case "ima"
                                    End Select
                                Else
                                    ' An empty value clears the column to DBNull instead of
                                    ' converting.
                                    RecA(1).Fields(FieldType).Value = System.DBNull.Value
                                End If
                                If O_ADODB_Processing.Update(RecA(1)) Then
                                Else
                                    ' The pending edit is cancelled before returning False, and
                                    ' unlike the insert path this failure is not logged.
                                    O_ADODB_Processing.CancelUpdate(RecA(1))
                                    Return False
                                End If
                            Else
                                'Child Item existiert nicht
                                'Add Child
                                If O_ADODB_Processing.AddNew(RecA(1)) Then
                                    For Each fld In RecA(1).Fields
                                        RecA(1).Fields(fld.Name).Value = frmE410.T_0051_DataSet.t_0051.Columns(fld.Name).DefaultValue
                                    Next
                                    RecA(1).Fields("tin000").Value = intTool + 20
                                    RecA(1).Fields("int000").Value = lngUID
                                    RecA(1).Fields("tin001").Value = GCP.bytKub
                                    RecA(1).Fields("int001").Value = GCP.lngRec
                                    RecA(1).Fields("int002").Value = intKubRec + CInt(Txt)
                                    ' The form counter is kept at the highest record number
                                    ' inserted, so the next call starts its offsets above it.
                                    If frmE410.t_0051_int002_Count < intKubRec + CInt(Txt) Then frmE410.t_0051_int002_Count = intKubRec + CInt(Txt)
                                    RecA(1).Fields("int003").Value = lng003
                                    If Len(Value) Then
                                        ' The same conversion as in the update branch, applied to
                                        ' the newly added record.
                                        Select Case Left(FieldType, 3)
                                            Case "int" : RecA(1).Fields(FieldType).Value = CInt(Value)
                                            Case "sin" : RecA(1).Fields(FieldType).Value = CShort(Value)
                                            Case "mon" : RecA(1).Fields(FieldType).Value = CDec(Value)
                                            Case "rea" : RecA(1).Fields(FieldType).Value = CSng(Value)
                                            Case "tin" : RecA(1).Fields(FieldType).Value = CByte(Value)
                                            Case "vch", "tex" : RecA(1).Fields(FieldType).Value = Value
                                            Case "dat" : RecA(1).Fields(FieldType).Value = CDate(Value)
                                            Case "ima"
                                        End Select
                                    Else
                                        RecA(1).Fields(FieldType).Value = System.DBNull.Value
                                    End If
                                    ' On a failed insert, the error is logged and the new record
                                    ' is cancelled before returning False.
                                    If O_ADODB_Processing.Update(RecA(1)) Then
                                    Else
                                        Log(1, O_ADODB_Processing.Exception, EventLogEntryType.Warning)
                                        O_ADODB_Processing.CancelUpdate(RecA(1))
                                        Return False
                                    End If
                                Else
                                    Log(2, O_ADODB_Processing.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        Catch ex As Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' The child recordset is closed on every pass, including when a Return
                            ' inside the Try leaves the function.
                            O_ADODB_Processing.Close(RecA(1))
                        End Try
GetNextRow:
                        ' Skipped rows also arrive here, so the loop always advances.
                        RecA(0).MoveNext()
                    End While
                End If
            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' The s_0001 recordset is closed whether the loop finishes or any return or
                ' exception ends it early.
                O_ADODB_Processing.Close(RecA(0))
        End Try
        Return True
    End Function
End Module
