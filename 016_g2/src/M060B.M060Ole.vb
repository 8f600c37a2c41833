' Discards or saves the workbook the form already has open, then loads a stored workbook from the
' database into a temp .xls file and opens it in an Excel instance kept on the form. Option 0
' closes without saving. Option 1 saves when intSheetChange is -1 and then writes the file back
' through M060OleUpd. The form fields strFile, lng004 and strName record what was opened, and the
' next call's write-back uses them. The function returns False if the write-back, a query or the
' open fails; otherwise it returns True and hides Excel if nothing was opened.
Imports System.IO
Imports ADODB
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility

Partial Module M060B

	Function M060Ole(ByRef frm As M060F, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lng001 As Integer) As Boolean

		Dim rec As New ADODB_Processing.Recordset
		Dim intC As Integer
		Dim blnOpen As Boolean
		Dim rst(1) As ADODB.Recordset
		Dim stm As ADODB.Stream
		Dim strSql As String

		' blnClose stays True only while the previous workbook is being closed; it is cleared
		' after the Select, or left False on the early return.
		frm.blnClose = True
		Select Case Option_Value_Get(frm.Option_Renamed)
			Case 0
				' Turning alerts off and marking the workbook unsaved lets Close(False) discard
				' edits without Excel prompting.
				If Not frm.mBooksExcel Is Nothing Then
					Try
						frm.mBooksExcel.Application.DisplayAlerts = False
					Catch exc As Exception
						Log(1, exc.Message)
					End Try
				End If
				If Not frm.mAppExcel Is Nothing Then
					Try
						frm.mAppExcel.ActiveWorkbook.Saved = False
					Catch exc As Exception
						Log(2, exc.Message)
					End Try
				End If
				If Not frm.mBookExcel Is Nothing Then
					Try
						frm.mBookExcel.Close(False)
					Catch exc As Exception
						Log(3, exc.Message)
					Finally
						' MRComObject is in Finally so the COM reference is released even when
						' Close throws.
						MRComObject(frm.mBookExcel)
					End Try
				End If
				If Not frm.mBooksExcel Is Nothing Then
					Try
						frm.mBooksExcel.Close()
					Catch exc As Exception
						Log(4, exc.Message)
					Finally
						MRComObject(frm.mBooksExcel)
					End Try
				End If
			Case 1
				' A value of -1 marks an edited sheet, so the active workbook is saved before it
				' is closed.
				If frm.intSheetChange = -1 Then
					If Not frm.mBooksExcel Is Nothing Then
						Try
							frm.mBooksExcel.Application.DisplayAlerts = False
						Catch exc As Exception
							Log(5, exc.Message)
						End Try
					End If
					If Not frm.mAppExcel Is Nothing Then
						Try
							frm.mAppExcel.ActiveWorkbook.Saved = True
							frm.mAppExcel.ActiveWorkbook.Save()
						Catch exc As Exception
							Log(6, exc.Message)
						End Try
					End If
				End If
				If Not frm.mBookExcel Is Nothing Then
					Try
						frm.mBookExcel.Close(False)
					Catch exc As Exception
						Log(7, exc.Message)
					Finally
						MRComObject(frm.mBookExcel)
					End Try
				End If
				If Not frm.mBooksExcel Is Nothing Then
					Try
						frm.mBooksExcel.Close()
					Catch exc As Exception
						Log(8, exc.Message)
					Finally
						MRComObject(frm.mBooksExcel)
					End Try
				End If
				If frm.intSheetChange = -1 Then
					If Len(frm.strFile) > 0 Then
						' The write-back uses strFile and lng004 stored by the previous call, not
						' this call's lng001.
						If Not M060OleUpd(frm, bytID, bytKub, lngTbl, lngRec, frm.lng004) Then
							frm.blnClose = False
							Return False
						End If
					End If
				End If
				' Cleared unless the write-back fails, so the next call does not save the same edit again.
				frm.intSheetChange = 0
		End Select
		frm.blnClose = False

		' The table name is the four-digit padded lngTbl, for example 60 gives t_0060; bytKub +
		' bytID is a Byte sum, so it must stay within 0 to 255.
		strSql = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(bytKub + bytID) & " AND int000 = " & CStr(lngRec) & " AND int001 = " & CStr(lng001)
		If rec.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
			Try
				' If there is no row or int004 is null, nothing is opened and the function still
				' returns True with Excel hidden.
				If Not rst(0).BOF And Not rst(0).EOF AndAlso Not IsDBNull(rst(0).Fields("int004").Value) Then
					intC = CInt(rst(0).Fields("int004").Value)
					Dim strF As String
					If Not IsDBNull(rst(0).Fields("tex010").Value) Then
						strF = CStr(rst(0).Fields("tex010").Value)
					Else
						strF = ""
					End If
					' The companion table rounds lngTbl down to tens and adds 5, for example 62
					' gives t_0065; its int001 must match this row's int004.
					strSql = SQL_SELECT_FROM("t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")) & " WHERE tin000 = " & CStr(bytKub + bytID) & " AND int000 = " & CStr(lngRec) & " AND int001 = " & CStr(intC)
					If rec.Open(My.Settings.ADODB_ConnectionClass, rst(1), strSql, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
						Try
							If Not rst(1).BOF And Not rst(1).EOF Then
								' Excel is created only once per form and reused on later calls,
								' which only make it visible again.
								If frm.mAppExcel Is Nothing Then
									frm.mAppExcel = CreateObject("Excel.Application")
									frm.mAppExcel.WindowState = Excel.XlWindowState.xlNormal
									Select Case Option_Value_Get(frm.Option_Renamed)
										Case 0
											For Each T As Object In My.Application.OpenForms
												If T.Name = "M500F" Then
													' Excel is placed to the right of the open form
													' M500F, scaled by 0.75; in option 1 it is placed
													' beside frm.
													frm.mAppExcel.Left = (T.Left + T.Width) * 0.75
													frm.mAppExcel.Top = T.Top * 0.75
													Master_Create_Object(frm.mAppExcel)
													frm.mAppExcel.Height = T.Height * 0.75
													Exit For
												End If
											Next
										Case 1
											frm.mAppExcel.Left = (frm.Left + frm.Width) * 0.75
											frm.mAppExcel.Top = frm.Top * 0.75
											Master_Create_Object(frm.mAppExcel)
											frm.mAppExcel.Height = frm.Height * 0.75
									End Select
									frm.mAppExcel.Visible = True
									frm.intID = Process_ID(frm.mAppExcel)
									Select Case Option_Value_Get(frm.Option_Renamed)
										Case 0
											If Excel_Version >= 12 Then
												frm.mAppExcel.ExecuteExcel4Macro("SHOW.TOOLBAR(""Ribbon"",False)")
											End If
										Case 1
									End Select
									frm.mAppExcel.DisplayFormulaBar = True
								Else
									If frm.mAppExcel.Visible = False Then
										frm.mAppExcel.Visible = True
									End If
								End If

								Dim strPth As String
								' The file name is int000-int001.xls, for example 12-3.xls.
								strPth = rst(1).Fields("int000").Value.ToString & "-" & rst(1).Fields("int001").Value.ToString & ".xls"
								stm = New ADODB.Stream
								With stm
									.Type = StreamTypeEnum.adTypeBinary
									.Open()
									.Write(rst(1).Fields("ima010").Value)
									' adSaveCreateOverWrite replaces a file left by an earlier
									' open of the same record.
									.SaveToFile(Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strPth, SaveOptionsEnum.adSaveCreateOverWrite)
									.Close()
								End With
								stm = Nothing

								' Workbooks and the workbook are kept on the form so the next call
								' can close and release them.
								frm.mBooksExcel = frm.mAppExcel.Workbooks
								frm.mBookExcel = frm.mBooksExcel.Open(Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strPth)
								frm.mBookExcel.Windows(1).Visible = True
								Select Case Option_Value_Get(frm.Option_Renamed)
									Case 0
										frm.mBookExcel.Windows(1).DisplayGridlines = False
										frm.mBookExcel.Windows(1).DisplayHeadings = True
									Case 1
										frm.mBookExcel.Windows(1).DisplayGridlines = True
										frm.mBookExcel.Windows(1).DisplayHeadings = True
								End Select
								' This is the only place blnOpen is set, so any other path ends
								' with Excel hidden.
								blnOpen = True
								frm.strFile = strPth
								frm.lng004 = intC
								frm.strName = strF
								' The text before the first semicolon of tex010 is matched against
								' the workbook's defined names, and the range of the first match
								' is selected.
								Dim arrGrp() As String = Split(strF, ";", -1, CompareMethod.Binary)
								For Each N As Object In frm.mBookExcel.Names
									If N.Name = arrGrp(0) Then
										Try
											N.RefersToRange.Select()
										Catch exc As Exception
											Log(9, exc.Message)
										End Try
										Exit For
									End If
								Next

								' In option 0, flags are set on forms found by name; in option 1,
								' the Excel window is brought forward by its caption.
								Select Case Option_Value_Get(frm.Option_Renamed)
									Case 0
										For Each T As Object In My.Application.OpenForms
											If T.Name = "M500F" Then
												T.blnFromActivated = True
												Exit For
											End If
										Next
										For Each T As Object In My.Application.OpenForms
											If T.Name = "E900F" Then
												T.RadioButtonArray(1).Checked = True
												Exit For
											End If
										Next
									Case 1
										Try
											AppActivate(frm.mAppExcel.Caption)
										Catch exc As Exception
											Log(15, exc.Message)
										End Try
								End Select

							End If
						Catch exc As Exception
							Log(10, exc.Message)
							Return False
						Finally
							' Finally closes rst(1) on every path, including the Return False in
							' the Catch.
							rec.Close(rst(1))
						End Try
					Else
						Log(11, rec.Exception, EventLogEntryType.Warning)
						Return False
					End If
				End If
			Catch exc As Exception
				Log(12, exc.Message)
				Return False
			Finally
				rec.Close(rst(0))
			End Try
		Else
			Log(13, rec.Exception, EventLogEntryType.Warning)
			Return False
		End If
		' Excel is hidden here when no workbook was opened.
		If Not blnOpen Then
			If Not frm.mAppExcel Is Nothing Then
				frm.mAppExcel.Visible = False
			End If
		End If
		Return True

	End Function

End Module
