' Plain stand-in for the FarPoint Spread for Windows Forms control (FarPoint.Win.Spread.FpSpread), which can't be had here.
' It holds its sheets as data, paints the active sheet's cell text in a plain grid, edits a cell in a text box, combo or
' check box laid over it, and raises the events that its own methods and the user's clicks and keys cause. Called members only.
Imports System.ComponentModel

Namespace FarPoint.Win.Spread

    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Public Event LeaveCell As EventHandler(Of LeaveCellEventArgs)
        Public Event EditModeOn As EventHandler
        Public Event EditModeOff As EventHandler
        Public Event EditModeStarting As EventHandler(Of EditModeStartingEventArgs)
        Public Event EditChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboCloseUp As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboDropDown As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboSelChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event Change As EventHandler(Of ChangeEventArgs)
        Public Event TopChange As EventHandler(Of TopChangeEventArgs)
        Public Event LeftChange As EventHandler(Of LeftChangeEventArgs)
        Public Event RowHeightChanged As EventHandler(Of RowHeightChangedEventArgs)
        Public Event ColumnWidthChanged As EventHandler(Of ColumnWidthChangedEventArgs)
        Public Event TextTipFetch As EventHandler(Of TextTipFetchEventArgs)
        Public Event ShapeActivated As EventHandler

        Private _sheets As SheetViewCollection
        ''' <summary>Made on first use: under Mono the Control constructor already reads Text, which a derived control may read through Sheets.</summary>
        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                If _sheets Is Nothing Then _sheets = New SheetViewCollection(Me)
                Return _sheets
            End Get
        End Property
        Private _activeSheetIndex As Integer
        Private _editor As Control
        Private _editRow, _editCol As Integer
        Private ReadOnly _inputMaps As New Dictionary(Of InputMapMode, InputMap)
        Private _topRow, _leftCol As Integer
        Private _layoutSuspended As Boolean

        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        Public Property ActiveSheet As SheetView
            Get
                Return If(Sheets.Count = 0, Nothing, Sheets(Math.Min(_activeSheetIndex, Sheets.Count - 1)))
            End Get
            Set(value As SheetView)
                _activeSheetIndex = Sheets.IndexOf(value) : Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' AllowCellOverflow, AllowColumnMove and the border, button, split box, scroll bar,
        ''' retained and block selection, skin and visual style settings from here on are only
        ''' stored. Nothing here reads them, so whatever Spread would do with them, no scroll bars
        ''' or split boxes show, text never overflows and columns can't be dragged.
        ''' </summary>
        Public Property AllowCellOverflow As Boolean
        Public Property AllowColumnMove As Boolean
        Public Property AutoClipboard As Boolean = True
        Public Property BorderCollapse As BorderCollapse
        Public Property BorderStyle As BorderStyle = BorderStyle.Fixed3D
        Public Property ButtonDrawMode As ButtonDrawModes
        Public Property ColumnSplitBoxPolicy As SplitBoxPolicy
        Public Property RowSplitBoxPolicy As SplitBoxPolicy
        Public Property EditModeReplace As Boolean
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
        Public Property RetainSelectionBlock As Boolean = True
        Public Property ScrollBarTrackPolicy As ScrollBarTrackPolicy
        Public Property SelectionBlockOptions As SelectionBlockOptions
        Public Property SelectionRenderer As ISelectionRenderer
        Public Property Skin As Object
        Public Property TextTipPolicy As TextTipPolicy
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Private _dataSource As Object

        ''' <summary>A data set binds each of its tables to a sheet of its own (in order); any other source binds the active sheet.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Dim ds = TryCast(value, DataSet)
                If ds Is Nothing Then
                    If ActiveSheet IsNot Nothing Then ActiveSheet.DataSource = value
                    Return
                End If
                For i = 0 To ds.Tables.Count - 1
                    If i >= Sheets.Count Then Sheets.Add(New SheetView(ds.Tables(i).TableName))
                    Sheets(i).DataMember = ds.Tables(i).TableName
                    Sheets(i).DataSource = ds
                Next
            End Set
        End Property

        ''' <summary>The shape last clicked (or set), as ShapeActivated reports it.</summary>
        Public Property ActiveWindowlessObject As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _layoutSuspended = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _layoutSuspended = False : Invalidate()
        End Sub

        Public Function IsLayoutSuspended() As Boolean
            Return _layoutSuspended
        End Function

        ''' <summary>Writes each sheet's cell values to an Excel (.xls) workbook through NPOI.</summary>
        Public Function SaveExcel(fileName As String) As Boolean
            ' Only values go out here, as text, numbers, dates or booleans. Spread's SaveExcel
            ' also writes the cells' formatting, spans and formulas.
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
            For Each s In Sheets
                Dim sh = book.CreateSheet(s.SheetName)
                For r = 0 To s.RowCount - 1
                    For c = 0 To s.ColumnCount - 1
                        Dim v = s.GetValue(r, c)
                        If v Is Nothing Then Continue For
                        Dim cell = If(sh.GetRow(r), sh.CreateRow(r)).CreateCell(c)
                        If TypeOf v Is Date Then
                            cell.SetCellValue(CDate(v))
                        ElseIf TypeOf v Is Boolean Then
                            cell.SetCellValue(CBool(v))
                        ElseIf IsNumeric(v) AndAlso Not TypeOf v Is String Then
                            cell.SetCellValue(CDbl(v))
                        Else
                            cell.SetCellValue(Convert.ToString(v))
                        End If
                    Next
                Next
            Next
            Using f = IO.File.Create(fileName)
                book.Write(f)
            End Using
            Return True
        End Function

        Public Function GetRootWorkbook() As SpreadView
            Return New SpreadView(Me)
        End Function

        ' ---- input maps ----
        Public Function GetInputMap(mode As InputMapMode, Optional operationMode As OperationMode = OperationMode.Normal) As InputMap
            ' The operation mode is ignored here: one map is kept per input-map mode, where Spread
            ' keeps separate maps for each operation mode.
            If Not _inputMaps.ContainsKey(mode) Then _inputMaps(mode) = New InputMap()
            Return _inputMaps(mode)
        End Function

        Public Sub SetInputMap(mode As InputMapMode, map As InputMap)
            _inputMaps(mode) = map
        End Sub

        Public Sub SetInputMap(mode As InputMapMode, operationMode As OperationMode, map As InputMap)
            ' operationMode is ignored, so this replaces the one map of that input-map mode for
            ' every operation mode.
            _inputMaps(mode) = map
        End Sub

        Public Function GetInputMapWhenShapeHasFocus() As InputMap
            Return GetInputMap(InputMapMode.WhenShapeHasFocus)
        End Function

        Public Sub SetInputMapWhenShapeHasFocus(map As InputMap)
            SetInputMap(InputMapMode.WhenShapeHasFocus, map)
        End Sub

        ' ---- viewport ----
        Public Sub SetActiveViewport(rowViewportIndex As Integer, columnViewportIndex As Integer, Optional sheetIndex As Integer = 0)
        End Sub

        ''' <summary>
        ''' There is one viewport here: SetActiveViewport does nothing, and every viewport index
        ''' passed to these members is ignored. In Spread a split sheet has several viewports, each
        ''' with its own top row and left column.
        ''' </summary>
        Public Function GetViewportTopRow(columnViewportIndex As Integer) As Integer
            Return _topRow
        End Function

        Public Function GetViewportLeftColumn(rowViewportIndex As Integer) As Integer
            Return _leftCol
        End Function

        ''' <summary>The last column whose left edge is inside the control.</summary>
        Public Function GetViewportRightColumn(rowViewportIndex As Integer) As Integer
            Dim s = ActiveSheet, x = HeaderWidth(), c = _leftCol
            If s Is Nothing Then Return 0
            While c < s.ColumnCount - 1
                Dim m = s.Columns(s.GetModelColumnFromViewColumn(c))
                x += If(m.Visible, CInt(m.Width), 0)
                If x >= ClientSize.Width Then Exit While
                c += 1
            End While
            Return c
        End Function

        Public Sub SetViewportTopRow(columnViewportIndex As Integer, row As Integer)
            row = Math.Max(0, Math.Min(row, Math.Max(0, If(ActiveSheet Is Nothing, 0, ActiveSheet.RowCount - 1))))
            If row = _topRow Then Return
            Dim old = _topRow
            _topRow = row : Invalidate()
            RaiseEvent TopChange(Me, New TopChangeEventArgs(old, row))
        End Sub

        Public Sub SetViewportLeftColumn(rowViewportIndex As Integer, column As Integer)
            column = Math.Max(0, Math.Min(column, Math.Max(0, If(ActiveSheet Is Nothing, 0, ActiveSheet.ColumnCount - 1))))
            If column = _leftCol Then Return
            Dim old = _leftCol
            _leftCol = column : Invalidate()
            RaiseEvent LeftChange(Me, New LeftChangeEventArgs(old, column))
        End Sub

        Public Function IsCellInView(rowViewportIndex As Integer, columnViewportIndex As Integer, row As Integer, column As Integer) As Boolean
            Dim r = GetCellRectangle(rowViewportIndex, columnViewportIndex, row, column)
            Return r.Width > 0 AndAlso ClientRectangle.Contains(r.Location)
        End Function

        Public Sub ShowRow(viewportIndex As Integer, row As Integer, position As VerticalPosition)
            ' Any position but Center makes the row the top one here. Spread puts it at the bottom
            ' for Bottom and at the nearer edge for Nearest.
            If Not IsCellInView(0, 0, row, _leftCol) Then SetViewportTopRow(0, If(position = VerticalPosition.Center, row - VisibleRows() \ 2, row))
        End Sub

        Public Sub ShowActiveCell(v As VerticalPosition, h As HorizontalPosition)
            If ActiveSheet Is Nothing Then Return
            ShowRow(0, ActiveSheet.ActiveRowIndex, v)
            ' The horizontal position is ignored: an active column out of view always becomes the
            ' left column.
            If Not IsCellInView(0, 0, ActiveSheet.ActiveRowIndex, ActiveSheet.ActiveColumnIndex) Then SetViewportLeftColumn(0, ActiveSheet.ActiveColumnIndex)
        End Sub

        Private Function VisibleRows() As Integer
            Dim s = ActiveSheet, h = HeaderHeight(), n = 0
            If s Is Nothing Then Return 0
            For r = _topRow To s.RowCount - 1
                h += If(s.Rows(r).Visible, CInt(s.Rows(r).Height), 0)
                If h > ClientSize.Height Then Exit For
                n += 1
            Next
            Return n
        End Function

        ' ---- geometry ----
        Private Function HeaderHeight() As Integer
            Dim s = ActiveSheet
            Return If(s Is Nothing OrElse Not s.ColumnHeader.Visible, 0, CInt(s.ColumnHeader.Rows(0).Height))
        End Function

        Private Function HeaderWidth() As Integer
            Dim s = ActiveSheet
            Return If(s Is Nothing OrElse Not s.RowHeader.Visible, 0, CInt(s.RowHeader.Columns(0).Width))
        End Function

        Public Function GetCellRectangle(rowViewportIndex As Integer, columnViewportIndex As Integer, row As Integer, column As Integer) As Rectangle
            Dim s = ActiveSheet
            If s Is Nothing OrElse row < _topRow OrElse column < _leftCol OrElse row >= s.RowCount OrElse column >= s.ColumnCount Then Return Rectangle.Empty
            Dim x = HeaderWidth(), y = HeaderHeight()
            For c = _leftCol To column - 1
                If s.Columns(s.GetModelColumnFromViewColumn(c)).Visible Then x += CInt(s.Columns(s.GetModelColumnFromViewColumn(c)).Width)
            Next
            For r = _topRow To row - 1
                If s.Rows(r).Visible Then y += CInt(s.Rows(r).Height)
            Next
            Dim col = s.Columns(s.GetModelColumnFromViewColumn(column))
            Return New Rectangle(x, y, If(col.Visible, CInt(col.Width), 0), If(s.Rows(row).Visible, CInt(s.Rows(row).Height), 0))
        End Function

        Public Function HitTest(x As Integer, y As Integer) As HitTestInformation
            Dim s = ActiveSheet
            Dim info As New HitTestInformation With {.Type = HitTestType.None, .Row = -1, .Column = -1}
            If s Is Nothing Then Return info
            Dim cx = HeaderWidth(), cy = HeaderHeight()
            If x >= cx Then
                For c = _leftCol To s.ColumnCount - 1
                    Dim w = If(s.Columns(s.GetModelColumnFromViewColumn(c)).Visible, CInt(s.Columns(s.GetModelColumnFromViewColumn(c)).Width), 0)
                    If x < cx + w Then info.Column = c : Exit For
                    cx += w
                Next
            End If
            If y >= cy Then
                For r = _topRow To s.RowCount - 1
                    Dim h = If(s.Rows(r).Visible, CInt(s.Rows(r).Height), 0)
                    If y < cy + h Then info.Row = r : Exit For
                    cy += h
                Next
            End If
            If x < HeaderWidth() AndAlso y >= HeaderHeight() AndAlso info.Row >= 0 Then
                info.Type = HitTestType.RowHeader
            ElseIf y < HeaderHeight() AndAlso x >= HeaderWidth() AndAlso info.Column >= 0 Then
                info.Type = HitTestType.ColumnHeader
            ElseIf info.Row >= 0 AndAlso info.Column >= 0 Then
                info.Type = HitTestType.Cell
            End If
            Return info
        End Function

        Public Function GetCellFromPixel(rowViewportIndex As Integer, columnViewportIndex As Integer, x As Integer, y As Integer) As Model.CellRange
            Dim h = HitTest(x, y)
            Return New Model.CellRange(If(h.Type = HitTestType.Cell OrElse h.Type = HitTestType.RowHeader, h.Row, -1),
                                       If(h.Type = HitTestType.Cell OrElse h.Type = HitTestType.ColumnHeader, h.Column, -1), 1, 1)
        End Function

        ' ---- active cell and editing ----
        ''' <summary>Called by SheetView.SetActiveCell: raises LeaveCell (which may cancel) before the move.</summary>
        Friend Function OnLeavingCell(sheet As SheetView, row As Integer, column As Integer, newRow As Integer, newColumn As Integer) As Boolean
            If EditMode Then EditMode = False
            Dim e As New LeaveCellEventArgs(GetRootWorkbook(), row, column, newRow, newColumn)
            RaiseEvent LeaveCell(Me, e)
            Return Not e.Cancel
        End Function

        Public ReadOnly Property EditingControl As Control
            Get
                Return _editor
            End Get
        End Property

        Public Property EditMode As Boolean
            Get
                Return _editor IsNot Nothing
            End Get
            Set(value As Boolean)
                If value = EditMode OrElse ActiveSheet Is Nothing Then Return
                If value Then StartEdit() Else EndEdit()
            End Set
        End Property

        Private Sub StartEdit()
            Dim s = ActiveSheet, r = s.ActiveRowIndex, c = s.ActiveColumnIndex
            If r < 0 OrElse c < 0 OrElse r >= s.RowCount OrElse c >= s.ColumnCount OrElse s.Cells(r, c).Locked AndAlso s.Protect Then Return
            Dim starting As New EditModeStartingEventArgs()
            RaiseEvent EditModeStarting(Me, starting)
            If starting.Cancel Then Return
            Dim ct = s.GetCellType(r, c)
            Dim combo = TryCast(ct, CellType.ComboBoxCellType)
            If TypeOf ct Is CellType.CheckBoxCellType Then
                Dim cb As New FpCheckBox With {.Checked = CellType.CheckBoxCellType.IsChecked(s.GetValue(r, c))}
                AddHandler cb.CheckChanged, Sub() RaiseEvent EditChange(Me, New EditorNotifyEventArgs(GetRootWorkbook(), cb, _editRow, _editCol))
                _editor = cb
            ElseIf combo IsNot Nothing Then
                Dim fc As New FpCombo With {.DropDownStyle = If(combo.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)}
                If combo.Items IsNot Nothing Then fc.Items.AddRange(combo.Items)
                fc.Text = s.GetText(r, c)
                AddHandler fc.TextChanged, Sub() RaiseEvent EditChange(Me, New EditorNotifyEventArgs(GetRootWorkbook(), fc, _editRow, _editCol))
                AddHandler fc.SelectedIndexChanged, Sub() RaiseEvent ComboSelChange(Me, New EditorNotifyEventArgs(GetRootWorkbook(), fc, _editRow, _editCol))
                AddHandler fc.DropDown, Sub() RaiseEvent ComboDropDown(Me, New EditorNotifyEventArgs(GetRootWorkbook(), fc, _editRow, _editCol))
                AddHandler fc.DropDownClosed, Sub() RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(GetRootWorkbook(), fc, _editRow, _editCol))
                _editor = fc
            Else
                Dim ge As New CellType.GeneralEditor With {.Text = If(EditModeReplace, "", s.GetText(r, c))}
                Dim tc = TryCast(ct, CellType.TextCellType)
                If tc IsNot Nothing AndAlso tc.MaxLength > 0 Then ge.MaxLength = tc.MaxLength
                If tc IsNot Nothing AndAlso tc.DropDownButton Then ge.DropDownStyle = ComboBoxStyle.DropDown
                AddHandler ge.TextChanged, Sub() RaiseEvent EditChange(Me, New EditorNotifyEventArgs(GetRootWorkbook(), ge, _editRow, _editCol))
                _editor = ge
            End If
            _editRow = r : _editCol = c
            ShowActiveCell(VerticalPosition.Nearest, HorizontalPosition.Nearest)
            _editor.Bounds = GetCellRectangle(0, 0, r, c)
            Controls.Add(_editor)
            _editor.Focus()
            RaiseEvent EditModeOn(Me, EventArgs.Empty)
        End Sub

        Private Sub EndEdit()
            Dim ed = _editor, s = ActiveSheet
            _editor = Nothing
            Dim oldText = s.GetText(_editRow, _editCol)
            If TypeOf ed Is FpCheckBox Then
                Dim v = DirectCast(ed, FpCheckBox).Checked
                If Not Equals(CellType.CheckBoxCellType.IsChecked(s.GetValue(_editRow, _editCol)), v) Then s.SetValue(_editRow, _editCol, v) : oldText = Nothing
            ElseIf ed.Text <> oldText Then
                s.SetText(_editRow, _editCol, ed.Text) : oldText = Nothing
            End If
            Controls.Remove(ed)
            ed.Dispose()
            If oldText Is Nothing Then RaiseEvent Change(Me, New ChangeEventArgs(GetRootWorkbook(), _editRow, _editCol))
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        Friend Sub RaiseShapeActivated(shape As DrawingSpace.PSShape)
            ActiveWindowlessObject = shape
            RaiseEvent ShapeActivated(Me, EventArgs.Empty)
        End Sub

        ' ---- user input ----
        Private _resize As (Column As Boolean, Index As Integer, From As Integer)?

        ''' <summary>The column (or row) whose right (or bottom) header edge is under the mouse, if resizable.</summary>
        Private Function EdgeAt(p As Point) As (Boolean, Integer, Integer)?
            Dim s = ActiveSheet
            If p.Y < HeaderHeight() AndAlso p.X >= HeaderWidth() Then
                Dim h = HitTest(p.X - 3, HeaderHeight())
                If h.Column >= 0 AndAlso Math.Abs(GetCellRectangle(0, 0, Math.Max(_topRow, 0), h.Column).Right - p.X) <= 3 AndAlso s.Columns(s.GetModelColumnFromViewColumn(h.Column)).Resizable Then Return (True, s.GetModelColumnFromViewColumn(h.Column), p.X)
            ElseIf p.X < HeaderWidth() AndAlso p.Y >= HeaderHeight() Then
                Dim h = HitTest(HeaderWidth(), p.Y - 3)
                If h.Row >= 0 AndAlso Math.Abs(GetCellRectangle(0, 0, h.Row, _leftCol).Bottom - p.Y) <= 3 AndAlso s.Rows(h.Row).Resizable Then Return (False, h.Row, p.Y)
            End If
            Return Nothing
        End Function

        ''' <summary>Ends a drag on a header edge: the new width or height, and the event that reports it.</summary>
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If _resize Is Nothing Then Return
            Dim rs = _resize.Value, s = ActiveSheet
            _resize = Nothing
            If rs.Column Then
                s.Columns(rs.Index).Width = Math.Max(1, s.Columns(rs.Index).Width + e.X - rs.From)
                RaiseEvent ColumnWidthChanged(Me, New ColumnWidthChangedEventArgs({New ColumnWidthChangeExtents(rs.Index, rs.Index)}))
            Else
                s.Rows(rs.Index).Height = Math.Max(1, s.Rows(rs.Index).Height + e.Y - rs.From)
                RaiseEvent RowHeightChanged(Me, New RowHeightChangedEventArgs({New RowHeightChangeExtents(rs.Index, rs.Index)}))
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            _resize = EdgeAt(e.Location)
            If _resize IsNot Nothing Then Return
            For Each shp In s.DrawingContainer.ContainedObjects
                If shp.Visible AndAlso shp.Bounds.Contains(e.Location) Then RaiseShapeActivated(shp) : Return
            Next
            Dim h = HitTest(e.X, e.Y)
            If h.Type = HitTestType.None Then Return
            Dim ce As New CellClickEventArgs(GetRootWorkbook(), h.Row, h.Column, e.X, e.Y, e.Button, h.Type = HitTestType.ColumnHeader, h.Type = HitTestType.RowHeader)
            RaiseEvent CellClick(Me, ce)
            If ce.Cancel OrElse h.Type <> HitTestType.Cell Then Return
            s.SetActiveCell(h.Row, h.Column)
            If s.ActiveRowIndex = h.Row AndAlso s.ActiveColumnIndex = h.Column Then
                ' A click selects one cell, or outside Normal mode its whole row. Shift-click and
                ' dragging don't extend the selection here as they do in Spread.
                If (ModifierKeys And Keys.Control) = 0 OrElse s.OperationMode = OperationMode.Normal Then s.ClearSelection()
                If s.OperationMode = OperationMode.Normal Then s.AddSelection(h.Row, h.Column, 1, 1) Else s.AddSelection(h.Row, -1, 1, -1)
                ' A single click doesn't toggle a check box cell here, as it does in Spread. Its
                ' value changes only through the editor that double-click or F2 opens.
                If TypeOf s.GetCellType(h.Row, h.Column) Is CellType.ButtonCellType Then RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(GetRootWorkbook(), Nothing, h.Row, h.Column))
            End If
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim h = HitTest(e.X, e.Y)
            If h.Type = HitTestType.None Then Return
            Dim ce As New CellClickEventArgs(GetRootWorkbook(), h.Row, h.Column, e.X, e.Y, e.Button, h.Type = HitTestType.ColumnHeader, h.Type = HitTestType.RowHeader)
            RaiseEvent CellDoubleClick(Me, ce)
            If Not ce.Cancel AndAlso h.Type = HitTestType.Cell AndAlso ActiveSheet.OperationMode = OperationMode.Normal Then EditMode = True
        End Sub

        Private ReadOnly _tip As New ToolTip()
        Private _tipCell As (Integer, Integer) = (-1, -1)

        ''' <summary>Over a new cell, asks TextTipFetch for the cell's tip (unless tips are off) and shows it.</summary>
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If TextTipPolicy = TextTipPolicy.Off OrElse _resize IsNot Nothing Then Return
            Dim h = HitTest(e.X, e.Y)
            If h.Row = _tipCell.Item1 AndAlso h.Column = _tipCell.Item2 Then Return
            _tipCell = (h.Row, h.Column)
            Dim te As New TextTipFetchEventArgs(GetRootWorkbook(), h.Row, h.Column)
            If h.Type = HitTestType.Cell Then RaiseEvent TextTipFetch(Me, te)
            _tip.SetToolTip(Me, If(te.ShowTip, te.TipText, Nothing))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            SetViewportTopRow(0, _topRow - Math.Sign(e.Delta) * 3)
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Return True
        End Function

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim action = GetInputMap(If(EditMode, InputMapMode.WhenAncestorOfFocused, InputMapMode.WhenFocused)).Get(New Keystroke(keyData And Keys.KeyCode, keyData And Keys.Modifiers))
            If action Is Nothing AndAlso AutoClipboard AndAlso Not EditMode Then
                action = If(keyData = (Keys.Control Or Keys.C), SpreadActions.ClipboardCopy, If(keyData = (Keys.Control Or Keys.X), SpreadActions.ClipboardCut, If(keyData = (Keys.Control Or Keys.V), SpreadActions.ClipboardPaste, Nothing)))
            End If
            ' Actions other than None and the clipboard ones are not carried out: the key goes on
            ' to the Select Case below as if unmapped. Spread performs whatever action its input
            ' map binds.
            If action Is SpreadActions.None Then Return True
            Dim s = ActiveSheet
            If s Is Nothing Then Return MyBase.ProcessCmdKey(msg, keyData)
            Dim r = s.ActiveRowIndex, c = s.ActiveColumnIndex
            If action Is SpreadActions.ClipboardCopy OrElse action Is SpreadActions.ClipboardCut Then
                Dim rg = If(s.GetSelections().LastOrDefault(), New Model.CellRange(r, c, 1, 1))
                Dim r0 = Math.Max(rg.Row, 0), c0 = Math.Max(rg.Column, 0)
                Dim rn = If(rg.Row < 0, s.RowCount, rg.RowCount), cn = If(rg.Column < 0, s.ColumnCount, rg.ColumnCount)
                Clipboard.SetText(String.Join(vbCrLf, Enumerable.Range(r0, rn).Select(Function(i) String.Join(vbTab, Enumerable.Range(c0, cn).Select(Function(j) s.GetText(i, j))))) & vbCrLf)
                If action Is SpreadActions.ClipboardCut Then s.ClearRange(r0, c0, rn, cn, True)
                Return True
            ElseIf action Is SpreadActions.ClipboardPaste Then
                Dim lines = Clipboard.GetText().TrimEnd(ControlChars.Cr, ControlChars.Lf).Split({vbCrLf, vbLf}, StringSplitOptions.None)
                For i = 0 To Math.Min(lines.Length, s.RowCount - r) - 1
                    Dim parts = lines(i).Split(ControlChars.Tab)
                    For j = 0 To Math.Min(parts.Length, s.ColumnCount - c) - 1
                        If Not (s.Protect AndAlso s.Cells(r + i, c + j).Locked) Then s.SetText(r + i, c + j, parts(j))
                    Next
                Next
                Return True
            End If
            Select Case keyData
                Case Keys.Enter, Keys.F2
                    If EditMode Then
                        EditMode = False
                        If keyData = Keys.Enter Then s.SetActiveCell(Math.Min(r + 1, s.RowCount - 1), c)
                    ElseIf keyData = Keys.F2 Then
                        EditMode = True
                    Else
                        s.SetActiveCell(Math.Min(r + 1, s.RowCount - 1), c)
                    End If
                Case Keys.Escape
                    If EditMode Then _editor.Text = s.GetText(_editRow, _editCol) : EditMode = False
                Case Keys.Up : s.SetActiveCell(Math.Max(r - 1, 0), c)
                Case Keys.Down : s.SetActiveCell(Math.Min(r + 1, s.RowCount - 1), c)
                Case Keys.Left : If Not EditMode Then s.SetActiveCell(r, Math.Max(c - 1, 0)) Else Return MyBase.ProcessCmdKey(msg, keyData)
                Case Keys.Right : If Not EditMode Then s.SetActiveCell(r, Math.Min(c + 1, s.ColumnCount - 1)) Else Return MyBase.ProcessCmdKey(msg, keyData)
                Case Keys.Tab : s.SetActiveCell(r, Math.Min(c + 1, s.ColumnCount - 1))
                ' Home, End, Page Up, Page Down and any arrow with Shift or Ctrl aren't handled
                ' here and go to the base control. Spread uses them to move the active cell or
                ' extend the selection.
                Case Else : Return MyBase.ProcessCmdKey(msg, keyData)
            End Select
            ShowActiveCell(VerticalPosition.Nearest, HorizontalPosition.Nearest)
            Invalidate()
            Return True
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If EditMode OrElse Char.IsControl(e.KeyChar) OrElse ActiveSheet Is Nothing OrElse ActiveSheet.OperationMode <> OperationMode.Normal Then Return
            EditMode = True
            Dim ge = TryCast(_editor, CellType.GeneralEditor)
            If ge IsNot Nothing Then ge.Text = e.KeyChar : ge.SelectionStart = 1
            e.Handled = True
        End Sub

        ' ---- painting: cell text in a plain grid, shapes as outlines ----
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            Dim g = e.Graphics, hw = HeaderWidth(), hh = HeaderHeight()
            g.Clear(If(s.GrayAreaBackColor.IsEmpty, SystemColors.AppWorkspace, s.GrayAreaBackColor))
            Dim y = hh
            For r = _topRow To s.RowCount - 1
                If y > ClientSize.Height Then Exit For
                If Not s.Rows(r).Visible Then Continue For
                Dim rh = CInt(s.Rows(r).Height), x = hw
                If hw > 0 Then PaintCell(g, New Rectangle(0, y, hw, rh), s.RowHeaderText(r), s.RowHeader.Cells(r, 0).BackColor, SystemColors.Control, SystemFonts.DefaultFont, HorizontalAlignment.Center)
                For c = _leftCol To s.ColumnCount - 1
                    If x > ClientSize.Width Then Exit For
                    Dim m = s.GetModelColumnFromViewColumn(c)
                    If Not s.Columns(m).Visible Then Continue For
                    Dim cw = CInt(s.Columns(m).Width)
                    Dim st = s.GetStyleInfo(r, m)
                    Dim renderer = If(s.SelectionStyle = SelectionStyles.SelectionRenderer, SelectionRenderer, Nothing)
                    Dim back = If(s.IsSelected(r, m) AndAlso renderer Is Nothing, SystemColors.Highlight, st.BackColor)
                    PaintCell(g, New Rectangle(x, y, cw, rh), s.GetText(r, m), back, SystemColors.Window, If(st.Font, Font),
                              If(st.HorizontalAlignment = CellHorizontalAlignment.Right, HorizontalAlignment.Right, If(st.HorizontalAlignment = CellHorizontalAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left)))
                    If renderer IsNot Nothing AndAlso s.IsSelected(r, m) Then renderer.PaintSelection(g, x, y, cw, rh)
                    If r = s.ActiveRowIndex AndAlso m = s.ActiveColumnIndex Then g.DrawRectangle(Pens.Black, x, y, cw - 1, rh - 1)
                    x += cw
                Next
                y += rh
            Next
            If hh > 0 Then
                Dim x = hw
                For c = _leftCol To s.ColumnCount - 1
                    Dim m = s.GetModelColumnFromViewColumn(c)
                    If Not s.Columns(m).Visible Then Continue For
                    Dim cw = CInt(s.Columns(m).Width)
                    PaintCell(g, New Rectangle(x, 0, cw, hh), s.ColumnHeaderText(m), s.ColumnHeader.Cells(0, m).BackColor, SystemColors.Control, SystemFonts.DefaultFont, HorizontalAlignment.Center)
                    x += cw
                Next
            End If
            For Each shp In s.DrawingContainer.ContainedObjects
                If Not shp.Visible Then Continue For
                If TypeOf shp Is DrawingSpace.LineShape Then
                    Using p As New Pen(If(shp.ShapeOutlineColor.IsEmpty, Color.Black, shp.ShapeOutlineColor), Math.Max(1, shp.ShapeOutlineThickness))
                        g.DrawLine(p, shp.Left, shp.Top, shp.Left + shp.Width, shp.Top + shp.Height)
                    End Using
                Else
                    If Not shp.BackColor.IsEmpty Then Using b As New SolidBrush(shp.BackColor) : g.FillRectangle(b, shp.Bounds) : End Using
                    g.DrawRectangle(Pens.Black, shp.Bounds)
                End If
            Next
        End Sub

        Private Shared Sub PaintCell(g As Graphics, rect As Rectangle, text As String, back As Color, defaultBack As Color, font As Font, align As HorizontalAlignment)
            Using b As New SolidBrush(If(back.IsEmpty, defaultBack, back))
                g.FillRectangle(b, rect)
            End Using
            g.DrawRectangle(SystemPens.ControlDark, rect)
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                If(align = HorizontalAlignment.Right, TextFormatFlags.Right, If(align = HorizontalAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
            TextRenderer.DrawText(g, text, font, rect, SystemColors.WindowText, flags)
        End Sub

    End Class

    Public Class SheetViewCollection
        Inherits System.Collections.ObjectModel.Collection(Of SheetView)
        Private ReadOnly _owner As FpSpread

        Friend Sub New(owner As FpSpread)
            _owner = owner
        End Sub

        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SheetView)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub
    End Class

    ''' <summary>The view of an FpSpread that pixel and clipboard members are asked of.</summary>
    Public Class SpreadView
        Private ReadOnly _spread As FpSpread

        Friend Sub New(spread As FpSpread)
            _spread = spread
        End Sub

        Public Property AutoClipboard As Boolean
            Get
                Return _spread.AutoClipboard
            End Get
            Set(value As Boolean)
                _spread.AutoClipboard = value
            End Set
        End Property

        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return _spread.Sheets
            End Get
        End Property

        Public Sub ShowActiveCell(v As VerticalPosition, h As HorizontalPosition)
            _spread.ShowActiveCell(v, h)
        End Sub

        Public Function GetColumnHeaderCellFromPixel(x As Integer, y As Integer) As Model.CellRange
            Dim h = _spread.HitTest(x, y)
            Return If(h.Type = HitTestType.ColumnHeader, New Model.CellRange(0, h.Column, 1, 1), Nothing)
        End Function

        Public Function GetRowHeaderCellFromPixel(x As Integer, y As Integer) As Model.CellRange
            Dim h = _spread.HitTest(x, y)
            Return If(h.Type = HitTestType.RowHeader, New Model.CellRange(h.Row, 0, 1, 1), Nothing)
        End Function
    End Class

    Public Class InputMap
        Private ReadOnly _map As New Dictionary(Of Keys, Object)

        Public Sub Put(ks As Keystroke, action As Object)
            _map(ks.Key) = action
        End Sub

        Public Function [Get](ks As Keystroke) As Object
            Dim a As Object = Nothing
            Return If(_map.TryGetValue(ks.Key, a), a, Nothing)
        End Function

        Public Sub Remove(ks As Keystroke)
            _map.Remove(ks.Key)
        End Sub
    End Class

    Public Class Keystroke
        Public ReadOnly Property Key As Keys

        Public Sub New(keyCode As Keys, modifiers As Keys, Optional onKeyRelease As Boolean = False)
            ' onKeyRelease is ignored, so every binding here acts on key down. In Spread it binds
            ' the action to the key's release.
            Key = keyCode Or modifiers
        End Sub
    End Class

    ''' <summary>The actions an InputMap binds; None is the one the callers map keys to, to switch them off.</summary>
    Public NotInheritable Class SpreadActions
        Public Shared ReadOnly None As New Object()
        Public Shared ReadOnly ClipboardCopy As New Object()
        Public Shared ReadOnly ClipboardCut As New Object()
        Public Shared ReadOnly ClipboardPaste As New Object()
    End Class

End Namespace
