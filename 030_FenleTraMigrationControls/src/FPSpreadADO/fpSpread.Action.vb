' Gives the spreadsheet control a command-style interface: callers set the stored coordinates
' (_Row, _Col, _Row2, _Col2, the destination cell), BlockMode and the border settings, then assign
' Action, and the setter runs the matching operation on the first sheet. The private range
' properties and count functions turn the two corners, which may come in either order or be -1,
' into a start cell and inclusive row and column counts for those operations. RemoveCellSpan and
' ClearRange take 1-based arguments and pass 0-based indexes to the sheet. The remaining
' properties mostly store settings in backing fields that Action reads later.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Namespace FPSpreadADO
Partial Public Class fpSpread
	Inherits FarPoint.Win.Spread.FpSpread

	''' <summary>
	''' Any exception raised while running an action is caught and reported in a message box, not
	''' rethrown, so the caller continues normally.
	''' </summary>
	Public Property Action() As ActionConstants
		Get
			Return _Action
		End Get
		Set(ByVal value As ActionConstants)
			Dim buf As Cell
			Dim celltype_rel As FarPoint.Win.Spread.CellType.ICellType

			Try

				' _Action is stored and AddFirstSheet runs before the dispatch, so the new value
				' is kept even when a case below exits early with Exit Property or throws.
				_Action = value
				AddFirstSheet()

				Select Case value
					Case ActionConstants.ActionActiveCell
						' Makes (_Row, _Col) both the active cell and a 1x1 selection; the view
						' scrolls to centre it only when both indexes are non-negative, the cell
						' is off screen and the control is not disposed.
						MyBase.Sheets(0).SetActiveCell(_Row, _Col)
						MyBase.Sheets(0).Models.Selection.SetSelection(_Row, _Col, 1, 1)
						If _Row >= 0 And _Col >= 0 Then
							If Not MyBase.IsCellInView(0, 0, _Row, _Col) Then
								If Not MyBase.IsDisposed Then
									MyBase.GetRootWorkbook.ShowActiveCell(VerticalPosition.Center, HorizontalPosition.Center)
								End If
							End If
						End If
					Case ActionConstants.ActionSelectBlock
						MyBase.Sheets(0).SetActiveCell(_Row, _Col)
						MyBase.Sheets(0).Models.Selection.SetSelection(_Row, _Col, getCellRangeRowCount(), getCellRangeColCount())
						MyBase.ShowActiveCell(VerticalPosition.Center, HorizontalPosition.Nearest)
					Case ActionConstants.ActionClear
						If BlockMode = True Then
							' In block mode the clear starts at the smaller row and column of the
							' two corners and covers the inclusive span, with the data-only flag
							' set; otherwise only the single cell (_Row, _Col) is cleared.
							MyBase.Sheets(0).ClearRange(ActionRange_Row_少値開始点, ActionRange_Col_少値開始点, getCellRangeRowCount(), getCellRangeColCount(), True)
						Else
							MyBase.Sheets(0).ClearRange(_Row, _Col, 1, 1, True)
						End If

					Case ActionConstants.ActionDeleteCol
						If BlockMode = True Then
							MyBase.Sheets(0).RemoveColumns(ActionRange_Col_少値開始点, getCellRangeColCount())
						Else
							MyBase.Sheets(0).RemoveColumns(_Col, 1)
						End If
						MyBase.Sheets(0).GetSelections()

					Case ActionConstants.ActionDeleteRow
						' MaxRows is read before the removal and assigned back afterwards, so
						' whatever its setter does with the count is applied to the same number as
						' before the rows were removed.
						Dim lastCount As Integer = MaxRows

						' The selections are captured before the rows are removed, because they
						' are rebuilt below relative to the deleted row.
						Dim selections() As CellRange = MyBase.Sheets(0).GetSelections()
						If BlockMode = True Then
							MyBase.Sheets(0).RemoveRows(ActionRange_Row_少値開始点, getCellRangeRowCount())
						Else
							MyBase.Sheets(0).RemoveRows(_Row, 1)
						End If

						MaxRows = lastCount

						If MyBase.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.MultiSelect OrElse MyBase.Sheets(0).OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect Then

							MyBase.Sheets(0).ClearSelection()

							' Each old selection is rebuilt as full rows: one containing _Row
							' loses a row, and a one-row selection of only that row is dropped;
							' one below it moves up a row; one above it is kept. Example: rows 3-5
							' with _Row = 4 become rows 3-4, and rows 7-8 become rows 6-7.
							For Each range1 As CellRange In selections
								If range1.Row <= _Row AndAlso range1.Row + range1.RowCount > _Row Then
									If range1.RowCount > 1 Then
										MyBase.Sheets(0).Models.Selection.SetSelection(range1.Row, 0, range1.RowCount - 1, MyBase.Sheets(0).ColumnCount)
									End If
								ElseIf range1.Row > _Row Then
									MyBase.Sheets(0).Models.Selection.SetSelection(range1.Row - 1, 0, range1.RowCount, MyBase.Sheets(0).ColumnCount)
								Else
									MyBase.Sheets(0).Models.Selection.SetSelection(range1.Row, 0, range1.RowCount, MyBase.Sheets(0).ColumnCount)
								End If
							Next

						Else
							MyBase.Sheets(0).ClearSelection()
						End If


					Case ActionConstants.ActionInsertCol
						If BlockMode = True Then
							MyBase.Sheets(0).AddColumns(ActionRange_Col_少値開始点, getCellRangeColCount())
						Else
							MyBase.Sheets(0).AddColumns(_Col, 1)
						End If
					Case ActionConstants.ActionInsertRow
						' As with row deletion, MaxRows is saved and restored around the insert.
						Dim lastCount As Integer = MaxRows
						If BlockMode = True Then
							MyBase.Sheets(0).AddRows(ActionRange_Row_少値開始点, getCellRangeRowCount())
						Else
							MyBase.Sheets(0).AddRows(_Row, 1)
						End If
						MaxRows = lastCount
					Case ActionConstants.ActionClearText
						If BlockMode = True Then
							MyBase.Sheets(0).ClearRange(ActionRange_Row_少値開始点, ActionRange_Col_少値開始点, getCellRangeRowCount(), getCellRangeColCount(), True)
						Else
							MyBase.Sheets(0).ClearRange(_Row, _Col, 1, 1, True)
						End If

					Case ActionConstants.ActionDeselectBlock
						MyBase.Sheets(0).ClearSelection()
					Case ActionConstants.ActionSetCellBorder
						Dim sc As Integer
						Dim ec As Integer
						Dim sr As Integer
						Dim er As Integer
						Dim cell1 As Cell
						' Normalises the two corners so (sr, sc) is the top-left and (er, ec) the
						' bottom-right; a negative second corner falls back to the first. Example:
						' _Col = 6, _Col2 = 3 gives sc = 3, ec = 6, with ec capped at MaxCols - 1.
						If BlockMode = True Then
							If _Col2 < _Col Then

								If _Col2 < 0 Then
									sc = _Col
								Else
									sc = _Col2
								End If
								If _Col > MaxCols - 1 Then
									ec = MaxCols - 1
								Else
									ec = _Col
								End If

							Else
								sc = _Col
								ec = _Col2
							End If
							If _Row2 < _Row Then
								If _Row2 < 0 Then
									sr = _Row
								Else
									sr = _Row2
								End If
								er = _Row
							Else
								sr = _Row
								er = _Row2
							End If
							cell1 = ActiveSheet.Cells(sr, sc, er, ec)

						Else
							' Outside block mode a negative row or column ends the action without
							' touching any border.
							If _Row >= 0 And _Col >= 0 Then
								cell1 = ActiveSheet.Cells(_Row, _Col)
							Else
								Exit Property
							End If

						End If

						' ボーダーの設定をセルに反映する。
						Dim border1 As FarPoint.Win.ComplexBorder = TryCast(cell1.Border, FarPoint.Win.ComplexBorder)
						Dim left As FarPoint.Win.ComplexBorderSide
						Dim top As FarPoint.Win.ComplexBorderSide
						Dim right As FarPoint.Win.ComplexBorderSide
						Dim bottom As FarPoint.Win.ComplexBorderSide
						' Sides that are not switched on keep the cell's existing side, or become
						' zero-width sides in _CellBorderColor when the cell has no ComplexBorder
						' yet.
						If border1 Is Nothing Then
							left = New FarPoint.Win.ComplexBorderSide(Me._CellBorderColor, 0)
							top = New FarPoint.Win.ComplexBorderSide(Me._CellBorderColor, 0)
							right = New FarPoint.Win.ComplexBorderSide(Me._CellBorderColor, 0)
							bottom = New FarPoint.Win.ComplexBorderSide(Me._CellBorderColor, 0)
						Else
							left = border1.Left
							top = border1.Top
							right = border1.Right
							bottom = border1.Bottom
						End If

						Dim borderLeft As Boolean = False
						Dim borderTop As Boolean = False
						Dim borderRight As Boolean = False
						Dim borderBottom As Boolean = False
						' CellBorderType works as a bit mask: 1 = left, 2 = right, 4 = top, 8 =
						' bottom. Example: 13 = 1 + 4 + 8 turns on left, top and bottom. Any value
						' outside 1-15 switches nothing on, so the border is rebuilt from the
						' existing sides only.
						Select Case CellBorderType
							Case 1
								borderLeft = True
							Case 2
								borderRight = True
							Case 3
								borderLeft = True
								borderRight = True
							Case 4
								borderTop = True
							Case 5
								borderLeft = True
								borderTop = True
							Case 6
								borderTop = True
								borderRight = True
							Case 7
								borderLeft = True
								borderTop = True
								borderRight = True
							Case 8
								borderBottom = True
							Case 9
								borderLeft = True
								borderBottom = True
							Case 10
								borderRight = True
								borderBottom = True
							Case 11
								borderLeft = True
								borderRight = True
								borderBottom = True
							Case 12
								borderTop = True
								borderBottom = True
							Case 13
								borderLeft = True
								borderTop = True
								borderBottom = True
							Case 14
								borderTop = True
								borderRight = True
								borderBottom = True
							Case 15
								borderLeft = True
								borderTop = True
								borderRight = True
								borderBottom = True
						End Select

						' Each selected side is replaced with a width-1 side in the current
						' _CellBorderColor.
						If borderLeft = True Then
							left = New FarPoint.Win.ComplexBorderSide(Me._CellBorderColor, 1)
						End If
						If borderTop = True Then
							top = New FarPoint.Win.ComplexBorderSide(Me._CellBorderColor, 1)
						End If
						If borderRight = True Then
							right = New FarPoint.Win.ComplexBorderSide(Me._CellBorderColor, 1)
						End If
						If borderBottom = True Then
							bottom = New FarPoint.Win.ComplexBorderSide(Me._CellBorderColor, 1)
						End If

						Dim border2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(left, top, right, bottom)
						cell1.Border = CType(border2, FarPoint.Win.IBorder)

					Case ActionConstants.ActionMoveRange
						' The block size is the inclusive span from the first corner to the
						' second, so _Row2 and _Col2 are expected to be at least _Row and _Col.
						' Example: rows 2-4 and columns 1-1 move a 3x1 block to (_DestRow,
						' _DestCol).
						MyBase.Sheets(0).MoveRange(_Row, _Col, _DestRow, _DestCol, _Row2 - _Row + 1, _Col2 - _Col + 1, False)
					Case ActionConstants.ActionSort
						Select Case SortBy
							Case SortByConstants.SortByCol
							Case SortByConstants.SortByRow

								Dim sortGroupInfo As FarPoint.Win.Spread.SortInfo() = New SortInfo() {}

								' Only ss_SortInfo entries with Index greater than 0 become sort
								' keys, and rows _Row to _Row2 inclusive are sorted only when at
								' least one key remains.
								If Not Me.ss_SortInfo Is Nothing AndAlso Not Me.ss_SortInfo.Values Is Nothing Then
									Dim list1 As New List(Of SortInfo)
									For Each kvp As KeyValuePair(Of Integer, SortInfo) In ss_SortInfo
										If kvp.Value.Index > 0 Then list1.Add(kvp.Value)
									Next kvp
									sortGroupInfo = list1.ToArray()
									list1.Clear()
									list1 = Nothing
								End If

								If sortGroupInfo IsNot Nothing AndAlso sortGroupInfo.Length > 0 Then
									Me.ActiveSheet.SortRows(_Row, _Row2 - _Row + 1, sortGroupInfo)
								End If
						End Select
					Case ActionConstants.ActionComboClear
						buf = Nothing
						' Runs only outside block mode and only for a cell that lies inside the
						' active sheet; a negative _Row leaves buf as Nothing, so nothing is
						' cleared.
						If BlockMode = False Then
							If _Row >= 0 Then
								If _Col < 0 Then
									Exit Property
								End If
								If _Row > MyBase.ActiveSheet.RowCount - 1 OrElse _Col > MyBase.ActiveSheet.ColumnCount - 1 Then
									Exit Property
								End If
								buf = MyBase.ActiveSheet.Cells(_Row, _Col)
							End If
							If Not buf Is Nothing Then
								celltype_rel = buf.CellType
								If celltype_rel Is Nothing = True Then
									' Without a cell-level cell type, the column's cell type is
									' used to decide whether the cell is a combo box.
									celltype_rel = MyBase.ActiveSheet.Columns(_Col).CellType
								End If
								If Not celltype_rel Is Nothing = True Then
									If TypeOf celltype_rel Is FarPoint.Win.Spread.CellType.ComboBoxCellType = True Then
										' When the combo type belongs to the column, a clone is
										' cleared and assigned to this cell alone, so other rows
										' of the column keep their items. A combo type owned only
										' by the cell is cleared in place.
										If buf.CellType Is Nothing = True AndAlso _Row >= 0 Then
											Dim kkk As New FarPoint.Win.Spread.CellType.ComboBoxCellType
											kkk = CType(CType(celltype_rel, FarPoint.Win.Spread.CellType.ComboBoxCellType).Clone, FarPoint.Win.Spread.CellType.ComboBoxCellType)
											kkk.Clear()
											buf.CellType = kkk
										Else
											If _Row >= 0 Then
												If MyBase.ActiveSheet.Columns(_Col).CellType Is celltype_rel Then
													Dim kkk As New FarPoint.Win.Spread.CellType.ComboBoxCellType
													kkk = CType(CType(celltype_rel, FarPoint.Win.Spread.CellType.ComboBoxCellType).Clone, FarPoint.Win.Spread.CellType.ComboBoxCellType)
													kkk.Clear()
													buf.CellType = kkk
                                                Else
                                                    CType(celltype_rel, FarPoint.Win.Spread.CellType.ComboBoxCellType).Clear()
                                                End If
                                            Else
                                                CType(celltype_rel, FarPoint.Win.Spread.CellType.ComboBoxCellType).Clear()
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case ActionConstants.ActionSelModeClear
                        MyBase.Sheets(0).ClearSelection()
                    Case ActionConstants.ActionVModeRefresh
                    Case 31
                    Case ActionConstants.ActionSmartPrint
                End Select
            Catch ex As Exception
                MessageBox.Show("FPSpreadADO  Action Set Error")
            End Try
		End Set
		End Property
		''' <summary>
		''' Gives the larger of _Row and _Row2 when _Row2 is valid; otherwise _Row, with a negative
		''' _Row giving 0. Example: _Row = 2, _Row2 = 5 gives 5.
		''' </summary>
		Private ReadOnly Property ActionRange_Row() As Integer
			Get
				If _Row2 > -1 And _Row < _Row2 Then
					If _Row2 <= -1 Then
						ActionRange_Row = 0
					Else
						ActionRange_Row = _Row2
					End If
				Else
					If _Row <= -1 Then
						ActionRange_Row = 0
					Else
						ActionRange_Row = _Row
					End If
				End If
			End Get
		End Property
		''' <summary>
		''' Gives the smaller of the two row corners, which is the start row for block operations.
		''' Example: _Row = 5, _Row2 = 2 gives 2; a negative _Row with no valid _Row2 gives 0.
		''' </summary>
		Private ReadOnly Property ActionRange_Row_少値開始点() As Integer
			Get
				If _Row2 > -1 And _Row > _Row2 Then
					If _Row2 <= -1 Then
						ActionRange_Row_少値開始点 = 0
					Else
						ActionRange_Row_少値開始点 = _Row2
					End If
				Else
					If _Row <= -1 Then
						ActionRange_Row_少値開始点 = 0
					Else
						ActionRange_Row_少値開始点 = _Row
					End If
				End If
			End Get
		End Property
		''' <summary>
		''' Column counterpart of ActionRange_Row: the larger of _Col and a valid _Col2, with a
		''' negative _Col giving 0.
		''' </summary>
		Private ReadOnly Property ActionRange_Col() As Integer
			Get
				If _Col2 > -1 And _Col < _Col2 Then
					If _Col2 <= -1 Then
						ActionRange_Col = 0
					Else
						ActionRange_Col = _Col2
					End If
				Else
					If _Col <= -1 Then
						ActionRange_Col = 0
					Else
						ActionRange_Col = _Col
					End If
				End If
			End Get
		End Property
		''' <summary>
		''' Column counterpart of the row start: the smaller of the two column corners. Example:
		''' _Col = 6, _Col2 = 3 gives 3.
		''' </summary>
		Private ReadOnly Property ActionRange_Col_少値開始点() As Integer
			Get
				If _Col2 > -1 And _Col > _Col2 Then
					If _Col2 <= -1 Then
						ActionRange_Col_少値開始点 = 0
					Else
						ActionRange_Col_少値開始点 = _Col2
					End If
				Else
					If _Col <= -1 Then
						ActionRange_Col_少値開始点 = 0
					Else
						ActionRange_Col_少値開始点 = _Col
					End If
				End If
			End Get
		End Property
		''' <summary>
		''' A -1 _Row or a negative _Row2 gives the whole sheet's row count, and _Row2 = 0 gives 1;
		''' otherwise the span is inclusive. Example: rows 5 and 2 give 4.
		''' </summary>
		Private Function getCellRangeRowCount() As Integer
			If _Row = -1 Then
				Return MyBase.Sheets(0).RowCount
			ElseIf _Row2 <= -1 Then
				Return MyBase.Sheets(0).RowCount
			ElseIf _Row2 = 0 Then
				Return 1
			ElseIf _Row > _Row2 Then
				Return _Row - _Row2 + 1
			Else
				Return _Row2 - _Row + 1
			End If
		End Function

		''' <summary>
		''' A -1 _Col gives ColumnCount, and a negative _Col2 gives 0. Otherwise the span is
		''' inclusive. Example: columns 6 and 3 give 4.
		''' </summary>
		Private Function getCellRangeColCount() As Integer
			If _Col = -1 Then
				Return MyBase.Sheets(0).ColumnCount
			ElseIf _Col2 <= -1 Then
				Return 0
			ElseIf _Col2 < 0 Then
				Return 1
			ElseIf _Col > _Col2 Then
				Return _Col - _Col2 + 1
			Else
				Return _Col2 - _Col + 1
			End If
		End Function
		''' <summary>
		''' Takes 1-based column and row, in that order, and passes them as 0-based row and column;
		''' values at or below 0 or beyond the sheet size are ignored.
		''' </summary>
		Public Sub RemoveCellSpan(ByVal lCol As Integer, ByVal lRow As Integer)
			If lCol <= 0 OrElse lRow <= 0 OrElse lCol > MyBase.Sheets(0).ColumnCount OrElse lRow > MyBase.Sheets(0).RowCount Then Exit Sub
			MyBase.Sheets(0).RemoveSpanCell(lRow - 1, lCol - 1)
		End Sub
		''' <summary>
		''' Reads and writes the Resizable flag of column _Col. The getter's CInt of a Boolean
		''' returns -1 for True and 0 for False, and 0 when the sheet has no columns.
		''' </summary>
		Public Property UserResizeCol() As Integer
			Get
				If MyBase.Sheets(0).Columns.Count > 0 Then
					Return CInt(MyBase.Sheets(0).Columns(_Col).Resizable)
				Else
					Return 0
				End If
			End Get
			Set(ByVal _value As Integer)
				Try
					If MyBase.Sheets(0).Columns.Count > 0 Then
						' With Option Strict Off the integer converts to Boolean, so any non-zero
						' value makes the column resizable.
						MyBase.Sheets(0).Columns(_Col).Resizable = _value
					End If
				Catch ex As Exception

					MessageBox.Show("SSスタブ.UserResizeCol" & vbCrLf & ex.ToString)

				End Try
			End Set
		End Property

		Public Property AllowMultiBlocks() As Boolean
			Get
				Return _AllowMultiBlocks
			End Get
			Set(ByVal _value As Boolean)
				_AllowMultiBlocks = _value
			End Set
		End Property
		''' <summary>
		''' The getter returns the control's Value property.
		''' </summary>
		Public Property formula() As String
			Get
				Return Value
			End Get
			Set(ByVal _value As String)

			End Set
		End Property
		Public Property AutoCalc() As Boolean
			Get
				Return _AutoCalc
			End Get
			Set(ByVal _value As Boolean)
				_AutoCalc = _value
			End Set
		End Property
		Public Property BlockMode() As Boolean
			Get
				Return _BlockMode
			End Get
			Set(ByVal _value As Boolean)
				_BlockMode = _value
			End Set
		End Property
		''' <summary>
		''' Arguments are 1-based, inclusive corners with the column first. Example: lCol = 2, lRow
		''' = 3, lCol2 = 4, lRow2 = 5 clears three rows from row index 2 and three columns from
		''' column index 1.
		''' </summary>
		Public Sub ClearRange(ByVal lCol As Long, ByVal lRow As Long, ByVal lCol2 As Long, ByVal lRow2 As Long, ByVal bDataOnly As Boolean)
			'中 clearrangeは、実際のスプレッドの座標より１小さい
			MyBase.Sheets(0).ClearRange(CInt((lRow - 1)), CInt((lCol - 1)), CInt((lRow2 - lRow + 1)), CInt((lCol2 - lCol + 1)), bDataOnly)
		End Sub
		''' <summary>
		''' Colour used for every border side that ActionSetCellBorder creates, including the
		''' zero-width sides.
		''' </summary>
		Public Property CellBorderColor() As System.Drawing.Color
			Get
				Return _CellBorderColor
			End Get
			Set(ByVal _value As System.Drawing.Color)
				_CellBorderColor = _value
			End Set
		End Property
		Public Property CellBorderStyle() As CellBorderStyleConstants

			Get
				Return Me._CellBorderStyle
			End Get
			Set(ByVal Value As CellBorderStyleConstants)
				' The dot style is stored as the fine-dot style, so after this setter the getter
				' never returns CellBorderStyleDot.
				If Value = CellBorderStyleConstants.CellBorderStyleDot Then
					Value = CellBorderStyleConstants.CellBorderStyleFineDot
				End If

				Me._CellBorderStyle = Value
			End Set
		End Property
		''' <summary>
		''' Read by ActionSetCellBorder as the 1-15 side mask.
		''' </summary>
		Public Property CellBorderType() As Short
			Get
				Return _CellBorderType
			End Get
			Set(ByVal _value As Short)
				_CellBorderType = _value
			End Set
		End Property
	End Class
End Namespace
