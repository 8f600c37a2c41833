' Moves master-sheet data between ADO recordsets and the M060F form. One routine loads a workbook
' file from the temp folder into a binary column. One releases or deletes the link between a sheet
' row and its master sheet. One collects the checked tree nodes into the form's check array. The
' link routines use two tables: one named straight from lngTbl, and a companion table whose number
' is lngTbl rounded down to tens plus 5. M060MeiDel reads the count that M060TreChk builds in
' frm.CheckArray, so the array should be filled first, and every routine logs failures through
' GlobB.Log before returning False.
Option Strict Off
Option Explicit On

Imports ADODB
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module M060B
	
	''' <summary>
	''' Saves a workbook file into the ima010 column of the first companion-table row whose tin000
	''' is bytKub + bytID and whose int000 and int001 match lngRec and lng004. It returns True
	''' without changing anything when no row matches.
	''' </summary>
	Public Function M060OleUpd(ByRef frm As Object, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lng004 As Integer) As Boolean
		Dim rs As New ADODB_Processing.Recordset
		Dim Stream As Stream
		Dim rsSheet(1) As ADODB.Recordset
		Dim strFileName As String
		
		' Integer division groups tables by tens, e.g. lngTbl = 123 gives 123 \ 10 = 12, then 120
		' + 5 = 125, so the name is "t_0125" for any lngTbl from 120 to 129.
		Dim strTable As String = String.Concat("t_", VB6.Format((lngTbl \ 10) * 10 + 5, "0000"))
		Dim str As String = SQL_SELECT_FROM(strTable) & _
		" WHERE tin000 = " & (bytKub + bytID) & _
		" AND int000 = " & lngRec & _
		" AND int001 = " & lng004
		If rs.Open(My.Settings.ADODB_ConnectionClass, rsSheet(1), str, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) = True Then
			Try
				If Not rsSheet(1).BOF And Not rsSheet(1).EOF Then
					' Rows whose int001 is below the form's lngUser are flagged with tin001 = 1
					' before saving; other rows keep their flag.
					If rsSheet(1).Fields("int001").Value < frm.lngUser Then
						rsSheet(1).Fields("tin001").Value = 1
					End If
					' The file name comes from the row's key, e.g. int000 7 and int001 3 give
					' "7-3.xls". If that file is missing from the temp folder, LoadFromFile throws
					' and the Catch returns False.
					strFileName = rsSheet(1).Fields("int000").Value.ToString & "-" & rsSheet(1).Fields("int001").Value.ToString & ".xls"
					Stream = New Stream
					
					Stream.Type = StreamTypeEnum.adTypeBinary
					Stream.Open()
					Stream.LoadFromFile(System.IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFileName)
					' After LoadFromFile the stream position is at the start, so Read with no
					' count returns the whole file as a byte array.
					rsSheet(1).Fields("ima010").Value = Stream.Read
					Stream.Close()
					Stream = Nothing
					
					If rs.Update(rsSheet(1)) = False Then
						GlobB.Log(1, rs.Exception, EventLogEntryType.Warning)
						' Discards the pending edit so the Finally block closes a recordset with
						' no half-saved row.
						rs.CancelUpdate(rsSheet(1))
						Return False
					End If
				End If
			Catch ex As Exception
				GlobB.Log(2, ex.Message, EventLogEntryType.Error)
				Return False
			Finally
				rs.Close(rsSheet(1))
			End Try
		Else
			GlobB.Log(3, rs.Exception, EventLogEntryType.Warning)
			Return False
		End If
		
		Return True
	End Function
	''' <summary>
	''' Releases the link between sheet lng001 and its master sheet, and can also delete the master.
	''' Sheet rows carry the master number in int004. The master itself lives in the companion
	''' table, keyed by int001.
	''' </summary>
	Public Function M060MeiDel(ByRef frm As M060F, ByRef lng001 As Integer) As Boolean
		Dim cmd As New ADODB_Processing.Command
		Dim rs As New ADODB_Processing.Recordset
		Dim bytKub As Byte
		Dim lngTbl As Integer
		Dim lngRec As Integer
		Dim lng004 As Integer
		Dim rsSheet(1) As Recordset
		Dim shtIndmy As Short
		
		bytKub = frm.bytKub
		lngTbl = frm.lngTbl
		lngRec = frm.lngRec
		
		Dim tre As TreeView = frm.TreeView(0)
		
		' Sheet number 1 is refused with a message. The function still returns True, so callers
		' see no error.
		If lng001 = 1 Then
			VB.Beep()
			MessageBox.Show("この階層のマスターシートは削除できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Return True
		End If
		
		' Unlike M060OleUpd, the sheet table uses lngTbl unrounded, and sheet rows here are
		' selected with tin000 = bytKub + 20.
		Dim strTable As String = String.Concat("t_", VB6.Format(lngTbl, "0000"))
		Dim str As String = SQL_SELECT_FROM(strTable) & _
		" WHERE tin000 = " & (bytKub + 20) & _
		" AND int000 = " & lngRec & _
		" AND int001 = " & lng001
		If rs.Open(My.Settings.ADODB_ConnectionClass, rsSheet(0), str) = True Then
			Try
				' A missing row or a null int004 means the sheet has no master link, so nothing
				' changes and the function returns True.
				If Not rsSheet(0).BOF And Not rsSheet(0).EOF AndAlso Not IsDBNull(rsSheet(0).Fields("int004").Value) Then
					lng004 = rsSheet(0).Fields("int004").Value
					
					str = SQL_SELECT_FROM(strTable) & _
					" WHERE tin000 = " & (bytKub + 20).ToString & _
					" AND int000 = " & lngRec & _
					" AND int004 = " & lng004.ToString & _
					" AND (tin001 Is Null OR tin001 <> 2)"
					
					' Counts every sheet that links to the same master and whose tin001 is not 2,
					' the current sheet included. A count of 1 means this sheet is the master's
					' only user.
					If rs.Open(My.Settings.ADODB_ConnectionClass, rsSheet(1), str) = True Then
						Try
							If rs.MoveFirst(rsSheet(1)) = True Then
								While rsSheet(1).EOF = False
									shtIndmy = CShort(shtIndmy + 1)
									rsSheet(1).MoveNext()
								End While
							End If
						Catch ex As Exception
							GlobB.Log(1, ex.Message, EventLogEntryType.Error)
							Return False
						Finally
							rs.Close(rsSheet(1))
						End Try
					Else
						GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)
						Return False
					End If
					
					' Example: two sheets link to master 5, so shtIndmy = 2 and the shared branch
					' runs. With a single sheet, the Else branch deletes master 5 without asking.
					If shtIndmy > 1 Then
						If frm.CheckArray_Count > 1 Then 'チェックが複数の場合親指定に関わらず個別削除
							str = SQL_SELECT_FROM(strTable) & _
							" WHERE tin000 = " & (bytKub + 20).ToString & _
							" AND int000 = " & lngRec & _
							" AND int001 = " & lng001
							' Unlinking sets int004 to 0 and clears tex010 on this sheet only; the
							' master row in the companion table stays.
							If rs.Open(My.Settings.ADODB_ConnectionClass, rsSheet(1), str, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) = True Then
								Try
									If rs.MoveFirst(rsSheet(1)) = True Then
										While rsSheet(1).EOF = False
											rsSheet(1).Fields("int004").Value = 0
											rsSheet(1).Fields("tex010").Value = ""
											If rs.Update(rsSheet(1)) = False Then
												GlobB.Log(3, rs.Exception, EventLogEntryType.Warning)
												rs.CancelUpdate(rsSheet(1))
												Return False
											End If
											rsSheet(1).MoveNext()
										End While
									End If
								Catch ex As Exception
									GlobB.Log(4, ex.Message, EventLogEntryType.Error)
									Return False
								Finally
									rs.Close(rsSheet(1))
								End Try
							Else
								GlobB.Log(5, rs.Exception, EventLogEntryType.Warning)
								Return False
							End If
						Else
							VB.Beep()
							' Yes deletes the master and unlinks every sheet that used it. No
							' unlinks only this sheet. Cancel leaves everything unchanged and
							' returns True.
							Select Case MessageBox.Show("このマスターシートは、他からも使われています、全て削除しますか。" & vbCrLf & "いいえの場合、このリンクのみ解除されます。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
								Case System.Windows.Forms.DialogResult.Yes
									cmd.CommandType = CommandTypeEnum.adCmdText
									' Removes the companion-table row whose int001 equals the
									' master number lng004.
									cmd.CommandText = "DELETE FROM t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000") & _
									" WHERE tin000 = " & (bytKub + 20).ToString & _
									" AND int000 = " & lngRec & _
									" AND int001 = " & lng004.ToString
									If cmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
										' intChange becomes -1 only after the delete succeeds.
										frm.intChange = -1
									Else
										GlobB.Log(6, cmd.Exception, EventLogEntryType.Warning)
										Return False
									End If

									' After the master is gone, every remaining sheet that still
									' points to lng004 is unlinked so none refers to the deleted
									' row.
									str = SQL_SELECT_FROM(strTable) & _
									" WHERE tin000 = " & (bytKub + 20).ToString & _
									" AND int000 = " & lngRec & _
									" AND int004 = " & lng004.ToString & _
									" AND (tin001 Is Null OR tin001 <> 2)"

									If rs.Open(My.Settings.ADODB_ConnectionClass, rsSheet(1), str, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) = True Then
										Try
											If rs.MoveFirst(rsSheet(1)) = True Then
												While rsSheet(1).EOF = False
													rsSheet(1).Fields("int004").Value = 0
													rsSheet(1).Fields("tex010").Value = ""
													If rs.Update(rsSheet(1)) = False Then
														GlobB.Log(7, rs.Exception, EventLogEntryType.Warning)
														rs.CancelUpdate(rsSheet(1))
														Return False
													End If
													rsSheet(1).MoveNext()
												End While
											End If
										Catch ex As Exception
											GlobB.Log(8, ex.Message, EventLogEntryType.Error)
											Return False
										Finally
											rs.Close(rsSheet(1))
										End Try
									Else
										GlobB.Log(9, rs.Exception, EventLogEntryType.Warning)
										Return False
									End If
								Case System.Windows.Forms.DialogResult.No
									str = SQL_SELECT_FROM(strTable) & _
									" WHERE tin000 = " & (bytKub + 20).ToString & _
									" AND int000 = " & lngRec & _
									" AND int001 = " & lng001
									If rs.Open(My.Settings.ADODB_ConnectionClass, rsSheet(1), str, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) = True Then
										Try
											If rs.MoveFirst(rsSheet(1)) = True Then
												While rsSheet(1).EOF = False
													rsSheet(1).Fields("int004").Value = 0
													rsSheet(1).Fields("tex010").Value = ""
													If rs.Update(rsSheet(1)) = False Then
														GlobB.Log(10, rs.Exception, EventLogEntryType.Warning)
														rs.CancelUpdate(rsSheet(1))
														Return False
													End If
													rsSheet(1).MoveNext()
												End While
											End If
										Catch ex As Exception
											GlobB.Log(11, ex.Message, EventLogEntryType.Error)
											Return False
										Finally
											rs.Close(rsSheet(1))
										End Try
									Else
										GlobB.Log(12, rs.Exception, EventLogEntryType.Warning)
										Return False
									End If
								Case Else
							End Select
						End If
					Else
						' This sheet is the master's only user, so the master is deleted and the
						' sheet unlinked without a prompt.
						cmd.CommandType = CommandTypeEnum.adCmdText
						cmd.CommandText = "DELETE FROM t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000") & _
						" WHERE tin000 = " & (bytKub + 20).ToString & _
						" AND int000 = " & lngRec & _
						" AND int001 = " & lng004.ToString
						If cmd.Execute(My.Settings.ADODB_ConnectionClass) = True Then
							frm.intChange = -1
						Else
							GlobB.Log(13, cmd.Exception, EventLogEntryType.Warning)
							Return False
						End If
						
						str = SQL_SELECT_FROM(strTable) & _
						" WHERE tin000 = " & (bytKub + 20).ToString & _
						" AND int000 = " & lngRec & _
						" AND int004 = " & lng004.ToString & _
						" AND (tin001 Is Null OR tin001 <> 2)"
						
						If rs.Open(My.Settings.ADODB_ConnectionClass, rsSheet(1), str, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic) = True Then
							Try
								If rs.MoveFirst(rsSheet(1)) = True Then
									While rsSheet(1).EOF = False
										rsSheet(1).Fields("int004").Value = 0
										rsSheet(1).Fields("tex010").Value = ""
										If rs.Update(rsSheet(1)) = False Then
											GlobB.Log(14, rs.Exception, EventLogEntryType.Warning)
											rs.CancelUpdate(rsSheet(1))
											Return False
										End If
										rsSheet(1).MoveNext()
									End While
								End If
							Catch ex As Exception
								GlobB.Log(15, ex.Message, EventLogEntryType.Error)
								Return False
							Finally
								rs.Close(rsSheet(1))
							End Try
						Else
							GlobB.Log(16, rs.Exception, EventLogEntryType.Warning)
							Return False
						End If
					End If
				End If
			Catch ex As Exception
				GlobB.Log(17, ex.Message, EventLogEntryType.Error)
				Return False
			Finally
				' This Finally closes the first recordset on every exit, including Returns from
				' the nested blocks.
				rs.Close(rsSheet(0))
			End Try
		Else
			GlobB.Log(18, rs.Exception, EventLogEntryType.Warning)
			Return False
		End If
		
		Return True
	End Function
	''' <summary>
	''' Walks the tree recursively and appends the number of each checked node to frm.CheckArray. It
	''' adds to whatever the array already holds.
	''' </summary>
	Public Function M060TreChk(ByRef frm As M060F, ByVal nodes As TreeNodeCollection) As Boolean
		Dim shtInd As Short
		
		' Children are visited before their parent, so descendants' numbers enter the array ahead
		' of the parent's.
		For Each nod As TreeNode In nodes
			If nod.Nodes.Count > 0 Then
				If M060TreChk(frm, nod.Nodes) = False Then Return False
			End If
			
			If nod.Checked = True Then
				' The new entry goes at the index equal to the current count, so the array grows
				' by one per checked node.
				shtInd = CShort(frm.CheckArray_Count)
				frm.CheckArray_ReDim(shtInd)
				' Node names must be one leading character followed by an integer, e.g. "N15"
				' stores 15. Other names make CInt throw.
				frm.CheckArray(shtInd) = CInt(nod.Name.Substring(1))
			End If
		Next
		
		Return True
	End Function
End Module
