' Draws the annotations of one link between two points onto an Excel worksheet reached through
' late binding, sizing and placing shapes from the grid size sngGrd. A first pass adds an unfilled
' circle at each end whose flag is set, optionally with a number inside. A second pass walks eight
' values of lngDat and, depending on the PropertyArray switches in slots 60 to 65, either collects
' them into one shared caption or places separate text boxes near the ends. The shared caption is
' added only after that loop, centred below the link.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Core
Partial Module F100B
	''' <summary>
	''' Returns True when all shapes were added. On an exception it returns False with the message
	''' in strException, and any shapes already added stay on the sheet.
	''' </summary>
	Public Function F100OutNetEve(ByRef Q000F As Q000F, ByRef frm As Object, ByRef wSheetExcel As Object, ByRef wRangeExcel As Object, ByRef sngGrd As Single, ByRef intLaS As Short, ByRef intLaE As Short, ByRef sngX1 As Single, ByRef sngY1 As Single, ByRef sngX2 As Single, ByRef sngY2 As Single, ByRef lngDat() As Integer, ByRef str010 As String, ByRef strException As String) As Boolean
		'
		'Output per raccordo filiale
		'
		Dim intI As Short
		Dim intI2 As Short
		Dim lngPosId As Integer
		Dim strSel As String = ""
		Dim strNam As String = ""
		Try
			
			' intI 0 selects the start flag and point and intI 1 the end. Choose is 1-based, hence
			' intI + 1. A flag counts as set when it equals True, which for a Short is -1.
			For intI = 0 To 1
				Select Case VB.Choose(intI + 1, intLaS, intLaE)
					Case True
						wSheetExcel.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 1, 1, 1, 1)
						' Each new shape is addressed through the index GetShapesIndex returns
						' right after the add, and all later settings go through that index.
						lngPosId = GetShapesIndex((1), wSheetExcel)
						Select Case intI
							Case 0
								' Offsetting by half the grid centres the circle of width sngGrd
								' on the point: with sngX1 = 100 and sngGrd = 10, Left is 95.
								wSheetExcel.Shapes(lngPosId).Left = sngX1 - sngGrd / 2
								wSheetExcel.Shapes(lngPosId).Top = sngY1 - sngGrd / 2
								' When PropertyArray(66) is 1, the circle shows lngDat(10) at the
								' start or lngDat(11) at the end, in the font size held in
								' PropertyArray(68).
								If PropertyArray(66).lngDat = 1 Then
									wSheetExcel.Shapes(lngPosId).TextFrame.Characters.Text = CStr(lngDat(10))
									wSheetExcel.Shapes(lngPosId).TextFrame.Characters.Font.Size = PropertyArray(68).lngDat
								End If
							Case 1
								wSheetExcel.Shapes(lngPosId).Left = sngX2 - sngGrd / 2
								wSheetExcel.Shapes(lngPosId).Top = sngY2 - sngGrd / 2
								If PropertyArray(66).lngDat = 1 Then
									wSheetExcel.Shapes(lngPosId).TextFrame.Characters.Text = CStr(lngDat(11))
									wSheetExcel.Shapes(lngPosId).TextFrame.Characters.Font.Size = PropertyArray(68).lngDat
								End If
						End Select
						wSheetExcel.Shapes(lngPosId).Width = sngGrd
						wSheetExcel.Shapes(lngPosId).Height = sngGrd
						wSheetExcel.Shapes(lngPosId).Fill.Visible = MsoTriState.msoFalse
				End Select
			Next intI
			
			' Maps the eight positions onto six switches: 0 to slot 0, 1 and 2 to slot 1, 3 and 4
			' to slot 2, and 5, 6 and 7 to slots 3, 4 and 5. The switch read is PropertyArray(60 +
			' slot).
			For intI = 0 To 7 'elenco caratteristiche posate su quello che diventa uno shape
				Select Case intI
					Case 0
						intI2 = 0
					Case 1, 2
						intI2 = 1
					Case 3, 4
						intI2 = 2
					Case 5
						intI2 = 3
					Case 6
						intI2 = 4
					Case 7
						intI2 = 5
				End Select
				' Only -1 produces output; 0 and any other value leave the position out.
				Select Case PropertyArray(60 + intI2).lngDat
					Case 0
						'Niente
					Case -1
						Select Case intI2
							Case 0, 3, 4, 5
								Select Case intI2
									Case 0
										strNam = CStr(lngDat(intI))
									Case 3
										strNam = "[" & CStr(lngDat(intI)) & "]"
									Case 4
										strNam = "(" & CStr(lngDat(intI)) & ")"
									Case 5
										' Slot 5 takes its text from str010 rather than from
										' lngDat.
										strNam = str010
								End Select
								
								Select Case intI2
									Case 0, 3, 4
										' Each entry is prefixed with a space, so lngDat(0) = 12
										' and lngDat(5) = 3 build " 12 [3]". The text is placed
										' only after the loop.
										strSel = strSel & " " & strNam
									Case 5
										wSheetExcel.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = strNam
										lngPosId = GetShapesIndex((17), wSheetExcel)
										wSheetExcel.Shapes(lngPosId).Line.Visible = MsoTriState.msoFalse
										wSheetExcel.Shapes(lngPosId).Fill.Visible = MsoTriState.msoFalse
										' AutoSize is set before Width and Height are read,
										' because the position is computed from the fitted size.
										wSheetExcel.Shapes(lngPosId).TextFrame.AutoSize = True
										' Centres the box between the two X coordinates: X1 = 100,
										' X2 = 300 and width 40 give Left = 100 + (200 - 40) / 2 =
										' 180. Top puts its bottom edge at the top of the start
										' circle.
										wSheetExcel.Shapes(lngPosId).Left = sngX1 + ((sngX2 - sngX1) - wSheetExcel.Shapes(lngPosId).Width) / 2
										wSheetExcel.Shapes(lngPosId).Top = sngY1 - sngGrd / 2 - wSheetExcel.Shapes(lngPosId).Height
										wSheetExcel.Shapes(lngPosId).TextFrame.Characters.Font.Size = PropertyArray(68).lngDat
								End Select
								
							Case 1, 2
								strNam = CStr(lngDat(intI))
								' Odd positions label the start and are drawn only if intLaS is
								' set; even positions label the end and need intLaE.
								Select Case intI
									Case 1, 3
										If intLaS = True Then
											wSheetExcel.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = strNam
											lngPosId = GetShapesIndex((17), wSheetExcel)
											Select Case intI2
												' Slot 1 is borderless and right-aligned so that it
												' ends at the point's X. Slot 2 has a visible border
												' and begins at that X. Both sit above the circle.
												Case 1
													wSheetExcel.Shapes(lngPosId).Line.Visible = MsoTriState.msoFalse
													wSheetExcel.Shapes(lngPosId).Fill.Visible = MsoTriState.msoFalse
													wSheetExcel.Shapes(lngPosId).TextFrame.AutoSize = True
													wSheetExcel.Shapes(lngPosId).Left = sngX1 - wSheetExcel.Shapes(lngPosId).Width
													wSheetExcel.Shapes(lngPosId).Top = sngY1 - sngGrd / 2 - wSheetExcel.Shapes(lngPosId).Height
												Case 2
													wSheetExcel.Shapes(lngPosId).Line.Visible = MsoTriState.msoTrue
													wSheetExcel.Shapes(lngPosId).Fill.Visible = MsoTriState.msoFalse
													wSheetExcel.Shapes(lngPosId).TextFrame.AutoSize = True
													wSheetExcel.Shapes(lngPosId).Left = sngX1
													wSheetExcel.Shapes(lngPosId).Top = sngY1 - sngGrd / 2 - wSheetExcel.Shapes(lngPosId).Height
											End Select
											wSheetExcel.Shapes(lngPosId).TextFrame.Characters.Font.Size = PropertyArray(68).lngDat
										End If
									Case 2, 4
										
										If intLaE = True Then
											
											wSheetExcel.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = strNam
											lngPosId = GetShapesIndex((17), wSheetExcel)
											Select Case intI2
												Case 1
													wSheetExcel.Shapes(lngPosId).Line.Visible = MsoTriState.msoFalse
													wSheetExcel.Shapes(lngPosId).Fill.Visible = MsoTriState.msoFalse
													wSheetExcel.Shapes(lngPosId).TextFrame.AutoSize = True
													wSheetExcel.Shapes(lngPosId).Left = sngX2 - wSheetExcel.Shapes(lngPosId).Width
													wSheetExcel.Shapes(lngPosId).Top = sngY2 - sngGrd / 2 - wSheetExcel.Shapes(lngPosId).Height
												Case 2
													wSheetExcel.Shapes(lngPosId).Line.Visible = MsoTriState.msoTrue
													wSheetExcel.Shapes(lngPosId).Fill.Visible = MsoTriState.msoFalse
													wSheetExcel.Shapes(lngPosId).TextFrame.AutoSize = True
													wSheetExcel.Shapes(lngPosId).Left = sngX2
													wSheetExcel.Shapes(lngPosId).Top = sngY2 - sngGrd / 2 - wSheetExcel.Shapes(lngPosId).Height
											End Select
											wSheetExcel.Shapes(lngPosId).TextFrame.Characters.Font.Size = PropertyArray(68).lngDat
										End If
										
								End Select
								
						End Select
				End Select
			Next intI
			
			' The collected caption is added only when at least one of slots 0, 3 or 4
			' contributed. It is centred between the ends and placed just below the start circle.
			If Len(strSel) > 0 Then
				wSheetExcel.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, 1, 1, 1, 1).TextFrame.Characters.Text = strSel
				lngPosId = GetShapesIndex((17), wSheetExcel)
				wSheetExcel.Shapes(lngPosId).Line.Visible = MsoTriState.msoFalse
				wSheetExcel.Shapes(lngPosId).Fill.Visible = MsoTriState.msoFalse
				wSheetExcel.Shapes(lngPosId).TextFrame.AutoSize = True
				wSheetExcel.Shapes(lngPosId).Left = sngX1 + ((sngX2 - sngX1) - wSheetExcel.Shapes(lngPosId).Width) / 2
				wSheetExcel.Shapes(lngPosId).Top = sngY1 + sngGrd / 2
				wSheetExcel.Shapes(lngPosId).TextFrame.Characters.Font.Size = PropertyArray(68).lngDat
			End If
			
		Catch ex As Exception
			
			' The error is logged before its message is copied out for the caller.
			Log(1, ex.Message, EventLogEntryType.Error)
			strException = ex.Message
			Return False
			
		End Try
		
		Return True
	End Function
End Module
