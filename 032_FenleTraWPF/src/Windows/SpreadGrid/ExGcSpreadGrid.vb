' Extends the GrapeCity SpreadGrid control with right-click menus on the row and column headers, a
' highlight on the active row, row-height fitting, and per-cell tooltip messages. The Loaded
' handler wires the timer and grid events and builds each header menu, but only if its flag
' property is True and its menu field is still Nothing. A right-button press hit-tests the pointer
' and assigns the matching menu to ContextMenu, selecting the clicked header first. Row insert and
' remove, and the restore-order item, raise events so the host can update its own data. Tooltip
' messages are kept in a list of row-index and column-name entries maintained by
' ToolTip_Update対応表, and the tooltip opens after a 500 ms timer started from MouseMove.
Imports GrapeCity.Windows.SpreadGrid

Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media
Imports System.Windows.Input
Imports System.Windows.Threading

Namespace Windows.SpreadGrid
''' <summary>
''' The grid builds and owns its menus, highlight brush and tooltip, and releases its ItemsSource in
''' Dispose.
''' </summary>
Public Class ExGcSpreadGrid
    Inherits GrapeCity.Windows.SpreadGrid.GcSpreadGrid
    Implements IDisposable

    ''' <summary>
    ''' 当クラスを使用する画面では、mainwindow.xamlの"Window"の所に以下を追加する必要あり。
    ''' KeyboardNavigation.TabNavigation="None"
    ''' KeyboardNavigation.ControlTabNavigation="None"
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        MyBase.New()
        ' The insert item stays collapsed, because Loaded never changes its Visibility, so the
        ' host must make it visible to offer row insertion.
        With insertRowMenuItem
            .Visibility = Visibility.Collapsed 'Visibilityを無効にしておく
        End With
    End Sub

    ''' <summary>
    ''' These flags are read only in the Loaded handler, so they must be set before the grid loads
    ''' for the header menus to be built.
    ''' </summary>
    Public Property blnContextMenu_ColumnsHeader_RightButtonDown As Boolean = False
    Public Property blnContextMenu_ColumnsHeader_RightButtonDown_並びを元に戻す As Boolean = False
    Public Property blnContextMenu_RowsHeader_RightButtonDown As Boolean = False

    ''' <summary>
    ''' insertRowMenuItem_Click allows an insert only while RowCount is strictly below this value,
    ''' so a value of 100 blocks inserts once 100 rows exist.
    ''' </summary>
    Public Property maxRowsCount As Integer = Int32.MaxValue 'データグリッドの行数の最大数を規定するプロパティ。指定のない場合は最大値とする

    ''' <summary>
    ''' Walks every row on each read and counts those with IsVisible True, so 10 rows with 3 hidden
    ''' give 7.
    ''' </summary>
    Public ReadOnly Property FilteredRowsCount As Integer
        Get
            Dim intRowsCount As Integer = 0
            For Each objRow In Me.Rows
                If objRow.IsVisible = True Then
                    intRowsCount += 1
                End If
            Next
            Return intRowsCount
        End Get
    End Property

    ''' <summary>
    ''' Right-clicking a row header whose index is below this value clears ContextMenu, so a value
    ''' of 2 gives header rows 0 and 1 no menu.
    ''' </summary>
    Public Property RowsHeader_RightButtonDown_表示開始行Index As Integer = 0 'コンテキストメニューを右ボタンで表示する行Indexの境界線番号

    ''' <summary>
    ''' Loaded sets the headers and names of these items but attaches Click only to insert and
    ''' remove; copyRowMenuItem_Click and pasteRowMenuItem_Click are public so the host can attach
    ''' them.
    ''' </summary>
    Public Property copyRowMenuItem As New System.Windows.Controls.MenuItem
    Public Property pasteRowMenuItem As New System.Windows.Controls.MenuItem
    Public Property removeRowMenuItem As New System.Windows.Controls.MenuItem
    Public Property insertRowMenuItem As New System.Windows.Controls.MenuItem

    ''' <summary>
    ''' A non-Nothing value stops Loaded from building the menu, so a host can assign its own menu
    ''' before the grid loads.
    ''' </summary>
    Public ContextMenu_ColumnsHeader_RightButtonDown As ContextMenu
    Public ContextMenu_RowsHeader_RightButtonDown As ContextMenu

    ''' <summary>
    ''' Loaded can fire more than once for the same element, so each handler is removed before it is
    ''' added, which keeps one subscription per event; any exception here is swallowed.
    ''' </summary>
    Private Sub MainWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        Try

            ' The tooltip opens on a Tick that comes at least 500 ms after ToolTip_MouseMove
            ' starts the timer.
            ToolTip_Timer.Interval = New TimeSpan(0, 0, 0, 0, 500)
            RemoveHandler ToolTip_Timer.Tick, AddressOf ToolTipTimer_Tick
            AddHandler ToolTip_Timer.Tick, AddressOf ToolTipTimer_Tick

            RemoveHandler CellEnter, AddressOf GcSpreadGrid1_CellEnter
            AddHandler CellEnter, AddressOf GcSpreadGrid1_CellEnter

            RemoveHandler CellLeave, AddressOf GcSpreadGrid1_CellLeave
            AddHandler CellLeave, AddressOf GcSpreadGrid1_CellLeave


            RemoveHandler Me.RowCollectionChanged, AddressOf gcSpreadGrid1_RowCollectionChanged
            AddHandler Me.RowCollectionChanged, AddressOf gcSpreadGrid1_RowCollectionChanged

            ' Of the items built below, only the restore-order item is placed in the menu, and
            ' only when the second flag is True; with the first flag alone the menu is empty.
            If blnContextMenu_ColumnsHeader_RightButtonDown = True And ContextMenu_ColumnsHeader_RightButtonDown Is Nothing Then

                Dim Item1 As System.Windows.Controls.MenuItem = New System.Windows.Controls.MenuItem() With {.Header = "列の挿入"}
                RemoveHandler Item1.Click, AddressOf insertColumnMenuItem_Click
                AddHandler Item1.Click, AddressOf insertColumnMenuItem_Click

                Dim Item2 As System.Windows.Controls.MenuItem = New System.Windows.Controls.MenuItem() With {.Header = "列の削除"}
                RemoveHandler Item2.Click, AddressOf removeColumnMenuItem_Click
                AddHandler Item2.Click, AddressOf removeColumnMenuItem_Click

                Dim Separator1 As System.Windows.Controls.Separator = New Separator

                Dim Item3 As System.Windows.Controls.MenuItem = New System.Windows.Controls.MenuItem() With {.Header = "並びを元に戻す"}
                RemoveHandler Item3.Click, AddressOf 並びを元に戻すColumnMenuItem_Click
                AddHandler Item3.Click, AddressOf 並びを元に戻すColumnMenuItem_Click

                Dim cm As New ContextMenu

                ContextMenu_ColumnsHeader_RightButtonDown = cm
                cm.Items.Clear()
                If blnContextMenu_ColumnsHeader_RightButtonDown_並びを元に戻す = True Then
                    cm.Items.Add(Item3)
                End If

            End If

            ' The cut item and the insert-cut item start collapsed; cutItem_Click later makes the
            ' insert-cut item visible.
            If blnContextMenu_RowsHeader_RightButtonDown = True And ContextMenu_RowsHeader_RightButtonDown Is Nothing Then

                ContextMenu_RowsHeader_RightButtonDown = New ContextMenu
                ContextMenu_RowsHeader_RightButtonDown.Items.Clear()

                cutItem.Header = "切り取り"
                cutItem.Name = "cutItem"
                cutItem.Visibility = Visibility.Collapsed
                RemoveHandler cutItem.Click, AddressOf cutItem_Click
                AddHandler cutItem.Click, AddressOf cutItem_Click
                Me.ContextMenu_RowsHeader_RightButtonDown.Items.Add(cutItem)

                insertCutItem.Header = "切り取ったセルの挿入"
                insertCutItem.Name = "insertCutItem"
                insertCutItem.Visibility = Visibility.Collapsed
                RemoveHandler insertCutItem.Click, AddressOf insertCutItem_Click
                AddHandler insertCutItem.Click, AddressOf insertCutItem_Click
                Me.ContextMenu_RowsHeader_RightButtonDown.Items.Add(insertCutItem)

                copyRowMenuItem.Header = "コピー"
                copyRowMenuItem.Name = "copyRowMenuItem"
                Me.ContextMenu_RowsHeader_RightButtonDown.Items.Add(copyRowMenuItem)

                insertCutItem.IsEnabled = False

                pasteRowMenuItem.Header = "貼り付け"
                pasteRowMenuItem.Name = "pasteRowMenuItem"
                ' Paste starts disabled, and copyRowMenuItem_Click enables it after a copy.
                pasteRowMenuItem.IsEnabled = False
                Me.ContextMenu_RowsHeader_RightButtonDown.Items.Add(pasteRowMenuItem)

                insertRowMenuItem.Header = "挿入"
                insertRowMenuItem.Name = "insertRowMenuItem"
                RemoveHandler insertRowMenuItem.Click, AddressOf insertRowMenuItem_Click
                AddHandler insertRowMenuItem.Click, AddressOf insertRowMenuItem_Click
                Me.ContextMenu_RowsHeader_RightButtonDown.Items.Add(insertRowMenuItem)

                removeRowMenuItem.Header = "削除"
                removeRowMenuItem.Name = "removeRowMenuItem"
                RemoveHandler removeRowMenuItem.Click, AddressOf removeRowMenuItem_Click
                AddHandler removeRowMenuItem.Click, AddressOf removeRowMenuItem_Click
                Me.ContextMenu_RowsHeader_RightButtonDown.Items.Add(removeRowMenuItem)

            End If

            ' Remembers the cursor the grid has at load time so that PreviewMouseMove can restore
            ' it outside the row header.
            cur = Me.Cursor

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Inserts one column at the active column index.
    ''' </summary>
    Private Sub insertColumnMenuItem_Click(sender As Object, e As RoutedEventArgs)
        '仮実装中
        Me.Columns.Insert(Me.ActiveColumnIndex, 1)
    End Sub
    Private Sub removeColumnMenuItem_Click(sender As Object, e As RoutedEventArgs)
        '仮実装中
        Me.Columns.Remove(Me.ActiveColumnIndex, 1)
    End Sub

    ''' <summary>
    ''' The grid does not reorder anything itself; the host handles this event.
    ''' </summary>
    Public Event 並びを元に戻す()
    Private Sub 並びを元に戻すColumnMenuItem_Click(sender As Object, e As RoutedEventArgs)

        RaiseEvent 並びを元に戻す()

    End Sub

    Dim cur As Cursor

    'gcSpreadGridの任意の行の下に切り取ったセルを挿入できるようにするために追加
    Dim cutItem As New System.Windows.Controls.MenuItem
    Dim insertCutItem As New System.Windows.Controls.MenuItem
    ''' <summary>
    ''' The row index recorded by cutItem_Click, used as the source of the move in
    ''' insertCutItem_Click.
    ''' </summary>
    Private sourceRowPosition As Integer

    ''' <summary>
    ''' Nothing is removed here; the row is only recorded, and it moves when the insert-cut item is
    ''' clicked.
    ''' </summary>
    Private Sub cutItem_Click(sender As Object, e As RoutedEventArgs)
        sourceRowPosition = Me.ActiveRowIndex '第0データレコードを選択中の場合は0とする
        insertCutItem.Visibility = Visibility.Visible
    End Sub

    ''' <summary>
    ''' The number of whole rows selected at the last copy, which paste uses to add that many new
    ''' rows.
    ''' </summary>
    Private _SelectedRowCount As Integer
    Public Sub copyRowMenuItem_Click(sender As Object, e As RoutedEventArgs)
        ' The rows are counted before the copy so that a later paste knows how many rows to add.
        update_SelectedRowCount()
        Me.EditCommands.Copy.Execute(Me)
        Me.pasteRowMenuItem.IsEnabled = True
    End Sub
    Public Sub pasteRowMenuItem_Click(sender As Object, e As RoutedEventArgs)
        ' When the active row is the new-row position and the clipboard holds text, empty rows are
        ' added first so a multi-row paste has rows to land in. For example, with 3 rows copied
        ' and row 10 active, AddNew runs three times, the active cell returns to (10, 0), and the
        ' paste fills rows 10 to 12. In other cases the paste lands on existing rows at the active
        ' cell.
        If Me.NewRowIndex = Me.ActiveRowIndex AndAlso Clipboard.ContainsText Then 'クリップボードにテキストデータが入っている場合
            Dim currentRow As Integer = Me.ActiveRowIndex
            For i As Integer = 1 To _SelectedRowCount '複数行を一度に行を追加しペーストを行います。それより前にコピーした行数は、_SelectedRowCountに保持されています。
                Me.Rows.AddNew()
            Next i
            Me.ActiveCellPosition = New CellPosition(currentRow, 0) 'ペーストを行う前にアクティブセルを先ほど追加した行に戻します。
        End If
        Me.EditCommands.Paste.Execute(Me)
    End Sub

    Private Sub insertCutItem_Click(sender As Object, e As RoutedEventArgs)
        ' Moves one row from the recorded source position to the active row's position, then hides
        ' the insert item so each cut allows one insert.
        Me.Rows.Move(sourceRowPosition, Me.ActiveRowIndex, 1) 'Me.ActiveRowIndexは移動先の行位置を選択する
        insertCutItem.Visibility = Visibility.Collapsed
    End Sub

    ''' <summary>
    ''' Both events pass the active row index minus one, so row 4 active gives 3.
    ''' </summary>
    Public Event insertedRowItem(ByVal insertRowIndex As Integer) 'データレコード上でセルの新規入力を行った後に行挿入する場合、初期値の第1引数が必要となるため対応
    Public Event deletedRowItem(ByVal insertRowIndex As Integer)

    Private Sub insertRowMenuItem_Click(sender As Object, e As RoutedEventArgs)

        ' Rows are inserted here only when the grid is unbound; with an ItemsSource set, the host
        ' must insert into its source when the event fires, and the event is raised in both cases.
        If Me.RowCount < maxRowsCount Then
            If Me.ItemsSource Is Nothing Then
                Me.Rows.InsertUnboundRow(Me.ActiveRowIndex, Me.SelectedRanges.Max().RowCount)

            End If
            RaiseEvent insertedRowItem(Me.ActiveRowIndex - 1)

        Else
            MessageBox.Show(maxRowsCount & "件を超えるため、行挿入する事はできません。")
        End If

    End Sub

    ''' <summary>
    ''' Runs only after OK in the confirmation box, removing rows from the smallest selected row for
    ''' the row count of the largest range. Exceptions are swallowed, so a failed removal shows
    ''' nothing and raises no event.
    ''' </summary>
    Private Sub removeRowMenuItem_Click(sender As Object, e As RoutedEventArgs)
        Try
            If MessageBox.Show("選択された行を削除します。" & vbNewLine & vbNewLine & "よろしいですか？", "確認", MessageBoxButton.OKCancel) = MessageBoxResult.OK Then
                Me.Rows.Remove(Me.SelectedRanges.Min().Row, Me.SelectedRanges.Max().RowCount)
                RaiseEvent deletedRowItem(Me.ActiveRowIndex - 1)

            End If
        Catch ex As Exception

        End Try

    End Sub

#Region "article F: データが存在しないセルを選択中の場合、コンテキストメニューを表示させない"
    ''' <summary>
    ''' Hit-tests the press point and assigns ContextMenu for the area under the pointer, so the
    ''' menu shown matches where the click landed; every other area clears it.
    ''' </summary>
    Private Sub GcSpreadGrid1_MouseRightButtonDown(sender As Object, e As MouseButtonEventArgs) Handles Me.MouseRightButtonDown

        Dim hitTestInfo As HitTestInfo = Me.HitTest(e.GetPosition(Me))
        If TypeOf (hitTestInfo) Is CellHitTestInfo Then
            Dim info As CellHitTestInfo = TryCast(hitTestInfo, CellHitTestInfo)

            Select Case info.Area
                Case SpreadArea.RowsHeader

                    If info.RowIndex >= RowsHeader_RightButtonDown_表示開始行Index Then
                        RightClickRowHeader(info.RowIndex)
                        Me.ContextMenu = ContextMenu_RowsHeader_RightButtonDown
                    Else
                        Me.ContextMenu = Nothing
                    End If

                    Exit Select

                Case SpreadArea.ColumnsHeader

                    ' Selects a single cell at row -1 in the clicked column before the
                    ' column-header menu is assigned.
                    Me.Select(New CellRange(-1, info.ColumnIndex, 1, 1), SelectionType.SingleCell)
                    Me.ContextMenu = ContextMenu_ColumnsHeader_RightButtonDown

                    Exit Select

                Case Else

                    Me.ContextMenu = Nothing
                    Exit Select

            End Select
        End If

    End Sub
#End Region

    ''' <summary>
    ''' 行選択をしないとMouseRightButtonDownが反応なしのため、このサブルーチンを作った
    ''' </summary>
    ''' <param name="rowIndex"></param>
    ''' <remarks></remarks>
    Private Sub RightClickRowHeader(ByVal rowIndex As Integer)
        ' Keeps an existing selection when the clicked row lies inside a selected row range, so
        ' the menu acts on all of those rows. With Row 3 and RowCount 3 selected, a click on row 4
        ' keeps rows 3 to 5, while a click on row 7 selects row 7 alone.
        Dim ranges = Me.SelectedRanges
        For i = 0 To ranges.Count - 1
            If ranges(i).RangeType = CellRangeType.RowRange Then
                For j = 0 To ranges(i).RowCount - 1
                    If rowIndex = ranges(i).Row + j Then
                        Exit Sub
                    End If
                Next
            End If
        Next



        ' Column -1 with SingleCell selects the clicked row header itself.
        Me.Select(New CellRange(rowIndex, -1, 1, 1), SelectionType.SingleCell)
    End Sub

    Private Sub gcSpreadGrid1_PreviewMouseMove(sender As Object, e As MouseEventArgs) Handles Me.PreviewMouseMove
        Dim hitTestInfo As HitTestInfo = Me.HitTest(e.GetPosition(Me))
        If TypeOf (hitTestInfo) Is CellHitTestInfo Then
            Dim info As CellHitTestInfo = TryCast(hitTestInfo, CellHitTestInfo)
            ' Outside the row header the cursor returns to the one saved at load.
            If info.Area <> SpreadArea.RowsHeader Then
                Me.Cursor = cur
            End If
        End If
    End Sub

    'アクティブセルのバックグラウンドイメージを保持しておく
    Dim cellBackGround As Brush

    'SpreadGridのCellEnter時に発生するイベント
    Private Sub GcSpreadGrid1_CellEnter(sender As Object, e As SpreadCellEnterEventArgs)

        changeActiveRowBackground(CType(sender, GcSpreadGrid))

    End Sub

    Sub changeActiveRowBackground(ByVal SS As GcSpreadGrid)

        If SS.ActiveRow IsNot Nothing Then

            cellBackGround = SS.ActiveRow.Background 'アクティブセルの背景色を保持
            ' A blue tint at alpha 20 of 255, about 8 percent opacity, so the cell contents stay
            ' readable.
            SS.ActiveRow.Background = New SolidColorBrush(Color.FromArgb(20, 0, 0, 150))

        End If

    End Sub

    'SpreadGridのCellLeave時に発生するイベント
    Private Sub GcSpreadGrid1_CellLeave(sender As Object, e As SpreadCellLeaveEventArgs)

        Dim SS As GcSpreadGrid = CType(sender, GcSpreadGrid)

        If SS.ActiveRow IsNot Nothing Then

            ' The brush saved on enter is put back, so a row without its own brush shows the
            ' grid's inherited background.
            SS.ActiveRow.Background = cellBackGround 'セルからアクティブ状態が外れた場合は元の色に戻す

        End If

    End Sub

#Region "行の高さを自動認識する"

    ''' <summary>
    ''' Uses a margin of 2 units taken off each column width.
    ''' </summary>
    Public Sub AutoFitAllRows()
        '行の高さを自動認識する
        '-------------------------------------------------------------------------------------
        'パラメータ：
        '	無し
        '-------------------------------------------------------------------------------------
        AutoFitAllRows(2)

    End Sub

    ''' <summary>
    ''' For each row, every cell with a value has its text measured in a TextBlock that uses the
    ''' cell's wrapping and font, with width set to the column width minus dblMargin and height
    ''' unbounded. The tallest result plus 3 becomes the row height, and rows whose cells all hold
    ''' Nothing keep their current height. Exceptions are swallowed and stop the pass partway.
    ''' </summary>
    Public Sub AutoFitAllRows(ByVal dblMargin As Double)
        '行の高さを自動認識する
        '-------------------------------------------------------------------------------------
        'パラメータ：
        '	dblMargin	:
        '-------------------------------------------------------------------------------------

        Try

            Dim elm As TextBlock
            Dim dblHeight As Double
            Dim i, j As Integer
            Dim blnIsHeight, blnAllCellEmpty As Boolean

            For i = 0 To Me.RowCount - 1

                dblHeight = Me.DefaultRowHeight
                blnIsHeight = True
                blnAllCellEmpty = True

                For j = 0 To Me.ColumnCount - 1

                    ' Only Nothing is skipped, so a cell holding an empty string is still
                    ' measured.
                    If Me(i, j).Value IsNot Nothing Then

                        elm = New TextBlock
                        elm.Text = Me(i, j).Text

                        ' A text cell wraps only when it is multiline; otherwise the TextBlock
                        ' keeps its default NoWrap and measures as one line.
                        If TypeOf Me(i, j).InheritedCellType Is TextCellType Then

                            If CType(Me(i, j).InheritedCellType, TextCellType).Multiline Then
                                elm.TextWrapping = CType(Me(i, j).InheritedCellType, TextCellType).TextWrapping
                            End If

                        End If

                        If TypeOf Me(i, j).InheritedCellType Is GeneralCellType Then
                            elm.TextWrapping = CType(Me(i, j).InheritedCellType, GeneralCellType).TextWrapping
                        End If

                        ' Each font property falls back to the grid's own font where the cell's
                        ' inherited style leaves it unset.
                        elm.FontFamily = If(Me(i, j).InheritedStyle.FontFamily Is Nothing, Me.FontFamily, Me(i, j).InheritedStyle.FontFamily)
                        elm.FontSize = If(Me(i, j).InheritedStyle.FontSize Is Nothing, Me.FontSize, Me(i, j).InheritedStyle.FontSize)
                        elm.FontStretch = If(Me(i, j).InheritedStyle.FontStretch Is Nothing, Me.FontStretch, Me(i, j).InheritedStyle.FontStretch)
                        elm.FontStyle = If(Me(i, j).InheritedStyle.FontStyle Is Nothing, Me.FontStyle, Me(i, j).InheritedStyle.FontStyle)
                        elm.FontWeight = If(Me(i, j).InheritedStyle.FontWeight Is Nothing, Me.FontWeight, Me(i, j).InheritedStyle.FontWeight)

                        elm.Measure(New Size(Me.Columns(j).Width - dblMargin, Double.PositiveInfinity))

                        ' The first measured cell replaces DefaultRowHeight even when it is
                        ' smaller, so a row can shrink below the default.
                        If blnIsHeight Then
                            dblHeight = elm.DesiredSize.Height
                            blnIsHeight = False
                        End If

                        If elm.DesiredSize.Height > dblHeight Then
                            dblHeight = elm.DesiredSize.Height
                        End If
                        blnAllCellEmpty = False

                    End If

                Next

                If Not blnAllCellEmpty Then
                    ' Math.Round rounds halves to even by default, so 15.5 plus 3 gives 18.5,
                    ' which becomes 18.
                    Me.Rows(i).Height = Math.Round(dblHeight + 3.0)
                End If


            Next

        Catch ex As Exception

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Builds the list of row indexes 0 to RowCount minus 1 and passes it to the library's
    ''' AutoFitRows; with zero rows the list stays Nothing and AutoFitRows is never called.
    ''' Exceptions are swallowed.
    ''' </summary>
    Public Sub AutoFitRowsForAllRows()
        'GcSpreadGridのAutoFitメソッドによれば「複数のセルのレイアウトを自動的に調整する」とのことである。
        'やってみたところ、「行の高さを自動調整」し、全ての行を対象としてAutoFit処理をしてくれる

        Dim listRowIndexes As List(Of Integer) = Nothing

        Try

            Dim i As Integer

            For i = 0 To Me.RowCount - 1
                If listRowIndexes Is Nothing Then
                    listRowIndexes = New List(Of Integer)
                    listRowIndexes.Clear()
                End If
                listRowIndexes.Add(i)
            Next

            If listRowIndexes IsNot Nothing Then
                If listRowIndexes.Count > 0 Then
                    Me.AutoFitRows(listRowIndexes)
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 選択されている行数を特定し、_SelectedRowCountを更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Function update_SelectedRowCount() As Integer

        ' Adds up RowCount only for ranges whose Column is -1, which are whole-row selections;
        ' cell ranges are ignored, so rows 2 to 3 plus row 7 give 3.
        _SelectedRowCount = 0

        For i As Integer = 0 To Me.SelectedRanges.Count - 1
            If Me.SelectedRanges(i).Column = -1 Then
                _SelectedRowCount += Me.SelectedRanges(i).RowCount
            End If
        Next i
        Return _SelectedRowCount

    End Function

    ''' <summary>
    ''' Subscribed in Loaded, but it does nothing.
    ''' </summary>
    Private Sub gcSpreadGrid1_RowCollectionChanged(ByVal sender As Object, ByVal e As SpreadCollectionChangedEventArgs)


    End Sub

    ''' <summary>
    ''' One tooltip instance is reused for every cell, and the four ToolTip_ brush and thickness
    ''' properties forward to it.
    ''' </summary>
    Public Property ToolTip_Cell As New ToolTip

    Private ToolTip_Timer As New DispatcherTimer

    ''' <summary>
    ''' One entry per cell, holding the row index, the column name and the text to show.
    ''' </summary>
    Private Class ExGcSpreadGrid_ToolTip
        Public Property マウスオーバーされた行Index As Integer
        Public Property マウスオーバーされた列名 As String
        Public Property マウスオーバーした時のポップアップ内の文字列の列名 As String
    End Class
    ''' <summary>
    ''' ToolTip_Update対応表 keeps at most one entry per row-index and column-name pair, and
    ''' ToolTip_MouseMove takes the first match.
    ''' </summary>
    Private ToolTip_対応表 As New List(Of ExGcSpreadGrid_ToolTip)
    Public ReadOnly Property ToolTip_対応表_Count As Integer
        Get
            Return ToolTip_対応表.Count
        End Get

    End Property
    Public Sub ToolTip_対応表_Clear()
        ToolTip_対応表.Clear()
    End Sub

    Public Property ToolTip_Background As Brush
        Get
            Return ToolTip_Cell.Background
        End Get
        Set(ByVal value As Brush)
            ToolTip_Cell.Background = value
        End Set
    End Property
    Public Property ToolTip_Foreground As Brush
        Get
            Return ToolTip_Cell.Foreground
        End Get
        Set(ByVal value As Brush)
            ToolTip_Cell.Foreground = value
        End Set
    End Property
    Public Property ToolTip_BorderBrush As Brush
        Get
            Return ToolTip_Cell.BorderBrush
        End Get
        Set(ByVal value As Brush)
            ToolTip_Cell.BorderBrush = value
        End Set
    End Property
    Public Property ToolTip_BorderThickness As Thickness
        Get
            Return ToolTip_Cell.BorderThickness
        End Get
        Set(ByVal value As Thickness)
            ToolTip_Cell.BorderThickness = value
        End Set
    End Property

    ''' <summary>
    ''' The timer is not stopped here, so while the pointer stays on a cell with a message, each
    ''' Tick sets IsOpen True again until MouseMove stops it.
    ''' </summary>
    Private Sub ToolTipTimer_Tick(sender As Object, e As EventArgs)

        If ToolTip_Timer.IsEnabled Then
            ToolTip_Cell.IsOpen = True
        End If

    End Sub

    ''' <summary>
    ''' Over a data cell that has a non-empty message, this places the tooltip at the pointer
    ''' relative to the grid and starts the timer. Anywhere else, it stops the timer and closes the
    ''' tooltip. Any exception is rethrown as an ApplicationException that keeps only the message
    ''' text.
    ''' </summary>
    Public Sub ToolTip_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        Try

            If ToolTip_対応表 Is Nothing Then Exit Sub
            Dim gc = CType(sender, GcSpreadGrid)
            Dim hitTestInfo As HitTestInfo = gc.HitTest(e.GetPosition(gc))
            If TypeOf hitTestInfo IsNot CellHitTestInfo Then
                ToolTip_Timer.Stop()
                ToolTip_Cell.IsOpen = False
                Exit Sub
            End If
            Dim cell = CType(hitTestInfo, CellHitTestInfo)

            If cell.Area <> SpreadArea.Cells Then
                ToolTip_Timer.Stop()
                ToolTip_Cell.IsOpen = False
                Exit Sub
            End If
            ' Matches on the row index and on ColumnName, so entries must be stored under the
            ' column's Name and not its header text.
            Dim result = ToolTip_対応表.Where(Function(c) c.マウスオーバーされた行Index = cell.RowIndex And c.マウスオーバーされた列名 = cell.ColumnName).FirstOrDefault
            If result IsNot Nothing Then
                Select Case result.マウスオーバーした時のポップアップ内の文字列の列名
                    Case String.Empty
                        ToolTip_Timer.Stop()
                        ToolTip_Cell.IsOpen = False
                        Exit Sub
                    Case Else
                        Dim textBlock As New TextBlock()
                        textBlock.TextWrapping = TextWrapping.Wrap
                        textBlock.Text = result.マウスオーバーした時のポップアップ内の文字列の列名

                        ToolTip_Cell.Content = textBlock
                        ToolTip_Cell.HorizontalOffset = e.GetPosition(gc).X
                        ToolTip_Cell.VerticalOffset = e.GetPosition(gc).Y
                        ToolTip_Cell.PlacementTarget = gc
                        ToolTip_Cell.Placement = System.Windows.Controls.Primitives.PlacementMode.Relative

                        ToolTip_Timer.Start()

                        Exit Sub

                End Select

            End If
            ToolTip_Timer.Stop()
            ToolTip_Cell.IsOpen = False


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' A non-empty message adds an entry or replaces an existing one, and an empty message removes
    ''' the entry; an empty message with no entry changes nothing. VB string comparison treats
    ''' Nothing as equal to "", so Nothing also removes. For example, (3, a column, some text) adds
    ''' an entry, and a later (3, same column, "") removes it. Returns True on success and rethrows
    ''' failures as ApplicationException.
    ''' </summary>
    Public Function ToolTip_Update対応表(ByVal 変更された行Index As Integer, ByVal 変更された列名 As String, ByVal エラーメッセージ As String) As Boolean

        Try

            Dim result = ToolTip_対応表.Where(Function(c) c.マウスオーバーされた行Index = 変更された行Index And c.マウスオーバーされた列名 = 変更された列名).FirstOrDefault
            If result IsNot Nothing Then

                If エラーメッセージ = "" Then
                    ToolTip_対応表.Remove(result)
                Else
                    result.マウスオーバーした時のポップアップ内の文字列の列名 = エラーメッセージ
                End If

            Else
                If エラーメッセージ <> "" Then
                    Dim obj As New ExGcSpreadGrid_ToolTip
                    obj.マウスオーバーされた行Index = 変更された行Index
                    obj.マウスオーバーされた列名 = 変更された列名
                    obj.マウスオーバーした時のポップアップ内の文字列の列名 = エラーメッセージ
                    ToolTip_対応表.Add(obj)
                End If

            End If
            Return True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Scrolls to the first column whose Name matches, and does nothing when no column matches.
    ''' </summary>
    Public Sub ShowColumn_Name(ByVal ColumnName As String, Optional horizontalPosition As HorizontalPosition = HorizontalPosition.Nearest)

        For i As Integer = 0 To Me.Columns.Count - 1

            If Me.Columns(i).Name = ColumnName Then

                Me.ShowColumn(i, horizontalPosition)
                Exit For

            End If

        Next

    End Sub

#Region "IDisposable Support（Dispose破棄時に呼び出す処理）"
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)

        If Not Me.disposedValue Then
            If disposing Then
                Me.ItemsSource = Nothing

            End If

        End If
        Me.disposedValue = True

    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。"Dispose(disposing As Boolean)" にクリーンアップ コードを記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
End Namespace
