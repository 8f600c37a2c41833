' Keeps bars and link lines of a day-based chart drawn on FpSpread4 in step with the database
' tables and the form's bar and link arrays. F100AllSub walks t_0100 rows depth-first from a
' parent value and copies matching t_0101 records into SpreadDT1. F100BarAdd inserts a t_0102
' record under the next per-category counter, then draws a rectangle and stores its row and dates
' in the bar array under that number. F100BarEdi writes new dates to an existing t_0102 record and
' its bar-array entry. F100BarLin reads that entry back to re-lay the link lines recorded in
' t_0104, so it must run after the entry is stored.
Partial Module F100B
	''' <summary>
	''' For each t_0100 child of lng002, ordered by int003, the child's int001 is looked up in
	''' t_0101 under category bytKub and appended to SpreadDT1. The function then recurses with that
	''' int001 as the new parent, so a node's whole subtree is added before its next sibling. A
	''' parent with no children returns True. Failures at any depth return False to every level
	''' above, and rows already added stay in SpreadDT1.
	''' </summary>
	Function F100AllSub(ByRef frm As F100F, ByRef intTool As Short, ByRef lngUID As Integer, ByRef bytKub As Byte, ByRef lng002 As Integer) As Boolean
		'-----------------------------------------------------------------------------------------
		' AUFGABE: Gleichen DATENSATZ in anderen REGISTER kopieren
		'-----------------------------------------------------------------------------------------

		Dim SQL As String
		' The child's int001 serves both as the t_0101 key and as the parent value for the
		' recursive call.
		Dim lngNeu As Integer

		Dim rsDaten As New ADODB_Processing.Recordset
		' Index 0 holds the child list and index 1 the per-child lookup. The array is local, so
		' each recursion level has its own pair.
		Dim rsR(1) As ADODB.Recordset 'Recordset it n Items

		' Tool numbers are stored offset by 20, e.g. intTool 3 queries tin000 = 23; values are
		' concatenated straight into the SQL text.
		SQL = SQL_SELECT_FROM("t_0100") & " WHERE tin000 = " & intTool + 20
		SQL = SQL & " AND int000 = " & lngUID
		SQL = SQL & " AND int002 = " & lng002
		SQL = SQL & " ORDER BY int003"

		' Forward-only, read-only: the child list is read once in order and never written.
		If rsDaten.Open(My.Settings.ADODB_ConnectionClass, rsR(0), SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
			Try
				If rsDaten.MoveFirst(rsR(0)) Then
					Do While rsR(0).EOF = False
						' NEUE int001 AM SPRUNGZIEL
						lngNeu = rsR(0).Fields("int001").Value

						'-----------------------------------------------------------------------------------------
						' SUCHEN NACH NEUEM DATENSATZ---
						'-----------------------------------------------------------------------------------------
						SQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20
						SQL = SQL & " AND int000 = " & lngUID
						SQL = SQL & " AND tin001 = " & bytKub
						SQL = SQL & " AND int001 = " & lngNeu

						' The lookup recordset is opened and closed inside each iteration, so only
						' rsR(0) stays open across the recursive call.
						If rsDaten.Open(My.Settings.ADODB_ConnectionClass, rsR(1), SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
							Try
								' WENN BOF = TRUE ODER EOF= TRUE, ES WAR ZUM SPRUNGZIEL KEINE DATEN ANGEFÜRT---> BZW. WURDE NICHT BEKOMMEN, AM SPRUNGZIEL IST KEINER DATENSATZ--> AUSLASSEN
								If rsR(1).BOF = False And rsR(1).EOF = False Then
									Dim Rowx As DataRow
									' NEUER DATENSATZ ---
									Rowx = frm.SpreadDT1.NewRow

									' WERTE HOLEN---
									For Each column As FarPoint.Win.Spread.Column In frm.FpSpread1.Sheets(0).Columns
										' Every DataField bound to sheet 0 of FpSpread1 must exist
										' as a field of t_0101, otherwise the exception is logged
										' as code 1 and the walk stops.
										Rowx(column.DataField) = rsR(1).Fields(column.DataField).Value
									Next
									frm.SpreadDT1.Rows.Add(Rowx)
								End If
							Catch ex As Exception
								Log(1, ex.Message, EventLogEntryType.Error)
								F100AllSub = False
								Exit Function
							Finally
								' Finally runs even when the Catch leaves with Exit Function, so
								' the lookup recordset is always closed.
								rsDaten.Close(rsR(1))
							End Try

						Else
							Log(2, rsDaten.Exception, EventLogEntryType.Warning)
							F100AllSub = False
							Exit Function
						End If

						' REKURSIV---
						If F100AllSub(frm, intTool, lngUID, bytKub, lngNeu) = True Then
							' GUT---
						Else
							' The deeper call has already logged its own error, so this level only
							' passes False upward.
							F100AllSub = False
							Exit Function
						End If

						' Advancing happens only after the whole subtree of the current child has
						' been processed.
						rsR(0).MoveNext()
					Loop
				End If
			Catch ex As Exception
				Log(3, ex.Message, EventLogEntryType.Error)
				F100AllSub = False
				Exit Function
			Finally
				rsDaten.Close(rsR(0))
			End Try

		Else
			Log(4, rsDaten.Exception, EventLogEntryType.Warning)
			F100AllSub = False
			Exit Function
		End If

		F100AllSub = True

	End Function

	''' <summary>
	''' Saves the t_0102 record first; drawing and the bar-array entry follow only when lngRow is
	''' not negative. A caller passing -1 therefore stores the bar without showing it.
	''' </summary>
	Function F100BarAdd(ByRef frm As F100F, ByRef bytKub As Byte, ByRef lng002 As Integer, ByRef dat010 As Date, ByRef dat011 As Date, ByRef lngRow As Integer) As Boolean
		'-----------------------------------------------------------------------------------------
		' AUFGABE: Bar zur Grafik hinzufügen und zur Array hinzufügen
		'-----------------------------------------------------------------------------------------

		Dim SQL As String
		Dim lngBarID As Integer

		Dim rsDaten As New ADODB_Processing.Recordset
		Dim rsR(0) As ADODB.Recordset 'Recordset it n Items

		SQL = SQL_SELECT_FROM("t_0102") '0 Records (Structure only)

		If rsDaten.Open(My.Settings.ADODB_ConnectionClass, rsR(0), SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
			Try
				If rsDaten.AddNew(rsR(0)) Then
					' The same tool offset of 20 is used as in the read queries, so the record is
					' found again by them.
					rsR(0).Fields("tin000").Value = frm.intTool + 20
					rsR(0).Fields("int000").Value = frm.lngUID
					rsR(0).Fields("tin001").Value = bytKub
					' Each category 0 to 2 has its own counter on the form, e.g. lng1021 = 4 with
					' bytKub 1 gives ID 5. Any other bytKub leaves lngBarID at 0. The counter is
					' raised before Update, so a failed save still uses up the number.
					Select Case bytKub
						Case 0
							frm.lng1020 += 1
							lngBarID = frm.lng1020
						Case 1
							frm.lng1021 += 1
							lngBarID = frm.lng1021

						Case 2
							frm.lng1022 += 1
							lngBarID = frm.lng1022
					End Select


					rsR(0).Fields("int001").Value = lngBarID
					rsR(0).Fields("int002").Value = lng002
					rsR(0).Fields("dat010").Value = dat010
					rsR(0).Fields("dat011").Value = dat011
					' Each bar gets two consecutive numbers that never overlap: ID 1 gives 1 and
					' 2, ID 5 gives 9 and 10.
					rsR(0).Fields("int010").Value = lngBarID * 2 - 1
					rsR(0).Fields("int011").Value = lngBarID * 2
					' The other numeric fields start at zero and the text field empty.
					rsR(0).Fields("int020").Value = 0
					rsR(0).Fields("int021").Value = 0
					rsR(0).Fields("int022").Value = 0
					rsR(0).Fields("int023").Value = 0
					rsR(0).Fields("int024").Value = 0
					rsR(0).Fields("int025").Value = 0
					rsR(0).Fields("int026").Value = 0
					rsR(0).Fields("int027").Value = 0
					rsR(0).Fields("sin020").Value = 0
					rsR(0).Fields("sin021").Value = 0
					rsR(0).Fields("vch010").Value = ""

					If rsDaten.Update(rsR(0)) Then
					Else
						Log(1, rsDaten.Exception, EventLogEntryType.Warning)
						' CancelUpdate discards the pending new row so the recordset can be closed
						' cleanly.
						rsDaten.CancelUpdate(rsR(0))
						F100BarAdd = False
						Exit Function
					End If
				Else
					Log(2, rsDaten.Exception, EventLogEntryType.Warning)
					F100BarAdd = False
					Exit Function
				End If

			Catch ex As Exception
				Log(3, ex.Message, EventLogEntryType.Error)
				F100BarAdd = False
				Exit Function
			Finally

				rsDaten.Close(rsR(0))
			End Try

		Else
			Log(4, rsDaten.Exception, EventLogEntryType.Warning)
			F100BarAdd = False
			Exit Function
		End If

		'---------------------------------------------------------------------
		' GRAFIK DARSTELLEN---
		'---------------------------------------------------------------------
		Dim rec As FarPoint.Win.Spread.DrawingSpace.RectangleShape
		Dim bar_par As Bar_Parameter

		Dim intEbene As Short
		Dim lngTage As Integer
		Dim lngX1 As Integer
		Dim lngY1 As Integer
		Dim lngDX1 As Integer
		Dim lngDY1 As Integer
		Dim lngColumnWidth As Integer
		Dim lngRowHeight As Integer

		If lngRow > -1 Then

			lngColumnWidth = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
			lngRowHeight = frm.FpSpread1.Sheets(0).GetRowHeight(1)
			' Bar height is three fifths of a row; with row height 20 that is 20 - 8 = 12.
			lngDY1 = CInt(lngRowHeight - (CDbl(lngRowHeight) / 5 * 2))
			' The bar ID doubles as shape-name suffix and bar-array index; being Short, IDs above
			' 32767 do not fit.
			intEbene = lngBarID

			rec = New FarPoint.Win.Spread.DrawingSpace.RectangleShape
			rec.Name = "Activity" + intEbene.ToString
			rec.Tag = lngBarID.ToString
			rec.BackColor = Color.RoyalBlue
			rec.CanSize = FarPoint.Win.Spread.DrawingSpace.Sizing.Width
			rec.CanMove = FarPoint.Win.Spread.DrawingSpace.Moving.Horizontal
			rec.CanRotate = False

			' X is the number of days from the chart start datSta to the bar start, times the
			' column width; 3 days at width 25 gives X = 75.
			lngTage = CInt(DateDiff(DateInterval.Day, frm.datSta, dat010))
			lngX1 = lngTage * lngColumnWidth

			If lngTage < 0 Then
				' For a bar starting before datSta, the days before the chart are subtracted:
				' starting 2 days early and lasting 5 days inclusive gives 4 + 1 - 2 = 3 visible
				' days.
				lngTage = CInt(DateDiff(DateInterval.Day, dat010, dat011) + 1 + lngTage)
			Else
				' The +1 counts both end days, so a bar starting and ending on the same day is one
				' column wide.
				lngTage = CInt(DateDiff(DateInterval.Day, dat010, dat011) + 1)
			End If

			lngDX1 = lngTage * lngColumnWidth

			' DAUER IST 0 DANN AUF 1 DAUER SETZEN---
			If lngDX1 = 0 Then
				' Zero occurs when the bar ends the day before datSta, e.g. starting 3 days early
				' with dat011 two days after dat010: 2 + 1 - 3 = 0.
				lngDX1 = -1
			End If

			' The bar starts a fifth of a row below the row top, so with height 20 it spans 4 to
			' 16 and leaves equal margins of 4.
			lngY1 = CInt((lngRow * lngRowHeight) + (lngRowHeight / 5))
			rec.SetBounds(lngX1, lngY1, lngDX1, lngDY1)
			frm.FpSpread4.ActiveSheet.AddShape(rec)
			rec.Visible = True
			frm.FpSpread4.Sheets(0).RowHeader.Cells(lngRow, 0).BackColor = Color.Empty

			' The array is grown first so index intEbene can be written by BarArray_Set.
			If intEbene > frm.BarArray_Count - 1 Then
				frm.BarArray_ReDim(intEbene)
			End If

			bar_par.sin010 = -1
			bar_par.lngRow = lngRow
			bar_par.dat010 = dat010
			bar_par.dat011 = dat011
			frm.BarArray_Set(intEbene, bar_par)
		End If

		F100BarAdd = True

	End Function

	Function F100BarEdi(ByRef frm As F100F, ByRef intInd As Short, ByRef lng002 As Integer, ByRef dat010 As Date, ByRef dat011 As Date, ByRef lngRow As Integer) As Boolean
		'-----------------------------------------------------------------------------------------
		' AUFGABE: Link Änderungen in Grafik darstellen und in der Array festschreiben
		'-----------------------------------------------------------------------------------------


		Dim rsDaten As New ADODB_Processing.Recordset
		Dim bar_par As Bar_Parameter

		Dim bytKub As Byte
		Dim intInd2 As Integer
		Dim SQL As String

		bytKub = frm.frmE900.ComboBox1.SelectedIndex
		intInd2 = intInd

		Dim rsR(0) As ADODB.Recordset
		' The category comes from the selected position of frmE900.ComboBox1, so it must match the
		' category the bar was added under.
		SQL = SQL_SELECT_FROM("t_0102") & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID & " AND tin001 = " & bytKub & " AND int001 = " & intInd2

		If rsDaten.Open(My.Settings.ADODB_ConnectionClass, rsR(0), SQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
			Try
				' A missing record is not an error: the bar-array entry is still updated and True
				' returned.
				If rsR(0).BOF = False And rsR(0).EOF = False Then
					rsR(0).Fields("dat010").Value = dat010
					rsR(0).Fields("dat011").Value = dat011
					If rsDaten.Update(rsR(0)) Then
					Else
						Log(1, rsDaten.Exception, EventLogEntryType.Warning)
						rsDaten.CancelUpdate(rsR(0))
						F100BarEdi = False
						Exit Function
					End If
				End If

			Catch ex As Exception
				Log(2, ex.Message, EventLogEntryType.Error)
				F100BarEdi = False
				Exit Function
			Finally

				rsDaten.Close(rsR(0))
			End Try
		Else
			Log(3, rsDaten.Exception, EventLogEntryType.Warning)
			F100BarEdi = False
			Exit Function
		End If
		' Reached only after a successful save; every failure path exits first, so the array keeps
		' its old values.
		bar_par.sin010 = -1
		bar_par.lngRow = lngRow
		bar_par.dat010 = dat010
		bar_par.dat011 = dat011
		frm.BarArray_Set(intInd, bar_par)

		F100BarEdi = True
	End Function

	''' <summary>
	''' Re-lays both line shapes of each link attached to bar intInd: EventX is the horizontal part,
	''' EventY the vertical. The first pass takes t_0104 rows whose int002 is the bar, runs the line
	''' up to the bar start and sets the link's end date to it. The second pass takes rows whose
	''' int003 is the bar, runs the line from the bar end and sets the link's start date to it.
	''' </summary>
	Function F100BarLin(ByRef frm As F100F, ByRef intInd As Short) As Boolean
		'-----------------------------------------------------------------------------------------
		' AUFGABE: Link Änderungen in Grafik darstellen
		'-----------------------------------------------------------------------------------------

		Dim SQL As String
		Dim intInd2 As Integer
		Dim lngTage As Integer
		Dim lngX11 As Integer
		Dim lngY11 As Integer

		Dim lngX13 As Integer
		Dim lngY13 As Integer
		Dim lngDX11 As Integer
		Dim lngDY11 As Integer

		Dim lngColumnWidth As Integer
		Dim lngRowHeight As Integer
		Dim lngDY1 As Integer

		Dim lngLine_RowIND As Integer

		Dim datTagStart As Date
		Dim datTagEnd As Date
		Dim rsDaten As New ADODB_Processing.Recordset
		Dim link_par As Link_Parameter
		Dim bar_par As Bar_Parameter

		Dim intSysID As Short
		Dim lngUID As Integer
		Dim bytKub As Byte
		Dim intInd1 As Short

		intSysID = frm.intTool
		lngUID = frm.lngUID
		bytKub = frm.frmE900.ComboBox1.SelectedIndex
		intInd2 = intInd
		' BAR NEHMEN--- FÜR lngRow UND datTagStart + datTagEnd---
		frm.BarArray_Get(intInd, bar_par)
		lngLine_RowIND = bar_par.lngRow
		datTagStart = bar_par.dat010
		datTagEnd = bar_par.dat011

		lngColumnWidth = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
		lngRowHeight = frm.FpSpread1.Sheets(0).GetRowHeight(1)
		lngDY1 = CInt(lngRowHeight - (CDbl(lngRowHeight) / 5 * 2))
		Dim rsR(2) As ADODB.Recordset
		SQL = SQL_SELECT_FROM("t_0104") & " WHERE tin000 = " & intSysID + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub & " AND int002 = " & intInd2 & " ORDER BY int001"

		If rsDaten.Open(My.Settings.ADODB_ConnectionClass, rsR(0), SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then
			Try
				If rsDaten.MoveFirst(rsR(0)) Then
					Do While rsR(0).EOF = False
						'---------------------------------------------------------------------
						' COOL BESTIMMUNG---
						'---------------------------------------------------------------------

						intInd1 = rsR(0).Fields("int001").Value

						' Link numbers beyond the link array are skipped without error.
						If intInd1 < frm.LinkArray_Count Then
							frm.LinkArray_Get(intInd1, link_par)
							' von Punkt x nach y---

							' GETTING POINTER DEFINED WHEN ADDED
							Dim linx As FarPoint.Win.Spread.DrawingSpace.LineShape
							linx = CType(frm.FpSpread4.ActiveSheet.GetShape("EventX" + intInd1.ToString), FarPoint.Win.Spread.DrawingSpace.LineShape)

							' FROM BAR TO LINE--- X1 & Y1
							lngTage = CInt(DateDiff(DateInterval.Day, frm.datSta, link_par.dat010) + 1)
							lngX11 = lngTage * lngColumnWidth
							If lngTage < 0 Then
								lngTage = CInt(DateDiff(DateInterval.Day, link_par.dat010, datTagStart) - 1 + lngTage)
							Else
								' Width reaches the day before the bar start: a bar starting 6
								' days after datSta gives 4 - 1 = 3 columns, ending at 150, the
								' bar's left edge.
								lngTage = CInt(DateDiff(DateInterval.Day, link_par.dat010, datTagStart) - 1)
							End If


							If lngLine_RowIND = link_par.lngRop Then
								lngDX11 = lngTage * lngColumnWidth
							Else
								' On another row the extra half column ends the line at 162.5, the
								' centre of the bar's first column where the vertical part is
								' placed.
								lngDX11 = CInt((lngTage * lngColumnWidth) + (lngColumnWidth / 2))
							End If

							If lngDX11 = 0 Then
								lngDX11 = -1
							End If

							' The horizontal part sits in the middle of the link's own row lngRop.
							lngY11 = CInt((link_par.lngRop * lngRowHeight) + (lngRowHeight / 2))

							linx.SetBounds(lngX11, lngY11, lngDX11, -1)
							' -----------------------------------------------

							Dim liny As FarPoint.Win.Spread.DrawingSpace.LineShape
							liny = CType(frm.FpSpread4.ActiveSheet.GetShape("EventY" + intInd1.ToString), FarPoint.Win.Spread.DrawingSpace.LineShape)

							' SPRUNG ENDE BEGINNEN
							lngX13 = CInt(DateDiff(DateInterval.Day, frm.datSta, datTagStart))

							If lngLine_RowIND = link_par.lngRop Then
								lngX13 = lngX13 * lngColumnWidth
								lngY13 = CInt((bar_par.lngRow * lngRowHeight) + (lngRowHeight / 2))
							Else
								' When the bar is above, the vertical part starts at four fifths
								' of the bar row, the bar's lower edge; otherwise it starts
								' mid-row of the link row and runs down.
								If lngLine_RowIND < link_par.lngRop Then
									lngX13 = CInt((lngX13 * lngColumnWidth) + (lngColumnWidth / 2))
									lngY13 = CInt((bar_par.lngRow * lngRowHeight) + (lngRowHeight / 5 * 4))
								Else
									lngX13 = CInt((lngX13 * lngColumnWidth) + (lngColumnWidth / 2))
									lngY13 = CInt((link_par.lngRop * lngRowHeight) + (lngRowHeight / 2))
								End If
							End If

							If lngLine_RowIND = link_par.lngRop Then
								lngDY11 = -1
							Else
								' Length is rows apart times height, minus half a row, plus a
								' fifth: height 20, two rows apart gives 40 - 10 + 4 = 34, from
								' the bar's lower edge at 16 down to the link row middle at 50.
								lngDY11 = CInt((Math.Abs(bar_par.lngRow - link_par.lngRop) * lngRowHeight) - (lngRowHeight / 2) + ((lngRowHeight / 5) * 1))
							End If
							liny.SetBounds(lngX13, lngY13, -1, lngDY11)
							'--------------------------------------
							' Link LINE updaten nach Änderung von RechtsKlick
							link_par.dat011 = datTagStart
							frm.LinkArray_Set(intInd1, link_par)
						End If
						rsR(0).MoveNext()
					Loop
				End If
			Catch ex As Exception
				Log(1, ex.Message, EventLogEntryType.Error)
				F100BarLin = False
				Exit Function
			Finally
				' rsR(0) is closed here and reopened for the second pass.
				rsDaten.Close(rsR(0))
			End Try
		Else
			Log(2, rsDaten.Exception, EventLogEntryType.Warning)
			F100BarLin = False
			Exit Function
		End If

		SQL = SQL_SELECT_FROM("t_0104") & " WHERE tin000 = " & intSysID + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub & " AND int003 = " & intInd2 & " ORDER BY int001"

		If rsDaten.Open(My.Settings.ADODB_ConnectionClass, rsR(0), SQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

			Try
				If rsDaten.MoveFirst(rsR(0)) Then
					Do While rsR(0).EOF = False
						'---------------------------------------------------------------------
						' COOL BESTIMMUNG---
						'---------------------------------------------------------------------

						intInd1 = rsR(0).Fields("int001").Value


						If intInd1 < frm.LinkArray_Count Then
							frm.LinkArray_Get(intInd1, link_par)
							' von Punkt x nach y---

							' GETTING POINTER DEFINED WHEN ADDED
							Dim linx As FarPoint.Win.Spread.DrawingSpace.LineShape
							linx = CType(frm.FpSpread4.ActiveSheet.GetShape("EventX" + intInd1.ToString), FarPoint.Win.Spread.DrawingSpace.LineShape)

							' FROM BAR TO LINE--- X1 & Y1
							lngTage = CInt(DateDiff(DateInterval.Day, frm.datSta, datTagEnd) + 1)
							lngX11 = lngTage * lngColumnWidth
							If lngTage < 0 Then
								lngTage = CInt(DateDiff(DateInterval.Day, datTagEnd, link_par.dat011) - 1 + lngTage)
							Else
								' With the link's end date on day 9, width is 4 - 1 = 3 columns,
								' ending at 225; on another row the extra half column reaches
								' 237.5, the vertical part's X.
								lngTage = CInt(DateDiff(DateInterval.Day, datTagEnd, link_par.dat011) - 1)
							End If


							If lngLine_RowIND = link_par.lngRow Then
								lngDX11 = lngTage * lngColumnWidth
							Else
								lngDX11 = CInt((lngTage * lngColumnWidth) + (lngColumnWidth / 2))
							End If

							If lngDX11 = 0 Then
								lngDX11 = -1
							End If

							' Unlike the first pass, the horizontal part sits mid-row of the bar's
							' own row.
							lngY11 = CInt((lngLine_RowIND * lngRowHeight) + (lngRowHeight / 2))

							linx.SetBounds(lngX11, lngY11, lngDX11, 1)

							Dim liny As FarPoint.Win.Spread.DrawingSpace.LineShape
							liny = CType(frm.FpSpread4.ActiveSheet.GetShape("EventY" + intInd1.ToString), FarPoint.Win.Spread.DrawingSpace.LineShape)

							lngX13 = CInt(DateDiff(DateInterval.Day, frm.datSta, link_par.dat011))
							lngX13 = CInt((lngX13 * lngColumnWidth) + (lngColumnWidth / 2))

							If link_par.lngRow < lngLine_RowIND Then
								' If the link row is above, the vertical part runs from its lower
								' edge down to the bar-row middle; otherwise from the bar-row
								' middle down to the top edge of the link row's bar, e.g. 10 + 34
								' = 44 = 40 + 4.
								lngY13 = CInt((link_par.lngRow * lngRowHeight) + (lngRowHeight / 5 * 4))
							Else
								lngY13 = CInt((lngLine_RowIND * lngRowHeight) + (lngRowHeight / 2))
							End If

							If lngLine_RowIND = link_par.lngRow Then
								lngDY11 = 1
							Else
								lngDY11 = CInt((Math.Abs(lngLine_RowIND - link_par.lngRow) * lngRowHeight) - (lngRowHeight / 2) + ((lngRowHeight / 5) * 1))
							End If
							liny.SetBounds(lngX13, lngY13, 1, lngDY11)
							'--------------------------------------
							' Link LINE updaten nach Änderung von RechtsKlick
							link_par.dat010 = datTagEnd
							frm.LinkArray_Set(intInd1, link_par)
						End If
						rsR(0).MoveNext()
					Loop
				End If
			Catch ex As Exception
				Log(3, ex.Message, EventLogEntryType.Error)
				F100BarLin = False
				Exit Function
			Finally
				rsDaten.Close(rsR(0))
			End Try
		Else
			Log(4, rsDaten.Exception, EventLogEntryType.Warning)
			F100BarLin = False
			Exit Function
		End If

		F100BarLin = True

	End Function

End Module
