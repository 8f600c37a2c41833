' Fills a run of worksheet cells with one date per numbered record. It first reads a cut-off
' number from the t_0101 row whose int001 is -1, then walks the t_0101 rows with int001 of 10000
' or more in ascending order. For each record inside the window set by PropertyArray(2) and
' PropertyArray(3), it looks up the matching row under intMod and, when that row's sin010 is set,
' writes the latest dat011 or the earliest dat010 from t_0102 into cell (lngRow, lngCol), then
' steps the position by PropertyArray(4). Because lngRow, lngCol, lngCou, lngMinCou, intPch and
' strException are ByRef, the caller sees where output stopped. Every query or worksheet failure
' is logged under its own code, stored in strException, and makes the result False.
Partial Module F100B
    Public Function F100OutKik(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object,
             ByRef wRangeExcel As Object, ByRef intMod As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer,
             ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef datSta As Date, ByRef datEnd As Date, ByRef lngCol As Integer,
             ByRef lngRow As Integer, ByRef intPch As Short, ByRef intKch As Short, ByRef intOutMode As Short,
             ByRef lngCou As Integer, ByRef lngMinCou As Integer, ByRef strException As String) As Boolean
        ' rs only opens, moves and closes; the records land in rsBase, where slot 0 holds the
        ' outer t_0101 list, slot 2 the per-record t_0101 row and slot 1 the t_0102 rows, so all
        ' three can be open at once.
        Dim rs As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
        Dim lngTool As Integer 'Q000FC.intTool
        Dim lngUID As Integer 'Q000FC.lngUID
        Dim lngMID As Integer 'Q000FC.lngMID
        Dim strSelect As String
        Dim rsBase(2) As ADODB.Recordset
        Dim ii As Integer
        Dim lngFmt00 As Integer
        Dim lngFmt01 As Integer
        Dim lngDat As Integer

        Dim ss As Short
        Dim xx As Short
        Dim yy As Short
        Dim aa As Integer
        Dim mm As Integer
        Dim nn As Integer
        Dim lngCol1 As Integer
        Dim lngRow1 As Integer

        ' Stays 0 when the cut-off row is missing, null or non-numeric; since the walked int001
        ' values start at 10000, a 0 never matches and so never ends the walk early.
        Dim lngKik As Integer

        Dim datWork As Date
        Dim varWork As Object

        ' Read late-bound from frm, so the passed form must expose these members; the tool number
        ' is offset by 20 in every tin000 filter below.
        lngTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID

        xx = 19 * intMod + 9
        ss = 19 * intMod + 10
        ' yy selects the tin001 group for the cut-off row and the outer record list, while the
        ' per-record lookups below filter on intMod instead.
        yy = PropertyArray(101).lngDat

        ' lngCou is the 1-based position of the current record in the outer list; lngMinCou tells
        ' the caller how many records precede the first output one, 1 unless the skip below resets
        ' it.
        lngCou = 1
        lngMinCou = lngCou

        aa = 1

        ' æ©Ÿæ¢°ç®—出日次を抽出
        strSelect = SQL_SELECT_FROM("t_0101") &
            " WHERE tin000 = " & lngTool + 20 &
            " AND int000 = " & lngUID &
            " AND tin001 = " & yy &
            " AND int001 = -1"

        ' On failure the error text from rs is logged with code 2 and returned through
        ' strException, and nothing is written to the sheet.
        If Not rs.Open(My.Settings.ADODB_ConnectionClass, rsBase(0), strSelect) Then
            Call Log(2, rs.Exception, EventLogEntryType.Warning)
            strException = rs.Exception
            F100OutKik = False
            Exit Function
        End If

        Try
            ' Only the first row with int001 -1 is used, and its tex010 counts only when it is
            ' numeric.
            If Not rsBase(0).BOF And Not rsBase(0).EOF Then
                If Not IsDBNull(rsBase(0).Fields("tex010").Value) Then
                    If IsNumeric(rsBase(0).Fields("tex010").Value) Then
                        lngKik = CInt(rsBase(0).Fields("tex010").Value)
                    End If
                End If
            End If

        Catch excpt As Exception
            Call Log(1, excpt.Message, EventLogEntryType.Error)
            strException = excpt.Message
            F100OutKik = False
            Exit Function
        Finally
            ' Runs on both the normal path and the Exit Function in Catch, so rsBase(0) is closed
            ' before it is reopened for the record list.
            rs.Close(rsBase(0))
        End Try

        strSelect = SQL_SELECT_FROM("t_0101") &
            " WHERE tin000 = " & lngTool + 20 &
            " AND int000 = " & lngUID &
            " AND tin001 = " & yy &
            " AND int001 >= 10000" &
            " ORDER BY int001"

        If Not rs.Open(My.Settings.ADODB_ConnectionClass, rsBase(0), strSelect) Then
            Call Log(8, rs.Exception, EventLogEntryType.Warning)
            strException = rs.Exception
            F100OutKik = False
            Exit Function
        End If

        Try
            ' The loop condition also checks My.Settings.Q000F_CyuShi on each pass, so setting it
            ' elsewhere stops the walk after the current record, with the result still True.
            If rs.MoveFirst(rsBase(0)) Then
                Do While Not rsBase(0).BOF And Not rsBase(0).EOF _
                            And Not My.Settings.Q000F_CyuShi
                    lngDat = CInt(rsBase(0).Fields("int001").Value)

                    ' With PropertyArray(7) at 0, reaching the record whose number equals the
                    ' cut-off ends the walk before that record is written; with 1 the cut-off is
                    ' ignored.
                    Select Case PropertyArray(7).lngDat
                        Case 0
                            If lngDat = lngKik Then
                                Exit Do
                            End If

                        Case 1
                    End Select

                    ' Jumps to the window start in one step. With PropertyArray(2) = 3, lngCou 1
                    ' becomes 2, Move(2) goes from record 1 to record 3, and the increment at the
                    ' loop end makes lngCou 3 for that record, so records 1 and 2 produce no cell.
                    If lngCou < PropertyArray(2).lngDat Then
                        lngCou = PropertyArray(2).lngDat - 1
                        lngMinCou = lngCou
                        rsBase(0).Move(lngCou)
                    ElseIf lngCou >= PropertyArray(2).lngDat Then
                        ' A PropertyArray(3) of 0 removes the upper bound here, but the check
                        ' after the write then ends the loop, so only one cell is written.
                        If (lngCou <= PropertyArray(3).lngDat) Or (PropertyArray(3).lngDat = 0) Then
                            strSelect = SQL_SELECT_FROM("t_0101") &
                                " WHERE tin000 = " & lngTool + 20 &
                                " AND int000 = " & lngUID &
                                " AND tin001 = " & intMod &
                                " AND int001 = " & lngDat

                            ' Looks up the record's own row under intMod; a missing row blanks the
                            ' cell instead of failing.
                            If rs.Open(My.Settings.ADODB_ConnectionClass, rsBase(2), strSelect) Then
                                Try
                                    If Not rsBase(2).BOF And Not rsBase(2).EOF _
                                            And Not My.Settings.Q000F_CyuShi Then
                                        ' varWork starts empty, so if no t_0102 date beats the
                                        ' start value, Len(varWork) is 0 and the cell counts as
                                        ' blank. lngFie 0 starts from the earliest date and keeps
                                        ' the latest dat011; lngFie 1 keeps the earliest dat010;
                                        ' any other lngFie leaves varWork empty.
                                        varWork = ""
                                        Select Case lngFie
                                            Case 0  ' é–‹å§‹æ—¥
                                                datWork = #1/1/0001#
                                            Case 1  ' çµ‚了日
                                                datWork = #1/1/2100#
                                        End Select

                                        ' When sin010 is not True, nothing is written and the cell
                                        ' keeps its old content, yet the position still advances
                                        ' below.
                                        If rsBase(2).Fields("sin010").Value = True Then
                                            strSelect = SQL_SELECT_FROM("t_0102") &
                                                " WHERE tin000 = " & lngTool + 20 &
                                                " AND int000 = " & lngUID &
                                                " AND tin001 = " & intMod &
                                                " AND int002 = " & lngDat &
                                                " ORDER BY dat010"

                                            If rs.Open(My.Settings.ADODB_ConnectionClass, rsBase(1), strSelect) Then
                                                Try
                                                    If rs.MoveFirst(rsBase(1)) Then
                                                        Do While Not rsBase(1).EOF
                                                            Select Case lngFie
                                                                Case 0  ' é–‹å§‹æ—¥
                                                                    If rsBase(1).Fields("dat011").Value > datWork Then
                                                                        datWork = rsBase(1).Fields("dat011").Value
                                                                        varWork = datWork
                                                                    End If

                                                                Case 1  ' çµ‚了日
                                                                    ' A dat010 that is not before the start value never
                                                                    ' replaces it, so such rows alone leave varWork
                                                                    ' empty.
                                                                    If rsBase(1).Fields("dat010").Value < datWork Then
                                                                        datWork = rsBase(1).Fields("dat010").Value
                                                                        varWork = datWork
                                                                    End If

                                                            End Select

                                                            rsBase(1).MoveNext()
                                                        Loop

                                                        ' Written even when varWork is empty, which clears
                                                        ' any earlier content of the cell.
                                                        With wSheetExcel
                                                            .Cells(lngRow, lngCol).Value = varWork
                                                        End With

                                                        ' intOutMode 1 passes a blank cell to Out_null, and
                                                        ' a failure there aborts the whole output; mode 0
                                                        ' just leaves the cell empty.
                                                        If Len(varWork) = 0 Then
                                                            Select Case intOutMode
                                                                Case 0
                                                                Case 1
                                                                    If Not Out_null(wSheetExcel, wRangeExcel,
                                                                                    lngCol, lngRow, strException) Then
                                                                        F100OutKik = False
                                                                        Exit Function
                                                                    End If
                                                            End Select
                                                        End If
                                                    Else
                                                        ' With no t_0102 rows, the cell is cleared and
                                                        ' handled the same way as an empty result.
                                                        With wSheetExcel
                                                            .Cells(lngRow, lngCol).Value = ""
                                                        End With

                                                        Select Case intOutMode
                                                            Case 0
                                                            Case 1
                                                                If Not Out_null(wSheetExcel, wRangeExcel,
                                                                                lngCol, lngRow, strException) Then
                                                                    F100OutKik = False
                                                                    Exit Function
                                                                End If
                                                        End Select
                                                    End If

                                                Catch excpt As Exception
                                                    Call Log(3, excpt.Message, EventLogEntryType.Error)
                                                    strException = excpt.Message
                                                    F100OutKik = False
                                                    Exit Function
                                                Finally
                                                    ' Closes the t_0102 list even on an error or early
                                                    ' exit; the enclosing Finally blocks then close
                                                    ' slots 2 and 0 in turn.
                                                    rs.Close(rsBase(1))
                                                End Try
                                            Else
                                                Call Log(4, rs.Exception, EventLogEntryType.Warning)
                                                strException = rs.Exception
                                                F100OutKik = False
                                                Exit Function
                                            End If
                                        End If
                                    Else
                                        With wSheetExcel
                                            .Cells(lngRow, lngCol).Value = ""
                                        End With

                                        Select Case intOutMode
                                            Case 0
                                            Case 1
                                                If Not Out_null(wSheetExcel, wRangeExcel,
                                                                lngCol, lngRow, strException) Then
                                                    F100OutKik = False
                                                    Exit Function
                                                End If
                                        End Select
                                    End If

                                Catch excpt As Exception
                                    Call Log(5, excpt.Message, EventLogEntryType.Error)
                                    strException = excpt.Message
                                    F100OutKik = False
                                    Exit Function
                                Finally
                                    rs.Close(rsBase(2))
                                End Try
                            Else
                                Call Log(6, rs.Exception, EventLogEntryType.Warning)
                                strException = rs.Exception
                                F100OutKik = False
                                Exit Function
                            End If

                            ' PropertyArray(1) picks the direction: 0 moves down PropertyArray(4)
                            ' rows and 1 moves right PropertyArray(4) columns. Other values leave
                            ' the position unchanged, so the next record writes the same cell.
                            Select Case PropertyArray(1).lngDat
                                Case 0
                                    lngRow = lngRow + PropertyArray(4).lngDat
                                Case 1
                                    lngCol = lngCol + PropertyArray(4).lngDat
                            End Select

                            Select Case PropertyArray(3).lngDat
                                Case 0
                                    Exit Do
                            End Select

                            rsBase(0).MoveNext()
                        Else
                            ' Past the window end. With PropertyArray(2) = 1, PropertyArray(3) = 2
                            ' and PropertyArray(5) = 5, records 3 to 5 are passed over without
                            ' output; at record 6 intPch becomes -1 and the walk stops. With
                            ' PropertyArray(5) at 0, the flag is set at record 3. When the start
                            ' lies after the end, the loop stops without setting the flag.
                            If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                                Exit Do
                            ElseIf PropertyArray(5).lngDat > 0 Then
                                If lngCou < (PropertyArray(2).lngDat + PropertyArray(5).lngDat) Then
                                    rsBase(0).MoveNext()
                                Else
                                    intPch = -1
                                    Exit Do
                                End If
                            Else
                                intPch = -1
                                Exit Do
                            End If
                        End If
                    End If

                    ' Exit Do skips this step, so when a record ends the walk, lngCou still holds
                    ' that record's position.
                    lngCou = lngCou + 1
                Loop
            Else
                ' An empty record list clears only the current cell, without Out_null and without
                ' advancing the position.
                With wSheetExcel
                    .Cells(lngRow, lngCol).Value = ""
                End With
            End If

        Catch excpt As Exception
            ' Any error during the walk is logged with code 7, and cells already written stay on
            ' the sheet with lngRow and lngCol keeping their advanced values.
            Call Log(7, excpt.Message, EventLogEntryType.Error)
            strException = excpt.Message
            F100OutKik = False
            Exit Function
        Finally
            rs.Close(rsBase(0))
        End Try

        ' True also covers stops caused by the cut-off, the window end or Q000F_CyuShi; the caller
        ' can tell these apart only through intPch, lngCou, lngRow and lngCol.
        F100OutKik = True
    End Function   ' æ©Ÿæ¢°ç®—出時刻行印字

End Module
