' Inserts a new entry into a per-user ordered list, reloads a date range and prepares the spread
' sheets of the F100F form. F100Ins reads the position of the current menu row in t_0100, shifts
' the rows at or after that position down by one, and inserts a new t_0100 row there with a
' matching t_0101 detail row. F100Kou reads start and end dates from t_0032 into the form and
' reports whether either changed. F100Ini sizes FpSpread4 to one column per day of that range, so
' it depends on frm.datSta and frm.datEnd being set first, as F100Kou does.
Option Strict Off
Option Explicit On

Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Partial Module F100B

	Function F100Ins(ByRef frm As F100F) As Boolean

		Dim rs As New ADODB_Processing.Recordset
		Dim sql As String

		' A one-element array, so the same slot is reopened by each query in turn and closed in
		' each Finally block.
		Dim objrs() As ADODB.Recordset = New ADODB.Recordset(0) {}

		Dim intTool As Short
		Dim lngUID As Integer
		Dim lngMID As Integer

		Dim bytSyu As Byte

		Dim lngKNo As Integer
		Dim lngGyou As Integer

		'作業Tool
		intTool = frm.intTool
		'ﾕｰｻﾞｰ名ID
		lngUID = frm.lngUID

		'種別
		bytSyu = frm.frmE900.ComboBox1.SelectedIndex

		'ﾒﾆｭｰID
		lngMID = frm.lngMID

		' Looks up the row of the current menu to find which group (int002) and position (int003)
		' the new row takes.
		sql = SQL_SELECT_FROM("t_0100") &
					" WHERE tin000 = " & intTool + 20 &
					" AND int000 = " & lngUID &
					" AND int001 = " & lngMID
		If rs.Open(My.Settings.ADODB_ConnectionClass, objrs(0), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
			Try
				'共通
				If objrs(0).BOF = False And objrs(0).EOF = False Then
					' If no row matches, lngKNo and lngGyou keep their default 0, and the later
					' steps use group 0 and position 0.
					lngKNo = objrs(0).Fields("int002").Value
					lngGyou = objrs(0).Fields("int003").Value
				End If

			Catch ex As Exception
				' Each failure point logs a distinct code (1 to 13), so the log shows which step
				' stopped the insert.
				Log(1, ex.Message, EventLogEntryType.Error)
				Return False
			Finally
				Call rs.Close(objrs(0))
			End Try
		Else
			Log(2, rs.Exception, EventLogEntryType.Warning)
			Return (False)
		End If


		' Opens every row of the same group in position order, updatable, to make room at position
		' lngGyou.
		sql = SQL_SELECT_FROM("t_0100") &
				" WHERE tin000 = " & intTool + 20 &
				" AND int000 = " & lngUID &
				" AND int002 = " & lngKNo &
				" ORDER BY int003"
		If rs.Open(My.Settings.ADODB_ConnectionClass, objrs(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
			Try
				' Walks from the last row backwards and stops at the first row below lngGyou. Rows
				' at 3, 4 and 5 with lngGyou 4 become 3, 5 and 6, leaving 4 free for the new row.
				If rs.MoveLast(objrs(0)) = True Then
					Do Until objrs(0).BOF = True Or objrs(0).EOF = True
						If objrs(0).Fields("int003").Value >= lngGyou Then
							objrs(0).Fields("int003").Value = objrs(0).Fields("int003").Value + 1
							If rs.Update(objrs(0)) = True Then
							Else
								Log(3, rs.Exception, EventLogEntryType.Warning)
								rs.CancelUpdate(objrs(0))
								Return False
							End If
							objrs(0).MovePrevious()
						Else
							Exit Do
						End If
					Loop
				End If
			Catch ex As Exception
				Log(4, ex.Message, EventLogEntryType.Error)
				Return False
			Finally
				Call rs.Close(objrs(0))
			End Try
		Else
			Log(5, rs.Exception, EventLogEntryType.Warning)
			Return (False)
		End If

		' The whole table is opened only so that AddNew can append through an updatable recordset.
		sql = SQL_SELECT_FROM("t_0100")
		If rs.Open(My.Settings.ADODB_ConnectionClass, objrs(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
			Try
				If rs.AddNew(objrs(0)) = True Then
					objrs(0).Fields("tin000").Value = intTool + 20
					objrs(0).Fields("int000").Value = lngUID
					' The form's counter is raised before it is used, so the new row's int001 is
					' one past the last value handed out, and t_0101 below reuses the same value.
					frm.lng1001 = frm.lng1001 + 1
					objrs(0).Fields("int001").Value = frm.lng1001
					objrs(0).Fields("int002").Value = lngKNo
					objrs(0).Fields("int003").Value = lngGyou
					If rs.Update(objrs(0)) = True Then
					Else
						Log(6, rs.Exception, EventLogEntryType.Warning)
						rs.CancelUpdate(objrs(0))
						Return (False)
					End If
				Else
					Log(7, rs.Exception, EventLogEntryType.Warning)
					Return False
				End If
			Catch ex As Exception
				Log(8, ex.Message, EventLogEntryType.Error)
				Return (False)
			Finally
				Call rs.Close(objrs(0))
			End Try
		Else
			Log(9, rs.Exception, EventLogEntryType.Warning)
			Return (False)
		End If

		sql = SQL_SELECT_FROM("t_0101")
		If rs.Open(My.Settings.ADODB_ConnectionClass, objrs(0), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
			Try
				If rs.AddNew(objrs(0)) = True Then
					objrs(0).Fields("tin000").Value = intTool + 20
					objrs(0).Fields("int000").Value = lngUID
					objrs(0).Fields("tin001").Value = bytSyu
					objrs(0).Fields("int001").Value = frm.lng1001

					objrs(0).Fields("sin010").Value = True
					objrs(0).Fields("vch010").Value = ""
					objrs(0).Fields("vch011").Value = ""
					objrs(0).Fields("vch012").Value = ""
					objrs(0).Fields("mon010").Value = 0
					objrs(0).Fields("vch013").Value = ""
					objrs(0).Fields("mon011").Value = 0
					objrs(0).Fields("mon012").Value = 0
					objrs(0).Fields("rea010").Value = 0
					objrs(0).Fields("tex010").Value = ""
					' Any bytSyu other than 0, 1 or 2 leaves sin020 unset.
					Select Case bytSyu
						Case 0
							objrs(0).Fields("sin020").Value = 0
						Case 1, 2	'買掛金・未払金
							objrs(0).Fields("sin020").Value = True
					End Select
					If rs.Update(objrs(0)) = True Then
					Else
						Log(10, rs.Exception, EventLogEntryType.Warning)
						rs.CancelUpdate(objrs(0))
						Return (False)
					End If
				Else
					Log(11, rs.Exception, EventLogEntryType.Warning)
					Return (False)
				End If
			Catch ex As Exception
				Log(12, ex.Message, EventLogEntryType.Error)
				Return (False)
			Finally
				Call rs.Close(objrs(0))
			End Try
		Else
			Log(13, rs.Exception, EventLogEntryType.Warning)
			Return (False)
		End If

		'20130705
		frm.intChange = -1
		' The result of Change_End is ignored, so the insert still reports success if it returns
		' False.
		If Change_End(frm, frm.intTool, frm.lngUID, 0) = True Then
		End If

		Call F100SyuFlg(frm, 1, 0)

		Return (True)
	End Function

	Function F100Kou(ByRef frm As F100F, Optional ByRef blnChk As Boolean = False) As Boolean

		Dim rs As New ADODB_Processing.Recordset
		Dim sql As String

		Dim objrs() As ADODB.Recordset = New ADODB.Recordset(0) {}

		Dim bytSyu As Byte

		Dim intTbl As Integer
		Dim intNen As Integer
		Dim intMon As Integer

		Dim datSta As Date
		Dim datEnd As Date
		Dim strCol As String

		Dim dat As Date


		' Both dates default to the first of the current month, for when no row or a null value is
		' found.
		datSta = DateSerial(Year(Today), Month(Today), 1)
		datEnd = DateSerial(Year(Today), Month(Today), 1)

		bytSyu = 0

		' intTbl 32 gives table t_0032. Each pass of the loop below reads the row whose int001
		' equals intMon.
		intTbl = 32

		intNen = 2010
		intMon = 2
		Do

			sql = SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000")) &
						" WHERE tin000 = " & frm.intTool + 20 &
						" AND int000 = " & frm.lngUID &
						" AND tin001 = " & bytSyu &
						" AND int001 = " & intMon
			If rs.Open(My.Settings.ADODB_ConnectionClass, objrs(0), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
				Try
					If objrs(0).BOF = False And objrs(0).EOF = False Then
						' Builds the column name from intNen. For 2010, 2010 \ 1000 + 1 = 3 picks
						' "dat", and 2010 Mod 1000 gives "010", so strCol is "dat010".
						strCol = Choose(intNen \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intNen Mod 1000, "000")
						If IsDBNull(objrs(0).Fields(strCol).Value) = False Then
							' intMon 2 supplies the start date and 3 the end date, with any time
							' part dropped.
							Select Case intMon
								Case 2		'開始日
									dat = objrs(0).Fields(strCol).Value
									datSta = dat.Date
								Case 3		'終了日
									dat = objrs(0).Fields(strCol).Value
									datEnd = dat.Date
							End Select
						End If
					End If
				Catch ex As Exception
					Log(1, ex.Message, EventLogEntryType.Error)
					Return False
				Finally
					Call rs.Close(objrs(0))
				End Try
			Else
				Log(2, rs.Exception, EventLogEntryType.Warning)
				' On a failed open the form's dates are left as they were.
				Return False
			End If
			intMon = intMon + 1
		Loop While intMon <= 3

		'開始日
		If frm.datSta.Date = datSta.Date Then
		Else
			' blnChk is only ever set to True here, so the caller's own value stands when neither
			' date changed.
			blnChk = True
			frm.datSta = datSta
		End If
		'終了日
		If frm.datEnd.Date = datEnd.Date Then
		Else
			blnChk = True
			frm.datEnd = datEnd
		End If

		Return (True)

	End Function

	Function F100Ini(ByRef frm As F100F) As Boolean

		Dim sheet As FarPoint.Win.Spread.SheetView
		Dim cc As FarPoint.Win.Spread.Column

		Dim srw As FarPoint.Win.Spread.SpreadView

		Dim Inp As FarPoint.Win.Spread.InputMap
		Dim key As FarPoint.Win.Spread.Keystroke

		sheet = frm.FpSpread4.Sheets(0)
		' The day count is inclusive. A range from the 1st to the 30th of a month gives 29 + 1 =
		' 30 columns.
		sheet.ColumnCount = DateDiff(DateInterval.Day, frm.datSta, frm.datEnd) + 1
		sheet.ColumnHeaderAutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
		sheet.ColumnHeaderAutoTextIndex = -1
		sheet = Nothing

		sheet = frm.FpSpread4.Sheets(0)
		' Clears both column header rows and undoes any spans, so every day column starts blank
		' and separate.
		For Each cc In sheet.Columns

			sheet.ColumnHeader.Cells(0, cc.Index).ColumnSpan = 1
			sheet.ColumnHeader.Cells(0, cc.Index).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
			sheet.ColumnHeader.Cells(0, cc.Index).Text = ""

			sheet.ColumnHeader.Cells(1, cc.Index).ColumnSpan = 1
			sheet.ColumnHeader.Cells(1, cc.Index).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
			sheet.ColumnHeader.Cells(1, cc.Index).Text = ""
		Next
		sheet = Nothing


		' Clipboard handling is turned off on all five spreads of the form.
		srw = frm.FpSpread1.GetRootWorkbook
		srw.AutoClipboard = False
		srw = frm.FpSpread2.GetRootWorkbook
		srw.AutoClipboard = False
		srw = frm.FpSpread3.GetRootWorkbook
		srw.AutoClipboard = False
		srw = frm.FpSpread4.GetRootWorkbook
		srw.AutoClipboard = False
		srw = frm.FpSpread5.GetRootWorkbook
		srw.AutoClipboard = False

		' Delete is mapped to no action while a shape on FpSpread4 has focus.
		Inp = frm.FpSpread4.GetInputMapWhenShapeHasFocus
		key = New FarPoint.Win.Spread.Keystroke(Keys.Delete, Keys.None)
		Inp.Put(key, FarPoint.Win.Spread.SpreadActions.None)
		frm.FpSpread4.SetInputMapWhenShapeHasFocus(Inp)

		Return (True)

	End Function
End Module
