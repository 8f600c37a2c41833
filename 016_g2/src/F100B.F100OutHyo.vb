' Writes report values from database records into an Excel worksheet, one cell per qualifying
' record, moving along a column or a row. The function first reads a stop record number from
' t_0101. It then walks the rows of the table chosen by lngTbl in int001 order. Each row is
' filtered through F100OutLeb, and the walk skips to a start position and stops at an end
' position, both taken from PropertyArray. For each output row it looks up the detail record in
' t_0101 and writes the field selected by lngFie, either plainly, with repeats suppressed, or with
' repeats merged into one cell. The cell position, the record counter and intPch are ByRef, so the
' caller gets back where writing stopped and why.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module F100B

    ''' <summary>
    ''' Returns True when the walk ends normally, including when there are no rows at all. On a
    ''' failed open, a failed F100OutLeb or Out_null call, or an exception, it returns False with
    ''' strException holding the message. lngRow and lngCol move forward as cells are written, and
    ''' lngCou ends one past the last counted record. intPch is set to -1 only when the loop stops
    ''' on the count limit.
    ''' </summary>
    Public Function F100OutHyo(ByRef Q000F As Q000F, _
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
                            ByRef intOutMode As Short, _
                            ByRef lngCou As Integer, _
                            ByRef lngMinCou As Integer, _
                            ByRef intHyo As Short, _
                            ByRef strException As String) As Boolean

        ' Wrapper whose Open returns False and exposes the error text through Exception instead of
        ' throwing. Each opened recordset is closed in a Finally block, so it is released even
        ' when a branch uses Exit Function.
        Dim rdo As New ADODB_Processing.Recordset

        ' True when the current row passes the level filter; it decides between outputting the row
        ' and simply stepping past it.
        Dim blnContinue As Boolean

        Dim intPchFie As Short
        Dim intPchRec As Short
        ' Holds the level compared with PropertyArray(105) for the current row; it stays -1 when
        ' the filter is switched off.
        Dim shtPchRec As Short
        ' Becomes -1 once any row reaches the output branch. Left at 0, it makes the code after
        ' the loop blank the current cell for most field ranges.
        Dim shtPchJud As Short
        ' Anchor cell for merge mode (PropertyArray(6) = 2), the cell that started the current run
        ' of equal values. A 0 in either coordinate means there is no anchor yet, so the first
        ' value is written rather than merged.
        Dim lngBufCol As Integer
        Dim lngBufRow As Integer

        Dim strFrmTxt As Object
        ' Last value written in the suppress and merge modes; a new value equal to it is not
        ' written again. It is reset to Nothing whenever a blank cell is output.
        Dim strBufFrmTxt As Object
        Dim strSQL As String
        ' Record number at which the walk stops when PropertyArray(7) is 0. It stays 0 if the
        ' marker row in t_0101 is missing, null or not numeric.
        Dim intTblNum As Integer
        Dim lngTblNum As Integer

        ' Slot 0 holds the rows being walked and slot 1 the per-row lookup in t_0101; both are
        ' opened and closed through rdo.
        Dim rsdTable(2) As ADODB.Recordset

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        Dim strFieldName As String
        Dim strDescItem As String

        Dim intTranCode As Integer
        Dim lngCdeSys As Integer
        Dim lngCdeMod As Integer

        ' Read late-bound from the calling form. intTool plus 20 and lngUID form the tin000 and
        ' int000 keys of every query below.
        intTranCode = frm.intTool
        lngCdeSys = frm.lngUID
        lngCdeMod = frm.lngMID

        Dim intLockTblNum As Integer

        ' Key shared by the marker query and the main walk, used as tin001 in both.
        intPchRec = PropertyArray(101).lngDat
        'ｴｸｾﾙ出力項目ﾃｰﾌﾞﾙ名項目名生成
        Dim shtData As Double

        ' The thousands part of lngFie picks the column prefix. For lngFie = 2005, 2005 \ 1000 + 1
        ' = 3 selects "dat", and the last three digits then give "dat005".
        shtData = lngFie \ 1000 + 1
        ' The remainder is zero-padded to three digits, so lngFie = 5 yields "tin005". The result
        ' names the field read from every detail record.
        strDescItem = Choose(shtData, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")

        ' State for one call: nothing has been output yet, and neither the suppress buffer nor the
        ' merge anchor carries over from an earlier call.
        shtPchJud = 0
        ' lngCou is a 1-based position among rows that pass the filter. It is compared with
        ' PropertyArray(2) as the start and PropertyArray(3) as the end.
        lngCou = 1
        lngMinCou = lngCou
        strBufFrmTxt = Nothing
        lngBufCol = 0
        lngBufRow = 0

        '------共通パラメータから表示明細数No10を読む
        strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTranCode + 20 & _
            " AND int000 = " & lngCdeSys & _
            " AND tin001 = " & CStr(intPchRec) & _
            " AND int001 = -1"

        '2003/12/4 Upd Start -------------------------------------
        If Not rdo.Open(My.Settings.ADODB_ConnectionClass, rsdTable(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            '2003/12/4 Upd End------------------------------------
            '► == エラーログ記録 == 
            Log(2, rdo.Exception, EventLogEntryType.Warning)
            ' The marker query could not be opened, so nothing has been written to the sheet yet.
            strException = rdo.Exception
            F100OutHyo = False
            Exit Function
        End If

        Try
            ' Only the first row is read. An empty result, or a null or non-numeric tex010, leaves
            ' intTblNum at 0.
            If Not rsdTable(0).BOF And Not rsdTable(0).EOF Then
                If Not IsDBNull(rsdTable(0).Fields("tex010").Value) Then
                    If IsNumeric(rsdTable(0).Fields("tex010").Value) Then
                        intTblNum = rsdTable(0).Fields("tex010").Value
                    End If
                End If
            End If
        Catch exp As Exception
            ' Distinct log codes 1 to 6 identify which step of this function failed.
            Log(1, exp.Message(), EventLogEntryType.Error)
            strException = exp.Message()
            F100OutHyo = False
            Exit Function
        Finally
            ' Runs also when the Catch leaves the function, so the marker recordset is closed on
            ' both paths.
            rdo.Close(rsdTable(0))
        End Try

        ' The table name comes from lngTbl padded to four digits; for example, 12 gives t_0012.
        ' Only rows with int001 of 10000 or more are walked, in ascending order, so cells follow
        ' record number order.
        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & intTranCode + 20 & _
            " AND int000 = " & lngCdeSys & _
            " AND tin001 = " & CStr(intPchRec) & _
            " AND int001 >= 10000 ORDER BY int001"

        '2003/12/4 Upd Start -------------------------------------
        If rdo.Open(My.Settings.ADODB_ConnectionClass, rsdTable(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            '2003/12/4 Upd End------------------------------------
            Try
                ' When MoveFirst returns False, the else branch near the end blanks the cell at
                ' lngRow, lngCol instead.
                If rdo.MoveFirst(rsdTable(0)) Then
                    ' My.Settings.Q000F_CyuShi is checked before each row, so setting it ends the
                    ' walk between rows. The skip loop below does not check it.
                    Do Until rsdTable(0).BOF Or rsdTable(0).EOF Or My.Settings.Q000F_CyuShi

                        ' int001 is the row's record number. It is compared with the marker and
                        ' passed to F100OutLeb and to the detail lookup.
                        lngTblNum = rsdTable(0).Fields("int001").Value
                        ' With PropertyArray(7) = 0, the walk stops on reaching the marker record,
                        ' which is not output. With 1 or any other value, the marker is ignored.
                        Select Case PropertyArray(7).lngDat
                            Case 0
                                If lngTblNum = intTblNum Then
                                    Exit Do
                                End If
                            Case 1
                        End Select

                        ' Reset before each filter test, so a row that is not checked keeps -1.
                        shtPchRec = -1

                        ' PropertyArray(105) = 0 turns filtering off. Otherwise a row qualifies
                        ' only when shtPchRec is at most PropertyArray(105); for example, a limit
                        ' of 2 keeps levels 1 and 2 but skips 3.
                        Select Case PropertyArray(105).lngDat
                            Case 0
                                blnContinue = True
                            Case Else

                                If F100OutLeb(frm, lngTblNum, shtPchRec, strException) Then
                                    Select Case shtPchRec

                                        Case Is <= PropertyArray(105).lngDat
                                            blnContinue = True
                                        Case Else
                                            blnContinue = False

                                    End Select
                                Else
                                    ' A failing F100OutLeb aborts the whole output, and the
                                    ' Finally below still closes rsdTable(0).
                                    F100OutHyo = False
                                    Exit Function
                                End If
                        End Select

                        ' Rows that fail the filter are stepped over at the bottom without raising
                        ' lngCou, so positions count qualifying rows only.
                        If blnContinue Then
                            Select Case PropertyArray(2).lngDat
                                ' The start position has not been reached yet, so PropertyArray(2)
                                ' - 1 qualifying rows are skipped, counting the current one. For
                                ' example, start 3 sets lngCou and lngMinCou to 2 and the loop
                                ' consumes two qualifying rows. lngCou then becomes 3 after the
                                ' increment below, and the next pass outputs the third qualifying
                                ' row.
                                Case Is > lngCou

                                    lngCou = PropertyArray(2).lngDat - 1
                                    lngMinCou = lngCou
                                    i = 1
                                    ' Stops after lngMinCou qualifying rows or at end of data,
                                    ' leaving the recordset on the row after the last skipped one.
                                    Do While Not rsdTable(0).BOF And Not rsdTable(0).EOF And i <= lngMinCou
                                        '暫定表示対象項目があった場合のみ処理を行う
                                        lngTblNum = rsdTable(0).Fields("int001").Value
                                        shtPchRec = -1


                                        ' Same filter test as above, so i counts only rows that
                                        ' would themselves qualify. Non-qualifying rows in between
                                        ' do not use up the start offset.
                                        Select Case PropertyArray(105).lngDat
                                            Case 0
                                                i = i + 1
                                            Case Else
                                                If F100OutLeb(frm, lngTblNum, shtPchRec, strException) Then
                                                    Select Case shtPchRec

                                                        Case Is <= PropertyArray(105).lngDat
                                                            i = i + 1
                                                        Case Else

                                                    End Select
                                                Else
                                                    F100OutHyo = False
                                                    Exit Function
                                                End If
                                        End Select

                                        ' Unlike the outer loop, this loop does not check the stop
                                        ' marker or the cancel flag, so a marker inside the
                                        ' skipped range is passed over.
                                        rsdTable(0).MoveNext()
                                    Loop

                                ' The start has been reached; the row is either inside the output
                                ' range or past it.
                                Case Is <= lngCou
                                    Select Case PropertyArray(3).lngDat
                                        ' Output happens while lngCou has not passed
                                        ' PropertyArray(3). An end of 0 means output one row and
                                        ' stop (see the Exit Do further down).
                                        Case Is >= lngCou, 0
                                            '2003/12/16 Upd Start------------------------------------
                                            strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTranCode + 20 & _
                                                " AND int000 = " & lngCdeSys & _
                                                " AND tin001 = " & CStr(intMod) & _
                                                " AND int001 = " & lngTblNum
                                            '2003/12/16 Upd End--------------------------------------

                                            '2003/12/4 Upd Start -------------------------------------
                                            If rdo.Open(My.Settings.ADODB_ConnectionClass, rsdTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                '2003/12/4 Upd End------------------------------------
                                                Try
                                                    ' A missing detail row or a cancel request writes a
                                                    ' blank and makes this cell the merge anchor with an
                                                    ' empty buffer.
                                                    If Not rsdTable(1).BOF And Not rsdTable(1).EOF And Not My.Settings.Q000F_CyuShi Then
                                                        ' PropertyArray(6) selects the layout: 0 writes
                                                        ' every value, 1 suppresses a value equal to the
                                                        ' previous one, and 2 merges cells with equal
                                                        ' consecutive values. Other values write nothing for
                                                        ' this row, yet the position still advances.
                                                        Select Case PropertyArray(6).lngDat
                                                            Case 0
                                                                ' The value is shown when intHyo is -1, when the
                                                                ' detail row's sin010 is True, or when shtPchRec
                                                                ' equals PropertyArray(105); otherwise the cell is
                                                                ' blanked.
                                                                If intHyo = -1 Or rsdTable(1).Fields("sin010").Value = True Or shtPchRec = PropertyArray(105).lngDat Then
                                                                    If Not IsDBNull(rsdTable(1).Fields(strDescItem).Value) Then
                                                                        strFrmTxt = rsdTable(1).Fields(strDescItem).Value

                                                                        'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                        '2003/11/6 Upd Start------------------------------------
                                                                        wSheetExcel.Cells(lngRow, lngCol).Value = strFrmTxt

                                                                        ' sin020 is read from the walked row in rsdTable(0),
                                                                        ' not from the detail row, and switches the font
                                                                        ' colour to PropertyArray(100).
                                                                        If rsdTable(0).Fields("sin020").Value Then
                                                                            wSheetExcel.Cells(lngRow, lngCol).Font.Color = PropertyArray(100).lngDat
                                                                        End If
                                                                        '2003/11/6 Upd End--------------------------------------
                                                                        If Len(strFrmTxt) = 0 Then
                                                                            ' An empty value is handed to Out_null only when
                                                                            ' intOutMode is 1; mode 0 leaves the empty cell as
                                                                            ' written.
                                                                            Select Case intOutMode
                                                                                Case 0
                                                                                Case 1
                                                                                    If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                                        F100OutHyo = False
                                                                                        Exit Function
                                                                                    End If
                                                                            End Select
                                                                        End If

                                                                    Else
                                                                        'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                        '2003/11/6 Upd Start------------------------------------
                                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                        Select Case intOutMode
                                                                            Case 0
                                                                            Case 1
                                                                                If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                                    F100OutHyo = False
                                                                                    Exit Function
                                                                                End If
                                                                        End Select
                                                                        '2003/11/6 Upd End------------------------------------
                                                                    End If
                                                                Else
                                                                    'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                    '2003/11/6 Upd Start------------------------------------
                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                    '2003/11/6 Upd End--------------------------------------
                                                                End If
                                                            ' Suppress mode: zero or empty values, and values
                                                            ' equal to strBufFrmTxt, leave the cell untouched,
                                                            ' so whatever the sheet already holds stays. For
                                                            ' example, the values 5, 5, 7 write 5, skip the
                                                            ' second cell and write 7.
                                                            Case 1
                                                                If intHyo = -1 Or rsdTable(1).Fields("sin010").Value = True Or shtPchRec = PropertyArray(105).lngDat Then
                                                                    If Not IsDBNull(rsdTable(1).Fields(strDescItem).Value) Then
                                                                        strFrmTxt = rsdTable(1).Fields(strDescItem).Value

                                                                        Select Case rsdTable(1).Fields(strDescItem).Value
                                                                            ' This first case catches 0 for numeric values and
                                                                            ' the empty string otherwise; neither is written nor
                                                                            ' stored in the buffer.
                                                                            Case Is = If(IsNumeric(rsdTable(1).Fields(strDescItem).Value), CObj(0), CObj(""))
                                                                            ' This second case matches a repeat of the buffered
                                                                            ' value; for string values it also matches the empty
                                                                            ' string.
                                                                            Case Is = If(TypeOf rsdTable(1).Fields(strDescItem).Value Is String, CObj(""), strBufFrmTxt), strBufFrmTxt
                                                                                '暫定値を破棄
                                                                                '> ==== 2003/11/11 Add Start ====
                                                                            Case Else
                                                                                'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                                '2003/11/6 Upd Start------------------------------------
                                                                                wSheetExcel.Cells(lngRow, lngCol).Value = strFrmTxt

                                                                                If rsdTable(0).Fields("sin020").Value Then
                                                                                    wSheetExcel.Cells(lngRow, lngCol).Font.Color = PropertyArray(100).lngDat
                                                                                End If
                                                                                '2003/11/6 Upd End--------------------------------------
                                                                                If Len(strFrmTxt) = 0 Then
                                                                                    Select Case intOutMode
                                                                                        Case 0
                                                                                        Case 1
                                                                                            If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                                                F100OutHyo = False
                                                                                                Exit Function
                                                                                            End If
                                                                                    End Select
                                                                                End If

                                                                                ' Remembers what was written so the next row can be
                                                                                ' compared with it.
                                                                                strBufFrmTxt = rsdTable(1).Fields(strDescItem).Value
                                                                        End Select
                                                                        '< ==== 2003/11/11 Add Start ====

                                                                    Else
                                                                        'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                        '2003/11/6 Upd Start------------------------------------
                                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                        Select Case intOutMode
                                                                            Case 0
                                                                            Case 1
                                                                                If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                                    F100OutHyo = False
                                                                                    Exit Function
                                                                                End If
                                                                        End Select
                                                                        '2003/11/6 Upd End--------------------------------------
                                                                        strBufFrmTxt = Nothing
                                                                    End If

                                                                Else
                                                                    'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                    '2003/11/6 Upd Start------------------------------------
                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                    Select Case intOutMode
                                                                        Case 0
                                                                        Case 1
                                                                            If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                                F100OutHyo = False
                                                                                Exit Function
                                                                            End If
                                                                    End Select
                                                                    '2003/11/6 Upd End--------------------------------------
                                                                    strBufFrmTxt = Nothing
                                                                End If

                                                            ' Merge mode: a value equal to the buffered one
                                                            ' merges the range from the anchor to this cell. The
                                                            ' anchor stays put, so a longer run keeps widening
                                                            ' the same merged area.
                                                            Case 2
                                                                If intHyo = -1 Or rsdTable(1).Fields("sin010").Value = True Or shtPchRec = PropertyArray(105).lngDat Then
                                                                    If Not IsDBNull(rsdTable(1).Fields(strDescItem).Value) Then
                                                                        strFrmTxt = rsdTable(1).Fields(strDescItem).Value

                                                                        ' Without an anchor there is nothing to merge with,
                                                                        ' so the value is written and this cell becomes the
                                                                        ' anchor.
                                                                        If lngBufRow > 0 And lngBufCol > 0 Then
                                                                            Select Case rsdTable(1).Fields(strDescItem).Value
                                                                                Case Is = If(TypeOf rsdTable(1).Fields(strDescItem).Value Is String, CObj(""), strBufFrmTxt), strBufFrmTxt
                                                                                    ' Example, moving down one row per record from row
                                                                                    ' 5: the values A, A, B write A at row 5, merge rows
                                                                                    ' 5 to 6 on the second A, and write B at row 7,
                                                                                    ' which becomes the new anchor.
                                                                                    wSheetExcel.Range(wSheetExcel.Cells(lngBufRow, lngBufCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                                Case Else
                                                                                    'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                                    '2003/11/6 Upd Start------------------------------------
                                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = strFrmTxt

                                                                                    If rsdTable(0).Fields("sin020").Value Then
                                                                                        wSheetExcel.Cells(lngRow, lngCol).Font.Color = PropertyArray(100).lngDat
                                                                                    End If
                                                                                    '2003/11/6 Upd End--------------------------------------
                                                                                    If Len(strFrmTxt) = 0 Then
                                                                                        Select Case intOutMode
                                                                                            Case 0
                                                                                            Case 1
                                                                                                If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                                                    F100OutHyo = False
                                                                                                    Exit Function
                                                                                                End If
                                                                                        End Select
                                                                                    End If
                                                                                    ' A differing value is written, remembered and made
                                                                                    ' the new anchor.
                                                                                    strBufFrmTxt = rsdTable(1).Fields(strDescItem).Value
                                                                                    lngBufCol = lngCol : lngBufRow = lngRow
                                                                            End Select
                                                                        Else
                                                                            'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                            '2003/11/6 Upd Start------------------------------------
                                                                            wSheetExcel.Cells(lngRow, lngCol).Value = strFrmTxt

                                                                            If rsdTable(0).Fields("sin020").Value Then
                                                                                wSheetExcel.Cells(lngRow, lngCol).Font.Color = PropertyArray(100).lngDat
                                                                            End If
                                                                            '2003/11/6 Upd End--------------------------------------
                                                                            If Len(strFrmTxt) = 0 Then
                                                                                Select Case intOutMode
                                                                                    Case 0
                                                                                    Case 1
                                                                                        If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                                            F100OutHyo = False
                                                                                            Exit Function
                                                                                        End If
                                                                                End Select
                                                                            End If
                                                                            strBufFrmTxt = rsdTable(1).Fields(strDescItem).Value
                                                                            lngBufCol = lngCol : lngBufRow = lngRow
                                                                        End If

                                                                    ElseIf lngBufRow > 0 And lngBufCol > 0 Then
                                                                        ' A null after a blank anchor extends the blank run
                                                                        ' by merging. A null after a real value instead
                                                                        ' starts a new blank anchor at this cell.
                                                                        If strBufFrmTxt = Nothing Then
                                                                            wSheetExcel.Range(wSheetExcel.Cells(lngBufRow, lngBufCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()

                                                                        Else
                                                                            'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                            '2003/11/6 Upd Start------------------------------------
                                                                            wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                            '2003/11/6 Upd End--------------------------------------
                                                                            Select Case intOutMode
                                                                                Case 0
                                                                                Case 1
                                                                                    If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                                        F100OutHyo = False
                                                                                        Exit Function
                                                                                    End If
                                                                            End Select
                                                                            ' The blank becomes the new anchor with an empty
                                                                            ' buffer, so a following null merges onto it.
                                                                            strBufFrmTxt = Nothing
                                                                            lngBufCol = lngCol : lngBufRow = lngRow
                                                                        End If
                                                                    Else
                                                                        'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                        '2003/11/6 Upd Start------------------------------------
                                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                        '2003/11/6 Upd End--------------------------------------
                                                                        If Len(strFrmTxt) = 0 Then
                                                                            Select Case intOutMode
                                                                                Case 0
                                                                                Case 1
                                                                                    If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                                        F100OutHyo = False
                                                                                        Exit Function
                                                                                    End If
                                                                            End Select
                                                                        End If
                                                                        ' With no anchor yet, the cell is blanked and
                                                                        ' becomes the first anchor.
                                                                        strBufFrmTxt = Nothing
                                                                        lngBufCol = lngCol : lngBufRow = lngRow
                                                                    End If
                                                                Else
                                                                    'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                                    '2003/11/6 Upd Start------------------------------------
                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                    '2003/11/6 Upd End--------------------------------------
                                                                    strBufFrmTxt = Nothing
                                                                    ' A hidden value blanks the cell and anchors here,
                                                                    ' so later merges start from this cell rather than
                                                                    ' from the previous run.
                                                                    lngBufCol = lngCol : lngBufRow = lngRow
                                                                End If
                                                        End Select
                                                    Else
                                                        'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                                        '2003/11/6 Upd Start------------------------------------
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                        '2003/11/6 Upd End--------------------------------------
                                                        strBufFrmTxt = Nothing
                                                        lngBufCol = lngCol : lngBufRow = lngRow
                                                    End If
                                                Catch exp As Exception
                                                    Log(3, exp.Message(), EventLogEntryType.Error)
                                                    strException = exp.Message()
                                                    F100OutHyo = False
                                                    Exit Function
                                                Finally
                                                    ' Closes the detail recordset after every output
                                                    ' row, including when an exception ended the
                                                    ' function.
                                                    rdo.Close(rsdTable(1))
                                                End Try

                                            Else
                                                '► == エラーログ記録 == 
                                                Log(4, rdo.Exception, EventLogEntryType.Warning)
                                                ' The detail lookup could not be opened; cells
                                                ' written for earlier rows stay in the sheet.
                                                strException = rdo.Exception
                                                F100OutHyo = False
                                                Exit Function
                                            End If

                                            ' Marks that the loop reached output at least once,
                                            ' which turns off the blanking after the loop.
                                            shtPchJud = -1

                                            ' PropertyArray(1) = 0 steps down by PropertyArray(4)
                                            ' rows, and 1 steps right by that many columns; for
                                            ' example, row 5 with a step of 2 gives row 7. The new
                                            ' position reaches the caller through the ByRef lngRow
                                            ' and lngCol.
                                            Select Case PropertyArray(1).lngDat
                                                Case 0
                                                    lngRow = lngRow + PropertyArray(4).lngDat
                                                Case 1
                                                    lngCol = lngCol + PropertyArray(4).lngDat

                                            End Select
                                            ' An end position of 0 means a single row, so the loop
                                            ' exits right after the first output.
                                            If PropertyArray(3).lngDat = 0 Then
                                                Exit Do
                                            End If
                                            ' Moves to the next row only after output; the
                                            ' increment of lngCou below counts the row just
                                            ' written.
                                            rsdTable(0).MoveNext()

                                        Case Else

                                            ' Past the end position. If the start lies after the
                                            ' end, nothing is output and the loop ends; for
                                            ' example, start 3 and end 2 skip two rows and then
                                            ' exit here.
                                            If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                                                Exit Do
                                            Else
                                                ' PropertyArray(5) extends counting beyond the
                                                ' output range without writing. Rows are stepped
                                                ' over until lngCou reaches PropertyArray(2) +
                                                ' PropertyArray(5); for example, start 2 with 3
                                                ' extra rows counts on to 5.
                                                If PropertyArray(5).lngDat > 0 Then

                                                    'PROGRAM_MEMO ﾚｺｰﾄ番号が指定された番号と一致したら抜けます。
                                                    'PROGRAM_MEMO またレコード数が目標数に達したときも抜けます。
                                                    If lngCou < PropertyArray(2).lngDat + PropertyArray(5).lngDat Then
                                                        ' The row is counted but not written.
                                                        rsdTable(0).MoveNext()

                                                    Else
                                                        'PROGRAM_MEMO 目標数に達したら抜けます。
                                                        intPch = -1
                                                        ' The count limit is reached; intPch = -1 tells the
                                                        ' caller the walk stopped here rather than at end of
                                                        ' data.
                                                        Exit Do

                                                    End If

                                                Else
                                                    ' Without extra rows, the limit is the end position
                                                    ' itself.
                                                    intPch = -1
                                                    Exit Do
                                                End If

                                            End If

                                    End Select

                            End Select

                            'PROGRAM_MEMO 出力レコード数をカウントアップします。
                            lngCou = lngCou + 1

                        Else
                            ' Filtered-out row: advance without counting.
                            rsdTable(0).MoveNext()
                        End If

                    Loop

                    ' After the loop, only a walk that output nothing acts further.
                    Select Case shtPchJud
                        Case -1

                        Case 0
                            ' For fields 0 to 999 ("tin") and 5000 to 5999 ("int"), the cell is
                            ' left as it is; for every other field, the current cell is blanked.
                            Select Case lngFie
                                'PROGRAM_MEMO 合計系の場合すでに出力しているので、処理を抜けます。
                                Case 0 To 999, 5000 To 5999

                                    'PROGRAM_MEMO そうでない場合には合計欄として用いる可能性があります。
                                Case Else
                                    'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                                    '2003/11/6 Upd Start------------------------------------
                                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                    '2003/11/6 Upd End--------------------------------------

                            End Select

                    End Select

                Else
                    'ｴｸｾﾙｼｰﾄのｾﾙに出力する
                    '2003/11/6 Upd Start------------------------------------
                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                    '2003/11/6 Upd End--------------------------------------
                End If

            Catch exp As Exception
                ' Exceptions outside the detail lookup, including the late-bound sheet writes
                ' here, end with code 5.
                Log(5, exp.Message(), EventLogEntryType.Error)
                strException = exp.Message()
                F100OutHyo = False
                Exit Function
            Finally
                ' Closes the walked recordset on every exit from the Try, including the Exit
                ' Function paths inside it.
                rdo.Close(rsdTable(0))
            End Try

        Else
            '► == エラーログ記録 == 
            Log(6, rdo.Exception, EventLogEntryType.Warning)
            strException = rdo.Exception
            F100OutHyo = False
            Exit Function
        End If

        ' Reached after a normal end of data, the stop marker, the cancel flag, an end position or
        ' the count limit.
        F100OutHyo = True

    End Function

End Module
