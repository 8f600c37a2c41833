' Adapts the spread control's events to a 1-based, event-per-notification model. Grid
' notifications such as double-click, change, combo drop-down, combo selection and combo close-up
' are re-raised as the declared events, carrying column and row numbers where 0 marks a header.
' cellClick_Col_row does the index conversion for click arguments. The combo handlers share the
' blnComboSelChange flag, so a selection commits the cell only when the list closes. The
' double-click handler consults blnLeaveCell_Cancel and records its arguments in
' _e_CellClickEventArgs for the rest of the class.
Imports JSpread
Namespace FPSpreadADO
    Partial Public Class fpSpread
        Inherits FarPoint.Win.Spread.FpSpread

        ''' <summary>
        ''' Several of these events shadow base members of the same name, so code holding the
        ''' control through the base type subscribes to the base events instead.
        ''' </summary>
        Public Event ButtonClickedEvent As _DSpreadEvents_ButtonClickedEventHandler
        Public Shadows Event Change2 As _DSpreadEvents_ChangeEventHandler
        Public Shadows Event ClickEvent As _DSpreadEvents_ClickEventHandler
        Public Event ColWidthChange As _DSpreadEvents_ColWidthChangeEventHandler
        Public Shadows Event DblClick As _DSpreadEvents_DblClickEventHandler
        Public Event Evt_EditMode As _DSpreadEvents_EditModeEventHandler
        Public Shadows Event RowHeightChange As _DSpreadEvents_RowHeightChangeEventHandler
        Public Shadows Event TopLeftChange As _DSpreadEvents_TopLeftChangeEventHandler

        Public Event LeaveCell2 As _DSpreadEvents_LeaveCellEventHandler
        Public Event ComboDropDown2 As _DSpreadEvents_ComboDropDownEventHandler
        Public Event ComboSelChange2 As _DSpreadEvents_ComboSelChangeEventHandler
        Public Event ComboCloseUp2 As _DSpreadEvents_ComboCloseUpEventHandler

        Public Shadows Event KeyDownEvent As _DSpreadEvents_KeyDownEventHandler
        Public Shadows Event KeyUpEvent As _DSpreadEvents_KeyUpEventHandler
        Public Event MouseDownEvent As _DSpreadEvents_MouseDownEventHandler
        Public Event MouseMoveEvent As _DSpreadEvents_MouseMoveEventHandler
        Public Event MouseUpEvent As _DSpreadEvents_MouseUpEventHandler

        Public Shadows Event BeforeEditMode As _DSpreadEvents_BeforeEditModeEventHandler


        ''' <summary>
        ''' Shadows rather than overrides, so Close disposes the control only when called through an
        ''' fpSpread reference.
        ''' </summary>
        Public Shadows Sub Close()
            MyBase.Dispose()      '添付ファイルCloseメソッド
        End Sub


        ''' <summary>
        ''' Returns the 1-based column and row for the click, with 0 on a header axis and both 0 for
        ''' the corner. Returns Nothing when the cell lies outside sheet 0's row or column count.
        ''' </summary>
        Private Function cellClick_Col_row(e As FarPoint.Win.Spread.CellClickEventArgs) As _DSpreadEvents_ClickEvent
            Dim cc As New _DSpreadEvents_ClickEvent
            If e.ColumnHeader And e.RowHeader Then
                cc.col = 0
                cc.row = 0
            ElseIf e.ColumnHeader Then
                cc.col = e.Column + 1
                cc.row = 0
            ElseIf e.RowHeader Then
                cc.col = 0
                cc.row = e.Row + 1
            ElseIf e.Row < Me.Sheets(0).RowCount And e.Column < Me.Sheets(0).ColumnCount Then
                ' A spanned cell reports the last cell of its span. For example, Row 2, Column 3
                ' with ColumnSpan 2 and RowSpan 1 gives col 3+1+1 = 5 and row 2+1+0 = 3.
                Dim intColumnSpanedCount As Integer = Me.Sheets(0).Cells(e.Row, e.Column).ColumnSpan - 1
                Dim intRowSpanedCount As Integer = Me.Sheets(0).Cells(e.Row, e.Column).RowSpan - 1

                cc.col = e.Column + 1 + intColumnSpanedCount
                cc.row = e.Row + 1 + intRowSpanedCount

            Else
                Return Nothing
            End If
            Return cc
        End Function

        Private Sub FpSpread1_DoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles Me.CellDoubleClick
            If e.Cancel Then
                'LeaveCell_Cancelにより、キャンセルされていたら処理なし
            Else
                ' A pending LeaveCell cancel swallows exactly one double-click: the flag is reset
                ' and this event is cancelled.
                If blnLeaveCell_Cancel = True Then
                    blnLeaveCell_Cancel = False
                    e.Cancel = True
                    Exit Sub
                End If

                If e.Button = MouseButtons.Left Then
                    ' Kept for other members of the class; the edit-mode-starting arguments are
                    ' cleared so only the click arguments are current.
                    _e_CellClickEventArgs = e
                    _e_EditModeStartingEventArgs = Nothing

                    Dim cc As _DSpreadEvents_ClickEvent = cellClick_Col_row(e)
                    ' Nothing means the click fell outside the sheet's range, so no DblClick is
                    ' raised.
                    If cc IsNot Nothing Then
                        RaiseEvent DblClick(sender, New _DSpreadEvents_DblClickEvent(cc.col, cc.row, e))
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' Not wired with Handles; it is invoked from nextCellEnter and turns the 0-based Column
        ''' and Row into the 1-based Change2 arguments.
        ''' </summary>
        Private Sub fpSpread_Change(sender As Object, e As FarPoint.Win.Spread.ChangeEventArgs)
            RaiseEvent Change2(sender, New _DSpreadEvents_ChangeEvent(e.Column + 1, e.Row + 1))
        End Sub


        ''' <summary>
        ''' Both file methods delegate to the first sheet and return its Boolean result.
        ''' </summary>
        Public Function LoadFromFile(fileName As String) As Boolean
            Return Me.Sheets(0).OpenSpreadFile(fileName)
        End Function
        Public Function SaveToFile(fileName As String, dataOnly As Boolean) As Boolean
            Return Me.Sheets(0).Save(fileName, dataOnly)
        End Function

        Public Sub nextCellEnter(blnCombo自動確定 As Boolean)


            ' BeginInvoke queues the work on the control's thread, so it runs after the current
            ' event handler returns rather than inside it.
            BeginInvoke(New Action(Sub()
                                       fpSpread_Change(Me, New FarPoint.Win.Spread.ChangeEventArgs(Me.GetRootWorkbook(), Me.Sheets(0).ActiveCell.Row.Index, Me.Sheets(0).ActiveCell.Column.Index))
                                       If blnCombo自動確定 Then
                                           Me.Sheets(0).ClearSelection()
                                           ' Moves one column right of the current cell.
                                           ' ActiveCell is read again afterwards, so the selection
                                           ' and the scrolling follow the new cell.
                                           Me.Sheets(0).SetActiveCell(Me.Sheets(0).ActiveCell.Row.Index, Me.Sheets(0).ActiveCell.Column.Index + 1, False)
                                           Me.Sheets(0).AddSelection(Me.Sheets(0).ActiveCell.Row.Index, Me.Sheets(0).ActiveCell.Column.Index, 1, 1)
                                           Me.Sheets(0).ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Nearest)
                                       End If
                                   End Sub))
        End Sub


        Private Sub fpSpread_ComboDropDown(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles Me.ComboDropDown
            Dim ctBase As FarPoint.Win.Spread.CellType.ComboBoxCellType

            ' The cell's own type takes priority and the column's cell type is the fallback. If
            ' neither is a combo, only the event below is raised.
            ctBase = TryCast(Me.Sheets(0).Cells(Me.Sheets(0).ActiveCell.Row.Index, Me.Sheets(0).ActiveCell.Column.Index).CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType)

            If ctBase Is Nothing Then
                ctBase = TryCast(Me.ActiveSheet.Columns(Me.Sheets(0).ActiveCell.Column.Index).CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType)
            End If


            If ctBase IsNot Nothing Then
                Dim comboBox As FarPoint.Win.Spread.CellType.ComboBoxCellType = ctBase
                Dim max As Integer = 0

                max = 0
                For Each strItem As String In comboBox.Items
                    max = Math.Max(max, TextRenderer.MeasureText(strItem, Me.Font).Width)
                Next
                ' Adds 20 pixels over the widest item text. For example, a widest item of 80 gives
                ' 100, which replaces ListWidth only when both the column width and the current
                ' ListWidth are under 100, so the list never shrinks.
                max = max + 20
                If Me.ActiveSheet.Columns(Me.Sheets(0).ActiveCell.Column.Index).Width < max AndAlso comboBox.ListWidth < max Then
                    comboBox.ListWidth = max
                End If

                ' A positive _TypeComboBoxMaxDrop sets the visible item count; zero or negative
                ' falls back to 25.
                If _TypeComboBoxMaxDrop > 0 Then
                    comboBox.MaxDrop = _TypeComboBoxMaxDrop
                Else
                    comboBox.MaxDrop = 25
                End If
            End If


            ' Raised whether or not a combo cell type was found, with the active cell's 1-based
            ' position.
            Dim ad As New _DSpreadEvents_ComboDropDownEvent

            ad.row = Me.ActiveSheet.ActiveRow.Index + 1
            ad.col = Me.ActiveSheet.ActiveColumn.Index + 1
            RaiseEvent ComboDropDown2(sender, ad)
        End Sub

        Private Sub fpSpread_ComboSelChange(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles Me.ComboSelChange
            ' Only records that a selection happened; the cell is committed later in
            ' fpSpread_ComboCloseUp.
            blnComboSelChange = True
        End Sub

        Private Sub fpSpread_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles Me.ComboCloseUp
            Dim ad As New _DSpreadEvents_ComboCloseUpEvent

            ad.row = Me.ActiveSheet.ActiveRow.Index + 1
            ad.col = Me.ActiveSheet.ActiveColumn.Index + 1
            ' ComboCloseUp2 is raised before any commit, so its handlers see the cell before
            ' CellEditEvent runs.
            RaiseEvent ComboCloseUp2(sender, ad)

            If blnComboSelChange Then
                ' Commits only when a selection occurred since the last close-up. The flag is then
                ' cleared and edit mode is left, so a later close-up without a selection does
                ' nothing.
                CellEditEvent(sender, e, 0)
                blnComboSelChange = False
                If Me.EditMode = True Then
                    Me.EditMode = False
                End If
            End If

        End Sub
    End Class
End Namespace
