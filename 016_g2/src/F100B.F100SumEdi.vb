' Recomputes a parent entry's summary date span from its children's entries and pushes the change
' up the hierarchy. F100SumEdi reads the children of lng002 from t_0100 and takes the earliest
' dat010 and latest dat011 of their t_0102 rows. It then deletes, updates or inserts lng002's own
' t_0102 row to match. When tab 1 of TabControl3 is selected, it also keeps frm's bar array and
' the "Summary"-named shapes on FpSpread4 in step. It then calls itself for the parent of lng002
' until it reaches a root id, finds no parent row, or finds the span unchanged.
Partial Module F100B
	''' <summary>
	''' Returns True on success. Every failure path logs with its own number and returns False,
	''' possibly after earlier rows have already been written or deleted.
	''' </summary>
	Function F100SumEdi(ByRef frm As F100F, ByRef lng002 As Integer) As Boolean
		Dim B_Par As ModuB.Bar_Parameter

		' Daten-Variablen
		Dim cmd As New g2.ADODB_Processing.Command
		Dim rst As New g2.ADODB_Processing.Recordset
		Dim ado_rst(1) As ADODB.Recordset
		Dim strSQL As String

		' Scheduling-Variablen
		Dim int1 As Integer
		Dim date1 As System.DateTime
		Dim date2 As System.DateTime
		Dim int2 As Integer
		Dim int3 As Integer
		Dim int4 As Integer
		Dim int5 As Integer
		Dim int6 As Integer
		Dim int7 As Integer
		Dim int8 As Integer
		Dim int9 As Integer
		Dim int16 As Short

		Dim shp As FarPoint.Win.Spread.DrawingSpace.PSShape
        Dim vis As Short

        Dim age As Byte

		' Sentinels for the min/max search: if no child row carries dates, date1 stays greater
		' than date2, and that is the test used later to drop the summary.
		date1 = #12/31/2099#
		date2 = #1/1/1900#
        ' With no selection (-1) the form's intSta is taken below, as a SelectedIndex of -1 does
        ' not fit in a Byte.
        If frm.frmE900 IsNot Nothing AndAlso frm.frmE900.ComboBox1.SelectedIndex >= 0 Then
            age = frm.frmE900.ComboBox1.SelectedIndex
        Else
            age = frm.intSta
        End If

		' Max-Min-Datum ermitteln
		strSQL = ModuB.SQL_SELECT_FROM("t_0100") & _
							" WHERE tin000 = " & frm.intTool + 20 & _
							" AND int000 = " & frm.lngUID & _
							" AND int002 = " & lng002 & _
							" ORDER BY int003"
		' Recordset öffnen
		If rst.Open(My.Settings.ADODB_ConnectionClass, ado_rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
			' Outer loop over the children of lng002 in t_0100, where int002 holds the parent id
			' and int001 the child id. The shared rst helper opens a second recordset, ado_rst(1),
			' per child.
			Try
				If rst.MoveFirst(ado_rst(0)) Then
					Do Until ado_rst(0).EOF
						int1 = ado_rst(0).Fields("int001").Value
						strSQL = ModuB.SQL_SELECT_FROM("t_0102") & _
											" WHERE tin000 = " & frm.intTool + 20 & _
											" AND int000 = " & frm.lngUID & _
											" AND tin001 = " & age & _
											" AND int002 = " & int1 & _
											" ORDER BY int001"
						' Recordset öffnen
						If rst.Open(My.Settings.ADODB_ConnectionClass, ado_rst(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
							Try
								If rst.MoveFirst(ado_rst(1)) Then
									Do Until ado_rst(1).EOF
										' Running minimum of start dates and maximum of end dates
										' over all children of the current tin001 value.
										If ado_rst(1).Fields("dat010").Value < date1 Then
											date1 = ado_rst(1).Fields("dat010").Value
										End If
										If ado_rst(1).Fields("dat011").Value > date2 Then
											date2 = ado_rst(1).Fields("dat011").Value
										End If

										ado_rst(1).MoveNext()
									Loop
								End If
							Catch excError As Exception
                                g2.Log(1, excError.Message, EventLogEntryType.Error)
                                F100SumEdi = False
                                Return False
							Finally
								' Closing in Finally frees ado_rst(1) before the next child reuses
								' that slot, including on the early Return in the Catch.
								rst.Close(ado_rst(1))
							End Try
						Else
                            g2.Log(2, rst.Exception, EventLogEntryType.Warning)
                            F100SumEdi = False
                            Return False
						End If

						ado_rst(0).MoveNext()
					Loop
				End If
			Catch excError As Exception
                g2.Log(3, excError.Message, EventLogEntryType.Error)
                F100SumEdi = False
                Return False
			Finally
				rst.Close(ado_rst(0))
			End Try
		Else
            g2.Log(4, rst.Exception, EventLogEntryType.Warning)
            F100SumEdi = False
            Return False
		End If

		strSQL = ModuB.SQL_SELECT_FROM("t_0102") & _
							" WHERE tin000 = " & frm.intTool + 20 & _
							" AND int000 = " & frm.lngUID & _
							" AND tin001 = " & age & _
							" AND int002 = " & lng002 & _
							" ORDER BY int001"
		' Recordset öffnen
		If rst.Open(My.Settings.ADODB_ConnectionClass, ado_rst(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
			' Opened dynamic and optimistic because the branches below edit rows in place or add
			' new ones through this recordset.
			Try

				' No child dates were found, so every summary row for lng002 is removed along with
				' its bar data and shape.
				If date1 > date2 Then

					If rst.MoveFirst(ado_rst(0)) Then
						Do Until ado_rst(0).EOF
							int1 = ado_rst(0).Fields("int001").Value

							' Bar array entries and shapes are touched only while tab index 1 is
							' selected; index 0 changes only the table.
							Select Case frm.TabControl3.SelectedIndex
								Case 0

								Case 1

									If int1 < frm.BarArray_Count Then
										' Balkenarray updaten
										B_Par.sin010 = 0
										' The entry is blanked rather than removed, so later ids
										' keep their index in the bar array.
										B_Par.lngRow = 0
										B_Par.dat010 = Nothing
										B_Par.dat011 = Nothing
										frm.BarArray_Set(int1, B_Par)

										' Shapes are matched by the name "Summary" plus the id,
										' the same name the insert branch gives new rectangles.
										For Each shp_vis As Object In frm.FpSpread4.Sheets(0).DrawingContainer.ContainedObjects
											shp = frm.FpSpread4.ActiveSheet.GetShape(CType(shp_vis, FarPoint.Win.Spread.DrawingSpace.PSShape).Name)
											If shp.Name = "Summary" & int1.ToString Then
												' Vorhandenes Element löschen
												frm.FpSpread4.ActiveSheet.RemoveShape("Summary" & int1.ToString)
												Exit For
											End If
										Next

									End If

							End Select

							ado_rst(0).MoveNext()
						Loop

						cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
						' One DELETE removes every row for lng002, so it runs once after the loop
						' instead of per row.
						cmd.CommandText = "DELETE FROM t_0102 " & _
										  "WHERE tin000 = " & frm.intTool + 20 & _
										  " AND int000 = " & frm.lngUID & _
										  " AND tin001 = " & age & _
										  " AND int002 = " & lng002
						If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
						Else
                            g2.Log(5, cmd.Exception, EventLogEntryType.Warning)
                            F100SumEdi = False
                            Return False
						End If
					End If

				Else

					If rst.MoveFirst(ado_rst(0)) Then
						' Only the first row in int001 order is kept as the summary; any further
						' rows are deleted below.
						int1 = ado_rst(0).Fields("int001").Value
						' If both dates already match, vis is set to -1, which later skips the
						' walk up to the parent, since nothing above can change.
						If ado_rst(0).Fields("dat010").Value = date1 And ado_rst(0).Fields("dat011").Value = date2 Then
							' nichts ändern
							vis = -1
						Else
							' neues Datum schreiben
							ado_rst(0).Fields("dat010").Value = date1
							ado_rst(0).Fields("dat011").Value = date2
							' On a failed Update the pending edit is cancelled before returning,
							' so the recordset is not closed with a half-applied change.
							If rst.Update(ado_rst(0)) Then
							Else
                                g2.Log(6, rst.Exception, EventLogEntryType.Warning)
                                rst.CancelUpdate(ado_rst(0))
                                F100SumEdi = False
                                Return False
							End If

							Select Case frm.TabControl3.SelectedIndex
								Case 0

								Case 1

									If int1 < frm.BarArray_Count Then

										' Balkenarray updaten
										frm.BarArray_Get(int1, B_Par)
										' The stored row index is kept so the moved shape stays on
										' the same sheet row.
										int4 = B_Par.lngRow
										B_Par.dat010 = date1
										B_Par.dat011 = date2
										frm.BarArray_Set(int1, B_Par)

										For Each shp_vis As Object In frm.FpSpread4.Sheets(0).DrawingContainer.ContainedObjects
											shp = frm.FpSpread4.ActiveSheet.GetShape(CType(shp_vis, FarPoint.Win.Spread.DrawingSpace.PSShape).Name)
											If shp.Name = "Summary" & int1.ToString Then

												' Bounds festlegen
												int8 = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
												int2 = frm.FpSpread1.Sheets(0).GetRowHeight(1)
												' Bar height is row height minus two fifths of it. A
												' row height of 25 gives 25 - 10 = 15. The top
												' offset below adds one fifth, centring the bar.
												int3 = int2 - ((int2 / 5) * 2)
												' One column per day from datSta. Example: datSta 1
												' Jan, date1 3 Jan, date2 5 Jan, column width 20
												' gives x = 2 * 20 = 40 and width (2 + 1) * 20 = 60,
												' because both end days are counted.
												int5 = DateDiff(DateInterval.Day, frm.datSta, date1)
												int6 = int5 * int8
												' When the span starts before datSta, the negative
												' day offset is added to the day count, shortening
												' the width by that many days.
												If int5 < 0 Then
													int5 = DateDiff(DateInterval.Day, date1, date2) + 1 + int5
												Else
													int5 = DateDiff(DateInterval.Day, date1, date2) + 1
												End If
												int7 = int5 * int8
												' A zero width is replaced by -1 before SetBounds.
												If int7 = 0 Then
													int7 = -1
												End If
												' Example: row 4, height 25 gives y = 4 * 25 + 5 =
												' 105.
												int9 = (int4 * int2) + (int2 / 5)
												shp.SetBounds(int6, int9, int7, int3)

												Exit For
											End If
										Next

									End If

							End Select
						End If
						' Continues from the second row: each extra row is deleted by its own
						' int001, leaving one summary row per parent.
						ado_rst(0).MoveNext()
						Do Until ado_rst(0).EOF
							int1 = ado_rst(0).Fields("int001").Value
							cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
							cmd.CommandText = "DELETE FROM t_0102 " & _
											  "WHERE tin000 = " & frm.intTool + 20 & _
											  " AND int000 = " & frm.lngUID & _
											  " AND tin001 = " & age & _
											  " AND int001 = " & int1
							If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
							Else
                                g2.Log(7, cmd.Exception, EventLogEntryType.Warning)
                                F100SumEdi = False
                                Return False
							End If

							ado_rst(0).MoveNext()
						Loop
					Else
						' No summary row exists yet, so one is created with the computed span and
						' zeroed counters.
						If rst.AddNew(ado_rst(0)) Then
							ado_rst(0).Fields("tin000").Value = frm.intTool + 20
							ado_rst(0).Fields("int000").Value = frm.lngUID
							ado_rst(0).Fields("tin001").Value = age
							' The new id comes from a per-tin001 counter on the form (values 0, 1
							' and 2). It is incremented before use, so ids never repeat within a
							' session's counter.
							Select Case age
								Case 0
									frm.lng1020 = frm.lng1020 + 1
									int1 = frm.lng1020
								Case 1
									frm.lng1021 = frm.lng1021 + 1
									int1 = frm.lng1021
								Case 2
									frm.lng1022 = frm.lng1022 + 1
									int1 = frm.lng1022
							End Select
							ado_rst(0).Fields("int001").Value = int1
							' The new id is written to both int001 and int010.
							ado_rst(0).Fields("int010").Value = int1
							ado_rst(0).Fields("int002").Value = lng002
							ado_rst(0).Fields("dat010").Value = date1
							ado_rst(0).Fields("dat011").Value = date2
							ado_rst(0).Fields("int020").Value = 0
							ado_rst(0).Fields("int021").Value = 0
							ado_rst(0).Fields("int022").Value = 0
							ado_rst(0).Fields("int023").Value = 0
							ado_rst(0).Fields("int024").Value = 0
							ado_rst(0).Fields("int025").Value = 0
							ado_rst(0).Fields("int026").Value = 0
							ado_rst(0).Fields("int027").Value = 0
							ado_rst(0).Fields("sin020").Value = 0
							ado_rst(0).Fields("sin021").Value = 0
							ado_rst(0).Fields("vch010").Value = ""
							If rst.Update(ado_rst(0)) Then
							Else
                                g2.Log(8, rst.Exception, EventLogEntryType.Warning)
                                rst.CancelUpdate(ado_rst(0))
                                F100SumEdi = False
                                Return False
							End If
						Else
                            g2.Log(9, rst.Exception, EventLogEntryType.Warning)
                            F100SumEdi = False
                            Return False
						End If

						Select Case frm.TabControl3.SelectedIndex
							Case 0

							Case 1
								' Same bounds arithmetic as the update branch, but the row is
								' found by searching FpSpread1 for the sheet row whose column 3
								' equals lng002.
								int8 = frm.FpSpread4.Sheets(0).GetColumnWidth(1)
								int2 = frm.FpSpread1.Sheets(0).GetRowHeight(1)
								int3 = CInt(CDbl(int2) - ((int2 / 5) * 2))
								' alle Zeilen durchschleifen
								For int4 = 0 To frm.FpSpread1.Sheets(0).RowCount - 1
									' Checken ob Tier vorhanden ist
									If frm.FpSpread1.Sheets(0).Cells(int4, 3).Value = lng002 Then
										' The id is held as a Short for the shape name and the bar
										' array index; the Tag keeps the Integer form.
										int16 = int1
										Dim RectangleShape As New FarPoint.Win.Spread.DrawingSpace.RectangleShape
										RectangleShape.Name = "Summary" & int16.ToString
										RectangleShape.Tag = int1.ToString
										RectangleShape.CanFocus = False
										RectangleShape.BackColor = Color.Black
										RectangleShape.CanSize = FarPoint.Win.Spread.DrawingSpace.Sizing.None
										RectangleShape.CanMove = FarPoint.Win.Spread.DrawingSpace.Moving.None
										RectangleShape.CanRotate = False
										' Bounds festlegen
										int5 = DateDiff(DateInterval.Day, frm.datSta, date1)
										int6 = int5 * int8
										If int5 < 0 Then
											int5 = DateDiff(DateInterval.Day, date1, date2) + 1 + int5
										Else
											int5 = DateDiff(DateInterval.Day, date1, date2) + 1
										End If
										int7 = int5 * int8
										If int7 = 0 Then int7 = -1
										int9 = (int4 * int2) + (int2 / 5)
										RectangleShape.SetBounds(int6, int9, int7, int3)

										frm.FpSpread4.ActiveSheet.AddShape(RectangleShape)
										RectangleShape.Visible = True

										' Balkenarray updaten
										If int16 > frm.BarArray_Count - 1 Then frm.BarArray_ReDim(int16)
										' The bar array is grown first when the new id lies past
										' its end. sin010 = -1 marks a filled entry, where the
										' delete branch writes 0.
										B_Par.sin010 = -1
										B_Par.lngRow = int4
										B_Par.dat010 = date1
										B_Par.dat011 = date2
										frm.BarArray_Set(int16, B_Par)

										Exit For
									End If
								Next

						End Select
					End If
				End If

			Catch excError As Exception
                g2.Log(10, excError.Message, EventLogEntryType.Error)
                F100SumEdi = False
                Return False
			Finally
				rst.Close(ado_rst(0))
			End Try
		Else
            g2.Log(11, rst.Exception, EventLogEntryType.Warning)
            F100SumEdi = False
            Return False
		End If

		' Recursion durch alle Projekttypen ?
		If vis = 0 Then

			' Ids 10, 20 and 30 end the walk up the hierarchy.
			Select Case lng002
				Case 10, 20, 30

				Case Else
					' Looks up lng002 as a child in t_0100 to find its parent id in int002.
					strSQL = ModuB.SQL_SELECT_FROM("t_0100") & _
														   " WHERE tin000 = " & frm.intTool + 20 & _
														   " AND int000 = " & frm.lngUID & _
														   " AND int001 = " & lng002
					' Recordset öffnen
					If rst.Open(My.Settings.ADODB_ConnectionClass, ado_rst(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
						Try
							If Not ado_rst(0).BOF And Not ado_rst(0).EOF Then
								' Recursion handles one level per call. A missing row (BOF or EOF)
								' ends it without error.
								int1 = ado_rst(0).Fields("int002").Value
								' Recursion
								If F100SumEdi(frm, int1) Then
								Else
                                    F100SumEdi = False
                                    Return False
								End If
							End If

						Catch excError As Exception
                            g2.Log(12, excError.Message, EventLogEntryType.Error)
                            F100SumEdi = False
                            Return False
						Finally
							rst.Close(ado_rst(0))
						End Try
					Else
                        g2.Log(13, rst.Exception, EventLogEntryType.Warning)
                        F100SumEdi = False
                        Return False
					End If

			End Select

		End If

		' Reached after every level has succeeded, or when the walk stopped at an unchanged span
		' or a root id.
		Return True

	End Function
End Module
