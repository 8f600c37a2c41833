' Writes the detail rows of one voucher item into an Excel worksheet, one cell per record, and
' moves the target cell down or across after each record. E300OutHyo first finds the grid column
' on the E300F form whose key matches the voucher kind, table and record. It then reads that
' column's helper rows in int002 order and writes each one according to its field prefix and the
' display type held in PropertyArray. Rows before the start count are skipped and output stops at
' the end count. Consecutive equal values are either suppressed or merged into one Excel range.
' intOutMode chooses between the Out_tin, Out_ima and Out_null helpers and E300OutSet, and any
' failure is logged, copied into strException and returned as False.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module E300B
    '
    '   E300OutHyo  伝票データの出力
    '
    '   引数    Q000F                   :伝票情報
    '           frm                     :呼び出し元の情報
    '           wSheetExcel             :出力先のシート
    '           wRangeExcel             :出力先のセル
    '           AfterTable              :第２画面(後)用テーブル
    '           AutoTable               :自動仕訳のデータテーブル
    '           TempTable               :端数処理用一時テーブル
    '           intMode                 :0= 端末モード
    '                                   :1= 全てモード
    '                                   :2= オプションモード
    '                                   :3= SQLモード
    '                                   :4= デジタル印刷からのコール
    '           bytKub                  :伝票区分[000]
    '           lngTbl                  :テーブルNo[000]
    '           lngRec                  :レコードNo[000]
    '           lngFie                  :フィールド番号[000]
    '           lngCol                  :カラム[000](返り値)
    '           lngRow                  :行[000](返り値)
    '           intPch                  :0 = 出力開始行
    '                                   :  = 出力完了行
    '           intOutMode              :0 = 出力
    '           lngDelNew              :0=画面作成パターン←オプションモード
    '                                  :1=計算処理パターン    ←SQLモード
    '           lngCou                  :[OUT]出力するレコード(行)開始位置
    '           strException            :例外発生時設定文字列
    '                                    発生例外メッセージまたは「User」
    '
    '   戻値    True    :データ出力完了
    '           False   :データ出力未完
    '
    '   機能    該当伝票のデータを出力する
    '
    Public Function E300OutHyo(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef AfterTable As DataTable, ByRef AutoTable As DataTable, ByRef TempTable As DataTable, ByRef intMode As Short, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef lngCol As Integer, ByRef lngRow As Integer, ByRef intPch As Short, ByRef intOutMode As Short, ByRef intPou As Short, ByRef lngDelNew As Integer, ByRef lngCou As Integer, ByRef lngMinCou As Integer, ByRef strException As String) As Boolean
        '
        Dim RecordPointer As New ADODB_Processing.Recordset         '  レコードポインター
        '
        Dim ADODB_RecordsetClass(5) As ADODB.Recordset  '  ＡＤＯレコードセット
        '
        Dim Frm_E300F As Object = Nothing
        ' Key of the matched grid column. After the search, its bytKub, lngTbl, lngRec and lngFie
        ' drive the helper SELECT and every E300OutSet call.
        Dim wHoji As GridColumn_Parameter       '  補助科目
        '
        Dim intCol As Short
        ' Becomes -1 once any record has reached the output section. The block after the loop uses
        ' it to choose between a final E300OutSet flush and clearing the starting cell.
        Dim intPrg As Short = 0
        Dim intIdx As Integer
        '
        Dim lngSetCol As Integer
        ' Cell handed to E300OutSet. For the date-style type it is one step behind lngRow/lngCol,
        ' because those have already been advanced past the last written cell.
        Dim lngSetRow As Integer
        '
        lngCou = 1
        ' lngMinCou starts equal to the record counter and changes only when leading rows are
        ' skipped, so on return it holds the count just before the first output row.
        lngMinCou = lngCou
        '
        Dim wSel As String                      '  SQL SELECT文
        '
        Dim wFldName As String
        '
        Dim wVal2 As Object
        ' wVal holds the last value written, or Nothing after a blank, and repeats are compared
        ' against it. It starts empty, so a first non-empty record counts as a change.
        Dim wVal As Object = Nothing
        '
        'デジタル出力場所の初期化
        Dim lngOutCol As Integer = 0            'デジタル出力カラム
        ' Anchor cell of the current run of equal values, where zero means no run has started.
        ' When a value repeats, the merge branches join every cell from this anchor to the current
        ' cell.
        Dim lngOutRow As Integer = 0            '　　　　　出力行
        '
        Select Case intMode
            ' Picks the form that owns the grid: the caller's form in modes 0, 2 and 4, the first
            ' open form named E300F in mode 1, and none in mode 3. With no form, the grid search
            ' below has an empty range, intCol never becomes -1, nothing is written and True is
            ' returned.
            Case 0, 2, 4
                Frm_E300F = frm
            Case 1          '(//1//)全てモード
                For Each wForm As Object In My.Application.OpenForms
                    If wForm.Name = "E300F" Then
                        Frm_E300F = wForm
                        Exit For
                    End If
                Next wForm
            Case 3
                '(//3//)SQLモード
        End Select
        ' Column name built from the field number: the thousands digit picks the prefix and the
        ' remainder becomes a three-digit suffix. For example, lngFie 2005 gives dat005 and 5012
        ' gives ima012. The same thousands digit later selects the output branch: 0 for tin, 5 for
        ' ima, and every other value through Value_Set.
        wFldName = VB.Choose(lngFie \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(lngFie Mod 1000, "000")
        '
        '初期処理
        If lngRec Mod 100000 = 0 Then
            'デジタル項目の場合、補助科目テーブルを検索
            For intCol = 0 To If(Frm_E300F Is Nothing, -1, Frm_E300F.GridArray_Count - 1)
                ' For a record number that is a multiple of 100000, the grid holds its sub-rows
                ' instead. A column therefore matches when its record equals lngRec plus 1000
                ' times 1 to 9, so lngRec 200000 accepts 201000, 202000 and so on up to 209000.
                Frm_E300F.GridArray_Get(intCol, 0, wHoji)
                For intIdx = 1 To 9
                    If wHoji.bytKub = bytKub And wHoji.lngTbl = lngTbl And wHoji.lngRec = lngRec + (intIdx * 1000) Then
                        ' Setting the loop variable to -1 before Exit For is the found flag. A
                        ' search that runs to the end leaves intCol at the column count, or 0 when
                        ' there is no form, and all output is skipped.
                        intCol = -1
                        Exit For
                    End If
                Next intIdx
                ' Carries the inner loop's match out of the outer loop. Without it, Next would
                ' step intCol from -1 to 0 and the search would start again.
                If intCol = -1 Then Exit For
            Next intCol
        Else
            ' Ordinary records need an exact match on voucher kind, table and record number.
            For intCol = 0 To If(Frm_E300F Is Nothing, -1, Frm_E300F.GridArray_Count - 1)
                Frm_E300F.GridArray_Get(intCol, 0, wHoji)
                If wHoji.bytKub = bytKub And _
                    wHoji.lngTbl = lngTbl And _
                    wHoji.lngRec = lngRec Then
                    '追加されている行
                    intCol = -1
                    Exit For
                End If
            Next intCol
        End If
        ' Reached only on a match, so wHoji holds the found column. The SELECT filters on the
        ' caller form's intTool plus 20 and lngUID and on the column's kind and record. It keeps
        ' only rows with a positive int002, ordered by it, and pads the table number to four
        ' digits, so table 123 reads t_0123.
        If intCol = -1 Then
            '
            'テーブル名を指定してＳＱＬ文（ＳＥＬＥＣＴ）を作成する
            wSel = SQL_SELECT_FROM("t_" & VB6.Format(wHoji.lngTbl, "0000")) & _
                   " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                   " AND int000 = " & CStr(frm.lngUID) & _
                   " AND tin001 = " & wHoji.bytKub & _
                   " AND int001 = " & wHoji.lngRec & _
                   " AND int002 > 0 ORDER BY int002"
            ' Slot 0 holds the helper rows for the whole loop and is closed in the outer Finally
            ' on every exit from the Try.
            If RecordPointer.Open(My.Settings.ADODB_ConnectionClass, ADODB_RecordsetClass(0), wSel, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                Try
                    ' An empty result clears the starting cell and writes nothing else. The loop
                    ' below also stops as soon as My.Settings.Q000F_CyuShi is True, which is
                    ' checked before each row.
                    If RecordPointer.MoveFirst(ADODB_RecordsetClass(0)) Then
                        '
                        '補助レコードループ
                        While ADODB_RecordsetClass(0).EOF = False And My.Settings.Q000F_CyuShi = False
                            '大レコードカウントへ
                            If lngCou < PropertyArray(2).lngDat Then
                                ' Jumps to the first wanted row. Move is relative to the current
                                ' row, so moving PropertyArray(2)-1 rows from row 1 lands on row
                                ' PropertyArray(2), and the increment at the loop's end makes
                                ' lngCou equal to it. For example, with start count 5, lngCou
                                ' becomes 4, the cursor moves 4 rows to row 5, and the next pass
                                ' sees lngCou 5 and writes it. If the move passes the last row,
                                ' the loop ends on EOF.
                                lngCou = PropertyArray(2).lngDat - 1
                                lngMinCou = lngCou
                                ADODB_RecordsetClass(0).Move(lngCou)
                            ElseIf lngCou >= PropertyArray(2).lngDat Then
                                ' Rows inside the window from PropertyArray(2) to PropertyArray(3)
                                ' are written. An end count of 0 sets no upper bound here, but the
                                ' check after the write then stops after a single row.
                                If lngCou <= PropertyArray(3).lngDat Or PropertyArray(3).lngDat = 0 Then
                                    '改ページカウント
                                    Select Case lngFie \ 1000
                                        ' Prefix tin (thousands digit 0) sends the raw field value
                                        ' to Out_tin. PropertyArray(6) Mod 1000 chooses the
                                        ' handling: 0 writes every row, 1 suppresses consecutive
                                        ' repeats, and 2 merges repeats into one range.
                                        Case 0
                                            Select Case PropertyArray(6).lngDat Mod 1000
                                                ' Type 0 calls Out_tin regardless of intOutMode, and
                                                ' a False from the helper ends the whole output.
                                                Case 0
                                                    '数値項目のとき
                                                    'データセット
                                                    If Out_tin(frm, ADODB_RecordsetClass(0).Fields(wFldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                Case 1
                                                    '文字項目のとき
                                                    If Not IsDBNull(ADODB_RecordsetClass(0).Fields(wFldName).Value) Then
                                                        ' Compared as text, so numbers and dates count as
                                                        ' repeats only when their string forms match.
                                                        wVal2 = CStr(ADODB_RecordsetClass(0).Fields(wFldName).Value)
                                                        'データセット
                                                        Select Case wVal2
                                                            ' An unchanged value is skipped. A changed one is
                                                            ' written by Out_tin only when intOutMode is 1 and
                                                            ' is remembered either way, so its later repeats are
                                                            ' suppressed even in mode 0.
                                                            Case wVal
                                                            Case Else
                                                                Select Case intOutMode
                                                                    Case 0
                                                                    Case 1
                                                                        If Out_tin(frm, ADODB_RecordsetClass(0).Fields(wFldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                End Select
                                                                wVal = wVal2
                                                        End Select
                                                    Else
                                                        ' A null clears the cell and resets wVal, so the
                                                        ' next non-empty value is treated as new.
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                        wVal = Nothing
                                                    End If
                                                Case 2
                                                    '日付項目のとき
                                                    If Not IsDBNull(ADODB_RecordsetClass(0).Fields(wFldName).Value) Then
                                                        'データセット
                                                        wVal2 = CStr(ADODB_RecordsetClass(0).Fields(wFldName).Value)
                                                        ' When an anchor exists, a repeated value merges the
                                                        ' anchor cell through the current cell. For example,
                                                        ' equal dates in rows 5, 6 and 7 merge rows 5 to 6
                                                        ' and then rows 5 to 7 into one range.
                                                        If lngOutRow > 0 And lngOutCol > 0 Then
                                                            'データがセットされていた場合連続ﾃﾞｰﾀ
                                                            Select Case wVal2
                                                                Case wVal
                                                                    With wSheetExcel
                                                                        .Range(wSheetExcel.Cells(lngOutRow, lngOutCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                    End With
                                                                Case Else
                                                                    Select Case intOutMode
                                                                        Case 0
                                                                        Case 1
                                                                            If Out_tin(frm, ADODB_RecordsetClass(0).Fields(wFldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                    End Select
                                                                    wVal = wVal2
                                                                    ' A different value is written in mode 1 and the
                                                                    ' current cell becomes the new anchor.
                                                                    lngOutCol = lngCol
                                                                    lngOutRow = lngRow
                                                            End Select
                                                        Else
                                                            ' First row of a run has nothing to merge with yet,
                                                            ' so it is written in mode 1 and becomes the anchor.
                                                            Select Case intOutMode
                                                                Case 0 'データ設定したので何もしない
                                                                Case 1
                                                                    If Out_tin(frm, ADODB_RecordsetClass(0).Fields(wFldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                            End Select
                                                            wVal = wVal2
                                                            lngOutCol = lngCol
                                                            lngOutRow = lngRow
                                                        End If
                                                    Else
                                                        ' A null after an earlier blank extends the blank
                                                        ' run by merging. A null after a real value clears
                                                        ' the cell and starts a new blank run anchored here.
                                                        If lngOutRow > 0 And lngOutCol > 0 Then
                                                            'データがセット済だった場合
                                                            Select Case wVal
                                                                Case Nothing
                                                                    With wSheetExcel
                                                                        .Range(wSheetExcel.Cells(lngOutRow, lngOutCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                    End With
                                                                Case Else
                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                    wVal = Nothing
                                                                    lngOutCol = lngCol
                                                                    lngOutRow = lngRow
                                                            End Select
                                                        Else
                                                            ' With no anchor yet, the blank cell itself becomes
                                                            ' the anchor of a blank run.
                                                            wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                            wVal = Nothing
                                                            lngOutCol = lngCol
                                                            lngOutRow = lngRow
                                                        End If
                                                    End If
                                            End Select
                                        ' Prefix ima (thousands digit 5) reads its value from a
                                        ' companion table whose number keeps the tens of lngTbl
                                        ' and ends in 5, so lngTbl 123 reads t_0125. The row is
                                        ' keyed by the caller's bytKub and lngRec and by the
                                        ' current helper row's int002.
                                        Case 5
                                            '伝票項目テーブル（項目）の検索
                                            wSel = SQL_SELECT_FROM("t_" & VB6.Format(((lngTbl \ 10) * 10) + 5, "0000")) & _
                                                   " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                                   " AND int000 = " & CStr(frm.lngUID) & _
                                                   " AND tin001 = " & bytKub & _
                                                   " AND int001 = " & lngRec & _
                                                   " AND int002 = " & CStr(ADODB_RecordsetClass(0).Fields("int002").Value)
                                            ' Slot 5 is opened once per helper row while slot 0
                                            ' stays open. Its Finally closes slot 5 on every exit,
                                            ' and a Return from inside also passes through the
                                            ' outer Finally that closes slot 0.
                                            If RecordPointer.Open(My.Settings.ADODB_ConnectionClass, ADODB_RecordsetClass(5), wSel, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
                                                Try
                                                    '伝票項目テーブルの内容があった場合
                                                    If ADODB_RecordsetClass(5).BOF = False And _
                                                       ADODB_RecordsetClass(5).EOF = False Then
                                                        ' Uses the same three display types as tin but
                                                        ' writes through Out_ima. For types 1 and 2, the
                                                        ' repeat test compares a key joined from tin010,
                                                        ' int010, int011, int012 and dat010 instead of the
                                                        ' written field.
                                                        Select Case PropertyArray(6).lngDat Mod 1000
                                                            ' Type 0 writes only in intOutMode 1; mode 0 leaves
                                                            ' the cell as it is.
                                                            Case 0
                                                                Select Case intOutMode
                                                                    Case 0
                                                                    Case 1
                                                                        If Out_ima(frm, ADODB_RecordsetClass(5).Fields(wFldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                End Select
                                                            Case 1
                                                                If Not IsDBNull(ADODB_RecordsetClass(5).Fields(wFldName).Value) Then
                                                                    ' Comma-joined key: values 1, 20, 3 and 0 followed
                                                                    ' by the date give 1,20,3,0, and then the date. Two
                                                                    ' rows that differ in any part count as a change
                                                                    ' even when the written field is the same.
                                                                    wVal2 = CStr(ADODB_RecordsetClass(5).Fields("tin010").Value) & "," & _
                                                                            CStr(ADODB_RecordsetClass(5).Fields("int010").Value) & "," & _
                                                                            CStr(ADODB_RecordsetClass(5).Fields("int011").Value) & "," & _
                                                                            CStr(ADODB_RecordsetClass(5).Fields("int012").Value) & "," & _
                                                                            CStr(ADODB_RecordsetClass(5).Fields("dat010").Value)
                                                                    Select Case wVal2
                                                                        Case wVal
                                                                        Case Else
                                                                            Select Case intOutMode
                                                                                Case 0
                                                                                Case 1
                                                                                    If Out_ima(frm, ADODB_RecordsetClass(5).Fields(wFldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                            End Select
                                                                            wVal = wVal2
                                                                    End Select
                                                                Else
                                                                    ' A null field clears the cell, calls Out_null in
                                                                    ' mode 1 and resets wVal, so the next key counts as
                                                                    ' new.
                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                    Select Case intOutMode
                                                                        Case 0 'データ設定したので何もしない
                                                                        Case 1
                                                                            If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                    End Select
                                                                    wVal = Nothing
                                                                End If
                                                            ' Merge handling matches tin type 2, but uses the
                                                            ' joined key for the comparison and Out_ima for the
                                                            ' write.
                                                            Case 2
                                                                If Not IsDBNull(ADODB_RecordsetClass(5).Fields(wFldName).Value) Then
                                                                    wVal2 = CStr(ADODB_RecordsetClass(5).Fields("tin010").Value) & "," & _
                                                                            CStr(ADODB_RecordsetClass(5).Fields("int010").Value) & "," & _
                                                                            CStr(ADODB_RecordsetClass(5).Fields("int011").Value) & "," & _
                                                                            CStr(ADODB_RecordsetClass(5).Fields("int012").Value) & "," & _
                                                                            CStr(ADODB_RecordsetClass(5).Fields("dat010").Value)
                                                                    ' The anchor rules match the tin date branch: merge
                                                                    ' on an equal key, otherwise write in mode 1 and
                                                                    ' re-anchor at the current cell.
                                                                    If lngOutRow > 0 And lngOutCol > 0 Then
                                                                        'データがセットされていた場合連続ﾃﾞｰﾀ
                                                                        Select Case wVal2
                                                                            Case wVal
                                                                                With wSheetExcel
                                                                                    .Range(wSheetExcel.Cells(lngOutRow, lngOutCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                                End With
                                                                            Case Else
                                                                                Select Case intOutMode
                                                                                    Case 0
                                                                                    Case 1
                                                                                        If Out_ima(frm, ADODB_RecordsetClass(5).Fields(wFldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                                End Select
                                                                                wVal = wVal2
                                                                                lngOutCol = lngCol
                                                                                lngOutRow = lngRow
                                                                        End Select
                                                                    Else
                                                                        Select Case intOutMode
                                                                            Case 0 'データ設定したので何もしない
                                                                            Case 1
                                                                                If Out_ima(frm, ADODB_RecordsetClass(5).Fields(wFldName).Value, bytKub, lngTbl, lngRec, lngFie, wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                        End Select
                                                                        wVal = wVal2
                                                                        lngOutCol = lngCol
                                                                        lngOutRow = lngRow
                                                                    End If
                                                                Else
                                                                    If lngOutRow > 0 And lngOutCol > 0 Then
                                                                        'データがセット済だった場合
                                                                        Select Case wVal
                                                                            Case Nothing
                                                                                With wSheetExcel
                                                                                    .Range(wSheetExcel.Cells(lngOutRow, lngOutCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                                End With
                                                                            Case Else
                                                                                wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                                Select Case intOutMode
                                                                                    Case 0 'データ設定したので何もしない
                                                                                    Case 1
                                                                                        If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                                End Select
                                                                                wVal = Nothing
                                                                                lngOutCol = lngCol
                                                                                lngOutRow = lngRow
                                                                        End Select
                                                                    Else
                                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                        Select Case intOutMode
                                                                            Case 0 'データ設定したので何もしない
                                                                            Case 1
                                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                        End Select
                                                                        wVal = Nothing
                                                                        lngOutCol = lngCol
                                                                        lngOutRow = lngRow
                                                                    End If
                                                                End If
                                                        End Select
                                                    Else
                                                        ' With no companion row for this int002, the cell is
                                                        ' cleared and, in mode 1, passed to Out_null. wVal
                                                        ' and the anchor stay unchanged.
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                        Select Case intOutMode
                                                            Case 0 'データ設定したので何もしない
                                                            Case 1
                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                        End Select
                                                    End If
                                                Catch ex As Exception
                                                    ' Any error while reading the companion row is
                                                    ' logged with code 1 and returned as False with its
                                                    ' message. The Finally still closes slot 5.
                                                    Log(1, ex.Message, EventLogEntryType.Error)
                                                    strException = ex.Message
                                                    Return False
                                                Finally
                                                    'レコードセットの後処理
                                                    RecordPointer.Close(ADODB_RecordsetClass(5))
                                                End Try
                                            Else
                                                ' If the companion table fails to open, a warning is
                                                ' logged with code 2, the opener's message is passed
                                                ' back and output stops.
                                                Log(2, RecordPointer.Exception, EventLogEntryType.Warning)
                                                strException = RecordPointer.Exception
                                                Return False
                                            End If
                                        ' All other prefixes pass the raw value through Value_Set
                                        ' and write the result straight into the cell. In
                                        ' intOutMode 0, new values also go to E300OutSet with the
                                        ' grid column's keys; in mode 1, an empty result also goes
                                        ' to Out_null.
                                        Case Else
                                            Select Case PropertyArray(6).lngDat Mod 1000
                                                Case 0
                                                    '数値項目のとき
                                                    If Not IsDBNull(ADODB_RecordsetClass(0).Fields(wFldName).Value) Then
                                                        'データセット
                                                        wVal2 = Value_Set(bytKub, lngTbl, lngRec, lngFie, ADODB_RecordsetClass(0).Fields(wFldName).Value)
                                                        ' Type 0 writes every non-null row with no repeat
                                                        ' check.
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = wVal2
                                                        ' With Option Strict Off, this is a bitwise And of
                                                        ' PropertyArray(6) \ 1000 with a Boolean worth -1 or
                                                        ' 0. It is therefore true when the thousands part is
                                                        ' nonzero and the end count is positive. For
                                                        ' example, 1000 with end count 10 passes, while 0 to
                                                        ' 999, or any value with end count 0, does not.
                                                        If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 Then
                                                            lngSetCol = lngCol
                                                            lngSetRow = lngRow
                                                            Select Case intOutMode
                                                                Case 0
                                                                    ' E300OutSet receives the grid column's keys, the
                                                                    ' cell just written and wVal. It runs only in
                                                                    ' intOutMode 0, and a False from it aborts the whole
                                                                    ' output.
                                                                    If E300OutSet(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, _
                                                                                  wHoji.bytKub, wHoji.lngTbl, wHoji.lngRec, wHoji.lngFie, _
                                                                                  lngSetCol, lngSetRow, _
                                                                                  intPou, lngDelNew, wVal, strException) = False Then Return (False)
                                                                Case 1
                                                            End Select
                                                        End If
                                                        '出力ﾀｲﾌﾟが全出力で空白の場合出力しない
                                                        If Len(wVal2) = 0 Then
                                                            ' An empty formatted result still goes into the
                                                            ' cell; in mode 1, Out_null is also called for it.
                                                            Select Case intOutMode
                                                                Case 0 'データ設定したので何もしない
                                                                Case 1
                                                                    If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                            End Select
                                                        End If
                                                    Else
                                                        ' A null clears the cell, with Out_null called in
                                                        ' mode 1.
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                        Select Case intOutMode
                                                            Case 0 'データ設定したので何もしない
                                                            Case 1
                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                        End Select
                                                    End If
                                                Case 1
                                                    '文字項目のとき
                                                    '文字項目データがセットされていた場合
                                                    If Not IsDBNull(ADODB_RecordsetClass(0).Fields(wFldName).Value) Then
                                                        'データセット
                                                        wVal2 = Value_Set(bytKub, lngTbl, lngRec, lngFie, ADODB_RecordsetClass(0).Fields(wFldName).Value)
                                                        Select Case wVal2
                                                            ' This first Case skips results equal to zero. A
                                                            ' number or numeric string is compared with 0, so 0
                                                            ' or "0.00" writes nothing and leaves wVal
                                                            ' unchanged. A non-numeric string is compared with
                                                            ' "0" and falls through to the repeat test.
                                                            Case If(TypeOf wVal2 Is String AndAlso Not IsNumeric(wVal2), CObj("0"), CObj(0))
                                                            Case wVal
                                                            Case Else
                                                                ' A changed value is written and remembered, then
                                                                ' passed to E300OutSet at the same cell under the
                                                                ' same flag test as type 0.
                                                                wSheetExcel.Cells(lngRow, lngCol).Value = wVal2
                                                                wVal = wVal2
                                                                If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 Then
                                                                    lngSetCol = lngCol
                                                                    lngSetRow = lngRow
                                                                    Select Case intOutMode
                                                                        Case 0
                                                                            If E300OutSet(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, _
                                                                                          wHoji.bytKub, wHoji.lngTbl, wHoji.lngRec, wHoji.lngFie, _
                                                                                          lngSetCol, lngSetRow, _
                                                                                          intPou, lngDelNew, wVal, strException) = False Then Return (False)
                                                                        Case 1
                                                                    End Select
                                                                End If
                                                                '出力ﾀｲﾌﾟが全出力で空白の場合出力しない
                                                                If Len(wVal2) = 0 Then
                                                                    Select Case intOutMode
                                                                        Case 0 'データ設定したので何もしない
                                                                        Case 1
                                                                            If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                    End Select
                                                                End If
                                                        End Select
                                                    Else
                                                        ' A null clears the cell, calls Out_null in mode 1
                                                        ' and resets wVal, so the next value is written as
                                                        ' new.
                                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                        Select Case intOutMode
                                                            Case 0 'データ設定したので何もしない
                                                            Case 1
                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                        End Select
                                                        wVal = Nothing
                                                    End If
                                                ' Date-style type for formatted values. Runs of
                                                ' equal results are merged as above, and each
                                                ' finished run's value goes to E300OutSet at the
                                                ' run's last cell when a different value arrives.
                                                Case 2
                                                    '日付項目のとき
                                                    If Not IsDBNull(ADODB_RecordsetClass(0).Fields(wFldName).Value) Then
                                                        wVal2 = Value_Set(bytKub, lngTbl, lngRec, lngFie, ADODB_RecordsetClass(0).Fields(wFldName).Value)
                                                        If lngOutRow > 0 And lngOutCol > 0 Then
                                                            'データがセットされていた場合連続ﾃﾞｰﾀ
                                                            Select Case wVal2
                                                                Case wVal
                                                                    With wSheetExcel
                                                                        .Range(wSheetExcel.Cells(lngOutRow, lngOutCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                    End With
                                                                Case Else
                                                                    ' The flush targets the previous row's cell, one
                                                                    ' step behind because lngRow or lngCol was advanced
                                                                    ' after it. With direction 0, step 2 and lngRow 10,
                                                                    ' the set cell is row 8. wVal here is still the
                                                                    ' previous run's value, since it is replaced only
                                                                    ' further down.
                                                                    If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 Then
                                                                        Select Case PropertyArray(1).lngDat
                                                                            Case 0
                                                                                lngSetCol = lngCol
                                                                                lngSetRow = lngRow - PropertyArray(4).lngDat
                                                                            Case 1
                                                                                lngSetCol = lngCol - PropertyArray(4).lngDat
                                                                                lngSetRow = lngRow
                                                                        End Select
                                                                        Select Case intOutMode
                                                                            Case 0
                                                                                If E300OutSet(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, _
                                                                                              wHoji.bytKub, wHoji.lngTbl, wHoji.lngRec, wHoji.lngFie, _
                                                                                              lngSetCol, lngSetRow, _
                                                                                              intPou, lngDelNew, wVal, strException) = False Then Return (False)
                                                                            Case 1
                                                                        End Select
                                                                    End If
                                                                    ' The new value is written only after the previous
                                                                    ' run has been flushed, and it then becomes the new
                                                                    ' anchor.
                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = wVal2
                                                                    If Len(wVal2) = 0 Then
                                                                        Select Case intOutMode
                                                                            Case 0 'データ設定したので何もしない
                                                                            Case 1
                                                                                If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                        End Select
                                                                    End If
                                                                    wVal = wVal2
                                                                    lngOutCol = lngCol
                                                                    lngOutRow = lngRow
                                                            End Select
                                                        Else
                                                            ' First row with no anchor is written and anchored
                                                            ' with no flush, since there is no earlier run.
                                                            wSheetExcel.Cells(lngRow, lngCol).Value = wVal2
                                                            If Len(wVal2) = 0 Then
                                                                Select Case intOutMode
                                                                    Case 0 'データ設定したので何もしない
                                                                    Case 1
                                                                        If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                End Select
                                                            End If
                                                            wVal = wVal2
                                                            lngOutCol = lngCol
                                                            lngOutRow = lngRow
                                                        End If
                                                    Else
                                                        ' Blank handling: a null after a blank merges into
                                                        ' the blank run; otherwise the cell is cleared,
                                                        ' passed to Out_null in mode 1, and becomes the
                                                        ' anchor of a new blank run.
                                                        If lngOutRow > 0 And lngOutCol > 0 Then
                                                            'データがセット済だった場合
                                                            Select Case wVal
                                                                Case Nothing
                                                                    With wSheetExcel
                                                                        .Range(wSheetExcel.Cells(lngOutRow, lngOutCol), wSheetExcel.Cells(lngRow, lngCol)).Merge()
                                                                    End With
                                                                Case Else
                                                                    wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                                    Select Case intOutMode
                                                                        Case 0 'データ設定したので何もしない
                                                                        Case 1
                                                                            If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                                    End Select
                                                                    wVal = Nothing
                                                                    lngOutCol = lngCol
                                                                    lngOutRow = lngRow
                                                            End Select
                                                        Else
                                                            wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                                            Select Case intOutMode
                                                                Case 0 'データ設定したので何もしない
                                                                Case 1
                                                                    If Out_null(wSheetExcel, wRangeExcel, lngCol, lngRow, strException) = False Then Return (False)
                                                            End Select
                                                            wVal = Nothing
                                                            lngOutCol = lngCol
                                                            lngOutRow = lngRow
                                                        End If
                                                    End If
                                            End Select
                                    End Select
                                    ' Marks that at least one row went through the output section.
                                    intPrg = -1
                                    '単位繰り返しに応じてデジタル座標を設定
                                    Select Case PropertyArray(1).lngDat
                                        ' Moves the target one step: direction 0 advances the row
                                        ' and direction 1 the column by PropertyArray(4), so
                                        ' column 5 with step 3 becomes 8. Any other direction
                                        ' leaves the position unchanged. The caller gets the final
                                        ' position back through lngRow and lngCol.
                                        Case 0 : lngRow = lngRow + PropertyArray(4).lngDat
                                        Case 1 : lngCol = lngCol + PropertyArray(4).lngDat
                                    End Select
                                    ' With an end count of 0, only the first row of the window is
                                    ' written.
                                    If PropertyArray(3).lngDat = 0 Then
                                        Exit While
                                    End If
                                    ' Written rows advance the cursor here; rows past the window
                                    ' advance it only through the skip branch below.
                                    ADODB_RecordsetClass(0).MoveNext()
                                Else
                                    '表示数取得
                                    If PropertyArray(2).lngDat > PropertyArray(3).lngDat Then
                                        ' Past the end count: a start count greater than the end
                                        ' count ends the loop at once.
                                        Exit While
                                    End If
                                    ' PropertyArray(5) lets rows past the window be stepped over
                                    ' without output until lngCou reaches the start count plus
                                    ' PropertyArray(5). At that limit, or when PropertyArray(5) is
                                    ' 0, intPch becomes -1 and the loop ends. Since this runs only
                                    ' when a row remains, intPch -1 tells the caller that a row
                                    ' lay beyond the window. For example, with start 1, end 5 and
                                    ' extra 10, rows 6 to 10 are stepped over and row 11 sets
                                    ' intPch.
                                    If PropertyArray(5).lngDat > 0 Then
                                        '次のレコード
                                        If lngCou < PropertyArray(2).lngDat + PropertyArray(5).lngDat Then
                                            ADODB_RecordsetClass(0).MoveNext()
                                        Else
                                            intPch = -1
                                            Exit While
                                        End If
                                    Else
                                        intPch = -1
                                        Exit While
                                    End If
                                End If
                            End If
                            ' Counts every pass, including the initial jump and stepped-over rows,
                            ' so lngCou follows the 1-based row position.
                            lngCou = lngCou + 1
                        End While
                        ' After the loop, a written run of a date-style formatted value still
                        ' needs its final E300OutSet flush. If no row was written, the starting
                        ' cell is cleared for every prefix except tin and ima.
                        Select Case intPrg
                            Case -1
                                Select Case lngFie \ 1000
                                    Case 0, 5
                                    Case Else
                                        Select Case PropertyArray(6).lngDat Mod 1000
                                            Case 0
                                            Case 1
                                            Case 2
                                                ' The extra lngCou test lets the flush run only when
                                                ' the rows ran out before the end count. With end
                                                ' count 5 and only 3 rows, lngCou ends at 4 and the
                                                ' flush runs; when 5 rows were written, the loop
                                                ' exits with lngCou 6 and it does not.
                                                If PropertyArray(6).lngDat \ 1000 And PropertyArray(3).lngDat > 0 And lngCou <= PropertyArray(3).lngDat Then
                                                    Select Case PropertyArray(1).lngDat
                                                        Case 0
                                                            lngSetCol = lngCol
                                                            lngSetRow = lngRow - PropertyArray(4).lngDat
                                                        Case 1
                                                            lngSetCol = lngCol - PropertyArray(4).lngDat
                                                            lngSetRow = lngRow
                                                    End Select
                                                    Select Case intOutMode
                                                        Case 0
                                                            If E300OutSet(Q000F, frm, wSheetExcel, wRangeExcel, AfterTable, AutoTable, TempTable, _
                                                                          wHoji.bytKub, wHoji.lngTbl, wHoji.lngRec, wHoji.lngFie, _
                                                                          lngSetCol, lngSetRow, _
                                                                          intPou, lngDelNew, wVal, strException) = False Then Return (False)
                                                        Case 1
                                                    End Select
                                                End If
                                        End Select
                                End Select
                            Case 0
                                Select Case lngFie \ 1000
                                    Case 0, 5
                                    Case Else
                                        ' No row reached the output section, for example because
                                        ' every row lay before the start count, so the starting
                                        ' cell is cleared.
                                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                                End Select
                        End Select
                    Else
                        wSheetExcel.Cells(lngRow, lngCol).Value = ""
                    End If
                Catch ex As Exception
                    ' Errors in the helper loop are logged with code 3 and returned as False with
                    ' their message; the Finally closes slot 0.
                    Log(3, ex.Message, EventLogEntryType.Error)
                    strException = ex.Message
                    Return False
                Finally
                    'レコードセットの後処理
                    RecordPointer.Close(ADODB_RecordsetClass(0))
                End Try
                '
            Else
                ' If the helper table fails to open, a warning is logged with code 4 and the
                ' opener's message is handed back in strException.
                Log(4, RecordPointer.Exception, EventLogEntryType.Warning)
                strException = RecordPointer.Exception
                Return False
            End If
            '
        End If
        '
        Return True
        '
    End Function
    '
End Module
