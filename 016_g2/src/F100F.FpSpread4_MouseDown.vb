' Handles mouse presses on the FpSpread4 schedule grid, where each column is one day counted from
' datSta and each row holds bars drawn as named shapes. Both buttons first find the cell under the
' pointer, then scan the sheet's shapes, using BarArray_Get to turn each bar's Tag into its row
' and its start and end dates. A left press on free space looks up a t_0101 record for the row.
' When that record's sin010 flag is set, the press places a resizable "Work" rectangle starting at
' the click, makes it the active object and records addX and addMode. A right press on an "A" bar
' stores its tag in lngMID and opens the N100F.p06 menu, while "S" bars suppress that menu.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.DrawingSpace

Partial Class F100F
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The sender is used late-bound as the spread control, so every call on it is resolved at run
    ''' time. GetCellFromPixel is asked for viewport 0,0, and a row of -1 is treated as no cell,
    ''' which ends the handler for either button.
    ''' </summary>
    Private Sub FpSpread4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FpSpread4.MouseDown
        'マウスポインタの位置にあるセルを取得する
        Dim pRecordSet As New ADODB_Processing.Recordset
        ' This one-element array holds the recordset that pRecordSet.Open fills in and that Close
        ' releases in the Finally block.
        Dim Rst_RecordSet(0) As ADODB.Recordset
        '
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                '
                Dim intTmp As Byte = frmE900.ComboBox1.SelectedIndex
                Dim CellXY As FarPoint.Win.Spread.Model.CellRange = sender.GetCellFromPixel(0, 0, e.X, e.Y)
                Dim pObject As Object
                Dim pShape As FarPoint.Win.Spread.DrawingSpace.PSShape
                Dim pBars As FarPoint.Win.Spread.DrawingSpace.RectangleShape
                Dim pWork As FarPoint.Win.Spread.DrawingSpace.RectangleShape
                Dim strTmp As String
                '
                Dim BarArray As ModuB.Bar_Parameter
                Dim wk_sta As Date
                Dim wk_end As Date
                Dim wk_col_w As Integer    '実寸
                '
                Dim h_Y As Integer
                Dim w_Y As Integer
                '
                Dim x_Y As Integer
                Dim y_Y As Integer
                '
                Dim h_row_h As Integer
                '
                Dim BarTag As Short
                '
                If CellXY.Row = -1 Then Exit Sub
                'TagValue より 工程情報の取得
                For Each pObject In (sender.Sheets(0).DrawingContainer.ContainedObjects)
                    ' Each shape in the first sheet's drawing container is sorted by the first
                    ' letter of its name. The loop leaves BarTag at -1 when the click lands on a
                    ' bar or an existing "W" shape. Otherwise BarTag keeps the tag of the last bar
                    ' read, or 0 if there were none, and the handler goes on.
                    pShape = sender.ActiveSheet.GetShape(CType(pObject, PSShape).Name)
                    strTmp = pShape.Name.Substring(0, 1)
                    Select Case strTmp
                        Case "A"
                            pBars = sender.ActiveSheet.GetShape(CType(pObject, RectangleShape).Name)
                            BarTag = pBars.Tag
                            Call BarArray_Get(BarTag, BarArray)
                            If BarArray.lngRow = CellXY.Row Then
                                ' A bar covers the clicked day when its start dat010 is on or
                                ' before datSta plus the column index in days, and its end dat011
                                ' is on or after it. For example, column 4 with a bar from
                                ' datSta+2 to datSta+5 counts as a hit.
                                If BarArray.dat010 <= datSta.AddDays(CellXY.Column) And BarArray.dat011 >= datSta.AddDays(CellXY.Column) Then
                                    'ストックがあればstaをwk_staとする
                                    wk_sta = BarArray.dat010
                                    wk_end = BarArray.dat011
                                    BarTag = -1
                                    Exit For
                                ElseIf BarArray.dat011 = datSta.AddDays(CellXY.Column - 1) Then
                                    wk_col_w = sender.Sheets(0).GetColumnWidth(1)
                                    ' The cell's left edge is the row header width plus the number
                                    ' of columns from the viewport's left column, times the width
                                    ' of column 1. This treats every day column as equal in width.
                                    If e.X - (sender.Sheets(0).RowHeader.Columns(0).Width + ((CellXY.Column - sender.GetViewportLeftColumn(0)) * wk_col_w)) < wk_col_w / 5 Then
                                        BarTag = -1
                                        Exit For
                                    End If
                                End If
                            End If
                        ' For a left press, "S" bars go through exactly the same tests as "A"
                        ' bars.
                        Case "S"
                            pBars = sender.ActiveSheet.GetShape(CType(pObject, RectangleShape).Name)
                            BarTag = pBars.Tag
                            Call BarArray_Get(BarTag, BarArray)
                            If BarArray.lngRow = CellXY.Row Then
                                If BarArray.dat010 <= datSta.AddDays(CellXY.Column) And BarArray.dat011 >= datSta.AddDays(CellXY.Column) Then
                                    wk_sta = BarArray.dat010
                                    wk_end = BarArray.dat011
                                    BarTag = -1
                                    Exit For
                                ElseIf BarArray.dat011 = datSta.AddDays(CellXY.Column - 1) Then
                                    wk_col_w = sender.Sheets(0).GetColumnWidth(1)
                                    If e.X - (sender.Sheets(0).RowHeader.Columns(0).Width + ((CellXY.Column - sender.GetViewportLeftColumn(0)) * wk_col_w)) < wk_col_w / 5 Then
                                        BarTag = -1
                                        Exit For
                                    End If
                                End If
                            End If
                        ' An empty Case ignores "E" shapes, because VB does not fall through to
                        ' the next Case, so they never block a press.
                        Case "E"
                        Case "W"
                            ' Any shape whose name starts with "W", including the "Work" rectangle
                            ' this handler adds, stops a new one from being started.
                            BarTag = -1
                            Exit For
                    End Select
                Next
                '
                If BarTag = -1 Then Exit Sub
                '-------------------
                wk_col_w = sender.Sheets(0).GetColumnWidth(1)
                ' h_Y is three fifths of the row height and becomes the new rectangle's height; a
                ' 25-pixel row gives 25 - 10 = 15.
                h_row_h = sender.Sheets(0).GetRowHeight(1)
                h_Y = h_row_h - (h_row_h / 5 * 2)
                '-------------------
                'レコードセットの取得
                '-------------------
                With pRecordSet
                    'KEY作る
                    Dim cd As Integer
                    ' The record key comes from column 3 of FpSpread1 at the clicked row index, so
                    ' that grid's rows must line up with this one.
                    cd = FpSpread1.Sheets(0).GetValue(CellXY.Row, 3)
                    '
                    Dim SQL_String(8) As String
                    Dim o_SW As String
                    '
                    SQL_String(0) = SQL_SELECT_FROM("t_0101")
                    ' Values are concatenated straight into the SQL text: tin000 is intTool plus
                    ' 20, int000 is lngUID, tin001 is the combo index and int001 is the row key.
                    SQL_String(1) = " WHERE tin000 = "
                    SQL_String(2) = intTool + 20
                    SQL_String(3) = " AND int000 = "
                    SQL_String(4) = lngUID
                    SQL_String(5) = " AND tin001 = "
                    SQL_String(6) = intTmp
                    SQL_String(7) = " AND int001 = "
                    SQL_String(8) = cd
                    '
                    o_SW = String.Concat(SQL_String)
                    ' A failed open is logged as a warning with the wrapper's exception and ends
                    ' the handler before anything is drawn.
                    If Not .Open(My.Settings.ADODB_ConnectionClass, Rst_RecordSet(0), o_SW, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Call Log(2, .Exception, EventLogEntryType.Warning)
                        Exit Sub
                    End If
                End With
                '
                Try
                    ' Only the first row is read, and nothing is drawn when the query returns no
                    ' rows or sin010 is not True.
                    If Not Rst_RecordSet(0).BOF And Not Rst_RecordSet(0).EOF Then
                        'stamp要素
                        If Rst_RecordSet(0).Fields!sin010.Value = True Then
                            ' addX and addMode keep the press position and mode 1 in form-level
                            ' fields that this handler does not read again.
                            addX = e.X
                            addMode = 1
                            pWork = New FarPoint.Win.Spread.DrawingSpace.RectangleShape
                            ' The leading "W" of this name makes later presses exit in the shape
                            ' scan, so only one work rectangle is started.
                            pWork.Name = "Work"
                            pWork.Tag = CellXY.Row.ToString
                            pWork.BackColor = Color.LightYellow
                            ' The rectangle can only be resized in width and moved sideways, which
                            ' keeps it on its row.
                            pWork.CanSize = FarPoint.Win.Spread.DrawingSpace.Sizing.Width
                            pWork.CanMove = FarPoint.Win.Spread.DrawingSpace.Moving.Horizontal
                            pWork.CanRotate = False
                            '
                            Dim pBox_X As Integer
                            Dim pBox_Y As Integer
                            '
                            pBox_X = CellXY.Column * wk_col_w
                            ' pBox_X is the sheet-wide x of the clicked cell (column times column
                            ' width), not a viewport position. x_Y is the click's offset inside
                            ' the cell and becomes the starting width. For example, a 40-pixel
                            ' header, 30-pixel columns, column 5 and left column 2 put the cell at
                            ' 130, so a click at 140 gives a width of 10.
                            x_Y = e.X - (sender.Sheets(0).RowHeader.Columns(0).Width + ((CellXY.Column - sender.GetViewportLeftColumn(0)) * wk_col_w))
                            'マウスカーソルのY座標と中間Y座標の等しいグラフェレメントの位置を取得する
                            y_Y = CellXY.Row * h_row_h + h_row_h / 5
                            '
                            w_Y = e.Y - (sender.Sheets(0).ColumnHeader.Rows(0).Height + sender.Sheets(0).ColumnHeader.Rows(1).Height)
                            ' pBox_Y is the vertical centre of the clicked cell within the data
                            ' area. w_Y is the pointer's y below the two column header rows, and
                            ' y_Y starts one fifth down the row in sheet coordinates.
                            pBox_Y = (CellXY.Row - sender.GetViewportTopRow(0)) * h_row_h + (h_row_h / 2)
                            '
                            'アクティブセルの中心に調整
                            Select Case w_Y
                                ' Both cases shift y_Y by w_Y minus pBox_Y, so the rectangle moves
                                ' by however far the press was from the cell centre. With 20-pixel
                                ' rows, row 3, top row 0 and w_Y of 73, pBox_Y is 70 and y_Y goes
                                ' from 64 to 67.
                                Case Is < pBox_Y
                                    y_Y = y_Y - (pBox_Y - w_Y)
                                Case Is > pBox_Y
                                    y_Y = y_Y + (w_Y - pBox_Y)
                            End Select
                            '
                            pWork.SetBounds(pBox_X, y_Y, x_Y, h_Y)
                            sender.ActiveSheet.AddShape(pWork)
                            pWork.Visible = True
                            '
                            sender.ActiveWindowlessObject = pWork
                        End If
                    End If
                Catch ex As Exception
                    ' Any error while reading the record or drawing is logged at level 1, and the
                    ' Finally block closes the recordset either way.
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                Finally
                    pRecordSet.Close(Rst_RecordSet(0))
                End Try
            ' The right button runs the same hit test, but it acts on the first matching bar
            ' instead of blocking a drawing.
            Case Windows.Forms.MouseButtons.Right   'メニュー
                'マウス座標からセル座標の取得
                Dim CellXY As FarPoint.Win.Spread.Model.CellRange = sender.GetCellFromPixel(0, 0, e.X, e.Y)
                'オブジェクト選択
                Dim pObject As Object
                Dim pShape As FarPoint.Win.Spread.DrawingSpace.PSShape
                Dim pBars As FarPoint.Win.Spread.DrawingSpace.RectangleShape
                Dim strTmp As String
                'スタッフと重なっている場合はメニューを表示させない。
                '
                Dim BarArray As ModuB.Bar_Parameter
                Dim wk_col_w As Integer    '実寸
                Dim BarTag As Short
                If CellXY.Row = -1 Then Exit Sub
                'TagValue より 工程情報の取得
                For Each pObject In (sender.Sheets(0).DrawingContainer.ContainedObjects)
                    pShape = sender.ActiveSheet.GetShape(CType(pObject, PSShape).Name)
                    strTmp = pShape.Name.Substring(0, 1)
                    Select Case strTmp
                        Case "A"
                            pBars = sender.ActiveSheet.GetShape(CType(pObject, RectangleShape).Name)
                            BarTag = pBars.Tag
                            Call BarArray_Get(BarTag, BarArray)
                            If BarArray.lngRow = CellXY.Row Then
                                If BarArray.dat010 <= datSta.AddDays(CellXY.Column) And BarArray.dat011 >= datSta.AddDays(CellXY.Column) Then
                                    'プロパティーウィンドウの呼び出し
                                    lngMID = BarTag
                                    ' The bar's tag and this form are stored in shared fields
                                    ' before the p06 menu opens at the cursor position, converted
                                    ' to the control's client coordinates.
                                    N100F.actFrm = Me
                                    N100F.p06.Show(sender, sender.PointToClient(Windows.Forms.Cursor.Position))
                                    Exit For
                                ElseIf BarArray.dat011 = datSta.AddDays(CellXY.Column - 1) Then
                                    wk_col_w = sender.Sheets(0).GetColumnWidth(1)
                                    If e.X - (sender.Sheets(0).RowHeader.Columns(0).Width + ((CellXY.Column - sender.GetViewportLeftColumn(0)) * wk_col_w)) < wk_col_w / 5 Then
                                        'プロパティーウィンドウの呼び出し
                                        lngMID = BarTag
                                        N100F.actFrm = Me
                                        N100F.p06.Show(sender, sender.PointToClient(Windows.Forms.Cursor.Position))
                                        Exit For
                                    End If
                                End If
                            End If
                        ' For "S" bars the same tests only end the scan, so no menu appears over
                        ' them.
                        Case "S"
                            pBars = sender.ActiveSheet.GetShape(CType(pObject, RectangleShape).Name)
                            BarTag = pBars.Tag
                            Call BarArray_Get(BarTag, BarArray)
                            If BarArray.lngRow = CellXY.Row Then
                                If BarArray.dat010 <= datSta.AddDays(CellXY.Column) And BarArray.dat011 >= datSta.AddDays(CellXY.Column) Then
                                    Exit For
                                ElseIf BarArray.dat011 = datSta.AddDays(CellXY.Column - 1) Then
                                    wk_col_w = sender.Sheets(0).GetColumnWidth(1)
                                    If e.X - (sender.Sheets(0).RowHeader.Columns(0).Width + ((CellXY.Column - sender.GetViewportLeftColumn(0)) * wk_col_w)) < wk_col_w / 5 Then
                                        Exit For
                                    End If
                                End If
                            End If
                        Case "E"
                        Case "W"
                            ' A "W" shape ends the scan without a menu, and when no bar matches, a
                            ' right press does nothing.
                            Exit For
                    End Select
                Next
        End Select
    End Sub
End Class
