' A WPF user control that lays out a TreeView_Model hierarchy as side-by-side spread grids, one
' grid per level, placed in column N of Grid1 for level N. createSSList builds level 0 from
' ItemsSource, and SSChange selects a row in a grid: a row with children builds the next level,
' and a leaf raises ConfirmValue. A selection or click in a grid goes through SS_MouseDown, which
' removes the grids after that level, gives back the width they added to the control and rebuilds
' from that level. Each grid is named "SS" plus its level and registered for FindName, and its Tag
' holds the level that keys _lstBeforeTV_Model and _selectedNodeList. In filter mode an extra row
' holds a button that switches the level-0 grid between editing and applying row visibility
' through its checkbox column.
Imports FenleTra.Model.Collections
Imports FenleTra.WPF.Windows.SpreadGrid
Imports FenleTra.Common_STBASIC
Imports FenleTra.Model.Abstract
Imports FenleTra.WPF.Common
Imports FenleTra.WPF.Windows.Controls
Imports FenleTra.Common.Extensions
Imports GrapeCity.Windows.SpreadGrid
Imports GrapeCity.Windows.SpreadGrid.ConditionalFormats
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports System.Windows.Media

Namespace Windows.Controls
Partial Public Class ExColumnView : Implements IDisposable
    ''' <summary>
    ''' Raised with the leaf item that ends the current selection path, after it has been marked
    ''' IsSelected.
    ''' </summary>
    Public Event ConfirmValue(value As TreeView_Model)
    ''' <summary>
    ''' Raised from the deferred layout step of the grid whose level equals lastLevel, once that
    ''' grid has a measured width.
    ''' </summary>
    Public Event SSAllLoad()
    ''' <summary>
    ''' Raised with the level-0 list after visibility has been applied outside edit mode, so the
    ''' caller can store each item's _Visible flag.
    ''' </summary>
    Public Event 表示状態の保存(lstTvModel As List(Of TreeView_Model))

    ''' <summary>
    ''' Number of Grid1 columns created on load, and the upper bound of the level search in
    ''' 指定SS_Index以降の選択肢有り.
    ''' </summary>
    Public Property ColumnsCount As Integer = 2

    Public Property ItemsSource As IEnumerable(Of TreeView_Model)
    ''' <summary>
    ''' Optional preset selection keyed by level. While it is set, SSChange selects the stored item
    ''' at each level instead of the first one, and it is cleared when a leaf is reached.
    ''' </summary>
    Public Property _selectedNodeList As SortedList(Of Integer, TreeView_Model)
    Public Property blnFilterMode As Boolean = False
    ''' <summary>
    ''' Level of the grid that last raised ConfirmValue. ItemsSourceSetAfter compares grid Tags
    ''' against it to decide when to raise SSAllLoad.
    ''' </summary>
    Private lastLevel As Integer

    ReadOnly Property pGrid1 As Grid
        Get
            Return Grid1
        End Get
    End Property

    Private _UseSsMouseLeftButtonUpEvent As Boolean = False

    ''' <summary>
    ''' The mouse-up handler is attached only when createSS adds a new grid, so this must be set
    ''' before the grids are built to take effect.
    ''' </summary>
    Public Property UseSsMouseLeftButtonUpEvent As Boolean
        Get
            Return _UseSsMouseLeftButtonUpEvent
        End Get
        Set(value As Boolean)
            _UseSsMouseLeftButtonUpEvent = value
        End Set
    End Property


    Sub New()

        ' この呼び出しは、デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Private Sub ExColumnView_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ' Outside filter mode the second grid row, which holds the edit button, is collapsed to
        ' zero height.
        If Not blnFilterMode Then Grid1.RowDefinitions(1).Height = New GridLength(0)
        If Grid1.ColumnDefinitions.Count < ColumnsCount Then


            ' This adds ColumnsCount definitions. The first is fixed at 160 and the rest keep the
            ' default star width, so with ColumnsCount = 3 there are columns 0..2.
            For i As Integer = 1 To ColumnsCount
                Dim columnDefinition As New ColumnDefinition
                If i = 1 Then columnDefinition.Width = New GridLength(160)
                Grid1.ColumnDefinitions.Add(columnDefinition)
            Next

            ' Deferred to Loaded priority so the new column definitions exist when the splitters
            ' are placed. A splitter sits at the left edge of each column from 1 up, which gives
            ' one between each neighbouring pair.
            Dispatcher.BeginInvoke(Sub()
                                       For i As Integer = 1 To ColumnsCount - 1
                                           Dim gridSplitter = New GridSplitter()
                                           gridSplitter.HorizontalAlignment = HorizontalAlignment.Left
                                           gridSplitter.Width = 5
                                           gridSplitter.SetValue(Grid.ColumnProperty, i)
                                           Grid1.Children.Add(gridSplitter)
                                       Next
                                       blnShowed = True

                                   End Sub, System.Windows.Threading.DispatcherPriority.Loaded)
        End If
    End Sub

    ''' <summary>
    ''' Cleared by SS_MouseDown_TOP while a preset path is replayed, and set again when a leaf is
    ''' reached or the splitters are added.
    ''' </summary>
    Public blnShowed As Boolean = True

    Public Function createSSList() As Boolean
        ' Resetting the counter makes the next grid built become SS0 in column 0, at level 0.
        _SS_Count = -1
        Return createSS(ItemsSource)
    End Function
    ''' <summary>
    ''' Builds and configures a five-column grid: a hidden checkbox bound to _Visible, the visible
    ''' name, hidden _HyoujyunUser, the arrow and a hidden colour code. It then shows tv_Model in it
    ''' and lets SSChange drill further down. Failures are rethrown as ApplicationException carrying
    ''' only the message.
    ''' </summary>
    Private Function createSS(tv_Model As IEnumerable(Of TreeView_Model)) As Boolean
        Try
            Dim thisSS = New ExGcSpreadGrid
            AddHandler thisSS.AutoGeneratingColumn, AddressOf thisSS_AutoGeneratingColumn
            thisSS.SelectionBorder = New BorderLine(Colors.LightBlue, CType(12, BorderLineStyle))
            thisSS.AutoGenerateColumns = False
            thisSS.ColumnCount = 5
            thisSS.SelectionPolicy = SelectionPolicy.Single
            thisSS.SelectionUnit = SelectionUnit.Row
            thisSS.HorizontalScrollBarVisibility = System.Windows.Controls.ScrollBarVisibility.Hidden
            thisSS.Locked = True
            thisSS.ColumnHeader.IsVisible = False
            thisSS.RowHeader.Columns(0).Width = 20

            ' The level, the Grid1 column, the name suffix and the Tag all come from this one
            ' counter, so the grid for level N is "SSN" in column N.
            _SS_Count += 1
            thisSS.Name = "SS" & _SS_Count
            thisSS.SetValue(NameProperty, "SS" & _SS_Count)
            thisSS.Tag = _SS_Count
            thisSS.Columns(0).CellType = New CheckBoxCellType
            thisSS.Columns(0).DataField = New PropertyDataField With {.Property = "_Visible"}
            thisSS.Columns(0).Name = "表示"
            thisSS.Columns(0).Header = "表示"
            thisSS.Columns(0).Width = 20
            thisSS.Columns(0).Locked = False
            thisSS.Columns(0).IsVisible = False

            thisSS.Columns(1).DataField = New PropertyDataField With {.Property = "_Text"}
            thisSS.Columns(1).Name = "名称"
            thisSS.Columns(1).Header = "名称"

            thisSS.Columns(2).DataField = New PropertyDataField With {.Property = "_HyoujyunUser"}
            thisSS.Columns(2).Name = "区分"
            thisSS.Columns(2).Header = "区分"
            thisSS.Columns(2).IsVisible = False

            thisSS.Columns(3).DataField = New PropertyDataField With {.Property = "ChildrenExitsArrow"}
            thisSS.Columns(3).Name = "ChildrenExitsArrow"
            thisSS.Columns(3).Header = "ChildrenExitsArrow"
            thisSS.Columns(3).Width = 17

            thisSS.VerticalGridLine = New BorderLine(Colors.Gray, CType(0, BorderLineStyle))

            thisSS.HorizontalGridLine = New BorderLine(Colors.WhiteSmoke, CType(6, BorderLineStyle))

            thisSS.BorderBrush = New SolidColorBrush(Colors.LightGray)
            thisSS.Columns(4).DataField = New PropertyDataField With {.Property = "_Background_ColorCode"}
            thisSS.Columns(4).Name = "Background_ColorCode"
            thisSS.Columns(4).Header = "Background_ColorCode"
            thisSS.Columns(4).IsVisible = False

            thisSS.VerticalScrollBarVisibility = System.Windows.Controls.ScrollBarVisibility.Auto
            thisSS.Background = New SolidColorBrush(Colors.White)

            Dim textCellType As New TextCellType
            textCellType.SelectionBrush = New SolidColorBrush(Colors.Red)
            textCellType.SelectionOpacity = 0.6
            thisSS.Columns(1).CellType = textCellType

            AddHandler thisSS.SizeChanged, AddressOf SS_SizeChanged
            thisSS.Columns(1).CanUserAutoFit = True

            thisSS.CanUserResizeRows = False
            thisSS.SetValue(Grid.RowProperty, 0)
            thisSS.SetValue(Grid.ColumnProperty, _SS_Count)

            Dim SS_BeforeCount = _SS_Count


            Dim thisSS_Cloned As ExGcSpreadGrid = Nothing


            ' If a grid with the same name is already a child, the newly configured grid is
            ' discarded and the existing one only receives the new items. Its handlers and
            ' settings stay as they were.
            For i = 0 To Grid1.Children.Count - 1
                If Grid1.Children(i).GetType.Name = "ExGcSpreadGrid" Then
                    Dim SS As GcSpreadGrid = Grid1.Children(i)
                    If SS.Name = thisSS.Name Then

                        thisSS_Cloned = SS

                    End If

                End If
            Next i
            If thisSS_Cloned Is Nothing Then
                thisSS_Cloned = thisSS
                Grid1.Children.Add(thisSS)
                ' Registration in Grid1's name scope is what lets FindName("SS" & n) find the grid
                ' later, and SS_MouseDown undoes it when the grid is removed.
                Grid1.RegisterName("SS" & _SS_Count, thisSS)


                If UseSsMouseLeftButtonUpEvent Then AddHandler thisSS.MouseLeftButtonUp, AddressOf SsMouseLeftButtonUp

            End If


            ' Each item is stamped with the level it is displayed at before it is bound.
            For Each item In tv_Model
                item._Level = _SS_Count
            Next
            thisSS_Cloned.ItemsSource = tv_Model


            ItemsSourceSetAfter(thisSS_Cloned)


            ' The fit is done here and again after layout in ItemsSourceSetAfter, since column
            ' widths depend on the rendered size.
            thisSS_Cloned.AutoFitColumns({1, 2})
            SSChange(thisSS_Cloned)


        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Keeps the name column filling the grid on each resize. Exceptions from the resize are
    ''' swallowed here.
    ''' </summary>
    Private Sub SS_SizeChanged(sender As Object, e As SizeChangedEventArgs)
        Try
            Dim SS As GcSpreadGrid = sender

            SS_SizeChanged_sub(SS)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Applies the selection for one grid and continues the cascade. For a path A &gt; B &gt; C
    ''' where C has no children, SS0 selects A and builds SS1, which selects B and builds SS2, which
    ''' selects C, sets lastLevel to 2 and raises ConfirmValue(C).
    ''' </summary>
    Private Function SSChange(thisSS As ExGcSpreadGrid)


        Try
            If _selectedNodeList IsNot Nothing Then
                ' SelectionChanged is detached while the preset or first item is assigned, so this
                ' programmatic selection does not start SS_MouseDown and tear the grids down
                ' again.
                RemoveHandler thisSS.SelectionChanged, AddressOf SS_SelectionChanged
                Dim tvm_list As New TreeView_Model_List
                If _selectedNodeList.IndexOfKey(thisSS.Tag) > -1 Then
                    thisSS.SelectedItem = _selectedNodeList(thisSS.Tag)
                Else
                    Dim tvm As IEnumerable(Of TreeView_Model) = thisSS.ItemsSource
                    ' An empty list makes First throw, and the outer Catch then ends the cascade
                    ' at this level without raising anything.
                    thisSS.SelectedItem = tvm.First
                End If
                Dispatcher.BeginInvoke(
                      Sub()
                          If thisSS.ActiveRowIndex > -1 Then

                              thisSS.ShowRow(thisSS.ActiveRowIndex, CType(3, VerticalPosition))

                          End If


                          ' Removing before adding ensures the grid ends up with exactly one
                          ' SelectionChanged subscription, even if it was already attached.
                          RemoveHandler thisSS.SelectionChanged, AddressOf SS_SelectionChanged
                          AddHandler thisSS.SelectionChanged, AddressOf SS_SelectionChanged

                      End Sub, System.Windows.Threading.DispatcherPriority.Loaded)
            End If
            If thisSS.SelectedItem IsNot Nothing Then
                Dim tvm As TreeView_Model = TryCast(thisSS.SelectedItem, TreeView_Model)

                ' The first selection recorded for a level is kept. SS_MouseDown removes entries
                ' from the clicked level onward so that they can be recorded again.
                If _lstBeforeTV_Model.IndexOfKey(thisSS.Tag) = -1 Then _lstBeforeTV_Model.Add(thisSS.Tag, tvm)
                If tvm.Children.Count > 0 Then
                    tvm._Expand = True

                    ' This recursive call creates the next level, and its own SSChange keeps
                    ' descending until a leaf or an empty list is reached.
                    createSS(tvm.Children)
                Else
                    blnShowed = True
                    _selectedNodeList = Nothing
                    tvm.IsSelected = True
                    lastLevel = thisSS.Tag
                    RaiseEvent ConfirmValue(tvm)

                End If

            End If
        Catch ex As Exception
        End Try


    End Function


    ''' <summary>
    ''' Turns a user's selection change into a rebuild. When focus is inside the control and the
    ''' active column is the checkbox column, it skips the rebuild so ticking visibility does not
    ''' change the path.
    ''' </summary>
    Private Sub SS_SelectionChanged(sender As Object, e As EventArgs)
        Try
            If Me.IsKeyboardFocusWithin Then
                If TypeOf sender Is GcSpreadGrid Then
                    If sender.ActiveColumn.Name = "表示" Then
                        If System.Windows.Input.Mouse.LeftButton = System.Windows.Input.MouseButtonState.Pressed Then IgnoreSsMouseLeftButtonUpEvent = True
                        Exit Sub
                    End If
                    SS_MouseDown(sender)
                End If
            Else
                SS_MouseDown(sender)

            End If
            ' With the button still down, the mouse-up that follows would rebuild a second time,
            ' so the flag tells SsMouseLeftButtonUp to skip it once.
            If System.Windows.Input.Mouse.LeftButton = System.Windows.Input.MouseButtonState.Pressed Then IgnoreSsMouseLeftButtonUpEvent = True

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles clicks that do not change the selection, such as clicking the row already selected.
    ''' For example, clicking a new row rebuilds in SelectionChanged and sets the flag, and this
    ''' handler then only clears it. Clicking the same row raises no SelectionChanged, so the
    ''' rebuild happens here.
    ''' </summary>
    Private Sub SsMouseLeftButtonUp(sender As Object, e As EventArgs)
        Dim SS As GcSpreadGrid = TryCast(sender, GcSpreadGrid)
        If IsNothing(SS) = False Then

            If IgnoreSsMouseLeftButtonUpEvent Then

                IgnoreSsMouseLeftButtonUpEvent = False
            Else
                SS_MouseDown(SS)
            End If


        End If
    End Sub
    ''' <summary>
    ''' Replays a stored path starting from SS0, so createSSList must have run first. If SS0 is
    ''' missing, the exception is swallowed and nothing happens.
    ''' </summary>
    Public Sub SS_MouseDown_TOP(selectedNodeList As SortedList(Of Integer, TreeView_Model))
        Try
            blnShowed = False
            _selectedNodeList = selectedNodeList
            Dim SS As GcSpreadGrid = Grid1.FindName("SS0")
            _lstBeforeTV_Model = New SortedList(Of Integer, TreeView_Model)

            Dim tvm As IEnumerable(Of TreeView_Model) = SS.ItemsSource
            SS.SelectedItem = tvm.First

            If _selectedNodeList IsNot Nothing Then

                RemoveHandler SS.SelectionChanged, AddressOf SS_SelectionChanged
                ' SortedList orders entries by key, so First is the level-0 entry.
                ' SS_SelectionChanged is then called directly, with the handler detached, so the
                ' rebuild runs exactly once and the preset list guides each level.
                SS.SelectedItem = _selectedNodeList.First.Value

                SS_SelectionChanged(SS, New EventArgs)
                AddHandler SS.SelectionChanged, AddressOf SS_SelectionChanged

            End If
        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Cuts the display back to the clicked grid's level and rebuilds from there.
    ''' </summary>
    Private Sub SS_MouseDown(ClickSS As GcSpreadGrid)
        Try
            For Each key In _lstBeforeTV_Model
                If key.Key >= ClickSS.Tag Then
                    key.Value._Expand = False
                    key.Value.IsSelected = False

                End If
            Next
            ' RemoveAt takes an index, not a key. With levels 0..3 recorded and level 1 clicked,
            ' RemoveAt(1) runs three times and only level 0 remains. This relies on the keys being
            ' consecutive from 0.
            For i = 0 To _lstBeforeTV_Model.Count - 1
                If i >= ClickSS.Tag Then
                    _lstBeforeTV_Model.RemoveAt(ClickSS.Tag)
                End If
            Next

            ' Walks from the deepest grid back toward the clicked one and stops at the first level
            ' that is not registered.
            For i = _SS_Count To ClickSS.Tag + 1 Step -1

                Dim SS As GcSpreadGrid = Me.FindName("SS" & i)
                If SS Is Nothing Then Exit For

                RemoveHandler SS.SelectionChanged, AddressOf SS_SelectionChanged

                If UseSsMouseLeftButtonUpEvent Then RemoveHandler SS.MouseLeftButtonUp, AddressOf SsMouseLeftButtonUp

                Dim 加算した幅 As Double = 0
                ' Takes back the width that ItemsSourceSetAfter added for this grid, so the
                ' control shrinks with each removed level.
                If _加算済みの幅.TryGetValue(SS.Name, 加算した幅) Then
                    Me.Width -= 加算した幅
                    _加算済みの幅.Remove(SS.Name)
                End If
                Grid1.Children.Remove(SS)
                Grid1.UnregisterName("SS" & i)

            Next
            ' The counter now equals the clicked level, so the next createSS builds level Tag + 1
            ' to the right of it.
            _SS_Count = ClickSS.Tag
            _SS_ClickIndex = ClickSS.Tag

            SSChange(ClickSS)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Deferred work that needs layout, because ActualWidth is zero until the grid has been
    ''' measured.
    ''' </summary>
    Private Sub ItemsSourceSetAfter(thisSS As ExGcSpreadGrid)
        Try


            Dispatcher.BeginInvoke(
                      Sub()
                          Try
                              thisSS.AutoFitColumns({1, 2})


                              SS_SizeChanged_sub(thisSS)
                              If thisSS.ActualWidth > 0 Then

                                  Dim 前回の幅 As Double = 0
                                  ' Any earlier contribution from this grid name is replaced, not
                                  ' added twice. A reused SS1 that was 150 wide and is now 180
                                  ' nets +30 on the control's width.
                                  If _加算済みの幅.TryGetValue(thisSS.Name, 前回の幅) Then Me.Width -= 前回の幅
                                  Me.Width += thisSS.ActualWidth
                                  _加算済みの幅(thisSS.Name) = thisSS.ActualWidth
                                  If thisSS.Tag = lastLevel Then
                                      RaiseEvent SSAllLoad()
                                  End If

                              End If

                              Dim tvm As TreeView_Model = TryCast(thisSS.SelectedItem, TreeView_Model)
                              If tvm IsNot Nothing Then
                                  If tvm.Children.Count < 1 Then
                                      ' A grid whose selected item has no children is the end of
                                      ' the path, so keyboard focus moves there.
                                      thisSS.Focus()
                                  End If
                              End If

                              RemoveHandler thisSS.SelectionChanged, AddressOf SS_SelectionChanged
                              AddHandler thisSS.SelectionChanged, AddressOf SS_SelectionChanged


                              If blnFilterMode And thisSS.Name = "SS0" Then
                                  InputSheet_RowsVisibilityChange(thisSS)
                              End If

                              ' For each row with a colour code, a conditional rule on that row
                              ' applies the colour when the name column B is not empty. Rows
                              ' without a code have their background cleared.
                              For i = 0 To thisSS.RowCount - 1
                                  If String.IsNullOrEmpty(thisSS(i, "Background_ColorCode").Value) Then
                                      thisSS.Rows(i).Background = Nothing
                                  Else
                                      Dim target As GrapeCity.Windows.SpreadGrid.CellRange = New CellRange(i, -1, 1, 1)

                                      Dim style As New GrapeCity.Windows.SpreadGrid.StyleInfo
                                      style.Background = New System.Windows.Media.BrushConverter().ConvertFromString(thisSS(i, "Background_ColorCode").Value)

                                      Dim formula As String = "$B1<>" & """"""
                                      thisSS.ConditionalFormat.AddFormulaRule(formula, style, {target})

                                  End If

                              Next
                          Catch ex As Exception
                              Throw New ApplicationException(ex.Message)
                          End Try


                      End Sub, System.Windows.Threading.DispatcherPriority.Loaded)


            ' This part runs at once, before the deferred block, and sets an orange foreground on
            ' rows whose column B is exactly "Z".
            If thisSS.RowCount > 0 And thisSS.ColumnCount > 1 Then


                Dim TargetRange As CellRange = New CellRange(-1, -1, -1, -1)
                Dim Style As New StyleInfo With {.Foreground = New SolidColorBrush(Colors.Orange)}

                Dim Formula As String = "$B1=""Z"""

                thisSS.ConditionalFormat.AddFormulaRule(Formula, Style, New CellRange() {TargetRange})


            End If

        Catch ex As Exception
            ' The new exception's message is the original stack trace text, not its message.
            Throw New ApplicationException(ex.StackTrace)
        End Try

    End Sub


    Private Sub thisSS_AutoGeneratingColumn(sender As Object, e As SpreadAutoGeneratingColumnEventArgs)


        Dim celltype As New GeneralCellType With {.TextWrapping = TextWrapping.Wrap}

        e.Column.CellType = celltype


        Dispatcher.BeginInvoke(Sub() sender.AutoFitColumns({1, 2}), System.Windows.Threading.DispatcherPriority.Background)

    End Sub

    Private Sub onDragStarted(ByVal sender As Object, ByVal e As DragStartedEventArgs)
        Dim shape As Thumb = CType(sender, Thumb)
    End Sub
    Private Sub onDragDelta(ByVal sender As Object, ByVal e As DragDeltaEventArgs)
        ' If Width or Height is NaN (automatic size), the sums are NaN and the test fails, so
        ' dragging has no effect. Changes that would go below zero are ignored as well.
        Dim newHeight As Double = Me.Height + e.VerticalChange
        Dim newWidth As Double = Me.Width + e.HorizontalChange

        If newWidth >= 0 AndAlso newHeight >= 0 Then
            Me.Width = newWidth
            Me.Height = newHeight

        End If
    End Sub

    Private Sub onDragCompleted(ByVal sender As Object, ByVal e As DragCompletedEventArgs)
        Dim shape As Thumb = CType(sender, Thumb)
        ' Clears the cursor set on the thumb so it returns to the inherited one after the drag.
        shape.Cursor = Nothing
    End Sub

    ''' <summary>
    ''' The button caption is the edit-mode state. While editing, every row and the checkbox column
    ''' are shown so the user can tick items. Otherwise only rows whose checkbox is true stay
    ''' visible, and the list is handed to 表示状態の保存 if it is a List(Of TreeView_Model).
    ''' </summary>
    Private Sub InputSheet_RowsVisibilityChange(thisSS As GcSpreadGrid)

        Try
            If thisSS.RowCount = 0 Then Exit Sub
            If Button_表示編集.Content = "編集終了" Then
                For i = 0 To thisSS.RowCount - 1
                    thisSS.Rows(i).IsVisible = True

                Next
                thisSS.Columns("表示").IsVisible = True
            Else
                For i = 0 To thisSS.RowCount - 1
                    If thisSS(i, "表示").Value = True Then
                        thisSS.Rows(i).IsVisible = True
                    Else
                        thisSS.Rows(i).IsVisible = False
                    End If
                    'ＳＳ表示列非表示;
                    thisSS.Columns("表示").IsVisible = False
                Next

                Dim lstTreeVM = TryCast(thisSS.ItemsSource, List(Of TreeView_Model))
                If lstTreeVM IsNot Nothing Then
                    RaiseEvent 表示状態の保存(lstTreeVM)
                End If

            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The name column takes whatever width is left after the row header, the arrow column and a
    ''' reserve for the checkbox column. That reserve is 2*w-1 while editing SS0 in filter mode, w-1
    ''' for SS0 in filter mode otherwise, 2 for other grids in filter mode and w-1 outside filter
    ''' mode.
    ''' </summary>
    Private Sub SS_SizeChanged_sub(SS As GcSpreadGrid)
        Try

            Dim 表示の最低幅 As Integer = 2
            If blnFilterMode Then
                If SS.Name = "SS0" Then
                    If Button_表示編集.Content = "編集終了" Then
                        表示の最低幅 = SS.Columns(0).Width * 2 - 1
                    Else
                        表示の最低幅 = SS.Columns(0).Width - 1
                    End If
                End If
            Else
                表示の最低幅 = SS.Columns(0).Width - 1
            End If


            ' Example outside filter mode: ActualWidth 200, row header 20, arrow 17 and checkbox
            ' 20 (reserve 19) give a name width of 144. The width is left as it is when the result
            ' is not positive, as it is before layout.
            Dim newWidth As Double = SS.ActualWidth - SS.RowHeader.Columns(0).Width - SS.Columns("ChildrenExitsArrow").Width - 表示の最低幅
            If newWidth > 0 Then
                SS.Columns(1).Width = newWidth

            End If

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Sub


    Private Sub Button_表示編集_Click(sender As Object, e As RoutedEventArgs)
        Try

            ' The caption doubles as the mode flag that InputSheet_RowsVisibilityChange and
            ' SS_SizeChanged_sub read.
            Select Case Button_表示編集.Content
                Case "表示編集"
                    Button_表示編集.Content = "編集終了"
                Case "編集終了"
                    Button_表示編集.Content = "表示編集"

            End Select

            For i = 0 To Grid1.Children.Count - 1
                If Grid1.Children(i).GetType.Name = "ExGcSpreadGrid" Then
                    Dim ss As GcSpreadGrid = Grid1.Children(i)
                    InputSheet_RowsVisibilityChange(ss)

                    SS_SizeChanged_sub(ss)

                    Dim lst As List(Of TreeView_Model) = TryCast(ss.ItemsSource, List(Of TreeView_Model))
                    If lst IsNot Nothing Then
                        Dim lst2 = (From c In lst Where c._Visible)

                        If lst2.Count > 0 Then
                            ss.SelectedItem = lst2.First

                        End If

                    End If


                    ' Only the first spread grid found among the children is processed, and the
                    ' loop ends here.
                    Exit Sub

                End If
            Next

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Highest level currently built, or -1 when there are no grids.
    ''' </summary>
    Private _SS_Count As Integer = -1
    ''' <summary>
    ''' Level of the grid last clicked through SS_MouseDown. It is the starting point for
    ''' 指定SS_Index以降の選択肢有り.
    ''' </summary>
    Private _SS_ClickIndex As Integer = 0
    ''' <summary>
    ''' Width each grid name has added to the control, kept so the same amount can be taken back.
    ''' </summary>
    Private _加算済みの幅 As New Dictionary(Of String, Double)
    ''' <summary>
    ''' Selected item per level along the current path, keyed by level.
    ''' </summary>
    Private _lstBeforeTV_Model As New SortedList(Of Integer, TreeView_Model)

    ''' <summary>
    ''' Set when SelectionChanged has already handled the current press, and consumed by the next
    ''' mouse-up.
    ''' </summary>
    Public Property IgnoreSsMouseLeftButtonUpEvent As Boolean = False

    ''' <summary>
    ''' Count is never negative, so the result is True as soon as a registered grid exists beyond
    ''' the last clicked level, up to ColumnsCount - 1. A grid without a TreeView_Model sequence
    ''' makes Count throw, and that is rethrown.
    ''' </summary>
    Public Function 指定SS_Index以降の選択肢有り() As Boolean
        Try
            For i = _SS_ClickIndex + 1 To ColumnsCount - 1
                Dim Ss As GcSpreadGrid = Me.FindName("SS" & i)
                If Ss IsNot Nothing Then
                    Dim tvml = TryCast(Ss.ItemsSource, IEnumerable(Of TreeView_Model))
                    If tvml.Count > -1 Then
                        Return True
                    End If


                End If
            Next

            Return False

        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try


    End Function


#Region "IDisposable Support"
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' When disposing is True, each spread grid child is disposed. The flag is then set, so
        ' later calls do nothing.
        If Not Me.disposedValue Then
            If disposing Then
                For i = 0 To Grid1.Children.Count - 1
                    If Grid1.Children(i).GetType.Name = "ExGcSpreadGrid" Then
                        CType(Grid1.Children(i), ExGcSpreadGrid).Dispose()

                    End If
                Next

            End If

        End If
        disposedValue = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
        Dispose(True)
    End Sub
#End Region




End Class
End Namespace
