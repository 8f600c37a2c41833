' Fills an Excel sheet with weather characters for the months from datSta's month through datEnd's
' month, looking up each date in the s_date table. A month counter, compared with PropertyArray
' entries 2 and 3, picks which months are written. Entry 6 chooses one cell per month or one cell
' per day, entry 1 chooses downward or rightward layout, and entry 4 sets the step. lngRow and
' lngCol are moved forward in place so the caller can continue after this block, and intKch is set
' to -1 when the counter passes the end index.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB

Partial Module F100B
    ''' <summary>
    ''' Returns True when the month loop ends or the cancel setting stops it. Returns False, with
    ''' strException set and a log entry written, when a lookup cannot be opened or read.
    ''' </summary>
    Function F100OutTen( _
    ByRef Q000F As Q000F, _
    ByRef frm As Object, _
    ByRef wSheetExcel As Object, _
    ByRef wRangeExcel As Object, _
    ByRef intMod As Short, _
    ByRef bytKub As Byte, _
    ByRef lngTbl As Integer, _
    ByRef lngRec As Integer, _
    ByRef lngFie As Integer, _
    ByRef datSta As Date, _
    ByRef datEnd As Date, _
    ByRef lngCol As Integer, _
    ByRef lngRow As Integer, _
    ByRef intPch As Short, _
    ByRef intKch As Short, _
    ByRef strException As String _
    ) As Boolean
        Const STR_PRO_NAME As String = "F100OutTen"
        '2009.12.07 Add↓lngTblをByRefに戻し↓
        Const lngTblSta As Integer = 0
        '2009.12.07 Add↑lngTblをByRefに戻し↑
        Const lngFieSta As Integer = 0
        Const lngRecSta As Integer = 0
        Dim datMae As Date
        '------------------------------------------------------------------------------------------
        Dim lngFieMon As Integer
        Dim lngFieDat As Integer
        Dim lngFieDay As Integer
        '------------------------------------------------------------------------------------------
        Dim lngFieCon As Integer
        Dim lngFieTai As Integer
        Dim intWaf As Short
        Dim lngI As Integer
        Dim lngJ As Integer
        Dim strShl As String
        Dim strYos As String
        Dim lngMID As Integer
        Dim lngUID As Integer
        Dim strToo As String
        Dim recDB As New ADODB_Processing.Recordset
        Dim rstShl(0) As ADODB.Recordset
        Dim lngTyu As Integer
        Dim lngEnd As Integer
        Dim lngDat As Integer
        Dim datRet As Date
        Dim datTyu As Date
        Dim datTmp As Date
        ' Holds the character written to the cell. It starts as the default for each date and is
        ' replaced by the first true flag column.
        Dim [char] As Object

        '-----------------------------------------------------------------
        lngTyu = frm.intTool
        lngUID = frm.lngUID 'F040CybUser.lngUID
        lngMID = frm.lngMID 'F040CybUser.lngMID
        '-----------------------------------------------------------------
        lngDat = 1
        ' Moving to day 1 keeps the month step at the bottom of the loop on day 1 of each month.
        datTyu = DateSerial(Year(datSta), Month(datSta), 1)

        ' Day 0 of the following month is the last day of datEnd's month, so every day of that
        ' month is inside the range. My.Settings.Q000F_CyuShi is checked on each pass so a cancel
        ' request stops the loop between months.
        Do While datTyu <= DateSerial(Year(datEnd), Month(datEnd) + 1, 0) And My.Settings.Q000F_CyuShi = False
            '-----------------------------------------------------------------
            If lngDat < PropertyArray(2).lngDat Then GoTo NextStep
            If lngDat >= PropertyArray(2).lngDat Then
                ' An end index of 0 means no upper bound. The Exit Do further down then stops the
                ' loop after the first month written.
                If lngDat <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                    '-----------------------------------------------------------------
                    If PropertyArray(6).lngDat = 0 Then
                        datTmp = datTyu
                        [char] = "晴"
                        ' The date is matched on its separate year, month and day numbers,
                        ' inserted as plain integer text.
                        strToo = SQL_SELECT_FROM("s_date") & _
                         " WHERE UserID = ''" & _
                         " AND Nen = " & datTmp.Year.ToString & _
                         " AND Tuki = " & datTmp.Month.ToString & _
                         " AND Niti = " & datTmp.Day.ToString
                        If recDB.Open(My.Settings.ADODB_ConnectionClass, rstShl(0), strToo, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                            Try
                                ' An empty result keeps the default character.
                                If rstShl(0).BOF = False And rstShl(0).EOF = False Then
                                    ' Data2 is checked before Data3 and Data3 before Data4, so
                                    ' when several flags are true the first one wins.
                                    If rstShl(0).Fields("Data2").Value = True Then
                                        [char] = "曇"
                                    ElseIf rstShl(0).Fields("Data3").Value = True Then
                                        [char] = "雨"
                                    ElseIf rstShl(0).Fields("Data4").Value = True Then
                                        [char] = "雪"
                                    End If
                                End If
                            Catch oExceptioin As Exception
                                Log(1, oExceptioin.Message, EventLogEntryType.Error)
                                strException = oExceptioin.Message
                                Return False
                            Finally
                                ' Runs on the Return False path too, so the recordset is closed
                                ' before the function exits.
                                recDB.Close(rstShl(0))
                            End Try
                        Else
                            ' Open returned False, so the error text comes from the wrapper rather
                            ' than from an exception.
                            Log(2, recDB.Exception, EventLogEntryType.Warning)
                            strException = recDB.Exception
                            Return False
                        End If
                        wSheetExcel.Cells(lngRow, lngCol).Value = [char]
                        ' 0 moves down and 1 moves right by the step in PropertyArray(4). Any
                        ' other value leaves the position unchanged, so the next month overwrites
                        ' the same cell.
                        If PropertyArray(1).lngDat = 0 Then
                            lngRow = lngRow + PropertyArray(4).lngDat
                        ElseIf PropertyArray(1).lngDat = 1 Then
                            lngCol = lngCol + PropertyArray(4).lngDat
                        End If
                    ElseIf PropertyArray(6).lngDat = 1 Then
                        ' Day 0 of the next month gives this month's length, e.g. 30 for a 30-day
                        ' month, so intWaf runs from 1 to 30.
                        For intWaf = 1 To Day(DateSerial(Year(datTyu), Month(datTyu) + 1, 0))
                            datTmp = DateSerial(Year(datTyu), Month(datTyu), intWaf)
                            [char] = "晴"
                            strToo = SQL_SELECT_FROM("s_date") & _
                             " WHERE UserID = ''" & _
                             " AND Nen = " & datTmp.Year.ToString & _
                             " AND Tuki = " & datTmp.Month.ToString & _
                             " AND Niti = " & datTmp.Day.ToString
                            If recDB.Open(My.Settings.ADODB_ConnectionClass, rstShl(0), strToo, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                Try
                                    If rstShl(0).BOF = False And rstShl(0).EOF = False Then
                                        If rstShl(0).Fields("Data2").Value = True Then
                                            [char] = "曇"
                                        ElseIf rstShl(0).Fields("Data3").Value = True Then
                                            [char] = "雨"
                                        ElseIf rstShl(0).Fields("Data4").Value = True Then
                                            [char] = "雪"
                                        End If
                                    End If
                                Catch oExceptioin As Exception
                                    Log(3, oExceptioin.Message, EventLogEntryType.Error)
                                    strException = oExceptioin.Message
                                    Return False
                                Finally
                                    recDB.Close(rstShl(0))
                                End Try
                            Else
                                Log(4, recDB.Exception, EventLogEntryType.Warning)
                                strException = recDB.Exception
                                Return False
                            End If
                            If PropertyArray(1).lngDat = 0 Then
                                ' The offset intWaf - 1 places day 1 on lngRow itself and day 30
                                ' twenty-nine rows below it.
                                wSheetExcel.Cells(lngRow + intWaf - 1, lngCol).Value = [char]
                            ElseIf PropertyArray(1).lngDat = 1 Then
                                wSheetExcel.Cells(lngRow, lngCol + intWaf - 1).Value = [char]
                            End If
                            '-----------------------------------------------------------------
                        Next intWaf
                        ' Day slots after the month's end get no value, and their rows (vertical
                        ' layout) or columns are set to size 0. For a 31-day month this range is empty.
                        For intWaf = Day(DateSerial(Year(datTyu), Month(datTyu) + 1, 0)) + 1 To 31
                            If PropertyArray(1).lngDat = 0 Then
                                wSheetExcel.Rows(lngRow + intWaf - 1).RowHeight = 0
                            Else
                                wSheetExcel.Columns(lngCol + intWaf - 1).ColumnWidth = 0
                            End If
                        Next intWaf
                        ' Every month takes a fixed span of 31 slots, so months line up whatever
                        ' their length. With a step of 2 the position moves 62.
                        If PropertyArray(1).lngDat = 0 Then
                            lngRow = lngRow + 31 * PropertyArray(4).lngDat
                        ElseIf PropertyArray(1).lngDat = 1 Then
                            lngCol = lngCol + 31 * PropertyArray(4).lngDat
                        End If
                    End If
                    ' With an end index of 0, exactly one month is written.
                    If PropertyArray(3).lngDat = 0 Then Exit Do
                ElseIf PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                    Exit Do
                Else
                    ' Normal end of the range: intKch = -1 tells the caller that the end index was
                    ' passed.
                    intKch = -1
                    Exit Do
                End If
            End If
NextStep:
            ' datTyu is always day 1, so this gives day 1 of the next month. DateSerial rolls
            ' month 13 over into January of the next year.
            datTyu = DateSerial(Year(datTyu), Month(datTyu) + 1, Day(datTyu))
            lngDat = lngDat + 1
        Loop
        ' Also reached when the cancel setting ended the loop early, so a cancelled run still
        ' returns True.
        F100OutTen = True
        '-----------------------------------------------------------------
        Exit Function
    End Function
End Module
