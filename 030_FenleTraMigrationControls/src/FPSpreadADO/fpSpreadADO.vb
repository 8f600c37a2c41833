' Wraps the FarPoint spread control in properties and methods shaped like the older one-based VB6
' spread API, and maps each one onto the first sheet's print settings, selection model, viewport
' or cell types. Many members act on the cell named by the zero-based fields _Row and _Col. The
' Row setter converts a one-based value into _Row, so callers set Row (and _Col) before reading or
' writing the Type* members. The combo members find the current ComboBoxCellType with
' getComboCellTypeCurrent, which falls back from the cell's own type to its column's type. They
' then either change that shared column type or put a clone on the single cell. saveSelections and
' the SelModeSelected setter share the beforeCellRange snapshot.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Namespace FPSpreadADO
Partial Public Class fpSpread
    Inherits FarPoint.Win.Spread.FpSpread

    ''' <summary>
    ''' Each Print* property below reads and writes the first sheet's PrintInfo directly and copies
    ''' the written value into the matching underscore field. The getter returns the sheet's live
    ''' value, not that field, so both sides agree only while nothing else changes PrintInfo.
    ''' Sheets(0) must exist for either accessor to work.
    ''' </summary>
    Public Property PrintAbortMsg() As String
        Get
            Return Me.Sheets(0).PrintInfo.AbortMessage
        End Get
        Set(ByVal Value As String)
            Me.Sheets(0).PrintInfo.AbortMessage = Value
            Me._PrintAbortMsg = Value
        End Set
    End Property
    Public Property PrintBorder() As Boolean
        Get
            Return Me.Sheets(0).PrintInfo.ShowBorder
        End Get
        Set(ByVal Value As Boolean)
            Me.Sheets(0).PrintInfo.ShowBorder = Value
            Me._PrintBorder = Value
        End Set
    End Property
    Public Property PrintColHeaders() As Boolean
        Get
            Return Me.Sheets(0).PrintInfo.ShowColumnHeader
        End Get
        Set(ByVal Value As Boolean)
            Me.Sheets(0).PrintInfo.ShowColumnHeader = Value
            Me._PrintColHeaders = Value
        End Set
    End Property
    Public Property PrintColor() As Boolean
        Get
            Return Me.Sheets(0).PrintInfo.ShowColor
        End Get
        Set(ByVal Value As Boolean)
            Me.Sheets(0).PrintInfo.ShowColor = Value
            Me._PrintColor = Value
        End Set
    End Property
    Public Property PrintFooter() As String
        Get
            Return Me.Sheets(0).PrintInfo.Footer
        End Get
        Set(ByVal Value As String)
            Me.Sheets(0).PrintInfo.Footer = Value
            Me._PrintFooter = Value
        End Set
    End Property
    Public Property PrintGrid() As Boolean
        Get
            Return Me.Sheets(0).PrintInfo.ShowGrid
        End Get
        Set(ByVal Value As Boolean)
            Me.Sheets(0).PrintInfo.ShowGrid = Value
            Me._PrintGrid = Value
        End Set
    End Property
    Public Property PrintHeader() As String
        Get
            Return Me.Sheets(0).PrintInfo.Header
        End Get
        Set(ByVal Value As String)
            Me.Sheets(0).PrintInfo.Header = Value
            Me._PrintHeader = Value
        End Set
    End Property
    Public Property PrintJobName() As String
        Get
            Return Me.Sheets(0).PrintInfo.JobName
        End Get
        Set(ByVal Value As String)
            Me.Sheets(0).PrintInfo.JobName = Value
            Me._PrintJobName = Value
        End Set
    End Property
    ''' <summary>
    ''' The margin properties pass integers straight through to PrintInfo.Margin without unit
    ''' conversion.
    ''' </summary>
    Public Property PrintMarginBottom() As Integer
        Get
            Return Me.Sheets(0).PrintInfo.Margin.Bottom
        End Get
        Set(ByVal Value As Integer)
            Me.Sheets(0).PrintInfo.Margin.Bottom = Value
            Me._PrintMarginBottom = Value
        End Set
    End Property
    Public Property PrintMarginLeft() As Integer
        Get
            Return Me.Sheets(0).PrintInfo.Margin.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Sheets(0).PrintInfo.Margin.Left = Value
            Me._PrintMarginLeft = Value
        End Set
    End Property
    Public Property PrintMarginRight() As Integer
        Get
            Return Me.Sheets(0).PrintInfo.Margin.Right
        End Get
        Set(ByVal Value As Integer)
            Me.Sheets(0).PrintInfo.Margin.Right = Value
            Me._PrintMarginRight = Value
        End Set
    End Property
    Public Property PrintMarginTop() As Integer
        Get
            Return Me.Sheets(0).PrintInfo.Margin.Top
        End Get
        Set(ByVal Value As Integer)
            Me.Sheets(0).PrintInfo.Margin.Top = Value
            Me._PrintMarginTop = Value
        End Set
    End Property
    ''' <summary>
    ''' PageStart and PageEnd are exposed as Short, so the sheet's page numbers pass through an
    ''' implicit narrowing on read.
    ''' </summary>
    Public Property PrintPageEnd() As Short
        Get
            Return Me.Sheets(0).PrintInfo.PageEnd
        End Get
        Set(ByVal Value As Short)
            Me.Sheets(0).PrintInfo.PageEnd = Value
            Me._PrintPageEnd = Value
        End Set
    End Property
    Public Property PrintPageStart() As Short
        Get
            Return Me.Sheets(0).PrintInfo.PageStart
        End Get
        Set(ByVal Value As Short)
            Me.Sheets(0).PrintInfo.PageStart = Value
            Me._PrintPageStart = Value
        End Set
    End Property
    Public Property PrintRowHeaders As Boolean
        Set
            ' Only the backing field is stored; the sheet's print settings are not touched by this
            ' setter.
            Me._PrintRowHeaders = Value
        End Set
        Get
        End Get
    End Property
    Public Property PrintShadows() As Boolean
        Get
            Return Me.Sheets(0).PrintInfo.ShowShadows
        End Get
        Set(ByVal Value As Boolean)
            Me.Sheets(0).PrintInfo.ShowShadows = Value
            Me._PrintShadows = Value
        End Set
    End Property

    Public Property PrintType() As PrintTypeConstants
        Get
            Return Me.Sheets(0).PrintInfo.PrintType
        End Get
        Set(ByVal Value As PrintTypeConstants)
            Me.Sheets(0).PrintInfo.PrintType = Value
            Me._PrintType = Value
        End Set
    End Property

    Public Property PrintUseDataMax() As Boolean
        Get
            Return Me.Sheets(0).PrintInfo.UseMax
        End Get
        Set(ByVal Value As Boolean)
            Me.Sheets(0).PrintInfo.UseMax = Value
            Me._PrintUseDataMax = Value
        End Set
    End Property
    ''' <summary>
    ''' Sheet protection is written to the first sheet and mirrored in _Protect, like the print
    ''' settings above.
    ''' </summary>
    Public Property Protect() As Boolean
        Get
            Return Me.Sheets(0).Protect
        End Get
        Set(ByVal Value As Boolean)
            Me.Sheets(0).Protect = Value
            Me._Protect = Value
        End Set
    End Property
    Public Property ReDraw() As Boolean
        Get
            ' Reports True while the control's layout is not suspended.
            Return Not Me.IsLayoutSuspended()
        End Get
        Set(ByVal Value As Boolean)
            'v8対応
        End Set
    End Property
    Public Property RetainSelBlock() As Boolean
        Get
            ' Passes through to the base control's RetainSelectionBlock and mirrors the value into
            ' _RetainSelBlock.
            Return MyBase.RetainSelectionBlock
        End Get
        Set(ByVal Value As Boolean)
            MyBase.RetainSelectionBlock = Value
            Me._RetainSelBlock = Value
        End Set
    End Property
    Public ReadOnly Property ActiveRow() As Integer
        Get
            ' Converts the zero-based active row to one-based, so ActiveRowIndex 0 reads as 1.
            Return Me.Sheets(0).ActiveRowIndex + 1
        End Get
    End Property

    Public Sub SetSelection_ActiveRow()
        ' Replaces the selection with the single cell in column 0 of the active row.
        Me.Sheets(0).Models.Selection.SetSelection(Me.Sheets(0).ActiveRowIndex, 0, 1, 1)
    End Sub

    'VB6 Row
    ' If no rows in spread set Row=-1 else set Row>=0 based on one-based entries.
    Public Property Row() As Integer
        Get
            Return Me._VB6_Row
        End Get
        Set(ByVal Value As Integer)
            ' The raw one-based value is kept for the getter, and the zero-based _Row is derived
            ' from it: Row = 3 gives _Row = 2, and any value of 0 or less gives _Row = -1, which
            ' other members treat as whole-column.
            Me._VB6_Row = Value
            If Value <= 0 Then
                Me._Row = -1
            ElseIf Value = 0 Then    ' Header row in VB6
                Me._Row2 = 0
            Else
                Me._Row = Value - 1
            End If
        End Set
    End Property

#Disable Warning BC41010 ' サブタイプは、派生した型内では隠すことはできません。
    ''' <summary>
    ''' Works like Row but feeds _Row2. Shadows hides any inherited Row2, and the Hidden attribute
    ''' keeps the designer from writing it into form code.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public Shadows Property Row2() As Integer
#Enable Warning BC41010 ' サブタイプは、派生した型内では隠すことはできません。
        Get
            Return Me._VB6_Row2
        End Get
        Set(ByVal Value As Integer)
            ' Example: Row2 = 1 gives _Row2 = 0; Row2 = 0 or less gives -1.
            Me._VB6_Row2 = Value
            If Value <= 0 Then
                Me._Row2 = -1
            Else
                Me._Row2 = Value - 1
            End If
        End Set
    End Property
    Public Property RowHeaderDisplay() As HeaderDisplayConstants
        Get
            ' Only stored here; nothing in this class applies it to the sheet headers.
            Return Me._RowHeaderDisplay
        End Get
        Set(ByVal Value As HeaderDisplayConstants)
            Me._RowHeaderDisplay = Value
        End Set
    End Property
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
    Public Property RowHidden() As Boolean
        Get
            ' When _Row is negative or past the last row, the getter falls through and returns
            ' False, the Boolean default, and the setter does nothing.
            If _Row >= 0 And Me.Sheets(0).Rows.Count > _Row Then
                Return Not (Me.Sheets(0).Rows(_Row).Visible)
            End If
        End Get
        Set(ByVal Value As Boolean)
            If _Row >= 0 And Me.Sheets(0).Rows.Count > _Row Then
                Me.Sheets(0).Rows(_Row).Visible = Not Value
            End If
        End Set
    End Property
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
    ''' <summary>
    ''' The getter returns the stored count, not the sheet's FrozenRowCount, so a value set before
    ''' any sheet exists is remembered but not applied by this setter.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Integer), "0")> Public Overloads Property RowsFrozen() As Integer
        Get
            Return Me._RowsFrozen
        End Get
        Set(ByVal Value As Integer)
            If Me.Sheets.Count > 0 Then
                Me.Sheets(0).FrozenRowCount = Value
            End If
            Me._RowsFrozen = Value
        End Set
    End Property
    Public Shadows Property ScrollBarExtMode() As Boolean
        Get
            ' ScrollBarExtMode and ScrollBars only keep their values; neither setter changes the
            ' control's scroll bars.
            Return Me._ScrollBarExtMode
        End Get
        Set(ByVal Value As Boolean)
            Me._ScrollBarExtMode = Value
        End Set
    End Property
    Public Property ScrollBars() As ScrollBarsConstants
        Get
            Return Me._ScrollBars
        End Get
        Set(ByVal Value As ScrollBarsConstants)
            Me._ScrollBars = Value
        End Set
    End Property

    'VB6 SelBlockCol
    Public Property SelBlockCol() As Integer
        Get
            ' The SelBlock* properties pass the selection model's anchor and lead indexes through
            ' unchanged, with no one-based conversion like Row's.
            Return Me.Sheets(0).Models.Selection.AnchorColumn
        End Get
        Set(ByVal Value As Integer)
            ' Moving the anchor column keeps the current anchor row.
            Me.Sheets(0).Models.Selection.SetAnchor(Me.Sheets(0).Models.Selection.AnchorRow, Value)
            Me._SelBlockCol = Value
        End Set
    End Property
    Public Property SelBlockCol2() As Integer
        Get
            Return Me.Sheets(0).Models.Selection.LeadColumn
        End Get
        Set(ByVal Value As Integer)
            ' Extends the selection to the new lead column and keeps the current lead row.
            Me.Sheets(0).Models.Selection.ExtendSelection(Me.Sheets(0).Models.Selection.LeadRow, Value)
            Me._SelBlockCol2 = Value
        End Set
    End Property

    'VB6 SelBlockRow
    Public Property SelBlockRow() As Integer
        Get
            Return Me.Sheets(0).Models.Selection.AnchorRow
        End Get

        Set(ByVal Value As Integer)
            ' Moving the anchor row keeps the current anchor column.
            Me.Sheets(0).Models.Selection.SetAnchor(Value, Me.Sheets(0).Models.Selection.AnchorColumn)
            Me._SelBlockRow = Value
        End Set
    End Property

    Public Property SelBlockRow2() As Integer
        Get
            Return Me.Sheets(0).Models.Selection.LeadRow
        End Get
        Set(ByVal Value As Integer)
            ' Extends to the new lead row and keeps the current lead column.
            Me.Sheets(0).Models.Selection.ExtendSelection(Value, Me.Sheets(0).Models.Selection.LeadColumn)
            Me._SelBlockRow2 = Value
        End Set
    End Property

    Public Property SelectBlockOptions() As SelectBlockOptionsConstants
        Get
            ' Only stored; the selection model's policy is not changed here.
            Return Me._SelectBlockOptions
        End Get
        Set(ByVal Value As SelectBlockOptionsConstants)
            Me._SelectBlockOptions = Value
        End Set
    End Property
    Public ReadOnly Property SelModeSelCount() As Integer
        Get
            ' The number of selection ranges in the model, not the number of selected cells.
            Return Me.Sheets(0).Models.Selection.Count
        End Get
    End Property

    Public Sub saveSelections()
        ' Takes a snapshot of the active sheet's selections. The next SelModeSelected = True
        ' consumes and clears it, so call this right before that setter when the existing block
        ' should set the row count.
        beforeCellRange = Me.ActiveSheet.GetSelections
    End Sub

    ''' <summary>
    ''' Converts the index-th selection range into one-based inclusive corners. Example: Column 2
    ''' with ColumnCount 3 gives col = 3 and col2 = 2 + 2 + 1 = 5. When index is not below the range
    ''' count, the ByRef arguments keep their incoming values.
    ''' </summary>
    Public Sub GetSelection(index As Integer, ByRef col As Integer, ByRef row As Integer, ByRef col2 As Integer, ByRef row2 As Integer)
        Dim cells = Me.ActiveSheet.GetSelections
        If cells.Count > index Then
            col = cells(index).Column + 1
            row = cells(index).Row + 1
            col2 = cells(index).Column + (cells(index).ColumnCount - 1) + 1
            row2 = cells(index).Row + (cells(index).RowCount - 1) + 1
        End If
    End Sub

    Public Property SelModeSelected() As Boolean
        Get
            ' Tests the single cell at _Row, _Col rather than the whole row.
            Return Me.Sheets(0).IsSelected(_Row, _Col)
        End Get
        Set(ByVal Value As Boolean)

            If (Value = True) Then
                ' Adds the row at _Row, one row high, with -1 for the column start and count.
                Me.Sheets(0).AddSelection(_Row, -1, 1, -1)

                Dim cells = Me.ActiveSheet.GetSelections

                Dim rc As Integer

                ' Without a saved snapshot, the block height is the distance between the first and
                ' last selection ranges' rows plus one. Example: rows 4 and 7 give rc = 4,
                ' whichever order they appear in.
                If beforeCellRange Is Nothing OrElse beforeCellRange.Count < 1 Then
                    cells = Me.ActiveSheet.GetSelections
                    If cells.Last.Row > cells(0).Row Then
                        rc = cells.Last.Row - cells(0).Row
                    Else
                        rc = cells(0).Row - cells.Last.Row
                    End If
                    rc = rc + 1
                Else
                    ' With a snapshot from saveSelections, the first saved range supplies both the
                    ' start row and the height.
                    cells = beforeCellRange
                    rc = cells(0).RowCount
                End If


                If cells.Length > 0 Then
                    ' Replaces every existing range with one contiguous block of rc rows, starting
                    ' at cells(0).Row and spanning all columns. The snapshot is then cleared so it
                    ' is used only once.
                    Me.ActiveSheet.Models.Selection.SetSelection(cells(0).Row, 0, rc, Me.ActiveSheet.ColumnCount)
                    If beforeCellRange IsNot Nothing Then
                        beforeCellRange = Nothing
                    End If

                End If

            Else
                ' Deselects the row at _Row with the same whole-row arguments used when adding it.
                Me.Sheets(0).RemoveSelection(_Row, -1, 1, -1)
            End If
            Me._SelModeSelected = Value
        End Set
    End Property
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
    ''' <summary>
    ''' Only stored in _SelText. The Hidden attribute keeps it out of designer-generated code.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public Property SelText() As String
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
        Get
            Return Me._SelText
        End Get
        Set(ByVal Value As String)
            Me._SelText = Value
        End Set
    End Property
    ''' <summary>
    ''' The three Shadow* getters return Black whatever was set; the setters only record the value
    ''' in their fields.
    ''' </summary>
    Public Property ShadowColor() As System.Drawing.Color
        Get
            Return System.Drawing.Color.Black
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._ShadowColor = Value
        End Set
    End Property
    Public Property ShadowDark() As System.Drawing.Color
        Get
            Return System.Drawing.Color.Black
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._ShadowDark = Value
        End Set
    End Property
    Public Property ShadowText() As System.Drawing.Color
        Get
            Return System.Drawing.Color.Black
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._ShadowText = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(GetType(Integer), "0")> Public Property SortBy() As SortByConstants
        Get
            Return Me._SortBy
        End Get
        Set(ByVal Value As SortByConstants)
            ' Empties ss_SortInfo before the new mode is stored, so sort keys gathered under the
            ' previous mode do not carry over.
            Me.ss_SortInfo.Clear()
            Me._SortBy = Value
        End Set
    End Property

    Public Property StartingColNumber() As Integer
        Get
            ' StartingColNumber and ToolTipText are plain stored values with no effect on the
            ' sheet in this class.
            Return Me._StartingColNumber
        End Get
        Set(ByVal Value As Integer)
            Me._StartingColNumber = Value
        End Set
    End Property

    Public Property ToolTipText() As String
        Get
            Return Me._ToolTipText
        End Get
        Set(ByVal Value As String)
            Me._ToolTipText = Value
        End Set
    End Property
    Public Property TopRow() As Integer
        Get
            ' One-based view of viewport 0's top row: TopRow = 1 scrolls to sheet row 0.
            Return Me.GetViewportTopRow(0) + 1
        End Get
        Set(ByVal Value As Integer)
            Me.SetViewportTopRow(0, Value - 1)
        End Set
    End Property
    Public Property TypeButtonTextColor() As System.Drawing.Color
        Get
            ' Both TypeButton*Color getters return Black; the setters only keep the value.
            Return System.Drawing.Color.Black
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._TypeButtonTextColor = Value
        End Set
    End Property
    Public Property TypeButtonColor() As System.Drawing.Color
        Get
            Return System.Drawing.Color.Black
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._TypeButtonColor = Value
        End Set
    End Property

    Public Property TypeButtonText() As String
        Get
            ' Reads a button caption only for an in-range cell, and returns "" for a missing type
            ' or a Nothing caption.
            If _Row >= 0 And _Col >= 0 And Me.Sheets(0).Rows.Count > _Row And Me.Sheets(0).Columns.Count > _Col Then
                Dim lBln As Boolean = True
                Dim _控えbutton As ButtonCellType = getButtonCellTypeCurrent(lBln, _Row, _Col)
                If _控えbutton IsNot Nothing Then
                    If _控えbutton.Text Is Nothing Then
                        Return ""
                    Else
                        Return _控えbutton.Text

                    End If
                End If
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            ' _Row may be negative here. In that case getButtonCellTypeCurrent returns the
            ' column's button type.
            If _Col >= 0 And Me.Sheets(0).Columns.Count > _Col Then
                Dim lBln As Boolean = False
                Dim _控えbutton As ButtonCellType = getButtonCellTypeCurrent(lBln, _Row, _Col)
                If _控えbutton IsNot Nothing Then
                    ' For a column-level button, the caption changes only when _Row is negative.
                    ' The type is then reassigned to the column, so every cell using it shows the
                    ' new text.
                    If lBln = True Then
                        If _Row < 0 Then _控えbutton.Text = Value
                        Me.Sheets(0).Columns(_Col).CellType = _控えbutton

                    Else
                        ' A cell-level button gets its caption changed and is reassigned to that
                        ' cell alone.
                        _控えbutton.Text = Value
                        Me.Sheets(0).Cells(_Row, _Col).CellType = _控えbutton
                    End If


                End If

            End If
        End Set
    End Property

    ''' <summary>
    ''' Finds the button type that governs a cell and sets bln列全体 True when it comes from the
    ''' column. It returns Nothing when neither the cell nor the column has a ButtonCellType.
    ''' </summary>
    Private Function getButtonCellTypeCurrent(ByRef bln列全体 As Boolean, lRow As Integer, lCol As Integer) As ButtonCellType
        ' Rows.Count is never negative, so this branch is taken exactly when lRow is negative.
        If lRow < 0 And Me.Sheets(0).Rows.Count > lRow Then
            If TypeOf Me.Sheets(0).Columns(lCol).CellType Is ButtonCellType Then
                getButtonCellTypeCurrent = TryCast(Me.Sheets(0).Columns(lCol).CellType, ButtonCellType)
                bln列全体 = True
            End If
        Else
            ' A cell's own button type wins over the column's; the column is checked only when the
            ' cell's type is not a button.
            If TypeOf Me.Sheets(0).Cells(lRow, lCol).CellType Is ButtonCellType Then
                getButtonCellTypeCurrent = TryCast(Me.Sheets(0).Cells(lRow, lCol).CellType, ButtonCellType)

            ElseIf TypeOf Me.Sheets(0).Columns(lCol).CellType Is ButtonCellType Then
                getButtonCellTypeCurrent = TryCast(Me.Sheets(0).Columns(lCol).CellType, ButtonCellType)
                bln列全体 = True
            End If
        End If

    End Function

    ''' <summary>
    ''' Same lookup as getButtonCellTypeCurrent, but for DateTimeCellType.
    ''' </summary>
    Private Function getDateTimeCellTypeCurrent(ByRef bln列全体 As Boolean, lRow As Integer, lCol As Integer) As DateTimeCellType
        If lRow < 0 And Me.Sheets(0).Rows.Count > lRow Then
            If TypeOf Me.Sheets(0).Columns(lCol).CellType Is DateTimeCellType Then
                getDateTimeCellTypeCurrent = TryCast(Me.Sheets(0).Columns(lCol).CellType, DateTimeCellType)
                bln列全体 = True
            End If
        Else
            If TypeOf Me.Sheets(0).Cells(lRow, lCol).CellType Is DateTimeCellType Then
                getDateTimeCellTypeCurrent = TryCast(Me.Sheets(0).Cells(lRow, lCol).CellType, DateTimeCellType)

            ElseIf TypeOf Me.Sheets(0).Columns(lCol).CellType Is DateTimeCellType Then
                getDateTimeCellTypeCurrent = TryCast(Me.Sheets(0).Columns(lCol).CellType, DateTimeCellType)
                bln列全体 = True
            End If
        End If

    End Function

    Public Property TypeButtonType() As TypeButtonTypeConstants
        Get
            ' Only stored; no cell type is changed here.
            Return Me._TypeButtonType
        End Get
        Set(ByVal Value As TypeButtonTypeConstants)
            Me._TypeButtonType = Value
        End Set
    End Property

    'VB6 TypeCheckCenter
    ' Set this property after setting spread Row and Col. This property uses spread Row and Col.
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
    ''' <summary>
    ''' Centers or un-centers a checkbox cell at _Row, _Col. The flag is stored first so the getter
    ''' reflects it even when no cell qualifies.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")>
    Public Property TypeCheckCenter As Boolean
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
        Get
            Return Me._TypeCheckCenter
        End Get
        Set(value As Boolean)

            Me._TypeCheckCenter = value
            If Sheets.Count = 0 Then
                Return
            End If

            ' A negative row or column means no single cell, so no alignment is changed.
            If _Row < 0 OrElse _Col < 0 Then
                Return
            End If

            If Me.Sheets(0).ColumnCount <= _Col OrElse Me.Sheets(0).RowCount <= _Row Then
                Return '全体は別システムで。
            End If

            Dim cell As Cell
            cell = Me.Sheets(0).Cells.Get(_Row, _Col)

            ' A cell with no own type, such as one that only inherits a column type, is left
            ' alone.
            If cell.CellType Is Nothing Then
                Return
            End If

            If TypeOf cell.CellType Is CheckBoxCellType Then
                If value Then
                    If cell.HorizontalAlignment <> CellHorizontalAlignment.Center Then
                        cell.HorizontalAlignment = CellHorizontalAlignment.Center
                    End If
                Else
                    ' Alignment is reset to General only when it is currently Center, so any other
                    ' explicit alignment is kept.
                    If cell.HorizontalAlignment = CellHorizontalAlignment.Center Then
                        cell.HorizontalAlignment = CellHorizontalAlignment.General '本来なら規定値、、、
                    End If
                End If
            End If
        End Set

    End Property

#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
    Public Property TypeComboBoxCount As Short
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
        Get
            ' Returns 0 for a negative row or column, no columns, or no combo type on the cell or
            ' its column.
            If _Col < 0 Or _Row < 0 Then
                Return 0
            End If
            If Me.Sheets(0).Columns.Count <= 0 Then
                Return 0
            End If
            ' The literal True goes to a ByRef parameter, so the column-level flag the lookup
            ' writes is discarded.
            Dim _控えCombo As ComboBoxCellType = getComboCellTypeCurrent(True, _Row, _Col)
            If _控えCombo Is Nothing Then
                Return 0
            Else
                Return _控えCombo.Items.Count
            End If


        End Get
        Set(ByVal value As Short)
            '?処理できない
        End Set
    End Property

#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
    ''' <summary>
    ''' Returns the selected combo index for the cell at _Row, _Col, or -1 when the cell is out of
    ''' range or has no combo type.
    ''' </summary>
    Public Property TypeComboBoxCurSel() As Short
        Get
            If _Row >= 0 And _Col >= 0 And Me.Sheets(0).Rows.Count > _Row And Me.Sheets(0).Columns.Count > _Col Then
                Dim controlFpCombo As FarPoint.Win.FpCombo
                Dim _控えCombo As ComboBoxCellType = getComboCellTypeCurrent(True, _Row, _Col)
                If TypeOf _控えCombo Is ComboBoxCellType Then
                    Dim str As String
                    ' EditingControl is an FpCombo only while a combo editor is open. Otherwise
                    ' the stored cell data is used.
                    controlFpCombo = TryCast(MyBase.EditingControl, FarPoint.Win.FpCombo)
                    If controlFpCombo Is Nothing Then
                        ' In index mode the cell value already holds the index and is returned
                        ' directly.
                        If _控えCombo.EditorValue = EditorValue.Index Then
                            Return CType(Me.Sheets(0).Cells(_Row, _Col).Value, Short)
                        End If
                        str = Me.Sheets(0).Cells(_Row, _Col).Text

                    Else
                        ' While this very cell is being edited, the editor's live text is used
                        ' instead of the committed cell text.
                        If Me.ActiveSheet.ActiveColumnIndex = _Col And Me.ActiveSheet.ActiveRowIndex = _Row Then
                            str = controlFpCombo.Text
                        Else
                            str = Me.Sheets(0).Cells(_Row, _Col).Text
                        End If
                    End If
                    ' With no text, the cell value is parsed as an integer index. If it is not
                    ' numeric, 0 is returned.
                    If str = "" Then
                        Dim i As Integer
                        If Integer.TryParse(Me.Sheets(0).Cells(_Row, _Col).Value, i) Then
                            Return CType(i, Short)
                        Else
                            Return 0
                        End If
                    End If

                    ' Exact match on the item text; text not in the list gives -1.
                    Return Array.IndexOf(_控えCombo.Items, str)
                End If
            End If

            Return -1

        End Get
        Set(ByVal value As Short)
            ' Setting requires an in-range cell with a combo type on the cell or its column.
            If _Row >= 0 And _Col >= 0 And Me.Sheets(0).Rows.Count > _Row And Me.Sheets(0).Columns.Count > _Col Then
                Dim bln行全体 As Boolean = False
                Dim _控えCombo As ComboBoxCellType = getComboCellTypeCurrent(bln行全体, _Row, _Col)
                If _控えCombo IsNot Nothing Then

                    ' Switches the found type to index mode. When it came from the column, this
                    ' changes the column's shared type too.
                    If _控えCombo.EditorValue <> EditorValue.Index Then
                        _控えCombo.EditorValue = EditorValue.Index
                    End If
                    ' A column-level type is assigned to the cell as the same instance, not a
                    ' copy.
                    If bln行全体 Then
                        Me.Sheets(0).Cells(_Row, _Col).CellType = _控えCombo
                    End If
                    ' In index mode the cell value is the item position itself.
                    Me.Sheets(0).Cells(_Row, _Col).Value = value
                    If value > -1 AndAlso _控えCombo.Items.Count > value Then
                        If _控えCombo.EditorValue <> EditorValue.Index Then
                            If Me.Sheets(0).Cells(_Row, _Col).Text <> _控えCombo.Items(value) Then
                                Me.Sheets(0).Cells(_Row, _Col).Text = _控えCombo.Items(value)
                            End If
                        End If

                    End If

                End If
            End If
        End Set
    End Property

#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
    Public Property TypeComboBoxEditable() As Boolean
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
        Get
            ' The getter returns the stored flag, not the combo's Editable setting.
            Return _TypeComboBoxEditable
        End Get
        Set(ByVal Value As Boolean)
            Me._TypeComboBoxEditable = Value
            ' In design mode or with no columns, only the flag is kept.
            If Me.DesignMode = True Then Exit Property
            If Me.Sheets(0).Columns.Count <= 0 Then Exit Property
            Dim _控えCombo As ComboBoxCellType = getComboCellTypeCurrent(True, _Row, _Col)
            If _控えCombo IsNot Nothing Then
                ' Changes the found combo in place. For a column-level type, this affects every
                ' cell that shares it.
                _控えCombo.Editable = Value

            End If

        End Set
    End Property

#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
    Public Property TypeComboBoxIndex() As Short
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
        Get
            ' Position used by TypeComboBoxString and SetTypeComboBoxString. -1 means the end of
            ' the list, and any other value is an insertion or read index.
            Return Me._TypeComboBoxIndex
        End Get
        Set(ByVal Value As Short)
            Me._TypeComboBoxIndex = Value
        End Set
    End Property

#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Disable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
    ''' <summary>
    ''' Returns the current combo's items joined by tabs, or an empty string in design mode, with no
    ''' columns, or without a combo type.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> Public Property TypeComboBoxList() As String
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
#Enable Warning BC42105 ' 関数は、すべてのコード パスですべての値を返すことができない
        Get
            Dim comboItems As System.Text.StringBuilder
            Try
                comboItems = Nothing

                If Me.DesignMode Then
                ElseIf Me.Sheets(0).Columns.Count <= 0 Then
                Else
                    Dim _控えcombo = getComboCellTypeCurrent(True, _Row, _Col)
                    If _控えcombo IsNot Nothing Then
                        comboItems = New Text.StringBuilder
                        comboItems.Clear()
                        ' Each item is followed by a tab, and the trailing tabs are trimmed
                        ' afterwards.
                        For Each item In _控えcombo.Items
                            comboItems.Append(item)
                            comboItems.Append(vbTab)
                        Next item
                    End If
                End If

                If (Not comboItems Is Nothing AndAlso comboItems.Length <> 0) Then
                    ' Example: {"A","B"} becomes "A\tB\t" and then "A\tB". Because TrimEnd removes
                    ' every trailing tab, {"A",""} comes out as just "A".
                    Return comboItems.ToString().TrimEnd(vbTab)
                Else
                    Return String.Empty
                End If
            Catch ex As Exception
                ' Rethrows the original exception with its stack; the Finally still clears the
                ' builder.
                Throw
            Finally
                If (Not comboItems Is Nothing) Then
                    comboItems.Clear()
                    comboItems = Nothing
                End If
            End Try

        End Get


        Set(ByVal Value As String)
            Dim _控えCombo As ComboBoxCellType = Nothing

            ' Until _typecomboboxlistInitialized is True, a call only records the value. The flag
            ' is set at the end of every call, so the lists from later calls are applied.
            If Not Me.DesignMode _
                AndAlso Me._typecomboboxlistInitialized Then
                If Me.Sheets(0).Columns.Count > 0 Then
                    _控えCombo = getComboCellTypeCurrent(True, _Row, _Col)
                End If


                If _控えCombo IsNot Nothing Then
                    ' Row returns the raw one-based value. -1 replaces the column's list, 0
                    ' applies nothing, and any other value works on the single cell.
                    If Me.Row = -1 Then
                        Dim list As String()

                        If String.IsNullOrEmpty(Value) Then
                            _控えCombo.Items = Nothing
                        Else
                            ' StringSplitOptions.None keeps empty entries: "A\t\tB" gives
                            ' {"A","","B"}.
                            list = CStr(Value).Split({vbTab}, StringSplitOptions.None)

                            _控えCombo.Items = list
                        End If
                        Me.Sheets(0).Columns(_Col).CellType = _控えCombo
                    ElseIf Me.Row <> 0 Then
                        ' When the cell only inherits the column's combo, a clone is changed, so
                        ' the column's list is left untouched.
                        If Not (TypeOf Me.Sheets(0).Cells(_Row, _Col).CellType Is ComboBoxCellType) Then
                            _控えCombo = _控えCombo.Clone
                        End If
                        Dim 文字列 As String = Me.Sheets(0).Cells(_Row, _Col).Text

                        Dim list As String()

                        If String.IsNullOrEmpty(Value) Then
                            ' data setting for just this cell
                            _控えCombo.Items = Nothing
                        Else
                            list = CStr(Value).Split({vbTab}, StringSplitOptions.None)
                            _控えCombo.Items = list
                        End If
                        Me.Sheets(0).Cells(_Row, _Col).CellType = _控えCombo

                    End If

                End If
            End If
            Me._typecomboboxlistInitialized = True
            Me._TypeComboBoxList = Value
        End Set
    End Property

    ''' <summary>
    ''' Finds the combo type that governs a cell and sets bln列全体 True when it comes from the column.
    ''' A negative or out-of-range row always looks at the column.
    ''' </summary>
    Private Function getComboCellTypeCurrent(ByRef bln列全体 As Boolean, lRow As Integer, lCol As Integer) As ComboBoxCellType
        Dim result As ComboBoxCellType = Nothing

        If lRow < 0 OrElse Me.Sheets(0).Rows.Count <= lRow Then
            ' 行がない場合
            If TypeOf (Me.Sheets(0).Columns(lCol).CellType) Is ComboBoxCellType Then
                result = TryCast(Me.Sheets(0).Columns(lCol).CellType, ComboBoxCellType)
                bln列全体 = True
            End If
        Else
            ' The cell's own combo wins. The column's combo is used only when the cell has no own
            ' type at all, so a cell with some other type gives Nothing.
            If TypeOf (Me.Sheets(0).Cells(lRow, lCol).CellType) Is ComboBoxCellType Then
                result = TryCast(Me.Sheets(0).Cells(lRow, lCol).CellType, ComboBoxCellType)
            ElseIf Me.Sheets(0).Cells(lRow, lCol).CellType Is Nothing _
                    AndAlso (TypeOf (Me.Sheets(0).Columns(lCol).CellType) Is ComboBoxCellType) Then
                result = TryCast(Me.Sheets(0).Columns(lCol).CellType, ComboBoxCellType)
                bln列全体 = True
            End If
        End If

        Return result

    End Function


    Public Sub SetTypeComboBoxCurSel(ByVal NewIndex As Integer)
        '【解説】
        '  Column、Row設定時のみ有効です
        '  VB6のset句部分を参照してください
        '【VB6仕様】
        'Description:
        '    Sets and returns a value indicating the currently selected combo box list item.
        'Return Value:
        '    The value of the CurSel property corresponds to the position of the currently selected item in the list in the combo box in the specified cell.If the list is not sorted,
        '     the values, starting with 0 as the first item, are assigned based on the order the items are entered, or as determined by their ItemData property, when used.
        '    If the list is sorted,
        '    the values are assigned based on the current sort order.
        'Parameters:
        '    Integer: NewIndex -The new CurSel value.
        '    Return: None
        'Remarks:
        '    CurSel can only be set when Row and Col are set to specific cells.
        '    CurSel cannot be set when the Row and Col are set to a range of cells.
        '********************************************************************************

        If _Row >= 0 And _Col >= 0 And Me.Sheets(0).Rows.Count > _Row And Me.Sheets(0).Columns.Count > _Col Then
            ' The flag's value is not used after the lookup.
            Dim bln行全体 As Boolean = True
            Dim _控えCombo As ComboBoxCellType = getComboCellTypeCurrent(bln行全体, _Row, _Col)

            If _控えCombo IsNot Nothing Then
                ' Forces index mode on the found type, which can be the column's shared type.
                _控えCombo.EditorValue = EditorValue.Index
                Dim controlFpCombo As FarPoint.Win.FpCombo
                Dim str As String
                Dim IntVal As Integer

                ' Text and value are captured before any type change so they can be restored onto
                ' a cloned type.
                str = Me.Sheets(0).Cells(_Row, _Col).Text
                IntVal = CInt(Me.Sheets(0).Cells(_Row, _Col).Value)

                ' A cell without its own combo gets a clone of the column's type, so the new index
                ' does not touch other cells in the column.
                If Me.Sheets(0).Cells(_Row, _Col).CellType Is Nothing _
                    OrElse Not (TypeOf Me.Sheets(0).Cells(_Row, _Col).CellType Is ComboBoxCellType) Then

                    _控えCombo = _控えCombo.Clone

                    Me.Sheets(0).Cells(_Row, _Col).CellType = _控えCombo
                    Me.Sheets(0).Cells(_Row, _Col).Text = str
                    Me.Sheets(0).Cells(_Row, _Col).Value = IntVal


                End If
                ' The index becomes the cell value whether or not it is inside the item list.
                Me.Sheets(0).Cells(_Row, _Col).Value = NewIndex

                If NewIndex = -1 Then
                    If _控えCombo.Editable Then
                    End If
                End If
                ' For an index within the list, the displayed text is synced to that item.
                ' Example: NewIndex 1 with items {"A","B"} sets the text to "B".
                If NewIndex > -1 And _控えCombo.Items.Count > NewIndex Then
                    If Me.Sheets(0).Cells(_Row, _Col).Text <> _控えCombo.Items(NewIndex) Then
                        Me.Sheets(0).Cells(_Row, _Col).Text = _控えCombo.Items(NewIndex)
                    End If
                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Adds NewItem to the combo that governs _Row, _Col, at TypeComboBoxIndex or at the end when
    ''' that index is -1.
    ''' </summary>
    Public Sub SetTypeComboBoxString(ByVal NewItem As String)

        If _Col >= 0 And Me.Sheets(0).Columns.Count > _Col Then
            Dim bln列全体 As Boolean = False
            ' Proceeds for a real row, or for a negative _Row as long as the raw Row is not 0.
            If _Row >= 0 OrElse Me.Row <> 0 Then
                Dim _控えCombo As ComboBoxCellType = getComboCellTypeCurrent(bln列全体, _Row, _Col)

                If _控えCombo IsNot Nothing Then
                    ' A column-level combo found for a real row is cloned, so the new item goes
                    ' only to this cell.
                    If bln列全体 AndAlso _Row >= 0 Then
                        _控えCombo = _控えCombo.Clone
                        bln列全体 = False
                    End If
                    ' Non-blank items already in the list are skipped; blank or whitespace items
                    ' are always added.
                    If String.IsNullOrWhiteSpace(NewItem) OrElse Not _控えCombo.Items.Contains(NewItem) Then
                        Dim _listList As List(Of String)
                        If _控えCombo.Items.Length < 1 Then
                            _listList = New List(Of String)
                        Else
                            _listList = _控えCombo.Items.ToList
                        End If
                        If Me.TypeComboBoxIndex = -1 Then
                            _listList.Add(NewItem)
                        Else
                            ' Example: items {"A","B"} with TypeComboBoxIndex 1 and NewItem "X"
                            ' become {"A","X","B"}. List.Insert throws if the index is past the
                            ' end.
                            _listList.Insert(Me.TypeComboBoxIndex, NewItem)
                        End If
                        _控えCombo.Items = _listList.ToArray
                        ' The updated type is written back where it was found: the column for a
                        ' column-wide list, otherwise the cell.
                        If bln列全体 Then
                            Me.Sheets(0).Columns(_Col).CellType = _控えCombo

                        Else
                            Me.Sheets(0).Cells(_Row, _Col).CellType = _控えCombo
                        End If

                    End If


                End If


            End If

        End If


    End Sub
    Public Property TypeComboBoxString() As String
        Get
            ' Reads the item at TypeComboBoxIndex from the in-range cell's combo, or "" when there
            ' is none.
            If _Row >= 0 And _Col >= 0 And Me.Sheets(0).Rows.Count > _Row And Me.Sheets(0).Columns.Count > _Col Then
                Dim bln行全体 As Boolean = True
                Dim _控えCombo As ComboBoxCellType = getComboCellTypeCurrent(bln行全体, _Row, _Col)
                If _控えCombo IsNot Nothing Then
                    ' With index -1, the last item is returned, or "" when the list is empty.
                    If Me.TypeComboBoxIndex = -1 Then
                        If _控えCombo.Items.Length < 1 Then
                            Return ""
                        End If
                        Return _控えCombo.Items.Last
                    Else
                        ' An index past the end of the list returns "".
                        If _控えCombo.Items.Count > Me.TypeComboBoxIndex Then
                            Return _控えCombo.Items(Me.TypeComboBoxIndex)
                        End If
                        Return ""
                    End If

                End If

            End If
            Return ""

        End Get
        Set(ByVal NewItem As String)

            ' Same insertion as SetTypeComboBoxString, but without the Row check or the clone.
            ' When the combo comes from the column, the item is added to the column's shared list.
            If _Col >= 0 And Me.Sheets(0).Columns.Count > _Col Then
                Dim bln列全体 As Boolean = False

                Dim _控えCombo As ComboBoxCellType = getComboCellTypeCurrent(bln列全体, _Row, _Col)

                If _控えCombo IsNot Nothing Then
                    ' Non-blank items already present are not added again; blank items always are.
                    If String.IsNullOrWhiteSpace(NewItem) OrElse Not _控えCombo.Items.Contains(NewItem) Then
                        Dim _listList As List(Of String)
                        If _控えCombo.Items.Length < 1 Then
                            _listList = New List(Of String)
                        Else
                            _listList = _控えCombo.Items.ToList
                        End If
                        If Me.TypeComboBoxIndex = -1 Then
                            _listList.Add(NewItem)
                        Else
                            _listList.Insert(Me.TypeComboBoxIndex, NewItem)
                        End If
                        _控えCombo.Items = _listList.ToArray
                        If bln列全体 Then
                            Me.Sheets(0).Columns(_Col).CellType = _控えCombo

                        Else
                            Me.Sheets(0).Cells(_Row, _Col).CellType = _控えCombo
                        End If

                    End If


                End If


            End If

        End Set
    End Property

End Class
End Namespace
