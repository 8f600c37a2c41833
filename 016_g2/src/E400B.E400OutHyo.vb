Imports Microsoft.VisualBasic.Compatibility

Partial Module E400B
    '-------------------------------------------------------------------------------
    '　機能：行列反転出力処理
    '　引数：(I/ )Q000F As Q000F      : メイン調理クラス
    '　　　：(I/O)frm     As Object   : 調理対象画面
    '　　　：(I/O)wSheetExcel As Object : 対象シート
    '　　　：(I/O)wRangeExcel As Object : 対象範囲
    '　　　：(I/O)AfterTable  As DataTable : 変換後処理テーブル
    '　　　：(I/O)AutoTable   As DataTable : 帳票自動変換後処理テーブル
    '　　　：(I/O)TempTable   As DataTable : 帳票自動変換用テーブル
    '　　　：(I/ )intMode As Short   : 呼出モード
    '　　　：(I/ )bytKub  As Byte    : フィールド区分
    '　　　：(I/ )lngTbl  As Integer : 区分内順位
    '　　　：(I/ )lngRec  As Integer : レコード番号
    '　　　：(I/ )lngFie  As Integer : 調理対象フィールド
    '　　　：(I/O)lngCol  As Integer : カレントセル列
    '　　　：(I/O)lngRow  As Integer : カレントセル行
    '　　　：(I/O)intPch  As Short   : ポインタ調理モード変更
    '　　　：(I/O)intKch  As Short   : 行列調理モード変更
    '　　　：(I/O)intOutMode As Short : 出力モード(0=持ち越し, 1=毎回)
    '　　　：(I/O)intPou  As Short   : 反転タイミング
    '　　　：(I/O)intKou  As Short   : 行列タイミング
    '　　　：(I/O)lngDelNew As Integer : 削除行数(新)
    '　　　：(I/O)lngCou  As Integer : カウンタ
    '　　　：(I/O)lngMinCou As Integer : 最開始カウンタ
    '　　　：(I/O)strException As String : エラーメッセージ
    '　戻値：True=正常終了, False=異常終了
    '-------------------------------------------------------------------------------
    Public Function E400OutHyo(ByRef Q000F As Q000F _
                             , ByRef frm As Object _
                             , ByRef wSheetExcel As Object _
                             , ByRef wRangeExcel As Object _
                             , ByRef AfterTable As DataTable _
                             , ByRef AutoTable As DataTable _
                             , ByRef TempTable As DataTable _
                             , ByRef intMode As Short _
                             , ByRef bytKub As Byte _
                             , ByRef lngTbl As Integer _
                             , ByRef lngRec As Integer _
                             , ByRef lngFie As Integer _
                             , ByRef lngCol As Integer _
                             , ByRef lngRow As Integer _
                             , ByRef intPch As Short _
                             , ByRef intKch As Short _
                             , ByRef intOutMode As Short _
                             , ByRef intPou As Short _
                             , ByRef intKou As Short _
                             , ByRef lngDelNew As Integer _
                             , ByRef lngCou As Integer _
                             , ByRef lngMinCou As Integer _
                             , ByRef strException As String) As Boolean

        ' adoRecordset is a helper whose Open, MoveFirst and Close calls wrap the raw ADODB
        ' recordsets held in rsRec. Open reports failure by returning False and leaving its text
        ' in adoRecordset.Exception, which is copied to strException before this function returns
        ' False.
        Dim adoRecordset As New ADODB_Processing.Recordset
        Dim Cnt As Short
        Dim frmFrm As Object
        Dim frmOpen As Object
        Dim strSQL As String
        ' Slot 0 holds the ordered pointer rows walked by the main loop. Slot 5 holds, for each
        ' pointer row, the matching row of the companion table read for image columns. Each is
        ' closed in its own Finally block.
        Dim rsRec(5) As ADODB.Recordset
        ' Declared as Double because it is used only as the one-based index for Choose below.
        Dim dblFie As Double
        Dim strFieldName As String
        Dim Value As Object
        ' Value_Temp remembers the value handled for the previous record, so the
        ' duplicate-suppression and merge modes can tell whether the current record repeats it.
        ' Nothing means the previous record was null or nothing has been seen yet. It is also
        ' handed to E400OutSet.
        Dim Value_Temp As Object = Nothing
        ' Receives the grid definition entry that matches the requested field. After the search it
        ' supplies the table, section and record number used in the pointer query and in every
        ' E400OutSet call.
        Dim udtGrid3 As ModuB.GridColumn_Parameter
        Dim intTmp1 As Integer
        Dim intCntEnd As Short
        ' P_C and P_R hold the column and row of the first cell of the current run of equal values
        ' in merge mode. Zero means no run has started, which the P_R > 0 And P_C > 0 checks rely
        ' on.
        Dim P_C As Integer = 0
        Dim P_R As Integer = 0
        ' Scratch copies of the cell position, handed ByRef to E400OutSet, so whatever that call
        ' does to its cell arguments never moves lngCol or lngRow.
        Dim lngTmpCel As Integer
        Dim lngTmpRow As Integer

        frmFrm = Nothing
        udtGrid3 = New ModuB.GridColumn_Parameter()
        intCntEnd = 0
        ' The record counter restarts at 1 on every call. Both it and lngMinCou are ByRef, so the
        ' caller sees where the walk stopped and, if rows were skipped to reach the start counter,
        ' the counter the jump was made from.
        lngCou = 1
        lngMinCou = lngCou

        ' intMode picks the form whose grid definitions are searched. Values 0, 2 and 4 use the
        ' form passed in, and 1 looks up the open form named E400F. Value 3, or any other value,
        ' leaves frmFrm as Nothing.
        Select Case intMode
            Case 0, 2, 4
                frmFrm = frm
            Case 1
                ' Late-bound scan of the application's open forms. The first form whose Name is
                ' E400F is used; if none is open, frmFrm stays Nothing.
                For Each frmOpen In My.Application.OpenForms
                    If frmOpen.Name = "E400F" Then
                        frmFrm = frmOpen
                        Exit For
                    End If
                Next
            Case 3
        End Select

        ' With no form to read grid definitions from there is nothing to output, and this is
        ' reported as success rather than failure.
        If frmFrm Is Nothing Then Return True

        ' lngFie packs the column type in its thousands and the column number in the rest; Choose
        ' is one-based, hence the + 1. For lngFie = 2015, dblFie = 3 and the name is "dat" & "015"
        ' = "dat015"; lngFie = 5003 gives "ima003". Above 8999, Choose returns Nothing and only
        ' the three digits remain.
        dblFie = lngFie \ 1000 + 1
        strFieldName = Choose(dblFie, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")

        ' A record number that is an exact multiple of 100000 acts as a group key. The grid entry
        ' sought is any whose record is lngRec plus 1000 to 9000 in steps of 1000. For lngRec =
        ' 200000, entries 201000 through 209000 match, and the first grid entry matching any of
        ' them is used.
        If CInt(lngRec Mod 100000) = 0 Then
            ' Cnt set to -1 is the found flag, and Exit For leaves it there. A search that finds
            ' nothing ends with Cnt equal to GridArray_Count, or 0 when the grid is empty, so
            ' neither is mistaken for a match.
            For Cnt = 0 To frmFrm.GridArray_Count - 1
                Call frmFrm.GridArray_Get(Cnt, 0, udtGrid3)
                ' Each grid entry is tried against the nine offsets in turn. The inner Exit For
                ' only leaves this loop, so the outer loop is left by the check on Cnt just after.
                For intTmp1 = 1 To 9
                    If udtGrid3.bytKub = bytKub And udtGrid3.lngTbl = lngTbl And udtGrid3.lngRec = lngRec + intTmp1 * 1000 Then
                        Cnt = -1
                        Exit For
                    End If
                Next
                If Cnt = -1 Then Exit For
            Next
        Else
            ' Ordinary record numbers need an exact match on section, table order and record.
            For Cnt = 0 To frmFrm.GridArray_Count - 1
                Call frmFrm.GridArray_Get(Cnt, 0, udtGrid3)
                If udtGrid3.bytKub = bytKub And udtGrid3.lngTbl = lngTbl And udtGrid3.lngRec = lngRec Then
                    Cnt = -1
                    Exit For
                End If
            Next
        End If

        ' Without a matching grid entry no query runs, and the function falls through to return
        ' True with the sheet untouched.
        If Cnt = -1 Then

            '縦展開列ポインタテーブルオープン
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(udtGrid3.lngTbl, "0000")) _
                   & " WHERE tin000 = " & (frm.intTool + 20) _
                   & " AND int000 = " & frm.lngUID _
                   & " AND tin001 = " & udtGrid3.bytKub _
                   & " AND int001 = " & udtGrid3.lngRec _
                   & " AND int002 > 0 ORDER BY int002"

            ' The pointer table is t_ plus the matched entry's four-digit table number. Rows are
            ' filtered by frm.intTool + 20, frm.lngUID, the entry's section and record, and int002
            ' > 0, and read forward-only in int002 order. In the grouped case int001 is the
            ' matched entry's record, not lngRec itself. The tool and UID come from frm, not from
            ' frmFrm.
            If adoRecordset.Open(My.Settings.ADODB_ConnectionClass, rsRec(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

                ' Any exception while walking the rows is logged with code 3, copied to
                ' strException and returned as False. The Finally still closes rsRec(0).
                Try
                    ' No rows means no data for this field. The current cell is cleared instead,
                    ' and the position is not advanced.
                    If adoRecordset.MoveFirst(rsRec(0)) = True Then

                        ' The walk also stops as soon as My.Settings.Q000F_CyuShi becomes True,
                        ' leaving lngRow, lngCol and the counters where they stood.
                        Do While rsRec(0).EOF = False And My.Settings.Q000F_CyuShi = False

                            ' PropertyArray(2) is the first counter to output, and below it the
                            ' loop jumps in one step. lngCou becomes start - 1 and the cursor
                            ' moves that many rows forward; the increment at the bottom then lands
                            ' lngCou on start. With start = 4, record 1 plus a move of 3 reaches
                            ' record 4 with lngCou = 4. A move past the last row is caught by the
                            ' loop's EOF test.
                            If lngCou < PropertyArray(2).lngDat Then
                                lngCou = PropertyArray(2).lngDat - 1
                                lngMinCou = lngCou
                                rsRec(0).Move(lngCou)
                            ElseIf lngCou >= PropertyArray(2).lngDat Then
                                ' PropertyArray(3) is the last counter to output. A value of 0
                                ' means no upper bound here, but the Exit Do after output then
                                ' limits the walk to a single record.
                                If lngCou <= PropertyArray(3).lngDat OrElse PropertyArray(3).lngDat = 0 Then

                                    ' Branches on the column type taken from the thousands digit
                                    ' of lngFie. Type 0 (tin) goes through Out_tin, and type 5
                                    ' (ima) reads a companion table and goes through Out_ima.
                                    ' Every other type is formatted with ModuB.Value_Set and
                                    ' written straight into the cell.
                                    Select Case (lngFie \ 1000)
                                        Case 0
                                            ' The remainder of PropertyArray(6) after dividing by
                                            ' 1000 is the repeat mode. Mode 0 handles every
                                            ' record, and mode 1 acts only when the value differs
                                            ' from the previous record. Mode 2 also merges the
                                            ' cells of consecutive equal values into one range.
                                            Select Case (PropertyArray(6).lngDat Mod 1000)
                                                Case 0
                                                    ' The raw field value, DBNull included, goes to
                                                    ' Out_tin with the current cell. A False result
                                                    ' stops the whole output at once and returns False.
                                                    If Out_tin(frm, rsRec(0).Fields(strFieldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                    Else
                                                        Return False
                                                    End If
                                                Case 1
                                                    ' A non-null value equal to the previous one is
                                                    ' skipped. A differing value is output only when
                                                    ' intOutMode is 1, but Value_Temp is updated in
                                                    ' either mode, so with intOutMode 0 changes are
                                                    ' tracked while nothing is written.
                                                    If IsDBNull(rsRec(0).Fields(strFieldName).Value) = False Then
                                                        Value = CStr(rsRec(0).Fields(strFieldName).Value)
                                                        Select Case Value
                                                            Case Value_Temp
                                                            Case Else
                                                                Select Case intOutMode
                                                                    Case 0
                                                                    Case 1
                                                                        If Out_tin(frm, rsRec(0).Fields(strFieldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                        Else
                                                                            Return False
                                                                        End If
                                                                End Select
                                                                Value_Temp = Value
                                                        End Select
                                                    Else
                                                        ' A null clears the cell and resets Value_Temp, so
                                                        ' the next non-null value is never treated as a
                                                        ' repeat.
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                        Value_Temp = Nothing
                                                    End If
                                                Case 2
                                                    If IsDBNull(rsRec(0).Fields(strFieldName).Value) = False Then
                                                        Value = CStr(rsRec(0).Fields(strFieldName).Value)
                                                        ' A run already exists. An equal value re-merges the
                                                        ' range from the run's first cell to the current
                                                        ' one, so a run at rows 5, 6 and 7 is merged as 5:6
                                                        ' and then 5:7. A different value is output and
                                                        ' starts a new run at the current cell.
                                                        If P_R > 0 And P_C > 0 Then
                                                            Select Case Value
                                                                Case Value_Temp
                                                                    wSheetExcel.Range(wSheetExcel.Cells(P_R, P_C), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                Case Else
                                                                    Select Case intOutMode
                                                                        Case 0
                                                                        Case 1
                                                                            If Out_tin(frm, rsRec(0).Fields(strFieldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                            Else
                                                                                Return False
                                                                            End If
                                                                    End Select
                                                                    Value_Temp = Value
                                                                    P_C = lngCol : P_R = lngRow
                                                            End Select
                                                        Else
                                                            ' First non-null value with no run yet: it is output
                                                            ' as in mode 1 and opens a run at the current cell.
                                                            Select Case intOutMode
                                                                Case 0
                                                                Case 1
                                                                    If Out_tin(frm, rsRec(0).Fields(strFieldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                    Else
                                                                        Return False
                                                                    End If
                                                            End Select
                                                            Value_Temp = Value
                                                            P_C = lngCol : P_R = lngRow
                                                        End If
                                                    Else
                                                        ' Nulls form their own runs. If Value_Temp is
                                                        ' Nothing because the previous record was also null,
                                                        ' the range is merged. Otherwise, or with no run
                                                        ' yet, the cell is cleared and a new run starts
                                                        ' here.
                                                        If P_R > 0 And P_C > 0 Then
                                                            If Value_Temp = Nothing Then
                                                                wSheetExcel.Range(wSheetExcel.Cells(P_R, P_C), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                            Else
                                                                wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                Value_Temp = Nothing
                                                                P_C = lngCol : P_R = lngRow
                                                            End If
                                                        Else
                                                            wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                            Value_Temp = Nothing
                                                            P_C = lngCol : P_R = lngRow
                                                        End If
                                                    End If
                                            End Select
                                        Case 5
                                            ' Image data lives in a companion table whose number
                                            ' is the caller's lngTbl with its last digit replaced
                                            ' by 5, so lngTbl = 123 reads t_0125. The row is
                                            ' matched on the caller's section, the record and the
                                            ' current pointer row's int002. A new recordset is
                                            ' opened and closed for every pointer row.
                                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")) _
                                                   & " WHERE tin000 = " & (frm.intTool + 20) _
                                                   & " AND int000 = " & frm.lngUID _
                                                   & " AND tin001 = " & bytKub _
                                                   & " AND int001 = " & lngRec _
                                                   & " AND int002 = " & rsRec(0).Fields("int002").Value
                                            If adoRecordset.Open(My.Settings.ADODB_ConnectionClass, rsRec(5), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                                Try
                                                    ' Neither BOF nor EOF means the companion table has
                                                    ' a row for this pointer. Otherwise the cell is
                                                    ' cleared, and Out_null is applied when intOutMode
                                                    ' is 1.
                                                    If rsRec(5).BOF = False And rsRec(5).EOF = False Then

                                                        Select Case (PropertyArray(6).lngDat Mod 1000)
                                                            Case 0
                                                                ' In mode 0 the image is output only when intOutMode
                                                                ' is 1; nothing else is written for the cell.
                                                                Select Case intOutMode
                                                                    Case 0
                                                                    Case 1
                                                                        If Out_ima(frm, rsRec(5).Fields(strFieldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                        Else
                                                                            Return False
                                                                        End If
                                                                End Select
                                                            Case 1
                                                                ' Repeats are judged by a key joining tin010,
                                                                ' int010, int011, int012 and dat010 of the companion
                                                                ' row, not by the image data. Two rows with the same
                                                                ' key therefore count as the same image.
                                                                If IsDBNull(rsRec(5).Fields(strFieldName).Value) = False Then
                                                                    '画像削除範囲セル(t_...005)位置取得
                                                                    Value = rsRec(5).Fields("tin010").Value & "," _
                                                                          & rsRec(5).Fields("int010").Value & "," _
                                                                          & rsRec(5).Fields("int011").Value & "," _
                                                                          & rsRec(5).Fields("int012").Value & "," _
                                                                          & rsRec(5).Fields("dat010").Value
                                                                    Select Case Value
                                                                        Case Value_Temp
                                                                        Case Else
                                                                            Select Case intOutMode
                                                                                Case 0
                                                                                Case 1
                                                                                    If Out_ima(frm, rsRec(5).Fields(strFieldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                                    Else
                                                                                        Return False
                                                                                    End If
                                                                            End Select
                                                                            Value_Temp = Value
                                                                    End Select
                                                                Else
                                                                    ' A null image clears the cell and applies Out_null
                                                                    ' under intOutMode 1. It also resets Value_Temp, so
                                                                    ' the next image is output.
                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = ""

                                                                    Select Case intOutMode
                                                                        Case 0
                                                                        Case 1
                                                                            If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                            Else
                                                                                Return False
                                                                            End If
                                                                    End Select
                                                                    Value_Temp = Nothing
                                                                End If
                                                            Case 2
                                                                If IsDBNull(rsRec(5).Fields(strFieldName).Value) = False Then
                                                                    '画像削除範囲セル(t_...005)位置取得
                                                                    Value = rsRec(5).Fields("tin010").Value & "," _
                                                                          & rsRec(5).Fields("int010").Value & "," _
                                                                          & rsRec(5).Fields("int011").Value & "," _
                                                                          & rsRec(5).Fields("int012").Value & "," _
                                                                          & rsRec(5).Fields("dat010").Value

                                                                    ' Same run logic as for tin columns, with the joined
                                                                    ' key as the compared value. An equal key merges
                                                                    ' from the run's first cell to here; a new key
                                                                    ' outputs the image and starts a run.
                                                                    If P_R > 0 And P_C > 0 Then
                                                                        Select Case Value
                                                                            Case Value_Temp
                                                                                wSheetExcel.Range(wSheetExcel.Cells(P_R, P_C), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                            Case Else
                                                                                Select Case intOutMode
                                                                                    Case 0
                                                                                    Case 1
                                                                                        If Out_ima(frm, rsRec(5).Fields(strFieldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                                        Else
                                                                                            Return False
                                                                                        End If
                                                                                End Select
                                                                                Value_Temp = Value
                                                                                P_C = lngCol : P_R = lngRow
                                                                        End Select
                                                                    Else
                                                                        Select Case intOutMode
                                                                            Case 0
                                                                            Case 1
                                                                                If Out_ima(frm, rsRec(5).Fields(strFieldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                                Else
                                                                                    Return False
                                                                                End If
                                                                        End Select
                                                                        Value_Temp = Value
                                                                        P_C = lngCol : P_R = lngRow
                                                                    End If

                                                                Else
                                                                    ' Null images form their own runs. A null after a
                                                                    ' null extends the merge. Otherwise the cell is
                                                                    ' cleared, Out_null is applied under intOutMode 1
                                                                    ' and a new run begins.
                                                                    If P_R > 0 And P_C > 0 Then
                                                                        If Value_Temp = Nothing Then
                                                                            wSheetExcel.Range(wSheetExcel.Cells(P_R, P_C), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                        Else
                                                                            wSheetExcel.Cells(lngRow, lngCol).Value = ""

                                                                            Select Case intOutMode
                                                                                Case 0
                                                                                Case 1
                                                                                    If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                                    Else
                                                                                        Return False
                                                                                    End If
                                                                            End Select
                                                                            Value_Temp = Nothing
                                                                            P_C = lngCol : P_R = lngRow
                                                                        End If
                                                                    Else
                                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""

                                                                        Select Case intOutMode
                                                                            Case 0
                                                                            Case 1
                                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                                Else
                                                                                    Return False
                                                                                End If
                                                                        End Select
                                                                        Value_Temp = Nothing
                                                                        P_C = lngCol : P_R = lngRow
                                                                    End If
                                                                End If
                                                        End Select
                                                    Else
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""

                                                        Select Case intOutMode
                                                            Case 0
                                                            Case 1
                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                Else
                                                                    Return False
                                                                End If
                                                        End Select
                                                    End If
                                                Catch ex As Exception
                                                    ' Exceptions here are logged with code 1 and
                                                    ' returned as False. The Finally below closes
                                                    ' rsRec(5) before the outer Finally closes rsRec(0).
                                                    Call Log(1, ex.Message, EventLogEntryType.Error)
                                                    strException = ex.Message

                                                    Return False

                                                Finally
                                                    Call adoRecordset.Close(rsRec(5))
                                                End Try

                                            Else
                                                ' Failure to open the companion table is logged with
                                                ' code 2 and ends the whole output with False.
                                                Call Log(2, adoRecordset.Exception, EventLogEntryType.Warning)
                                                strException = adoRecordset.Exception

                                                Return False
                                            End If
                                        Case Else
                                            Select Case (PropertyArray(6).lngDat Mod 1000)
                                                Case 0
                                                    ' Mode 0 for other column types. Every non-null
                                                    ' value is formatted by ModuB.Value_Set from the
                                                    ' field's identity and raw value, then written to
                                                    ' the cell.
                                                    If IsDBNull(rsRec(0).Fields(strFieldName).Value) = False Then

                                                        Value = ModuB.Value_Set(bytKub, lngTbl, lngRec, lngFie, rsRec(0).Fields(strFieldName).Value)
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = Value

                                                        ' In Integer And Boolean, True converts to -1, so
                                                        ' the test is non-zero exactly when the thousands
                                                        ' part of PropertyArray(6) is non-zero and
                                                        ' PropertyArray(3) is above zero. For
                                                        ' PropertyArray(6) = 1002 and an end of 10, 1 And -1
                                                        ' = 1 and E400OutSet is called. With an end of 0 the
                                                        ' result is 0 and the call is skipped.
                                                        If ((PropertyArray(6).lngDat \ 1000) And (PropertyArray(3).lngDat > 0)) <> 0 Then
                                                            lngTmpCel = lngCol : lngTmpRow = lngRow
                                                            ' E400OutSet gets the matched grid entry rather than
                                                            ' the caller's arguments, plus copies of the cell
                                                            ' position, so lngCol and lngRow stay put for the
                                                            ' advance below.
                                                            If E400OutSet(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, udtGrid3.bytKub, udtGrid3.lngTbl, udtGrid3.lngRec, udtGrid3.lngFie _
                                                                             , lngTmpCel, lngTmpRow, intPou, intKou, lngDelNew, Value_Temp, strException) = False Then
                                                                Return False
                                                            Else
                                                            End If
                                                        End If

                                                        ' A value that formats to an empty string is treated
                                                        ' like a null for Out_null, but only when intOutMode
                                                        ' is 1.
                                                        If Len(Value) = 0 Then
                                                            Select Case intOutMode
                                                                Case 0
                                                                Case 1
                                                                    If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                    Else
                                                                        Return False
                                                                    End If
                                                            End Select
                                                        End If

                                                    Else
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""

                                                        Select Case intOutMode
                                                            Case 0
                                                            Case 1
                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                Else
                                                                    Return False
                                                                End If
                                                        End Select
                                                    End If
                                                Case 1

                                                    If IsDBNull(rsRec(0).Fields(strFieldName).Value) = False Then
                                                        Value = ModuB.Value_Set(bytKub, lngTbl, lngRec, lngFie, rsRec(0).Fields(strFieldName).Value)
                                                        ' Value_Temp is updated before E400OutSet runs, so
                                                        ' that call receives the newly written value.
                                                        If Value = Value_Temp Then
                                                        Else
                                                            wSheetExcel.Cells(lngRow, lngCol).Value = Value
                                                            Value_Temp = Value

                                                            If ((PropertyArray(6).lngDat \ 1000) And (PropertyArray(3).lngDat > 0)) <> 0 Then
                                                                lngTmpCel = lngCol : lngTmpRow = lngRow
                                                                If E400OutSet(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, udtGrid3.bytKub, udtGrid3.lngTbl, udtGrid3.lngRec, udtGrid3.lngFie _
                                                                                 , lngTmpCel, lngTmpRow, intPou, intKou, lngDelNew, Value_Temp, strException) = False Then
                                                                    Return False
                                                                Else
                                                                End If
                                                            End If

                                                            If Len(Value) = 0 Then
                                                                Select Case intOutMode
                                                                    Case 0
                                                                    Case 1
                                                                        If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                        Else
                                                                            Return False
                                                                        End If
                                                                End Select
                                                            End If
                                                        End If
                                                    Else
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""

                                                        Select Case intOutMode
                                                            Case 0
                                                            Case 1
                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                Else
                                                                    Return False
                                                                End If
                                                        End Select

                                                        ' Resetting after a null makes the next non-null
                                                        ' value print even if it equals the value before the
                                                        ' null.
                                                        Value_Temp = Nothing
                                                    End If
                                                Case 2

                                                    If IsDBNull(rsRec(0).Fields(strFieldName).Value) = False Then
                                                        Value = ModuB.Value_Set(bytKub, lngTbl, lngRec, lngFie, rsRec(0).Fields(strFieldName).Value)
                                                        If P_R > 0 And P_C > 0 Then
                                                            Select Case Value
                                                                Case Value_Temp
                                                                    wSheetExcel.Range(wSheetExcel.Cells(P_R, P_C), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                Case Else
                                                                    ' When a run ends because the value changed,
                                                                    ' E400OutSet is called for the last cell of the run
                                                                    ' just finished, one step back along the output
                                                                    ' direction. Value_Temp still holds that run's value
                                                                    ' at this point. With direction 0, step 2 and the
                                                                    ' new value at row 11, the call is for row 9.
                                                                    If ((PropertyArray(6).lngDat \ 1000) And (PropertyArray(3).lngDat > 0)) <> 0 Then
                                                                        ' PropertyArray(1) is the output direction: 0 steps
                                                                        ' down rows and 1 steps across columns. Any other
                                                                        ' value leaves both scratch positions as they were.
                                                                        If PropertyArray(1).lngDat = 0 Then
                                                                            lngTmpCel = lngCol
                                                                            lngTmpRow = lngRow - PropertyArray(4).lngDat
                                                                        ElseIf PropertyArray(1).lngDat = 1 Then
                                                                            lngTmpCel = lngCol - PropertyArray(4).lngDat
                                                                            lngTmpRow = lngRow
                                                                        End If
                                                                        If E400OutSet(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, udtGrid3.bytKub, udtGrid3.lngTbl, udtGrid3.lngRec, udtGrid3.lngFie _
                                                                                         , lngTmpCel, lngTmpRow, intPou, intKou, lngDelNew, Value_Temp, strException) = False Then
                                                                            Return False
                                                                        Else
                                                                        End If
                                                                    End If

                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = Value
                                                                    If Len(Value) = 0 Then
                                                                        Select Case intOutMode
                                                                            Case 0
                                                                            Case 1
                                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                                Else
                                                                                    Return False
                                                                                End If
                                                                        End Select
                                                                    End If
                                                                    Value_Temp = Value
                                                                    P_C = lngCol : P_R = lngRow
                                                            End Select
                                                        Else
                                                            ' First non-null value: it is written and opens a
                                                            ' run at this cell. No E400OutSet call happens here,
                                                            ' because there is no earlier run to close.
                                                            wSheetExcel.Cells(lngRow, lngCol).Value = Value
                                                            If Len(Value) = 0 Then
                                                                Select Case intOutMode
                                                                    Case 0
                                                                    Case 1
                                                                        If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                        Else
                                                                            Return False
                                                                        End If
                                                                End Select
                                                            End If
                                                            Value_Temp = Value
                                                            P_C = lngCol : P_R = lngRow
                                                        End If
                                                    Else
                                                        ' Null handling matches the tin and image branches:
                                                        ' consecutive nulls merge, otherwise the cell is
                                                        ' cleared and a new run starts.
                                                        If P_R > 0 And P_C > 0 Then
                                                            If Value_Temp = Nothing Then
                                                                wSheetExcel.Range(wSheetExcel.Cells(P_R, P_C), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                            Else
                                                                wSheetExcel.Cells(lngRow, lngCol).Value = ""

                                                                Select Case intOutMode
                                                                    Case 0
                                                                    Case 1
                                                                        If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                        Else
                                                                            Return False
                                                                        End If
                                                                End Select
                                                                Value_Temp = Nothing
                                                                P_C = lngCol : P_R = lngRow
                                                            End If
                                                        Else
                                                            wSheetExcel.Cells(lngRow, lngCol).Value = ""

                                                            Select Case intOutMode
                                                                Case 0
                                                                Case 1
                                                                    If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = True Then
                                                                    Else
                                                                        Return False
                                                                    End If
                                                            End Select
                                                            Value_Temp = Nothing
                                                            P_C = lngCol : P_R = lngRow
                                                        End If
                                                    End If
                                            End Select
                                    End Select

                                    ' Marks that at least one record inside the window was output,
                                    ' which decides the clean-up after the loop.
                                    intCntEnd = -1

                                    ' Moves the current cell by PropertyArray(4) along the output
                                    ' direction, so after the loop lngRow or lngCol points one
                                    ' step past the last cell written. For example, row 5 with a
                                    ' step of 2 becomes row 7.
                                    Select Case PropertyArray(1).lngDat
                                        Case 0 : lngRow = lngRow + PropertyArray(4).lngDat
                                        Case 1 : lngCol = lngCol + PropertyArray(4).lngDat
                                    End Select

                                    ' With no end counter, only the first record in the window is
                                    ' output.
                                    If PropertyArray(3).lngDat = 0 Then Exit Do

                                    rsRec(0).MoveNext()
                                Else
                                    ' Past the end counter, a start greater than the end stops the
                                    ' walk at once. Otherwise, with PropertyArray(5) above zero,
                                    ' rows are passed over without output while lngCou is below
                                    ' start + PropertyArray(5), and reaching that limit sets
                                    ' intPch to -1. With start 2, end 5 and PropertyArray(5) = 10,
                                    ' counters 6 to 11 are skipped and intPch is set at 12,
                                    ' provided rows last that long.
                                    If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then Exit Do

                                    If PropertyArray(5).lngDat > 0 Then
                                        If lngCou < PropertyArray(2).lngDat + PropertyArray(5).lngDat Then
                                            rsRec(0).MoveNext()
                                        Else
                                            intPch = -1
                                            Exit Do
                                        End If
                                    Else
                                        ' With no PropertyArray(5) margin, the first row beyond
                                        ' the end counter sets intPch to -1 and stops. If the rows
                                        ' run out first, intPch is left unchanged.
                                        intPch = -1 : Exit Do
                                    End If
                                End If
                            End If

                            ' Counts every pass through the loop, including rows skipped before or
                            ' after the window, so lngCou follows the cursor's one-based row
                            ' position.
                            lngCou = lngCou + 1
                        Loop

                        ' Clean-up after the walk. If something was output, merge mode with the
                        ' E400OutSet flag flushes the final run, which the loop itself only closes
                        ' when a new value appears. This happens only when lngCou is still within
                        ' the end counter; for example, an end of 10 with only 7 rows leaves
                        ' lngCou at 8.
                        Select Case intCntEnd
                            Case -1
                                Select Case (lngFie \ 1000)
                                    Case 0
                                    Case 5
                                    Case Else
                                        Select Case (PropertyArray(6).lngDat Mod 1000)
                                            Case 0
                                            Case 1
                                            Case 2
                                                If ((PropertyArray(6).lngDat \ 1000) And (PropertyArray(3).lngDat > 0) And (lngCou <= PropertyArray(3).lngDat)) <> 0 Then
                                                    ' The last cell written is one step behind the
                                                    ' advanced position, so the call targets that cell.
                                                    If PropertyArray(1).lngDat = 0 Then
                                                        lngTmpCel = lngCol
                                                        lngTmpRow = lngRow - PropertyArray(4).lngDat
                                                    ElseIf PropertyArray(1).lngDat = 1 Then
                                                        lngTmpCel = lngCol - PropertyArray(4).lngDat
                                                        lngTmpRow = lngRow
                                                    End If

                                                    If E400OutSet(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, udtGrid3.bytKub, udtGrid3.lngTbl, udtGrid3.lngRec, udtGrid3.lngFie _
                                                                     , lngTmpCel, lngTmpRow, intPou, intKou, lngDelNew, Value_Temp, strException) = False Then
                                                        Return False
                                                    Else
                                                    End If
                                                End If
                                        End Select
                                End Select
                            ' Nothing in the window was output. For types other than tin and image
                            ' the current cell is cleared, and the position is not advanced.
                            Case 0
                                Select Case (lngFie \ 1000)
                                    Case 0
                                    Case 5
                                    Case Else
                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                End Select

                        End Select

                    Else
                        ' The query returned no rows, so the current cell is cleared for every
                        ' column type.
                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                    End If
                Catch ex As Exception
                    Call Log(3, ex.Message, EventLogEntryType.Error)
                    strException = ex.Message

                    Return False

                Finally
                    Call adoRecordset.Close(rsRec(0))
                End Try
            Else
                ' Failure to open the pointer query is logged with code 4 and ends the output with
                ' False.
                Call Log(4, adoRecordset.Exception, EventLogEntryType.Warning)
                strException = adoRecordset.Exception

                Return False
            End If
        End If

        ' Reached on success, and also when no form or matching grid entry was found.
        Return True

    End Function


End Module
