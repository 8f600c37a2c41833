' Gives the spreadsheet control a cell API that takes column and row numbers counted from 1, where
' 0 stands for a header, and turns them into sheet 0's 0-based indices before calling FarPoint.
' Row heights are scaled through Twip_To_Pixcel, and sort keys live in the ss_SortInfo dictionary,
' keyed by key number. Column and row item data are kept as integers in header, column and row
' Tags. GetText and SetText are written as a pair: SetText stores the caller's text in the Tag of
' image cells, and GetText reads it back from there, while other cells are converted according to
' their combo, check box, mask or number cell type.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms
Imports FenleTra.GlobalModule

Namespace FPSpreadADO
Partial Public Class fpSpread
    Inherits FarPoint.Win.Spread.FpSpread

    ''' <summary>
    ''' lRow is 1-based; 0 is the column header row, -1 all rows (the stored value when read), and
    ''' -2 the current row, or the header when _Row is -1. Unlike ColWidth, a value set is always
    ''' divided by Twip_To_Pixcel, whatever UnitType is.
    ''' </summary>
    Public Property RowHeight(ByVal lRow As Integer) As Double
        Get
            ' The Case Else branch maps a 1-based row to Rows(lRow - 1); a row past Rows.Count
            ' falls back to the column header height, returned without the Twip_To_Pixcel factor.
            Dim lHeight As Double
            Select Case lRow
                Case 0
                    '2006/05/22
                    If Sheets(0).ColumnHeader.Rows(0).Height < 1 Then
                        ' A header row narrower than one pixel is reported as 20 scaled by
                        ' Twip_To_Pixcel, so callers never read a zero header height.
                        lHeight = 20 * Twip_To_Pixcel
                    Else
                        lHeight = Sheets(0).ColumnHeader.Rows(0).Height * Twip_To_Pixcel
                    End If
                Case -1
                    ' _RowHeight is whatever value was last assigned through this property for any
                    ' lRow, not a measurement of the sheet.
                    lHeight = _RowHeight
                Case -2
                    If _Row >= 0 AndAlso _Row < Sheets(0).RowCount Then '_row=nのとき NullReferenceExceptionがでることあり
                        lHeight = Sheets(0).Rows(_Row).Height * Twip_To_Pixcel
                    ElseIf _Row = -1 Then
                        lHeight = Sheets(0).ColumnHeader.Rows(0).Height * Twip_To_Pixcel
                    Else
                        lHeight = _RowHeight
                    End If
                Case Else
                    If Sheets(0).Rows.Count >= lRow Then
                        lHeight = Sheets(0).Rows(lRow - 1).Height * Twip_To_Pixcel
                    Else
                        lHeight = Sheets(0).ColumnHeader.Rows(0).Height
                    End If
            End Select
            Return lHeight
        End Get
        Set(ByVal Value As Double)
            ' Each branch divides by Twip_To_Pixcel; with Twip_To_Pixcel 15, a Value of 300 stores
            ' 20 on the row, and the getter multiplies it back to 300.
            Select Case lRow
                Case 0
                    'Column Header
                    Sheets(0).ColumnHeader.Rows(0).Height = Value / Twip_To_Pixcel
                Case -1
                    ' All rows
                    For I As Integer = 0 To Sheets(0).RowCount - 1
                        Sheets(0).Rows(I).Height = Value / Twip_To_Pixcel
                    Next

                Case -2
                    ' All selected rows (Explicit as in multiple selections)
                    ' Assume only current row and active cell defined by _row and _col
                    If _Row >= 0 AndAlso _Row < Sheets(0).RowCount Then
                        ' not Header and not No columns
                        Sheets(0).Rows(_Row).Height = Value / Twip_To_Pixcel
                    ElseIf _Row = -1 Then
                        ' Column header and row control cells,  ( no columns )
                        Sheets(0).ColumnHeader.Rows(0).Height = Value / Twip_To_Pixcel
                    End If
                Case Else
                    If Sheets(0).Rows.Count >= lRow Then
                        Sheets(0).Rows(lRow - 1).Height = Value / Twip_To_Pixcel
                    End If
            End Select

            ' This runs for every lRow, including a row number past Rows.Count that changed
            ' nothing, so a later RowHeight(-1) returns this Value.
            _RowHeight = Value

        End Set
    End Property


    ''' <summary>
    ''' nIndex is the sort key number and the value is a 1-based column; the getter returns -1 when
    ''' no key nIndex exists.
    ''' </summary>
    Public Property SortKey(ByVal nIndex As Short) As Integer
        Get
            If ss_SortInfo.ContainsKey(nIndex) Then
                Return ss_SortInfo(nIndex).Index + 1
            Else
                Return -1
            End If
        End Get
        Set(ByVal value As Integer)
            If ss_SortInfo.ContainsKey(nIndex) Then
                ss_SortInfo(nIndex).Index = value - 1
                Return
            End If
            ' A new key defaults to ascending order and the MyStringComparer comparer; an existing
            ' key keeps its order and comparer and only changes column.
            ss_SortInfo.Add(nIndex, New FarPoint.Win.Spread.SortInfo(value - 1, True, New MyStringComparer()))
        End Set
    End Property


    ''' <summary>
    ''' If SortKeyOrder is set before SortKey, the entry is created on column index 0, and a later
    ''' SortKey call only moves it; SortKeyOrderNone deletes the key completely.
    ''' </summary>
    Public Property SortKeyOrder(ByVal nIndex As Short) As SortKeyOrderConstants
        Get
            If ss_SortInfo.ContainsKey(nIndex) Then
                If ss_SortInfo(nIndex).Ascending Then
                    Return SortKeyOrderConstants.SortKeyOrderAscending
                Else
                    Return SortKeyOrderConstants.SortKeyOrderDescending
                End If
            Else
                Return SortKeyOrderConstants.SortKeyOrderNone
            End If
        End Get
        Set(ByVal value As SortKeyOrderConstants)
            ' Enum values not listed below leave lAscending True, so they act like ascending.
            Dim lAscending As Boolean = True
            Select Case value
                Case SortKeyOrderConstants.SortKeyOrderAscending
                    lAscending = True
                Case SortKeyOrderConstants.SortKeyOrderDescending
                    lAscending = False
                Case SortKeyOrderConstants.SortKeyOrderNone
                    If ss_SortInfo.ContainsKey(nIndex) Then ss_SortInfo.Remove(nIndex)
                    Return
            End Select
            If ss_SortInfo.ContainsKey(nIndex) Then
                ss_SortInfo(nIndex).Ascending = lAscending
                Return
            Else
                ' Unlike entries created through SortKey, this one has no custom comparer.
                ss_SortInfo.Add(nIndex, New FarPoint.Win.Spread.SortInfo(0, lAscending))
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter always returns an empty string; the setter only stores the value and raises
    ''' _typecomboboxlistInitialized, the same flag TypeVAlign sets.
    ''' </summary>
    Public Property WhatsThisHelpID() As String
        'サブプロパティの後ろにデフォルト値の〚""〛のみコメントすると、コメント中は有効プロパティになってしまう
        Get
            Return "" '2005/11
        End Get
        Set(ByVal value As String)
            _WhatsThisHelpID = value
            _typecomboboxlistInitialized = True
        End Set
    End Property

    Public Property MaxTextCellHeight() As Double
        'サブプロパティの後ろにデフォルト値の[0]のみコメントすると、コメント中は有効プロパティになってしまう
        'FPSpreadADOでMaxTextCellHeightを代入する  2009/07/21
        Get
            Return _MaxTextCellHeight
        End Get
        Set(ByVal Var As Double)
            _MaxTextCellHeight = Var
        End Set
    End Property

    Public Property TypeVAlign() As Integer
        'サブプロパティの後ろにデフォルト値の[1]のみコメントすると、コメント中は有効プロパティになってしまう
        Get
            Return _TypeVAlign
        End Get
        Set(ByVal value As Integer)
            _typecomboboxlistInitialized = True
            _TypeVAlign = value
        End Set
    End Property

    ''' <summary>
    ''' Outputs are 1-based and checked in order: a column header hit gives Row 0, a row header hit
    ''' gives Col 0, and anything else is located in viewport (0,0). For example, a click on the
    ''' third column's header yields Col 3, Row 0.
    ''' </summary>
    Public Sub GetCellFromScreenCoord(ByRef Col As Integer, ByRef Row As Integer, ByVal x As Integer, ByVal y As Integer)
        Dim NewCellArea As FarPoint.Win.Spread.Model.CellRange
        NewCellArea = GetRootWorkbook().GetColumnHeaderCellFromPixel(x, y)
        If NewCellArea.Column >= 0 Then Row = 0 : Col = NewCellArea.Column + 1 : Exit Sub
        NewCellArea = GetRootWorkbook().GetRowHeaderCellFromPixel(x, y)
        If NewCellArea.Row >= 0 Then NewCellArea = GetRootWorkbook().GetRowHeaderCellFromPixel(x, y) : Row = NewCellArea.Row + 1 : Col = 0 : Exit Sub
        NewCellArea = GetCellFromPixel(0, 0, x, y)
        Row = NewCellArea.Row + 1 : Col = NewCellArea.Column + 1
    End Sub

    ''' <summary>
    ''' The rectangle is taken from viewport (0,0) for the 0-based cell, and the function returns
    ''' True whatever it finds.
    ''' </summary>
    Public Function GetCellPos(ByVal Col As Integer, ByVal Row As Integer, ByRef x As Integer, ByRef y As Integer, ByRef Width As Integer, ByRef Height As Integer) As Boolean
        Dim Rectangle1 As Rectangle
        Rectangle1 = GetCellRectangle(0, 0, Row - 1, Col - 1)
        x = Rectangle1.X
        y = Rectangle1.Y
        Width = Rectangle1.Width
        Height = Rectangle1.Height
        Return True
    End Function

    ''' <summary>
    ''' Col 0 reads the header row's Tag; a negative Col leaves Var Nothing. Missing or non-numeric
    ''' tags return 0, so 0 cannot be told apart from "no data".
    ''' </summary>
    Public Function GetColItemData(ByVal Col As Integer) As Integer
        Dim Var As Object  '2006/4/26
        If Col = 0 Then
            Var = Sheets(0).ColumnHeader.Rows(0).Tag
        ElseIf Col > 0 Then
            Var = Sheets(0).Columns(Col - 1).Tag
        End If
        Dim v As Integer
        If Var IsNot Nothing AndAlso Integer.TryParse(Var, v) Then '2012/2/26
            Return v
        Else
            Return 0
        End If
    End Function

    Public Function GetItemData() As Integer
        Return _ItemData
    End Function

    ''' <summary>
    ''' checkRow is 0-based and the result is 1-based. Selections are scanned by starting row, and
    ''' the first range that reaches checkRow decides the result. For example, with checkRow 4 and a
    ''' range starting at row 2 with 4 rows, 2 + 4 - 1 = 5 ≥ 4 returns 5; a range starting at row 6
    ''' returns 7. -1 means nothing found.
    ''' </summary>
    Public Function GetMultiSelItem(ByVal checkRow As Integer) As Integer
        Dim Selection() As FarPoint.Win.Spread.Model.CellRange = Sheets(0).GetSelections
        Dim cnt As Integer = Sheets(0).Models.Selection.Count

        For Each range As FarPoint.Win.Spread.Model.CellRange In Selection.OrderBy(Function(sel) sel.Row)
            ' A range with Row -1 is handled as covering every row, so checkRow itself counts as
            ' selected as long as the sheet has that row.
            If range.Row = -1 Then
                If Sheets(0).Rows.Count > checkRow Then
                    Return checkRow + 1
                Else
                    Return -1
                End If
            Else
                If range.Row >= checkRow Then Return range.Row + 1
                If range.Row + range.RowCount - 1 >= checkRow Then Return checkRow + 1
            End If
        Next range

        Return -1
    End Function

    ''' <summary>
    ''' Row 0 reads the row header column's Tag. A non-numeric tag shows a message box and still
    ''' returns 0.
    ''' </summary>
    Public Function GetRowItemData(ByVal Row As Integer) As Integer
        Dim Var As Object  '2006/4/26
        If Row = 0 Then
            Var = Sheets(0).RowHeader.Columns(0).Tag
        ElseIf Row > 0 Then
            Var = Sheets(0).Rows(Row - 1).Tag
        End If
        If Var IsNot Nothing Then
            Dim v As Integer
            If Integer.TryParse(Var, v) Then    '2012/2/8  TAG VAR IS NUMBER ONLY
                Return v
            Else
                MessageBox.Show("FPSpreadADO  GetRowItemData 数値でない")
            End If
        End If        '2006/10/12
        Return 0
    End Function

    ''' <summary>
    ''' Var is set to text, and the return is True only when Var ends up non-Nothing. Row 0 gives
    ''' header or corner text, and Col 0 gives the row label.
    ''' </summary>
    Public Function GetText(ByVal Col As Integer, ByVal Row As Integer, ByRef Var As String) As Boolean
        Try

            Var = Nothing : GetText = False
            ' Cols -1 and -2 are special values in this API that refer to no single cell, so they
            ' never yield text.
            If Col = -1 Or Col = -2 Or Sheets.Count < 1 Then GetText = False : Exit Function
            ' Both counts are compared with 1-based numbers, so Row may equal Rows.Count; a larger
            ' Row or Col skips everything and returns False.
            If Sheets(0).Rows.Count >= Row And Sheets(0).Columns.Count >= Col Then
                If Row = 0 Then
                    If Col = 0 Then Var = Sheets(0).SheetCorner.Cells(0, 0).Text Else Var = Sheets(0).ColumnHeader.Cells(0, Col - 1).Text
                ElseIf Col = 0 Then
                    Var = Sheets(0).Rows(Row - 1).Label
                Else
                    ' An empty cell returns "" with False, not Nothing.
                    If ActiveSheet.Cells(Row - 1, Col - 1).Value Is Nothing And datamodel.GetValue(Row - 1, Col - 1) Is Nothing Then Var = "" : GetText = False : Exit Function

                    If ActiveSheet.Cells(Row - 1, Col - 1).Value Is Nothing Then Var = "" : Return False

                    Dim obj As Object
                    Dim sd As FarPoint.Win.Spread.CellType.ICellType = ActiveSheet.Cells(Row - 1, Col - 1).CellType
                    ' A cell without its own cell type falls back to its column's type, matching
                    ' the lookup SetText uses for combos.
                    If sd Is Nothing Then sd = ActiveSheet.Columns(Col - 1).CellType
                    Select Case True

                        Case TypeOf sd Is FarPoint.Win.Spread.CellType.ComboBoxCellType : obj = ActiveSheet.Cells(Row - 1, Col - 1).Text
                        Case TypeOf sd Is FarPoint.Win.Spread.CellType.CheckBoxCellType
                            ' While a check box editor is open, its live Checked state is read
                            ' rather than the committed value; True and False become 1 and 0, so
                            ' GetText returns "1" or "0", the form SetText accepts.
                            Dim ChkBox As FarPoint.Win.FpCheckBox = TryCast(EditingControl, FarPoint.Win.FpCheckBox)
                            If ChkBox Is Nothing Then
                                obj = ActiveSheet.Cells(Row - 1, Col - 1).Value
                            Else
                                obj = ChkBox.Checked
                            End If
                            Select Case obj
                                Case True : obj = 1
                                Case False : obj = 0
                                Case Else : obj = obj
                            End Select
                        Case TypeOf sd Is FarPoint.Win.Spread.CellType.MaskCellType
                            obj = ActiveSheet.Cells(Row - 1, Col - 1).Value
                            If TypeOf obj Is String Then                 '2017/09/04
                                ' Mask placeholders are turned into spaces, so an unfilled
                                ' position reads as blank instead of "_".
                                obj = CStr(obj).Replace("_", " ")
                            End If
                        Case TypeOf sd Is FarPoint.Win.Spread.CellType.NumberCellType, TypeOf sd Is CustomCurrencyCellType        '2017/10/28
                            Try
                                ' Number and currency cells return straight from here through
                                ' GetValue, skipping the conversions below; a conversion failure
                                ' gives Nothing and False.
                                Var = CStr(ActiveSheet.GetValue(Row - 1, Col - 1))
                                Return True
                            Catch ex As Exception
                                Var = Nothing
                                Return False
                            End Try
                        Case Else
                            obj = ActiveSheet.Cells(Row - 1, Col - 1).Value
                            ' An empty string is treated as Nothing, so such a cell returns False.
                            If TypeOf obj Is String AndAlso obj = "" Then obj = Nothing
                    End Select
                    If obj Is Nothing Then
                        Var = obj
                    ElseIf TypeOf obj Is Bitmap Then
                        ' Image cells return the text that SetText stored in the image's Tag; a
                        ' Bitmap whose Tag is another Bitmap leaves Var Nothing.
                        Dim bm As Bitmap = obj
                        If Not TypeOf bm.Tag Is Bitmap Then Var = bm.Tag
                    ElseIf TypeOf obj Is Image Then
                        Dim bm As Image = obj
                        Var = bm.Tag
                    ElseIf TypeOf obj Is String OrElse TypeOf obj Is Boolean OrElse Decimal.TryParse(CStr(obj), Nothing) Then
                        Var = CStr(obj)
                    ElseIf TypeOf obj Is Date Then
                        Dim dtWork = CType(obj, Date)
                        ' Dates always come back in year/month/day form with slashes, whatever the
                        ' culture.
                        Var = dtWork.ToString("yyyy/MM/dd")
                    Else
                        MessageBox.Show("FPSpreadADO GetText error")
                    End If
                End If
            End If
            If Not Var Is Nothing Then GetText = True
            Return GetText
        Catch ex As Exception
            ' Any exception is shown to the user and the call returns False instead of throwing.
            MessageBox.Show(ex.ToString) : GetText = False
        End Try
    End Function

    Public Function IsVisible(ByVal Col As Integer, ByVal Row As Integer, ByVal Partial1 As Boolean) As Boolean
        ' The result is always False, for every cell and both values of Partial1.
        Return False
    End Function

    ''' <summary>
    ''' Col 0 writes the header row Tag that GetColItemData reads back; a negative Col only shows a
    ''' message box.
    ''' </summary>
    Public Sub SetColItemData(ByVal Col As Integer, ByVal Value As Integer)
        If Col = 0 Then
            Sheets(0).ColumnHeader.Rows(0).Tag = Value
        ElseIf Col > 0 Then
            Sheets(0).Columns(Col - 1).Tag = Value
        Else
            MessageBox.Show("FPSpreadADO  SetColItemData  Col=" & Col)
        End If
    End Sub
    Public Sub SetItemData(ByVal Value As Integer)
        _ItemData = Value
    End Sub
    ''' <summary>
    ''' Row 0 writes the row header column Tag that GetRowItemData reads; a negative Row only shows
    ''' a message box.
    ''' </summary>
    Public Sub SetRowItemData(ByVal Row As Integer, ByVal Value As Integer)
        If Row = 0 Then
            Sheets(0).RowHeader.Columns(0).Tag = Value
        ElseIf Row > 0 Then
            Sheets(0).Rows(Row - 1).Tag = Value
        Else
            MessageBox.Show("FPSpreadADO  SetRowItemData  Row=" & Row)
        End If
    End Sub

    ''' <summary>
    ''' Coordinates are 1-based with 0 for headers: (0,0) is the sheet corner, Col 0 a row header
    ''' cell, and Row 0 a column header cell. Cols -1 and -2, or an empty workbook, do nothing.
    ''' </summary>
    Public Sub SetText(ByVal Col As Integer, ByVal Row As Integer, ByVal Var As Object)
        Try

            If Col = -1 Or Col = -2 Or Sheets.Count < 1 Then Return
            If Col = 0 And Row = 0 Then
                Sheets(0).SheetCorner.Cells(0, 0).Value = Var : Exit Sub
            ElseIf Col = 0 Then
                If Not Sheets(0).RowHeader Is Nothing Then Sheets(0).RowHeader.Cells.Get(Row - 1, 0).Value = Var
                Exit Sub
            ElseIf Row = 0 Then
                If Not Sheets(0).ColumnHeader Is Nothing Then Sheets(0).ColumnHeader.Cells.Get(0, Col - 1).Value = Var
                Exit Sub
            End If
            If TypeOf Var Is String AndAlso Not Var.ToString.Contains(vbCrLf) AndAlso Not Var.ToString.StartsWith(vbCr) AndAlso Var.ToString.Contains(vbCr) Then '2017/10/19 データグリッドビューからテキストをコピーするとvbcrlfはvbcrになりClipboardPasteで停止するので対応
                Dim ct As FarPoint.Win.Spread.CellType.TextCellType = TryCast(Me.ActiveSheet.Columns(Col - 1).CellType, FarPoint.Win.Spread.CellType.TextCellType)
                ' The replacement happens only in word-wrapping text columns; for example "a" &
                ' vbCr & "b" becomes "a" & vbCrLf & "b", and other cell types keep the lone CR.
                If ct IsNot Nothing AndAlso ct.WordWrap Then
                    Var = Var.ToString.Replace(vbCr, vbCrLf)
                End If
            End If

            ' A check box type on either the column or the cell wins. The cell becomes True only
            ' when Var equals "1"; any other value unchecks it.
            If TypeOf Sheets(0).Columns(Col - 1).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Or TypeOf Sheets(0).Cells(Row - 1, Col - 1).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                Dim blnCheck As Boolean = False
                If Var = "1" Then blnCheck = True
                Sheets(0).Cells(Row - 1, Col - 1).Value = blnCheck
                '2011/02/10
            Else
                ' For image cells the picture stays and Var goes into both the cell Tag and the
                ' image Tag, which is where GetText looks for text.
                If Sheets(0).Cells(Row - 1, Col - 1).Value IsNot Nothing Then
                    '2011/03/18
                    If TypeOf Sheets(0).Cells(Row - 1, Col - 1).Value Is Bitmap _
                        OrElse TypeOf Sheets(0).Cells(Row - 1, Col - 1).Value Is Image Then
                        Sheets(0).Cells(Row - 1, Col - 1).Tag = Var
                        Sheets(0).Cells(Row - 1, Col - 1).Value.Tag = Var    '2017/06/30
                        Exit Sub
                    End If
                End If

                ' The cell's own combo type is tried first, then the column's, so per-cell lists
                ' made by TypeComboBoxClear take precedence.
                Dim bcell As FarPoint.Win.Spread.CellType.ComboBoxCellType = TryCast(Sheets(0).Cells(Row - 1, Col - 1).CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType)
                '2006/10/10 used with c1combo(noedit true)
                If bcell Is Nothing Then
                    bcell = TryCast(Sheets(0).Columns(Col - 1).CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType)
                    '2006/04/25
                End If

                If bcell Is Nothing Then
                    Sheets(0).Cells(Row - 1, Col - 1).Value = Var
                Else
                    Dim lPosition As Integer
                    Select Case bcell.EditorValue
                        Case FarPoint.Win.Spread.CellType.EditorValue.String
                            If bcell.Items IsNot Nothing Then
                                ' In String mode Var is looked up in Items and stored as its
                                ' index. For example, with Items {"A","B","C"}, "B" stores 1, "2"
                                ' stores 2 as an index, and "X" is set as free text.
                                lPosition = Array.IndexOf(bcell.Items, Var)
                                If lPosition < 0 Then
                                    If Integer.TryParse(Var, lPosition) Then
                                        Sheets(0).Cells(Row - 1, Col - 1).Value = lPosition
                                    Else
                                        Sheets(0).Cells(Row - 1, Col - 1).Text = Var
                                    End If
                                Else
                                    Sheets(0).Cells(Row - 1, Col - 1).Value = lPosition
                                End If
                            Else
                                Sheets(0).SetText(Row - 1, Col - 1, Var)
                            End If
                        Case FarPoint.Win.Spread.CellType.EditorValue.ItemData
                            If bcell.Items IsNot Nothing Then
                                ' In ItemData mode the match in Items is translated to ItemData at
                                ' the same position; failing that, Var is looked up in ItemData
                                ' directly, and if neither list has it, Var is stored raw as the
                                ' value.
                                lPosition = Array.IndexOf(bcell.Items, Var)
                                If lPosition < 0 Then
                                    lPosition = If(bcell.ItemData Is Nothing, -1, Array.IndexOf(bcell.ItemData, Var))
                                    If lPosition < 0 Then
                                        Sheets(0).Cells(Row - 1, Col - 1).Value = Var
                                    Else
                                        Sheets(0).Cells(Row - 1, Col - 1).Value = bcell.ItemData(lPosition)
                                    End If
                                Else
                                    If bcell.ItemData IsNot Nothing AndAlso bcell.ItemData.Length > lPosition Then
                                        Sheets(0).Cells(Row - 1, Col - 1).Value = bcell.ItemData(lPosition)
                                    Else
                                        Sheets(0).SetText(Row - 1, Col - 1, Var)
                                    End If
                                End If
                            Else
                                Sheets(0).SetText(Row - 1, Col - 1, Var)
                            End If
                        Case Else
                            ' For other editor values the display text is set first; if the cell
                            ' shows different text afterwards, Var is stored as the value instead.
                            Sheets(0).Cells(Row - 1, Col - 1).Text = Var
                            If Sheets(0).Cells(Row - 1, Col - 1).Text <> Var Then Sheets(0).Cells(Row - 1, Col - 1).Value = Var
                    End Select
                End If
            End If


            Exit Sub
        Catch ex As Exception
            ' Exceptions are shown to the user and swallowed, so callers cannot tell whether the
            ' write happened.
            MessageBox.Show(ex.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' This returns False without writing any file.
    ''' </summary>
    Public Function ExportToHTML(ByVal FileName As String, ByVal AppendFlag As Boolean, ByVal LogFile As String) As Boolean
        ExportToHTML = False
        Exit Function

    End Function


    ''' <summary>
    ''' This always returns 0, whatever file is named.
    ''' </summary>
    Public Function IsExcelFile(ByVal FileName As String) As Short
        IsExcelFile = 0
        Exit Function
    End Function
    '2006/4/27 spread4.0

    Public Function GetExcelSheetList(ByVal FileName As String, ByVal VarArray As Object, ByRef ListCount As Short, ByVal LogFileName As String, ByRef WorkbookHandle As Short, ByVal Replace As Boolean) As Boolean
        ' The outputs are reset to zero and the function reports failure; no workbook is opened.
        ListCount = 0 : WorkbookHandle = 0 : GetExcelSheetList = False
        Exit Function
    End Function
    '2006/4/27 spread4.0

    Public Function ImportExcelSheet(ByVal WorkbookHandle As Short, ByVal Sheet As Object) As Boolean
        ImportExcelSheet = False
    End Function
    '2006/4/27 spread4.0

    Public Function ExportToExcel(ByVal FileName As String, ByVal SheetName As String, ByVal LogFileName As String) As Boolean
        ' ".xls" is always appended, so "report" saves as report.xls but "report.xls" becomes
        ' report.xls.xls; SheetName and LogFileName are ignored.
        Return SaveExcel(FileName & ".xls")
    End Function
    '2006/4/27 spread4.0

    Public Sub ClearSelection()

    End Sub

    Public Sub ClipboardPaste()

    End Sub

    Public Sub SetActiveCell(ByVal lCol As Integer, ByVal lRow As Integer)
        ' The sheet call takes row before column, both 0-based, and the active row is then
        ' scrolled to the vertical centre of viewport 0.
        Sheets(0).SetActiveCell(lRow - 1, lCol - 1)      '2005/10/28
        ShowRow(0, ActiveSheet.ActiveRowIndex, FarPoint.Win.Spread.VerticalPosition.Center)      '2006/01/19
    End Sub

    Public Sub SetCellBorder(ByVal lCol As Integer, ByVal lRow As Integer, ByVal lCol2 As Integer, _
        ByVal lRow2 As Integer, ByVal nIndex As CellBorderIndexConstants, _
        ByVal crColor As Color, ByVal nStyle As CellBorderStyleConstants)

    End Sub

    Public Sub TypeComboBoxClear(ByVal lCol As Integer, ByVal lRow As Integer)

        Dim bln列全体 As Boolean = False
        ' The combo type is found through getComboCellTypeCurrent, which also sets bln列全体; when
        ' bln列全体 is True and lRow is outside 1..RowCount, the returned type's Items are cleared
        ' directly.
        Dim cell As FarPoint.Win.Spread.CellType.ComboBoxCellType = getComboCellTypeCurrent(bln列全体, lRow - 1, lCol - 1)
        ' A cell that uses its column's combo gets its own clone, so the column keeps its items.
        If bln列全体 AndAlso lRow > 0 AndAlso lRow <= Sheets(0).RowCount Then
            cell = cell.Clone
            Sheets(0).Cells(lRow - 1, lCol - 1).CellType = cell
        End If
        If Not cell Is Nothing Then cell.Items = Nothing
    End Sub

    Public Sub TypeComboBoxRemoveItem(ByVal lCol As Integer, ByVal lRow As Integer, ByVal nIndex As Short)
    End Sub

    ''' <summary>
    ''' FarPoint takes row, column, row count and column count in that order. For example,
    ''' AddCellSpan(2, 3, 4, 1) anchors at 0-based row 2, column 1 and spans 1 row by 4 columns. The
    ''' result is always True.
    ''' </summary>
    Public Function AddCellSpan(ByVal lCol As Integer, ByVal lRow As Integer, ByVal lNumCols As Integer, ByVal lNumRows As Integer) As Boolean
        '2005/10/31 Multiref
        ActiveSheet.AddSpanCell(lRow - 1, lCol - 1, lNumRows, lNumCols)
        ' Success is reported without checking whether the span was accepted.
        Return True
    End Function

    ''' <summary>
    ''' Unlike most members here, the row comes first. This infers a merge from white or unset
    ''' borders between the cell and its left neighbour, then its right neighbour. Only lCol ≥ 2
    ''' within the column count is checked, and any exception gives False.
    ''' </summary>
    Public Function GetCellSpan_FromBorder(ByVal lRow As Integer, ByVal lCol As Integer) As Boolean
        Try

            If lCol - 1 > 0 And ActiveSheet.Columns.Count > lCol - 1 Then

                Dim bleft = TryCast(Me.ActiveSheet.Cells(lRow - 1, lCol - 1).Border, FarPoint.Win.ComplexBorder)
                Dim bleftcolor As Color? = getComplexBorderColor(bleft, "左")
                Dim bright = TryCast(Me.ActiveSheet.Cells(lRow - 1, lCol - 2).Border, FarPoint.Win.ComplexBorder)
                Dim brightcolor As Color? = getComplexBorderColor(bright, "右")

                ' An alpha of 0 is the empty Color that getComplexBorderColor returns when a
                ' border or side is missing, so "no border on one side, white on the other" counts
                ' as joined.
                If bleftcolor.Value.A = 0 AndAlso brightcolor.Value.A > 0 AndAlso brightcolor = Color.White Then Return True
                If bleftcolor = Color.White AndAlso brightcolor.Value.A = 0 Then Return True
                If bleftcolor = Color.White AndAlso brightcolor = Color.White Then Return True

                Dim btopcolor As Color? = getComplexBorderColor(bleft, "右")
                ' Cells column index lCol is the next column to the right, because lCol is
                ' 1-based.
                Dim btoright = TryCast(Me.ActiveSheet.Cells(lRow - 1, lCol).Border, FarPoint.Win.ComplexBorder)
                Dim btorightcolor As Color? = getComplexBorderColor(btoright, "左")

                If btopcolor.Value.A = 0 AndAlso btorightcolor.Value.A > 0 AndAlso btorightcolor = Color.White Then Return True
                If btopcolor = Color.White AndAlso btorightcolor.Value.A = 0 Then Return True
                If btopcolor = Color.White AndAlso btorightcolor = Color.White Then Return True

            End If
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Returns Color.Empty (alpha 0) when the border or side is absent, which lets callers test .A
    ''' = 0 for "no border"; any side string other than "右" reads the left side.
    ''' </summary>
    Private Function getComplexBorderColor(ByVal cb As FarPoint.Win.ComplexBorder, ByVal side As String) As Color

        If cb Is Nothing Then Return New Color()
        Dim cbs As FarPoint.Win.ComplexBorderSide = cb.Left
        Select Case side
            Case "左" : cbs = cb.Left
            Case "右" : cbs = cb.Right
        End Select
        If cbs Is Nothing Then Return New Color()
        Return cbs.Color
    End Function

    ''' <summary>
    ''' The outputs are the 1-based anchor column and row, plus the span size in cells.
    ''' </summary>
    Public Function GetCellSpan(ByVal lCol As Integer, ByVal lRow As Integer, ByRef vntColAnchor As Object, ByRef vntRowAnchor As Object, ByRef vntNumCols As Object, ByRef vntNumRows As Object) As GetCellSpanConstants

        Try
            Dim pCellArea As FarPoint.Win.Spread.Model.CellRange = ActiveSheet.GetSpanCell(lRow - 1, lCol - 1) 'December2009

            If Not pCellArea Is Nothing Then
                '2006/10/12 Column Rowがプロパティ
                vntColAnchor = pCellArea.Column + 1
                vntRowAnchor = pCellArea.Row + 1
                vntNumCols = pCellArea.ColumnCount
                vntNumRows = pCellArea.RowCount
                ' Only spans wider or taller than 2 count as anchors; a 2×2 span fills the outputs
                ' but returns GetCellSpanNo. With no span, or on an exception, the function ends
                ' without Return, so it yields the enum's zero value and leaves the outputs
                ' untouched.
                If pCellArea.ColumnCount > 2 Or pCellArea.RowCount > 2 Then '2009/10/01
                    Return GetCellSpanConstants.GetCellSpanAnchor
                Else
                    Return GetCellSpanConstants.GetCellSpanNo
                End If
            End If
        Catch ex As Exception
        End Try

    End Function

    Public Sub Drag(ByVal val As Object)

    End Sub

    Public Sub SwapRowRange(ByVal lRow As Integer, ByVal lRow2 As Integer, ByVal lRowDest As Integer)

    End Sub

End Class
End Namespace
