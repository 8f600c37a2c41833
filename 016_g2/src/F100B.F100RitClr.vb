' Reconciles the monthly rows in t_0105 for one tool and UID against a date range read from
' t_0032. Period rows 2 and 3 are read first to set the start and end months. Then, for each
' tin001 value 0, 1 and 2, it deletes rows outside those months, sets rea010 to 0 on the rest, and
' adds a row for each month before or after the rows kept. Any failed open, update or delete is
' logged and returns False at once. True means all three groups were processed.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module F100B

    Public Function F100RitClr(ByRef frm As Object, ByRef intTool As Short, ByRef lngUID As Integer) As Boolean
        Dim MyCommand As New ADODB_Processing.Command
        Dim MyRecordset As New ADODB_Processing.Recordset
        Dim nMissionData As DateTime
        Dim arrRecordset(0 To 0) As ADODB.Recordset
        ' Both bounds default to the first of the current month, so a missing period row or a null
        ' dat010 leaves that bound on the current month.
        Dim datFrom As DateTime = DateSerial(Year(Today), Month(Today), 1)
        Dim datTo As DateTime = DateSerial(Year(Today), Month(Today), 1)
        Dim intRadStyle As Byte = 0
        Dim intTabNo As Integer = 32
        Dim intPeriod As Integer = 2
        Dim strFirstTab As String
        ' Runs twice against t_0032, a name built from the four-digit padded table number.
        ' intPeriod 2 supplies the start bound and 3 the end bound, each cut to its date part.
        Do
            strFirstTab = "t_" & VB6.Format(intTabNo, "0000")
            Dim strSQL As String = SQL_SELECT_FROM(strFirstTab) & " WHERE tin000 = " & intTool + 20 _
                & " AND int000 = " & lngUID & " AND tin001 = " & intRadStyle _
                & " AND int001 = " & intPeriod
            If MyRecordset.Open(My.Settings.ADODB_ConnectionClass, arrRecordset(0), strSQL) Then
                Try
                    With arrRecordset(0)
                        If Not .BOF And Not .EOF Then
                            If Not IsDBNull(.Fields("dat010").Value) Then
                                Select Case intPeriod
                                    Case 2
                                        datFrom = .Fields("dat010").Value
                                        datFrom = datFrom.Date
                                    Case 3
                                        datTo = .Fields("dat010").Value
                                        datTo = datTo.Date
                                End Select
                            End If
                        End If
                    End With
                Catch ex As Exception
                    Log(1, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    ' The Finally closes the recordset on every path, including the Return in the
                    ' Catch, before the next period is queried.
                    MyRecordset.Close(arrRecordset(0))
                End Try
            Else
                Log(2, MyRecordset.Exception, EventLogEntryType.Warning)
                Return False
            End If
            intPeriod += 1
        Loop While intPeriod <= 3
        ' Each tin001 value from 0 to 2 is reconciled on its own, with its bounds reset at the top
        ' of each pass.
        Dim intSecTab As Short = 0
        Do
            ' If MoveLast or MoveFirst reports failure, these zero OLE dates stay as the bounds,
            ' so every month in the range is later than datLast and is added.
            Dim datFirst As DateTime = DateTime.FromOADate(0)
            Dim datLast As DateTime = DateTime.FromOADate(0)
            Dim strSQL0 As String = SQL_SELECT_FROM("t_0105") & " WHERE tin000 = " & intTool + 20 _
                & " AND int000 = " & lngUID & " AND tin001 = " & intSecTab
            If MyRecordset.Open(My.Settings.ADODB_ConnectionClass, arrRecordset(0), strSQL0, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                Try
                    ' The earliest and latest dates of the rows kept are gathered in the loop
                    ' below, whatever order the rows come back in.
                    If MyRecordset.MoveLast(arrRecordset(0)) Then
                        datLast = arrRecordset(0).Fields("dat000").Value
                        If MyRecordset.MoveFirst(arrRecordset(0)) Then
                            datFirst = arrRecordset(0).Fields("dat000").Value
                            ' Setting the bounds to opposite extremes lets the loop's min and max
                            ' comparisons take over. If every row is deleted, the bounds stay
                            ' inverted and every month is added again.
                            datFirst = DateTime.MaxValue
                            datLast = DateTime.FromOADate(0)

                            Do While Not arrRecordset(0).BOF And Not arrRecordset(0).EOF
                                ' Rows are compared with month starts, not the raw bounds. With
                                ' datFrom in mid-March and datTo in mid-May, rows before 1 March
                                ' or after 1 May are deleted, so a row dated 15 May goes too.
                                If ((DateSerial(Year(datFrom), Month(datFrom), 1) > arrRecordset(0).Fields("dat000").Value) Or _
                                    (DateSerial(Year(datTo), Month(datTo), 1) < arrRecordset(0).Fields("dat000").Value)) Then
                                    nMissionData = arrRecordset(0).Fields("dat000").Value
                                    With MyCommand
                                        .CommandType = ADODB.CommandTypeEnum.adCmdText
                                        ' The delete is a separate command that matches the row's
                                        ' keys and date. The escaped slash stays literal whatever
                                        ' the culture's date separator is, and the # characters
                                        ' wrap the date in the SQL text.
                                        .CommandText = "DELETE FROM t_0105" _
                                            & " WHERE tin000 = " & intTool + 20 _
                                            & " AND int000 = " & lngUID _
                                            & " AND tin001 = " & intSecTab _
                                            & " AND dat000 = #" & nMissionData.ToString("yyyy\/MM\/dd") & "#"
                                        If .Execute(My.Settings.ADODB_ConnectionClass) Then
                                        Else
                                            Log(3, .Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If
                                    End With
                                Else
                                    If datFirst > arrRecordset(0).Fields("dat000").Value Then datFirst = arrRecordset(0).Fields("dat000").Value
                                    If datLast < arrRecordset(0).Fields("dat000").Value Then datLast = arrRecordset(0).Fields("dat000").Value
                                    ' Every kept row ends with rea010 at 0, and a null or nonzero
                                    ' value is written back at once. A failed update is cancelled
                                    ' so the row is not left mid-edit before the function returns.
                                    If IsDBNull(arrRecordset(0).Fields("rea010").Value) Then
                                        arrRecordset(0).Fields("rea010").Value = 0
                                        If MyRecordset.Update(arrRecordset(0)) Then
                                        Else
                                            Log(8, MyRecordset.Exception, EventLogEntryType.Warning)
                                            MyRecordset.CancelUpdate(arrRecordset(0))
                                            Return False
                                        End If
                                    ElseIf arrRecordset(0).Fields("rea010").Value <> 0 Then
                                        arrRecordset(0).Fields("rea010").Value = 0
                                        If MyRecordset.Update(arrRecordset(0)) Then
                                        Else
                                            Log(4, MyRecordset.Exception, EventLogEntryType.Warning)
                                            MyRecordset.CancelUpdate(arrRecordset(0))
                                            Return False
                                        End If
                                    End If
                                End If
                                ' MoveNext is reached for deleted and kept rows alike, so the walk
                                ' covers every row opened.
                                arrRecordset(0).MoveNext()
                            Loop
                        End If
                    End If

                    nMissionData = DateSerial(Year(datFrom), Month(datFrom), 1)
                    ' Visits the first of each month from the start month through the end month.
                    ' DateSerial rolls month 13 into January of the next year, here and in the
                    ' step at the bottom.
                    Do While nMissionData < DateSerial(Year(datTo), Month(datTo) + 1, 1)
                        ' Uses bounds of the rows kept after the deletions. Only months before the first or
                        ' after the last stored row are added; gaps between them are not filled.
                        If nMissionData < datFirst Or nMissionData > datLast Then
                            ' A new row gets the group's keys, the month start as dat000, rea010
                            ' of 0 and an empty tex010. If AddNew fails, the function returns
                            ' False without a log entry.
                            If MyRecordset.AddNew(arrRecordset(0)) Then
                                arrRecordset(0).Fields("tin000").Value = intTool + 20
                                arrRecordset(0).Fields("int000").Value = lngUID
                                arrRecordset(0).Fields("tin001").Value = intSecTab
                                arrRecordset(0).Fields("dat000").Value = nMissionData
                                arrRecordset(0).Fields("rea010").Value = 0
                                arrRecordset(0).Fields("tex010").Value = ""
                                If MyRecordset.Update(arrRecordset(0)) Then
                                Else
                                    Log(5, MyRecordset.Exception, EventLogEntryType.Warning)
                                    MyRecordset.CancelUpdate(arrRecordset(0))
                                    Return False
                                End If
                            Else
                                Return False
                            End If
                        End If
                        nMissionData = DateSerial(Year(nMissionData), Month(nMissionData) + 1, 1)
                    Loop
                Catch ex As Exception
                    Log(6, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    MyRecordset.Close(arrRecordset(0))
                End Try
            Else
                Log(7, MyRecordset.Exception, EventLogEntryType.Warning)
                Return False
            End If
            intSecTab += 1
        Loop While intSecTab <= 2
        ' Reached only when both period reads and all three groups have finished without a
        ' failure.
        Return True
    End Function
End Module
