' Builds report pages in the target workbook tBookExcel by copying template sheets of cBookExcel
' one at a time, filling each copy and then keeping or deleting it. Three in-memory tables built
' up front are handed to the helpers on every call: AfterTable queues cells for a second pass over
' a page, AutoTable and TempTable go to E400OutSub and E400OutLst, and AutoTable also goes to
' E400OutUpd after each kept page. When the last source sheet's name starts with "+", that sheet
' is first scanned with E400OutChk, and the sheet before it (intBCntB) gets repeat and deletion
' handling. An outer loop produces one first page per pass and an inner loop adds continuation
' pages, both steered by intEndCode, intEndCodeB, intCntA and the other counters the helpers
' receive. Both loops re-check My.Settings.Q000F_CyuShi after each cell and page and stop once it
' is True.
Option Strict Off
Option Explicit On
Partial Module E400B
	
	''' <summary>
	''' Returns True when the loops finish or are cancelled. Returns False when any helper returns
	''' False or an exception is caught, with the message in strException in the exception case.
	''' </summary>
	Public Function E400Out(ByRef Q000F As g2.Q000F,ByRef frm As Object,ByRef cBookExcel As Object,ByRef tBookExcel As Object,ByRef intMode As Short,ByRef byt010 As Byte,ByRef strException As String) As Boolean
		
		Dim wSheetTmp As Object
		Dim wSheetSrc As Object
		Dim wSpCells As Object
		Dim wCell As Object
		' Starts as Nothing because wCell is passed to E400OutLst even when no comment cell or
		' queued row has set it; otherwise it holds the last cell visited.
		wCell = Nothing
		
		' AfterTable is keyed on all three columns, so a given ID, column and row combination can
		' be stored only once per page.
		Dim dtsAfter As New DataSet
		Dim dttAfter As DataTable = dtsAfter.Tables.Add("AfterTable")
		Dim dtcAfter(2) As DataColumn
		
		dttAfter.Columns.Add("lngIID", Type.GetType("System.Int32"))
		dttAfter.Columns.Add("lngCol", Type.GetType("System.Int32"))
		dttAfter.Columns.Add("lngRow", Type.GetType("System.Int32"))
		Dim pCnt5 As Integer
		For pCnt5 = 0 To 2
			dtcAfter(pCnt5) = dttAfter.Columns(pCnt5)
		Next 
		dttAfter.PrimaryKey = dtcAfter
		
		Dim dtsAuto As New DataSet
		Dim dttAuto As DataTable = dtsAuto.Tables.Add("AutoTable")
		Dim dtcAuto(6) As DataColumn
		
		dttAuto.Columns.Add("lngMID", Type.GetType("System.Int32"))
		dttAuto.Columns.Add("bytKub", Type.GetType("System.Byte"))
		dttAuto.Columns.Add("lngTbl", Type.GetType("System.Int32"))
		dttAuto.Columns.Add("lngRec", Type.GetType("System.Int32"))
		dttAuto.Columns.Add("lngFie", Type.GetType("System.Int32"))
		dttAuto.Columns.Add("strTx0", Type.GetType("System.String"))
		dttAuto.Columns.Add("strTx1", Type.GetType("System.String"))
		dttAuto.Columns.Add("lngDat", Type.GetType("System.Object"))
		
		Dim pCnt7 As Integer
		For pCnt7 = 0 To 6
			dtcAuto(pCnt7) = dttAuto.Columns(pCnt7)
		Next 
		' The key covers the first seven columns and leaves lngDat out, so two rows that differ
		' only in lngDat count as duplicates and the second is rejected.
		dttAuto.PrimaryKey = dtcAuto
		
		Dim dtsTemp As New DataSet
		Dim dttTemp As DataTable = dtsTemp.Tables.Add("TempTable")
		Dim dtcTemp(5) As DataColumn
		
		dttTemp.Columns.Add("lngMID", Type.GetType("System.Int32"))
		dttTemp.Columns.Add("bytKub", Type.GetType("System.Byte"))
		dttTemp.Columns.Add("lngTbl", Type.GetType("System.Int32"))
		dttTemp.Columns.Add("lngRec", Type.GetType("System.Int32"))
		dttTemp.Columns.Add("lngFie", Type.GetType("System.Int32"))
		dttTemp.Columns.Add("strTxt", Type.GetType("System.String"))
		dttTemp.Columns.Add("lngDat", Type.GetType("System.Object"))
		
		Dim pCnt9 As Integer
		For pCnt9 = 0 To 5
			dtcTemp(pCnt9) = dttTemp.Columns(pCnt9)
		Next 
		' As with AutoTable, lngDat is excluded from the six-column key.
		dttTemp.PrimaryKey = dtcTemp
		
		Dim strIID As String
		strIID = ""
		Dim wErrNo As Integer
		
		'EPower400
		Dim intTCntA As Short
		Dim intBCntA As Short
		Dim intBCntB As Short
		Dim intBCnt As Short
		Dim intMCnt As Integer
		Dim intEndCode As Short
		Dim intEndCodeB As Short
		Dim intMsg As Integer
		Dim intPCnt As Integer
		Dim intPCntA As Short
		Dim intCCntA As Short
		Dim intCntA As Short
		Dim intCntB As Short
		Dim intGCntA As Short
		Dim intGCntB As Short
		Dim intNCntA As Integer
		Dim intNCntB As Integer
		Dim intStart As Short
		Dim lngCol As Integer
		Dim lngRow As Integer
		
		Try
			
			' Each page copy is inserted before sheet intTCntA of the target, so all pages land in
			' front of the target's existing last sheet.
			intTCntA = tBookExcel.Worksheets.Count
			intBCntA = cBookExcel.Worksheets.Count
			
			'罫線出力（[残]除く）
			If (intBCntA > 1) Then
                ' Example: with source sheets A, B and +C, intBCntA = 3 and intBCntB = 2. With a
                ' single sheet or no "+" prefix, intBCntB stays 0 and every "+" branch below is
                ' skipped.
                If (Left(cBookExcel.Worksheets(intBCntA).Name, 1) = "+") Then
                    intBCntB = intBCntA - 1
                End If
            End If
			
			If (0 < intBCntB And intBCntB < intBCntA) Then
				' intBCntB + 1 is the "+" sheet itself, scanned here in the source workbook before
				' any page is produced.
				wSheetTmp = cBookExcel.Worksheets(intBCntB + 1)
				
				If wSheetTmp.Comments.Count Then
					'罫線をきれいに引く
					For	Each wSpCells In wSheetTmp.Range("A1").SpecialCells(-4144)
						If (wSpCells.MergeCells = True) Then
                            ' Only the top-left cell of a merged range is processed. Example: for
                            ' merge area "$B$2:$D$3", cell "$B$2" matches the first four
                            ' characters, while "$C$2" does not and is skipped.
                            If (Left(wSpCells.MergeArea.Address(), Len(wSpCells.Address())) = wSpCells.Address()) Then
                                If (E400OutChk(Q000F, frm, wSheetTmp, wSpCells, wErrNo, strException) = False) Then
                                    E400Out = False
                                    Exit Function
                                End If
                            End If
						Else
							If (E400OutChk(Q000F, frm, wSheetTmp, wSpCells, wErrNo, strException) = False) Then
								E400Out = False
								Exit Function
							End If
						End If
						' A positive wErrNo ends the scan early; the value is kept and later
						' compared with the page counters to decide whether a page is deleted.
						If (wErrNo > 0) Then
							Exit For
						End If
                        If My.Settings.Q000F_CyuShi Then
                            Exit For
                        End If
                    Next wSpCells
				End If
			End If
			
			If (intBCntA > 0 Or My.Settings.Q000F_CyuShi = False) Then
				intNCntA = 0
				intNCntB = 0
				intCntA = 1
				intEndCode = -1
				' Runs at least once unless cancelled, because intEndCode starts at -1.
				Do While intEndCode = -1 And My.Settings.Q000F_CyuShi = False
					'シートカウント
					Select Case intCntA
						' Picks the source sheet for this pass. Example with intBCntA = 3 and
						' intBCntB = 2: intBCnt goes 0→1, then 1→2, and then stays on 2 with
						' intCntA = 2 on later passes, because the intBCntB test is reached before
						' the intCntA = 2 test. Once intBCnt reaches intBCntA, case 3 keeps the
						' last sheet.
						Case 1, 2
							If (intBCnt >= intBCntA) Then
								intCntA = 3
								intBCnt = intBCntA
							ElseIf (intBCntB > 0 And intBCnt = intBCntB) Then
								intCntA = 2
							ElseIf (intCntA = 2) Then
								intCntA = 1
							Else
								intBCnt = intBCnt + 1
							End If
						Case 3
					End Select
					' Reset to 0 on each pass, so the outer loop repeats only when a helper or the
					' page-break branch below sets it back to -1.
					intEndCode = 0
					intCntB = 1
					intPCntA = 0
					
					'1ページめ
					wSheetSrc = cBookExcel.Worksheets(intBCnt)
					' Worksheet.Copy with one argument inserts before that sheet, so the new copy
					' takes index intTCntA. intTCntA advances only for kept pages, so a deleted
					' page's slot is reused by the next copy.
					wSheetSrc.Copy(tBookExcel.Worksheets(intTCntA))
					wSheetTmp = tBookExcel.Worksheets(intTCntA)
					tBookExcel.Windows(1).DisplayGridlines = True
					tBookExcel.Windows(1).DisplayHeadings = True
					ModuB.Page_Set(byt010, wSheetTmp)
					intCCntA = 0
					' The queue is per page. First-pass calls run with intCCntA = 0.
					dttAfter.Clear()
					
					'------------------------------------------------
					'データオブジェクト出力
					'------------------------------------------------
					If wSheetTmp.Comments.Count Then
						For Each wCell In wSheetTmp.Range("A1").SpecialCells(-4144)
							If (wCell.MergeCells = True) Then
								If (Left(wCell.MergeArea.Address(), Len(wCell.Address())) = wCell.Address()) Then
									If (E400OutSub(Q000F, frm, wSheetTmp, wCell, dttAfter, dttAuto, dttTemp, intMode, intBCnt, intBCntA, intStart, intPCntA, intEndCode, intEndCodeB, intCntA, intCntB, intCCntA, intMCnt, strIID, intNCntA, intNCntB, intMsg, intGCntA, intGCntB, intPCnt, strException) = False) Then
										Return False
									End If
								End If
							Else
								If (E400OutSub(Q000F, frm, wSheetTmp, wCell, dttAfter, dttAuto, dttTemp, intMode, intBCnt, intBCntA, intStart, intPCntA, intEndCode, intEndCodeB, intCntA, intCntB, intCCntA, intMCnt, strIID, intNCntA, intNCntB, intMsg, intGCntA, intGCntB, intPCnt, strException) = False) Then
									Return False
								End If
							End If
							If My.Settings.Q000F_CyuShi Then
								Exit For
							End If
						Next wCell
					End If
					
					If (My.Settings.Q000F_CyuShi = False) Then
						intCCntA = 1
						' Second pass: every cell queued in AfterTable during the first pass is
						' rebuilt from its row and column and sent through E400OutSub again with
						' intCCntA = 1 and its stored ID.
						For Each rsw As DataRowView In dttAfter.DefaultView
							strIID = rsw.Row("lngIID").ToString()
							lngCol = CInt(rsw.Row("lngCol"))
							lngRow = CInt(rsw.Row("lngRow"))
							wCell = wSheetTmp.Cells(lngRow, lngCol)
							If (E400OutSub(Q000F, frm, wSheetTmp, wCell, dttAfter, dttAuto, dttTemp, intMode, intBCnt, intBCntA, intStart, intPCntA, intEndCode, intEndCodeB, intCntA, intCntB, intCCntA, intMCnt, strIID, intNCntA, intNCntB, intMsg, intGCntA, intGCntB, intPCnt, strException) = False) Then
								Return False
							End If
							If My.Settings.Q000F_CyuShi Then
								Exit For
							End If
						Next
						
						If (My.Settings.Q000F_CyuShi = False) Then
							'============================================================
							'リストオブジェクト出力
							'============================================================
							If (E400OutLst(Q000F, frm, wSheetTmp, wCell, dttAuto, dttTemp, intStart, intEndCode, intCntA, wErrNo, strException) = False) Then
								Return False
							End If
							'改頁処理
							If (intEndCode = 0 And intCntA < 3 And intBCntB > 0) Then
								' Example: intPCnt = 5, intMCnt = 2 and wErrNo = 3 give 5 - 1 - 2
								' = 2 <= 3, so the page is deleted, provided at least one earlier
								' pass has run. The intStart decrement cancels the increment at
								' the end of this pass.
								If (intPCnt - 1 - intMCnt) <= wErrNo And intStart > 0 Then
									wSheetTmp.Delete()
									intStart = intStart - 1
								Else
									intPCntA = intPCntA + 1
									If (intBCnt >= intBCntB) Then
										intGCntA = intStart + 1
									End If
									
									If (My.Settings.PrintMode = 2) Then
										My.Settings.PrintPage = My.Settings.PrintPage + 1
									End If
									intTCntA = intTCntA + 1
									If (E400OutUpd(dttAuto, strException) = False) Then
										Return False
									End If
								End If
								' Setting intBCnt to intBCntB + 1 makes the next pass's Select
								' move to case 3, so one more page is built from the "+" sheet.
								If (intBCnt < intBCntA) Then
									intEndCode = -1
									intBCnt = intBCntB + 1
								End If
							Else
								intPCntA = intPCntA + 1
								If (My.Settings.PrintMode = 2) Then
									My.Settings.PrintPage = My.Settings.PrintPage + 1
								End If
								intTCntA = intTCntA + 1
								If (E400OutUpd(dttAuto, strException) = False) Then
									Return False
								End If
							End If
						End If
						'==============================================================
						'2ページ目移行
						'==============================================================
						intCntB = 2
						' intEndCodeB is 0 unless a helper set it to -1 while the first page was
						' built, so continuation pages appear only then. intCntB = 2 tells the
						' helpers they are past the first page.
						Do While intEndCodeB = -1 And My.Settings.Q000F_CyuShi = False
							'シートカウント
							Select Case intCntA
								Case 1, 2
									' Unlike the outer loop, this increments before testing.
									' Example with intBCntA = 3 and intBCntB = 2, starting from
									' sheet 1: the next page uses sheet 2 (intCntA = 2), the
									' following one sheet 3 (intCntA = 3).
									intBCnt = intBCnt + 1
									If (intBCnt >= intBCntA) Then
										intCntA = 3
										intBCnt = intBCntA
									ElseIf (intBCntB > 0 And intBCnt = intBCntB) Then 
										intCntA = 2
										intBCnt = intBCntB
									ElseIf (intCntA = 2) Then 
										intCntA = 1
									End If
								Case 3
							End Select
							
							' Each continuation page must set intEndCodeB back to -1 for another
							' one to follow.
							intEndCodeB = 0
							
							wSheetSrc = cBookExcel.Worksheets(intBCnt)
							wSheetSrc.Copy(tBookExcel.Worksheets(intTCntA))
							wSheetTmp = tBookExcel.Worksheets(intTCntA)
							' Gridline and heading display is set only for first pages;
							' continuation pages just get Page_Set.
							ModuB.Page_Set(byt010, wSheetTmp)
							intCCntA = 0
							dttAfter.Clear()
							
							'------------------------------------------------
							'データオブジェクト出力
							'------------------------------------------------
							If wSheetTmp.Comments.Count Then
								For Each wCell In wSheetTmp.Range("A1").SpecialCells(-4144)
									If (wCell.MergeCells = True) Then
										If (Left(wCell.MergeArea.Address(), Len(wCell.Address())) = wCell.Address()) Then
											If (E400OutSub(Q000F, frm, wSheetTmp, wCell, dttAfter, dttAuto, dttTemp, intMode, intBCnt, intBCntA, intStart, intPCntA, intEndCode, intEndCodeB, intCntA, intCntB, intCCntA, intMCnt, strIID, intNCntA, intNCntB, intMsg, intGCntA, intGCntB, intPCnt, strException) = False) Then
												Return False
											End If
										End If
									Else
										If (E400OutSub(Q000F, frm, wSheetTmp, wCell, dttAfter, dttAuto, dttTemp, intMode, intBCnt, intBCntA, intStart, intPCntA, intEndCode, intEndCodeB, intCntA, intCntB, intCCntA, intMCnt, strIID, intNCntA, intNCntB, intMsg, intGCntA, intGCntB, intPCnt, strException) = False) Then
											Return False
										End If
									End If
									If My.Settings.Q000F_CyuShi Then
										Exit For
									End If
								Next wCell
							End If
							
							If (My.Settings.Q000F_CyuShi = False) Then
								intCCntA = 1
								For Each rsw As DataRowView In dttAfter.DefaultView
									strIID = rsw.Row("lngIID").ToString()
									lngCol = CInt(rsw.Row("lngCol"))
									lngRow = CInt(rsw.Row("lngRow"))
									wCell = wSheetTmp.Cells(lngRow, lngCol)
									If (E400OutSub(Q000F, frm, wSheetTmp, wCell, dttAfter, dttAuto, dttTemp, intMode, intBCnt, intBCntA, intStart, intPCntA, intEndCode, intEndCodeB, intCntA, intCntB, intCCntA, intMCnt, strIID, intNCntA, intNCntB, intMsg, intGCntA, intGCntB, intPCnt, strException) = False) Then
										Return False
									End If
									If My.Settings.Q000F_CyuShi Then
										Exit For
									End If
								Next
								
								If (My.Settings.Q000F_CyuShi = False) Then
									'============================================================
									'リストオブジェクト出力
									'============================================================
									If (E400OutLst(Q000F, frm, wSheetTmp, wCell, dttAuto, dttTemp, intStart, intEndCode, intCntA, wErrNo, strException) = False) Then
										Return False
									End If
									If (intEndCode = 0 And intCntA = 1 And intBCntB > 0) Then
										intPCntA = intPCntA + 1
										
										If (My.Settings.PrintMode = 2) Then
											My.Settings.PrintPage = My.Settings.PrintPage + 1
										End If
										intTCntA = intTCntA + 1
										If (E400OutUpd(dttAuto, strException) = False) Then
											Return False
										End If
									ElseIf (intEndCode = 0 And intCntA = 2) Then
										' Unlike the first-page test, deletion here needs no
										' intStart > 0 and leaves intStart unchanged, while a kept
										' page advances intGCntA by one.
										If (intPCnt - 1 - intMCnt) <= wErrNo Then
											wSheetTmp.Delete()
										Else
											intPCntA = intPCntA + 1
											intGCntA = intGCntA + 1
											
											If (My.Settings.PrintMode = 2) Then
												My.Settings.PrintPage = My.Settings.PrintPage + 1
											End If
											intTCntA = intTCntA + 1
											If (E400OutUpd(dttAuto, strException) = False) Then
												Return False
											End If
										End If
									Else
										intPCntA = intPCntA + 1
										If (My.Settings.PrintMode = 2) Then
											My.Settings.PrintPage = My.Settings.PrintPage + 1
										End If
										intTCntA = intTCntA + 1
										If (E400OutUpd(dttAuto, strException) = False) Then
											Return False
										End If
									End If
								End If
							End If
						Loop
					End If
					' intStart counts outer passes and is handed to the helpers, and it feeds the
					' deletion test and intGCntA.
					intStart = intStart + 1
				Loop 
			End If
			
			' Reached on normal completion and on cancellation, but not on any False return.
			My.Settings.PrintTitle = My.Settings.PrintTitle + 1
		Catch ex As Exception
			' Any exception, including failures from Excel automation, is logged at error level
			' and ends the call with False.
			Call Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        End Try
		
		Return True
	End Function
End Module
