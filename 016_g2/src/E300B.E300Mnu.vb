' Routes a menu selection to edit actions on a grid form and its attached spreadsheet files. For
' menu group 1, the caller's selected tab decides the target: the open E310F form whose intTab
' matches it, or, for the spreadsheet codes with tab 0, the caller's own tab page. Row actions run
' a chain of Boolean calls (E300DelDat, M000Upd, E300Cop, E300Del, E300Pst, E300Ins) where each
' step needs the previous one to succeed. Once data has changed, both forms are flagged,
' Change_End is called, the data is saved again and the detail and spreadsheet views are reloaded.
' Menu group 3 is passed to menu_Events.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports System.Windows.Forms
Partial Module E300B
	''' <summary>
	''' mn2 to mn4 are only read for menu group 3, where all five codes are passed on unchanged; any
	''' other mn0 value does nothing.
	''' </summary>
	Public Sub E300Mnu(ByRef frm As Object, ByRef mn0 As Short, ByRef mn1 As Short, ByRef mn2 As Short, ByRef mn3 As Short, ByRef mn4 As Short)
		Dim myform As Object
		Dim o As Integer
		Dim ff_Path As String = ""
		Dim i As Short
		Dim tyusyu As GridColumn_Parameter
		' GridArray_Get fills this from the grid; its bytKub, lngTbl and lngRec identify the
		' record used by the delete and reload calls.
		tyusyu = New GridColumn_Parameter
		'選択メニューによって場合分け
		Select Case mn0
			Case 1
				' i is reused: first the tab index, then Panel1.Tag, and after a successful save
				' the FpSpread1.Tag value used for reloading.
				i = frm.TabControl1.SelectedIndex
				Select Case mn1
					Case 1, 2, 3, 8, 9
						' Forms are used late-bound; the Exit For stops the loop at the first
						' E310F form whose intTab equals the selected tab.
						For Each myform In My.Application.OpenForms
							If myform.Name = "E310F" Then
								If myform.intTab = i Then
									i = CInt(myform.Panel1.Tag)
									myform.Frm.GridArray_Get(i, 0, tyusyu)
									Select Case mn1
										Case 1
											' Case 1 runs in order: delete the record's work data
											' for the current Work_ID, save, copy row i, then
											' delete row i. A False at any step stops everything
											' after it.
											If E300DelDat(myform, My.Settings.Work_ID, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec) Then
												If M000Upd(myform) Then
													If E300Cop(myform, i) Then
														If E300Del(myform, i) Then
															myform.intChange = True
															frm.intChange = True
															Call Change_End(frm, myform.intTool, myform.lngUID, 0)
															If M000Upd(myform) Then
																i = CInt(myform.FpSpread1.Tag)
																Call E300Mei(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, 0)
																Call E300Ole(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, myform.FpSpread1.Sheets(0).ActiveRowIndex)
															End If
														End If
													End If
												End If
											End If
										' Case 2 ignores the result of E300Cop and sets no change
										' flags, because nothing in the grid is modified; it
										' reloads the views whenever the save succeeded.
										Case 2
											If E300DelDat(myform, My.Settings.Work_ID, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec) Then
												If M000Upd(myform) Then
													If E300Cop(myform, i) Then
													End If
													i = CInt(myform.FpSpread1.Tag)
													Call E300Mei(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, 0)
													Call E300Ole(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, myform.FpSpread1.Sheets(0).ActiveRowIndex)
												End If
											End If
										Case 3
											Select Case i Mod 2
												Case 0
													o = 0
												Case 1
											End Select

											' A successful paste at row i runs the same tail as
											' the other editing cases: flag both forms, call
											' Change_End, save, and reload with FpSpread1.Tag.
											If E300Pst(myform, i, o) Then
												myform.intChange = True
												frm.intChange = True
												Call Change_End(frm, myform.intTool, myform.lngUID, 0)
												If M000Upd(myform) Then
													i = CInt(myform.FpSpread1.Tag)
													Call E300Mei(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, 0)
													Call E300Ole(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, myform.FpSpread1.Sheets(0).ActiveRowIndex)
												End If
											End If
										Case 8
											' Insert and delete save first through M000Upd, so
											' pending edits are written before rows are added or
											' removed.
											If M000Upd(myform) Then
												If E300Ins(myform, i) Then
													myform.intChange = True
													frm.intChange = True
													Call Change_End(frm, myform.intTool, myform.lngUID, 0)
													If M000Upd(myform) Then
														i = CInt(myform.FpSpread1.Tag)
														Call E300Mei(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, 0)
														Call E300Ole(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, myform.FpSpread1.Sheets(0).ActiveRowIndex)
													End If
												End If
											End If

										Case 9
											If M000Upd(myform) Then
												If E300Del(myform, i) Then
													myform.intChange = True
													frm.intChange = True
													Call Change_End(frm, myform.intTool, myform.lngUID, 0)
													If M000Upd(myform) Then
														i = CInt(myform.FpSpread1.Tag)
														Call E300Mei(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, 0)
														Call E300Ole(myform, i, 20, tyusyu.bytKub, tyusyu.lngTbl, tyusyu.lngRec, myform.FpSpread1.Sheets(0).ActiveRowIndex)
													End If
												End If
											End If

									End Select
									Exit For
								End If
							End If
						Next
					Case 70
						Select Case i
							Case 0
								' The file name comes from intInd; for example, intInd 2 gives
								' "temp2.xls".
								ff_Path = "temp" & frm.intInd & ".xls"
								With CType(frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls("ole_label" & frm.intInd), System.Windows.Forms.Label)
									' The label's current visibility is passed to OLE_File, and
									' the label is hidden only when a file was attached.
									If OLE_File(frm, ff_Path, .Visible) Then
										.Visible = False
										If OLE_Edit(frm, frm.intInd) Then
										End If
									End If
								End With
							Case Else
								For Each myform In My.Application.OpenForms
									If myform.Name = "E310F" Then
										If myform.intTab = i Then
											' If OLE_Ind returns False, OLE_New is tried, but only
											' when the active row of sheet 0 is its last row (row
											' 4 of 5 rows, for example); on any other row nothing
											' happens.
											If myform.OLE_Ind(i, ff_Path, o) = True Then
												If OLE_File(myform, ff_Path, myform._Label_5.Visible) Then
													myform._Label_5.Visible = False
													If OLE_Edit_Hyo(myform, i, ff_Path, o) Then
														myform.intChange = True
														frm.intChange = True
														Call Change_End(frm, myform.intTool, myform.lngUID, 0)
													End If
												End If
											Else
												With CType(myform.FpSpread1, FpSpread)
													If .Sheets(0).ActiveRowIndex = .Sheets(0).RowCount - 1 Then
														If myform.OLE_New(i, ff_Path, o) = True Then
															If OLE_File(myform, ff_Path, myform._Label_5.Visible) Then
																myform._Label_5.Visible = False
																If OLE_Edit_Hyo(myform, i, ff_Path, o) Then
																	myform.intChange = True
																	frm.intChange = True
																	Call Change_End(frm, myform.intTool, myform.lngUID, 0)
																End If
															End If
														End If
													End If
												End With
											End If
											Exit For

										End If
									End If
								Next
						End Select
					' Code 71 edits without calling OLE_File, so it works on whatever ff_Path
					' OLE_Ind or OLE_New provides; for a new entry the label is hidden straight
					' away.
					Case 71
						Select Case i
							Case 0
								If OLE_Edit(frm, frm.intInd) Then
								End If
							Case Else
								For Each myform In My.Application.OpenForms
									If myform.Name = "E310F" Then
										If myform.intTab = i Then
											If myform.OLE_Ind(i, ff_Path, o) = True Then
												If OLE_Edit_Hyo(myform, i, ff_Path, o) Then
													myform.intChange = True
													frm.intChange = True
													Call Change_End(frm, myform.intTool, myform.lngUID, 0)
												End If
											Else
												With CType(myform.FpSpread1, FpSpread)
													If .Sheets(0).ActiveRowIndex = .Sheets(0).RowCount - 1 Then
														If myform.OLE_New(i, ff_Path, o) = True Then
															myform._Label_5.Visible = False
															If OLE_Edit_Hyo(myform, i, ff_Path, o) Then
																myform.intChange = True
																frm.intChange = True
																Call Change_End(frm, myform.intTool, myform.lngUID, 0)
															End If

														End If
													End If
												End With

											End If
											Exit For

										End If
									End If
								Next
						End Select
					' Codes 72 and 73 share one path and differ only in the Boolean passed to
					' OLE_File_FJ: True for 73, False for 72.
					Case 72, 73
						Select Case i
							Case 0
								ff_Path = "temp" & frm.intInd & ".xls"
								With CType(frm.TabControl2.TabPages(frm.TabControl2.SelectedIndex).Controls("ole_label" & frm.intInd), System.Windows.Forms.Label)
									If OLE_File_FJ(frm, (mn1 = 73), ff_Path, .Visible) Then
										.Visible = False
										If OLE_Edit(frm, frm.intInd) Then
										End If
									End If
								End With
							Case Else
								For Each myform In My.Application.OpenForms
									If myform.Name = "E310F" Then
										If myform.intTab = i Then
											If myform.OLE_Ind(i, ff_Path, o) = True Then
												If OLE_File_FJ(myform, (mn1 = 73), ff_Path, myform._Label_5.Visible) Then
													myform._Label_5.Visible = False
													If OLE_Edit_Hyo(myform, i, ff_Path, o) Then
														myform.intChange = True
														frm.intChange = True
														Call Change_End(frm, myform.intTool, myform.lngUID, 0)
													End If
												End If
											Else
												With CType(myform.FpSpread1, FpSpread)
													' This uses the same last-row rule as code 70: a new
													' entry is created only from the final row of sheet
													' 0.
													If .Sheets(0).ActiveRowIndex = .Sheets(0).RowCount - 1 Then
														If myform.OLE_New(i, ff_Path, o) = True Then
															If OLE_File_FJ(myform, (mn1 = 73), ff_Path, myform._Label_5.Visible) Then
																myform._Label_5.Visible = False
																If OLE_Edit_Hyo(myform, i, ff_Path, o) Then
																	myform.intChange = True
																	frm.intChange = True
																	Call Change_End(frm, myform.intTool, myform.lngUID, 0)
																End If
															End If
														End If
													End If
												End With

											End If
											Exit For

										End If
									End If
								Next
						End Select
				End Select
			Case 3
				menu_Events(mn0, mn1, mn2, mn3, mn4)
		End Select
	End Sub

End Module
