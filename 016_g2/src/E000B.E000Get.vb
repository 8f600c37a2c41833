' Duplicates a tool's stored rows under another tool slot for the same record. E000Get reads every
' t_0010 row whose tin000 equals frm.intTool plus bytFromID and whose int000 equals frm.lngUID,
' and appends a copy whose tin000 is frm.intTool plus bytToID. For each copied row whose sin002 is
' -1, it does the same for the t_0012 rows that share that row's int001. Each read and write uses
' its own slot of arrREC, which is closed in a Finally block. The first failure logs a distinct
' numeric code and returns False, while True means no step failed.
Partial Module E000B
	Public Function E000Get(ByRef frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
		Dim cREC As New ADODB_Processing.Recordset
		Dim arrREC(3) As ADODB.Recordset
		Dim fld As ADODB.Field
		Dim strSQL As String
		Dim intRow As Integer
		strSQL = SQL_SELECT_FROM("t_0010")
		' arrREC(0) opens the whole table as an updatable cursor only to receive new rows; the
		' source rows are read through a separate read-only cursor.
		If cREC.Open(My.Settings.ADODB_ConnectionClass, arrREC(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
			Try
				' The + operator binds tighter than &, so the tool key is summed before it is
				' joined into the string: intTool 100 and bytFromID 1 give "tin000 = 101".
				strSQL = SQL_SELECT_FROM("t_0010") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID
				If cREC.Open(My.Settings.ADODB_ConnectionClass, arrREC(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
					Try
						If cREC.MoveFirst(arrREC(1)) Then
							Do While Not arrREC(1).EOF
								If cREC.AddNew(arrREC(0)) Then
									For Each fld In arrREC(1).Fields
										' Copying by field name works because source and target
										' are the same table, and tin000 is overwritten right
										' after the copy.
										arrREC(0).Fields(fld.Name).Value = arrREC(1).Fields(fld.Name).Value
									Next
									arrREC(0).Fields("tin000").Value = frm.intTool + bytToID
									' A failed Update cancels the pending new row before
									' returning, so the target recordset is not left mid-edit when
									' it is closed.
									If cREC.Update(arrREC(0)) Then
									Else
										Log(1, cREC.Exception, EventLogEntryType.Warning)
										cREC.CancelUpdate(arrREC(0))
										Return False
									End If
								Else
									Log(2, cREC.Exception, EventLogEntryType.Warning)
									Return False
								End If
								If arrREC(1).Fields("sin002").Value = -1 Then
									' intRow is read from the source row, so each set of child
									' rows is matched to the parent row that was just copied.
									intRow = arrREC(1).Fields("int001").Value
									strSQL = SQL_SELECT_FROM("t_0012")
									If cREC.Open(My.Settings.ADODB_ConnectionClass, arrREC(2), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
										Try
											' ORDER BY int002 makes the child rows get inserted in
											' their stored sequence.
											strSQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & intRow & " ORDER BY int002"
											If cREC.Open(My.Settings.ADODB_ConnectionClass, arrREC(3), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
												Try
													If cREC.MoveFirst(arrREC(3)) Then
														Do While Not arrREC(3).EOF
															If cREC.AddNew(arrREC(2)) Then
																For Each fld In arrREC(3).Fields
																	arrREC(2).Fields(fld.Name).Value = arrREC(3).Fields(fld.Name).Value
																Next
																arrREC(2).Fields("tin000").Value = frm.intTool + bytToID
																If cREC.Update(arrREC(2)) Then
																Else
																	Log(3, cREC.Exception, EventLogEntryType.Warning)
																	cREC.CancelUpdate(arrREC(2))
																	Return False
																End If
															Else
																Log(4, cREC.Exception, EventLogEntryType.Warning)
																Return False
															End If
															arrREC(3).MoveNext()
														Loop
													End If
												Catch ex As Exception
													Log(5, ex.Message, EventLogEntryType.Error)
													Return False
												Finally
													cREC.Close(arrREC(3))
												End Try
											Else
												Log(6, cREC.Exception, EventLogEntryType.Warning)
												Return False
											End If
										Catch ex As Exception
											Log(7, ex.Message, EventLogEntryType.Error)
											Return False
										Finally
											cREC.Close(arrREC(2))
										End Try
									Else
										Log(8, cREC.Exception, EventLogEntryType.Warning)
										Return False
									End If
								End If
								arrREC(1).MoveNext()
							Loop
						End If
					Catch ex As Exception
						Log(9, ex.Message, EventLogEntryType.Error)
						Return False
					Finally
						cREC.Close(arrREC(1))
					End Try
				Else
					Log(10, cREC.Exception, EventLogEntryType.Warning)
					Return False
				End If
			Catch ex As Exception
				Log(11, ex.Message, EventLogEntryType.Error)
				Return False
			Finally
				cREC.Close(arrREC(0))
			End Try
		Else
			Log(12, cREC.Exception, EventLogEntryType.Warning)
			Return False
		End If
		Return True
	End Function
End Module
