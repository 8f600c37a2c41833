Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module F100B
    '　出力－履歴行単位
    Public Function F100OutRit(ByRef Q000F As Q000F, _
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
                               ByRef strException As String _
                               ) As Boolean
        '              引数：  検索条件入力
        '                      出力EXCEL　シートオブジェクト
        '                      出力EXCEL　範囲オブジェクト（Ｆ１００がセット）
        '                      入出力モード：0:実入出力
        '                      入出力モード：1:試験入出力
        '　　　　　　　　　　  =============   

        '              機能：　出力を行う
        '                      出力モードにより、書式設定等を行う 
        '　　　　　　  =======================================

        '　　入力ﾊﾟﾗﾒｰﾀ
        '              In     :frm             :フォーム（入力画面）
        '                     :wSheetExcel     :シートオブジェクト
        '                     :wRangeExcel     :レンジオブジェクト
        '                     :datSta          :出力開始位置・年
        '                     :datEnd          :出力終了位置・年
        '                     :intMod          :指定した内訳
        '                     :bytKub          :通貨単位（1:円 2:千  3:百万）
        '                     :lngTbl          :処理中の履歴
        '                     :lngRec          :処理中のレコード
        '                     :lngFie          :処理中のフィールド
        '                     :lngCou          :出力カウンタ（開始位置から何個目か）
        '------------------------------------------------------------------------------------
        Dim Q000R As New ADODB_Processing.Recordset
        Dim strFrm As String                'フィールド名
        Dim strSQL As String                'SQL文
        ' Set only after the DBNull check, so it is never DBNull when written or compared.
        Dim varDat As Object                '取得内容 DBNull=Null
        ' Position of the last cell written with a value, or 0 before any. Mode 2 merges from this
        ' cell to the current one, and a merge does not move it, so a run of equal values grows
        ' into one merged block.
        Dim lngPreCol As Integer            '前回出力したエクセル列
        Dim lngPreRow As Integer            '前回出力したエクセル行
        ' Slot 0 is passed to the wrapper's Open, MoveFirst and Close, and the loop reads it
        ' directly.
        Dim RecordSource() As ADODB.Recordset = New ADODB.Recordset(0) {}
        ' Last value written in modes 1 and 2, used to skip or merge repeats. Nothing means no
        ' value yet or that a null was last seen.
        Dim strBeforeData As Object
        '-------------------------------------------------------------------------------
        Dim intTool As Integer
        Dim lngUID As Integer
        Dim lngMID As Integer
        ' These late-bound reads run before the Try, so a form without these members throws to the
        ' caller instead of being logged here, and F100OutSub's outer handler then logs it with
        ' code 7.
        intTool = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID
        '
        strFrm = Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
        '
        lngCou = 1
        ' lngCou restarts at 1 whatever the caller passed, and counts the 1-based position of the
        ' current record. lngMinCou keeps where counting began and moves if the loop jumps to the
        ' start.
        lngMinCou = lngCou      '出力開始
        ' Repeat tracking starts empty on each call, so no skip or merge reaches back into cells
        ' from an earlier call.
        strBeforeData = Nothing
        lngPreCol = 0
        lngPreRow = 0
        '------------------------------------------------------------------------------
        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & intMod & " ORDER BY dat000"
        '------- Processing.Recordsetオープン -----------------------------------------
        If Q000R.Open(My.Settings.ADODB_ConnectionClass, RecordSource(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' With no first record the Else branch only blanks the start cell.
                If Q000R.MoveFirst(RecordSource(0)) Then
                    ' The loop also stops when the Q000F_CyuShi setting is raised, and then the
                    ' function returns True with the cells written so far.
                    Do While Not RecordSource(0).BOF And Not RecordSource(0).EOF And Not My.Settings.Q000F_CyuShi
                        ' Before the start position in PropertyArray(2), one pass jumps straight
                        ' to it. With a start of 5, lngCou becomes 4, Move(4) goes from record 1
                        ' to record 5, and the increment at the loop end makes lngCou 5, so the
                        ' next pass writes record 5. A start of 0 or 1 never jumps.
                        If lngCou < PropertyArray(2).lngDat Then
                            lngCou = PropertyArray(2).lngDat - 1
                            lngMinCou = lngCou
                            RecordSource(0).Move(PropertyArray(2).lngDat - 1)
                        ElseIf lngCou >= PropertyArray(2).lngDat Then
                            ' Inside the window from start to end the record is written. An end of
                            ' 0 means no end, but the exit below then stops after the first record
                            ' written.
                            If lngCou <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                                '------- レンジオブジェクト操作（エクセルのセルを操作）  重要
                                Select Case PropertyArray(6).lngDat
                                    ' Mode 0 writes every record into its own cell.
                                    Case 0
                                        '------------------------------------------------------------------------------
                                        If Not IsDBNull(RecordSource(0).Fields(strFrm).Value) Then
                                            varDat = RecordSource(0).Fields(strFrm).Value
                                            With wSheetExcel.Cells(lngRow, lngCol)
                                                .Value = varDat
                                            End With
                                            ' An empty string is written as it is. In update mode
                                            ' Out_null is also called for the cell, and with
                                            ' intOutMode 0 nothing more is done.
                                            If Len(varDat) = 0 Then
                                                Select Case intOutMode
                                                    Case 0
                                                    Case 1
                                                        ' Out_null gets the same cell position. A False from
                                                        ' it stops the output and is returned, and the
                                                        ' Finally still closes the recordset.
                                                        If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                            Return False
                                                        End If
                                                End Select
                                            End If
                                        Else
                                            ' A null blanks the cell and is then handled like an
                                            ' empty value.
                                            With wSheetExcel.Cells(lngRow, lngCol)
                                                .Value = ""
                                            End With
                                            Select Case intOutMode
                                                Case 0
                                                Case 1
                                                    If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                        Return False
                                                    End If
                                            End Select
                                        End If
                                        '------------------------------------------------------------------------------
                                    Case 1
                                        '------------------------------------------------------------------------------
                                        If Not IsDBNull(RecordSource(0).Fields(strFrm).Value) Then
                                            ' Mode 1 writes a value only when it differs from the
                                            ' last one written. A numeric 0 and an empty string
                                            ' are skipped as well, which leaves the cell unchanged
                                            ' while the position still advances. Values 10, 10, 12
                                            ' write 10, leave one cell untouched, then write 12.
                                            varDat = RecordSource(0).Fields(strFrm).Value
                                            Select Case varDat
                                                Case If(IsNumeric(varDat), 0, strBeforeData)
                                                Case If(TypeOf varDat Is String, "", strBeforeData), strBeforeData
                                                Case Else
                                                    With wSheetExcel.Cells(lngRow, lngCol)
                                                        .Value = varDat
                                                    End With
                                                    If Len(varDat) = 0 Then
                                                        Select Case intOutMode
                                                            Case 0
                                                            Case 1
                                                                If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                    Return False
                                                                End If
                                                        End Select
                                                    End If
                                                    ' Only written values are remembered, so a skipped
                                                    ' zero does not change the next comparison.
                                                    strBeforeData = varDat
                                            End Select
                                        Else
                                            '------------------------------------------------------------------------------
                                            With wSheetExcel.Cells(lngRow, lngCol)
                                                .Value = ""
                                            End With
                                            Select Case intOutMode
                                                Case 0
                                                Case 1
                                                    If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                        Return False
                                                    End If
                                            End Select
                                            ' After a null the remembered value is cleared, so the
                                            ' next value is compared with Nothing rather than with
                                            ' the value before the null.
                                            strBeforeData = Nothing
                                            '------------------------------------------------------------------------------
                                        End If
                                        '------------------------------------------------------------------------------
                                    Case 2
                                        ' Mode 2 merges a run of equal values into one cell
                                        ' instead of leaving gaps.
                                        If Not IsDBNull(RecordSource(0).Fields(strFrm).Value) Then
                                            varDat = RecordSource(0).Fields(strFrm).Value
                                            ' The first record has no earlier cell and is always
                                            ' written.
                                            If lngPreRow > 0 And lngPreCol > 0 Then
                                                Select Case varDat
                                                    ' An empty string, or a value equal to the last one
                                                    ' written, is merged from the anchor cell to here.
                                                    ' Unlike mode 1, a numeric 0 is not special. With A
                                                    ' written in row 3 and A again in rows 4 and 5, row
                                                    ' 4 merges rows 3 to 4 and row 5 merges rows 3 to 5.
                                                    Case If(TypeOf varDat Is String, "", strBeforeData), strBeforeData
                                                        wSheetExcel.Range(wSheetExcel.Cells(lngPreRow, lngPreCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                    Case Else
                                                        With wSheetExcel.Cells(lngRow, lngCol)
                                                            .Value = varDat
                                                        End With
                                                        If Len(varDat) = 0 Then
                                                            Select Case intOutMode
                                                                Case 0
                                                                Case 1
                                                                    If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                        Return False
                                                                    End If
                                                            End Select
                                                        End If
                                                        ' A new value becomes the anchor for later merges.
                                                        strBeforeData = varDat
                                                        lngPreCol = lngCol
                                                        lngPreRow = lngRow
                                                End Select
                                            Else
                                                '------------------------------------------------------------------------------
                                                With wSheetExcel.Cells(lngRow, lngCol)
                                                    .Value = varDat
                                                End With
                                                If Len(varDat) = 0 Then
                                                    Select Case intOutMode
                                                        Case 0
                                                        Case 1
                                                            If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                Return False
                                                            End If
                                                    End Select
                                                End If
                                                '------------------------------------------------------------------------------
                                                strBeforeData = varDat
                                                lngPreCol = lngCol
                                                lngPreRow = lngRow
                                            End If
                                        Else
                                            ' For a null, an earlier anchor whose remembered value
                                            ' is Nothing, such as a blank from a previous null, is
                                            ' merged with this cell, so consecutive nulls form one
                                            ' blank block.
                                            If lngPreRow > 0 And lngPreCol > 0 Then
                                                If strBeforeData = Nothing Then
                                                    wSheetExcel.Range(wSheetExcel.Cells(lngPreRow, lngPreCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                Else
                                                    '------------------------------------------------------------------------------
                                                    With wSheetExcel.Cells(lngRow, lngCol)
                                                        .Value = ""
                                                    End With
                                                    Select Case intOutMode
                                                        Case 0
                                                        Case 1
                                                            If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                                Return False
                                                            End If
                                                    End Select
                                                    '------------------------------------------------------------------------------
                                                    strBeforeData = Nothing
                                                    lngPreCol = lngCol
                                                    lngPreRow = lngRow
                                                End If
                                            Else
                                                '------------------------------------------------------------------------------
                                                With wSheetExcel.Cells(lngRow, lngCol)
                                                    .Value = ""
                                                End With
                                                Select Case intOutMode
                                                    Case 0
                                                    Case 1
                                                        If Not Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) Then
                                                            Return False
                                                        End If
                                                End Select
                                                ' A null on the first record still sets the anchor,
                                                ' so later nulls can merge into it.
                                                strBeforeData = Nothing
                                                lngPreCol = lngCol
                                                lngPreRow = lngRow
                                                '------------------------------------------------------------------------------
                                            End If
                                        End If
                                End Select
                                '------------------------------------------------------------------------------
                                '行ごとか列ごとか
                                Select Case PropertyArray(1).lngDat
                                    ' PropertyArray(1) picks the direction. A value of 0 moves
                                    ' down by PropertyArray(4) rows and 1 moves right by that many
                                    ' columns, so from row 10 with a step of 2 the next record
                                    ' goes to row 12. Any other value keeps the position, and each
                                    ' record overwrites the same cell. lngRow and lngCol are
                                    ' ByRef, so the caller sees the advanced position.
                                    Case 0
                                        lngRow += PropertyArray(4).lngDat   '行数
                                    Case 1
                                        lngCol += PropertyArray(4).lngDat   '列数
                                End Select
                                ' With no end the function stops after one record and before
                                ' MoveNext, so only the record at the start position is output.
                                If PropertyArray(3).lngDat = 0 Then
                                    Exit Do
                                End If
                                RecordSource(0).MoveNext()
                            ElseIf PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                                Exit Do
                            ElseIf PropertyArray(5).lngDat > 0 Then
                                If lngCou < PropertyArray(2).lngDat + PropertyArray(5).lngDat Then
                                    RecordSource(0).MoveNext()      '指定位置より後
                                Else
                                    Select Case PropertyArray(1).lngDat         '行ごとか列ごとか
                                        Case 0
                                            ' The flag goes to intPch for row output and to intKch
                                            ' for column output. Under PrintMode 1, F100OutSub's
                                            ' 3021 and 6021 items check whether intPch is -1.
                                            intPch = -1
                                        Case 1
                                            intKch = -1
                                    End Select
                                    Exit Do
                                End If
                            Else
                                ' Without a block size, the first record past the end raises the
                                ' flag and stops.
                                Select Case PropertyArray(1).lngDat             '行ごとか列ごとか
                                    Case 0
                                        intPch = -1
                                    Case 1
                                        intKch = -1
                                End Select
                                Exit Do
                            End If
                        End If
                        ' Every pass ends here, including the jump to the start, so lngCou stays
                        ' equal to the position of the record about to be read.
                        lngCou += 1
                    Loop
                Else
                    '------------------------------------------------------------------------------
                    With wSheetExcel.Cells(lngRow, lngCol)
                        ' With no rows the start cell is blanked. Out_null is not called here,
                        ' even in update mode.
                        .Value = ""
                    End With
                    '------------------------------------------------------------------------------
                End If
            Catch ex As Exception
                ' Errors while reading or writing are logged with code 1, and the message goes
                ' back in strException.
                Call Log(1, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return False
            Finally
                ' Close also runs after the Return statements in the Try and Catch, so an opened
                ' recordset is closed on every path.
                Q000R.Close(RecordSource(0))
            End Try
        Else
            ' A failed open is logged as a warning with code 2, using the wrapper's own message.
            Call Log(2, Q000R.Exception, EventLogEntryType.Warning)
            strException = Q000R.Exception
            Return False
        End If
        ' True is also returned when the loop was stopped by Q000F_CyuShi or by the window.
        ' lngCol, lngRow and the page flags are left as they are for the caller.
        Return True
    End Function
End Module
