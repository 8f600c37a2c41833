' Renumbers a tree of records and rolls up their amounts by recursing over rows of t_0100, whose
' int002 points to the parent row. For each child row, its t_0101 item and its rows in t_0102 to
' t_0104 are moved to a fresh negative id taken from the shared counter lngNID. The function then
' calls itself for that row's children and writes their summed mon012 back onto the item. Totals,
' the labor flag and the "has details" flag travel upward through the ByRef arguments mon012,
' sngKou and blnMei. Each failure is logged with its own code and makes the call return False.
Imports g2.ADODB_Processing
Imports g2.GlobB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module F100B

	''' <summary>
	''' tin000 = intTool + 20, lngUID and bytKub scope every query. lng002 is the old id whose
	''' children are listed, and lngPID is the parent's new id, so its item sits at int001 =
	''' -lngPID. lngNID is the next free id and is advanced for every child across the whole
	''' recursion.
	''' </summary>
	Public Function F100SyuSub( _
		ByRef frm As Object, _
		ByRef intTool As Short, _
		ByRef bytKub As Byte, _
		ByRef lngUID As Integer, _
		ByRef lng002 As Integer, _
		ByRef lngPID As Integer, _
		ByRef lngNID As Integer, _
		ByRef mon012 As Decimal, _
		ByRef sngKou As Single, _
		ByRef blnMei As Boolean _
	) As Boolean
		' rs is the wrapper whose Open, Update and MoveFirst report success as Boolean and whose
		' Exception holds the failure text.
		Dim rs As New Recordset
		Dim r As Short
		Dim i As Short
		Dim j As Integer
		Dim lngCID As Integer
		Dim mon013 As Decimal
		Dim sngRea013 As Single
		Dim strSQL As String
		' There is one slot per nesting depth: 0 for the child list, 1 for an item and 2 for the
		' sub tables. Each call has its own array, so the recursive call leaves the caller's open
		' cursor alone.
		Dim adoR(2) As ADODB.Recordset
		Dim blnAdd As Boolean
		Dim sngRea010 As Single
		Dim strCommand As String

		strCommand = frm.Name

		' The text chosen here becomes the prefix of the progress bar message shown for each item.
		If (strCommand = "E000F" Or strCommand = "P100F") Then
			strCommand = "計算集計"
		Else
			strCommand = frm.frmE900.Command_Renamed(8).Text
		End If

		'Items
		strSQL = SQL_SELECT_FROM("t_0101") & _
		" WHERE " & _
		"tin000 = " & CStr(intTool + 20) & " AND " & _
		"int000 = " & lngUID & " AND " & _
		"tin001 = " & bytKub & " AND " & _
		"int001 = " & CStr(lngPID * -1)
		' Reads the parent's item. sngRea010 stays 0 when there is no row or the value is null,
		' and a value of -1 makes every child item lose its rea010 below.
		If rs.Open(My.Settings.ADODB_ConnectionClass, adoR(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
			With adoR(0)
				Try
					If Not .BOF And Not .EOF Then
						'労賃数量があれば取り出し
						If Not IsDBNull(.Fields("rea010").Value) Then
							sngRea010 = .Fields("rea010").Value
						End If
					End If
				Catch ex As Exception
					Call Log(1, ex.Message, EventLogEntryType.Error)
					Return False
				Finally
					rs.Close(adoR(0))
				End Try
			End With
		Else
			Call Log(2, rs.Exception, EventLogEntryType.Warning)
			Return False
		End If


		' blnMei tells the caller whether at least one child had an item, and the caller receives
		' it as blnAdd.
		blnMei = False
		strSQL = SQL_SELECT_FROM("t_0100") & _
		" WHERE " & _
		"tin000 = " & CStr(intTool + 20) & " AND " & _
		"int000 = " & lngUID & " AND " & _
		"int002 = " & lng002 & _
		" ORDER BY int003"
		' A dynamic, optimistic cursor is used because rows are edited in place. Ids are handed
		' out in int003 order and depth first: with lngNID = 5 and children A and B, A gets 5, A's
		' two children get 6 and 7, and B gets 8.
		If rs.Open(My.Settings.ADODB_ConnectionClass, adoR(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
			With adoR(0)
				Try
					If rs.MoveFirst(adoR(0)) Then
						Do Until .BOF Or .EOF
							' j keeps the old id, because the item, the sub rows and the
							' grandchildren still carry it and are found by it.
							j = .Fields("int001").Value

							'UID更新
							If bytKub = 2 Then
								' Only bytKub 2 renumbers t_0100 itself. The parent pointer is
								' left as it is for the top groups 10, 20 and 30.
								.Fields("int001").Value = lngNID * -1
								'要素 - 大項目/中項目/小項目
								If Not lng002 = 10 And _
								Not lng002 = 20 And _
								Not lng002 = 30 Then
									.Fields("int002").Value = lngPID * -1
								End If

								If Not rs.Update(adoR(0)) Then
									Call Log(3, rs.Exception, EventLogEntryType.Warning)
									rs.CancelUpdate(adoR(0))
									Return False
								End If
							End If

							'ITEM更新
							r = 0

							strSQL = SQL_SELECT_FROM("t_0101") & _
							" WHERE " & _
							"tin000 = " & CStr(intTool + 20) & " AND " & _
							"int000 = " & lngUID & " AND " & _
							"tin001 = " & bytKub & " AND " & _
							"int001 = " & j
							If rs.Open(My.Settings.ADODB_ConnectionClass, adoR(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
								With adoR(1)
									Try
										If Not .BOF And Not .EOF Then
											ModuB.PBar(2, 0, strCommand & " " & _
											adoR(1).Fields("vch010").Value & " " & _
											adoR(1).Fields("vch011").Value & " " & _
											adoR(1).Fields("vch012").Value & " 実行中 ")

											' Negative ids keep renumbered rows apart from
											' positive ones not yet processed. They also match the
											' -lngPID lookup that the child call makes at its
											' start.
											.Fields("int001").Value = lngNID * -1
											'労賃数量
											If lng002 = 20 Or _
											lng002 = 30 Or _
											sngRea010 = -1 Then
												' The labor quantity is cleared under groups 20 and
												' 30, or when the parent item carries -1.
												.Fields("rea010").Value = System.DBNull.Value
											End If

											If rs.Update(adoR(1)) Then
											Else
												Call Log(4, rs.Exception, EventLogEntryType.Warning)
												rs.CancelUpdate(adoR(1))
												Return False
											End If

											' i is formatted as "0102" to "0104", so the same
											' renumbering applies to three tables.
											For i = 102 To 104
												strSQL = SQL_SELECT_FROM("t_" & VB6.Format(i, "0000")) & _
												" WHERE " & _
												"tin000 = " & CStr(intTool + 20) & " AND " & _
												"int000 = " & lngUID & " AND " & _
												"tin001 = " & bytKub & " AND " & _
												"int002 = " & j
												If rs.Open(My.Settings.ADODB_ConnectionClass, adoR(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
													With adoR(2)
														Try
															If rs.MoveFirst(adoR(2)) Then
																Do Until .EOF
																	.Fields("int002").Value = lngNID * -1

																	If rs.Update(adoR(2)) Then
																	Else
																		Call Log(5, rs.Exception, EventLogEntryType.Warning)
																		rs.CancelUpdate(adoR(2))
																		Return False
																	End If
																	.MoveNext()
																Loop
															End If
														Catch ex As Exception

															Call Log(6, ex.Message, EventLogEntryType.Error)
															Return False

														Finally
															rs.Close(adoR(2))
														End Try
													End With
												Else
													Call Log(7, rs.Exception, EventLogEntryType.Warning)
													Return False
												End If
											Next i
										Else
											r = -1
										End If
									Catch ex As Exception

										Call Log(8, ex.Message, EventLogEntryType.Error)
										Return False

									Finally
										rs.Close(adoR(1))
									End Try
								End With
							Else
								Call Log(9, rs.Exception, EventLogEntryType.Warning)
								Return False
							End If

							'集計作成
							lngCID = lngNID
							lngNID = lngNID + 1
							mon013 = 0
							sngRea013 = 0

							'大項目
							If F100SyuSub(frm, intTool, bytKub, lngUID, j, lngCID, lngNID, mon013, sngRea013, blnAdd) Then
								If blnAdd Then
									'明細がある

									strSQL = SQL_SELECT_FROM("t_0101") & _
									" WHERE " & _
									"tin000 = " & CStr(intTool + 20) & " AND " & _
									"int000 = " & lngUID & " AND " & _
									"tin001 = " & bytKub & " AND " & _
									"int001 = " & CStr(lngCID * -1)
									If rs.Open(My.Settings.ADODB_ConnectionClass, adoR(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
										With adoR(1)
											Try
												If Not .BOF And Not .EOF Then
													' A labor item below forces this item's sin010 on
													' and reports -1 upward. Without one, an item
													' already flagged still reports -1.
													If sngRea013 = -1 Then
														sngKou = -1	'この大項目以下に工賃項目が含まれている
														.Fields("sin010").Value = 1
													Else
														If .Fields("sin010").Value <> False Then
															sngKou = -1
														End If
													End If

													'数量
													If IsDBNull(.Fields("mon010").Value) Then
														.Fields("mon011").Value = 0
													Else
														If .Fields("mon010").Value = 0 Then
															.Fields("mon011").Value = 0
														Else
															.Fields("mon011").Value = mon013 / .Fields("mon010").Value
														End If
													End If
													.Fields("mon012").Value = mon013

													If rs.Update(adoR(1)) Then
													Else
														Call Log(10, rs.Exception, EventLogEntryType.Warning)
														rs.CancelUpdate(adoR(1))
														Return False
													End If

													'総合計計算
													If Not IsDBNull(.Fields("mon012").Value) Then
														mon012 = mon012 + .Fields("mon012").Value
													End If
												End If
											Catch ex As Exception

												Call Log(11, ex.Message, EventLogEntryType.Error)
												Return False

											Finally
												rs.Close(adoR(1))
											End Try
										End With
									Else
										Call Log(12, rs.Exception, EventLogEntryType.Warning)
										Return False
									End If
								Else
									'明細がない

									'空の大項目を工賃に
									strSQL = SQL_SELECT_FROM("t_0101") & _
									" WHERE " & _
									"tin000 = " & CStr(intTool + 20) & " AND " & _
									"int000 = " & lngUID & " AND " & _
									"tin001 = " & bytKub & " AND " & _
									"int001 = " & CStr(lngCID * -1)
									If rs.Open(My.Settings.ADODB_ConnectionClass, adoR(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
										With adoR(1)
											Try
												If Not .BOF And Not .EOF Then
													If .Fields("sin010").Value <> False Then
														sngKou = -1	'この大項目以下に工賃項目が含まれている
													Else
														.Fields("sin010").Value = True
														If rs.Update(adoR(1)) Then
														Else
															Call Log(13, rs.Exception, EventLogEntryType.Warning)
															rs.CancelUpdate(adoR(1))
															Return False
														End If
													End If

													'総合計計算
													If Not IsDBNull(.Fields("mon012").Value) Then
														mon012 = mon012 + .Fields("mon012").Value
													End If
												End If
											Catch ex As Exception

												Call Log(14, ex.Message, EventLogEntryType.Error)
												Return False

											Finally
												rs.Close(adoR(1))
											End Try
										End With
									Else
										Call Log(15, rs.Exception, EventLogEntryType.Warning)
										Return False
									End If
								End If
							End If

							' This runs even if the recursion failed, so blnMei reflects only
							' whether this child's item existed.
							If r = 0 Then
								blnMei = True
							End If

							.MoveNext()
						Loop
					End If
				Catch ex As Exception

					Call Log(16, ex.Message, EventLogEntryType.Error)
					Return False

				Finally
					rs.Close(adoR(0))
				End Try
			End With
		Else
			Call Log(17, rs.Exception, EventLogEntryType.Warning)
			Return False
		End If

		' This runs only for the top groups, after all descendants have been summed. It clears
		' sin010 on every item of this tool, user and kind, then writes the grand total into the
		' group's own item.
		If lng002 = 10 Or _
		lng002 = 20 Or _
		lng002 = 30 Then
			'起工式,仮設工事,仮設工事概成工賃のクリア

			strSQL = "SELECT sin010 FROM t_0101 WHERE " & _
			"tin000 = " & CStr(intTool + 20) & " AND " & _
			"int000 = " & lngUID & " AND " & _
			"tin001 = " & bytKub & " AND " & _
			"sin010 = 1"
			If rs.Open(My.Settings.ADODB_ConnectionClass, adoR(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
				With adoR(1)
					Try
						If rs.MoveFirst(adoR(1)) Then
							Do Until .EOF
								.Fields("sin010").Value = False

								If rs.Update(adoR(1)) Then
								Else
									Call Log(18, rs.Exception, EventLogEntryType.Warning)
									rs.CancelUpdate(adoR(1))
									Return False
								End If
								.MoveNext()
							Loop
						End If
					Catch ex As Exception

						Call Log(19, ex.Message, EventLogEntryType.Error)
						Return False

					Finally
						rs.Close(adoR(1))
					End Try
				End With
			Else
				Call Log(20, rs.Exception, EventLogEntryType.Warning)
				Return False
			End If

			j = lng002

			' The group's item keeps its positive id equal to lng002, unlike the renumbered
			' descendants.
			strSQL = SQL_SELECT_FROM("t_0101") & _
			" WHERE " & _
			"tin000 = " & CStr(intTool + 20) & " AND " & _
			"int000 = " & lngUID & " AND " & _
			"tin001 = " & bytKub & " AND " & _
			"int001 = " & j
			If rs.Open(My.Settings.ADODB_ConnectionClass, adoR(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
				With adoR(1)
					Try
						If Not .BOF And Not .EOF Then
							'数量
							If IsDBNull(.Fields("mon010").Value) Then
								.Fields("mon011").Value = 0
							Else
								If .Fields("mon010").Value = 0 Then
									.Fields("mon011").Value = 0
								Else
									' This uses the same per-unit rule as above, applied to the
									' accumulated grand total.
									.Fields("mon011").Value = mon012 / .Fields("mon010").Value
								End If
							End If
							.Fields("mon012").Value = mon012

							If rs.Update(adoR(1)) Then
							Else
								Call Log(21, rs.Exception, EventLogEntryType.Warning)
								rs.CancelUpdate(adoR(1))
								Return False
							End If
						End If
					Catch ex As Exception

						Call Log(22, ex.Message, EventLogEntryType.Error)
						Return False

					Finally
						rs.Close(adoR(1))
					End Try
				End With
			Else
				Call Log(23, rs.Exception, EventLogEntryType.Warning)
				Return False
			End If
		End If

		' Reaching this line means every open and update in this call succeeded, though a failed
		' recursive call may have been passed over above.
		Return True

	End Function

End Module
