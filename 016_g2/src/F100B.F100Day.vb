' F100Day fills in day-count and scheduling fields on t_0102 rows for the current tool and user,
' using helper functions and rows in t_0101 and t_0104. It works on the three tin001 partitions 0,
' 1 and 2 in turn and makes four passes over each. Pass one stores each row's day span and resets
' the derived fields. Pass two seeds the rows that no t_0104 link names in int002 and hands on to
' F100DayErT. Pass three does the same for rows that no link names in int003 and hands on to
' F100DayLaT. Pass four computes two differences and a flag. On any failure it logs a distinct
' code and returns False at once.
Option Strict Off
Option Explicit On

Imports ADODB
Partial Module F100B
	
	''' <summary>
	''' frm is read late-bound and must expose intTool and lngUID. Returns True only if every pass
	''' for all three partitions finishes.
	''' </summary>
	Public Function F100Day(ByRef frm As Object) As Boolean
		
		' This one helper opens, moves, updates and closes all three recordsets, and its Exception
		' property is logged after a failed Open or Update.
		Dim objR As New ADODB_Processing.Recordset
		Dim dtPlaStart As Date
		Dim dtPlaEnd As Date
		Dim intPlaDay As Integer
		Dim intUID As Integer
		Dim sSQL As String
		Dim intSelfDay As Short
		Dim intTool As Short
		Dim intPlaSteNo As Integer
		Dim intTimNo As Integer
		Dim intStaCou As Integer
		Dim intEndCou As Integer
		Dim intErrDay As Integer
		Dim intLatDay As Integer
		' Slot 0 holds the t_0102 rows being updated. Slots 1 and 2 hold the read-only lookups
		' nested inside that loop.
		Dim objRs(2) As ADODB.Recordset
		
		' Every query below filters on tin000 = intTool + 20 and int000 = intUID.
		intTool = frm.intTool
		intUID = frm.lngUID
		
		'プログレスバー
		Call PBar(-1, 16, "ｸﾘﾃｨｶﾙﾊﾟｽ 算出中")
		Call PBar(4)
		
		' Each tin001 partition is computed on its own, and the passes inside depend on their
		' order. Pass four reads int021 to int024, which only passes two and three have set.
		For intSelfDay = 0 To 2
			
			' Pass one visits every row in the partition, whatever its t_0101 sin010 value.
			sSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & intUID & " AND tin001 = " & intSelfDay
			If objR.Open(My.Settings.ADODB_ConnectionClass, objRs(0), sSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
				Try
					If objR.MoveFirst(objRs(0)) Then
						Do Until objRs(0).BOF Or objRs(0).EOF
							
							dtPlaStart = objRs(0).Fields("dat010").Value
							dtPlaEnd = objRs(0).Fields("dat011").Value
							
							' int020 receives the day count that F100DayCou computes from the
							' row's dat010 and dat011 dates.
							intPlaDay = F100DayCou(frm, dtPlaStart, dtPlaEnd)
							
							objRs(0).Fields("int020").Value = intPlaDay
							' Resetting int021 to int027 to -1 and 0 means rows that later passes
							' skip keep no values from an earlier run.
							objRs(0).Fields("int021").Value = -1
							objRs(0).Fields("int022").Value = -1
							objRs(0).Fields("int023").Value = -1
							objRs(0).Fields("int024").Value = -1
							objRs(0).Fields("int025").Value = 0
							objRs(0).Fields("int026").Value = 0
							objRs(0).Fields("int027").Value = 0
							
							' A failed update is cancelled so the edit is not left pending, and
							' the whole calculation stops.
							If objR.Update(objRs(0)) = False Then
								Call Log(1, objR.Exception, EventLogEntryType.Warning)
								objR.CancelUpdate(objRs(0))
								F100Day = False
								Exit Function
							End If
							
							objRs(0).MoveNext()
						Loop 
					End If
				Catch ex As Exception
					Call Log(2, ex.Message, EventLogEntryType.Error)
					F100Day = False
					Exit Function
				Finally
					' Exit Function inside the Try still runs this Finally, so the recordset is
					' closed on every path.
					objR.Close(objRs(0))
				End Try
			Else
				Call Log(3, objR.Exception, EventLogEntryType.Warning)
				F100Day = False
				Exit Function
			End If
			
			Call PBar(4)
			
			' Pass two runs in int001 order and reopens slot 0, so it sees the int020 values that
			' pass one just saved.
			sSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & intUID & " AND tin001 = " & intSelfDay & " ORDER BY int001"
			If objR.Open(My.Settings.ADODB_ConnectionClass, objRs(0), sSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
				Try
					If objR.MoveFirst(objRs(0)) Then
						Do Until objRs(0).BOF Or objRs(0).EOF
							
							intPlaSteNo = objRs(0).Fields("int001").Value
							intTimNo = objRs(0).Fields("int002").Value
							
							sSQL = SQL_SELECT_FROM("t_0104") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & intUID & " AND tin001 = " & intSelfDay & " AND int002 = " & intPlaSteNo
							If objR.Open(My.Settings.ADODB_ConnectionClass, objRs(1), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
								Try
									' The then-branch is empty on purpose. Work happens only when
									' no t_0104 row has this step in int002.
									If Not objRs(1).BOF And Not objRs(1).EOF Then
									Else
										sSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & intUID & " AND tin001 = " & intSelfDay & " AND int001 = " & intTimNo
										If objR.Open(My.Settings.ADODB_ConnectionClass, objRs(2), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
											Try
												If objRs(2).BOF Or objRs(2).EOF Then
												Else
													' The row's t_0101 record is found by matching
													' int002 to int001. Without such a record, or when
													' sin010 is not True, the row keeps its pass-one
													' values.
													If objRs(2).Fields("sin010").Value = True Then
														
														intStaCou = 0
														
														intEndCou = objRs(0).Fields("int020").Value
														
														' A seeded row starts at 0 and ends at its own day
														' count. For example, int020 = 3 gives int021 = 0
														' and int022 = 3, and that end value is passed to
														' F100DayErT.
														objRs(0).Fields("int021").Value = intStaCou
														objRs(0).Fields("int022").Value = intEndCou
														
														If objR.Update(objRs(0)) = False Then
															Call Log(4, objR.Exception, EventLogEntryType.Warning)
															objR.CancelUpdate(objRs(0))
															F100Day = False
															Exit Function
														End If
														
														'先行、後行を集計する。
														If F100DayErT(frm, intTool, intUID, intSelfDay, intPlaSteNo, intEndCou) Then
														Else
															' If F100DayErT reports False, F100Day stops and
															' returns False.
															F100Day = False
															Exit Function
														End If
														
													End If
												End If
											Catch ex As Exception
												Call Log(5, ex.Message, EventLogEntryType.Error)
												F100Day = False
												Exit Function
											Finally
												objR.Close(objRs(2))
											End Try
										Else
											Call Log(6, objR.Exception, EventLogEntryType.Warning)
											F100Day = False
											Exit Function
										End If
									End If
								Catch ex As Exception
									Call Log(7, ex.Message, EventLogEntryType.Error)
									F100Day = False
									Exit Function
								Finally
									objR.Close(objRs(1))
								End Try
							Else
								Call Log(8, objR.Exception, EventLogEntryType.Warning)
								F100Day = False
								Exit Function
							End If
							
							objRs(0).MoveNext()
						Loop 
					End If
				Catch ex As Exception
					Call Log(9, ex.Message, EventLogEntryType.Error)
					F100Day = False
					Exit Function
				Finally
					objR.Close(objRs(0))
				End Try
			Else
				Call Log(10, objR.Exception, EventLogEntryType.Warning)
				F100Day = False
				Exit Function
			End If
			
			Call PBar(4)
			
			' Pass three mirrors pass two, but it tests t_0104 on int003, so it seeds the rows
			' that no link names in int003.
			sSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & intUID & " AND tin001 = " & intSelfDay & " ORDER BY int001"
			If objR.Open(My.Settings.ADODB_ConnectionClass, objRs(0), sSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
				Try
					If objR.MoveFirst(objRs(0)) Then
						Do Until objRs(0).BOF Or objRs(0).EOF
							
							intPlaSteNo = objRs(0).Fields("int001").Value
							intTimNo = objRs(0).Fields("int002").Value
							
							sSQL = SQL_SELECT_FROM("t_0104") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & intUID & " AND tin001 = " & intSelfDay & " AND int003 = " & intPlaSteNo
							If objR.Open(My.Settings.ADODB_ConnectionClass, objRs(1), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
								Try
									If Not objRs(1).BOF And Not objRs(1).EOF Then
									Else
										sSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & intUID & " AND tin001 = " & intSelfDay & " AND int001 = " & intTimNo
										If objR.Open(My.Settings.ADODB_ConnectionClass, objRs(2), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
											Try
												If objRs(2).BOF Or objRs(2).EOF Then
												Else
													If objRs(2).Fields("sin010").Value = True Then
														
														' int023 becomes int022 minus the day count and
														' int024 becomes int022. For example, int022 = 8 and
														' int020 = 3 give int023 = 5 and int024 = 8. int023
														' is then passed to F100DayLaT.
														intErrDay = objRs(0).Fields("int022").Value - objRs(0).Fields("int020").Value
														intLatDay = objRs(0).Fields("int022").Value
														
														objRs(0).Fields("int023").Value = intErrDay
														objRs(0).Fields("int024").Value = intLatDay
														
														If objR.Update(objRs(0)) = False Then
															Call Log(11, objR.Exception, EventLogEntryType.Warning)
															objR.CancelUpdate(objRs(0))
															F100Day = False
															Exit Function
														End If
														
														'先行、後行を集計する。
														If F100DayLaT(frm, intTool, intUID, intSelfDay, intPlaSteNo, intErrDay) Then
														Else
															' If F100DayLaT reports False, F100Day stops and
															' returns False.
															F100Day = False
															Exit Function
														End If
														
													End If
												End If
											Catch ex As Exception
												Call Log(12, ex.Message, EventLogEntryType.Error)
												F100Day = False
												Exit Function
											Finally
												objR.Close(objRs(2))
											End Try
										Else
											Call Log(13, objR.Exception, EventLogEntryType.Warning)
											F100Day = False
											Exit Function
										End If
									End If
								Catch ex As Exception
									Call Log(14, ex.Message, EventLogEntryType.Error)
									F100Day = False
									Exit Function
								Finally
									objR.Close(objRs(1))
								End Try
							Else
								Call Log(15, objR.Exception, EventLogEntryType.Warning)
								F100Day = False
								Exit Function
							End If
							
							objRs(0).MoveNext()
						Loop 
					End If
				Catch ex As Exception
					Call Log(16, ex.Message, EventLogEntryType.Error)
					F100Day = False
					Exit Function
				Finally
					objR.Close(objRs(0))
				End Try
			Else
				Call Log(17, objR.Exception, EventLogEntryType.Warning)
				F100Day = False
				Exit Function
			End If
			
			Call PBar(4)
			
			' Pass four looks up t_0101 directly, with no t_0104 test. It derives its values from
			' the fields that the earlier passes stored.
			sSQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & intUID & " AND tin001 = " & intSelfDay & " ORDER BY int001"
			If objR.Open(My.Settings.ADODB_ConnectionClass, objRs(0), sSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
				Try
					If objR.MoveFirst(objRs(0)) Then
						Do Until objRs(0).BOF Or objRs(0).EOF
							
							intPlaSteNo = objRs(0).Fields("int001").Value
							intTimNo = objRs(0).Fields("int002").Value
							
							sSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & intUID & " AND tin001 = " & intSelfDay & " AND int001 = " & intTimNo
							If objR.Open(My.Settings.ADODB_ConnectionClass, objRs(1), sSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
								Try
									If objRs(1).BOF Or objRs(1).EOF Then
									Else
										If objRs(1).Fields("sin010").Value = True Then
											
											' Both values subtract int021 + int020. For example,
											' int020 = 3, int021 = 5, int022 = 8 and int024 = 8
											' give int025 = 0 and int026 = 0. With int024 = 10,
											' int025 would be 2.
											objRs(0).Fields("int025").Value = objRs(0).Fields("int024").Value - (objRs(0).Fields("int021").Value + objRs(0).Fields("int020").Value)
											objRs(0).Fields("int026").Value = objRs(0).Fields("int022").Value - (objRs(0).Fields("int021").Value + objRs(0).Fields("int020").Value)
											
											' Only a zero int025 sets int027 to 1. Otherwise
											' int027 keeps the 0 that pass one wrote.
											If objRs(0).Fields("int025").Value = 0 Then
												objRs(0).Fields("int027").Value = 1
											End If
											
											If objR.Update(objRs(0)) = False Then
												Call Log(18, objR.Exception, EventLogEntryType.Warning)
												objR.CancelUpdate(objRs(0))
												F100Day = False
												Exit Function
											End If
											
										End If
									End If
								Catch ex As Exception
									Call Log(19, ex.Message, EventLogEntryType.Error)
									F100Day = False
									Exit Function
								Finally
									objR.Close(objRs(1))
								End Try
							Else
								Call Log(20, objR.Exception, EventLogEntryType.Warning)
								F100Day = False
								Exit Function
							End If
							
							objRs(0).MoveNext()
						Loop 
					End If
				Catch ex As Exception
					Call Log(21, ex.Message, EventLogEntryType.Error)
					F100Day = False
					Exit Function
				Finally
					objR.Close(objRs(0))
				End Try
			Else
				Call Log(22, objR.Exception, EventLogEntryType.Warning)
				F100Day = False
				Exit Function
			End If
			
			Call PBar(4)
			
		Next intSelfDay
		
		' The progress bar advances once before the loop, four times per partition, once here, and
		' is then called with 1.
		Call PBar(4)
		Call PBar(1)
		
		' This point is reached only when no early exit has happened.
		F100Day = True
		
	End Function
	
End Module
