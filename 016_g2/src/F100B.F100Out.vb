' Produces the pages of a report in a target workbook by copying template worksheets from a source
' workbook and filling each copy through F100OutSub. The number of usable templates and a boundary
' index come from the source workbook; a '+' at the start of the last template's name turns the
' boundary on. That boundary, together with flags set by F100OutSub, decides which template each
' later copy comes from. Each copied sheet gets two passes: one over its comment cells, then one
' over the cell positions held in a local three-column DataTable that only F100OutSub receives.
' The ByRef flags intFlgEnd and intFlgPage drive the loops that add continuation and final pages,
' and every loop stops as soon as My.Settings.Q000F_CyuShi turns True.
Partial Module F100B
    ''' <summary>
    ''' Returns False when F100OutChk or F100OutSub fails or an exception is caught, and sets
    ''' strException on a caught exception. Returns True otherwise, including preview mode and a
    ''' stop through Q000F_CyuShi. The locals below are handed ByRef to F100OutSub on every call, so
    ''' the callee and these loops share and advance the same counters.
    ''' </summary>
    Public Function F100Out(ByRef Q000F As Q000F, ByRef frm As Object, _
                            ByRef cBookExcel As Object, ByRef tBookExcel As Object, ByRef intMode As Short, _
                            ByRef byt010 As Byte, ByRef strException As String) As Boolean

        ' The DataSet only owns the table. dt holds (IID, column, row) triples that are replayed
        ' on each copied sheet after its comment-cell pass.
        Dim ds As DataSet = New DataSet
        Dim dt As DataTable = ds.Tables.Add("AfterTable")
        ' An upper bound of 2 gives three slots, one for each key column.
        Dim djtKey(2) As DataColumn

        ' The columns are Int32, so the IID is turned back into text with ToString before it is
        ' passed on as strIID.
        dt.Columns.Add("lngIID", System.Type.GetType("System.Int32"))
        dt.Columns.Add("lngCol", System.Type.GetType("System.Int32"))
        dt.Columns.Add("lngRow", System.Type.GetType("System.Int32"))

        Dim i As Integer
        For i = 0 To 2
            djtKey(i) = dt.Columns(i)
        Next i
        ' The key is a composite of all three columns. Adding the same IID, column and row twice
        ' makes the DataTable raise a constraint error instead of storing a duplicate.
        dt.PrimaryKey = djtKey

        ' objRange holds a worksheet, not a cell range. It is a source template during the
        ' pre-scan and the freshly copied target sheet after that.
        Dim objRange As Object = Nothing
        Dim objCell As Object
        Dim s As Object

        ' strIID is assigned only while dt is replayed. The comment-cell passes hand F100OutSub
        ' whatever value it last held.
        Dim strIID As String = ""
        Dim lngCol As Integer
        Dim lngRow As Integer
        Dim intKouDataMo As Short
        Dim datKouDataStart As Date
        Dim datKouDataEnd As Date

        ' srtSheetMotoNo is the number of usable templates, capped at 6 or 4 below.
        ' srtSheetSakiNoNext is the target index that the next copy is inserted before.
        Dim srtSheetMotoNo As Short
        Dim srtSheetSakiNoNext As Short
        Dim srtUseSheet As Short
        Dim srtUseSheetCount As Short
        Dim srtRow As Short
        Dim srtRowNext As Short
        Dim srtCopySheetCount As Short

        ' intFlgClearFirstShet holds a template index rather than a yes/no value. It is 0 when
        ' there is no boundary; otherwise it holds the number derived from the '+' rule.
        Dim intFlgClearFirstShet As Short
        Dim lngColTotal As Integer
        Dim lngRowTotal As Integer
        Dim lngMergeEndLine As Integer
        Dim lngCopyLineCount As Integer
        ' These counters are only passed through here. F100OutSub is the only code that changes
        ' lngColTotal after the pre-scan, and the only code that changes lngMergeEndLine,
        ' lngCopyLineCount and lngOutCount.
        Dim lngOutCount As Integer
        Dim intFlgSyu As Short
        ' When F100OutSub leaves intFlgEnd at -1, the loops add another continuation copy.
        ' intFlgSame tracks the template-choice stage: 1 at the start, 2 at the boundary template,
        ' 3 once the last template has been reached.
        Dim intFlgEnd As Short
        Dim intFlgSame As Short
        Dim intPositionStartRow As Short

        Dim intTitleRowCheck As Short

        ' intFlgPage set to -1 asks the final-page loop to run one more pass.
        Dim intFlgPage As Short
        Dim intFlgDekeru As Short
        Dim intRtn As Short

        ' F100SyuFlg in mode 0 reports through intRtn. On -1, Action becomes 6 without consulting
        ' F100Syu; otherwise F100Syu's result picks 6 (output) or 7 (preview).
        Call F100SyuFlg(frm, 0, intRtn)
        If intRtn = -1 Then
            My.Settings.Q000F_Action = 6      'エラー発生
        ElseIf F100Syu(Q000F, frm) Then
            My.Settings.Q000F_Action = 6      '出力
        Else
            My.Settings.Q000F_Action = 7      'プレビュー
        End If

        ' Only Action 6 writes sheets. Any other value skips to the preview branch at the end.
        If My.Settings.Q000F_Action = 6 Then   '出力

            '項目の取得と項目単位の出力範囲設定
            Call F100OutKouGet(frm, datKouDataStart, datKouDataEnd, strException)
            ' Worksheet.Copy with a Before argument inserts the copy at that index. Using the
            ' target's sheet count as the index therefore puts every new page just before its last
            ' existing sheet, and the copy can then be fetched at that same index. Example: a
            ' target with 1 sheet gets its first copy at index 1 and the old sheet moves to 2;
            ' after the increment, the next copy goes before index 2.
            Try

                '総頁数取得
                srtSheetSakiNoNext = CType(tBookExcel.Worksheets.Count, Short)

                '出力されるシートのシート数取得
                srtSheetMotoNo = CType(cBookExcel.Worksheets.Count, Short)
                ' A single template needs no rules. With more templates, a '+' on the last one
                ' sets the boundary: 2 to 5 templates give count-1 (4 templates -> 3), 6 gives 4,
                ' and more than 6 are capped to 6 with boundary 4.
                If srtSheetMotoNo > 1 Then
                    If Microsoft.VisualBasic.Left(cBookExcel.Worksheets(srtSheetMotoNo).Name, 1) = "+" Then

                        Select Case srtSheetMotoNo
                            Case 1
                            Case 2, 3, 4, 5
                                intFlgClearFirstShet = srtSheetMotoNo - 1
                            Case 6
                                intFlgClearFirstShet = srtSheetMotoNo - 2
                            Case Is > 6
                                srtSheetMotoNo = 6
                                intFlgClearFirstShet = srtSheetMotoNo - 2
                        End Select
                    Else
                        ' Without '+', templates beyond the fourth are ignored and the boundary
                        ' stays 0.
                        Select Case srtSheetMotoNo
                            Case 1 To 4
                            Case Is > 4
                                srtSheetMotoNo = 4
                        End Select
                    End If
                End If

                '仕様書の何頁目以降を削除なしで出力開始
                If intFlgClearFirstShet > 0 And intFlgClearFirstShet < srtSheetMotoNo Then
                    ' This pre-scan reads the source workbook, not a copy. The template right
                    ' after the boundary (boundary 3 -> template 4; 6 templates with boundary 4 ->
                    ' template 5) is scanned so F100OutChk can fill lngColTotal before any page is
                    ' built.
                    Select Case srtSheetMotoNo
                        Case 1
                        Case 2, 3, 4, 5, 6
                            objRange = cBookExcel.Worksheets(intFlgClearFirstShet + 1)
                    End Select

                    ' Comments.Count is checked first because SpecialCells raises an error when no
                    ' matching cell exists. -4144 is the Excel constant that selects cells
                    ' carrying comments.
                    If objRange.Comments.Count Then
                        For Each objCell In objRange.Range("A1").SpecialCells(-4144)
                            If objCell.MergeCells = True Then

                                ' For a merged cell, only the top-left cell is processed, so a
                                ' merged block is handled once. Its address is a prefix of the
                                ' merge area's address, e.g. $B$2 within $B$2:$D$3.
                                If Microsoft.VisualBasic.Left(objCell.MergeArea.Address, Len(objCell.Address)) = objCell.Address Then

                                    ' A failing check returns False before anything has been
                                    ' copied into the target workbook.
                                    If Not F100OutChk(Q000F, frm, objRange, objCell, lngColTotal, strException) Then
                                        F100Out = False
                                        Exit Function
                                    End If
                                End If
                            Else

                                If Not F100OutChk(Q000F, frm, objRange, objCell, lngColTotal, strException) Then
                                    F100Out = False
                                    Exit Function
                                End If
                            End If

                            ' The pre-scan ends at the first cell that yields a positive
                            ' lngColTotal, so later comment cells cannot overwrite that value.
                            If lngColTotal > 0 Then Exit For
                            If My.Settings.Q000F_CyuShi Then Exit For
                        Next objCell
                    End If
                End If

                '当月分のデータがある時
                If srtSheetMotoNo > 0 And My.Settings.Q000F_CyuShi = False Then

                    '出力シート関連の初期化
                    intFlgSame = 1
                    intPositionStartRow = 1    '貼り付ける開始行
                    srtUseSheet = 1 '貼り付けのシートNo

                    '最初のシートにコピー
                    s = cBookExcel.Worksheets(srtUseSheet)
                    ' The first page is copied from template 1 whatever the boundary is.
                    s.Copy(tBookExcel.Worksheets(srtSheetSakiNoNext))

                    objRange = tBookExcel.Worksheets(srtSheetSakiNoNext)
                    ' Gridlines and headings are set once on the target window, not for each
                    ' copied sheet.
                    tBookExcel.Windows(1).DisplayGridlines = True
                    tBookExcel.Windows(1).DisplayHeadings = True

                    '印刷設定
                    Call ModuB.Page_Set(byt010, objRange)
                    ' intTitleRowCheck tells F100OutSub which pass is running: 0 for the
                    ' comment-cell pass, 1 for the replay of dt.
                    intTitleRowCheck = 0

                    'IIDによる書き分け表記
                    If objRange.Comments.Count Then
                        For Each objCell In objRange.Range("A1").SpecialCells(-4144)
                            ' srtCopySheetCount is reset to 0 before each comment cell is passed
                            ' on.
                            srtCopySheetCount = 0 'コピーして貼り付けたシートの枚数

                            ' Merged cells are filtered the same way as in the pre-scan, so a
                            ' merged block reaches F100OutSub once.
                            If objCell.MergeCells = True Then 'セル結合ありの時
                                If Microsoft.VisualBasic.Left(objCell.MergeArea.Address, Len(objCell.Address)) = objCell.Address Then
                                    '出力
                                    If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                      srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                      srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                      srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                      datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                      intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                        ' A failure returns False at once, and the sheets already
                                        ' copied stay in the target workbook.
                                        F100Out = False
                                        Exit Function
                                    End If
                                End If
                            Else
                                '出力
                                If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                  srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                  srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                  srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                  datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                  intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                    F100Out = False
                                    Exit Function
                                End If
                            End If

                            ' Q000F_CyuShi is checked after every cell, so a stop raised during
                            ' F100OutSub ends the pass at once.
                            If My.Settings.Q000F_CyuShi Then Exit For
                        Next objCell
                    End If

                    'IIDの書き分けなし
                    If My.Settings.Q000F_CyuShi = False Then
                        ' In the second pass, each stored triple becomes a cell on the current
                        ' copy through Cells(row, column). Positions collected earlier are applied
                        ' again to this page.
                        intTitleRowCheck = 1
                        '出力
                        For Each objRow As DataRowView In dt.DefaultView
                            strIID = objRow.Row("lngIID").ToString
                            lngCol = CType(objRow.Row("lngCol"), Integer)
                            lngRow = CType(objRow.Row("lngRow"), Integer)
                            objCell = objRange.Cells(lngRow, lngCol)

                            If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                              srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                              srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                              srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                              datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                              intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                F100Out = False
                                Exit Function
                            End If

                            ' The replay pass also stops after the cell during which Q000F_CyuShi
                            ' turned True.
                            If My.Settings.Q000F_CyuShi Then Exit For
                        Next
                    End If

                    'セット前処理
                    srtRow = srtRow + 1
                    ' Finishing a page advances srtRow and intFlgSyu by one. PrintPage counts
                    ' pages only when PrintMode is 2.
                    intFlgSyu = intFlgSyu + 1
                    If My.Settings.PrintMode = 2 Then My.Settings.PrintPage = My.Settings.PrintPage + 1

                    '次の見出し位置を設定
                    srtSheetSakiNoNext = srtSheetSakiNoNext + 1
                    ' Pages after the first start pasting at row 2 instead of row 1.
                    intPositionStartRow = 2

                    ' This picks the template for continuation pages of the first stage. With no
                    ' boundary, 1 or 2 templates reuse template 1 and 3 or more use template 2.
                    ' With a boundary, 2 or 3 templates use template 1 and 4 or more use template
                    ' 2.
                    Select Case intFlgClearFirstShet
                        Case 0
                            Select Case srtSheetMotoNo
                                Case 1, 2
                                    srtUseSheet = 1
                                Case Is > 2
                                    srtUseSheet = 2
                            End Select
                        Case Else
                            Select Case srtSheetMotoNo
                                Case 1
                                Case 2, 3
                                    srtUseSheet = 1
                                Case Is > 3
                                    srtUseSheet = 2
                            End Select
                    End Select

                    ' The loop continues while F100OutSub leaves intFlgEnd at -1. The flag is
                    ' cleared before each copy, so the loop stops unless the callee raises it
                    ' again on this page.
                    Do While intFlgEnd = -1 And Not My.Settings.Q000F_CyuShi
                        intFlgEnd = 0
                        s = cBookExcel.Worksheets(srtUseSheet)
                        s.Copy(tBookExcel.Worksheets(srtSheetSakiNoNext))
                        objRange = tBookExcel.Worksheets(srtSheetSakiNoNext)

                        ' Each continuation copy gets the same page setup and the same two passes
                        ' as the first page.
                        Call ModuB.Page_Set(byt010, objRange)
                        intTitleRowCheck = 0
                        If objRange.Comments.Count Then
                            For Each objCell In objRange.Range("A1").SpecialCells(-4144)
                                srtCopySheetCount = 0
                                If objCell.MergeCells = True Then 'セル結合ありの時
                                    If Microsoft.VisualBasic.Left(objCell.MergeArea.Address, Len(objCell.Address)) = objCell.Address Then
                                        '出力
                                        If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                          srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                          srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                          srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                          datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                          intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                            F100Out = False
                                            Exit Function
                                        End If
                                    End If
                                Else
                                    '出力
                                    If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                      srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                      srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                      srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                      datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                      intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                        F100Out = False
                                        Exit Function
                                    End If
                                End If

                                If My.Settings.Q000F_CyuShi Then Exit For
                            Next objCell
                        End If

                        ' The replay uses the whole of dt, including triples stored on earlier
                        ' pages.
                        If My.Settings.Q000F_CyuShi = False Then
                            intTitleRowCheck = 1
                            '出力
                            For Each objRow As DataRowView In dt.DefaultView
                                strIID = objRow.Row("lngIID").ToString
                                lngCol = CType(objRow.Row("lngCol"), Integer)
                                lngRow = CType(objRow.Row("lngRow"), Integer)
                                objCell = objRange.Cells(lngRow, lngCol)

                                If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                  srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                  srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                  srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                  datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                  intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                    F100Out = False
                                    Exit Function
                                End If

                                If My.Settings.Q000F_CyuShi Then Exit For
                            Next objRow
                        End If

                        'セット前処理
                        srtRow = srtRow + 1
                        intFlgSyu = intFlgSyu + 1
                        If My.Settings.PrintMode = 2 Then My.Settings.PrintPage = My.Settings.PrintPage + 1

                        '次の見出し位置を設定
                        srtSheetSakiNoNext = srtSheetSakiNoNext + 1
                    Loop

                    '最終頁の時
                    If My.Settings.Q000F_CyuShi = False AndAlso (intFlgPage = 0 And intFlgClearFirstShet > 0) AndAlso srtUseSheet < srtSheetMotoNo Then
                        ' When a boundary exists and no final-page pass has been requested, a
                        ' current template below the last one forces one pass of the loop below on
                        ' the last template. Example: 4 templates, boundary 3, srtUseSheet 2 ->
                        ' intFlgPage -1 and srtUseSheet 4.
                        intFlgPage = -1
                        srtUseSheet = srtSheetMotoNo
                    End If

                    ' srtUseSheetCount counts finished stages. The sheet deletion further down
                    ' happens only while it is above 0.
                    srtUseSheetCount = srtUseSheetCount + 1
                    intFlgSame = 1

                    ' Each pass resets intFlgPage, so the loop repeats only when the page logic
                    ' below sets -1 again. Every pass restarts at row 1 with srtRow 0.
                    Do While intFlgPage = -1 And Not My.Settings.Q000F_CyuShi
                        intFlgPage = 0
                        intPositionStartRow = 1
                        srtRow = 0

                        ' With no boundary, stage 3 starts once the current template reaches the
                        ' last one. The copy then uses the last template for 1 to 3 templates and
                        ' template 3 for 4 templates.
                        If intFlgClearFirstShet = 0 Then

                            Select Case intFlgSame
                                Case 1, 2
                                    If srtUseSheet >= srtSheetMotoNo Then
                                        intFlgSame = 3
                                    End If

                                Case 3
                            End Select

                            Select Case srtSheetMotoNo
                                Case 1, 2, 3
                                    srtUseSheet = srtSheetMotoNo
                                Case 4
                                    srtUseSheet = 3
                            End Select
                        Else
                            ' With a boundary, reaching the last template sets stage 3 and uses
                            ' the last template, with 5 or 6 templates mapped to template 5.
                            ' Example: 6 templates, boundary 4, srtUseSheet 6 -> stage 3, template
                            ' 5.
                            Select Case intFlgSame
                                Case 1, 2
                                    If srtUseSheet >= srtSheetMotoNo Then
                                        intFlgSame = 3
                                        Select Case srtSheetMotoNo
                                            Case 1
                                            Case 2, 3, 4
                                                srtUseSheet = srtSheetMotoNo
                                            Case 5, 6
                                                srtUseSheet = 5
                                        End Select

                                    ElseIf intFlgClearFirstShet > 0 And srtUseSheet = intFlgClearFirstShet Then

                                        ' Standing exactly on the boundary sets stage 2. The
                                        ' boundary template is kept for 2 to 4 templates, and
                                        ' template 3 is used for 5 or 6.
                                        intFlgSame = 2
                                        Select Case srtSheetMotoNo
                                            Case 1
                                            Case 2, 3, 4
                                                srtUseSheet = intFlgClearFirstShet

                                            Case 5, 6
                                                srtUseSheet = 3
                                        End Select
                                    Else
                                        ' Any other position picks the same template as the
                                        ' boundary case but leaves intFlgSame unchanged.
                                        Select Case srtSheetMotoNo
                                            Case 1
                                            Case 2, 3, 4
                                                srtUseSheet = intFlgClearFirstShet
                                            Case 5, 6
                                                srtUseSheet = 3
                                        End Select
                                    End If

                                ' Stage 3 repeats the last-template choice made when that stage
                                ' was entered.
                                Case 3
                                    Select Case srtSheetMotoNo
                                        Case 1
                                        Case 2, 3, 4
                                            srtUseSheet = srtSheetMotoNo
                                        Case 5, 6
                                            srtUseSheet = 5
                                    End Select
                            End Select
                        End If

                        ' The chosen template is copied to the insertion index and then gets page
                        ' setup and the two passes, just like the first page.
                        s = cBookExcel.Worksheets(srtUseSheet)
                        s.Copy(tBookExcel.Worksheets(srtSheetSakiNoNext))
                        objRange = tBookExcel.Worksheets(srtSheetSakiNoNext)
                        Call ModuB.Page_Set(byt010, objRange)
                        intTitleRowCheck = 0

                        If objRange.Comments.Count Then
                            For Each objCell In objRange.Range("A1").SpecialCells(-4144)
                                srtCopySheetCount = 0

                                If objCell.MergeCells = True Then 'セル結合ありの時
                                    If Microsoft.VisualBasic.Left(objCell.MergeArea.Address, Len(objCell.Address)) = objCell.Address Then
                                        '出力
                                        If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                          srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                          srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                          srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                          datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                          intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                            F100Out = False
                                            Exit Function
                                        End If
                                    End If
                                Else

                                    '出力
                                    If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                      srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                      srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                      srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                      datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                      intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                        F100Out = False
                                        Exit Function
                                    End If
                                End If

                                If My.Settings.Q000F_CyuShi Then Exit For
                            Next objCell
                        End If

                        If My.Settings.Q000F_CyuShi = False Then
                            intTitleRowCheck = 1
                            '出力
                            For Each objRow As DataRowView In dt.DefaultView
                                strIID = objRow.Row("lngIID").ToString
                                lngCol = CType(objRow.Row("lngCol"), Integer)
                                lngRow = CType(objRow.Row("lngRow"), Integer)
                                objCell = objRange.Cells(lngRow, lngCol)

                                If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                  srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                  srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                  srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                  datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                  intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                    F100Out = False
                                    Exit Function
                                End If

                                If My.Settings.Q000F_CyuShi Then Exit For
                            Next objRow

                            '出力最後の頁以外でかつ２頁目以降縦の時
                            If My.Settings.Q000F_CyuShi = False Then
                                ' A page can be dropped only when it is not the final page, the
                                ' stage is below 3 and a boundary exists.
                                If intFlgPage = 0 And intFlgSame < 3 And intFlgClearFirstShet > 0 Then
                                    ' Example: lngMergeEndLine 30, lngCopyLineCount 10,
                                    ' lngColTotal 20 gives 30-1-10 = 19 <= 20, so the copy is
                                    ' deleted if srtUseSheetCount is above 0.
                                    If (lngMergeEndLine - 1 - lngCopyLineCount) <= lngColTotal And srtUseSheetCount > 0 Then

                                        ' Deleting the copy leaves srtSheetSakiNoNext unchanged,
                                        ' so the next copy takes the freed index. intFlgEnd is
                                        ' cleared so no continuation page follows the dropped one.
                                        objRange.Delete()
                                        srtUseSheetCount = srtUseSheetCount - 1
                                        intFlgEnd = 0

                                    Else

                                        ' For a kept page the counters advance, and srtRowNext
                                        ' advances only once the template index has reached the
                                        ' boundary.
                                        srtRow = srtRow + 1
                                        intFlgSyu = intFlgSyu + 1
                                        If srtUseSheet >= intFlgClearFirstShet Then srtRowNext = srtRowNext + 1
                                        If My.Settings.PrintMode = 2 Then My.Settings.PrintPage = My.Settings.PrintPage + 1
                                        srtSheetSakiNoNext = srtSheetSakiNoNext + 1
                                    End If

                                    ' Whether the page was kept or dropped, another final-page
                                    ' pass is requested on the last template if that template has
                                    ' not been used yet.
                                    If srtUseSheet < srtSheetMotoNo Then
                                        intFlgPage = -1
                                        srtUseSheet = srtSheetMotoNo
                                    End If
                                Else
                                    ' On the final page, or when the stage is 3 or there is no
                                    ' boundary, the counters and the insertion index advance as
                                    ' usual.
                                    srtRow = srtRow + 1
                                    intFlgSyu = intFlgSyu + 1
                                    If My.Settings.PrintMode = 2 Then My.Settings.PrintPage = My.Settings.PrintPage + 1
                                    srtSheetSakiNoNext = srtSheetSakiNoNext + 1
                                End If
                            End If
                        End If

                        ' This picks the continuation template inside a final-page pass. With no
                        ' boundary, 1 to 4 templates use the last template. With a boundary,
                        ' stages 1 and 2 use the boundary template for 2 to 4 templates and
                        ' template 4 for 5 or 6; stage 3 uses the last template.
                        If intFlgEnd = -1 Then
                            intPositionStartRow = 2

                            If intFlgClearFirstShet = 0 Then
                                Select Case srtSheetMotoNo
                                    Case 1, 2, 3, 4
                                        srtUseSheet = srtSheetMotoNo
                                End Select
                            Else
                                Select Case intFlgSame
                                    Case 1, 2
                                        Select Case srtSheetMotoNo
                                            Case 1
                                            Case 2, 3, 4
                                                srtUseSheet = intFlgClearFirstShet
                                            Case 5
                                                srtUseSheet = 4
                                            Case 6
                                                srtUseSheet = 4
                                        End Select
                                    Case 3
                                        Select Case srtSheetMotoNo
                                            Case 1
                                            Case 2, 3, 4
                                                srtUseSheet = srtSheetMotoNo
                                            Case 5
                                                srtUseSheet = 5
                                            Case 6
                                                srtUseSheet = 6
                                        End Select
                                End Select
                            End If

                            ' Continuation follows the same pattern as the first stage: clear the
                            ' flag, copy, run both passes, advance, and repeat while F100OutSub
                            ' sets intFlgEnd to -1.
                            Do While intFlgEnd = -1 And Not My.Settings.Q000F_CyuShi
                                intFlgEnd = 0
                                s = cBookExcel.Worksheets(srtUseSheet)
                                s.Copy(tBookExcel.Worksheets(srtSheetSakiNoNext))
                                objRange = tBookExcel.Worksheets(srtSheetSakiNoNext)

                                Call ModuB.Page_Set(byt010, objRange)
                                intTitleRowCheck = 0

                                If objRange.Comments.Count Then
                                    For Each objCell In objRange.Range("A1").SpecialCells(-4144)
                                        srtCopySheetCount = 0

                                        If objCell.MergeCells = True Then 'セル結合ありの時
                                            If Microsoft.VisualBasic.Left(objCell.MergeArea.Address, Len(objCell.Address)) = objCell.Address Then
                                                '出力
                                                If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                                  srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                                  srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                                  srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                                  datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                                  intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                                    F100Out = False
                                                    Exit Function
                                                End If
                                            End If
                                        Else
                                            '出力
                                            If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                              srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                              srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                              srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                              datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                              intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                                F100Out = False
                                                Exit Function
                                            End If
                                        End If

                                        If My.Settings.Q000F_CyuShi Then Exit For
                                    Next objCell
                                End If

                                If My.Settings.Q000F_CyuShi = False Then
                                    intTitleRowCheck = 1
                                    '出力
                                    For Each objRow As DataRowView In dt.DefaultView
                                        strIID = objRow.Row("lngIID").ToString
                                        lngCol = CType(objRow.Row("lngCol"), Integer)
                                        lngRow = CType(objRow.Row("lngRow"), Integer)
                                        objCell = objRange.Cells(lngRow, lngCol)

                                        If Not F100OutSub(Q000F, frm, objRange, objCell, dt, intMode, _
                                                          srtUseSheet, srtSheetMotoNo, srtUseSheetCount, intFlgPage, intFlgSame, _
                                                          srtRow, intFlgEnd, intPositionStartRow, intFlgSyu, intFlgClearFirstShet, _
                                                          srtCopySheetCount, intTitleRowCheck, lngCopyLineCount, _
                                                          datKouDataStart, datKouDataEnd, strIID, lngRowTotal, srtRowNext, _
                                                          intKouDataMo, intFlgDekeru, lngMergeEndLine, lngOutCount, strException) Then

                                            F100Out = False
                                            Exit Function
                                        End If

                                        If My.Settings.Q000F_CyuShi Then Exit For
                                    Next objRow
                                End If

                                ' Each continuation page moves the insertion index on, so the next
                                ' copy lands after this one.
                                srtRow = srtRow + 1
                                intFlgSyu = intFlgSyu + 1
                                If My.Settings.PrintMode = 2 Then My.Settings.PrintPage = My.Settings.PrintPage + 1
                                srtSheetSakiNoNext = srtSheetSakiNoNext + 1
                            Loop
                        End If

                        ' srtUseSheetCount is incremented once per final-page pass, including a
                        ' pass whose copy was deleted and the count decremented.
                        srtUseSheetCount = srtUseSheetCount + 1
                    Loop
                End If

                ' PrintTitle advances whenever the output branch finishes, even after Q000F_CyuShi
                ' stopped it partway.
                My.Settings.PrintTitle = My.Settings.PrintTitle + 1
            Catch ex As Exception
                ' Any exception raised by the late-bound Excel calls lands here. It is logged, its
                ' message is copied to strException, and False is returned; the empty Finally adds
                ' nothing.
                Call g2.GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                F100Out = False
                Exit Function
            Finally

            End Try

        Else
            ' Preview writes no sheets. Q000F_CyuShi is set True and the function still returns
            ' True.
            My.Settings.Q000F_CyuShi = True
        End If

        ' True also covers a run stopped through Q000F_CyuShi, so the return value alone does not
        ' tell a complete run from a stopped one.
        F100Out = True

    End Function

End Module
