' Normalises the rea010 percentage values in t_0105 for one user and tool, taking each of the
' three tin001 groups separately, and then rewrites them as running totals. For each group the
' rows are read in dat000 order and summed with rounding. A group with no nonzero values is left
' untouched. When the sum is not 100 and the group's intSintyoku flag is not -1, the shortfall is
' shared over the nonzero rows, and any residue goes to the last such row. A cumulative pass then
' stores in each row the total up to and including it.
Option Strict Off
Option Explicit On
Partial Module F100B
	
	''' <summary>
	''' intRitKet picks the rounding: 0 keeps two decimals, and 1 to 5 keep intRitKet - 1 decimals,
	''' so 1 rounds to whole numbers. Other values match no Case, so those rounding steps are
	''' skipped. intSintyoku needs indexes 0 to 2. The function returns True only after all three
	''' groups finish.
	''' </summary>
	Public Function F100RitKei(ByRef frm As Object, ByRef intTool As Short, ByRef lngUID As Integer, ByRef intRitKet As Short, ByRef intSintyoku() As Short) As Boolean
		
		Dim rst As New ADODB_Processing.Recordset
		Dim rs(0) As ADODB.Recordset
		Dim strSQL As String
		
		Dim tin001 As Byte
		Dim sngTotal As Single
		Dim sngTmp As Single
		Dim intCount As Short
		
		For tin001 = 0 To 2
			sngTmp = 0
			intCount = 0
			
			' The tool code is offset by 20 in tin000. Rows come in date order, so the running
			' totals built later follow dat000.
			strSQL = SQL_SELECT_FROM("t_0105") & " WHERE tin000 = " & (intTool + 20) & " AND int000 = " & lngUID & " AND tin001 = " & tin001 & " ORDER BY dat000"
			
			' A dynamic cursor with optimistic locking lets the same recordset be walked again,
			' backwards from the last row, and updated in place.
			If rst.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
				
				Try 
					
					If rst.MoveFirst(rs(0)) Then
						
						Do While Not (rs(0).BOF Or rs(0).EOF)
							
							' Only nonzero rows are counted, because the correction below is
							' shared among them alone.
							If (rs(0).Fields("rea010").Value <> 0!) Then
								intCount = intCount + 1
							End If
							
							Select Case intRitKet
								
								Case 0
									' The value is rounded after each addition. With intRitKet 0
									' the running sum stays at two decimals, e.g. 12.345 becomes
									' Int(1234.5 + 0.5) / 100 = 12.35.
									sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * 100D + 0.5D) / 100D
								Case 1, 2, 3, 4, 5
									sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * (10 ^ (intRitKet - 1)) + 0.5D) / (10 ^ (intRitKet - 1))
							End Select
							rs(0).MoveNext()
							
						Loop 
						
					End If
					
					' A group whose rows are all zero, or which has no rows, is never written.
					If intCount > 0 Then
						
						' This is an exact Single comparison. A sum already at 100 needs no
						' correction and goes straight to the cumulative rewrite.
						If sngTmp = 100 Then
							
							sngTmp = 0
							If rst.MoveFirst(rs(0)) Then
								
								Do While Not (rs(0).BOF Or rs(0).EOF)
									
									Select Case intRitKet
										
										Case 0
											sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * 100D + 0.5D) / 100D
										Case 1, 2, 3, 4, 5
											sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * (10 ^ (intRitKet - 1)) + 0.5D) / (10 ^ (intRitKet - 1))
									End Select
									' Each row now holds the running total, so the last row of a
									' balanced group holds 100.
									rs(0).Fields("rea010").Value = sngTmp
									
									If rst.Update(rs(0)) = False Then
										
										Call Log(1, rst.Exception, EventLogEntryType.Warning)
										rst.CancelUpdate(rs(0))
										Return False
										
									End If
									
									rs(0).MoveNext()
									
								Loop 
								
							End If
							
						Else
							
							' A flag of -1 for this group skips normalisation and only writes
							' running totals of the current values.
							If intSintyoku(tin001) = -1 Then
								
								sngTmp = 0
								If rst.MoveFirst(rs(0)) Then
									
									Do While Not (rs(0).BOF Or rs(0).EOF)
										
										Select Case intRitKet
											
											Case 0
												sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * 100D + 0.5D) / 100D
											Case 1, 2, 3, 4, 5
												sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * (10 ^ (intRitKet - 1)) + 0.5D) / (10 ^ (intRitKet - 1))
										End Select
										rs(0).Fields("rea010").Value = sngTmp
										If rst.Update(rs(0)) = False Then
											
											Call Log(2, rst.Exception, EventLogEntryType.Warning)
											rst.CancelUpdate(rs(0))
											Return False
											
										End If
										
										rs(0).MoveNext()
										
									Loop 
									
								End If
								
							Else
								
								' Each nonzero row gets an even share of the shortfall. For
								' example, with intRitKet 1 and values 30, 30, 0, 30, the sum is
								' 90 and the count is 3, so the share is about 3.33 and each
								' nonzero row rounds to 33.
								sngTotal = CDec((100 - sngTmp) / intCount)
								
								sngTmp = 0
								If rst.MoveFirst(rs(0)) Then
									
									Do While Not (rs(0).BOF Or rs(0).EOF)
										
										If (rs(0).Fields("rea010").Value <> 0!) Then
											
											Select Case intRitKet
												
												Case 0
													' The share is applied only if the rounded result
													' stays positive, so a negative share cannot take a
													' row to zero or below.
													If Int((rs(0).Fields("rea010").Value + sngTotal) * 100! + 0.5!) / 100! > 0! Then
														rs(0).Fields("rea010").Value = Int((rs(0).Fields("rea010").Value + sngTotal) * 100 + 0.5) / 100
													End If
												Case 1, 2, 3, 4, 5
													If Int((rs(0).Fields("rea010").Value + sngTotal) * (10 ^ (intRitKet - 1)) + 0.5!) / (10 ^ (intRitKet - 1)) > 0! Then
														rs(0).Fields("rea010").Value = Int((rs(0).Fields("rea010").Value + sngTotal) * (10 ^ (intRitKet - 1)) + 0.5) / (10 ^ (intRitKet - 1))
													End If
											End Select
											
										End If
										
										' The new sum adds the stored values without rounding.
										' Every row is updated, including zero rows that were left
										' unchanged.
										sngTmp = sngTmp + rs(0).Fields("rea010").Value
										
										If rst.Update(rs(0)) = False Then
											
											Call Log(3, rst.Exception, EventLogEntryType.Warning)
											rst.CancelUpdate(rs(0))
											Return False
											
										End If
										
										rs(0).MoveNext()
										
									Loop 
									
								End If
								
								If sngTmp = 100 Then
									
									sngTmp = 0
									If rst.MoveFirst(rs(0)) Then
										
										Do While Not (rs(0).BOF Or rs(0).EOF)
											
											Select Case intRitKet
												
												Case 0
													sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * 100D + 0.5D) / 100D
												Case 1, 2, 3, 4, 5
													sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * (10 ^ (intRitKet - 1)) + 0.5D) / (10 ^ (intRitKet - 1))
											End Select
											rs(0).Fields("rea010").Value = sngTmp
											If rst.Update(rs(0)) = False Then
												
												Call Log(4, rst.Exception, EventLogEntryType.Warning)
												rst.CancelUpdate(rs(0))
												Return False
												
											End If
											
											rs(0).MoveNext()
											
										Loop 
										
									End If
									
								Else
									' This is the residue left by rounding: 1 in the example,
									' where 33, 33, 0, 33 sum to 99.
									sngTotal = CDec(100 - sngTmp)
									' Walking back from the last row, the residue goes to the
									' first nonzero row whose value stays positive, so the
									' example's fourth row becomes 34. Exit Do stops after that
									' one row.
									If rst.MoveLast(rs(0)) = True Then
										
										Do While Not (rs(0).BOF Or rs(0).EOF)
											
											If (rs(0).Fields("rea010").Value <> 0!) Then
												If rs(0).Fields("rea010").Value + sngTotal > 0! Then
													rs(0).Fields("rea010").Value = rs(0).Fields("rea010").Value + sngTotal
													If rst.Update(rs(0)) = False Then
														
														Call Log(5, rst.Exception, EventLogEntryType.Warning)
														rst.CancelUpdate(rs(0))
														Return False
														
													End If
													Exit Do
												End If
											End If
											
											rs(0).MovePrevious()
											
										Loop 
										
									End If
									
									sngTmp = 0
									If rst.MoveFirst(rs(0)) Then
										
										Do While Not (rs(0).BOF Or rs(0).EOF)
											
											Select Case intRitKet
												
												Case 0
													sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * 100D + 0.5D) / 100D
												Case 1, 2, 3, 4, 5
													sngTmp = Int((sngTmp + rs(0).Fields("rea010").Value) * (10 ^ (intRitKet - 1)) + 0.5D) / (10 ^ (intRitKet - 1))
											End Select
											' The example rows then become 33, 66, 66, 100.
											rs(0).Fields("rea010").Value = sngTmp
											If rst.Update(rs(0)) = False Then
												
												Call Log(6, rst.Exception, EventLogEntryType.Warning)
												rst.CancelUpdate(rs(0))
												Return False
												
											End If
											
											rs(0).MoveNext()
											
										Loop 
										
									End If
									
								End If
								
							End If
							
						End If
						
					End If
					
				Catch excep As Exception
					
					' Any exception ends the whole call with False, and later groups are not
					' processed.
					Call Log(7, excep.Message, EventLogEntryType.Error)
					Return False
					
				Finally
					' The recordset is closed on every exit from the Try, including the early
					' Return False paths.
					rst.Close(rs(0))
				End Try
				
			Else
				
				' A failed open returns False before the remaining groups are read.
				Call Log(8, rst.Exception, EventLogEntryType.Warning)
				Return False
				
			End If
			
		Next tin001
		
		Return True
		
	End Function
End Module
