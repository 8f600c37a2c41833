' Writes holiday markers for a date range into an Excel worksheet. For each month from the first
' of datSta's month to the end of datEnd's month, F100OutKyu queries the s_date table and puts
' "休業日" in a cell when the row's Data1 is True, or an empty value otherwise. The PropertyArray
' settings decide which month numbers print, whether one cell per month or one per day is written,
' whether output runs down rows or across columns, and the step between blocks. lngRow and lngCol
' are ByRef, so the caller gets the cursor after the last block. A failed query sets strException
' and returns False.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Partial Module F100B

    '--------------------------------------------------------------------------------
    '   勤務（休み）
    '--------------------------------------------------------------------------------
    Public Function F100OutKyu(ByRef Q000F As Q000F, ByRef frm As Object _
        , ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef intMod As Short _
        , ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer _
        , ByRef datSta As Date, ByRef datEnd As Date _
        , ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef intPch As Short, ByRef intKch As Short _
        , ByRef strException As String) As Boolean
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '【戻り値】
        '   True : 終了
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        '---------------------------------------------------------------------------
        ' ローカル変数定義
        '---------------------------------------------------------------------------
        Dim objADODB As New g2.ADODB_Processing.Recordset
        ' Holds the recordset for each date query; it is closed in Finally after every read.
        Dim wRecADO(0) As ADODB.Recordset
        Dim strSQL As String

        Dim datLog As Date
        Dim datTmp As Date

        Dim intW As Short

        Dim intDD() As Short

        Dim lngGakUID As Integer
        Dim lngJugUID As Integer
        Dim lngHacUID As Integer

        Dim lngCnt As Integer

        Dim varData As Object

        '---------------------------------------------------------------------------
        ' ローカル変数初期化
        '---------------------------------------------------------------------------
        lngGakUID = frm.intTool
        lngJugUID = frm.lngUID
        lngHacUID = frm.lngMID

        ' 補正日数初期化
        ReDim intDD(7)

        ' lngCnt numbers months from 1 at datSta's month. It is compared with PropertyArray(2),
        ' the first month to print, and PropertyArray(3), the last month, where 0 means stop after
        ' the first printed month.
        lngCnt = 1
        ' Starting on day 1 keeps every later datTmp on day 1, so stepping by month never spills
        ' into the following month.
        datTmp = DateSerial(Year(datSta), Month(datSta), 1)
        ' Day 0 of the next month is the last day of datEnd's month, so datEnd 2023-02-15 gives
        ' 2023-02-28 and the final month is always included. The loop also stops once
        ' My.Settings.Q000F_CyuShi is True.
        Do While datTmp <= DateSerial(Year(datEnd), Month(datEnd) + 1, 0) And Not My.Settings.Q000F_CyuShi

            '-----------------------------------------------------------------------
            ' 開始月より前は無条件に表示対象外
            '-----------------------------------------------------------------------
            If lngCnt < PropertyArray(2).lngDat Then
                ' Skipped months are still counted and stepped past.
                GoTo NextLoop
            End If

            If lngCnt >= PropertyArray(2).lngDat Then
                If lngCnt <= PropertyArray(3).lngDat _
                    Or PropertyArray(3).lngDat = 0 Then

                    ' A value of 0 writes one cell per month and 1 writes a 31-slot block per
                    ' month. Other values write nothing but still advance the month.
                    If PropertyArray(6).lngDat = 0 Then
                        '印字元日付
                        datLog = datTmp

                        varData = ""

                        ' In month mode datLog is always the 1st, so only the first day of each
                        ' month is looked up.
                        strSQL = SQL_SELECT_FROM("s_date") & " WHERE UserID = '' AND Nen = " & datLog.Year & " AND Tuki = " & datLog.Month & " AND Niti = " & datLog.Day
                        If objADODB.Open(My.Settings.ADODB_ConnectionClass, wRecADO(0), strSQL) Then
                            Try
                                ' An empty result leaves varData empty, so the cell is cleared
                                ' rather than left as it was.
                                If Not wRecADO(0).BOF And Not wRecADO(0).EOF Then
                                    If wRecADO(0).Fields("Data1").Value = True Then
                                        varData = "休業日"
                                    End If
                                End If
                            Catch exp As Exception
                                Log(1, exp.Message, EventLogEntryType.Error)
                                strException = exp.Message
                                ' Returning inside Try still runs Finally, so the recordset is
                                ' closed before the failure reaches the caller.
                                Return False
                            Finally
                                objADODB.Close(wRecADO(0))
                            End Try
                        Else
                            ' A failed open ends the whole output, and cells already written stay
                            ' written.
                            Log(2, objADODB.Exception, EventLogEntryType.Warning)
                            strException = objADODB.Exception
                            Return False
                        End If

                        With wSheetExcel
                            .Cells(lngRow, lngCol).Value = varData
                        End With

                        ' Direction 0 moves the cursor down and direction 1 moves it right, by
                        ' PropertyArray(4). Any other value leaves the cursor in place, so the
                        ' next month overwrites the same cell.
                        If PropertyArray(1).lngDat = 0 Then
                            lngRow = lngRow + PropertyArray(4).lngDat
                        ElseIf PropertyArray(1).lngDat = 1 Then
                            lngCol = lngCol + PropertyArray(4).lngDat
                        End If

                    ElseIf PropertyArray(6).lngDat = 1 Then
                        ' Day of day 0 of the next month gives the month length, for example 30
                        ' for April, so each real day gets a slot.
                        For intW = 1 To Day(DateSerial(Year(datTmp), Month(datTmp) + 1, 0))
                            '印字元日付
                            datLog = DateSerial(Year(datTmp), Month(datTmp), intW)

                            varData = ""

                            strSQL = SQL_SELECT_FROM("s_date") & " WHERE UserID = '' AND Nen = " & datLog.Year & " AND Tuki = " & datLog.Month & " AND Niti = " & datLog.Day
                            If objADODB.Open(My.Settings.ADODB_ConnectionClass, wRecADO(0), strSQL) Then
                                Try
                                    If Not wRecADO(0).BOF And Not wRecADO(0).EOF Then
                                        If wRecADO(0).Fields("Data1").Value = True Then
                                            varData = "休業日"
                                        End If
                                    End If
                                Catch exp As Exception
                                    Log(3, exp.Message, EventLogEntryType.Error)
                                    strException = exp.Message
                                    Return False
                                Finally
                                    objADODB.Close(wRecADO(0))
                                End Try
                            Else
                                Log(4, objADODB.Exception, EventLogEntryType.Warning)
                                strException = objADODB.Exception
                                Return False
                            End If

                            '行、列の方向によってセル位置が異なるため横入力、縦入力で条件分岐
                            If PropertyArray(1).lngDat = 0 Then
                                With wSheetExcel
                                    ' Day intW lands at offset intW - 1 from the block's first
                                    ' cell, one row or column per day regardless of
                                    ' PropertyArray(4).
                                    .Cells(lngRow + intW - 1, lngCol).Value = varData
                                End With
                            ElseIf PropertyArray(1).lngDat = 1 Then
                                With wSheetExcel
                                    .Cells(lngRow, lngCol + intW - 1).Value = varData
                                End With
                            End If
                        Next

                        ' Day slots past the month end get zero height (row direction) or zero
                        ' width. For February 2023 (28 days), that is slots +28 to +30.
                        For intW = Day(DateSerial(Year(datTmp), Month(datTmp) + 1, 0)) + 1 To 31
                            With wSheetExcel
                                If PropertyArray(1).lngDat = 0 Then
                                    .Rows(lngRow + intW - 1).RowHeight = 0
                                Else
                                    .Columns(lngCol + intW - 1).ColumnWidth = 0
                                End If
                            End With
                        Next
                        If PropertyArray(1).lngDat = 0 Then
                            ' The block always reserves 31 steps so that months line up. With a
                            ' step of 1 and lngRow 5, the next month starts at row 36.
                            lngRow = lngRow + (PropertyArray(4).lngDat * 31)
                        ElseIf PropertyArray(1).lngDat = 1 Then
                            lngCol = lngCol + (PropertyArray(4).lngDat * 31)
                        End If
                    End If

                    ' With no end index, only the first printed month is output.
                    If PropertyArray(3).lngDat = 0 Then
                        Exit Do
                    End If
                Else
                    '-----------------------------------------------------------------------
                    ' 終了月より後は表示対象外
                    '-----------------------------------------------------------------------
                    If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                        ' This point is reached only when the end index is non-zero and lngCnt has
                        ' passed it.
                        Exit Do
                    End If
                    ' The caller sees -1 in intKch only when the start index is not after the end
                    ' index.
                    intKch = -1
                    Exit Do
                End If
            End If
NextLoop:
            lngCnt = lngCnt + 1
            ' Day(datTmp) is always 1 here. DateSerial rolls month 13 into January of the next
            ' year, so 2023-12-01 becomes 2024-01-01.
            datTmp = DateSerial(Year(datTmp), Month(datTmp) + 1, Day(datTmp))
        Loop

        ' True is returned both when the range runs out and when an Exit Do ends the loop early.
        Return True

    End Function
End Module
